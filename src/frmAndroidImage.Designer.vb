<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAndroidImage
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.BTN_LoadItems = New System.Windows.Forms.Button()
        Me.BTN_AddITEMS = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Images = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddImage = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BW1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LStatus)
        Me.Panel1.Controls.Add(Me.BTN_LoadItems)
        Me.Panel1.Controls.Add(Me.BTN_AddITEMS)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(750, 29)
        Me.Panel1.TabIndex = 1
        '
        'LStatus
        '
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.LStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LStatus.Location = New System.Drawing.Point(75, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(600, 18)
        Me.LStatus.TabIndex = 2
        Me.LStatus.Text = "Status"
        Me.LStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTN_LoadItems
        '
        Me.BTN_LoadItems.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BTN_LoadItems.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_LoadItems.Location = New System.Drawing.Point(0, 0)
        Me.BTN_LoadItems.Name = "BTN_LoadItems"
        Me.BTN_LoadItems.Size = New System.Drawing.Size(75, 29)
        Me.BTN_LoadItems.TabIndex = 1
        Me.BTN_LoadItems.Text = "Load ITEMS"
        Me.BTN_LoadItems.UseVisualStyleBackColor = True
        '
        'BTN_AddITEMS
        '
        Me.BTN_AddITEMS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AddITEMS.Location = New System.Drawing.Point(675, 0)
        Me.BTN_AddITEMS.Name = "BTN_AddITEMS"
        Me.BTN_AddITEMS.Size = New System.Drawing.Size(75, 29)
        Me.BTN_AddITEMS.TabIndex = 0
        Me.BTN_AddITEMS.Text = "Add ITEMS"
        Me.BTN_AddITEMS.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DGV)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 29)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(750, 475)
        Me.Panel2.TabIndex = 2
        '
        'DGV
        '
        Me.DGV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.DGV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LimeGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.ColumnHeadersHeight = 33
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Category, Me.ProductName, Me.Images, Me.AddImage, Me.Status})
        Me.DGV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.GridColor = System.Drawing.Color.SteelBlue
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Name = "DGV"
        Me.DGV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LimeGreen
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.RowHeadersWidth = 50
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightCyan
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.RowTemplate.Height = 28
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(750, 475)
        Me.DGV.TabIndex = 135
        '
        'Category
        '
        Me.Category.FillWeight = 20.0!
        Me.Category.HeaderText = "Category"
        Me.Category.Name = "Category"
        '
        'ProductName
        '
        Me.ProductName.FillWeight = 30.0!
        Me.ProductName.HeaderText = "ProductName"
        Me.ProductName.Name = "ProductName"
        '
        'Images
        '
        Me.Images.FillWeight = 20.0!
        Me.Images.HeaderText = "Images"
        Me.Images.Name = "Images"
        '
        'AddImage
        '
        Me.AddImage.FillWeight = 15.0!
        Me.AddImage.HeaderText = "AddImage"
        Me.AddImage.Name = "AddImage"
        '
        'Status
        '
        Me.Status.FillWeight = 15.0!
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'frmAndroidImage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(750, 504)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAndroidImage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmAndroidImage"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BTN_AddITEMS As System.Windows.Forms.Button
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Images As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddImage As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BTN_LoadItems As System.Windows.Forms.Button
    Friend WithEvents LStatus As System.Windows.Forms.Label
End Class
