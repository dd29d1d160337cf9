''' <summary>
''' Dialog form whose Tag picks which of its Yes, No, OK and Cancel buttons appear when it loads;
''' one shared click handler then hands the clicked button's result back to the caller and closes
''' the form.
''' </summary>
Public Class Message_Box

    Private Sub Message_Box_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must be set before the form loads, since a Nothing Tag makes ToString throw; ToUpper
        ' makes the match case-insensitive, and unmatched text changes no button.
        Select Case Me.Tag.ToString.ToUpper

            Case "YES"
                Yes.Visible = True
                Yes.Dock = DockStyle.Fill
                Yes.Focus()
            Case "NO"
                No.Visible = True
                No.Dock = DockStyle.Fill
                No.Focus()
            Case "OK"
                OK.Visible = True
                OK.Dock = DockStyle.Fill
                OK.Focus()
            Case "CANCEL"
                Cancel.Visible = True
                Cancel.Dock = DockStyle.Fill
                Cancel.Focus()
            Case "YESNO"
                Yes.Visible = True
                No.Visible = True
                Yes.Dock = DockStyle.Left
                No.Dock = DockStyle.Left
                ' Each button takes half the panel, so a 300-pixel panel gives 150 pixels each.
                Yes.Width = Math.Round(Panel1.Width / 2, 0)
                No.Width = Math.Round(Panel1.Width / 2, 0)
                Yes.Focus()
        End Select
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click, No.Click, Yes.Click, Cancel.Click
        ' The result returned by ShowDialog comes from the clicked button's own DialogResult
        ' property.
        Me.DialogResult = CType(sender, Button).DialogResult
        Me.Close()
    End Sub
End Class
