<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKotproduct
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
        Me.IDTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupNameTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.NameTxt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ShortNameTxt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.BarcodeTxt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TaxCombo = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.UnitCombo = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.SalesRateTxt = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.PurchaseRateTxt = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.MRPTxt = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'IDTxt
        '
        Me.IDTxt.Location = New System.Drawing.Point(120, 8)
        Me.IDTxt.Name = "IDTxt"
        Me.IDTxt.ReadOnly = True
        Me.IDTxt.Size = New System.Drawing.Size(80, 20)
        Me.IDTxt.TabIndex = 0
        Me.IDTxt.TabStop = False
        Me.IDTxt.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Group"
        '
        'GroupNameTxt
        '
        Me.GroupNameTxt.Location = New System.Drawing.Point(120, 38)
        Me.GroupNameTxt.Name = "GroupNameTxt"
        Me.GroupNameTxt.Size = New System.Drawing.Size(260, 20)
        Me.GroupNameTxt.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        '
        'NameTxt
        '
        Me.NameTxt.Location = New System.Drawing.Point(120, 66)
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.Size = New System.Drawing.Size(260, 20)
        Me.NameTxt.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Short Name"
        '
        'ShortNameTxt
        '
        Me.ShortNameTxt.Location = New System.Drawing.Point(120, 94)
        Me.ShortNameTxt.Name = "ShortNameTxt"
        Me.ShortNameTxt.Size = New System.Drawing.Size(260, 20)
        Me.ShortNameTxt.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Code"
        '
        'BarcodeTxt
        '
        Me.BarcodeTxt.Location = New System.Drawing.Point(120, 122)
        Me.BarcodeTxt.Name = "BarcodeTxt"
        Me.BarcodeTxt.Size = New System.Drawing.Size(260, 20)
        Me.BarcodeTxt.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Tax"
        '
        'TaxCombo
        '
        Me.TaxCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TaxCombo.Location = New System.Drawing.Point(120, 150)
        Me.TaxCombo.Name = "TaxCombo"
        Me.TaxCombo.Size = New System.Drawing.Size(260, 20)
        Me.TaxCombo.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Unit"
        '
        'UnitCombo
        '
        Me.UnitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.UnitCombo.Location = New System.Drawing.Point(120, 178)
        Me.UnitCombo.Name = "UnitCombo"
        Me.UnitCombo.Size = New System.Drawing.Size(260, 20)
        Me.UnitCombo.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Sales Rate"
        '
        'SalesRateTxt
        '
        Me.SalesRateTxt.Location = New System.Drawing.Point(120, 206)
        Me.SalesRateTxt.Name = "SalesRateTxt"
        Me.SalesRateTxt.Size = New System.Drawing.Size(260, 20)
        Me.SalesRateTxt.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Purchase Rate"
        '
        'PurchaseRateTxt
        '
        Me.PurchaseRateTxt.Location = New System.Drawing.Point(120, 234)
        Me.PurchaseRateTxt.Name = "PurchaseRateTxt"
        Me.PurchaseRateTxt.Size = New System.Drawing.Size(260, 20)
        Me.PurchaseRateTxt.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 265)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "MRP"
        '
        'MRPTxt
        '
        Me.MRPTxt.Location = New System.Drawing.Point(120, 262)
        Me.MRPTxt.Name = "MRPTxt"
        Me.MRPTxt.Size = New System.Drawing.Size(260, 20)
        Me.MRPTxt.TabIndex = 18
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(120, 296)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(125, 25)
        Me.OK_Button.TabIndex = 30
        Me.OK_Button.Text = "&Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(255, 296)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(125, 25)
        Me.Cancel_Button.TabIndex = 31
        Me.Cancel_Button.Text = "Cancel"
        '
        'frmKotproduct
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(396, 336)
        Me.Controls.Add(Me.IDTxt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupNameTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NameTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ShortNameTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BarcodeTxt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TaxCombo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.UnitCombo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SalesRateTxt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PurchaseRateTxt)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.MRPTxt)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKotproduct"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PRODUCT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IDTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ShortNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BarcodeTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TaxCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SalesRateTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PurchaseRateTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MRPTxt As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
