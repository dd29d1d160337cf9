''' <summary>
''' Lists the tax accounts and writes them back. LoadTaxes refills the grid from Master_Account.
''' Save first commits the cell being edited, then inserts each named row that has no ID and updates
''' each row that has one. It then reloads the grid, so new rows get their IDs and every row is
''' re-sorted by rate.
''' </summary>
Public Class MASTER_TAX
    ' The tax accounts (Master_Account, AccountType 50) with their rates; new rows are added at the
    ' foot of the grid, and Save writes every named row.

    Private Sub LoadTaxes()
        DGV.Rows.Clear()
        For Each R As DataRow In General_Class.Get_Datatable("Select ID,Name,IsNull(TaxRate,0) as TaxRate From Master_Account Where AccountType=50 Order By TaxRate,Name").Rows
            DGV.Rows.Add(R("ID"), R("Name"), R("TaxRate"))
        Next
    End Sub

    Private Sub MASTER_TAX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTaxes()
    End Sub

    Private Sub BTN_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Save.Click
        DGV.EndEdit()
        For Each R As DataGridViewRow In DGV.Rows
            If R.IsNewRow OrElse Convert.ToString(R.Cells(TaxName.Name).Value).Trim = "" Then Continue For
            Dim HT As New Hashtable
            HT("@Name") = Convert.ToString(R.Cells(TaxName.Name).Value).Trim
            ' Val turns text that is not a number into 0, so such a rate is saved as 0.
            HT("@TaxRate") = CDec(Val(R.Cells(TaxRate.Name).Value))
            ' A row typed at the foot has no ID, so it is inserted as a non-group account of type
            ' 50, with its Name used as FullName too.
            If Val(R.Cells(TaxID.Name).Value) = 0 Then
                General_Class.Cmd_ExecuteParameter("Insert Into Master_Account(Name,FullName,AccountType,ISGroup,TaxRate) Values(@Name,@Name,50,0,@TaxRate)", HT)
            Else
                HT("@ID") = CLng(Val(R.Cells(TaxID.Name).Value))
                General_Class.Cmd_ExecuteParameter("Update Master_Account Set Name=@Name,TaxRate=@TaxRate Where ID=@ID And AccountType=50", HT)
            End If
        Next
        LoadTaxes()
    End Sub
End Class
