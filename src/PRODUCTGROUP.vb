Imports System.Data.SqlClient
Public Class PRODUCTGROUP
    ' The product groups of Root (Master_Product rows with IsGroup=1). The name typed, or the row
    ' picked, is the group chosen; a name not there yet is made a new group of Root. OK returns
    ' the group's name in AccessibleName.
    Public Root As String = ""

    Private Sub LoadGroups()
        Dim DT As New DataTable
        ' The typed text is a prefix: typing Ve lists the groups of Root whose names start with
        ' Ve. A % or _ typed in the box acts as a wildcard.
        Using Adapter As New SqlDataAdapter("Select ID,Name From Master_Product Where IsGroup=1 And Root=@Root And Name Like @Text Order By Name", General_Class.Con_Open())
            Adapter.SelectCommand.Parameters.AddWithValue("@Root", Root)
            Adapter.SelectCommand.Parameters.AddWithValue("@Text", GroupNameTxt.Text & "%")
            Adapter.Fill(DT)
        End Using
        DGV.DataSource = DT
        ' The ID column is kept only for the data; the user picks by name.
        DGV.Columns("ID").Visible = False
    End Sub

    Private Sub PRODUCTGROUP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGroups()
    End Sub

    Private Sub GroupNameTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupNameTxt.TextChanged
        ' The list is filtered again on every keystroke, and double-clicking fills the box, which
        ' filters it again.
        LoadGroups()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        ' A double-click on the header row comes with RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        GroupNameTxt.Text = DGV.Rows(e.RowIndex).Cells("Name").Value.ToString
        ' The picked name goes through the same path as a typed one, so OK finds it already
        ' present and makes no new group.
        OK_Button.PerformClick()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Name As String = GroupNameTxt.Text.Trim
        If Name = "" Then Exit Sub
        Dim HT As New Hashtable
        HT("@Name") = Name
        HT("@Root") = Root
        ' The group is inserted only when no group with this name is found. Either way the name is
        ' returned.
        Using Cmd As New SqlCommand("Select Count(*) From Master_Product Where IsGroup=1 And Name=@Name", General_Class.Con_Open())
            Cmd.Parameters.AddWithValue("@Name", Name)
            If CInt(Cmd.ExecuteScalar()) = 0 Then General_Class.Cmd_ExecuteParameter("Insert Into Master_Product(Name,IsGroup,Root) Values(@Name,1,@Root)", HT)
        End Using
        ' The caller reads the chosen group's name from AccessibleName after OK.
        Me.AccessibleName = Name
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
