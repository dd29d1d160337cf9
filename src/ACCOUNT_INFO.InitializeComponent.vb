Partial Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EmailID1Txt = New System.Windows.Forms.TextBox()
        Me.DOBTxt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ShortNameTxt = New renrifen.Tamiltxt()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TPin = New renrifen.Tamiltxt()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Districttxt = New renrifen.Tamiltxt()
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.components = New System.ComponentModel.Container()
        Me.CMsPoints = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTN_Change_PointsID = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.BTNCANCEL = New System.Windows.Forms.Button()
        Me.BTNNEW = New System.Windows.Forms.Button()
        Me.BTNSave = New System.Windows.Forms.Button()
        Me.BTNEDIT = New System.Windows.Forms.Button()
        Me.BTNDELETE = New System.Windows.Forms.Button()
        Me.PartyTypeTxt = New System.Windows.Forms.Button()
        Me.UserTypeTxt = New System.Windows.Forms.Button()
        Me.RPanel = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tdgv = New System.Windows.Forms.DataGridView()
        Me.GParticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BTN_Image = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.EmailID2Txt = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Phone2Txt = New System.Windows.Forms.TextBox()
        Me.BTNPROOF2IMPORT = New System.Windows.Forms.Button()
        Me.BTNPROOF2EXPORT = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.BTNPROOF1IMPORT = New System.Windows.Forms.Button()
        Me.BTNPROOF1EXPORT = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.BTNRESUMEIMPORT = New System.Windows.Forms.Button()
        Me.BTNRESUMEEXPORT = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.DuedaysTxt = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.CommissionTxt = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.PointsIDTxt = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.CreditLimitTxt = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.DebitlimitTxt = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CSTTxt = New System.Windows.Forms.TextBox()
        Me.DrugLicenceNOTxt = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RegisterNOTxt = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TINTxt = New System.Windows.Forms.TextBox()
        Me.LPrefix = New System.Windows.Forms.Label()
        Me.ReligionTxt = New renrifen.Tamiltxt()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CountryTxt = New renrifen.Tamiltxt()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.StateTxt = New renrifen.Tamiltxt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CityTxt = New renrifen.Tamiltxt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Address2Txt = New renrifen.Tamiltxt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Address1Txt = New renrifen.Tamiltxt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Streettxt = New renrifen.Tamiltxt()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Phone1Txt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DescriptionTxt = New renrifen.Tamiltxt()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.FullNameTxt = New renrifen.Tamiltxt()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NameTxt = New renrifen.Tamiltxt()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.DateOfJoinTxt = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.PriceListTxt = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.DiscountTxt = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.DateofreleaveTxt = New System.Windows.Forms.TextBox()
        Me.GroupNameTxt = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TImage = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.BTNPHOTOEXPORT = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Proof1NameTxt = New System.Windows.Forms.Label()
        Me.ResumeNameTxt = New System.Windows.Forms.Label()
        Me.Proof2Nametxt = New System.Windows.Forms.Label()
        Me.IDTxt = New System.Windows.Forms.Button()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.EmployeeIDTxt = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.BasicSalaryTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.CMsPoints.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.RightPanel.SuspendLayout()
        Me.RPanel.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.tdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 230)
        Me.GroupBox1.Text = "Account"
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        '
        'GroupBox10
        '
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(600, 175)
        Me.GroupBox10.Text = "Business and staff"
        Me.GroupBox10.Controls.Add(Me.TableLayoutPanel4)
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(600, 190)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Controls.Add(Me.GroupBox7)
        '
        'GroupBox7
        '
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(250, 190)
        Me.GroupBox7.Text = "Photo"
        Me.GroupBox7.Controls.Add(Me.TableLayoutPanel7)
        '
        'GroupBox2
        '
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "Documents"
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel8)
        '
        'GroupBox3
        '
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 60)
        Me.GroupBox3.Text = ""
        Me.GroupBox3.Visible = False
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel3)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.NameTxt, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupNameTxt, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ShortNameTxt, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FullNameTxt, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DescriptionTxt, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DOBTxt, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Streettxt, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Address1Txt, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Address2Txt, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CityTxt, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Districttxt, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label43, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TPin, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.StateTxt, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CountryTxt, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ReligionTxt, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Phone1Txt, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label59, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Phone2Txt, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.EmailID1Txt, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label63, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.EmailID2Txt, 1, 6)
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Name"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NameTxt
        '
        Me.NameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NameTxt.Name = "NameTxt"
        Me.NameTxt.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Group (Ctrl+G)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupNameTxt
        '
        Me.GroupNameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupNameTxt.Name = "GroupNameTxt"
        Me.GroupNameTxt.TabIndex = 1
        Me.GroupNameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GroupNameTxt.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Short Name"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShortNameTxt
        '
        Me.ShortNameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShortNameTxt.Name = "ShortNameTxt"
        Me.ShortNameTxt.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Full Name"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FullNameTxt
        '
        Me.FullNameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FullNameTxt.Name = "FullNameTxt"
        Me.FullNameTxt.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Description"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionTxt
        '
        Me.DescriptionTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DescriptionTxt.Name = "DescriptionTxt"
        Me.DescriptionTxt.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Date of Birth (F5)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DOBTxt
        '
        Me.DOBTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DOBTxt.Name = "DOBTxt"
        Me.DOBTxt.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Street"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Streettxt
        '
        Me.Streettxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Streettxt.Name = "Streettxt"
        Me.Streettxt.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Address 1"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Address1Txt
        '
        Me.Address1Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Address1Txt.Name = "Address1Txt"
        Me.Address1Txt.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Address 2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Address2Txt
        '
        Me.Address2Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Address2Txt.Name = "Address2Txt"
        Me.Address2Txt.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "City"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CityTxt
        '
        Me.CityTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CityTxt.Name = "CityTxt"
        Me.CityTxt.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "District"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Districttxt
        '
        Me.Districttxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Districttxt.Name = "Districttxt"
        Me.Districttxt.TabIndex = 10
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Pin"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPin
        '
        Me.TPin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPin.Name = "TPin"
        Me.TPin.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "State"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateTxt
        '
        Me.StateTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StateTxt.Name = "StateTxt"
        Me.StateTxt.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Country"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CountryTxt
        '
        Me.CountryTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CountryTxt.Name = "CountryTxt"
        Me.CountryTxt.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Religion"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReligionTxt
        '
        Me.ReligionTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReligionTxt.Name = "ReligionTxt"
        Me.ReligionTxt.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Phone 1"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Phone1Txt
        '
        Me.Phone1Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Phone1Txt.Name = "Phone1Txt"
        Me.Phone1Txt.TabIndex = 15
        '
        'Label59
        '
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "Phone 2"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Phone2Txt
        '
        Me.Phone2Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Phone2Txt.Name = "Phone2Txt"
        Me.Phone2Txt.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Email 1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmailID1Txt
        '
        Me.EmailID1Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailID1Txt.Name = "EmailID1Txt"
        Me.EmailID1Txt.TabIndex = 17
        '
        'Label63
        '
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Email 2"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmailID2Txt
        '
        Me.EmailID2Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailID2Txt.Name = "EmailID2Txt"
        Me.EmailID2Txt.TabIndex = 18
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 6
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DrugLicenceNOTxt, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label23, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.RegisterNOTxt, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LPrefix, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TINTxt, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label25, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CSTTxt, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label85, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.PriceListTxt, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label83, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.DiscountTxt, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label81, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.DebitlimitTxt, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label80, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.CreditLimitTxt, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label78, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.DuedaysTxt, 5, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label79, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.CommissionTxt, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label86, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.PointsIDTxt, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label94, 4, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.EmployeeIDTxt, 5, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label84, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.DateOfJoinTxt, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label82, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.DateofreleaveTxt, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label64, 4, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.BasicSalaryTxt, 5, 4)
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Drug Licence No"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DrugLicenceNOTxt
        '
        Me.DrugLicenceNOTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DrugLicenceNOTxt.Name = "DrugLicenceNOTxt"
        Me.DrugLicenceNOTxt.TabIndex = 19
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Register No"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RegisterNOTxt
        '
        Me.RegisterNOTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RegisterNOTxt.Name = "RegisterNOTxt"
        Me.RegisterNOTxt.TabIndex = 20
        '
        'LPrefix
        '
        Me.LPrefix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPrefix.Name = "LPrefix"
        Me.LPrefix.Text = "TIN"
        Me.LPrefix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TINTxt
        '
        Me.TINTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TINTxt.Name = "TINTxt"
        Me.TINTxt.TabIndex = 21
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "CST"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CSTTxt
        '
        Me.CSTTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CSTTxt.Name = "CSTTxt"
        Me.CSTTxt.TabIndex = 22
        '
        'Label85
        '
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Name = "Label85"
        Me.Label85.Text = "Price List"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PriceListTxt
        '
        Me.PriceListTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PriceListTxt.Name = "PriceListTxt"
        Me.PriceListTxt.TabIndex = 23
        '
        'Label83
        '
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label83.Name = "Label83"
        Me.Label83.Text = "Discount"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DiscountTxt
        '
        Me.DiscountTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscountTxt.Name = "DiscountTxt"
        Me.DiscountTxt.TabIndex = 24
        '
        'Label81
        '
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Name = "Label81"
        Me.Label81.Text = "Debit Limit"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DebitlimitTxt
        '
        Me.DebitlimitTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DebitlimitTxt.Name = "DebitlimitTxt"
        Me.DebitlimitTxt.TabIndex = 25
        '
        'Label80
        '
        Me.Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label80.Name = "Label80"
        Me.Label80.Text = "Credit Limit"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CreditLimitTxt
        '
        Me.CreditLimitTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CreditLimitTxt.Name = "CreditLimitTxt"
        Me.CreditLimitTxt.TabIndex = 26
        '
        'Label78
        '
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Name = "Label78"
        Me.Label78.Text = "Due Days"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DuedaysTxt
        '
        Me.DuedaysTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuedaysTxt.Name = "DuedaysTxt"
        Me.DuedaysTxt.TabIndex = 27
        '
        'Label79
        '
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label79.Name = "Label79"
        Me.Label79.Text = "Commission"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CommissionTxt
        '
        Me.CommissionTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommissionTxt.Name = "CommissionTxt"
        Me.CommissionTxt.TabIndex = 28
        '
        'Label86
        '
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Name = "Label86"
        Me.Label86.Text = "Points ID"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PointsIDTxt
        '
        Me.PointsIDTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PointsIDTxt.Name = "PointsIDTxt"
        Me.PointsIDTxt.TabIndex = 29
        '
        'Label94
        '
        Me.Label94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label94.Name = "Label94"
        Me.Label94.Text = "Employee ID"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmployeeIDTxt
        '
        Me.EmployeeIDTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmployeeIDTxt.Name = "EmployeeIDTxt"
        Me.EmployeeIDTxt.TabIndex = 30
        '
        'Label84
        '
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Name = "Label84"
        Me.Label84.Text = "Date of Join"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateOfJoinTxt
        '
        Me.DateOfJoinTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateOfJoinTxt.Name = "DateOfJoinTxt"
        Me.DateOfJoinTxt.TabIndex = 31
        '
        'Label82
        '
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "Date of Leaving"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateofreleaveTxt
        '
        Me.DateofreleaveTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateofreleaveTxt.Name = "DateofreleaveTxt"
        Me.DateofreleaveTxt.TabIndex = 32
        '
        'Label64
        '
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Basic Salary"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BasicSalaryTxt
        '
        Me.BasicSalaryTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BasicSalaryTxt.Name = "BasicSalaryTxt"
        Me.BasicSalaryTxt.TabIndex = 33
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel7.RowStyles(0) = New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.BTNPHOTOEXPORT, 0, 1)
        '
        'Panel7
        '
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Controls.Add(Me.TImage)
        Me.Panel7.Controls.Add(Me.Label91)
        '
        'Label91
        '
        Me.Label91.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(200, 18)
        Me.Label91.Text = "Click the picture to choose a photo"
        '
        'TImage
        '
        Me.TImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TImage.Name = "TImage"
        Me.TImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TImage.TabStop = False
        Me.TImage.Tag = ""
        '
        'BTNPHOTOEXPORT
        '
        Me.BTNPHOTOEXPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNPHOTOEXPORT.Name = "BTNPHOTOEXPORT"
        Me.BTNPHOTOEXPORT.TabStop = False
        Me.BTNPHOTOEXPORT.Text = "Export photo"
        Me.BTNPHOTOEXPORT.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 4
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label53, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.ResumeNameTxt, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.BTNRESUMEIMPORT, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.BTNRESUMEEXPORT, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label51, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Proof1NameTxt, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.BTNPROOF1IMPORT, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.BTNPROOF1EXPORT, 3, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label50, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Proof2Nametxt, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.BTNPROOF2IMPORT, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.BTNPROOF2EXPORT, 3, 2)
        '
        'Label53
        '
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Resume"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResumeNameTxt
        '
        Me.ResumeNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ResumeNameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResumeNameTxt.Name = "ResumeNameTxt"
        Me.ResumeNameTxt.Tag = ""
        Me.ResumeNameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNRESUMEIMPORT
        '
        Me.BTNRESUMEIMPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNRESUMEIMPORT.Name = "BTNRESUMEIMPORT"
        Me.BTNRESUMEIMPORT.TabStop = False
        Me.BTNRESUMEIMPORT.Text = "Import"
        Me.BTNRESUMEIMPORT.UseVisualStyleBackColor = True
        '
        'BTNRESUMEEXPORT
        '
        Me.BTNRESUMEEXPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNRESUMEEXPORT.Name = "BTNRESUMEEXPORT"
        Me.BTNRESUMEEXPORT.TabStop = False
        Me.BTNRESUMEEXPORT.Text = "Export"
        Me.BTNRESUMEEXPORT.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Proof 1"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Proof1NameTxt
        '
        Me.Proof1NameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Proof1NameTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Proof1NameTxt.Name = "Proof1NameTxt"
        Me.Proof1NameTxt.Tag = ""
        Me.Proof1NameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNPROOF1IMPORT
        '
        Me.BTNPROOF1IMPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNPROOF1IMPORT.Name = "BTNPROOF1IMPORT"
        Me.BTNPROOF1IMPORT.TabStop = False
        Me.BTNPROOF1IMPORT.Text = "Import"
        Me.BTNPROOF1IMPORT.UseVisualStyleBackColor = True
        '
        'BTNPROOF1EXPORT
        '
        Me.BTNPROOF1EXPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNPROOF1EXPORT.Name = "BTNPROOF1EXPORT"
        Me.BTNPROOF1EXPORT.TabStop = False
        Me.BTNPROOF1EXPORT.Text = "Export"
        Me.BTNPROOF1EXPORT.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Proof 2"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Proof2Nametxt
        '
        Me.Proof2Nametxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Proof2Nametxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Proof2Nametxt.Name = "Proof2Nametxt"
        Me.Proof2Nametxt.Tag = ""
        Me.Proof2Nametxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNPROOF2IMPORT
        '
        Me.BTNPROOF2IMPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNPROOF2IMPORT.Name = "BTNPROOF2IMPORT"
        Me.BTNPROOF2IMPORT.TabStop = False
        Me.BTNPROOF2IMPORT.Text = "Import"
        Me.BTNPROOF2IMPORT.UseVisualStyleBackColor = True
        '
        'BTNPROOF2EXPORT
        '
        Me.BTNPROOF2EXPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNPROOF2EXPORT.Name = "BTNPROOF2EXPORT"
        Me.BTNPROOF2EXPORT.TabStop = False
        Me.BTNPROOF2EXPORT.Text = "Export"
        Me.BTNPROOF2EXPORT.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 8
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ComboBox1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ComboBox2, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Button1, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BTN_Image, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label95, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel21, 7, 0)
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Label2"
        '
        'ComboBox2
        '
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        '
        'BTN_Image
        '
        Me.BTN_Image.Name = "BTN_Image"
        Me.BTN_Image.Text = "Image"
        '
        'Label95
        '
        Me.Label95.Name = "Label95"
        Me.Label95.Text = "Label95"
        '
        'Panel21
        '
        Me.Panel21.Name = "Panel21"
        '
        'RightPanel
        '
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(150, 600)
        Me.RightPanel.Controls.Add(Me.TableLayoutPanel2)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 12
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label90, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.IDTxt, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label92, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.PartyTypeTxt, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.UserTypeTxt, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNNEW, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNEDIT, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNSave, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNDELETE, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.BTNCANCEL, 0, 10)
        '
        'Label90
        '
        Me.Label90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "ID"
        '
        'IDTxt
        '
        Me.IDTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IDTxt.Name = "IDTxt"
        Me.IDTxt.TabStop = False
        Me.IDTxt.UseVisualStyleBackColor = True
        Me.IDTxt.Text = "0"
        '
        'Label92
        '
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label92.Name = "Label92"
        Me.Label92.Text = "Party Type"
        '
        'PartyTypeTxt
        '
        Me.PartyTypeTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PartyTypeTxt.Name = "PartyTypeTxt"
        Me.PartyTypeTxt.TabStop = False
        Me.PartyTypeTxt.UseVisualStyleBackColor = True
        Me.PartyTypeTxt.Text = ""
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "User Type"
        '
        'UserTypeTxt
        '
        Me.UserTypeTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserTypeTxt.Name = "UserTypeTxt"
        Me.UserTypeTxt.TabStop = False
        Me.UserTypeTxt.UseVisualStyleBackColor = True
        Me.UserTypeTxt.Text = ""
        '
        'BTNNEW
        '
        Me.BTNNEW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNNEW.Name = "BTNNEW"
        Me.BTNNEW.TabStop = False
        Me.BTNNEW.UseVisualStyleBackColor = True
        Me.BTNNEW.Text = "New (Ctrl+N)"
        '
        'BTNEDIT
        '
        Me.BTNEDIT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNEDIT.Name = "BTNEDIT"
        Me.BTNEDIT.TabStop = False
        Me.BTNEDIT.UseVisualStyleBackColor = True
        Me.BTNEDIT.Text = "Edit (Ctrl+E)"
        '
        'BTNSave
        '
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.TabStop = False
        Me.BTNSave.UseVisualStyleBackColor = True
        Me.BTNSave.Text = "Save (Ctrl+S)"
        '
        'BTNDELETE
        '
        Me.BTNDELETE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.TabStop = False
        Me.BTNDELETE.UseVisualStyleBackColor = True
        Me.BTNDELETE.Text = "Delete (Ctrl+D)"
        '
        'BTNCANCEL
        '
        Me.BTNCANCEL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNCANCEL.Name = "BTNCANCEL"
        Me.BTNCANCEL.TabStop = False
        Me.BTNCANCEL.UseVisualStyleBackColor = True
        Me.BTNCANCEL.Text = "Cancel"
        '
        'RPanel
        '
        Me.RPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RPanel.Name = "RPanel"
        Me.RPanel.Size = New System.Drawing.Size(800, 120)
        Me.RPanel.Controls.Add(Me.tdgv)
        '
        'tdgv
        '
        Me.tdgv.AllowUserToAddRows = False
        Me.tdgv.AllowUserToDeleteRows = False
        Me.tdgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GParticular, Me.GBalance})
        Me.tdgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tdgv.Name = "tdgv"
        Me.tdgv.ReadOnly = True
        Me.tdgv.RowHeadersVisible = False
        Me.tdgv.TabStop = False
        '
        'GParticular
        '
        Me.GParticular.HeaderText = "Particular"
        Me.GParticular.Name = "GParticular"
        Me.GParticular.ReadOnly = True
        '
        'GBalance
        '
        Me.GBalance.HeaderText = "Balance"
        Me.GBalance.Name = "GBalance"
        Me.GBalance.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'CMsPoints
        '
        Me.CMsPoints.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_Change_PointsID})
        Me.CMsPoints.Name = "CMsPoints"
        Me.CMsPoints.Size = New System.Drawing.Size(180, 26)
        '
        'BTN_Change_PointsID
        '
        Me.BTN_Change_PointsID.Name = "BTN_Change_PointsID"
        Me.BTN_Change_PointsID.Size = New System.Drawing.Size(179, 22)
        Me.BTN_Change_PointsID.Text = "Change Points ID"
        '
        'ACCOUNT_INFO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 740)
        Me.ContextMenuStrip = Me.CMsPoints
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RPanel)
        Me.Controls.Add(Me.RightPanel)
        Me.KeyPreview = True
        Me.Name = "ACCOUNT_INFO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ACCOUNT INFO"
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.tdgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.RPanel.ResumeLayout(False)
        Me.RightPanel.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.CMsPoints.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
