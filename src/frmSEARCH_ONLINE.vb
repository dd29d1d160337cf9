Imports System.Data.SqlClient
Public Class frmSEARCH_ONLINE
    ' The caller's SQL on the online store's catalogue database (StoreCatalog, the server of
    ' frmAndroidImage): #values# stands for the typed text; column 0 is the ID, column 1 the name.
    Public Query As String = ""
    ' The chosen row's name (column 1) and ID (column 0).
    Public Quota As String = ""
    Public QuotaID As Integer = 0

    Private Sub LoadData()
        Try
            Dim Dt As New DataTable
            Using Da As New SqlDataAdapter(Query.Replace("#values#", TSearch.Text.Replace("'", "''")), "Data Source=" & My.Settings.StoreCatalogServer & ";Initial Catalog=StoreCatalog;User ID=sa;Password=YOUR_PASSWORD")
                Da.Fill(Dt)
            End Using
            DGV.DataSource = Dt
        Catch ex As Exception
            General_Class.Error_Update(ex.Message)
        End Try
    End Sub

    Private Sub frmSEARCH_ONLINE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub frmSEARCH_ONLINE_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        TSearch.Focus()
    End Sub

    Private Sub TSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSearch.TextChanged
        LoadData()
    End Sub

    Private Sub TSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TSearch.KeyDown
        If e.KeyCode = Keys.Down AndAlso DGV.Rows.Count > 0 Then DGV.Focus()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then OK_Button.PerformClick()
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : OK_Button.PerformClick()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        QuotaID = CInt(Val(DGV.CurrentRow.Cells(0).Value.ToString))
        Quota = DGV.CurrentRow.Cells(1).Value.ToString
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
