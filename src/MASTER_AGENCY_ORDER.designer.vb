<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASTER_AGENCY_ORDER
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PGrid = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tamilname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Min = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Max = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Req = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMsOPtion = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Change = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_ChangeUnit = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Changegroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTN_Printgroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTNOrderbysales = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.LablePrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultagencyBTN = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_PRINT = New System.Windows.Forms.Label()
        Me.BTN_AREA = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LLINENAME = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BTNRefresh = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BTNSave = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PurchaseHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3.SuspendLayout()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMsOPtion.SuspendLayout()
        Me.Panel6.SuspendLayout()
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
        Me.Panel3.Controls.Add(Me.PGrid)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Californian FB", 12.75!)
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(873, 542)
        Me.Panel3.TabIndex = 40
        '
        'PGrid
        '
        Me.PGrid.AllowUserToAddRows = False
        Me.PGrid.AllowUserToDeleteRows = False
        Me.PGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Californian FB", 12.75!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.PGrid.ColumnHeadersHeight = 35
        Me.PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Batch, Me.GroupName, Me.UName, Me.Tamilname, Me.Quantity, Me.MRP, Me.SRate, Me.WRate, Me.WQty, Me.FRate, Me.Min, Me.Max, Me.Req, Me.OrderQty, Me.Unit})
        Me.PGrid.ContextMenuStrip = Me.CMsOPtion
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Californian FB", 12.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.PGrid.Location = New System.Drawing.Point(0, 0)
        Me.PGrid.Name = "PGrid"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Californian FB", 12.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.PGrid.RowHeadersVisible = False
        Me.PGrid.RowHeadersWidth = 35
        Me.PGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Californian FB", 12.75!)
        Me.PGrid.RowTemplate.Height = 25
        Me.PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PGrid.Size = New System.Drawing.Size(873, 542)
        Me.PGrid.TabIndex = 2
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ID.Visible = False
        '
        'Batch
        '
        Me.Batch.FillWeight = 6.0!
        Me.Batch.HeaderText = "Batch"
        Me.Batch.Name = "Batch"
        Me.Batch.ReadOnly = True
        Me.Batch.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupName
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.GroupName.DefaultCellStyle = DataGridViewCellStyle6
        Me.GroupName.FillWeight = 33.0!
        Me.GroupName.HeaderText = "Name"
        Me.GroupName.Name = "GroupName"
        Me.GroupName.ReadOnly = True
        Me.GroupName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'UName
        '
        Me.UName.FillWeight = 6.0!
        Me.UName.HeaderText = "UName"
        Me.UName.Name = "UName"
        Me.UName.ReadOnly = True
        Me.UName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tamilname
        '
        Me.Tamilname.FillWeight = 26.0!
        Me.Tamilname.HeaderText = "Tamilname"
        Me.Tamilname.Name = "Tamilname"
        Me.Tamilname.ReadOnly = True
        Me.Tamilname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Quantity
        '
        Me.Quantity.FillWeight = 8.0!
        Me.Quantity.HeaderText = "Stock"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        Me.Quantity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MRP
        '
        Me.MRP.FillWeight = 8.0!
        Me.MRP.HeaderText = "Mrp"
        Me.MRP.Name = "MRP"
        Me.MRP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SRate
        '
        Me.SRate.FillWeight = 8.0!
        Me.SRate.HeaderText = "SRate"
        Me.SRate.Name = "SRate"
        '
        'WRate
        '
        Me.WRate.FillWeight = 8.0!
        Me.WRate.HeaderText = "WRate"
        Me.WRate.Name = "WRate"
        '
        'WQty
        '
        Me.WQty.FillWeight = 8.0!
        Me.WQty.HeaderText = "WQty"
        Me.WQty.Name = "WQty"
        '
        'FRate
        '
        Me.FRate.FillWeight = 8.0!
        Me.FRate.HeaderText = "FRate"
        Me.FRate.Name = "FRate"
        '
        'Min
        '
        Me.Min.FillWeight = 8.0!
        Me.Min.HeaderText = "Min"
        Me.Min.Name = "Min"
        Me.Min.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Max
        '
        Me.Max.FillWeight = 8.0!
        Me.Max.HeaderText = "Max"
        Me.Max.Name = "Max"
        Me.Max.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Req
        '
        Me.Req.FillWeight = 8.0!
        Me.Req.HeaderText = "Req"
        Me.Req.Name = "Req"
        Me.Req.ReadOnly = True
        Me.Req.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OrderQty
        '
        Me.OrderQty.FillWeight = 10.0!
        Me.OrderQty.HeaderText = "Order"
        Me.OrderQty.Name = "OrderQty"
        Me.OrderQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Unit
        '
        Me.Unit.FillWeight = 8.0!
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CMsOPtion
        '
        Me.CMsOPtion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.EditProduct, Me.ToolStripSeparator2, Me.EditBatch, Me.BTN_Change, Me.BTN_ChangeUnit, Me.BTN_Changegroup, Me.ToolStripSeparator1, Me.BTN_Printgroup, Me.ToolStripSeparator3, Me.BTNOrderbysales, Me.LabelPrintToolStripMenuItem, Me.DefaultagencyBTN, Me.PurchaseHistoryToolStripMenuItem})
        Me.CMsOPtion.Name = "Goto_CMS"
        Me.CMsOPtion.Size = New System.Drawing.Size(181, 270)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(180, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(180, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'BTN_Change
        '
        Me.BTN_Change.Name = "BTN_Change"
        Me.BTN_Change.Size = New System.Drawing.Size(180, 22)
        Me.BTN_Change.Text = "Change Supplier"
        '
        'BTN_ChangeUnit
        '
        Me.BTN_ChangeUnit.Name = "BTN_ChangeUnit"
        Me.BTN_ChangeUnit.Size = New System.Drawing.Size(180, 22)
        Me.BTN_ChangeUnit.Text = "ChangeUnit"
        '
        'BTN_Changegroup
        '
        Me.BTN_Changegroup.Name = "BTN_Changegroup"
        Me.BTN_Changegroup.Size = New System.Drawing.Size(180, 22)
        Me.BTN_Changegroup.Text = "Change Group"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'BTN_Printgroup
        '
        Me.BTN_Printgroup.Name = "BTN_Printgroup"
        Me.BTN_Printgroup.Size = New System.Drawing.Size(180, 22)
        Me.BTN_Printgroup.Text = "Print Group"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'BTNOrderbysales
        '
        Me.BTNOrderbysales.Name = "BTNOrderbysales"
        Me.BTNOrderbysales.Size = New System.Drawing.Size(180, 22)
        Me.BTNOrderbysales.Text = "Order By Sales"
        '
        'LabelPrintToolStripMenuItem
        '
        Me.LabelPrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelPrint, Me.LablePrintToolStripMenuItem, Me.LabelClear})
        Me.LabelPrintToolStripMenuItem.Name = "LabelPrintToolStripMenuItem"
        Me.LabelPrintToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LabelPrintToolStripMenuItem.Text = "Label Print"
        '
        'LabelPrint
        '
        Me.LabelPrint.Name = "LabelPrint"
        Me.LabelPrint.Size = New System.Drawing.Size(152, 22)
        Me.LabelPrint.Text = "Lable Select"
        '
        'LablePrintToolStripMenuItem
        '
        Me.LablePrintToolStripMenuItem.Name = "LablePrintToolStripMenuItem"
        Me.LablePrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LablePrintToolStripMenuItem.Text = "Lable Print"
        '
        'LabelClear
        '
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.Size = New System.Drawing.Size(152, 22)
        Me.LabelClear.Text = "Label Clear"
        '
        'DefaultagencyBTN
        '
        Me.DefaultagencyBTN.Name = "DefaultagencyBTN"
        Me.DefaultagencyBTN.Size = New System.Drawing.Size(180, 22)
        Me.DefaultagencyBTN.Text = "Add Default Agency"
        '
        'BTN_PRINT
        '
        Me.BTN_PRINT.BackColor = System.Drawing.Color.Transparent
        Me.BTN_PRINT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_PRINT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_PRINT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PRINT.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PRINT.ForeColor = System.Drawing.Color.White
        Me.BTN_PRINT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_PRINT.Location = New System.Drawing.Point(770, 0)
        Me.BTN_PRINT.Name = "BTN_PRINT"
        Me.BTN_PRINT.Size = New System.Drawing.Size(101, 48)
        Me.BTN_PRINT.TabIndex = 10
        Me.BTN_PRINT.Text = "Print"
        Me.BTN_PRINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AREA
        '
        Me.BTN_AREA.BackColor = System.Drawing.Color.Transparent
        Me.BTN_AREA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_AREA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_AREA.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_AREA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AREA.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AREA.ForeColor = System.Drawing.Color.White
        Me.BTN_AREA.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_AREA.Location = New System.Drawing.Point(0, 0)
        Me.BTN_AREA.Name = "BTN_AREA"
        Me.BTN_AREA.Size = New System.Drawing.Size(135, 48)
        Me.BTN_AREA.TabIndex = 12
        Me.BTN_AREA.Text = "Add  Product(A)"
        Me.BTN_AREA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.xx
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LLINENAME)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.BTNRefresh)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.BTNSave)
        Me.Panel6.Controls.Add(Me.BTN_AREA)
        Me.Panel6.Controls.Add(Me.BTN_PRINT)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.ForeColor = System.Drawing.Color.Blue
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(873, 50)
        Me.Panel6.TabIndex = 39
        '
        'LLINENAME
        '
        Me.LLINENAME.BackColor = System.Drawing.Color.Transparent
        Me.LLINENAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LLINENAME.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LLINENAME.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LLINENAME.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LLINENAME.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLINENAME.ForeColor = System.Drawing.Color.White
        Me.LLINENAME.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LLINENAME.Location = New System.Drawing.Point(240, 0)
        Me.LLINENAME.Name = "LLINENAME"
        Me.LLINENAME.Size = New System.Drawing.Size(227, 48)
        Me.LLINENAME.TabIndex = 24
        Me.LLINENAME.Text = "Groupname"
        Me.LLINENAME.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Location = New System.Drawing.Point(135, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 48)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Agencies"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTNRefresh
        '
        Me.BTNRefresh.BackColor = System.Drawing.Color.Transparent
        Me.BTNRefresh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTNRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTNRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNRefresh.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNRefresh.ForeColor = System.Drawing.Color.White
        Me.BTNRefresh.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNRefresh.Location = New System.Drawing.Point(467, 0)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(101, 48)
        Me.BTNRefresh.TabIndex = 21
        Me.BTNRefresh.Text = "Refresh"
        Me.BTNRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.Location = New System.Drawing.Point(568, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 48)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Reset Order"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTNSave
        '
        Me.BTNSave.BackColor = System.Drawing.Color.Transparent
        Me.BTNSave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTNSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNSave.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSave.ForeColor = System.Drawing.Color.White
        Me.BTNSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNSave.Location = New System.Drawing.Point(669, 0)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(101, 48)
        Me.BTNSave.TabIndex = 17
        Me.BTNSave.Text = "Save"
        Me.BTNSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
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
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn3.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "BASEUNIT"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 280
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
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
        'PurchaseHistoryToolStripMenuItem
        '
        Me.PurchaseHistoryToolStripMenuItem.Name = "PurchaseHistoryToolStripMenuItem"
        Me.PurchaseHistoryToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PurchaseHistoryToolStripMenuItem.Text = "Purchase History"
        '
        'MASTER_AGENCY_ORDER
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(873, 592)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MASTER_AGENCY_ORDER"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agencyorder"
        Me.Panel3.ResumeLayout(False)
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMsOPtion.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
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
    Friend WithEvents PGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BTN_PRINT As System.Windows.Forms.Label
    Friend WithEvents BTN_AREA As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BTNSave As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents BTNRefresh As System.Windows.Forms.Label
    Friend WithEvents BTNOrderbysales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelPrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents LabelPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LablePrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tamilname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Min As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Max As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Req As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DefaultagencyBTN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LLINENAME As System.Windows.Forms.Label
    Friend WithEvents PurchaseHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
