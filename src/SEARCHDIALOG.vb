Imports System.Data.SqlClient
Public Class SEARCHDIALOG
    ' Tag names the list: ACCOUNT or POINTSCUSTOMER (Master_Account; AccessibleDescription adds to the Where) or
    ' CASH_BILL (Cash_Header vouchers of the Type in AccessibleName; AccessibleDescription adds to
    ' the Where), ALLPRODUCT (Master_Product, groups shown as #name) or GROUPPRODUCT (the product
    ' groups). The row picked is returned in SEARCHTXT: Text = name or VNo, Tag = ID or VNo.
    ' NameDATA names what is searched for, in the title.
    Public NameDATA As String = ""

    Private Sub SEARCHDIALOG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If NameDATA <> "" Then Me.Text = "Search " & NameDATA
        LoadList()
    End Sub

    Private Sub LoadList()
        Dim Qry As String = ""
        Select Case Convert.ToString(Me.Tag)
            Case "ACCOUNT", "POINTSCUSTOMER"
                Qry = "Select Top(50) ID,Name,Fullname,City From Master_Account Where Name Like @Text " & Me.AccessibleDescription & " Order By Name"
            Case "CASH_BILL"
                Qry = "Select Top(50) VNo,Convert(Nvarchar(20),Date,103) as Date,(Select Name From Master_Account Where ID=H.Account) as Account,NetAmount From Cash_Header H Where Type=@Type And VNo Like @Text " & Me.AccessibleDescription & " Order By Date,VNo"
            Case "ALLPRODUCT"
                Qry = "Select Top(50) ID,Case When IsGroup=1 Then '#'+Name Else Name End as Name,Parent,Quantity From Master_Product Where Name Like @Text " & Me.AccessibleDescription & " Order By IsGroup Desc,Name"
            Case "GROUPPRODUCT"
                Qry = "Select Top(50) ID,Name,Root From Master_Product Where IsGroup=1 And Name Like @Text " & Me.AccessibleDescription & " Order By Name"
        End Select
        If Qry = "" Then Exit Sub
        Dim DT As New DataTable
        Try
            Using Adapter As New SqlDataAdapter(Qry, General_Class.Con_Open())
                Adapter.SelectCommand.Parameters.AddWithValue("@Text", SEARCHTXT.Text & "%")
                Adapter.SelectCommand.Parameters.AddWithValue("@Type", Convert.ToString(Me.AccessibleName))
                Adapter.Fill(DT)
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message & Qry)
        End Try
        DGV.DataSource = DT
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
    End Sub

    ' With no row found, a typed text is handed back as it is, with Tag 0 (a name not there yet).
    Private Sub Choose()
        If DGV.CurrentRow Is Nothing Then
            If SEARCHTXT.Text.Trim = "" Then Exit Sub
            SEARCHTXT.Tag = 0
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Exit Sub
        End If
        Dim Row As DataRowView = DGV.CurrentRow.DataBoundItem
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Select Case Convert.ToString(Me.Tag)
            Case "ACCOUNT", "POINTSCUSTOMER", "ALLPRODUCT", "GROUPPRODUCT"
                SEARCHTXT.Tag = Row("ID")
                SEARCHTXT.Text = Row("Name").ToString
            Case "CASH_BILL"
                SEARCHTXT.Tag = Row("VNo")
                SEARCHTXT.Text = Row("VNo").ToString
        End Select
    End Sub

    Private Sub SEARCHTXT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEARCHTXT.TextChanged
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then Exit Sub
        LoadList()
    End Sub

    ' Enter picks the current row and Esc cancels, from the text box or the grid alike; the
    ' arrows move from the text box into the list.
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            Choose()
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Return True
        ElseIf (keyData = Keys.Down Or keyData = Keys.Up) And SEARCHTXT.Focused Then
            DGV.Focus()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then Choose()
    End Sub
End Class
