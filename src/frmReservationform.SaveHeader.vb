' Checks the reservation form and writes its booking header and room lines to the database. When
' ID is nonzero it updates the existing booking; otherwise it inserts a new one. Before either
' write, it checks the guest count against allowed plus extra persons, then requires staff,
' account, booking type and members, and can refuse a checkout that still carries a balance. It
' takes voucher numbers from GenerateVNO and totals the room grid. After a successful write it
' calls SaveExpReceipt and Clear, then sets DialogResult to OK.
Imports System.Data.SqlClient
Imports Renrifen.General_Class

Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    Sub Save_Header(ByVal SenderInfo As String)
        ' The staff name is matched against Master_Account, and a result of 0 is treated further
        ' down as no staff chosen.
        Dim StaffID As Integer = SingleInteger("Select ID from Master_Account Where Name='" & PStaff.Text.Replace("'", "''") & "'", False)
        
        ' For example, with 2 allowed, 1 extra and 4 adults, 3 < 4, so the save is refused and new
        ' counts are asked for.
        If Val(LAllowedPerson.Text) + Val(LExtraPerson.Text) < Val(PAdult.Text) Then
            MsgBox("Extra Person Not Allowed")
            Try
                ' The answer is read as adults+children, so "3+1" sets 3 adults and 1 child. Text
                ' without a plus fails at index 1 in the empty Catch, after the adult count has
                ' already been changed.
                Dim VarAdult As String = InputBox("Enter Adult+Child?", "Adult+Child")
                PAdult.Text = Val(VarAdult.Split("+")(0))
                PChild.Text = Val(VarAdult.Split("+")(1))
            Catch ex As Exception

            End Try
            ' The save always stops after the prompt, so the corrected counts are only checked on
            ' the next save.
            Exit Sub
        End If
        If StaffID = 0 Then
            MsgBox("Staff Required")
            Exit Sub
        End If
        If Val(PName.Tag) = 0 Then
            MsgBox("Account Required")
            Exit Sub
        End If
        If Val(LBookingType.Tag) = 0 Then
            MsgBox("Booking Type Required")
            Exit Sub
        End If
        If Val(PAdult.Text) + Val(PChild.Text) = 0 Then
            MsgBox("Members Required")
            Exit Sub
        End If
        ' Checked members are joined with a leading comma, which is then cut off, so two members
        ' become "A,B" and none stays empty.
        Dim Members As String = ""
        For i As Integer = 0 To PMembers.CheckedItems.Count - 1
            Members += "," & PMembers.CheckedItems(i)
        Next
        If Members <> "" Then Members = Members.Substring(1)
        Dim BookingReferrence As String = ""
        ' The reference is placed unquoted in the SQL, either as the literal NULL or as a quoted
        ' number.
        If Val(LBookingReferrence.Tag) = 0 Then
            BookingReferrence = "NULL"
        Else
            BookingReferrence = "'" & Val(LBookingReferrence.Tag) & "'"
        End If
        ' A new booking gets a voucher number from GenerateVNO before the header is built.
        If ID = 0 Then
            GenerateVNO("VNo")
        End If
        Dim VarVNo As String = "VNO"
        ' An existing booking saved at checkout gets a G_VNo number when it is not in
        ' checkin-details mode and LStatus.Tag is empty. The update then writes that number to the
        ' G_VNo column instead of VNO.
        If ID <> 0 And LStatus.Text = "CHECKOUT" And In_Status <> "CHECKIN DETAILS" And LStatus.Tag Is Nothing Then
            GenerateVNO("G_VNo")
            VarVNo = "G_VNo"
        End If
        ' The voucher text at this point is kept in AccessibleDescription, because VNo.Text can
        ' still be replaced below.
        VNo.AccessibleDescription = VNo.Text
        Dim TotalDays As Decimal = 0
        Dim TRate1 As Decimal = 0
        Dim TAmount1 As Decimal = 0
        For i As Integer = 0 To RGrid.Rows.Count - 1
            ' The days column's total is saved as Days.
            TotalDays += Val(RGrid.Rows(i).Cells(TDays.Name).Value)
            TRate1 += Val(RGrid.Rows(i).Cells(TRate.Name).Value)
            TAmount1 += Val(RGrid.Rows(i).Cells(TAmount.Name).Value)
        Next
        ' LBalance fills either Balance or Refund, depending on LBalanceType, and the other column
        ' is saved as 0.
        Dim CBalance As Decimal = 0
        Dim CRefund As Decimal = 0
        If LBalanceType.Text = "Balance" Then
            CBalance = Val(LBalance.Text)
        Else
            CRefund = Val(LBalance.Text)
        End If
        ' The Rooms value counts grid rows, not the RoomQty cells.
        Dim TroomQty As Integer = RGrid.Rows.Count
        Dim VarGSTBill As Integer = 0
        If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then VarGSTBill = 1
        ' A split room always clears ID, so it is saved as a new booking under a new number.
        ' After that insert, Splitroom is set to 2.
        If Splitroom = 1 Then ID = 0 : GenerateVNO("VNo")
        ' A DONE caption on the save button turns the booking into a check-in.
        If BTNSave.Text = "DONE" Then LStatus.Text = "CHECKIN"
        Dim CheckInOutUp As String
        CheckInOutUp = "Status='" & LStatus.Text.Replace("'", "''") & "',"
        ' When called from the update button, the Status assignment is left out of the SQL, so the
        ' stored status stays as it was.
        If SenderInfo = BTN_UPDATE.Name Then CheckInOutUp = ""
        ' A checkout with no room shift and a Balance-type amount is refused unless an online cost
        ' is present. For example, a balance of 500 with online cost 0 shows "Balance 500" and
        ' saves nothing. When Print_ASK is Yes this check is skipped.
        If Print_ASK <> "Yes" Then
            If LStatus.Text = "CHECKOUT" And LShiftingVNo.Text = "" Then
                If LBalanceType.Text = "Balance" Then
                    If Val(LBalance.Text) <> 0 Then
                        If Val(LOnlineCost.Text) <> 0 Then

                        Else
                            MsgBox("Balance " & Val(LBalance.Text))
                            Exit Sub
                        End If

                    End If
                End If
            End If
        End If
        ' On check-in, CheckOutTime is saved from the actual out date, and the planned date kept
        ' here is put back into the tag after the write.
        Dim PlannedCheckout As String = PCheckoutDate.Tag
        If LStatus.Text = "CHECKIN" Then PCheckoutDate.Tag = PActualoutDate.Tag
        ' In print-ask mode, when writing the VNO column, the booking's own voucher number
        ' replaces the one shown.
        If Print_ASK = "Yes" And VarVNo = "VNO" Then
            VNo.Text = LBookingVNo.Text
        End If
        If ID <> 0 Then
            If Cmd_Execute("Update HotelBooking_Body Set " & VarVNo & "='" & VNo.Text.Replace("'", "''") & "',ShiftVNo='" & Val(LShiftingVNo.Tag) & "',FoodPlan='" & Plantxt.Text.Replace("'", "''") & "',ShiftAmount='" & Val(LShiftpayment.Text) & "',Symptoms='" & PRemarks.Text.Replace("'", "''") & "',OnlineCost='" & Val(LOnlineCost.Text) & "',Credit='" & Val(LCredit.Text) & "',Advance='" & Val(LAdvance.Text) & "',Card='" & Val(LCard.Text) & "',Cash='" & Val(LCash.Text) & "',Balance='" & Val(CBalance) & "',Refund='" & Val(CRefund) & "',Commision='" & Val(LComission.Text) & "',AccountID='" & Val(PName.Tag) & "',StaffID='" & Val(StaffID) & "',Adult='" & Val(PAdult.Text) & "',Child='" & Val(PChild.Text) & "',Members='" & Members.Replace("'", "''") & "',RoomNo='" & Val(RGrid.Rows.Count) & "',CheckINTime='" & PCheckInDate.Tag & "',CheckOutTime='" & PCheckoutDate.Tag & "'," & CheckInOutUp & " Days='" & TotalDays & "',Rate='" & TRate1 & "',Amount='" & TAmount1 & "',Rooms='" & TroomQty & "',Expenses='" & Val(LExpense.Text) & "',Restaurent='" & Val(LRestaurent.Text) & "',Netamount='" & Val(LNetamount.Text) & "',BookingNo='" & LBookNo.Text.Replace("'", "''") & "',BookingType='" & LBookingType.Text.Replace("'", "''") & "',BookingRef=" & BookingReferrence & ",GraceHours='" & Val(LGraceHrs.Text) & "',GSTBill='" & VarGSTBill & "' Where ID='" & ID & "' ") Then

                Dim VarID As Integer = ID
                ' The room table's VNo column holds the header ID, not the voucher text. Grid rows
                ' whose Tag is 0 are inserted as new lines, and the others update the room line
                ' whose ID is in the row Tag.
                For i1 As Integer = 0 To RGrid.Rows.Count - 1
                    If Val(RGrid.Rows(i1).Tag) = 0 Then
                        Cmd_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,Days,Rate,GRate,GST,Amount,ExPer,ExAmt,Discount,RoomQty,ExpRate,BasicRoom)Values('" & VarID & "','" & Val(RGrid.Rows(i1).Cells(RoomNo.Name).Tag) & "','" & Val(RGrid.Rows(i1).Cells(TDays.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(TRate.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(GRate.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(GST.Name).Value) & "'  ,'" & Val(RGrid.Rows(i1).Cells(TAmount.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(ExPer.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(ExAmt.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(Disc.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(RoomQty.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(ExpRate.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(TAmount.Name).Tag) & "') ")
                    Else
                        Cmd_Execute("Update HotelRoomBooking_Body Set VNo='" & VarID & "',RoomQty='" & Val(RGrid.Rows(i1).Cells(RoomQty.Name).Value) & "',ExpRate='" & Val(RGrid.Rows(i1).Cells(ExpRate.Name).Value) & "',RoomNo='" & Val(RGrid.Rows(i1).Cells(RoomNo.Name).Tag) & "',Days='" & Val(RGrid.Rows(i1).Cells(TDays.Name).Value) & "',Rate='" & Val(RGrid.Rows(i1).Cells(TRate.Name).Value) & "',GRate='" & Val(RGrid.Rows(i1).Cells(GRate.Name).Value) & "',GST='" & Val(RGrid.Rows(i1).Cells(GST.Name).Value) & "',Amount='" & Val(RGrid.Rows(i1).Cells(TAmount.Name).Value) & "',ExPer='" & Val(RGrid.Rows(i1).Cells(ExPer.Name).Value) & "',ExAmt='" & Val(RGrid.Rows(i1).Cells(ExAmt.Name).Value) & "',Discount='" & Val(RGrid.Rows(i1).Cells(Disc.Name).Value) & "',BasicRoom='" & Val(RGrid.Rows(i1).Cells(TAmount.Name).Tag) & "' Where ID='" & Val(RGrid.Rows(i1).Tag) & "'")
                    End If
                    ' At checkout each room is flagged for cleaning and gets a cleaning record
                    ' started at the server's current time.
                    If LStatus.Text = "CHECKOUT" Then
                        Cmd_Execute("Update Master_Room Set CheckoutClean=1 Where ID='" & Val(RGrid.Rows(i1).Cells(RoomNo.Name).Tag) & "'")

                        Cmd_Execute("Insert Into HotelroomClean_body(RoomNo,StartTime )Values('" & Val(RGrid.Rows(i1).Cells(RoomNo.Name).Tag) & "',Getdate())")
                    End If
                Next

                ' Delete_Rooms is called only after every grid row has been written.
                Delete_Rooms()
                SaveExpReceipt(VarID)
                If LStatus.Text = "CHECKIN" Then PCheckoutDate.Tag = PlannedCheckout
                ' The print prompt appears only for a checkout started from the save button, not
                ' from the update button.
                If LStatus.Text = "CHECKOUT" And SenderInfo = BTNSave.Name Then
                    If MsgBox("Press Yes To Print?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Set_PrintInfo("HOTELCHECKOUT", ID, False)
                    End If
                End If
                Clear()
                ' The dialog result is set only when the header update succeeded. A form shown
                ' with ShowDialog closes when it is set.
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            If Cmd_Execute("Insert Into HotelBooking_Body(VNo,Date,AccountID,Time ,StaffID,Adult,Child,Members,Symptoms,Waiting ,CheckIn ,CheckOut,RoomNo,Status,CheckINTime,CheckOutTime,BookingNo,BookingType,BookingRef,Rooms,GSTBill,Commision,GraceHours,Card,Cash,Balance,Refund,Advance,Credit,OnLineCost,ShiftVNo,Shiftamount,FoodPlan)Values('" & VNo.Text.Replace("'", "''") & "','" & PCheckInDate.Tag & "','" & Val(PName.Tag) & "','" & Format(Now, "MM/dd/yyyy hh:mm ttt") & "' ,'" & Val(StaffID) & "','" & Val(PAdult.Text) & "','" & Val(PChild.Text) & "','" & Members.Replace("'", "''") & "','" & PRemarks.Text.Replace("'", "''") & "','0' ,'0' ,'0','" & Val(RGrid.Rows.Count) & "','" & LStatus.Text.Replace("'", "''") & "','" & PCheckInDate.Tag & "','" & PCheckoutDate.Tag & "','" & LBookNo.Text.Replace("'", "''") & "','" & LBookingType.Text.Replace("'", "''") & "'," & BookingReferrence & "," & Val(TroomQty) & "," & Val(VarGSTBill) & "," & Val(LComission.Text) & ",'" & Val(LGraceHrs.Text) & "','" & Val(LCard.Text) & "','" & Val(LCash.Text) & "' ,'" & Val(CBalance) & "','" & Val(CRefund) & "','" & Val(LAdvance.Text) & "','" & Val(LCredit.Text) & "','" & Val(LOnlineCost.Text) & "','" & Val(LShiftingVNo.Tag) & "','" & Val(LShiftpayment.Text) & "','" & Plantxt.Text.Replace("'", "''") & "') ") Then
                ' The new header ID is read back by voucher number, so that number has to match a
                ' single row for the room lines to link correctly.
                Dim VarID As Integer = SingleInteger("Select Id from HotelBooking_Body Where VNo='" & VNo.Text.Replace("'", "''") & "'", False)
                Dim Dd As Boolean = True
                For i1 As Integer = 0 To RGrid.Rows.Count - 1
                    ' Dd is overwritten on each pass, so it holds the result of the latest room
                    ' insert. With an empty grid it stays True.
                    If Cmd_Execute("Insert Into HotelRoomBooking_Body(VNo,RoomNo,Days,Rate,GRate,GST,Amount,ExPer,ExAmt,Discount,Roomqty,ExpRate,BasicRoom)Values('" & VarID & "','" & Val(RGrid.Rows(i1).Cells(RoomNo.Name).Tag) & "','" & Val(RGrid.Rows(i1).Cells(TDays.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(TRate.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(GRate.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(GST.Name).Value) & "'  ,'" & Val(RGrid.Rows(i1).Cells(TAmount.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(ExPer.Name).Value) & "' ,'" & Val(RGrid.Rows(i1).Cells(ExAmt.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(Disc.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(RoomQty.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(ExpRate.Name).Value) & "','" & Val(RGrid.Rows(i1).Cells(TAmount.Name).Tag) & "') ") Then Dd = True Else Dd = False
                Next
                If LStatus.Text = "CHECKIN" Then PCheckoutDate.Tag = PlannedCheckout
                ' Receipts, clearing and the OK result depend on Dd, so a failed final room insert
                ' leaves the form filled in.
                If Dd Then
                    SaveExpReceipt(VarID)
                    Clear()
                    If Splitroom = 1 Then
                        Splitroom = 2
                    End If
                    DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If

        End If
    End Sub

End Class
