Partial Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MASTER_BILLCLEAR))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Panel11 = New System.Windows.Forms.Panel()
        Label7 = New System.Windows.Forms.Label()
        Panel15 = New System.Windows.Forms.Panel()
        Label10 = New System.Windows.Forms.Label()
        Panel16 = New System.Windows.Forms.Panel()
        Label11 = New System.Windows.Forms.Label()
        ToolStripPanel = New System.Windows.Forms.Panel()
        Panel13 = New System.Windows.Forms.Panel()
        Label8 = New System.Windows.Forms.Label()
        TAccount = New System.Windows.Forms.Label()
        BTNSearch = New System.Windows.Forms.Label()
        Panel9 = New System.Windows.Forms.Panel()
        Label5 = New System.Windows.Forms.Label()
        Panel8 = New System.Windows.Forms.Panel()
        Label4 = New System.Windows.Forms.Label()
        Panel5 = New System.Windows.Forms.Panel()
        Accountxt = New System.Windows.Forms.Label()
        BTNSaveTemplate = New System.Windows.Forms.Label()
        BTNReprint = New System.Windows.Forms.Label()
        BTNPrint = New System.Windows.Forms.Label()
        BTNDELETE = New System.Windows.Forms.Label()
        BTNSave = New System.Windows.Forms.Label()
        BTNNew = New System.Windows.Forms.Label()
        Panel14 = New System.Windows.Forms.Panel()
        Label9 = New System.Windows.Forms.Label()
        CenterPanel = New System.Windows.Forms.Panel()
        Panel1 = New System.Windows.Forms.Panel()
        Panel3 = New System.Windows.Forms.Panel()
        PGrid = New renrifen.MyDataGridView()
        MODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        VNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        PAID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Receipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Netamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        BALANCE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        COMMENT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        COMMENT2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        EdittimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Panel10 = New System.Windows.Forms.Panel()
        Label6 = New System.Windows.Forms.Label()
        Panel7 = New System.Windows.Forms.Panel()
        Label2 = New System.Windows.Forms.Label()
        BottomPanel = New System.Windows.Forms.Panel()
        Panel6 = New System.Windows.Forms.Panel()
        Label1 = New System.Windows.Forms.Label()
        FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Panel4 = New System.Windows.Forms.Panel()
        TDate = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Panel2 = New System.Windows.Forms.Panel()
        TVNo = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        PPaid = New System.Windows.Forms.Panel()
        LPaid = New System.Windows.Forms.Label()
        L1 = New System.Windows.Forms.Label()
        PCash = New System.Windows.Forms.Panel()
        LCash = New System.Windows.Forms.Label()
        L2 = New System.Windows.Forms.Label()
        PAccount = New System.Windows.Forms.Panel()
        LBank = New System.Windows.Forms.Label()
        L3 = New System.Windows.Forms.Label()
        PBalance = New System.Windows.Forms.Panel()
        LBalance = New System.Windows.Forms.Label()
        L4 = New System.Windows.Forms.Label()
        PDebit = New System.Windows.Forms.Panel()
        LDebit = New System.Windows.Forms.Label()
        L5 = New System.Windows.Forms.Label()
        PCredit = New System.Windows.Forms.Panel()
        LCredit = New System.Windows.Forms.Label()
        L6 = New System.Windows.Forms.Label()
        Panel12 = New System.Windows.Forms.Panel()
        LNetAmount = New System.Windows.Forms.Label()
        Panel39 = New System.Windows.Forms.Panel()
        Label82 = New System.Windows.Forms.Label()
        Panel17 = New System.Windows.Forms.Panel()
        SalesType = New System.Windows.Forms.Label()
        Panel18 = New System.Windows.Forms.Panel()
        BTN_Bulkamount = New System.Windows.Forms.Label()
        Panel19 = New System.Windows.Forms.Panel()
        Label13 = New System.Windows.Forms.Label()
        Panel20 = New System.Windows.Forms.Panel()
        PP3 = New System.Windows.Forms.Panel()
        BTNPostDate = New System.Windows.Forms.Label()
        LPostcheckdate = New System.Windows.Forms.Label()
        PP2 = New System.Windows.Forms.Panel()
        LCheckname = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        PP1 = New System.Windows.Forms.Panel()
        Label14 = New System.Windows.Forms.Label()
        LDamagereturn = New System.Windows.Forms.Label()
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Panel11.SuspendLayout()
        Panel15.SuspendLayout()
        Panel16.SuspendLayout()
        ToolStripPanel.SuspendLayout()
        Panel13.SuspendLayout()
        Panel9.SuspendLayout()
        Panel8.SuspendLayout()
        Panel5.SuspendLayout()
        Panel14.SuspendLayout()
        CenterPanel.SuspendLayout()
        Panel1.SuspendLayout()
        Panel3.SuspendLayout()
        CType(PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        ContextMenuStrip1.SuspendLayout()
        Panel10.SuspendLayout()
        Panel7.SuspendLayout()
        BottomPanel.SuspendLayout()
        Panel6.SuspendLayout()
        FlowLayoutPanel1.SuspendLayout()
        Panel4.SuspendLayout()
        Panel2.SuspendLayout()
        PPaid.SuspendLayout()
        PCash.SuspendLayout()
        PAccount.SuspendLayout()
        PBalance.SuspendLayout()
        PDebit.SuspendLayout()
        PCredit.SuspendLayout()
        Panel12.SuspendLayout()
        Panel39.SuspendLayout()
        Panel17.SuspendLayout()
        Panel18.SuspendLayout()
        Panel19.SuspendLayout()
        Panel20.SuspendLayout()
        PP3.SuspendLayout()
        PP2.SuspendLayout()
        PP1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel11
        ' 
        Panel11.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel11.Controls.Add(Label7)
        Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel11.Location = New System.Drawing.Point(0, 603)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(934, 5)
        Panel11.TabIndex = 119
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label7.ForeColor = System.Drawing.Color.White
        Label7.Location = New System.Drawing.Point(0, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(0, 15)
        Label7.TabIndex = 56
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel15
        ' 
        Panel15.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel15.Controls.Add(Label10)
        Panel15.Dock = System.Windows.Forms.DockStyle.Left
        Panel15.Location = New System.Drawing.Point(0, 0)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(5, 603)
        Panel15.TabIndex = 122
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label10.ForeColor = System.Drawing.Color.White
        Label10.Location = New System.Drawing.Point(0, 0)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(0, 15)
        Label10.TabIndex = 56
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel16
        ' 
        Panel16.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel16.Controls.Add(Label11)
        Panel16.Dock = System.Windows.Forms.DockStyle.Right
        Panel16.Location = New System.Drawing.Point(929, 0)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(5, 603)
        Panel16.TabIndex = 123
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label11.ForeColor = System.Drawing.Color.White
        Label11.Location = New System.Drawing.Point(0, 0)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(0, 15)
        Label11.TabIndex = 56
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' ToolStripPanel
        ' 
        ToolStripPanel.BackColor = System.Drawing.Color.Transparent
        ToolStripPanel.BackgroundImage = CType(resources.GetObject("ToolStripPanel.BackgroundImage"), System.Drawing.Image)
        ToolStripPanel.Controls.Add(Panel13)
        ToolStripPanel.Controls.Add(TAccount)
        ToolStripPanel.Controls.Add(BTNSearch)
        ToolStripPanel.Controls.Add(Panel9)
        ToolStripPanel.Controls.Add(Panel8)
        ToolStripPanel.Controls.Add(Panel5)
        ToolStripPanel.Controls.Add(BTNSaveTemplate)
        ToolStripPanel.Controls.Add(BTNReprint)
        ToolStripPanel.Controls.Add(BTNPrint)
        ToolStripPanel.Controls.Add(BTNDELETE)
        ToolStripPanel.Controls.Add(BTNSave)
        ToolStripPanel.Controls.Add(BTNNew)
        ToolStripPanel.Dock = System.Windows.Forms.DockStyle.Top
        ToolStripPanel.Location = New System.Drawing.Point(5, 5)
        ToolStripPanel.Margin = New System.Windows.Forms.Padding(4)
        ToolStripPanel.Name = "ToolStripPanel"
        ToolStripPanel.Size = New System.Drawing.Size(924, 67)
        ToolStripPanel.TabIndex = 125
        ' 
        ' Panel13
        ' 
        Panel13.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel13.Controls.Add(Label8)
        Panel13.Dock = System.Windows.Forms.DockStyle.Right
        Panel13.Location = New System.Drawing.Point(583, 0)
        Panel13.Name = "Panel13"
        Panel13.Size = New System.Drawing.Size(5, 67)
        Panel13.TabIndex = 119
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label8.ForeColor = System.Drawing.Color.White
        Label8.Location = New System.Drawing.Point(0, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(0, 15)
        Label8.TabIndex = 56
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' TAccount
        ' 
        TAccount.BackColor = System.Drawing.Color.Transparent
        TAccount.Dock = System.Windows.Forms.DockStyle.Fill
        TAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        TAccount.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        TAccount.ForeColor = System.Drawing.Color.Black
        TAccount.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        TAccount.Location = New System.Drawing.Point(458, 0)
        TAccount.Name = "TAccount"
        TAccount.Size = New System.Drawing.Size(130, 67)
        TAccount.TabIndex = 118
        TAccount.Text = "Account Info"
        TAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' BTNSearch
        ' 
        BTNSearch.BackColor = System.Drawing.Color.Transparent
        BTNSearch.Dock = System.Windows.Forms.DockStyle.Right
        BTNSearch.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNSearch.ForeColor = System.Drawing.Color.Black
        BTNSearch.Image = CType(resources.GetObject("BTNSearch.Image"), System.Drawing.Image)
        BTNSearch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNSearch.Location = New System.Drawing.Point(588, 0)
        BTNSearch.Name = "BTNSearch"
        BTNSearch.Size = New System.Drawing.Size(77, 67)
        BTNSearch.TabIndex = 117
        BTNSearch.Text = "Search"
        BTNSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' Panel9
        ' 
        Panel9.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel9.Controls.Add(Label5)
        Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Panel9.Location = New System.Drawing.Point(453, 0)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(5, 67)
        Panel9.TabIndex = 113
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label5.ForeColor = System.Drawing.Color.White
        Label5.Location = New System.Drawing.Point(0, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(0, 15)
        Label5.TabIndex = 56
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel8
        ' 
        Panel8.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel8.Controls.Add(Label4)
        Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Panel8.Location = New System.Drawing.Point(665, 0)
        Panel8.Name = "Panel8"
        Panel8.Size = New System.Drawing.Size(5, 67)
        Panel8.TabIndex = 112
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label4.ForeColor = System.Drawing.Color.White
        Label4.Location = New System.Drawing.Point(0, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(0, 15)
        Label4.TabIndex = 56
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel5
        ' 
        Panel5.Controls.Add(Accountxt)
        Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Panel5.Location = New System.Drawing.Point(670, 0)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(254, 67)
        Panel5.TabIndex = 110
        ' 
        ' Accountxt
        ' 
        Accountxt.Dock = System.Windows.Forms.DockStyle.Fill
        Accountxt.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Accountxt.ForeColor = System.Drawing.Color.Blue
        Accountxt.Location = New System.Drawing.Point(0, 0)
        Accountxt.Name = "Accountxt"
        Accountxt.Size = New System.Drawing.Size(254, 67)
        Accountxt.TabIndex = 52
        Accountxt.Text = "BILL CLEAR"
        Accountxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' BTNSaveTemplate
        ' 
        BTNSaveTemplate.BackColor = System.Drawing.Color.Transparent
        BTNSaveTemplate.Dock = System.Windows.Forms.DockStyle.Left
        BTNSaveTemplate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BTNSaveTemplate.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNSaveTemplate.ForeColor = System.Drawing.Color.Black
        BTNSaveTemplate.Image = CType(resources.GetObject("BTNSaveTemplate.Image"), System.Drawing.Image)
        BTNSaveTemplate.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNSaveTemplate.Location = New System.Drawing.Point(356, 0)
        BTNSaveTemplate.Name = "BTNSaveTemplate"
        BTNSaveTemplate.Size = New System.Drawing.Size(97, 67)
        BTNSaveTemplate.TabIndex = 25
        BTNSaveTemplate.Text = "Template"
        BTNSaveTemplate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' BTNReprint
        ' 
        BTNReprint.BackColor = System.Drawing.Color.Transparent
        BTNReprint.Dock = System.Windows.Forms.DockStyle.Left
        BTNReprint.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNReprint.ForeColor = System.Drawing.Color.Black
        BTNReprint.Image = CType(resources.GetObject("BTNReprint.Image"), System.Drawing.Image)
        BTNReprint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNReprint.Location = New System.Drawing.Point(272, 0)
        BTNReprint.Name = "BTNReprint"
        BTNReprint.Size = New System.Drawing.Size(84, 67)
        BTNReprint.TabIndex = 16
        BTNReprint.Text = "Reprint"
        BTNReprint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' BTNPrint
        ' 
        BTNPrint.BackColor = System.Drawing.Color.Transparent
        BTNPrint.Dock = System.Windows.Forms.DockStyle.Left
        BTNPrint.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNPrint.ForeColor = System.Drawing.Color.Black
        BTNPrint.Image = CType(resources.GetObject("BTNPrint.Image"), System.Drawing.Image)
        BTNPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNPrint.Location = New System.Drawing.Point(204, 0)
        BTNPrint.Name = "BTNPrint"
        BTNPrint.Size = New System.Drawing.Size(68, 67)
        BTNPrint.TabIndex = 15
        BTNPrint.Text = "Print"
        BTNPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' BTNDELETE
        ' 
        BTNDELETE.BackColor = System.Drawing.Color.Transparent
        BTNDELETE.Dock = System.Windows.Forms.DockStyle.Left
        BTNDELETE.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNDELETE.ForeColor = System.Drawing.Color.Black
        BTNDELETE.Image = CType(resources.GetObject("BTNDELETE.Image"), System.Drawing.Image)
        BTNDELETE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNDELETE.Location = New System.Drawing.Point(128, 0)
        BTNDELETE.Name = "BTNDELETE"
        BTNDELETE.Size = New System.Drawing.Size(76, 67)
        BTNDELETE.TabIndex = 14
        BTNDELETE.Text = "Delete"
        BTNDELETE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' BTNSave
        ' 
        BTNSave.BackColor = System.Drawing.Color.Transparent
        BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        BTNSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BTNSave.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNSave.ForeColor = System.Drawing.Color.Black
        BTNSave.Image = CType(resources.GetObject("BTNSave.Image"), System.Drawing.Image)
        BTNSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNSave.Location = New System.Drawing.Point(65, 0)
        BTNSave.Name = "BTNSave"
        BTNSave.Size = New System.Drawing.Size(63, 67)
        BTNSave.TabIndex = 13
        BTNSave.Text = "Save"
        BTNSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' BTNNew
        ' 
        BTNNew.BackColor = System.Drawing.Color.Transparent
        BTNNew.Dock = System.Windows.Forms.DockStyle.Left
        BTNNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BTNNew.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTNNew.ForeColor = System.Drawing.Color.Black
        BTNNew.Image = CType(resources.GetObject("BTNNew.Image"), System.Drawing.Image)
        BTNNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BTNNew.Location = New System.Drawing.Point(0, 0)
        BTNNew.Name = "BTNNew"
        BTNNew.Size = New System.Drawing.Size(65, 67)
        BTNNew.TabIndex = 11
        BTNNew.Text = "New"
        BTNNew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ' 
        ' Panel14
        ' 
        Panel14.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel14.Controls.Add(Label9)
        Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Panel14.Location = New System.Drawing.Point(5, 0)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(924, 5)
        Panel14.TabIndex = 124
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label9.ForeColor = System.Drawing.Color.White
        Label9.Location = New System.Drawing.Point(0, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(0, 15)
        Label9.TabIndex = 56
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' CenterPanel
        ' 
        CenterPanel.AutoSize = True
        CenterPanel.BackColor = System.Drawing.Color.White
        CenterPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        CenterPanel.Controls.Add(Panel1)
        CenterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        CenterPanel.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        CenterPanel.Location = New System.Drawing.Point(5, 72)
        CenterPanel.Margin = New System.Windows.Forms.Padding(4)
        CenterPanel.Name = "CenterPanel"
        CenterPanel.Size = New System.Drawing.Size(924, 531)
        CenterPanel.TabIndex = 127
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = System.Drawing.Color.YellowGreen
        Panel1.Controls.Add(Panel3)
        Panel1.Controls.Add(BottomPanel)
        Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Panel1.Location = New System.Drawing.Point(0, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(924, 531)
        Panel1.TabIndex = 14
        ' 
        ' Panel3
        ' 
        Panel3.BackColor = System.Drawing.Color.Transparent
        Panel3.Controls.Add(PGrid)
        Panel3.Controls.Add(Panel10)
        Panel3.Controls.Add(Panel7)
        Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Panel3.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        Panel3.Location = New System.Drawing.Point(0, 0)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(670, 531)
        Panel3.TabIndex = 1
        ' 
        ' PGrid
        ' 
        PGrid.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        PGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        PGrid.BackgroundColor = System.Drawing.Color.Bisque
        PGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        PGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        PGrid.ColumnHeadersHeight = 45
        PGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {MODE, VNO, AMOUNT, PAID, Receipt, Discount, Netamount, BALANCE, COMMENT1, COMMENT2})
        PGrid.ContextMenuStrip = ContextMenuStrip1
        PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        PGrid.GridColor = System.Drawing.Color.SteelBlue
        PGrid.Location = New System.Drawing.Point(0, 5)
        PGrid.Name = "PGrid"
        PGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        PGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        PGrid.RowHeadersWidth = 45
        PGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 9.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PGrid.RowsDefaultCellStyle = DataGridViewCellStyle10
        PGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PGrid.RowTemplate.Height = 30
        PGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        PGrid.Size = New System.Drawing.Size(665, 526)
        PGrid.TabIndex = 119
        ' 
        ' MODE
        ' 
        MODE.HeaderText = "Mode"
        MODE.Name = "MODE"
        MODE.ReadOnly = True
        ' 
        ' VNO
        ' 
        VNO.HeaderText = "VNo"
        VNO.Name = "VNO"
        VNO.ReadOnly = True
        VNO.Width = 50
        ' 
        ' AMOUNT
        ' 
        AMOUNT.HeaderText = "Amount"
        AMOUNT.Name = "AMOUNT"
        AMOUNT.ReadOnly = True
        AMOUNT.Width = 80
        ' 
        ' PAID
        ' 
        PAID.HeaderText = "Paid"
        PAID.Name = "PAID"
        PAID.ReadOnly = True
        PAID.Width = 80
        ' 
        ' Receipt
        ' 
        Receipt.HeaderText = "Receipt"
        Receipt.Name = "Receipt"
        ' 
        ' Discount
        ' 
        Discount.HeaderText = "Discount"
        Discount.Name = "Discount"
        ' 
        ' Netamount
        ' 
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 18.0F, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Netamount.DefaultCellStyle = DataGridViewCellStyle3
        Netamount.HeaderText = "Netamount"
        Netamount.Name = "Netamount"
        Netamount.Width = 80
        ' 
        ' BALANCE
        ' 
        BALANCE.HeaderText = "Balance"
        BALANCE.Name = "BALANCE"
        BALANCE.ReadOnly = True
        ' 
        ' COMMENT1
        ' 
        COMMENT1.HeaderText = "Comments1"
        COMMENT1.Name = "COMMENT1"
        ' 
        ' COMMENT2
        ' 
        COMMENT2.HeaderText = "Comments2"
        COMMENT2.Name = "COMMENT2"
        COMMENT2.Visible = False
        ' 
        ' ContextMenuStrip1
        ' 
        ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {EdittimeToolStripMenuItem})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New System.Drawing.Size(119, 26)
        ' 
        ' EdittimeToolStripMenuItem
        ' 
        EdittimeToolStripMenuItem.Name = "EdittimeToolStripMenuItem"
        EdittimeToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        EdittimeToolStripMenuItem.Text = "Edittime"
        ' 
        ' Panel10
        ' 
        Panel10.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel10.Controls.Add(Label6)
        Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Panel10.Location = New System.Drawing.Point(0, 0)
        Panel10.Name = "Panel10"
        Panel10.Size = New System.Drawing.Size(665, 5)
        Panel10.TabIndex = 117
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label6.ForeColor = System.Drawing.Color.White
        Label6.Location = New System.Drawing.Point(0, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(0, 15)
        Label6.TabIndex = 56
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel7
        ' 
        Panel7.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel7.Controls.Add(Label2)
        Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Panel7.Location = New System.Drawing.Point(665, 0)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(5, 531)
        Panel7.TabIndex = 46
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label2.ForeColor = System.Drawing.Color.White
        Label2.Location = New System.Drawing.Point(0, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(0, 15)
        Label2.TabIndex = 56
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' BottomPanel
        ' 
        BottomPanel.BackColor = System.Drawing.Color.White
        BottomPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        BottomPanel.Controls.Add(Panel6)
        BottomPanel.Controls.Add(FlowLayoutPanel1)
        BottomPanel.Dock = System.Windows.Forms.DockStyle.Right
        BottomPanel.Location = New System.Drawing.Point(670, 0)
        BottomPanel.Margin = New System.Windows.Forms.Padding(4)
        BottomPanel.Name = "BottomPanel"
        BottomPanel.Size = New System.Drawing.Size(254, 531)
        BottomPanel.TabIndex = 19
        ' 
        ' Panel6
        ' 
        Panel6.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel6.Controls.Add(Label1)
        Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Panel6.Location = New System.Drawing.Point(0, 0)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(254, 5)
        Panel6.TabIndex = 100
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label1.ForeColor = System.Drawing.Color.White
        Label1.Location = New System.Drawing.Point(0, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(0, 15)
        Label1.TabIndex = 56
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' FlowLayoutPanel1
        ' 
        FlowLayoutPanel1.AutoSize = True
        FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        FlowLayoutPanel1.BackgroundImage = CType(resources.GetObject("FlowLayoutPanel1.BackgroundImage"), System.Drawing.Image)
        FlowLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        FlowLayoutPanel1.Controls.Add(Panel4)
        FlowLayoutPanel1.Controls.Add(Panel2)
        FlowLayoutPanel1.Controls.Add(PPaid)
        FlowLayoutPanel1.Controls.Add(PCash)
        FlowLayoutPanel1.Controls.Add(PAccount)
        FlowLayoutPanel1.Controls.Add(PBalance)
        FlowLayoutPanel1.Controls.Add(PDebit)
        FlowLayoutPanel1.Controls.Add(PCredit)
        FlowLayoutPanel1.Controls.Add(Panel12)
        FlowLayoutPanel1.Controls.Add(Panel39)
        FlowLayoutPanel1.Controls.Add(Panel17)
        FlowLayoutPanel1.Controls.Add(Panel18)
        FlowLayoutPanel1.Controls.Add(Panel19)
        FlowLayoutPanel1.Controls.Add(Panel20)
        FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New System.Drawing.Size(254, 531)
        FlowLayoutPanel1.TabIndex = 14
        ' 
        ' Panel4
        ' 
        Panel4.Controls.Add(TDate)
        Panel4.Controls.Add(Label12)
        Panel4.Location = New System.Drawing.Point(3, 3)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(250, 26)
        Panel4.TabIndex = 100
        ' 
        ' TDate
        ' 
        TDate.Dock = System.Windows.Forms.DockStyle.Fill
        TDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        TDate.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        TDate.ForeColor = System.Drawing.Color.Blue
        TDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        TDate.Location = New System.Drawing.Point(63, 0)
        TDate.Name = "TDate"
        TDate.Size = New System.Drawing.Size(187, 26)
        TDate.TabIndex = 62
        TDate.Text = "Date"
        TDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Label12
        ' 
        Label12.Dock = System.Windows.Forms.DockStyle.Left
        Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label12.ForeColor = System.Drawing.Color.Blue
        Label12.Location = New System.Drawing.Point(0, 0)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(63, 26)
        Label12.TabIndex = 61
        Label12.Text = "(T) Date"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel2
        ' 
        Panel2.Controls.Add(TVNo)
        Panel2.Controls.Add(Label3)
        Panel2.Location = New System.Drawing.Point(3, 35)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(250, 26)
        Panel2.TabIndex = 101
        ' 
        ' TVNo
        ' 
        TVNo.BackColor = System.Drawing.Color.Transparent
        TVNo.Dock = System.Windows.Forms.DockStyle.Fill
        TVNo.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TVNo.ForeColor = System.Drawing.Color.Black
        TVNo.Location = New System.Drawing.Point(62, 0)
        TVNo.Name = "TVNo"
        TVNo.Size = New System.Drawing.Size(188, 26)
        TVNo.TabIndex = 5
        TVNo.Text = "VNo"
        TVNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Label3
        ' 
        Label3.Dock = System.Windows.Forms.DockStyle.Left
        Label3.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        Label3.ForeColor = System.Drawing.Color.Blue
        Label3.Location = New System.Drawing.Point(0, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(62, 26)
        Label3.TabIndex = 1
        Label3.Text = "VNo"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PPaid
        ' 
        PPaid.Controls.Add(LPaid)
        PPaid.Controls.Add(L1)
        PPaid.Location = New System.Drawing.Point(3, 67)
        PPaid.Name = "PPaid"
        PPaid.Size = New System.Drawing.Size(250, 26)
        PPaid.TabIndex = 102
        ' 
        ' LPaid
        ' 
        LPaid.BackColor = System.Drawing.Color.Transparent
        LPaid.Dock = System.Windows.Forms.DockStyle.Fill
        LPaid.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPaid.ForeColor = System.Drawing.Color.Black
        LPaid.Location = New System.Drawing.Point(62, 0)
        LPaid.Name = "LPaid"
        LPaid.Size = New System.Drawing.Size(188, 26)
        LPaid.TabIndex = 5
        LPaid.Text = "0.00"
        LPaid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' L1
        ' 
        L1.Dock = System.Windows.Forms.DockStyle.Left
        L1.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        L1.ForeColor = System.Drawing.Color.Blue
        L1.Location = New System.Drawing.Point(0, 0)
        L1.Name = "L1"
        L1.Size = New System.Drawing.Size(62, 26)
        L1.TabIndex = 1
        L1.Text = "Paid"
        L1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PCash
        ' 
        PCash.Controls.Add(LCash)
        PCash.Controls.Add(L2)
        PCash.Location = New System.Drawing.Point(3, 99)
        PCash.Name = "PCash"
        PCash.Size = New System.Drawing.Size(250, 26)
        PCash.TabIndex = 103
        ' 
        ' LCash
        ' 
        LCash.BackColor = System.Drawing.Color.Transparent
        LCash.Dock = System.Windows.Forms.DockStyle.Fill
        LCash.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LCash.ForeColor = System.Drawing.Color.Black
        LCash.Location = New System.Drawing.Point(62, 0)
        LCash.Name = "LCash"
        LCash.Size = New System.Drawing.Size(188, 26)
        LCash.TabIndex = 40
        LCash.Text = "0.00"
        LCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' L2
        ' 
        L2.Dock = System.Windows.Forms.DockStyle.Left
        L2.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        L2.ForeColor = System.Drawing.Color.Blue
        L2.Location = New System.Drawing.Point(0, 0)
        L2.Name = "L2"
        L2.Size = New System.Drawing.Size(62, 26)
        L2.TabIndex = 39
        L2.Text = "Cash"
        L2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PAccount
        ' 
        PAccount.Controls.Add(LBank)
        PAccount.Controls.Add(L3)
        PAccount.Location = New System.Drawing.Point(3, 131)
        PAccount.Name = "PAccount"
        PAccount.Size = New System.Drawing.Size(250, 26)
        PAccount.TabIndex = 104
        ' 
        ' LBank
        ' 
        LBank.BackColor = System.Drawing.Color.Transparent
        LBank.Dock = System.Windows.Forms.DockStyle.Fill
        LBank.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LBank.ForeColor = System.Drawing.Color.Black
        LBank.Location = New System.Drawing.Point(63, 0)
        LBank.Name = "LBank"
        LBank.Size = New System.Drawing.Size(187, 26)
        LBank.TabIndex = 5
        LBank.Text = "0.00"
        LBank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' L3
        ' 
        L3.BackColor = System.Drawing.Color.Transparent
        L3.Dock = System.Windows.Forms.DockStyle.Left
        L3.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        L3.ForeColor = System.Drawing.Color.Blue
        L3.Location = New System.Drawing.Point(0, 0)
        L3.Name = "L3"
        L3.Size = New System.Drawing.Size(63, 26)
        L3.TabIndex = 4
        L3.Text = "Bank"
        L3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PBalance
        ' 
        PBalance.Controls.Add(LBalance)
        PBalance.Controls.Add(L4)
        PBalance.Location = New System.Drawing.Point(3, 163)
        PBalance.Name = "PBalance"
        PBalance.Size = New System.Drawing.Size(250, 26)
        PBalance.TabIndex = 105
        ' 
        ' LBalance
        ' 
        LBalance.BackColor = System.Drawing.Color.Transparent
        LBalance.Dock = System.Windows.Forms.DockStyle.Fill
        LBalance.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LBalance.ForeColor = System.Drawing.Color.Black
        LBalance.Location = New System.Drawing.Point(63, 0)
        LBalance.Name = "LBalance"
        LBalance.Size = New System.Drawing.Size(187, 26)
        LBalance.TabIndex = 50
        LBalance.Text = "0.00"
        LBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' L4
        ' 
        L4.Dock = System.Windows.Forms.DockStyle.Left
        L4.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        L4.ForeColor = System.Drawing.Color.Blue
        L4.Location = New System.Drawing.Point(0, 0)
        L4.Name = "L4"
        L4.Size = New System.Drawing.Size(63, 26)
        L4.TabIndex = 49
        L4.Text = "Balance"
        L4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PDebit
        ' 
        PDebit.Controls.Add(LDebit)
        PDebit.Controls.Add(L5)
        PDebit.Location = New System.Drawing.Point(3, 195)
        PDebit.Name = "PDebit"
        PDebit.Size = New System.Drawing.Size(250, 26)
        PDebit.TabIndex = 106
        ' 
        ' LDebit
        ' 
        LDebit.BackColor = System.Drawing.Color.Transparent
        LDebit.Dock = System.Windows.Forms.DockStyle.Fill
        LDebit.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LDebit.ForeColor = System.Drawing.Color.Black
        LDebit.Location = New System.Drawing.Point(62, 0)
        LDebit.Name = "LDebit"
        LDebit.Size = New System.Drawing.Size(188, 26)
        LDebit.TabIndex = 42
        LDebit.Text = "0.00"
        LDebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' L5
        ' 
        L5.Dock = System.Windows.Forms.DockStyle.Left
        L5.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        L5.ForeColor = System.Drawing.Color.Blue
        L5.Location = New System.Drawing.Point(0, 0)
        L5.Name = "L5"
        L5.Size = New System.Drawing.Size(62, 26)
        L5.TabIndex = 41
        L5.Text = "Debit"
        L5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PCredit
        ' 
        PCredit.Controls.Add(LCredit)
        PCredit.Controls.Add(L6)
        PCredit.Location = New System.Drawing.Point(3, 227)
        PCredit.Name = "PCredit"
        PCredit.Size = New System.Drawing.Size(250, 26)
        PCredit.TabIndex = 107
        ' 
        ' LCredit
        ' 
        LCredit.BackColor = System.Drawing.Color.Transparent
        LCredit.Dock = System.Windows.Forms.DockStyle.Fill
        LCredit.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LCredit.ForeColor = System.Drawing.Color.Black
        LCredit.Location = New System.Drawing.Point(63, 0)
        LCredit.Name = "LCredit"
        LCredit.Size = New System.Drawing.Size(187, 26)
        LCredit.TabIndex = 52
        LCredit.Text = "0.00"
        LCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' L6
        ' 
        L6.Dock = System.Windows.Forms.DockStyle.Left
        L6.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        L6.ForeColor = System.Drawing.Color.Blue
        L6.Location = New System.Drawing.Point(0, 0)
        L6.Name = "L6"
        L6.Size = New System.Drawing.Size(63, 26)
        L6.TabIndex = 51
        L6.Text = "Credit"
        L6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel12
        ' 
        Panel12.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel12.Controls.Add(LNetAmount)
        Panel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Panel12.ForeColor = System.Drawing.Color.White
        Panel12.Location = New System.Drawing.Point(3, 259)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(250, 50)
        Panel12.TabIndex = 108
        ' 
        ' LNetAmount
        ' 
        LNetAmount.BackColor = System.Drawing.Color.Transparent
        LNetAmount.Dock = System.Windows.Forms.DockStyle.Fill
        LNetAmount.Font = New System.Drawing.Font("Times New Roman", 30.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LNetAmount.ForeColor = System.Drawing.Color.White
        LNetAmount.Location = New System.Drawing.Point(0, 0)
        LNetAmount.Name = "LNetAmount"
        LNetAmount.Size = New System.Drawing.Size(250, 50)
        LNetAmount.TabIndex = 4
        LNetAmount.Text = "0.00"
        LNetAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel39
        ' 
        Panel39.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel39.Controls.Add(Label82)
        Panel39.Dock = System.Windows.Forms.DockStyle.Fill
        Panel39.Location = New System.Drawing.Point(3, 315)
        Panel39.Name = "Panel39"
        Panel39.Size = New System.Drawing.Size(331, 0)
        Panel39.TabIndex = 110
        ' 
        ' Label82
        ' 
        Label82.AutoSize = True
        Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Label82.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label82.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label82.ForeColor = System.Drawing.Color.White
        Label82.Location = New System.Drawing.Point(0, 0)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(0, 15)
        Label82.TabIndex = 56
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Panel17
        ' 
        Panel17.Controls.Add(SalesType)
        Panel17.Location = New System.Drawing.Point(3, 321)
        Panel17.Name = "Panel17"
        Panel17.Size = New System.Drawing.Size(250, 26)
        Panel17.TabIndex = 111
        ' 
        ' SalesType
        ' 
        SalesType.BackColor = System.Drawing.Color.Transparent
        SalesType.Dock = System.Windows.Forms.DockStyle.Fill
        SalesType.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SalesType.ForeColor = System.Drawing.Color.Black
        SalesType.Location = New System.Drawing.Point(0, 0)
        SalesType.Name = "SalesType"
        SalesType.Size = New System.Drawing.Size(250, 26)
        SalesType.TabIndex = 5
        SalesType.Text = "VNo"
        SalesType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel18
        ' 
        Panel18.Controls.Add(BTN_Bulkamount)
        Panel18.Location = New System.Drawing.Point(3, 353)
        Panel18.Name = "Panel18"
        Panel18.Size = New System.Drawing.Size(250, 26)
        Panel18.TabIndex = 112
        ' 
        ' BTN_Bulkamount
        ' 
        BTN_Bulkamount.BackColor = System.Drawing.Color.Tomato
        BTN_Bulkamount.Dock = System.Windows.Forms.DockStyle.Fill
        BTN_Bulkamount.Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        BTN_Bulkamount.ForeColor = System.Drawing.Color.Blue
        BTN_Bulkamount.Location = New System.Drawing.Point(0, 0)
        BTN_Bulkamount.Name = "BTN_Bulkamount"
        BTN_Bulkamount.Size = New System.Drawing.Size(250, 26)
        BTN_Bulkamount.TabIndex = 51
        BTN_Bulkamount.Text = "Bulkamount"
        BTN_Bulkamount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel19
        ' 
        Panel19.BackColor = System.Drawing.SystemColors.MenuHighlight
        Panel19.Controls.Add(Label13)
        Panel19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Panel19.ForeColor = System.Drawing.Color.White
        Panel19.Location = New System.Drawing.Point(3, 385)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(250, 25)
        Panel19.TabIndex = 113
        ' 
        ' Label13
        ' 
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Label13.Font = New System.Drawing.Font("Times New Roman", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.White
        Label13.Location = New System.Drawing.Point(0, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(250, 25)
        Label13.TabIndex = 4
        Label13.Text = "Damage Return"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel20
        ' 
        Panel20.Controls.Add(PP3)
        Panel20.Controls.Add(PP2)
        Panel20.Controls.Add(PP1)
        Panel20.Controls.Add(LDamagereturn)
        Panel20.Location = New System.Drawing.Point(3, 416)
        Panel20.Name = "Panel20"
        Panel20.Size = New System.Drawing.Size(250, 108)
        Panel20.TabIndex = 114
        ' 
        ' PP3
        ' 
        PP3.Controls.Add(BTNPostDate)
        PP3.Controls.Add(LPostcheckdate)
        PP3.Dock = System.Windows.Forms.DockStyle.Top
        PP3.Location = New System.Drawing.Point(0, 81)
        PP3.Name = "PP3"
        PP3.Size = New System.Drawing.Size(250, 30)
        PP3.TabIndex = 121
        ' 
        ' BTNPostDate
        ' 
        BTNPostDate.Dock = System.Windows.Forms.DockStyle.Fill
        BTNPostDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BTNPostDate.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        BTNPostDate.ForeColor = System.Drawing.Color.Blue
        BTNPostDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        BTNPostDate.Location = New System.Drawing.Point(116, 0)
        BTNPostDate.Name = "BTNPostDate"
        BTNPostDate.Size = New System.Drawing.Size(134, 30)
        BTNPostDate.TabIndex = 62
        BTNPostDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' LPostcheckdate
        ' 
        LPostcheckdate.Dock = System.Windows.Forms.DockStyle.Left
        LPostcheckdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        LPostcheckdate.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        LPostcheckdate.ForeColor = System.Drawing.Color.Blue
        LPostcheckdate.Location = New System.Drawing.Point(0, 0)
        LPostcheckdate.Name = "LPostcheckdate"
        LPostcheckdate.Size = New System.Drawing.Size(116, 30)
        LPostcheckdate.TabIndex = 61
        LPostcheckdate.Text = "Post Check Date"
        LPostcheckdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PP2
        ' 
        PP2.Controls.Add(LCheckname)
        PP2.Controls.Add(Label16)
        PP2.Dock = System.Windows.Forms.DockStyle.Top
        PP2.Location = New System.Drawing.Point(0, 51)
        PP2.Name = "PP2"
        PP2.Size = New System.Drawing.Size(250, 30)
        PP2.TabIndex = 120
        ' 
        ' LCheckname
        ' 
        LCheckname.Dock = System.Windows.Forms.DockStyle.Fill
        LCheckname.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        LCheckname.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        LCheckname.ForeColor = System.Drawing.Color.Blue
        LCheckname.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        LCheckname.Location = New System.Drawing.Point(116, 0)
        LCheckname.Name = "LCheckname"
        LCheckname.Size = New System.Drawing.Size(134, 30)
        LCheckname.TabIndex = 62
        LCheckname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' Label16
        ' 
        Label16.Dock = System.Windows.Forms.DockStyle.Left
        Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Label16.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75F)
        Label16.ForeColor = System.Drawing.Color.Blue
        Label16.Location = New System.Drawing.Point(0, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(116, 30)
        Label16.TabIndex = 61
        Label16.Text = "Checkname"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ' 
        ' PP1
        ' 
        PP1.BackColor = System.Drawing.SystemColors.MenuHighlight
        PP1.Controls.Add(Label14)
        PP1.Dock = System.Windows.Forms.DockStyle.Top
        PP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PP1.ForeColor = System.Drawing.Color.White
        PP1.Location = New System.Drawing.Point(0, 26)
        PP1.Name = "PP1"
        PP1.Size = New System.Drawing.Size(250, 25)
        PP1.TabIndex = 117
        ' 
        ' Label14
        ' 
        Label14.BackColor = System.Drawing.Color.Transparent
        Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Label14.Font = New System.Drawing.Font("Times New Roman", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.White
        Label14.Location = New System.Drawing.Point(0, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(250, 25)
        Label14.TabIndex = 4
        Label14.Text = "Bank Transaction"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' LDamagereturn
        ' 
        LDamagereturn.BackColor = System.Drawing.Color.Transparent
        LDamagereturn.Cursor = System.Windows.Forms.Cursors.Hand
        LDamagereturn.Dock = System.Windows.Forms.DockStyle.Top
        LDamagereturn.Font = New System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LDamagereturn.ForeColor = System.Drawing.Color.Black
        LDamagereturn.Location = New System.Drawing.Point(0, 0)
        LDamagereturn.Name = "LDamagereturn"
        LDamagereturn.Size = New System.Drawing.Size(250, 26)
        LDamagereturn.TabIndex = 5
        LDamagereturn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        DataGridViewTextBoxColumn1.HeaderText = "ID"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.Visible = False
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        DataGridViewTextBoxColumn2.HeaderText = "CID"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn2.Visible = False
        DataGridViewTextBoxColumn2.Width = 113
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        DataGridViewTextBoxColumn3.HeaderText = "PID"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Visible = False
        DataGridViewTextBoxColumn3.Width = 112
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        DataGridViewTextBoxColumn4.HeaderText = "TowardVNO"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn4.Width = 150
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        DataGridViewTextBoxColumn5.HeaderText = "Description"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Width = 250
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle11
        DataGridViewTextBoxColumn6.HeaderText = "Pending Amount"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Width = 150
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle12
        DataGridViewTextBoxColumn7.HeaderText = "Received Amount"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.Width = 150
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.HeaderText = "Status"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Width = 113
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.HeaderText = "ChequeNo"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.Width = 112
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.HeaderText = "BankName"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Width = 113
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewTextBoxColumn11.HeaderText = "CollectionDate"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn11.Width = 112
        ' 
        ' MASTER_BILLCLEAR
        ' 
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        BackColor = System.Drawing.Color.Azure
        ClientSize = New System.Drawing.Size(934, 608)
        Controls.Add(CenterPanel)
        Controls.Add(ToolStripPanel)
        Controls.Add(Panel14)
        Controls.Add(Panel16)
        Controls.Add(Panel15)
        Controls.Add(Panel11)
        Font = New System.Drawing.Font("Californian FB", 11.25F, System.Drawing.FontStyle.Bold)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        KeyPreview = True
        Margin = New System.Windows.Forms.Padding(4)
        MaximizeBox = False
        MinimizeBox = False
        Name = "MASTER_BILLCLEAR"
        RightToLeftLayout = True
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Text = "CASH"
        Panel11.ResumeLayout(False)
        Panel11.PerformLayout()
        Panel15.ResumeLayout(False)
        Panel15.PerformLayout()
        Panel16.ResumeLayout(False)
        Panel16.PerformLayout()
        ToolStripPanel.ResumeLayout(False)
        Panel13.ResumeLayout(False)
        Panel13.PerformLayout()
        Panel9.ResumeLayout(False)
        Panel9.PerformLayout()
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel14.ResumeLayout(False)
        Panel14.PerformLayout()
        CenterPanel.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        CType(PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ContextMenuStrip1.ResumeLayout(False)
        Panel10.ResumeLayout(False)
        Panel10.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        BottomPanel.ResumeLayout(False)
        BottomPanel.PerformLayout()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        FlowLayoutPanel1.ResumeLayout(False)
        Panel4.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        PPaid.ResumeLayout(False)
        PCash.ResumeLayout(False)
        PAccount.ResumeLayout(False)
        PBalance.ResumeLayout(False)
        PDebit.ResumeLayout(False)
        PCredit.ResumeLayout(False)
        Panel12.ResumeLayout(False)
        Panel39.ResumeLayout(False)
        Panel39.PerformLayout()
        Panel17.ResumeLayout(False)
        Panel18.ResumeLayout(False)
        Panel19.ResumeLayout(False)
        Panel20.ResumeLayout(False)
        PP3.ResumeLayout(False)
        PP2.ResumeLayout(False)
        PP1.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
