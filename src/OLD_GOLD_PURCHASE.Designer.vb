<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OLD_GOLD_PURCHASE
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Btn_updatetemplate = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchTXT = New System.Windows.Forms.TextBox
        Me.bpanel = New System.Windows.Forms.Panel
        Me.dgvsearch = New System.Windows.Forms.DataGridView
        Me.tp = New System.Windows.Forms.Panel
        Me.TITLELabel = New System.Windows.Forms.Label
        Me.NetchargeLBL = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TVNo = New System.Windows.Forms.Label
        Me.OK_Button = New System.Windows.Forms.Button
        Me.DGV = New renrifen.MyDGVSearch
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Account = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Waste = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Round = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cms.SuspendLayout()
        Me.bpanel.SuspendLayout()
        CType(Me.dgvsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(22, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(22, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 16)
        Me.Label3.TabIndex = 3
        '
        'cms
        '
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_updatetemplate})
        Me.cms.Name = "ContextMenuStrip1"
        Me.cms.Size = New System.Drawing.Size(163, 26)
        '
        'Btn_updatetemplate
        '
        Me.Btn_updatetemplate.Name = "Btn_updatetemplate"
        Me.Btn_updatetemplate.Size = New System.Drawing.Size(162, 22)
        Me.Btn_updatetemplate.Text = "Update template"
        '
        'SearchTXT
        '
        Me.SearchTXT.Location = New System.Drawing.Point(151, 341)
        Me.SearchTXT.Name = "SearchTXT"
        Me.SearchTXT.Size = New System.Drawing.Size(309, 20)
        Me.SearchTXT.TabIndex = 48
        Me.SearchTXT.Visible = False
        '
        'bpanel
        '
        Me.bpanel.Controls.Add(Me.dgvsearch)
        Me.bpanel.Controls.Add(Me.DGV)
        Me.bpanel.Controls.Add(Me.tp)
        Me.bpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bpanel.Location = New System.Drawing.Point(10, 10)
        Me.bpanel.Name = "bpanel"
        Me.bpanel.Size = New System.Drawing.Size(639, 437)
        Me.bpanel.TabIndex = 49
        '
        'dgvsearch
        '
        Me.dgvsearch.AllowUserToAddRows = False
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgvsearch.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvsearch.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvsearch.BackgroundColor = System.Drawing.Color.Wheat
        Me.dgvsearch.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvsearch.Location = New System.Drawing.Point(199, 129)
        Me.dgvsearch.Name = "dgvsearch"
        Me.dgvsearch.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvsearch.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvsearch.RowHeadersVisible = False
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.dgvsearch.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvsearch.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvsearch.RowTemplate.Height = 18
        Me.dgvsearch.Size = New System.Drawing.Size(103, 129)
        Me.dgvsearch.TabIndex = 52
        '
        'tp
        '
        Me.tp.BackColor = System.Drawing.Color.Green
        Me.tp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tp.Controls.Add(Me.TITLELabel)
        Me.tp.Controls.Add(Me.NetchargeLBL)
        Me.tp.Controls.Add(Me.Label1)
        Me.tp.Controls.Add(Me.TVNo)
        Me.tp.Controls.Add(Me.OK_Button)
        Me.tp.Dock = System.Windows.Forms.DockStyle.Top
        Me.tp.Location = New System.Drawing.Point(0, 0)
        Me.tp.Name = "tp"
        Me.tp.Size = New System.Drawing.Size(639, 30)
        Me.tp.TabIndex = 50
        '
        'TITLELabel
        '
        Me.TITLELabel.BackColor = System.Drawing.Color.Transparent
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TITLELabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TITLELabel.ForeColor = System.Drawing.Color.White
        Me.TITLELabel.Location = New System.Drawing.Point(229, 0)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(282, 30)
        Me.TITLELabel.TabIndex = 51
        Me.TITLELabel.Text = "VALUES"
        Me.TITLELabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NetchargeLBL
        '
        Me.NetchargeLBL.BackColor = System.Drawing.Color.Transparent
        Me.NetchargeLBL.Dock = System.Windows.Forms.DockStyle.Left
        Me.NetchargeLBL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetchargeLBL.ForeColor = System.Drawing.Color.White
        Me.NetchargeLBL.Location = New System.Drawing.Point(125, 0)
        Me.NetchargeLBL.Name = "NetchargeLBL"
        Me.NetchargeLBL.Size = New System.Drawing.Size(104, 30)
        Me.NetchargeLBL.TabIndex = 49
        Me.NetchargeLBL.Text = "0.00"
        Me.NetchargeLBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(114, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 30)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = ":"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TVNo
        '
        Me.TVNo.BackColor = System.Drawing.Color.Red
        Me.TVNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TVNo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TVNo.ForeColor = System.Drawing.Color.White
        Me.TVNo.Location = New System.Drawing.Point(0, 0)
        Me.TVNo.Name = "TVNo"
        Me.TVNo.Size = New System.Drawing.Size(114, 30)
        Me.TVNo.TabIndex = 47
        Me.TVNo.Text = "34575"
        Me.TVNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OK_Button
        '
        Me.OK_Button.AutoSize = True
        Me.OK_Button.BackColor = System.Drawing.Color.Red
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Right
        Me.OK_Button.FlatAppearance.BorderSize = 0
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.White
        Me.OK_Button.Image = Global.renrifen.My.Resources.Resources.success
        Me.OK_Button.Location = New System.Drawing.Point(511, 0)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(128, 30)
        Me.OK_Button.TabIndex = 38
        Me.OK_Button.Text = "&save"
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Brown
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV.ColumnHeadersHeight = 30
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Type, Me.Account, Me.Amount, Me.Weight, Me.Waste, Me.Rate, Me.Round, Me.Remarks5, Me.Remarks6})
        Me.DGV.ContextMenuStrip = Me.cms
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(0, 30)
        Me.DGV.Name = "DGV"
        Me.DGV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.75!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV.RowTemplate.Height = 30
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGV.Size = New System.Drawing.Size(639, 407)
        Me.DGV.TabIndex = 51
        '
        'Type
        '
        Me.Type.HeaderText = "Type"
        Me.Type.Name = "Type"
        '
        'Account
        '
        Me.Account.HeaderText = "Particular"
        Me.Account.Name = "Account"
        Me.Account.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Account.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Amount
        '
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        '
        'Weight
        '
        Me.Weight.HeaderText = "Weight"
        Me.Weight.Name = "Weight"
        '
        'Waste
        '
        Me.Waste.HeaderText = "Waste"
        Me.Waste.Name = "Waste"
        '
        'Rate
        '
        Me.Rate.HeaderText = "Rate"
        Me.Rate.Name = "Rate"
        '
        'Round
        '
        Me.Round.HeaderText = "Round"
        Me.Round.Name = "Round"
        '
        'Remarks5
        '
        Me.Remarks5.HeaderText = "Remarks5"
        Me.Remarks5.Name = "Remarks5"
        '
        'Remarks6
        '
        Me.Remarks6.HeaderText = "Remarks6"
        Me.Remarks6.Name = "Remarks6"
        '
        'OLD_GOLD_PURCHASE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(659, 457)
        Me.Controls.Add(Me.bpanel)
        Me.Controls.Add(Me.SearchTXT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OLD_GOLD_PURCHASE"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.cms.ResumeLayout(False)
        Me.bpanel.ResumeLayout(False)
        CType(Me.dgvsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp.ResumeLayout(False)
        Me.tp.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Btn_updatetemplate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents SearchTXT As System.Windows.Forms.TextBox
    Friend WithEvents bpanel As System.Windows.Forms.Panel
    Public WithEvents dgvsearch As System.Windows.Forms.DataGridView
    Public WithEvents DGV As renrifen.MyDGVSearch
    Friend WithEvents tp As System.Windows.Forms.Panel
    Friend WithEvents NetchargeLBL As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TVNo As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TITLELabel As System.Windows.Forms.Label
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Account As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Waste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Round As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
