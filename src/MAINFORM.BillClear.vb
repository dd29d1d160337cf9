Partial Class MAINFORM
    Private Sub BillClear_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Menu_Entry("Accounts", "Receipt against Customer Bills", AddressOf Open_CustomerBillClear)
        Menu_Entry("Accounts", "Payment against Supplier Bills", AddressOf Open_SupplierBillClear)
        Menu_Entry("Reports", "Stock Value by Agency", AddressOf Open_StockValue)
    End Sub
    ' The bill clear voucher reads its kind before Load: Text picks the bills (DEBITNOTE_BILLS
    ' lists the DEBIT bills a customer owes, CREDITNOTE_BILLS the CREDIT bills owed to a
    ' supplier), SalesType.Text is the voucher Type, template and print name (CASH offers the
    ' cash accounts, AccountType 1, as contra) and SalesType.Tag the AccountType list of the
    ' default contra account.
    Friend Sub Open_CustomerBillClear(ByVal sender As Object, ByVal e As EventArgs)
        Open_BillClear("DEBITNOTE_BILLS")
    End Sub
    Friend Sub Open_SupplierBillClear(ByVal sender As Object, ByVal e As EventArgs)
        Open_BillClear("CREDITNOTE_BILLS")
    End Sub
    Private Sub Open_BillClear(ByVal Kind As String)
        Dim F As New MASTER_BILLCLEAR
        F.Text = Kind
        F.SalesType.Text = "CASH"
        F.SalesType.Tag = "1"
        MDITAB.TabPages.Add(F)
    End Sub
    Friend Sub Open_StockValue(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New LINECASH_POSTINGS)
    End Sub
End Class
