Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads a stored voucher into the grid and switches the form to EDIT, so the next save keeps
    ''' its billing time and user. Each row's invoice value, paid and balance are summed from
    ''' balancevoucher for the voucher it settles.
    ''' </summary>
    Public Sub Setgetinfo(ByVal vno As String)
        Dim DT As New DataTable
        PGrid.Rows.Clear()
        DT = Get_Datatable("Select ID,COMMENT3 AS Mode,Billingtime,IsNull(BV.Discount,0) as Discount,TowardsVNo,Contra,Account,(Select Account From Cash_Header Where VNo=bv.VNo) as HAccount,(Select PostDate From Cash_Header Where VNo=bv.VNo) as PostDate,(Select Contra From Cash_Header Where VNo=bv.VNo) as HContra,(Select Name From Master_Account Where ID=bv.account) as AccountName,(Select Name From Master_Account Where ID=bv.contra) as ContraName,(Select Sum(Invoicevalue) from balancevoucher where vno=bv.towardsvno) as invoicevalue,(Select Sum(balance) from balancevoucher where vno=bv.towardsvno) as balance,(Select Sum(paid) from balancevoucher where vno=bv.towardsvno) as paid,VNo,Date,ISNull(Amount,0) as Amount, ISNull(Netamount,0) as Netamount ,comment1,comment2,IsNull(ChequeNo,'') as ChequeNo FROM Cash_Body bv where vno='" & Replace(vno, "'", "''") & "'")
        For ROWCNT As Integer = 0 To DT.Rows.Count - 1
            ' The header accounts and cheque number are read from the first row only.
            If ROWCNT = 0 Then
                TAccount.Tag = DT.Rows(0)("HAccount")
                Accountxt.Tag = DT.Rows(0)("HContra")
                TAccount.Text = SingleString("Select Name From Master_Account Where  ID= '" & TAccount.Tag & "' ")
                set_accounttxt(Accountxt.Tag)
                LCheckname.Text = DT.Rows(0)("ChequeNo")
            End If
            PGrid.Rows.Add()
            TVNo.Text = DT.Rows(ROWCNT)("VNo")
            ' The date always comes from row 0, so every pass sets the same value.
            TDate.Text = Format(CDate(DT.Rows(0)("Date")), "dd/MM/yyyy")
            DateValue = CDate(DT.Rows(0)("Date"))
            Try
                ' A NULL PostDate makes CDate throw, which leaves the previous post date in place.
                BTNPostDate.Text = Format(CDate(DT.Rows(0)("PostDate")), "dd/MM/yyyy")
                PostDateValue = CDate(DT.Rows(0)("PostDate"))
            Catch ex As Exception

            End Try
            ' The Cash_Body ID is kept in the row Tag for EdittimeToolStripMenuItem_Click.
            PGrid.Rows(ROWCNT).Tag = DT.Rows(ROWCNT)("ID")
            Try
                ' The tooltip holds only the time, which the edit-time prompt shows as the old
                ' value.
                PGrid.Rows(ROWCNT).Cells("MODE").ToolTipText = Format(DT.Rows(ROWCNT)("Billingtime"), "hh:mm:ss ttt")
            Catch ex As Exception

            End Try
            PGrid.Rows(ROWCNT).Cells("MODE").Value = DT.Rows(ROWCNT)("MODE")
            PGrid.Rows(ROWCNT).Cells("VNO").Value = DT.Rows(ROWCNT)("TowardsVNo")
            PGrid.Rows(ROWCNT).Cells(Me.Discount.Name).Value = DT.Rows(ROWCNT)("Discount")
            PGrid.Rows(ROWCNT).Cells(Me.Receipt.Name).Value = DT.Rows(ROWCNT)("Amount")
            PGrid.Rows(ROWCNT).Cells("Netamount").Value = DT.Rows(ROWCNT)("Netamount")
            PGrid.Rows(ROWCNT).Cells("AMOUNT").Value = DT.Rows(ROWCNT)("InvoiceValue")
            ' This voucher's own amount is taken out of PAID so that PGrid_CellEndEdit does not
            ' count it twice. For example, invoice 1000 with 700 paid, 300 of it here, shows PAID
            ' 400, and 300 + 400 stays within 1000.
            PGrid.Rows(ROWCNT).Cells("PAID").Value = DT.Rows(ROWCNT)("PAID") - Val(DT.Rows(ROWCNT)("Netamount"))

            ' The tag keeps the database balance, which Rowsummary "NO" displays and
            ' BTN_Bulkamount_Click uses as each row's cap.
            PGrid.Rows(ROWCNT).Cells("BALANCE").Tag = Val(DT.Rows(ROWCNT)("BALANCE"))
            Try
                If COMMENT2.Visible Then
                    ' The lookup uses the row's VNo column, the cash voucher number, and keeps
                    ' only balancevoucher rows whose Balance is above 0.
                    PGrid.Rows(ROWCNT).Cells(COMMENT2.Name).Value = General_Class.SingleString("select Convert(Nvarchar(20),Date,103) from balancevoucher Where VNo='" & DT.Rows(ROWCNT)("VNo") & "' And Balance>0")

                End If
            Catch ex As Exception

            End Try
            Try
                If Not IsDBNull(DT.Rows(ROWCNT)("Billingtime")) Then
                    ' Billingtime ends up holding the time of the last row that has one.
                    Billingtime = CDate(DT.Rows(ROWCNT)("Billingtime"))

                End If
            Catch ex As Exception

            End Try
            Try
                PGrid.Rows(ROWCNT).Cells("COMMENT1").Value = DT.Rows(ROWCNT)("COMMENT1")
                PGrid.Rows(ROWCNT).Cells("COMMENT2").Value = DT.Rows(ROWCNT)("COMMENT2")

            Catch ex As Exception

            End Try
            Rowsummary(ROWCNT, "NO")
            ' EditMode is set inside the loop, so a voucher with no rows leaves the mode
            ' unchanged.
            EditMode = "EDIT"
        Next
        Summary()
    End Sub
    ''' <summary>
    ''' Opens the account search filtered by account type. Types 3 and 4 plus 6 are allowed by
    ''' default; 6 is dropped when STOP_STAFF_SEARCH_CASH is 1. A per-user option can narrow the
    ''' list further, and picking an account reloads its open balances.
    ''' </summary>
    Public Sub Accountinfo()

        Using ACCOUNTNAMESEARCH As New SEARCHDIALOG


            Dim Cond As String
            ACCOUNTNAMESEARCH.Tag = "ACCOUNT"
            Dim DISABLE_STAFFSEARCH As Integer = 0
            Dim SearchOpt As String = ",6"
            Try
                DISABLE_STAFFSEARCH = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("STOP_STAFF_SEARCH_CASH")))
            Catch ex As Exception

            End Try
            If DISABLE_STAFFSEARCH = 1 Then SearchOpt = " "
            ' The option key is "Usercashsearch" followed by the user's tag, so each user can have
            ' a separate filter.
            Dim option1 As String = MAINFORM.GENERAL_OPTIONS_1("Usercashsearch" & MAINFORM.Username.Tag.ToString())
            Cond = "  accounttype in(3,4 " & SearchOpt & ") "
            If option1 = "Customer" Then
                Cond = " accounttype in(3)"
            ElseIf option1 = "Supplier" Then
                Cond = " accounttype in(4)"
            ElseIf option1 = "Customer&Supplier" Then
                Cond = " accounttype in(3,4)"
            End If
            ACCOUNTNAMESEARCH.AccessibleDescription = " and ISGroup=0 and " & Cond
            ' SetBalanceInfo runs only when an account is picked; the damaged count below runs in
            ' either case.
            If ACCOUNTNAMESEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                TAccount.Tag = ACCOUNTNAMESEARCH.SEARCHTXT.Tag
                TAccount.Text = ACCOUNTNAMESEARCH.SEARCHTXT.Text
                SetBalanceInfo()
            End If
            Try
                ' Counts Damaged_Header rows for this account that are not marked 'Cleared',
                ' leaving out accounts whose type is 1.
                Dim TB As Integer = SingleInteger("Select Count(*) from Damaged_Header H  Where TowardsVNo<>'Cleared' And (Select AccountType from Master_Account Where ID=H.Account )<>1 And Account='" & Val(TAccount.Tag) & "' ", False)
                LDamagereturn.Text = TB & " Bills"
            Catch ex As Exception

            End Try
        End Using
    End Sub

    Private Sub TAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TAccount.KeyDown
        If e.KeyCode = Keys.F5 Then Exit Sub
        ' Enter moves focus from the account box to the grid.
        If e.KeyCode = Keys.Enter Then
            PGrid.Focus()
        End If
    End Sub


    ''' <summary>
    ''' After editing netamount, net plus paid must fall between 0 and the invoice amount. For
    ''' example, amount 1000, paid 400 and net 700 gives 1100, so net is reset to 0 and the error
    ''' text set here blocks BTNSave_Click. The balance is then recalculated from the cells.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        If PGrid.Columns(e.ColumnIndex).Name.ToLower = "netamount" Then
            Dim PFAmt As New Decimal(Val(PGrid.Rows(e.RowIndex).Cells("Netamount").Value) + Val(PGrid.Rows(e.RowIndex).Cells("Paid").Value))
            Dim BAmt As New Decimal(Val(PGrid.Rows(e.RowIndex).Cells("amount").Value))
            If PFAmt > BAmt Or PFAmt < 0 Then
                PGrid.Rows(e.RowIndex).Cells("netamount").Value = 0
                PGrid.Rows(e.RowIndex).ErrorText = "Amount Exceeded Balance "

            Else
                PGrid.Rows(e.RowIndex).ErrorText = ""
            End If
            Rowsummary(e.RowIndex, "")
            Summary()
        End If

    End Sub

    ''' <summary>
    ''' Ctrl+N, H, S, P and R run new, search, save, print and reprint. End prints, Home saves, F5
    ''' searches accounts, F7 reloads balances, F2 jumps to the first row and F6 runs the bulk
    ''' amount.
    ''' </summary>
    Private Sub MASTER_BILLCLEAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then


            If e.KeyCode = Keys.N Then
                BTNNew_Click(sender, e)


            ElseIf e.KeyCode = Keys.H Then
                BTNSearch_Click(sender, e)

            ElseIf e.KeyCode = Keys.S Then
                BTNSave_Click(sender, e, "")


            ElseIf e.KeyCode = Keys.P Then
                BTNPrint_Click(sender, e)

            ElseIf e.KeyCode = Keys.R Then
                BTNReprint_Click(sender, e)


            End If

        End If

        If e.KeyCode = Keys.End Then
            BTNPrint_Click(sender, e)

        End If
        If e.KeyCode = Keys.Home Then
            BTNSave_Click(sender, e, "")
        End If
        If e.KeyCode = Keys.F5 Then
            Accountinfo()

        End If
        If e.KeyCode = Keys.F7 Then
            SetBalanceInfo()
        End If
        If e.KeyCode = Keys.F2 Then
            Try
                PGrid.Focus()
                ' With no rows, Rows(0) throws and is ignored.
                PGrid.CurrentCell = PGrid.Rows(0).Cells(Netamount.Name)
            Catch ex As Exception

            End Try
        End If
        If e.KeyCode = Keys.F6 Then
            Try
                BTN_Bulkamount_Click(sender, e)
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub MASTER_BILLCLEAR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MAINFORM.Usertype.Text <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then
                BTNSearch.Enabled = False
            End If
        End If
        ' The template is applied before Clear fills the grid and picks a new number and default
        ' account.
        Template()
        Clear("")


    End Sub

    Private Sub BTNNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        Clear("")
    End Sub

    Private Sub BTNSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSearch.Click

        ' Lists CASH_BILL vouchers of this SalesType dated DateValue and loads the chosen one in
        ' edit mode.
        Using DRSEARCH As New SEARCHDIALOG
            DRSEARCH.Tag = "CASH_BILL"
            DRSEARCH.AccessibleName = SalesType.Text
            DRSEARCH.AccessibleDescription = " And Date='" & Format(DateValue, "MM/dd/yyyy") & "'"
            If DRSEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                Setgetinfo(DRSEARCH.SEARCHTXT.Text)
                Me.AccessibleName = ""
            End If
        End Using

    End Sub

    Private Sub BTNDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Then Exit Sub
        Dim Result As Boolean = False
        If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The typed password is uppercased before it is compared with the passwords of ADMIN
            ' users.
            If SingleInteger("select Count(*) from Master_User Where UserType ='ADMIN' And Password='" & Replace(PASSWORDFORM.TextBox1.Text.ToUpper, "'", "''") & "'", False) <> 0 Then


                If MsgBox("Confirm To Delete This Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Body rows are deleted before the header; the success message and the reset
                    ' to a new voucher follow.
                    Result = Cmd_Execute("Delete  From Cash_Body Where VNO='" & Replace(TVNo.Text, "'", "''") & "'")
                    Result = Cmd_Execute("Delete  From Cash_Header Where VNO='" & Replace(TVNo.Text, "'", "''") & "'")

                    MsgBox("Deleted Successfully")
                    BTNNew_Click(sender, e)
                End If
            Else
                ' A wrong password also resets the form to a new voucher; cancelling the password
                ' dialog does nothing.
                MsgBox("Wrong Password! Can't Delete It")
                BTNNew_Click(sender, e)
            End If

        End If
    End Sub

End Class
