<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceipt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.LRoomNo = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SettlementTypeTXT = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PaymentMode = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CardType = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.BankName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.AmountTXT = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Room No"
        '
        'LRoomNo
        '
        Me.LRoomNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LRoomNo.Location = New System.Drawing.Point(120, 12)
        Me.LRoomNo.Name = "LRoomNo"
        Me.LRoomNo.Size = New System.Drawing.Size(200, 22)
        Me.LRoomNo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Settlement Type"
        '
        'SettlementTypeTXT
        '
        Me.SettlementTypeTXT.Items.AddRange(New Object() {"ADVANCE", "SETTLEMENT"})
        Me.SettlementTypeTXT.Location = New System.Drawing.Point(120, 42)
        Me.SettlementTypeTXT.Name = "SettlementTypeTXT"
        Me.SettlementTypeTXT.Size = New System.Drawing.Size(200, 22)
        Me.SettlementTypeTXT.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Payment Mode"
        '
        'PaymentMode
        '
        Me.PaymentMode.Items.AddRange(New Object() {"CASH", "CARD", "UPI", "BANK"})
        Me.PaymentMode.Location = New System.Drawing.Point(120, 72)
        Me.PaymentMode.Name = "PaymentMode"
        Me.PaymentMode.Size = New System.Drawing.Size(200, 22)
        Me.PaymentMode.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.Text = "Card Type"
        '
        'CardType
        '
        Me.CardType.Items.AddRange(New Object() {"VISA", "MASTER", "RUPAY"})
        Me.CardType.Location = New System.Drawing.Point(120, 102)
        Me.CardType.Name = "CardType"
        Me.CardType.Size = New System.Drawing.Size(200, 22)
        Me.CardType.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Bank Name"
        '
        'BankName
        '
        Me.BankName.Location = New System.Drawing.Point(120, 132)
        Me.BankName.MaxLength = 50
        Me.BankName.Name = "BankName"
        Me.BankName.Size = New System.Drawing.Size(200, 22)
        Me.BankName.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Text = "Amount"
        '
        'AmountTXT
        '
        Me.AmountTXT.Location = New System.Drawing.Point(120, 162)
        Me.AmountTXT.Name = "AmountTXT"
        Me.AmountTXT.Size = New System.Drawing.Size(200, 22)
        Me.AmountTXT.TabIndex = 5
        Me.AmountTXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(134, 198)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 28)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(230, 198)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(90, 28)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "Cancel"
        '
        'frmReceipt
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(334, 238)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LRoomNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SettlementTypeTXT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PaymentMode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CardType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BankName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.AmountTXT)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReceipt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Receipt"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LRoomNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SettlementTypeTXT As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PaymentMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CardType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BankName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AmountTXT As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
