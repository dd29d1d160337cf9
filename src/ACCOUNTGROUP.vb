Imports System.Data.SqlClient
' Picks the group (Parent) of an account. AccessibleName comes in as the party type and goes back
' as the chosen group: the party type itself or one of the account groups (IsGroup=1) under it.
Public Class ACCOUNTGROUP
    Private Sub ACCOUNTGROUP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GroupList.Items.Add(AccessibleName)
        Using Cmd As New SqlCommand("Select Name From Master_Account Where IsGroup=1 And Root=@Root And Name<>@Root Order By Name", General_Class.Con_Open())
            Cmd.Parameters.AddWithValue("@Root", AccessibleName)
            Using R As SqlDataReader = Cmd.ExecuteReader()
                While R.Read()
                    GroupList.Items.Add(R(0).ToString)
                End While
            End Using
        End Using
        GroupList.SelectedIndex = 0
    End Sub
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click, GroupList.DoubleClick
        If GroupList.SelectedItem Is Nothing Then Exit Sub
        AccessibleName = GroupList.SelectedItem.ToString
        DialogResult = DialogResult.OK
    End Sub
    Private Sub ACCOUNTGROUP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then OK_Button_Click(sender, e)
        If e.KeyCode = Keys.Escape Then DialogResult = DialogResult.Cancel
    End Sub
End Class
