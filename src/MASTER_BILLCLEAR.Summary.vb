' Lists an account's vouchers that still carry a balance in a grid, with totals. It also resets
' the form for a new entry. SetBalanceInfo first calls Clear, which empties the grid and resets
' the account box, and it restores the chosen account afterwards. It then fills one row per open
' voucher and shows each row's stored balance through Rowsummary. Summary then totals the rows
' into the labels. Rowsummary and Summary read the grid by column name, so the MODE, VNO, AMOUNT,
' NETAMOUNT, PAID and BALANCE columns must exist.
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    Public WithEvents Label82 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents LPostcheckdate As System.Windows.Forms.Label
    Private WithEvents Label16 As System.Windows.Forms.Label

    Public Sub Clear(Optional ByVal Str As String = "")
        If Text.ToLower = "cash" Then
            PP1.Visible = False
            PP2.Visible = False
            PP3.Visible = False

        End If
        '==========With Default Account
        Dim Cb As Integer = 0
        EditMode = "NEW"
        TVNo.Text = InvoiceID("BILLAMOUNT_31", "CASH_HEADER", "", "", 0, "")

        If Cb = 0 Then
            TAccount.Tag = 0
            TAccount.Text = "Search Account"
        End If

        LDamagereturn.Text = ""
        PGrid.Rows.Clear()
        LPaid.Text = 0
        LCash.Text = 0
        LBank.Text = 0
        LBalance.Text = 0
        LDebit.Text = 0
        LCredit.Text = 0
        LNetAmount.Text = 0

        BTNPostDate.Text = Format(Now.Date, "dd/MM/yyyy")
        PostDateValue = Now.Date
        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        DateValue = Now.Date
        '==========================

        If Cb = 1 Then
            SetBalanceInfo()
        Else
            ' A default account is loaded only when none is set. It is the lowest ID whose
            ' AccountType is in the list held in SalesType.Tag, which is placed directly inside
            ' the IN clause.
            If Val(Accountxt.Tag) = 0 Then
                Dim Id As Integer
                Id = SingleInteger("Select Min(ID) From Master_Account Where  AccountType IN (" & SalesType.Tag & ") ", False)
                set_accounttxt(Id)

            End If
        End If

    End Sub
    Public Sub set_accounttxt(ByVal id As Integer)
        Accountxt.Tag = id
        ' The box shows name, full name and city on three lines, each read by its own query on the
        ' same ID.
        Accountxt.Text = SingleString("Select Name From Master_Account Where  ID= '" & id & "' ") & vbNewLine
        Accountxt.Text += SingleString("Select Fullname From Master_Account Where  ID= '" & id & "' ") & vbNewLine
        Accountxt.Text += SingleString("Select City From Master_Account Where  ID= '" & id & "' ")
    End Sub


    ''' <summary>
    ''' Any VA other than "NO" recomputes the balance as amount minus net amount minus paid, e.g.
    ''' 1000 - 200 - 300 = 500. "NO" instead restores the outstanding balance that SetBalanceInfo
    ''' kept in the cell's Tag.
    ''' </summary>
    Public Sub Rowsummary(ByVal Index As Integer, Optional ByVal VA As String = "")
        If VA <> "NO" Then
            Dim Balance As Decimal
            Balance = Val(PGrid.Rows(Index).Cells("AMOUNT").Value) - Val(PGrid.Rows(Index).Cells("Netamount").Value) - Val(PGrid.Rows(Index).Cells("PAID").Value)
            PGrid.Rows(Index).Cells("BALANCE").Value = Balance
        Else
            PGrid.Rows(Index).Cells("BALANCE").Value = PGrid.Rows(Index).Cells("BALANCE").Tag
        End If

    End Sub

    ''' <summary>
    ''' Net, balance and paid are summed over every row. A row goes to the credit total when its
    ''' MODE is "credit" in any case, and every other mode goes to debit. Rows of credit 100 and
    ''' debit 50 give credit 100, debit 50 and net 150. Cash and bank are always shown as 0.
    ''' </summary>
    Public Sub Summary()
        Dim Cash As Decimal = 0
        Dim Bank As Decimal = 0
        Dim CreditTOT As Decimal = 0
        Dim DebitTOT As Decimal = 0
        Dim PaidTOT As Decimal = 0
        Dim NetTOT, BalanceTOT As Decimal
        BalanceTOT = 0
        NetTOT = 0
        For i As Integer = 0 To PGrid.Rows.Count - 1
            NetTOT += Val(PGrid.Rows(i).Cells("NETAMOUNT").Value)
            BalanceTOT += Val(PGrid.Rows(i).Cells("BALANCE").Value)
            PaidTOT += Val(PGrid.Rows(i).Cells("PAID").Value)
            If PGrid.Rows(i).Cells("MODE").Value.ToString.ToLower = "credit" Then
                CreditTOT += Val(PGrid.Rows(i).Cells("NETAMOUNT").Value)

            Else
                DebitTOT += Val(PGrid.Rows(i).Cells("NETAMOUNT").Value)
            End If
        Next
        LNetAmount.Text = NetTOT
        LCash.Text = Cash
        LBank.Text = Bank
        LCredit.Text = CreditTOT
        LDebit.Text = DebitTOT
        LBalance.Text = BalanceTOT
        LPaid.Text = PaidTOT
    End Sub
    Public Sub SetBalanceInfo()


        COMMENT2.ReadOnly = True
        ' The account is saved first because Clear resets it to 0 and "Search Account".
        Dim Obtag As Object = TAccount.Tag
        Dim obText As Object = TAccount.Text
        Clear("")
        TAccount.Tag = Obtag
        TAccount.Text = obText
        Dim dt As New DataTable
        PGrid.Rows.Clear()
        Dim ModeFilter As String = ""
        ' The form's title limits the rows to debit or credit vouchers. Any other title shows all
        ' modes.
        If Text = "DEBITNOTE_BILLS" Then
            ModeFilter = " and Mode='DEBIT'"
        ElseIf Text = "CREDITNOTE_BILLS" Then
            ModeFilter = " and Mode='CREDIT'"
        End If
        ' Rows are grouped per mode, voucher and account, and only vouchers whose summed balance
        ' is not zero are kept, oldest first. Style 103 formats the earliest date as dd/mm/yyyy.
        dt = Get_Datatable("Select Mode,VNo,Account,Convert(Nvarchar(20),Min(Date),103) as Date,Sum(InvoiceValue) as Invoicevalue,Sum(Paid) as Paid,Sum(Balance) As Balance " & _
                           "FROM Balancevoucher bv where account='" & Val(TAccount.Tag) & "' " & ModeFilter & " Group by Mode,VNo,Account Having Sum(Balance)<>0  Order by MIN(Date) ")
        For i As Integer = 0 To dt.Rows.Count - 1
            PGrid.Rows.Add()
            PGrid.Rows(i).Cells("MODE").Value = dt.Rows(i).Item("MODE")
            PGrid.Rows(i).Cells("VNO").Value = dt.Rows(i).Item("VNo")
            PGrid.Rows(i).Cells("AMOUNT").Value = dt.Rows(i).Item("InvoiceValue")
            PGrid.Rows(i).Cells("PAID").Value = dt.Rows(i).Item("PAID")
            ' The balance goes into the Tag, not the Value, so the original outstanding amount
            ' survives later edits and Rowsummary can copy it back.
            PGrid.Rows(i).Cells("BALANCE").Tag = dt.Rows(i).Item("BALANCE")
            Try
                If COMMENT2.Visible Then
                    Dim VoucherNo As String = PGrid.Rows(i).Cells("VNO").Value
                    ' Single quotes are doubled so the voucher number stays one SQL string
                    ' literal.
                    Dim VoucherLiteral As String = VoucherNo.Replace("'", "''")
                    ' "PI-" vouchers take their remark from purchase_header. Vouchers starting
                    ' "CB" or "DB" get none, and all others come from SALES_header. A lookup error
                    ' only leaves that row's remark empty.
                    If VoucherNo.StartsWith("PI-") Then
                        PGrid.Rows(i).Cells(COMMENT2.Name).Value = SingleString("select 'Date:'+ refdate+', VNo:'++refvno+'Inv:'+Convert(NVarchar(20),ESTIMATEVALUE) from purchase_header Where VNo='" & VoucherLiteral & "'")
                        PGrid.Rows(i).HeaderCell.Value = SingleString("select IsNull(Remarks5,'') as Type from purchase_header Where VNo='" & VoucherLiteral & "'")
                    ElseIf Not VoucherNo.StartsWith("PI-") And Not VoucherNo.StartsWith("CB") And Not VoucherNo.StartsWith("DB") Then
                        PGrid.Rows(i).Cells(COMMENT2.Name).Value = SingleString("select 'Date:'+ Convert(nvarchar(20),date,3)+', VNo:'+vno+'Inv:'+Convert(NVarchar(20),INVOICEVALUE) from SALES_header Where VNo='" & VoucherLiteral & "'")
                        PGrid.Rows(i).HeaderCell.Value = SingleString("select IsNull(Remarks5,'') as Type from Sales_header Where VNo='" & VoucherLiteral & "'")
                    End If
                End If

            Catch ex As Exception
            End Try
            Rowsummary(i, "NO")


        Next
        Summary()
        Try
            ' An empty grid has no row 0, and the resulting error is ignored.
            PGrid.CurrentCell = PGrid.Rows(0).Cells("Netamount")
        Catch ex As Exception

        End Try
    End Sub


End Class
