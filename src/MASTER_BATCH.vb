Imports System.Data.SqlClient
Public Class MASTER_BATCH
    ' The batches (Master_BatchList) of the product whose ID is in Tag and name in AccessibleName.
    ' AccessibleDescription "EDIT" lets them be edited and new ones added; Save writes them back.
    ' GridName names the GridAdjustment template that sets the columns' widths, captions and
    ' visibility where one is saved.
    Public GridName As String = ""
    ''' <summary>
    ''' Fields serves as the column list for the select, the grid cells, the insert and the update.
    ''' Each name must be a Master_BatchList column and a DGV column.
    ''' </summary>
    Dim Fields() As String = {"BatchNo", "BatchDate", "Quantity", "PurchaseRate", "SalesRate", "Salesrate1", "MRP", "WSQty", "StopSales"}

    Private Sub LoadBatches()
        DGV.Rows.Clear()
        Dim DT As New DataTable
        Using Adapter As New SqlDataAdapter("Select ID," & String.Join(",", Fields) & " From Master_BatchList Where Product=@Product Order By ID", General_Class.Con_Open())
            ' Tag is read with Val, so a non-numeric Tag gives product 0.
            Adapter.SelectCommand.Parameters.AddWithValue("@Product", CLng(Val(Me.Tag)))
            Adapter.Fill(DT)
        End Using
        For Each R As DataRow In DT.Rows
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Cells(BatchID.Name).Value = R("ID")
            For Each F As String In Fields
                ' BatchDate is shown as dd/MM/yyyy text, the pattern Save parses back. A NULL date
                ' stays DBNull, and every other field is copied as stored.
                DGV.Rows(i).Cells(F).Value = If(F = "BatchDate" And Not IsDBNull(R(F)), Format(R(F), "dd/MM/yyyy"), R(F))
            Next
        Next
    End Sub

    Private Sub MASTER_BATCH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TITLELabel.Text = Me.AccessibleName
        ' Any AccessibleDescription other than exactly "EDIT" opens the grid read-only with Save
        ' disabled.
        Dim Editing As Boolean = Me.AccessibleDescription = "EDIT"
        DGV.ReadOnly = Not Editing
        DGV.AllowUserToAddRows = Editing
        BTN_Save.Enabled = Editing
        Dim Template As New DataTable
        ' A NULL Visiblity becomes 'True', so the column stays visible. CBool then reads the
        ' "True" or "False" text.
        Using Cmd As New SqlCommand("Select Field,Width,LabelName,IsNull(Visiblity,'True') as Visiblity From GridAdjustment Where GridName=@GridName", General_Class.Con_Open())
            Cmd.Parameters.AddWithValue("@GridName", GridName)
            Template.Load(Cmd.ExecuteReader())
        End Using
        For Each R As DataRow In Template.Rows
            ' A template field with no matching grid column is ignored.
            If Not DGV.Columns.Contains(R("Field").ToString) Then Continue For
            With DGV.Columns(R("Field").ToString)
                ' A width of 0 or blank keeps the column's current width.
                If Val(R("Width").ToString) > 0 Then .Width = Val(R("Width").ToString)
                If R("LabelName").ToString <> "" Then .HeaderText = R("LabelName").ToString
                .Visible = CBool(R("Visiblity"))
            End With
        Next
        LoadBatches()
    End Sub

    Private Sub BTN_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Save.Click
        ' EndEdit commits the cell still being edited, so its value is saved too.
        DGV.EndEdit()
        For Each Row As DataGridViewRow In DGV.Rows
            If Row.IsNewRow Then Continue For
            Dim HT As New Hashtable
            HT("@Product") = CLng(Val(Me.Tag))
            HT("@BatchNo") = Convert.ToString(Row.Cells("BatchNo").Value)
            Dim D As Date
            ' Text that does not match dd/MM/yyyy exactly, e.g. a day without its leading zero, is
            ' saved as NULL.
            HT("@BatchDate") = If(Date.TryParseExact(Convert.ToString(Row.Cells("BatchDate").Value), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, D), CObj(D), DBNull.Value)
            For Each F As String In Fields
                ' The remaining fields are read with Val, so blank text saves 0 and "12.5kg" saves
                ' 12.5.
                If F <> "BatchNo" And F <> "BatchDate" Then HT("@" & F) = CDec(Val(Convert.ToString(Row.Cells(F).Value)))
            Next
            ' A row with no BatchID is inserted. Both column lists are joined from Fields, giving
            ' "(Product,BatchNo,...) Values(@Product,@BatchNo,...)".
            If Val(Row.Cells(BatchID.Name).Value) = 0 Then
                General_Class.Cmd_ExecuteParameter("Insert Into Master_BatchList(Product," & String.Join(",", Fields) & ") Values(@Product,@" & String.Join(",@", Fields) & ")", HT)
            Else
                HT("@ID") = CLng(Val(Row.Cells(BatchID.Name).Value))
                ' The update also matches Product, so it can only change batches of the product in
                ' Tag.
                General_Class.Cmd_ExecuteParameter("Update Master_BatchList Set " & String.Join(",", Fields.Select(Function(F) F & "=@" & F).ToArray) & " Where ID=@ID And Product=@Product", HT)
            End If
        Next
        ' The reload gives inserted rows their new IDs, so the next save updates them instead of
        ' inserting them again.
        LoadBatches()
    End Sub
End Class
