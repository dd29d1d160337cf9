' Loads and refreshes the reservation form's money grids and guest fields from the hotel booking
' tables. LoadAmount builds one RGrid row per entry in RoomID_List, prices each row from either
' the saved booking lines or the current price list, and runs Cal on each row. It then reloads the
' expense, receipt, shifted-booking and restaurant grids for the booking in ID, keeps their total
' labels, and ends with summ. The form fields ID, LStatus, In_Status and the room lists are shared
' state that must be set before LoadAmount runs. The print handler may save the header before
' printing.
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports System.Math

Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    Sub LoadAmount(Optional ByVal Mode As String = "")
        TabPage1.Focus()
        Try
            ' Days is the stay in whole hours less LGraceHrs, divided by 24 and rounded up, as the
            ' table's TDays. For example, 50 hours with grace 0
            ' gives 3. DateDiff truncates partial hours first.
            Dim Days As Decimal = Math.Ceiling((DateDiff(DateInterval.Hour, Check_In_Time, Check_OUT_Time) - Val(LGraceHrs.Text)) / 24)
            LStayedHours.Text = DateDiff(DateInterval.Hour, Check_In_Time, Check_OUT_Time)
            ' When the grace-adjusted count comes out exactly 0, the stay is counted again in
            ' minutes. For example, a 30-minute stay gives 0 hours and 0 days, then ceil(30/1440)
            ' = 1 day. Only an exact zero triggers this fallback.
            If Days = 0 Then Days = (Math.Ceiling(DateDiff(DateInterval.Minute, Check_In_Time, Check_OUT_Time) / 1440))

            ' BASIC mode keeps the existing rows and never adds new ones, so RGrid must already
            ' hold one row per room index. That mode also skips reloading the BasicRoom tag, so
            ' each row keeps its earlier TAmount tag.
            If Mode <> "BASIC" Then RGrid.Rows.Clear()
            ' Splits the online cost evenly over the rooms, for example 3000 over 2 rooms gives
            ' 1500 each. If the room list is empty, converting the division result to Decimal
            ' throws. The outer Catch then skips the room section, and any exception later in the
            ' loop silently abandons the remaining rooms.
            Dim SRate As Decimal = Math.Round(Val(LOnlineCost.Text) / (RoomID_List.Count * 1), 2)
            For i As Integer = 0 To RoomID_List.Count - 1
                If Mode <> "BASIC" Then RGrid.Rows.Add()
                ' The row Tag holds the HotelRoomBooking_Body ID of this room in booking ID, which
                ' identifies the saved line for the row.
                RGrid.Rows.Item(i).Tag = SingleInteger("Select ID from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ", False)
                RGrid.Rows.Item(i).Cells(ExAmt.Name).Value = SingleDecimal("Select eXAMT from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ")
                RGrid.Rows.Item(i).Cells(ExPer.Name).Value = SingleInteger("Select EXPER from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ", False)
                RGrid.Rows.Item(i).Cells(Disc.Name).Value = SingleDecimal("Select Discount from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ")
                If Mode <> "BASIC" Then RGrid.Rows.Item(i).Cells(TAmount.Name).Tag = SingleInteger("Select BasicRoom from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ", False)
                RGrid.Rows.Item(i).Cells(TDays.Name).Value = Days
                RGrid.Rows.Item(i).Cells(RoomNo.Name).Value = RoomNo_List(i)
                RGrid.Rows.Item(i).Cells(RoomNo.Name).Tag = RoomID_List(i)
                RGrid.Rows.Item(i).Cells(RM_Delete_BTN.Name).Value = "DELETE"

                Dim Prod As Integer
                ' The product that prices the room is the saved BasicRoom value. When that is 0,
                ' the room's Type from Master_Room is used instead. Prod then keys the tax,
                ' price-list and MaxQty lookups below.
                Prod = Val(RGrid.Rows.Item(i).Cells(TAmount.Name).Tag)
                If Prod = 0 Then
                    Prod = SingleInteger("Select Type from Master_Room Where ID='" & Val(RoomID_List(i)) & "'", False)
                Else
                    Prod = Val(RGrid.Rows(i).Cells(TAmount.Name).Tag)
                End If
                Dim Price As Decimal
                Dim PRate As Decimal


                ' At checkout, outside the CHECKIN DETAILS view, the rates are locked and the
                ' GST-bill checkbox is disabled.
                If In_Status <> "CHECKIN DETAILS" And LStatus.Text = "CHECKOUT" Then
                    RGrid.Rows(i).Cells(TRate.Name).ReadOnly = True
                    RGrid.Rows(i).Cells(GRate.Name).ReadOnly = True
                    BTN_GST_Bill_Issued.Enabled = False
                End If
                Dim GSTP As Decimal = SingleInteger("Select TaxRate from Master_Account Where ID=(Select Tax from Master_Product Where ID=" & Prod & ")", False)
                Dim MRP As Decimal
                ' Checked-out or checking-out stays reuse the rates saved on the booking line.
                ' Every other status reads the current price list for the product.
                If LStatus.Text = "CHECKOUT" Or LStatus.Text = "CHECKOUTED" Then
                    PRate = SingleDecimal("Select GRate from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ")
                    Price = SingleDecimal("Select Rate from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ")
                    MRP = SingleDecimal("Select ExpRate from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ")
                Else
                    Price = SingleDecimal("Select Salesrate from Master_PriceList Where ProductName=" & Prod)
                    PRate = SingleDecimal("Select PurchaseRate from Master_PriceList Where ProductName=" & Prod)
                    MRP = SingleDecimal("Select MRPRate from Master_PriceList Where ProductName=" & Prod)
                End If
                Dim RQTY As Decimal = SingleInteger("Select MaxQty from Master_Product Where ID=" & Prod, False)
                ' A nonzero online share overrides both the saved rate and the list rate for
                ' TRate. GRate is not affected.
                If SRate <> 0 Then Price = SRate
                RGrid.Rows(i).Cells(TRate.Name).Value = Price
                ' The tag keeps the rate as it was loaded, next to the editable value.
                RGrid.Rows(i).Cells(TRate.Name).Tag = Price
                ' In the CHECKIN and checkout statuses GRate shows the purchase rate. In other
                ' statuses it shows the sales price only when a GST bill is ticked.
                If LStatus.Text = "CHECKIN" Or LStatus.Text = "CHECKOUT" Or LStatus.Text = "CHECKOUTED" Then
                    RGrid.Rows(i).Cells(GRate.Name).Value = PRate
                Else
                    If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then
                        RGrid.Rows(i).Cells(GRate.Name).Value = Price
                    Else
                        RGrid.Rows(i).Cells(GRate.Name).Value = PRate
                    End If
                End If
                RGrid.Rows(i).Cells(GRate.Name).Tag = PRate
                RGrid.Rows(i).Cells(GST.Name).Value = GSTP


                ' The product's MaxQty is kept on the ExPer cell's tag.
                RGrid.Rows(i).Cells(ExPer.Name).Tag = RQTY
                RGrid.Rows(i).Cells(ExpRate.Name).Value = MRP
                ' The inner Try leaves RoomQty unset if the value or list entry is missing, but
                ' the row still goes on to Cal.
                Try
                    If NoNeedCheckIn = 1 Then
                        RGrid.Rows.Item(i).Cells(RoomQty.Name).Value = SingleDecimal("Select RoomQty from HotelRoomBooking_Body Where RoomNo='" & RoomID_List(i) & "' And VNo='" & ID & "' ")
                    Else
                        RGrid.Rows.Item(i).Cells(RoomQty.Name).Value = Roomqty_List(i)
                    End If
                Catch ex As Exception

                End Try
                ' Cal runs only after every cell of row i is filled, so it sees this row's final
                ' rates, days and quantity.
                Cal(i)
            Next
        Catch ex As Exception

        End Try
        Try
            ' The guest voucher number is generated only once per load path: for a saved booking
            ' at checkout, outside the details view, while LStatus.Tag is still Nothing.
            If ID <> 0 And LStatus.Text = "CHECKOUT" And In_Status <> "CHECKIN DETAILS" And LStatus.Tag Is Nothing Then
                GenerateVNO("G_VNo")
            End If
        Catch ex As Exception

        End Try

        EGrid.Rows.Clear()
        Try
            ' LExpense is reset to 0 here and then accumulates each expense Amount through Val.
            LExpense.Text = 0
            Dim T As New DataTable
            ' The RoomNo subquery turns the stored room ID into the displayed room number.
            T = Get_Datatable("Select ID, (Select RoomNo from master_room where id=h.RoomNo) as RoomNo,Particular,Amount from HotelRoomExp_Body h Where VNo='" & ID & "'")
            For i As Integer = 0 To T.Rows.Count - 1
                EGrid.Rows.Add()
                EGrid.Rows(i).Tag = Val(T.Rows(i).Item("ID"))
                EGrid.Rows(i).Cells(eparticular.Name).Value = T.Rows(i).Item("Particular")
                EGrid.Rows(i).Cells(ERoomNo.Name).Value = T.Rows(i).Item("RoomNo")
                EGrid.Rows(i).Cells(eamount.Name).Value = Val(T.Rows(i).Item("Amount"))
                LExpense.Text = Val(LExpense.Text) + Val(T.Rows(i).Item("Amount"))
            Next
        Catch ex As Exception

        End Try
        ' Receipts are listed row by row with their IDs in the row tags. No total label is kept
        ' for them here.
        RTGrid.Rows.Clear()
        Try
            Dim T As New DataTable
            T = Get_Datatable("Select ID,(Select RoomNo from master_room where id=h.RoomNo) as RoomNo,Particular,SettlementType,PaymentMode,CardType,BankName,Amount from hotelroomreceipt_body h Where VNo='" & ID & "'")
            For i As Integer = 0 To T.Rows.Count - 1
                RTGrid.Rows.Add()
                RTGrid.Rows(i).Tag = Val(T.Rows(i).Item("ID"))
                RTGrid.Rows(i).Cells(RTParticular.Name).Value = T.Rows(i).Item("Particular")
                RTGrid.Rows(i).Cells(SettlementType.Name).Value = T.Rows(i).Item("SettlementType")
                RTGrid.Rows(i).Cells(PaymentMode.Name).Value = T.Rows(i).Item("PaymentMode")
                RTGrid.Rows(i).Cells(CardType.Name).Value = T.Rows(i).Item("CardType")
                RTGrid.Rows(i).Cells(BankName.Name).Value = T.Rows(i).Item("BankName")
                RTGrid.Rows(i).Cells(RTRoomNo.Name).Value = T.Rows(i).Item("RoomNo")
                RTGrid.Rows(i).Cells(RTReceipt.Name).Value = Val(T.Rows(i).Item("Amount"))
                RTGrid.Rows(i).Cells(RDelete_BTN.Name).Value = "Delete"
            Next
        Catch ex As Exception

        End Try
        SGrid.Rows.Clear()
        Try
            ' The empty string counts as 0 through Val on the first addition.
            LShiftpayment.Text = ""
            Dim T As New DataTable
            ' Lists other bookings already at CHECKOUT whose Shiftvno points to this booking. Each
            ' row shows the account name, the room number of that booking's lowest body line, its
            ' line count, and its Balance as the amount carried over.
            T = Get_Datatable("select ID,VNo,(Select Name from Master_Account Where h.AccountID=ID) as Particular,(Select RoomNo  from Master_Room WHERE ID=(Select RoomNo from HotelRoomBooking_Body where id=(Select Min(ID) from HotelRoomBooking_Body Where H.ID=VNo))) as Roomno,(Select Count(*) from HotelRoomBooking_Body where vno=h.id) as RoomQty,Balance as Amount  from hotelbooking_body h where Status ='CHECKOUT' And Shiftvno='" & ID & "' and IsNull(Shiftvno,'')<>''")
            For i As Integer = 0 To T.Rows.Count - 1
                SGrid.Rows.Add()
                SGrid.Rows(i).Tag = Val(T.Rows(i).Item("ID"))
                SGrid.Rows(i).Cells(SParticular.Name).Value = T.Rows(i).Item("Particular")
                SGrid.Rows(i).Cells(SRoomNo.Name).Value = T.Rows(i).Item("RoomNo")
                SGrid.Rows(i).Cells(SRoomQty.Name).Value = T.Rows(i).Item("RoomQty")
                SGrid.Rows(i).Cells(DataGridViewTextBoxColumn37.Name).Value = T.Rows(i).Item("VNo")
                SGrid.Rows(i).Cells(SAmount.Name).Value = Val(T.Rows(i).Item("Amount"))
                LShiftpayment.Text = Val(LShiftpayment.Text) + Val(T.Rows(i).Item("Amount"))
            Next
        Catch ex As Exception

        End Try
        RDGV.Rows.Clear()
        ' Restaurant sales are matched on Sales_Header.Remarks5 equal to this booking's VNo text.
        ' The remarks5<>'' test keeps blank remarks from matching.
        Dim VNo As String = SingleString("select VNo from hotelbooking_body where id='" & ID & "'")
        Try
            LRestaurent.Text = 0
            Dim T As New DataTable
            ' The column aliased Roomno actually holds the name of the account in the sale
            ' header's Doctor field.
            T = Get_Datatable("Select VNo,(Select Name from Master_Account Where ID=(Select Doctor from Sales_Header Where VNo=s.vno)) as Roomno, (Select Name from Master_Product Where ID=s.Product) as Particular,Convert(Decimal(15,0),Quantity) as Qty ,Convert(Decimal(15,2),NetAmount) as Amount   from Sales_Body s where VNo in (select vno from sales_Header where remarks5<>'' and Remarks5='" & VNo.Replace("'", "''") & "')")
            For i As Integer = 0 To T.Rows.Count - 1
                RDGV.Rows.Add()
                RDGV.Rows(i).Cells(RParticular.Name).Value = T.Rows(i).Item("Particular")
                RDGV.Rows(i).Cells(RAmount.Name).Value = Val(T.Rows(i).Item("Amount"))
                RDGV.Rows(i).Cells(RQty.Name).Value = Val(T.Rows(i).Item("Qty"))
                RDGV.Rows(i).Cells(RRoomNo.Name).Value = T.Rows(i).Item("Roomno")
                RDGV.Rows(i).Cells(RBillNo.Name).Value = T.Rows(i).Item("VNo")
                LRestaurent.Text = Val(LRestaurent.Text) + Val(T.Rows(i).Item("Amount"))
            Next
        Catch ex As Exception

        End Try

        ' summ runs last, after every total label above has been refilled.
        summ()

    End Sub
    ''' <summary>
    ''' Resets the guest fields to their placeholder texts. PStaff is assigned twice and ends empty.
    ''' A new voucher number is generated for an unsaved booking, and a guest voucher number under
    ''' the same checkout conditions LoadAmount uses.
    ''' </summary>
    Sub Clear()
        Try
            PAdult.Text = ""
            PChild.Text = ""
            PName.Text = "Name"
            LFullName.Text = "Full Name"
            PAge.Text = "Age"
            PStaff.Text = "Serviceman"
            PPlace.Text = "Place"
            PPhone.Text = "Phone"
            PStaff.Text = ""
            PGender.Text = "Gender"
            PRemarks.Text = ""
            If ID = 0 Then
                GenerateVNO("VNo")
            End If
            If ID <> 0 And LStatus.Text = "CHECKOUT" And In_Status <> "CHECKIN DETAILS" And LStatus.Tag = "" Then
                GenerateVNO("G_VNo")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the guest fields from one Master_Account row and then loads the history. The query
    ''' runs outside the Try, so a database failure reaches the caller. Prefix is wrapped in IsNull,
    ''' but a DBNull in any other text column throws here; that skips LoadHistory and leaves the
    ''' fields set so far. Age uses SQL DATEDIFF in years, which counts calendar-year boundaries, so
    ''' it can be one higher before the birthday.
    ''' </summary>
    Sub AccountInfo(ByVal id As Integer)
        Dim AccountsTable As DataTable
        AccountsTable = Get_Datatable("Select Name,Image,FullName,DateDiff(Year,DateofBirth,Getdate()) as Age,IsNull(Prefix,'') as Prefix,City,Phone1 from Master_Account where ID='" & id & "'")

        Try
            For i As Integer = 0 To AccountsTable.Rows.Count - 1

                LFullName.Text = AccountsTable.Rows(i).Item("Fullname")
                If Not IsDBNull(AccountsTable.Rows(i).Item("Age")) Then PAge.Text = AccountsTable.Rows(i).Item("Age")
                PGender.Text = AccountsTable.Rows(i).Item("Prefix")
                PName.Text = AccountsTable.Rows(i).Item("Name")
                PPlace.Text = AccountsTable.Rows(i).Item("city")
                PPhone.Text = AccountsTable.Rows(i).Item("Phone1")
                If Not IsDBNull(AccountsTable.Rows(0).Item("Image")) Then TImage.Image = Get_Image(AccountsTable.Rows(0).Item("Image"))
            Next
            LoadHistory()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The search is limited to accounts of type 3. An unknown name goes to EDIT_ACCOUNT with PName
    ''' and the typed text, and a known name sets PName's text and its ID tag. AccountInfo then
    ''' reads whatever PName.Tag holds, where Val gives 0 for an empty tag.
    ''' </summary>
    Private Sub BTNSearchPatient_Click(sender As Object, e As EventArgs) Handles BTNSearchpatient.Click

        Using SearchForm As New SEARCHDIALOG
            SearchForm.Tag = "ACCOUNT"
            SearchForm.TITLELabel.Text = "Account"
            SearchForm.AccessibleDescription = " AND accounttype IN (3)"
            If SearchForm.ShowDialog = DialogResult.OK Then
                If SingleInteger("Select Id from Master_Account Where Name='" & SearchForm.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(PName, 0, "CUSTOMER", 3, SearchForm.SEARCHTXT.Text)
                Else
                    PName.Text = SearchForm.SEARCHTXT.Text
                    PName.Tag = SingleInteger("Select Id from Master_Account Where Name='" & SearchForm.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                AccountInfo(Val(PName.Tag))


            End If
        End Using
    End Sub

    ''' <summary>
    ''' Picks the print format from the status: booking, check-in, or checkout for both CHECKOUT and
    ''' CHECKOUTED. Nothing prints for an unsaved booking with ID 0, and any error is swallowed.
    ''' </summary>
    Private Sub BTN_Print_Click(sender As Object, e As EventArgs) Handles BTN_Print.Click
        Try
            If ID <> 0 Then
                If LStatus.Text = "BOOKING" Then
                    Set_PrintInfo("HOTELBOOK", ID, False)
                ElseIf LStatus.Text = "CHECKIN" Then
                    Set_PrintInfo("HOTELCHECKIN", ID, False)
                ElseIf LStatus.Text = "CHECKOUT" Or LStatus.Text = "CHECKOUTED" Then
                    ' At CHECKOUT the PRINT button saves the header with the status temporarily set
                    ' to CHECKIN and Print_ASK set to "Yes"; a finished stay only prints. If
                    ' Save_Header throws, both stay set, because the restore lines are skipped.
                    If CType(sender, Button).Text = "PRINT" And LStatus.Text = "CHECKOUT" Then
                        Print_ASK = "Yes"
                        LStatus.Text = "CHECKIN"
                        Save_Header(CType(sender, Button).Name)
                        LStatus.Text = "CHECKOUT"
                        Print_ASK = ""
                    End If
                    Set_PrintInfo("HOTELCHECKOUT", ID, False)
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
