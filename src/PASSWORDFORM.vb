Public Class PASSWORDFORM
    ' The default instance is shown again and again: each showing starts with an empty box.
    Private Sub PASSWORDFORM_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            TextBox1.Clear()
            TextBox1.Focus()
        End If
    End Sub
End Class
