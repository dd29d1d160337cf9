Partial Class frmReservationform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.LBookingVNo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LStatus = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.VNo = New System.Windows.Forms.Label
        Me.BODYPANEL = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.PRemarks = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.FormPNL = New System.Windows.Forms.Panel
        Me.subPNL = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.PChild = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.PAdult = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.LBookNo = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LBookingType = New System.Windows.Forms.Label
        Me.BTNBookType = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LBookingReferrence = New System.Windows.Forms.Label
        Me.BTNBookRef = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Plantxt = New System.Windows.Forms.Label
        Me.BTN_Plan = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.PStaff = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.PCheckoutDate = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.LGraceHrs = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.PActualoutDate = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.PCheckInDate = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.PPlace = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LFullName = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.PPhone = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.PGender = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.PAge = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TImage = New System.Windows.Forms.PictureBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.PName = New System.Windows.Forms.Label
        Me.BTNSearchpatient = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.PMembers = New System.Windows.Forms.CheckedListBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.HDGV = New System.Windows.Forms.DataGridView
        Me.HBVNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HVNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HArivaldate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HDays = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNIncludeBoth = New System.Windows.Forms.ToolStripMenuItem
        Me.BTNBasicRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.BTN_Delete_ROOM = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeOringinalRoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.BTN_UPDATE = New System.Windows.Forms.Button
        Me.BTN_Print = New System.Windows.Forms.Button
        Me.BTNCancel = New System.Windows.Forms.Button
        Me.BTNSave = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.RGrid = New System.Windows.Forms.DataGridView
        Me.RoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RoomQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TDays = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExPer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExpRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Disc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gross = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GstAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RM_Delete_BTN = New System.Windows.Forms.DataGridViewButtonColumn
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.EGrid = New System.Windows.Forms.DataGridView
        Me.esno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.etime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ERoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eparticular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Receipt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BTN_Expenses = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.RDGV = New System.Windows.Forms.DataGridView
        Me.RBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RParticular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.RTGrid = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RTRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RTParticular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RTReceipt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SettlementType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PaymentMode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CardType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BankName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RDelete_BTN = New System.Windows.Forms.DataGridViewButtonColumn
        Me.BTN_AddReceipt = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.SGrid = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SRoomQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SParticular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.LBalanceType = New System.Windows.Forms.Label
        Me.LBalance = New System.Windows.Forms.Label
        Me.LComission = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.LOnlineCost = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.LCash = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.LCard = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.LAdvance = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.LCredit = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.LNetamount = New System.Windows.Forms.Label
        Me.LShiftingVNo = New System.Windows.Forms.Label
        Me.L_Shift_VNo = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.LShiftpayment = New System.Windows.Forms.Label
        Me.LStayedHours = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.LExtraPerson = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.LAmount = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.LAllowedPerson = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.LExpense = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.BTN_GST_Bill_Issued = New System.Windows.Forms.CheckBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.LRestaurent = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel
        Me.Label23 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.PFullName = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NoEnterColumn1 = New renrifen.NoEnterColumn
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.BODYPANEL.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.FormPNL.SuspendLayout()
        Me.subPNL.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.HDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.RGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.EGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.RDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.RTGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.SGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel37.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.6!))
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(91, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(106, 22)
        Me.TextBox1.TabIndex = 22
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(107, 22)
        Me.TextBox2.TabIndex = 21
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(200, 100)
        Me.Panel17.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 100)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "F_Qty"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(71, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(121, 22)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 15)
        Me.Label12.TabIndex = 56
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, -2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1053, 5)
        Me.Panel9.TabIndex = 340
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MintCream
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 682)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1055, 5)
        Me.Panel3.TabIndex = 44
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.LBookingVNo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LStatus)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.VNo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1055, 30)
        Me.Panel1.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LimeGreen
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(608, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 30)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Edit Customer"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.LimeGreen
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label50.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(719, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 30)
        Me.Label50.TabIndex = 61
        Me.Label50.Text = "Booking No:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBookingVNo
        '
        Me.LBookingVNo.BackColor = System.Drawing.Color.Green
        Me.LBookingVNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBookingVNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LBookingVNo.ForeColor = System.Drawing.Color.White
        Me.LBookingVNo.Location = New System.Drawing.Point(793, 0)
        Me.LBookingVNo.Name = "LBookingVNo"
        Me.LBookingVNo.Size = New System.Drawing.Size(75, 30)
        Me.LBookingVNo.TabIndex = 60
        Me.LBookingVNo.Text = "NO"
        Me.LBookingVNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Green
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(195, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(451, 30)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "HOTEL RESERVE PARTICULARS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LStatus
        '
        Me.LStatus.BackColor = System.Drawing.Color.LimeGreen
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.LStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LStatus.ForeColor = System.Drawing.Color.White
        Me.LStatus.Location = New System.Drawing.Point(61, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(134, 30)
        Me.LStatus.TabIndex = 58
        Me.LStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Green
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 30)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Status"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LimeGreen
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(868, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 30)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Invoice No"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VNo
        '
        Me.VNo.BackColor = System.Drawing.Color.Green
        Me.VNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.VNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VNo.ForeColor = System.Drawing.Color.White
        Me.VNo.Location = New System.Drawing.Point(933, 0)
        Me.VNo.Name = "VNo"
        Me.VNo.Size = New System.Drawing.Size(122, 30)
        Me.VNo.TabIndex = 54
        Me.VNo.Text = "NO"
        Me.VNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BODYPANEL
        '
        Me.BODYPANEL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BODYPANEL.BackColor = System.Drawing.Color.Transparent
        Me.BODYPANEL.Controls.Add(Me.TabControl1)
        Me.BODYPANEL.Controls.Add(Me.Panel20)
        Me.BODYPANEL.Controls.Add(Me.Panel16)
        Me.BODYPANEL.Controls.Add(Me.Panel2)
        Me.BODYPANEL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BODYPANEL.Location = New System.Drawing.Point(0, 30)
        Me.BODYPANEL.Name = "BODYPANEL"
        Me.BODYPANEL.Size = New System.Drawing.Size(1055, 652)
        Me.BODYPANEL.TabIndex = 46
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(606, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(449, 621)
        Me.TabControl1.TabIndex = 92
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel15)
        Me.TabPage1.Controls.Add(Me.FormPNL)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(441, 595)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.PRemarks)
        Me.Panel15.Controls.Add(Me.Label5)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 453)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(435, 53)
        Me.Panel15.TabIndex = 93
        '
        'PRemarks
        '
        Me.PRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PRemarks.Location = New System.Drawing.Point(108, 0)
        Me.PRemarks.Multiline = True
        Me.PRemarks.Name = "PRemarks"
        Me.PRemarks.Size = New System.Drawing.Size(327, 53)
        Me.PRemarks.TabIndex = 69
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGreen
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 53)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "Remarks"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormPNL
        '
        Me.FormPNL.Controls.Add(Me.subPNL)
        Me.FormPNL.Dock = System.Windows.Forms.DockStyle.Top
        Me.FormPNL.Location = New System.Drawing.Point(3, 3)
        Me.FormPNL.Name = "FormPNL"
        Me.FormPNL.Size = New System.Drawing.Size(435, 450)
        Me.FormPNL.TabIndex = 2
        '
        'subPNL
        '
        Me.subPNL.BackColor = System.Drawing.Color.White
        Me.subPNL.Controls.Add(Me.Panel10)
        Me.subPNL.Controls.Add(Me.Panel8)
        Me.subPNL.Controls.Add(Me.Panel5)
        Me.subPNL.Controls.Add(Me.Panel7)
        Me.subPNL.Controls.Add(Me.Panel41)
        Me.subPNL.Controls.Add(Me.Panel34)
        Me.subPNL.Controls.Add(Me.Panel36)
        Me.subPNL.Controls.Add(Me.Panel42)
        Me.subPNL.Controls.Add(Me.Panel35)
        Me.subPNL.Controls.Add(Me.Panel33)
        Me.subPNL.Controls.Add(Me.Panel30)
        Me.subPNL.Controls.Add(Me.Panel21)
        Me.subPNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.subPNL.Location = New System.Drawing.Point(0, 0)
        Me.subPNL.Name = "subPNL"
        Me.subPNL.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.subPNL.Size = New System.Drawing.Size(435, 450)
        Me.subPNL.TabIndex = 30
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PChild)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.PAdult)
        Me.Panel10.Controls.Add(Me.Label43)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(5, 421)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(430, 29)
        Me.Panel10.TabIndex = 104
        '
        'PChild
        '
        Me.PChild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PChild.Location = New System.Drawing.Point(281, 0)
        Me.PChild.Name = "PChild"
        Me.PChild.Size = New System.Drawing.Size(149, 29)
        Me.PChild.TabIndex = 76
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightGreen
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(247, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 29)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "Child"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PAdult
        '
        Me.PAdult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PAdult.Dock = System.Windows.Forms.DockStyle.Left
        Me.PAdult.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PAdult.Location = New System.Drawing.Point(103, 0)
        Me.PAdult.Name = "PAdult"
        Me.PAdult.Size = New System.Drawing.Size(144, 29)
        Me.PAdult.TabIndex = 71
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.LightGreen
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label43.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(0, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(103, 29)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Adult"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LBookNo)
        Me.Panel8.Controls.Add(Me.Label42)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(5, 391)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(430, 30)
        Me.Panel8.TabIndex = 103
        '
        'LBookNo
        '
        Me.LBookNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBookNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBookNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBookNo.Location = New System.Drawing.Point(103, 0)
        Me.LBookNo.Name = "LBookNo"
        Me.LBookNo.Size = New System.Drawing.Size(327, 29)
        Me.LBookNo.TabIndex = 71
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.LightGreen
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label42.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(103, 30)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Booking No"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LBookingType)
        Me.Panel5.Controls.Add(Me.BTNBookType)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 361)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(430, 30)
        Me.Panel5.TabIndex = 102
        '
        'LBookingType
        '
        Me.LBookingType.BackColor = System.Drawing.Color.Transparent
        Me.LBookingType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBookingType.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBookingType.ForeColor = System.Drawing.Color.Green
        Me.LBookingType.Location = New System.Drawing.Point(103, 0)
        Me.LBookingType.Name = "LBookingType"
        Me.LBookingType.Size = New System.Drawing.Size(216, 30)
        Me.LBookingType.TabIndex = 57
        Me.LBookingType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNBookType
        '
        Me.BTNBookType.BackColor = System.Drawing.Color.LimeGreen
        Me.BTNBookType.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBookType.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBookType.ForeColor = System.Drawing.Color.White
        Me.BTNBookType.Location = New System.Drawing.Point(319, 0)
        Me.BTNBookType.Name = "BTNBookType"
        Me.BTNBookType.Size = New System.Drawing.Size(111, 30)
        Me.BTNBookType.TabIndex = 56
        Me.BTNBookType.Text = "Search"
        Me.BTNBookType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightGreen
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 30)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Booking Type"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.LBookingReferrence)
        Me.Panel7.Controls.Add(Me.BTNBookRef)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(5, 331)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(430, 30)
        Me.Panel7.TabIndex = 101
        '
        'LBookingReferrence
        '
        Me.LBookingReferrence.BackColor = System.Drawing.Color.Transparent
        Me.LBookingReferrence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBookingReferrence.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBookingReferrence.ForeColor = System.Drawing.Color.Green
        Me.LBookingReferrence.Location = New System.Drawing.Point(103, 0)
        Me.LBookingReferrence.Name = "LBookingReferrence"
        Me.LBookingReferrence.Size = New System.Drawing.Size(216, 30)
        Me.LBookingReferrence.TabIndex = 57
        Me.LBookingReferrence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNBookRef
        '
        Me.BTNBookRef.BackColor = System.Drawing.Color.LimeGreen
        Me.BTNBookRef.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBookRef.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBookRef.ForeColor = System.Drawing.Color.White
        Me.BTNBookRef.Location = New System.Drawing.Point(319, 0)
        Me.BTNBookRef.Name = "BTNBookRef"
        Me.BTNBookRef.Size = New System.Drawing.Size(111, 30)
        Me.BTNBookRef.TabIndex = 56
        Me.BTNBookRef.Text = "Search"
        Me.BTNBookRef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightGreen
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 30)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Booking Ref"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Plantxt)
        Me.Panel41.Controls.Add(Me.BTN_Plan)
        Me.Panel41.Controls.Add(Me.Label52)
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel41.Location = New System.Drawing.Point(5, 300)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(430, 31)
        Me.Panel41.TabIndex = 100
        '
        'Plantxt
        '
        Me.Plantxt.BackColor = System.Drawing.Color.Transparent
        Me.Plantxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Plantxt.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Plantxt.ForeColor = System.Drawing.Color.Green
        Me.Plantxt.Location = New System.Drawing.Point(103, 0)
        Me.Plantxt.Name = "Plantxt"
        Me.Plantxt.Size = New System.Drawing.Size(216, 31)
        Me.Plantxt.TabIndex = 57
        Me.Plantxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Plan
        '
        Me.BTN_Plan.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_Plan.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Plan.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Plan.ForeColor = System.Drawing.Color.White
        Me.BTN_Plan.Location = New System.Drawing.Point(319, 0)
        Me.BTN_Plan.Name = "BTN_Plan"
        Me.BTN_Plan.Size = New System.Drawing.Size(111, 31)
        Me.BTN_Plan.TabIndex = 56
        Me.BTN_Plan.Text = "Search"
        Me.BTN_Plan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.LightGreen
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(103, 31)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "Plan"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.PStaff)
        Me.Panel34.Controls.Add(Me.Label30)
        Me.Panel34.Controls.Add(Me.Label39)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(5, 270)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(430, 30)
        Me.Panel34.TabIndex = 99
        '
        'PStaff
        '
        Me.PStaff.BackColor = System.Drawing.Color.Transparent
        Me.PStaff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PStaff.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PStaff.ForeColor = System.Drawing.Color.Green
        Me.PStaff.Location = New System.Drawing.Point(103, 0)
        Me.PStaff.Name = "PStaff"
        Me.PStaff.Size = New System.Drawing.Size(216, 30)
        Me.PStaff.TabIndex = 54
        Me.PStaff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.LimeGreen
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(319, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(111, 30)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Search"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.LightGreen
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label39.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
