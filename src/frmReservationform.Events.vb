Imports System.Data.SqlClient

Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; concatenating
    ''' with "" first turns Nothing into an empty string.
    ''' </summary>
    Private Function QuoteSqlText(ByVal value As Object) As String
        Return ("" & value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sets the current row's discount from a tax-inclusive amount typed by the user, and only
    ''' while the GST toggle is checked. GST 12 gives a factor of 1.12. With GRate 1000, ExAmt 0, 2
    ''' days and 896 entered: 896/1.12 = 800, and (1000-800)*2 = 400 becomes the discount. The extra
    ''' amount is in the rate for every day but is taken off for all days but one. A cancelled or
    ''' non-numeric entry reads as 0.
    ''' </summary>
    Private Sub BTNIncludeBoth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNIncludeBoth.Click
        If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then
            Dim IncludeValue As Decimal = Val(InputBox("Enter Included Value?", "Value", ""))
            Dim ExRate, TotalRate, GSTFactor, TotalDays As Decimal
            ExRate = Val(RGrid.CurrentRow.Cells(GRate.Name).Value) + Val(RGrid.CurrentRow.Cells(ExAmt.Name).Value)
            GSTFactor = Val(RGrid.CurrentRow.Cells(GST.Name).Value) * 0.01 + 1
            TotalDays = Val(RGrid.CurrentRow.Cells(TDays.Name).Value)
            TotalRate = (ExRate - (IncludeValue / GSTFactor)) * TotalDays - Val(RGrid.CurrentRow.Cells(ExAmt.Name).Value) * (TotalDays - 1)
            RGrid.CurrentRow.Cells(Disc.Name).Value = Math.Round(TotalRate, 2)
            Cal(RGrid.CurrentRow.Index)
            summ()
        End If
    End Sub

    ''' <summary>
    ''' Adds a typed member name if one is given, then checks every item in the list, including
    ''' earlier ones; an empty entry still re-checks all items.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Dim NewItem As String = InputBox("Enter Members", "Members", "")
        If NewItem <> "" Then PMembers.Items.Add(NewItem)

        For i As Integer = 0 To PMembers.Items.Count - 1
            PMembers.SetItemChecked(i, True)
        Next
    End Sub

    ''' <summary>
    ''' Picks a staff account (type 6). An unknown name opens the editor to create one, and only the
    ''' Else branch (both statements after the colon) sets PStaff's text and Tag. The guest's
    ''' details are then reloaded from PName.Tag, not from the staff pick.
    ''' </summary>
    Private Sub Label30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label30.Click
        Using DIALOG As New SEARCHDIALOG
            DIALOG.Tag = "ACCOUNT" : DIALOG.TITLELabel.Text = "Account" : DIALOG.AccessibleDescription = " AND accounttype IN (6)"
            If DIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SingleInteger("Select Id from Master_Account Where Name='" & QuoteSqlText(DIALOG.SEARCHTXT.Text) & "'", False) = 0 Then EDIT_ACCOUNT(PStaff, 0, "STAFF", 6, DIALOG.SEARCHTXT.Text) Else PStaff.Text = DIALOG.SEARCHTXT.Text : PStaff.Tag = SingleInteger("Select Id from Master_Account Where Name='" & QuoteSqlText(DIALOG.SEARCHTXT.Text) & "'", False)
                AccountInfo(Val(PName.Tag))
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the account editor for the guest's name, then reloads the guest details from PName.Tag
    ''' so any edits show.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Goto_Info("EditAccount", PName.Text, 0, 0)
        AccountInfo(Val(PName.Tag))
    End Sub
    ''' <summary>
    ''' Picks a referring points customer (type 14). Both branches end with the label showing Name -
    ''' FullName Phone1: a new account is read back by the ID the editor leaves in the Tag, and an
    ''' existing one by its name.
    ''' </summary>
    Private Sub BTNBookRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBookRef.Click
        Using DIALOG As New SEARCHDIALOG
            DIALOG.Tag = "POINTSCUSTOMER" : DIALOG.TITLELabel.Text = "POINTSCUSTOMER" : DIALOG.AccessibleDescription = " AND accounttype IN (14)"
            If DIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SingleInteger("Select Id from Master_Account Where Name='" & QuoteSqlText(DIALOG.SEARCHTXT.Text) & "'", False) = 0 Then
                    EDIT_ACCOUNT(LBookingReferrence, 0, "POINTSCUSTOMER", 14, DIALOG.SEARCHTXT.Text)
                    LBookingReferrence.Text = SingleString("Select Name+' - '+FullName + ' '+Phone1 from Master_Account Where ID='" & Val(LBookingReferrence.Tag) & "'")
                Else
                    LBookingReferrence.Text = DIALOG.SEARCHTXT.Text
                    LBookingReferrence.Tag = SingleInteger("Select Id from Master_Account Where Name='" & QuoteSqlText(DIALOG.SEARCHTXT.Text) & "'", False)
                    LBookingReferrence.Text = SingleString("Select Name+' - '+FullName + ' '+Phone1 from Master_Account Where Name='" & QuoteSqlText(DIALOG.SEARCHTXT.Text) & "'")
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Offers a fixed list of four booking types. Every option has ID 1, so the Tag is 1 whatever
    ''' is picked and only the Text tells them apart.
    ''' </summary>
    Private Sub BTNBookType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBookType.Click
        Dim Dialog As New frmSEARCH
        Dialog.Query = "Select 1 as ID,'Walk In' as Type Union All Select 1 as ID,'Online' as Type Union All Select 1 as ID,'Driver' as Type Union All Select 1 as ID,'Others' as Type"

        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            LBookingType.Text = Dialog.Quota : LBookingType.Tag = Dialog.QuotaID
        End If
    End Sub

    ''' <summary>
    ''' Any change of the toggle resets every room's discount to 0 and recalculates each row and the
    ''' totals. Checking it sets GST to 12 on each row; unchecking leaves the GST values as they
    ''' were.
    ''' </summary>
    Private Sub BTN_GST_Bill_Issued_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_GST_Bill_Issued.CheckedChanged
        Try
            For i As Integer = 0 To RGrid.Rows.Count - 1 Step 1
                RGrid.Rows(i).Cells(Disc.Name).Value = 0
                If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then
                    RGrid.Rows(i).Cells(GST.Name).Value = 12
                Else
                End If
                Cal(i)
            Next
            summ()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Room deletion from the grid button is allowed only in CHECKIN or CHECKOUT, and never for the
    ''' last remaining room. It needs the admin password of the logged-in user; no admin record
    ''' rejects at once, and a wrong password does nothing. On a successful delete the row is
    ''' removed, totals are redone and the form's DialogResult becomes OK.
    ''' </summary>
    Private Sub RGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RGrid.CellClick
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        If RGrid.Columns(e.ColumnIndex).Name = RM_Delete_BTN.Name Then
            If LStatus.Text = "CHECKIN" Or LStatus.Text = "CHECKOUT" Then
                If RGrid.Rows.Count = 1 Then MsgBox("Single Room Can't Delete?") : Exit Sub
                If MsgBox("Confirm  To Delete!" & vbNewLine & "RoomNo:" & RGrid.Rows(e.RowIndex).Cells(RoomNo.Name).Value & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Using DialogPassword As New PASSWORDFORM
                        If DialogPassword.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Dim AdminPassword As String = SingleString("Select Password from Master_User Where usertype='Admin' And ID='" & Val(MAINFORM.Username.Tag) & "'")
                            If AdminPassword = "" Then MsgBox("You are invalid Admin") : Exit Sub
                            If AdminPassword = DialogPassword.TextBox1.Text Then
                                If Cmd_Execute("Delete from HotelRoomBooking_Body where id='" & Val(RGrid.Rows(e.RowIndex).Tag) & "'") = True Then RGrid.Rows.RemoveAt(e.RowIndex) : summ() : DialogResult = Windows.Forms.DialogResult.OK
                            End If
                        End If
                    End Using
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only edits in the six rate, quantity and discount columns recalculate their row, but summ
    ''' runs after every edit so the totals stay current.
    ''' </summary>
    Private Sub RGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RGrid.CellEndEdit
        If RGrid.CurrentCell.ColumnIndex = RGrid.Columns(ExPer.Name).Index Or RGrid.CurrentCell.ColumnIndex = RGrid.Columns(ExpRate.Name).Index Or RGrid.CurrentCell.ColumnIndex = RGrid.Columns(Disc.Name).Index Or RGrid.CurrentCell.ColumnIndex = RGrid.Columns(RoomQty.Name).Index Or RGrid.CurrentCell.ColumnIndex = RGrid.Columns(GRate.Name).Index Or RGrid.CurrentCell.ColumnIndex = RGrid.Columns(TRate.Name).Index Then
            Cal(RGrid.CurrentCell.RowIndex)
        End If
        summ()
    End Sub

    ''' <summary>
    ''' Accepts grace hours up to 5; a cancelled or non-numeric entry gives 0. LoadAmount("") then
    ''' rebuilds every room row, so a manual rate or discount edit is replaced by reloaded values.
    ''' </summary>
    Private Sub LGraceHrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click, LGraceHrs.Click
        Dim GHrs As Integer = Val(InputBox("Enter Grace Hours?", "Grace Hours", ""))
        If GHrs <= 5 Then
            LGraceHrs.Text = GHrs
            LoadAmount("")
        Else
            MsgBox("Grace Hours Is Not Under Limit")
        End If
    End Sub

    ''' <summary>
    ''' The commission goes straight to the database only for a saved booking (ID not 0); otherwise
    ''' it stays in the label. Totals are not recalculated.
    ''' </summary>
    Private Sub LComission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LComission.Click, Label34.Click
        Dim Comission As Integer = Val(InputBox("Enter Commission?", "Commission", ""))
        LComission.Text = Comission
        If ID <> 0 Then Cmd_Execute("Update HotelBooking_Body SET Commision='" & Val(Comission) & "' Where ID='" & ID & "'")
    End Sub

    ''' <summary>
    ''' The prompt starts from the current credit. The value is kept only on the form until it is
    ''' saved, and summ updates the totals.
    ''' </summary>
    Private Sub LCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label41.Click, LCredit.Click
        Dim Credit As Integer = Val(InputBox("Enter Credit?", "Credit", Val(LCredit.Text)))
        LCredit.Text = Credit
        summ()
    End Sub

    ''' <summary>
    ''' The advance is written to the booking at once when it has an ID, then the totals are redone.
    ''' </summary>
    Private Sub LAdvance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LAdvance.Click
        Dim Advance As Integer = Val(InputBox("Enter Advance?", "Advance", Val(LAdvance.Text)))
        LAdvance.Text = Advance
        If ID <> 0 Then Cmd_Execute("Update HotelBooking_Body SET Advance='" & Val(LAdvance.Text) & "' Where ID='" & ID & "'")
        summ()
    End Sub
    ''' <summary>
    ''' A nonzero online cost forces the GST toggle on, which resets discounts if the toggle was
    ''' off, then reloads amounts so LoadAmount spreads the cost evenly across the rooms. A zero
    ''' cost leaves the room rates as they were.
    ''' </summary>
    Private Sub LOnlineCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LOnlineCost.Click
        Dim OnlineCost As Integer = Val(InputBox("Enter Online Cost?", "Cost", Val(LOnlineCost.Text)))
        LOnlineCost.Text = OnlineCost
        If Val(OnlineCost) <> 0 Then BTN_GST_Bill_Issued.CheckState = CheckState.Checked : LoadAmount("")
        summ()
    End Sub

    ''' <summary>
    ''' Puts the latest BASIC-NON-AC product ID in the current row's TAmount.Tag. In BASIC mode
    ''' LoadAmount keeps that Tag, so this product drives the rate and tax lookups for the row.
    ''' </summary>
    Private Sub BTNBasicRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBasicRoom.Click
        Dim Row As Integer = RGrid.CurrentRow.Index
        RGrid.Rows(Row).Cells(TAmount.Name).Tag = SingleInteger("select Max(ID) from Master_Product where Description ='BASIC-NON-AC'", False)
        LoadAmount("BASIC")
    End Sub

    ''' <summary>
    ''' A zero Tag makes LoadAmount fall back to the room's own Type for this row's product.
    ''' </summary>
    Private Sub ChangeOringinalRoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeOringinalRoomToolStripMenuItem.Click
        RGrid.CurrentRow.Cells(TAmount.Name).Tag = 0
        LoadAmount("BASIC")
    End Sub

    ''' <summary>
    ''' Saves the remarks text to the booking's Symptoms column at once, apart from the main save.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        If Cmd_Execute("Update HotelBooking_Body Set Symptoms='" & QuoteSqlText(PRemarks.Text) & "' Where ID='" & ID & "'") Then MsgBox("Updated Successfully")
    End Sub


    ''' <summary>
    ''' Update is refused for split rooms and for bookings at CHECKOUT; otherwise it runs the same
    ''' path as Save.
    ''' </summary>
    Private Sub BTN_UPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UPDATE.Click
        If Splitroom <> 0 Or LStatus.Text = "CHECKOUT" Then
            MsgBox("Update Not Allowed Here") : Exit Sub
        End If
        BTNSave_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Dates cannot be changed at CHECKOUT. Check-out cannot be set before check-in, and check-in
    ''' cannot be set before today. Picking a check-in moves check-out to exactly one day later, so
    ''' 14:00 in gives 14:00 next day, 24 hours and 1 day in LoadAmount with grace 0. The actual-out
    ''' date always follows check-out, and both times are set before amounts reload.
    ''' </summary>
    Private Sub PCheckoutDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCheckInDate.Click, PCheckoutDate.Click
        If LStatus.Text = "CHECKOUT" Then
        Else
            Dim Dialog As New frmOneDatesearch
            Dialog.MCalender.Value = sender.tag
            If sender.Name = PCheckoutDate.Name Then Dialog.MCalender.MinDate = PCheckInDate.Tag Else Dialog.MCalender.MinDate = Now.Date
            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                sender.tag = Dialog.MCalender.Value
                sender.Text = Format(Dialog.MCalender.Value, "dd/MM/yyyy hh:mm ttt")
                sender.AccessibleDescription = Format(Dialog.MCalender.Value, "MM/dd/yyyy")
                If sender.Name = PCheckInDate.Name Then
                    PCheckoutDate.Tag = Dialog.MCalender.Value.AddDays(1)
                    PCheckoutDate.Text = Format(Dialog.MCalender.Value.AddDays(1), "dd/MM/yyyy hh:mm ttt")
                    PCheckoutDate.AccessibleDescription = Format(Dialog.MCalender.Value.AddDays(1), "MM/dd/yyyy")
                End If
                PActualoutDate.Tag = PCheckoutDate.Tag : PActualoutDate.Text = PCheckoutDate.Text
                Check_In_Time = PCheckInDate.Tag : Check_OUT_Time = PCheckoutDate.Tag : LoadAmount("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A receipt needs at least one room, and the dialog lists the grid's room numbers. The new row
    ''' has no Tag, which marks it for insert by SaveExpReceipt. Its room ID is looked up from the
    ''' chosen room number.
    ''' </summary>
    Private Sub BTN_AddReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_AddReceipt.Click
        If RGrid.Rows.Count = 0 Then Exit Sub
        Dim Dialog As New frmReceipt, Row2 As Integer
        For i As Integer = 0 To RGrid.Rows.Count - 1 Step 1
            Dialog.LRoomNo.Items.Add(RGrid.Rows(i).Cells(RoomNo.Name).Value)
        Next
        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            RTGrid.Rows.Add()
            Row2 = RTGrid.Rows.Count - 1
            RTGrid.Rows(Row2).Cells(RTParticular.Name).Value = Dialog.SettlementTypeTXT.Text & ":" & Dialog.PaymentMode.Text
            RTGrid.Rows(Row2).Cells(RTRoomNo.Name).Tag = SingleInteger("Select ID from Master_Room Where RoomNo='" & QuoteSqlText(Dialog.LRoomNo.Text) & "'", False)
            RTGrid.Rows(Row2).Cells(RTRoomNo.Name).Value = Dialog.LRoomNo.Text
            RTGrid.Rows(Row2).Cells(SettlementType.Name).Value = Dialog.SettlementTypeTXT.Text
            RTGrid.Rows(Row2).Cells(PaymentMode.Name).Value = Dialog.PaymentMode.Text
            RTGrid.Rows(Row2).Cells(CardType.Name).Value = Dialog.CardType.Text
            RTGrid.Rows(Row2).Cells(BankName.Name).Value = Dialog.BankName.Text
            RTGrid.Rows(Row2).Cells(RTReceipt.Name).Value = Val(Dialog.AmountTXT.Text)
            RTGrid.Rows(Row2).Cells(RDelete_BTN.Name).Value = "DELETE"
        End If
        summ()
    End Sub


    ''' <summary>
    ''' Inserts only rows whose Tag is 0, that is rows added on the form; rows loaded by LoadAmount
    ''' carry their database ID. A successful insert sets the Tag to 1, so calling this again does
    ''' not insert it twice, while a failed insert stays at 0 and is tried on the next call. The
    ''' time is the server's GETDATE.
    ''' </summary>
    Public Sub SaveExpReceipt(ByVal VNoID As Integer)
        For i As Integer = 0 To RTGrid.Rows.Count - 1 Step 1
            If Val(RTGrid.Rows(i).Tag) = 0 Then
                If Cmd_Execute("Insert Into hotelroomreceipt_body (VNo,Particular,Amount,RoomNo,Time,SettlementType,PaymentMode,CardType,BankName)" _
                & "Values('" & VNoID & "','" & QuoteSqlText(RTGrid.Rows(i).Cells(RTParticular.Name).Value) & "','" & Val(RTGrid.Rows(i).Cells(RTReceipt.Name).Value) & "','" _
                & Val(RTGrid.Rows(i).Cells(RTRoomNo.Name).Tag) & "',Getdate(),'" & QuoteSqlText(RTGrid.Rows(i).Cells(SettlementType.Name).Value) & "','" _
                & QuoteSqlText(RTGrid.Rows(i).Cells(PaymentMode.Name).Value) & "','" & QuoteSqlText(RTGrid.Rows(i).Cells(CardType.Name).Value) & "','" & QuoteSqlText(RTGrid.Rows(i).Cells(BankName.Name).Value) & "')") = True Then RTGrid.Rows(i).Tag = 1
            End If
        Next
        ' Expenses follow the same rule: only rows with a zero Tag are inserted, and each is
        ' marked 1 after success.
        For i As Integer = 0 To EGrid.Rows.Count - 1 Step 1
            If Val(EGrid.Rows(i).Tag) = 0 Then
                If Cmd_Execute("Insert Into HotelRoomExp_Body (VNo,Particular,Amount,RoomNo,Time)" _
                & "Values('" & VNoID & "','" & QuoteSqlText(EGrid.Rows(i).Cells(eparticular.Name).Value) & "','" & Val(EGrid.Rows(i).Cells(eamount.Name).Value) & "','" _
                & Val(EGrid.Rows(i).Cells(ERoomNo.Name).Tag) & "',Getdate())") = True Then EGrid.Rows(i).Tag = 1
            End If
        Next
    End Sub


    ''' <summary>
    ''' Adds an expense row for a room chosen from the grid. It has no Tag until SaveExpReceipt
    ''' inserts it, and summ takes it into the totals at once.
    ''' </summary>
    Private Sub BTN_Expenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Expenses.Click
        If RGrid.Rows.Count = 0 Then Exit Sub
        Dim Dialog As New frmExpenses, Row2 As Integer
        For i As Integer = 0 To RGrid.Rows.Count - 1 Step 1
            Dialog.LRoomNo.Items.Add(RGrid.Rows(i).Cells(RoomNo.Name).Value)
        Next
        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            EGrid.Rows.Add()
            Row2 = EGrid.Rows.Count - 1
            EGrid.Rows(Row2).Cells(eparticular.Name).Value = Dialog.ParticularTxt.Text
            EGrid.Rows(Row2).Cells(ERoomNo.Name).Tag = SingleInteger("Select ID from Master_Room Where RoomNo='" & QuoteSqlText(Dialog.LRoomNo.Text) & "'", False)
            EGrid.Rows(Row2).Cells(ERoomNo.Name).Value = Dialog.LRoomNo.Text
            EGrid.Rows(Row2).Cells(eamount.Name).Value = Val(Dialog.AmountTXT.Text)
        End If
        summ()
    End Sub

    ''' <summary>
    ''' The checks only ever hide or disable, so their order does not matter. CHECKOUTED, split
    ''' rooms and CHECKOUT show the booking VNo and disable Update; a fresh check-in also disables
    ''' Print.
    ''' </summary>
    Private Sub frmReservationform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BTNCancel.Enabled = False : Label50.Visible = False : LBookingVNo.Visible = False
        If LStatus.Text = "CHECKOUTED" Then Label50.Visible = True : LBookingVNo.Visible = True : BTN_UPDATE.Enabled = False
        If In_Status = "CHECKIN DETAILS" Then VNo.Visible = False : Label11.Visible = False
        If Splitroom <> 0 Or LStatus.Text = "CHECKOUT" Then Label50.Visible = True : LBookingVNo.Visible = True : BTN_UPDATE.Enabled = False

        If BTNSave.Text = "CHECK IN NOW" Then BTN_UPDATE.Enabled = False : BTN_Print.Enabled = False
    End Sub

    ''' <summary>
    ''' Lists other bookings still in CHECKIN as shift targets, each with the room of its lowest-ID
    ''' body row. The Tag keeps the chosen booking's ID.
    ''' </summary>
    Private Sub LShiftingVNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LShiftingVNo.Click, L_Shift_VNo.Click
        Dim Dialog As New frmSEARCH
        Dialog.Query = "select ID,VNo,(Select Name from Master_Account Where h.AccountID=ID) as Name,(Select RoomNo  from Master_Room WHERE ID=(Select RoomNo from HotelRoomBooking_Body where id=(Select Min(ID) from HotelRoomBooking_Body Where H.ID=VNo))) as Roomno from hotelbooking_body h where Status ='CHECKIN' And ID<>'" & ID & "' ORDER BY ID"
        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            LShiftingVNo.Tag = Val(Dialog.QuotaID) : LShiftingVNo.Text = Dialog.Quota
        End If
    End Sub

    ''' <summary>
    ''' Offers four fixed meal plans. As with booking type, every ID is 1, so only the Text
    ''' identifies the plan.
    ''' </summary>
    Private Sub BTN_Plan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Plan.Click
        Dim Dialog As New frmSEARCH
        Dialog.Query = "Select 1 as ID,'CP' as Type Union All Select 1 as ID,'MAP' as Type Union All Select 1 as ID,'AP' as Type Union All Select 1 as ID,'EP' as Type"

        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Plantxt.Text = Dialog.Quota : Plantxt.Tag = Dialog.QuotaID
        End If
    End Sub

    ''' <summary>
    ''' Asks only for a Yes/No confirmation, then deletes the current room's body record by its row
    ''' Tag. The grid row is removed and totals redone only if the delete succeeds.
    ''' </summary>
    Private Sub BTN_Delete_ROOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Delete_ROOM.Click
        If MsgBox("Confirm To Remove " & RGrid.CurrentRow.Cells(RoomNo.Name).Value & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Cmd_Execute("Delete from Hotelroombooking_body where id='" & Val(RGrid.CurrentRow.Tag) & "'") = True Then RGrid.Rows.RemoveAt(RGrid.CurrentRow.Index) : summ()
        End If
    End Sub

End Class
