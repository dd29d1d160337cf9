<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarcodeWeighingSticker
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
        Me.Value2_Location_TXT = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BTN_Location = New System.Windows.Forms.Button
        Me.Value1_Sticker_CHK = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BTN_ProductGroup = New System.Windows.Forms.Button
        Me.Value3_Product_Txt = New System.Windows.Forms.TextBox
        Me.BTN_Update_Items = New System.Windows.Forms.Button
        Me.BTN_Save_Settings = New System.Windows.Forms.Button
        Me.Separator_TXT = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Sep_Star = New System.Windows.Forms.Label
        Me.Loc_Star = New System.Windows.Forms.Label
        Me.Pro_Star = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Wei_Sep_Scan_Sticker_CHK = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Value2_Location_TXT
        '
        Me.Value2_Location_TXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value2_Location_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value2_Location_TXT.Location = New System.Drawing.Point(36, 89)
        Me.Value2_Location_TXT.Name = "Value2_Location_TXT"
        Me.Value2_Location_TXT.ReadOnly = True
        Me.Value2_Location_TXT.Size = New System.Drawing.Size(468, 26)
        Me.Value2_Location_TXT.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Location"
        '
        'BTN_Location
        '
        Me.BTN_Location.Location = New System.Drawing.Point(332, 121)
        Me.BTN_Location.Name = "BTN_Location"
        Me.BTN_Location.Size = New System.Drawing.Size(73, 26)
        Me.BTN_Location.TabIndex = 3
        Me.BTN_Location.Text = "Add Here"
        Me.BTN_Location.UseVisualStyleBackColor = True
        '
        'Value1_Sticker_CHK
        '
        Me.Value1_Sticker_CHK.AutoSize = True
        Me.Value1_Sticker_CHK.Location = New System.Drawing.Point(16, 31)
        Me.Value1_Sticker_CHK.Name = "Value1_Sticker_CHK"
        Me.Value1_Sticker_CHK.Size = New System.Drawing.Size(156, 17)
        Me.Value1_Sticker_CHK.TabIndex = 4
        Me.Value1_Sticker_CHK.Text = "Barcode_Weighing_Sticker"
        Me.Value1_Sticker_CHK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Add Product Group"
        '
        'BTN_ProductGroup
        '
        Me.BTN_ProductGroup.Location = New System.Drawing.Point(332, 188)
        Me.BTN_ProductGroup.Name = "BTN_ProductGroup"
        Me.BTN_ProductGroup.Size = New System.Drawing.Size(73, 26)
        Me.BTN_ProductGroup.TabIndex = 7
        Me.BTN_ProductGroup.Text = "Add Here"
        Me.BTN_ProductGroup.UseVisualStyleBackColor = True
        '
        'Value3_Product_Txt
        '
        Me.Value3_Product_Txt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value3_Product_Txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value3_Product_Txt.Location = New System.Drawing.Point(36, 157)
        Me.Value3_Product_Txt.Name = "Value3_Product_Txt"
        Me.Value3_Product_Txt.ReadOnly = True
        Me.Value3_Product_Txt.Size = New System.Drawing.Size(468, 26)
        Me.Value3_Product_Txt.TabIndex = 6
        '
        'BTN_Update_Items
        '
        Me.BTN_Update_Items.Location = New System.Drawing.Point(271, 266)
        Me.BTN_Update_Items.Name = "BTN_Update_Items"
        Me.BTN_Update_Items.Size = New System.Drawing.Size(233, 26)
        Me.BTN_Update_Items.TabIndex = 8
        Me.BTN_Update_Items.Text = "Update Items"
        Me.BTN_Update_Items.UseVisualStyleBackColor = True
        '
        'BTN_Save_Settings
        '
        Me.BTN_Save_Settings.Location = New System.Drawing.Point(36, 266)
        Me.BTN_Save_Settings.Name = "BTN_Save_Settings"
        Me.BTN_Save_Settings.Size = New System.Drawing.Size(229, 26)
        Me.BTN_Save_Settings.TabIndex = 9
        Me.BTN_Save_Settings.Text = "Save Settings"
        Me.BTN_Save_Settings.UseVisualStyleBackColor = True
        '
        'Separator_TXT
        '
        Me.Separator_TXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Separator_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Separator_TXT.Location = New System.Drawing.Point(36, 218)
        Me.Separator_TXT.Name = "Separator_TXT"
        Me.Separator_TXT.Size = New System.Drawing.Size(468, 26)
        Me.Separator_TXT.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Separator"
        '
        'Sep_Star
        '
        Me.Sep_Star.AutoSize = True
        Me.Sep_Star.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sep_Star.Location = New System.Drawing.Point(11, 217)
        Me.Sep_Star.Name = "Sep_Star"
        Me.Sep_Star.Size = New System.Drawing.Size(33, 42)
        Me.Sep_Star.TabIndex = 12
        Me.Sep_Star.Text = "*"
        '
        'Loc_Star
        '
        Me.Loc_Star.AutoSize = True
        Me.Loc_Star.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loc_Star.Location = New System.Drawing.Point(8, 89)
        Me.Loc_Star.Name = "Loc_Star"
        Me.Loc_Star.Size = New System.Drawing.Size(33, 42)
        Me.Loc_Star.TabIndex = 13
        Me.Loc_Star.Text = "*"
        '
        'Pro_Star
        '
        Me.Pro_Star.AutoSize = True
        Me.Pro_Star.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pro_Star.Location = New System.Drawing.Point(8, 154)
        Me.Pro_Star.Name = "Pro_Star"
        Me.Pro_Star.Size = New System.Drawing.Size(33, 42)
        Me.Pro_Star.TabIndex = 14
        Me.Pro_Star.Text = "*"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(432, 121)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 26)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Clear Here"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(432, 189)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 26)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Clear Here"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Wei_Sep_Scan_Sticker_CHK
        '
        Me.Wei_Sep_Scan_Sticker_CHK.AutoSize = True
        Me.Wei_Sep_Scan_Sticker_CHK.Location = New System.Drawing.Point(349, 31)
        Me.Wei_Sep_Scan_Sticker_CHK.Name = "Wei_Sep_Scan_Sticker_CHK"
        Me.Wei_Sep_Scan_Sticker_CHK.Size = New System.Drawing.Size(166, 17)
        Me.Wei_Sep_Scan_Sticker_CHK.TabIndex = 17
        Me.Wei_Sep_Scan_Sticker_CHK.Text = "Barcode_Repeat_Same_Item"
        Me.Wei_Sep_Scan_Sticker_CHK.UseVisualStyleBackColor = True
        '
        'frmBarcodeWeighingSticker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 304)
        Me.Controls.Add(Me.Wei_Sep_Scan_Sticker_CHK)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Separator_TXT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BTN_Save_Settings)
        Me.Controls.Add(Me.BTN_Update_Items)
        Me.Controls.Add(Me.BTN_ProductGroup)
        Me.Controls.Add(Me.Value3_Product_Txt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Value1_Sticker_CHK)
        Me.Controls.Add(Me.BTN_Location)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Value2_Location_TXT)
        Me.Controls.Add(Me.Sep_Star)
        Me.Controls.Add(Me.Loc_Star)
        Me.Controls.Add(Me.Pro_Star)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBarcodeWeighingSticker"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmBarcodeWeighingSticker"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Value2_Location_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BTN_Location As System.Windows.Forms.Button
    Friend WithEvents Value1_Sticker_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BTN_ProductGroup As System.Windows.Forms.Button
    Friend WithEvents Value3_Product_Txt As System.Windows.Forms.TextBox
    Friend WithEvents BTN_Update_Items As System.Windows.Forms.Button
    Friend WithEvents BTN_Save_Settings As System.Windows.Forms.Button
    Friend WithEvents Separator_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Sep_Star As System.Windows.Forms.Label
    Friend WithEvents Loc_Star As System.Windows.Forms.Label
    Friend WithEvents Pro_Star As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Wei_Sep_Scan_Sticker_CHK As System.Windows.Forms.CheckBox
End Class
