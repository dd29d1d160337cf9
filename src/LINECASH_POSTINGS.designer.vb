<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LINECASH_POSTINGS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LINECASH_POSTINGS))
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PGrid = New System.Windows.Forms.DataGridView
        Me.CMsOPtion = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem
        Me.BTN_Change = New System.Windows.Forms.ToolStripMenuItem
        Me.BTN_ChangeUnit = New System.Windows.Forms.ToolStripMenuItem
        Me.BTN_Changegroup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BTN_Printgroup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BTNOrderbysales = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LStatus = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ItemCategory = New System.Windows.Forms.ToolStripMenuItem
        Me.TotalStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AgencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesreturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchasereturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhysicalstockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DamagedstockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.FinalRate = New System.Windows.Forms.RadioButton
        Me.Salesrate = New System.Windows.Forms.RadioButton
        Me.PurchaseRate = New System.Windows.Forms.RadioButton
        Me.BTN_Date = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3.SuspendLayout()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMsOPtion.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox1.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Benefit Name"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox2.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Location"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.PGrid)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1018, 592)
        Me.Panel3.TabIndex = 40
        '
        'PGrid
        '
        Me.PGrid.AllowUserToAddRows = False
        Me.PGrid.AllowUserToDeleteRows = False
        Me.PGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGrid.BackgroundColor = System.Drawing.Color.White
        Me.PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.PGrid.ColumnHeadersHeight = 25
        Me.PGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PGrid.ContextMenuStrip = Me.CMsOPtion
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Goldenrod
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.PGrid.GridColor = System.Drawing.Color.Brown
        Me.PGrid.Location = New System.Drawing.Point(87, 61)
        Me.PGrid.Name = "PGrid"
        Me.PGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.PGrid.RowHeadersWidth = 50
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PGrid.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.PGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PGrid.RowTemplate.Height = 25
        Me.PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.PGrid.Size = New System.Drawing.Size(838, 498)
        Me.PGrid.TabIndex = 173
        '
        'CMsOPtion
        '
        Me.CMsOPtion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.EditProduct, Me.ToolStripSeparator2, Me.EditBatch, Me.BTN_Change, Me.BTN_ChangeUnit, Me.BTN_Changegroup, Me.ToolStripSeparator1, Me.BTN_Printgroup, Me.ToolStripSeparator3, Me.BTNOrderbysales})
        Me.CMsOPtion.Name = "Goto_CMS"
        Me.CMsOPtion.Size = New System.Drawing.Size(162, 182)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(158, 6)
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(161, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(158, 6)
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(161, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'BTN_Change
        '
        Me.BTN_Change.Name = "BTN_Change"
        Me.BTN_Change.Size = New System.Drawing.Size(161, 22)
        Me.BTN_Change.Text = "Change Supplier"
        '
        'BTN_ChangeUnit
        '
        Me.BTN_ChangeUnit.Name = "BTN_ChangeUnit"
        Me.BTN_ChangeUnit.Size = New System.Drawing.Size(161, 22)
        Me.BTN_ChangeUnit.Text = "ChangeUnit"
        '
        'BTN_Changegroup
        '
        Me.BTN_Changegroup.Name = "BTN_Changegroup"
        Me.BTN_Changegroup.Size = New System.Drawing.Size(161, 22)
        Me.BTN_Changegroup.Text = "Change Group"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(158, 6)
        '
        'BTN_Printgroup
        '
        Me.BTN_Printgroup.Name = "BTN_Printgroup"
        Me.BTN_Printgroup.Size = New System.Drawing.Size(161, 22)
        Me.BTN_Printgroup.Text = "Print Group"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(158, 6)
        '
        'BTNOrderbysales
        '
        Me.BTNOrderbysales.Name = "BTNOrderbysales"
        Me.BTNOrderbysales.Size = New System.Drawing.Size(161, 22)
        Me.BTNOrderbysales.Text = "Order By Sales"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.LStatus)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.ForeColor = System.Drawing.Color.Blue
        Me.Panel6.Location = New System.Drawing.Point(87, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(838, 61)
        Me.Panel6.TabIndex = 172
        '
        'LStatus
        '
        Me.LStatus.BackColor = System.Drawing.Color.Transparent
        Me.LStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LStatus.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LStatus.ForeColor = System.Drawing.Color.White
        Me.LStatus.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LStatus.Location = New System.Drawing.Point(0, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(838, 61)
        Me.LStatus.TabIndex = 170
        Me.LStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(87, 559)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(838, 33)
        Me.Panel4.TabIndex = 170
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(838, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Note: Press [F1]-> For Line Clerk Name, Press [F2]-> For Line Amount Press [F3]-> " & _
            "For Date"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(87, 592)
        Me.Panel2.TabIndex = 169
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(925, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(93, 592)
        Me.Panel1.TabIndex = 168
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(476, 285)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 166
        Me.Button1.Text = "OK"
        Me.Button1.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 17.93644!
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 73
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "QTY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "BASEUNIT"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 280
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.FillWeight = 26.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "UNITQTY"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "PRATE"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "MAR%"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "MAR(RS)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "DISC"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "SRATE"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.BTN_Date)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(838, 34)
        Me.Panel7.TabIndex = 173
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.MenuStrip1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(126, 34)
        Me.Panel5.TabIndex = 173
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Green
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemCategory})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(126, 34)
        Me.MenuStrip1.TabIndex = 172
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ItemCategory
        '
        Me.ItemCategory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalStockToolStripMenuItem, Me.AgencyToolStripMenuItem, Me.ProductToolStripMenuItem, Me.GroupToolStripMenuItem, Me.SalesToolStripMenuItem, Me.PToolStripMenuItem, Me.SalesreturnToolStripMenuItem, Me.PurchaseToolStripMenuItem, Me.PurchasereturnToolStripMenuItem, Me.ProductionToolStripMenuItem, Me.PhysicalstockToolStripMenuItem, Me.DamagedstockToolStripMenuItem})
        Me.ItemCategory.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemCategory.ForeColor = System.Drawing.Color.DarkOrange
        Me.ItemCategory.ImageTransparentColor = System.Drawing.Color.DarkGreen
        Me.ItemCategory.Name = "ItemCategory"
        Me.ItemCategory.Size = New System.Drawing.Size(115, 30)
        Me.ItemCategory.Text = "Select Category"
        '
        'TotalStockToolStripMenuItem
        '
        Me.TotalStockToolStripMenuItem.Name = "TotalStockToolStripMenuItem"
        Me.TotalStockToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.TotalStockToolStripMenuItem.Text = "Total Stock"
        '
        'AgencyToolStripMenuItem
        '
        Me.AgencyToolStripMenuItem.Name = "AgencyToolStripMenuItem"
        Me.AgencyToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AgencyToolStripMenuItem.Text = "Agency"
        '
        'ProductToolStripMenuItem
        '
        Me.ProductToolStripMenuItem.Name = "ProductToolStripMenuItem"
        Me.ProductToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ProductToolStripMenuItem.Text = "Product"
        '
        'GroupToolStripMenuItem
        '
        Me.GroupToolStripMenuItem.Name = "GroupToolStripMenuItem"
        Me.GroupToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.GroupToolStripMenuItem.Text = "Group"
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SalesToolStripMenuItem.Text = "Customer"
        '
        'PToolStripMenuItem
        '
        Me.PToolStripMenuItem.Name = "PToolStripMenuItem"
        Me.PToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PToolStripMenuItem.Text = "Sales"
        '
        'SalesreturnToolStripMenuItem
        '
        Me.SalesreturnToolStripMenuItem.Name = "SalesreturnToolStripMenuItem"
        Me.SalesreturnToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SalesreturnToolStripMenuItem.Text = "Salesreturn"
        '
        'PurchaseToolStripMenuItem
        '
        Me.PurchaseToolStripMenuItem.Name = "PurchaseToolStripMenuItem"
        Me.PurchaseToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PurchaseToolStripMenuItem.Text = "Purchase"
        '
        'PurchasereturnToolStripMenuItem
        '
        Me.PurchasereturnToolStripMenuItem.Name = "PurchasereturnToolStripMenuItem"
        Me.PurchasereturnToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PurchasereturnToolStripMenuItem.Text = "Purchasereturn"
        '
        'ProductionToolStripMenuItem
        '
        Me.ProductionToolStripMenuItem.Name = "ProductionToolStripMenuItem"
        Me.ProductionToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ProductionToolStripMenuItem.Text = "Production"
        '
        'PhysicalstockToolStripMenuItem
        '
        Me.PhysicalstockToolStripMenuItem.Name = "PhysicalstockToolStripMenuItem"
        Me.PhysicalstockToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PhysicalstockToolStripMenuItem.Text = "Physicalstock"
        '
        'DamagedstockToolStripMenuItem
        '
        Me.DamagedstockToolStripMenuItem.Name = "DamagedstockToolStripMenuItem"
        Me.DamagedstockToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DamagedstockToolStripMenuItem.Text = "Damagedstock"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Teal
        Me.Panel8.Controls.Add(Me.FinalRate)
        Me.Panel8.Controls.Add(Me.Salesrate)
        Me.Panel8.Controls.Add(Me.PurchaseRate)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(126, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(297, 34)
        Me.Panel8.TabIndex = 174
        '
        'FinalRate
        '
        Me.FinalRate.AutoSize = True
        Me.FinalRate.Checked = True
        Me.FinalRate.Dock = System.Windows.Forms.DockStyle.Left
        Me.FinalRate.ForeColor = System.Drawing.Color.White
        Me.FinalRate.Location = New System.Drawing.Point(205, 0)
        Me.FinalRate.Name = "FinalRate"
        Me.FinalRate.Size = New System.Drawing.Size(84, 34)
        Me.FinalRate.TabIndex = 5
        Me.FinalRate.TabStop = True
        Me.FinalRate.Text = "Finalrate"
        Me.FinalRate.UseVisualStyleBackColor = True
        '
        'Salesrate
        '
        Me.Salesrate.AutoSize = True
        Me.Salesrate.Dock = System.Windows.Forms.DockStyle.Left
        Me.Salesrate.ForeColor = System.Drawing.Color.White
        Me.Salesrate.Location = New System.Drawing.Point(117, 0)
        Me.Salesrate.Name = "Salesrate"
        Me.Salesrate.Size = New System.Drawing.Size(88, 34)
        Me.Salesrate.TabIndex = 4
        Me.Salesrate.Text = "Salesrate"
        Me.Salesrate.UseVisualStyleBackColor = True
        '
        'PurchaseRate
        '
        Me.PurchaseRate.AutoSize = True
        Me.PurchaseRate.Dock = System.Windows.Forms.DockStyle.Left
        Me.PurchaseRate.ForeColor = System.Drawing.Color.White
        Me.PurchaseRate.Location = New System.Drawing.Point(0, 0)
        Me.PurchaseRate.Name = "PurchaseRate"
        Me.PurchaseRate.Size = New System.Drawing.Size(117, 34)
        Me.PurchaseRate.TabIndex = 3
        Me.PurchaseRate.Text = "PurchaseRate"
        Me.PurchaseRate.UseVisualStyleBackColor = True
        '
        'BTN_Date
        '
        Me.BTN_Date.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Date.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Date.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Date.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Date.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Date.ForeColor = System.Drawing.Color.White
        Me.BTN_Date.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Date.Location = New System.Drawing.Point(423, 0)
        Me.BTN_Date.Name = "BTN_Date"
        Me.BTN_Date.Size = New System.Drawing.Size(211, 34)
        Me.BTN_Date.TabIndex = 177
        Me.BTN_Date.Text = "Date"
        Me.BTN_Date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Tomato
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Location = New System.Drawing.Point(634, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 34)
        Me.Label4.TabIndex = 180
        Me.Label4.Text = "Click Here!"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 68
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 54
        '
        'LINECASH_POSTINGS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(1018, 592)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LINECASH_POSTINGS"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Line cash deposit"
        Me.Panel3.ResumeLayout(False)
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMsOPtion.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMsOPtion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN_Change As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_ChangeUnit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_Changegroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN_Printgroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTNOrderbysales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents PGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ItemCategory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesreturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchasereturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhysicalstockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DamagedstockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents FinalRate As System.Windows.Forms.RadioButton
    Friend WithEvents Salesrate As System.Windows.Forms.RadioButton
    Friend WithEvents PurchaseRate As System.Windows.Forms.RadioButton
    Friend WithEvents BTN_Date As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
