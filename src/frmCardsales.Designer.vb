<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCardsales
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
        Me.TMode = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TAmount = New System.Windows.Forms.TextBox
        Me.Tbank = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TransactionNo = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.TInvoice = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Mode Of Bank"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TMode
        '
        Me.TMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMode.FormattingEnabled = True
        Me.TMode.Items.AddRange(New Object() {"CARD", "GOOGLE PAY", "PAYTM", "AMAZON PAY", "PHONE PE"})
        Me.TMode.Location = New System.Drawing.Point(122, 68)
        Me.TMode.Name = "TMode"
        Me.TMode.Size = New System.Drawing.Size(316, 32)
        Me.TMode.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(55, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Amount"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TAmount
        '
        Me.TAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TAmount.Location = New System.Drawing.Point(122, 164)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Size = New System.Drawing.Size(316, 29)
        Me.TAmount.TabIndex = 2
        '
        'Tbank
        '
        Me.Tbank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tbank.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tbank.FormattingEnabled = True
        Me.Tbank.Items.AddRange(New Object() {"CARD", "GOOGLE PAY", "PAYTM", "AMAZON PAY", "PHONE PE"})
        Me.Tbank.Location = New System.Drawing.Point(122, 114)
        Me.Tbank.Name = "Tbank"
        Me.Tbank.Size = New System.Drawing.Size(316, 32)
        Me.Tbank.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(70, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 14)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Bank"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 29)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Transaction No/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phone No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TransactionNo
        '
        Me.TransactionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TransactionNo.Location = New System.Drawing.Point(122, 211)
        Me.TransactionNo.Name = "TransactionNo"
        Me.TransactionNo.Size = New System.Drawing.Size(316, 29)
        Me.TransactionNo.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OK_Button.Location = New System.Drawing.Point(283, 259)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(155, 39)
        Me.OK_Button.TabIndex = 11
        Me.OK_Button.Text = "OK"
        '
        'TInvoice
        '
        Me.TInvoice.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Top
        Me.TInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TInvoice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInvoice.ForeColor = System.Drawing.Color.White
        Me.TInvoice.Location = New System.Drawing.Point(0, 0)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(450, 40)
        Me.TInvoice.TabIndex = 70
        Me.TInvoice.Text = "Bank payment"
        Me.TInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmCardsales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.mnu_back_3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(450, 310)
        Me.Controls.Add(Me.TInvoice)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TransactionNo)
        Me.Controls.Add(Me.Tbank)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TAmount)
        Me.Controls.Add(Me.TMode)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCardsales"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmCardsales"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TAmount As System.Windows.Forms.TextBox
    Friend WithEvents Tbank As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TransactionNo As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Public WithEvents TInvoice As System.Windows.Forms.Label

End Class
