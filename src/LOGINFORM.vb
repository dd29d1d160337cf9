' The log-in dialog that MAINFORM shows at start.
Public Class LOGINFORM
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' MAINFORM_Load reads TUserName and TPassword after the dialog returns. They are therefore
    ''' Friend and hold their text after ShowDialog. The same instance is shown again after a failed
    ''' log-in, so the typed values are still there on the next try.
    ''' </summary>
    Friend WithEvents TUserName As New TextBox
    Friend WithEvents TPassword As New TextBox
    Friend WithEvents OK_Button As New Button
    Friend WithEvents Cancel_Button As New Button

    Public Sub New()
        Dim L1 As New Label, L2 As New Label
        L1.Text = "User Name" : L1.Location = New Point(12, 15) : L1.AutoSize = True
        L2.Text = "Password" : L2.Location = New Point(12, 45) : L2.AutoSize = True
        TUserName.Name = "TUserName" : TUserName.Location = New Point(100, 12) : TUserName.Width = 160
        ' UseSystemPasswordChar only masks what is shown. Text still holds the typed password as
        ' entered, and Login passes it on unchanged.
        TPassword.Name = "TPassword" : TPassword.Location = New Point(100, 42) : TPassword.Width = 160 : TPassword.UseSystemPasswordChar = True
        ' Because each button has a DialogResult, clicking it ends the modal dialog with that
        ' result without a click handler. AcceptButton and CancelButton below give the same
        ' results for Enter and Esc.
        OK_Button.Name = "OK_Button" : OK_Button.Text = "OK" : OK_Button.Location = New Point(100, 75) : OK_Button.DialogResult = Windows.Forms.DialogResult.OK
        Cancel_Button.Name = "Cancel_Button" : Cancel_Button.Text = "Cancel" : Cancel_Button.Location = New Point(185, 75) : Cancel_Button.DialogResult = Windows.Forms.DialogResult.Cancel
        Controls.AddRange(New Control() {L1, L2, TUserName, TPassword, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(280, 112)
        Name = "LOGINFORM"
        Text = "Log in"
    End Sub
End Class
