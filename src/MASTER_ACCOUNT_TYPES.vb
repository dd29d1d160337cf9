' Lists the rows of the query in TITLELabel.Tag (ID, TYPE [, SetDefault]) by TYPE. The chosen row's
' ID goes to LAccountID.Text and the prefix of its TYPE ("CUI"/"GUI") to
' CAccountType.AccessibleDescription. The default row is chosen first.
Public Class MASTER_ACCOUNT_TYPES
    Dim Types As New DataTable

    Private Sub MASTER_ACCOUNT_TYPES_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Types = Get_Datatable(TITLELabel.Tag)
        If Types Is Nothing Then Types = New DataTable
        CAccountType.Items.Clear()
        For Each R As DataRow In Types.Rows
            CAccountType.Items.Add(R("TYPE").ToString)
        Next
        For i As Integer = 0 To Types.Rows.Count - 1
            If Types.Columns.Contains("SetDefault") AndAlso Val(Types.Rows(i)("SetDefault").ToString) = 1 Then CAccountType.SelectedIndex = i
        Next
        If CAccountType.SelectedIndex = -1 And CAccountType.Items.Count > 0 Then CAccountType.SelectedIndex = 0
    End Sub

    Private Sub CAccountType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAccountType.SelectedIndexChanged
        If CAccountType.SelectedIndex = -1 Then Exit Sub
        LAccountID.Text = Types.Rows(CAccountType.SelectedIndex)("ID").ToString
        CAccountType.AccessibleDescription = Microsoft.VisualBasic.Left(CAccountType.Text, 3)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LAccountID.Text = "" Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
