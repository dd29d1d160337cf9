Public Class frmDateSEARCHES
    ' The period from Tfromdate to Ttodate; OK (Enter) takes it, Cancel (Esc) leaves it.
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
