Partial Public Class frmReservationform

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Panel18.Size = New System.Drawing.Size(200, 100)
        Panel18.TabIndex = 0
        TableLayoutPanel18.ColumnCount = 2
        TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel18.Controls.Add(Label25, 0, 0)
        TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel18.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel18.Name = "TableLayoutPanel18"
        TableLayoutPanel18.RowCount = 1
        TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel18.Size = New System.Drawing.Size(200, 100)
        TableLayoutPanel18.TabIndex = 0

        Label25.BackColor = System.Drawing.Color.Transparent
        Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Label25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.Green
        Label25.Location = New System.Drawing.Point(3, 0)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(74, 100)
        Label25.TabIndex = 52
        Label25.Text = "Appointment Time"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        TextBox5.Location = New System.Drawing.Point(109, 3)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New System.Drawing.Size(151, 20)
        TextBox5.TabIndex = 53

        Panel23.Location = New System.Drawing.Point(0, 0)
        Panel23.Name = "Panel23"
        Panel23.Size = New System.Drawing.Size(200, 100)
        Panel23.TabIndex = 0
        TableLayoutPanel22.ColumnCount = 5
        TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.84084!))
        TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.41141!))
        TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.66366!))
        TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.36036!))
        TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.42342!))
        TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel22.Controls.Add(TextBox7, 4, 0)
        TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel22.Name = "TableLayoutPanel22"
        TableLayoutPanel22.RowCount = 1
        TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel22.Size = New System.Drawing.Size(200, 100)
        TableLayoutPanel22.TabIndex = 0
        'TextBox7
        TextBox7.Dock = System.Windows.Forms.DockStyle.Left
        TextBox7.Location = New System.Drawing.Point(153, 3)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New System.Drawing.Size(44, 20)
        TextBox7.TabIndex = 66
        'Label15
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Label15.ForeColor = System.Drawing.Color.Green
        Label15.Location = New System.Drawing.Point(442, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(63, 26)
        Label15.TabIndex = 65
        Label15.Text = "Weight"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel24
        Panel24.Location = New System.Drawing.Point(0, 37)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(200, 100)
        Panel24.TabIndex = 0
        'TableLayoutPanel23
        TableLayoutPanel23.ColumnCount = 5
        TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.84084!))
        TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.41141!))
        TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.66366!))
        TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.36036!))
        TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.42342!))
        TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel23.Controls.Add(TextBox6, 4, 0)
        TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel23.Name = "TableLayoutPanel23"
        TableLayoutPanel23.RowCount = 1
        TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel23.Size = New System.Drawing.Size(200, 100)
        TableLayoutPanel23.TabIndex = 0
        'TextBox6
        TextBox6.Dock = System.Windows.Forms.DockStyle.Left
        TextBox6.Location = New System.Drawing.Point(153, 3)
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New System.Drawing.Size(44, 20)
        TextBox6.TabIndex = 66
        'Label7
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Label7.ForeColor = System.Drawing.Color.Green
        Label7.Location = New System.Drawing.Point(133, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(63, 26)
        Label7.TabIndex = 65
        Label7.Text = "Weight"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TableLayoutPanel7.ColumnCount = 2
        TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.32333!))
        TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.67667!))
        TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel7.Controls.Add(PFullName, 0, 0)
        TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel7.Name = "TableLayoutPanel7"
        TableLayoutPanel7.RowCount = 1
        TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel7.Size = New System.Drawing.Size(200, 100)
        TableLayoutPanel7.TabIndex = 0
        'PFullName
        PFullName.BackColor = System.Drawing.Color.Transparent
        PFullName.Dock = System.Windows.Forms.DockStyle.Left
        PFullName.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PFullName.ForeColor = System.Drawing.Color.Green
        PFullName.Location = New System.Drawing.Point(3, 0)
        PFullName.Name = "PFullName"
        PFullName.Size = New System.Drawing.Size(34, 100)
        PFullName.TabIndex = 3
        PFullName.Text = "Full Name"
        PFullName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Label8.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Green
        Label8.Location = New System.Drawing.Point(3, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(82, 26)
        Label8.TabIndex = 2
        Label8.Text = "Full Name"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle66
        DataGridViewTextBoxColumn1.FillWeight = 8.0!
        DataGridViewTextBoxColumn1.HeaderText = "ID"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Visible = False
        DataGridViewTextBoxColumn1.Width = 39
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle43
        DataGridViewTextBoxColumn2.FillWeight = 12.0!
        DataGridViewTextBoxColumn2.HeaderText = "Com"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn2.Visible = False
        DataGridViewTextBoxColumn2.Width = 70
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle44
        DataGridViewTextBoxColumn3.FillWeight = 30.0!
        DataGridViewTextBoxColumn3.HeaderText = "Product"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Width = 128
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle45
        DataGridViewTextBoxColumn4.FillWeight = 20.0!
        DataGridViewTextBoxColumn4.HeaderText = "Package"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 55
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle23
        DataGridViewTextBoxColumn5.FillWeight = 20.0!
        DataGridViewTextBoxColumn5.HeaderText = "Discount"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Visible = False
        DataGridViewTextBoxColumn5.Width = 53
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle46
        DataGridViewTextBoxColumn6.FillWeight = 15.0!
        DataGridViewTextBoxColumn6.HeaderText = "Batch"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Visible = False
        DataGridViewTextBoxColumn6.Width = 60
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle47
        DataGridViewTextBoxColumn7.FillWeight = 35.0!
        DataGridViewTextBoxColumn7.HeaderText = "Expiry"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Width = 47
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle48
        DataGridViewTextBoxColumn8.FillWeight = 25.0!
        DataGridViewTextBoxColumn8.HeaderText = "MRP"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Width = 60
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle49
        DataGridViewTextBoxColumn9.FillWeight = 25.0!
        DataGridViewTextBoxColumn9.HeaderText = "Rate"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.Visible = False
        DataGridViewTextBoxColumn9.Width = 60
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle50
        DataGridViewTextBoxColumn10.FillWeight = 15.0!
        DataGridViewTextBoxColumn10.HeaderText = "Qty"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Visible = False
        DataGridViewTextBoxColumn10.Width = 50
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle51
        DataGridViewTextBoxColumn11.FillWeight = 15.0!
        DataGridViewTextBoxColumn11.HeaderText = "Free"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        DataGridViewTextBoxColumn11.Visible = False
        DataGridViewTextBoxColumn11.Width = 40
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle52
        DataGridViewTextBoxColumn12.FillWeight = 50.0!
        DataGridViewTextBoxColumn12.HeaderText = "Tax"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Visible = False
        DataGridViewTextBoxColumn12.Width = 45
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle53
        DataGridViewTextBoxColumn13.FillWeight = 35.0!
        DataGridViewTextBoxColumn13.HeaderText = "NetAmount"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn13.Visible = False
        DataGridViewTextBoxColumn13.Width = 75
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle54
        DataGridViewTextBoxColumn14.FillWeight = 35.0!
        DataGridViewTextBoxColumn14.HeaderText = "NetAmount"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn14.Visible = False
        DataGridViewTextBoxColumn14.Width = 120
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle55
        DataGridViewTextBoxColumn15.FillWeight = 35.0!
        DataGridViewTextBoxColumn15.HeaderText = "NetAmount"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        DataGridViewTextBoxColumn15.Width = 120
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle56
        DataGridViewTextBoxColumn16.FillWeight = 10.0!
        DataGridViewTextBoxColumn16.HeaderText = "NETAMOUNT"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        DataGridViewTextBoxColumn16.Visible = False
        DataGridViewTextBoxColumn16.Width = 120
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle57
        DataGridViewTextBoxColumn17.FillWeight = 20.0!
        DataGridViewTextBoxColumn17.HeaderText = "Received Amount"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        DataGridViewTextBoxColumn17.Visible = False
        DataGridViewTextBoxColumn17.Width = 150
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle58
        DataGridViewTextBoxColumn18.FillWeight = 15.0!
        DataGridViewTextBoxColumn18.HeaderText = "Status"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.ReadOnly = True
        DataGridViewTextBoxColumn18.Visible = False
        DataGridViewTextBoxColumn18.Width = 113
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle59
        DataGridViewTextBoxColumn19.FillWeight = 15.0!
        DataGridViewTextBoxColumn19.HeaderText = "ChequeNo"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        DataGridViewTextBoxColumn19.Visible = False
        DataGridViewTextBoxColumn19.Width = 112
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle60
        DataGridViewTextBoxColumn20.FillWeight = 20.0!
        DataGridViewTextBoxColumn20.HeaderText = "BankName"
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.ReadOnly = True
        DataGridViewTextBoxColumn20.Visible = False
        DataGridViewTextBoxColumn20.Width = 113
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle61
        DataGridViewTextBoxColumn21.FillWeight = 20.0!
        DataGridViewTextBoxColumn21.HeaderText = "Pending Amount"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.ReadOnly = True
        DataGridViewTextBoxColumn21.Visible = False
        DataGridViewTextBoxColumn21.Width = 150
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle62
        DataGridViewTextBoxColumn22.FillWeight = 50.0!
        DataGridViewTextBoxColumn22.HeaderText = "Description"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.ReadOnly = True
        DataGridViewTextBoxColumn22.Width = 250
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle63
        DataGridViewTextBoxColumn23.FillWeight = 20.0!
        DataGridViewTextBoxColumn23.HeaderText = "TowardVNO"
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.ReadOnly = True
        DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn23.Visible = False
        DataGridViewTextBoxColumn23.Width = 150
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle64
        DataGridViewTextBoxColumn24.FillWeight = 15.0!
        DataGridViewTextBoxColumn24.HeaderText = "ID"
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.ReadOnly = True
        DataGridViewTextBoxColumn24.Visible = False
        DataGridViewTextBoxColumn24.Width = 70
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle65
        DataGridViewTextBoxColumn25.FillWeight = 15.0!
        DataGridViewTextBoxColumn25.HeaderText = "CID"
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.ReadOnly = True
        DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn25.Visible = False
        DataGridViewTextBoxColumn25.Width = 113
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle67
        DataGridViewTextBoxColumn26.FillWeight = 15.0!
        DataGridViewTextBoxColumn26.HeaderText = "PID"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.ReadOnly = True
        DataGridViewTextBoxColumn26.Visible = False
        DataGridViewTextBoxColumn26.Width = 112
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle68
        DataGridViewTextBoxColumn27.FillWeight = 15.0!
        DataGridViewTextBoxColumn27.HeaderText = "CollectionDate"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn27.Visible = False
        DataGridViewTextBoxColumn27.Width = 112
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle69
        DataGridViewTextBoxColumn28.FillWeight = 15.0!
        DataGridViewTextBoxColumn28.HeaderText = "SNo"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn28.Visible = False
        DataGridViewTextBoxColumn28.Width = 87
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle70
        DataGridViewTextBoxColumn31.FillWeight = 20.0!
        DataGridViewTextBoxColumn31.HeaderText = "Receipt"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.ReadOnly = True
        DataGridViewTextBoxColumn31.Visible = False
        DataGridViewTextBoxColumn31.Width = 140
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle71
        DataGridViewTextBoxColumn34.FillWeight = 15.0!
        DataGridViewTextBoxColumn34.HeaderText = "SNo"
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        DataGridViewTextBoxColumn34.ReadOnly = True
        DataGridViewTextBoxColumn34.Visible = False
        DataGridViewTextBoxColumn34.Width = 334
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle72
        DataGridViewTextBoxColumn35.FillWeight = 10.0!
        DataGridViewTextBoxColumn35.HeaderText = "VNo"
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.ReadOnly = True
        DataGridViewTextBoxColumn35.Visible = False
        DataGridViewTextBoxColumn35.Width = 43
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle75
        DataGridViewTextBoxColumn36.FillWeight = 20.0!
        DataGridViewTextBoxColumn36.HeaderText = "RoomNo"
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.ReadOnly = True
        DataGridViewTextBoxColumn36.Visible = False
        DataGridViewTextBoxColumn36.Width = 85
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle76
        DataGridViewTextBoxColumn38.FillWeight = 50.0!
        DataGridViewTextBoxColumn38.HeaderText = "Particular"
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.ReadOnly = True
        DataGridViewTextBoxColumn38.Visible = False
        DataGridViewTextBoxColumn38.Width = 213
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle77
        DataGridViewTextBoxColumn39.FillWeight = 20.0!
        DataGridViewTextBoxColumn39.HeaderText = "Amount"
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        DataGridViewTextBoxColumn39.Visible = False
        DataGridViewTextBoxColumn39.Width = 86
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle78
        DataGridViewTextBoxColumn40.FillWeight = 15.0!
        DataGridViewTextBoxColumn40.HeaderText = "SNo"
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        DataGridViewTextBoxColumn40.ReadOnly = True
        DataGridViewTextBoxColumn40.Visible = False
        DataGridViewTextBoxColumn40.Width = 134
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle79
        DataGridViewTextBoxColumn41.FillWeight = 10.0!
        DataGridViewTextBoxColumn41.HeaderText = "VNo"
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.ReadOnly = True
        DataGridViewTextBoxColumn41.Visible = False
        DataGridViewTextBoxColumn41.Width = 52
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle80
        DataGridViewTextBoxColumn42.FillWeight = 20.0!
        DataGridViewTextBoxColumn42.HeaderText = "RoomNo"
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.ReadOnly = True
        DataGridViewTextBoxColumn42.Visible = False
        DataGridViewTextBoxColumn42.Width = 105
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle81
        DataGridViewTextBoxColumn43.FillWeight = 15.0!
        DataGridViewTextBoxColumn43.HeaderText = "RoomQty"
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        DataGridViewTextBoxColumn43.ReadOnly = True
        DataGridViewTextBoxColumn43.Visible = False
        DataGridViewTextBoxColumn43.Width = 79
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle82
        DataGridViewTextBoxColumn44.FillWeight = 50.0!
        DataGridViewTextBoxColumn44.HeaderText = "Particular"
        DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        DataGridViewTextBoxColumn44.ReadOnly = True
        DataGridViewTextBoxColumn44.Width = 261
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle83
        DataGridViewTextBoxColumn45.FillWeight = 20.0!
        DataGridViewTextBoxColumn45.HeaderText = "Amount"
        DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        DataGridViewTextBoxColumn45.ReadOnly = True
        DataGridViewTextBoxColumn45.Width = 105
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle84
        DataGridViewTextBoxColumn46.FillWeight = 20.0!
        DataGridViewTextBoxColumn46.HeaderText = "Amount"
        DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        DataGridViewTextBoxColumn46.ReadOnly = True
        DataGridViewTextBoxColumn46.Width = 115
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle86
        DataGridViewTextBoxColumn47.FillWeight = 20.0!
        DataGridViewTextBoxColumn47.HeaderText = "Amount"
        DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        DataGridViewTextBoxColumn47.ReadOnly = True
        DataGridViewTextBoxColumn47.Width = 115
        RTime.FillWeight = 20.0!
        RTime.HeaderText = "Time"
        RTime.Name = "RTime"
        RTime.ReadOnly = True
        RTime.Visible = False
        NoEnterColumn1.HeaderText = "Product"
        NoEnterColumn1.Name = "NoEnterColumn1"
        NoEnterColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        NoEnterColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        NoEnterColumn1.Width = 160

        'frmReservationform
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1055, 687)
        Me.Controls.Add(Me.BODYPANEL)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReservationform"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.BODYPANEL.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.FormPNL.ResumeLayout(False)
        Me.subPNL.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        CType(Me.HDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.RGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.EGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.RDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.RTGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.SGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel37.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
