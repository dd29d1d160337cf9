Partial Class frmReservationform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RDGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle66
        Me.RDGV.RowHeadersVisible = False
        Me.RDGV.RowTemplate.Height = 30
        Me.RDGV.Size = New System.Drawing.Size(592, 362)
        Me.RDGV.TabIndex = 26
        '
        'RBillNo
        '
        Me.RBillNo.FillWeight = 15.0!
        Me.RBillNo.HeaderText = "BillNo"
        Me.RBillNo.Name = "RBillNo"
        Me.RBillNo.ReadOnly = True
        '
        'RParticular
        '
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RParticular.DefaultCellStyle = DataGridViewCellStyle73
        Me.RParticular.FillWeight = 50.0!
        Me.RParticular.HeaderText = "Particular"
        Me.RParticular.Name = "RParticular"
        Me.RParticular.ReadOnly = True
        '
        'RRoomNo
        '
        Me.RRoomNo.FillWeight = 20.0!
        Me.RRoomNo.HeaderText = "RoomNo"
        Me.RRoomNo.Name = "RRoomNo"
        Me.RRoomNo.ReadOnly = True
        '
        'RQty
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RQty.DefaultCellStyle = DataGridViewCellStyle67
        Me.RQty.FillWeight = 20.0!
        Me.RQty.HeaderText = "Qty"
        Me.RQty.Name = "RQty"
        Me.RQty.ReadOnly = True
        '
        'RAmount
        '
        Me.RAmount.FillWeight = 15.0!
        Me.RAmount.HeaderText = "Amount"
        Me.RAmount.Name = "RAmount"
        Me.RAmount.ReadOnly = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.RTGrid)
        Me.TabPage6.Controls.Add(Me.BTN_AddReceipt)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(598, 368)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Receipts"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'RTGrid
        '
        Me.RTGrid.AllowUserToAddRows = False
        Me.RTGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RTGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RTGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RTGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.RTGrid.ColumnHeadersHeight = 30
        Me.RTGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.RTRoomNo, Me.RTParticular, Me.DataGridViewTextBoxColumn33, Me.RTReceipt, Me.SettlementType, Me.PaymentMode, Me.CardType, Me.BankName, Me.RDelete_BTN})
        Me.RTGrid.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RTGrid.DefaultCellStyle = DataGridViewCellStyle58
        Me.RTGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTGrid.Location = New System.Drawing.Point(3, 33)
        Me.RTGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.RTGrid.Name = "RTGrid"
        Me.RTGrid.ReadOnly = True
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RTGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.RTGrid.RowHeadersVisible = False
        Me.RTGrid.RowTemplate.Height = 30
        Me.RTGrid.Size = New System.Drawing.Size(592, 332)
        Me.RTGrid.TabIndex = 31
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn29.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn30.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'RTRoomNo
        '
        Me.RTRoomNo.FillWeight = 20.0!
        Me.RTRoomNo.HeaderText = "RoomNo"
        Me.RTRoomNo.Name = "RTRoomNo"
        Me.RTRoomNo.ReadOnly = True
        '
        'RTParticular
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RTParticular.DefaultCellStyle = DataGridViewCellStyle62
        Me.RTParticular.FillWeight = 50.0!
        Me.RTParticular.HeaderText = "Particular"
        Me.RTParticular.Name = "RTParticular"
        Me.RTParticular.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn33.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'RTReceipt
        '
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RTReceipt.DefaultCellStyle = DataGridViewCellStyle64
        Me.RTReceipt.FillWeight = 20.0!
        Me.RTReceipt.HeaderText = "Receipt"
        Me.RTReceipt.Name = "RTReceipt"
        Me.RTReceipt.ReadOnly = True
        '
        'SettlementType
        '
        Me.SettlementType.HeaderText = "SettlementType"
        Me.SettlementType.Name = "SettlementType"
        Me.SettlementType.ReadOnly = True
        Me.SettlementType.Visible = False
        '
        'PaymentMode
        '
        Me.PaymentMode.HeaderText = "PaymentMode"
        Me.PaymentMode.Name = "PaymentMode"
        Me.PaymentMode.ReadOnly = True
        Me.PaymentMode.Visible = False
        '
        'CardType
        '
        Me.CardType.HeaderText = "CardType"
        Me.CardType.Name = "CardType"
        Me.CardType.ReadOnly = True
        Me.CardType.Visible = False
        '
        'BankName
        '
        Me.BankName.HeaderText = "BankName"
        Me.BankName.Name = "BankName"
        Me.BankName.ReadOnly = True
        Me.BankName.Visible = False
        '
        'RDelete_BTN
        '
        Me.RDelete_BTN.FillWeight = 10.0!
        Me.RDelete_BTN.HeaderText = ""
        Me.RDelete_BTN.Name = "RDelete_BTN"
        Me.RDelete_BTN.ReadOnly = True
        '
        'BTN_AddReceipt
        '
        Me.BTN_AddReceipt.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_AddReceipt.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_AddReceipt.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddReceipt.ForeColor = System.Drawing.Color.White
        Me.BTN_AddReceipt.Location = New System.Drawing.Point(3, 3)
        Me.BTN_AddReceipt.Name = "BTN_AddReceipt"
        Me.BTN_AddReceipt.Size = New System.Drawing.Size(592, 30)
        Me.BTN_AddReceipt.TabIndex = 30
        Me.BTN_AddReceipt.Text = "Add Receipt"
        Me.BTN_AddReceipt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.SGrid)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(598, 368)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = "ShiftPayment"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'SGrid
        '
        Me.SGrid.AllowUserToAddRows = False
        Me.SGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.SGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle65
        Me.SGrid.ColumnHeadersHeight = 30
        Me.SGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn37, Me.SRoomNo, Me.SRoomQty, Me.SParticular, Me.SAmount})
        Me.SGrid.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle72.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle72.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle72.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle72.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle72.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle72.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SGrid.DefaultCellStyle = DataGridViewCellStyle72
        Me.SGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SGrid.Location = New System.Drawing.Point(3, 3)
        Me.SGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.SGrid.Name = "SGrid"
        Me.SGrid.ReadOnly = True
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle74.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle74.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle74.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle74.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle74.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle74
        Me.SGrid.RowHeadersVisible = False
        Me.SGrid.RowTemplate.Height = 30
        Me.SGrid.Size = New System.Drawing.Size(592, 362)
        Me.SGrid.TabIndex = 29
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn32.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn37.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn37.HeaderText = "VNo"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'SRoomNo
        '
        Me.SRoomNo.FillWeight = 20.0!
        Me.SRoomNo.HeaderText = "RoomNo"
        Me.SRoomNo.Name = "SRoomNo"
        Me.SRoomNo.ReadOnly = True
        '
        'SRoomQty
        '
        Me.SRoomQty.FillWeight = 15.0!
        Me.SRoomQty.HeaderText = "RoomQty"
        Me.SRoomQty.Name = "SRoomQty"
        Me.SRoomQty.ReadOnly = True
        '
        'SParticular
        '
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SParticular.DefaultCellStyle = DataGridViewCellStyle70
        Me.SParticular.FillWeight = 50.0!
        Me.SParticular.HeaderText = "Particular"
        Me.SParticular.Name = "SParticular"
        Me.SParticular.ReadOnly = True
        '
        'SAmount
        '
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SAmount.DefaultCellStyle = DataGridViewCellStyle71
        Me.SAmount.FillWeight = 20.0!
        Me.SAmount.HeaderText = "Amount"
        Me.SAmount.Name = "SAmount"
        Me.SAmount.ReadOnly = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Panel26)
        Me.Panel37.Controls.Add(Me.Panel14)
        Me.Panel37.Controls.Add(Me.Panel4)
        Me.Panel37.Controls.Add(Me.Panel13)
        Me.Panel37.Controls.Add(Me.Panel12)
        Me.Panel37.Controls.Add(Me.Panel29)
        Me.Panel37.Controls.Add(Me.Panel38)
        Me.Panel37.Controls.Add(Me.Panel39)
        Me.Panel37.Controls.Add(Me.Panel40)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel37.Location = New System.Drawing.Point(0, 394)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(606, 258)
        Me.Panel37.TabIndex = 36
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.LBalanceType)
        Me.Panel26.Controls.Add(Me.LBalance)
        Me.Panel26.Controls.Add(Me.LComission)
        Me.Panel26.Controls.Add(Me.Label34)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(0, 224)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(606, 29)
        Me.Panel26.TabIndex = 65
        '
        'LBalanceType
        '
        Me.LBalanceType.BackColor = System.Drawing.Color.Transparent
        Me.LBalanceType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBalanceType.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.LBalanceType.ForeColor = System.Drawing.Color.Green
        Me.LBalanceType.Location = New System.Drawing.Point(301, 0)
        Me.LBalanceType.Name = "LBalanceType"
        Me.LBalanceType.Size = New System.Drawing.Size(153, 29)
        Me.LBalanceType.TabIndex = 12
        Me.LBalanceType.Text = "Balance"
        Me.LBalanceType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBalance
        '
        Me.LBalance.BackColor = System.Drawing.Color.Transparent
        Me.LBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBalance.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBalance.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LBalance.ForeColor = System.Drawing.Color.Green
        Me.LBalance.Location = New System.Drawing.Point(454, 0)
        Me.LBalance.Name = "LBalance"
        Me.LBalance.Size = New System.Drawing.Size(152, 29)
        Me.LBalance.TabIndex = 11
        Me.LBalance.Text = "0.00"
        Me.LBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LComission
        '
        Me.LComission.BackColor = System.Drawing.Color.Transparent
        Me.LComission.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LComission.Dock = System.Windows.Forms.DockStyle.Left
        Me.LComission.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LComission.ForeColor = System.Drawing.Color.Green
        Me.LComission.Location = New System.Drawing.Point(119, 0)
        Me.LComission.Name = "LComission"
        Me.LComission.Size = New System.Drawing.Size(191, 29)
        Me.LComission.TabIndex = 5
        Me.LComission.Text = "0.00"
        Me.LComission.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(119, 29)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Commissionable"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.LOnlineCost)
        Me.Panel14.Controls.Add(Me.Label46)
        Me.Panel14.Controls.Add(Me.Label24)
        Me.Panel14.Controls.Add(Me.LCash)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 195)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(606, 29)
        Me.Panel14.TabIndex = 64
        '
        'LOnlineCost
        '
        Me.LOnlineCost.BackColor = System.Drawing.Color.Transparent
        Me.LOnlineCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LOnlineCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.LOnlineCost.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LOnlineCost.ForeColor = System.Drawing.Color.Green
        Me.LOnlineCost.Location = New System.Drawing.Point(119, 0)
        Me.LOnlineCost.Name = "LOnlineCost"
        Me.LOnlineCost.Size = New System.Drawing.Size(191, 29)
        Me.LOnlineCost.TabIndex = 14
        Me.LOnlineCost.Text = "0.00"
        Me.LOnlineCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label46.ForeColor = System.Drawing.Color.Green
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(119, 29)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = "Online Booking Cost"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.Green
        Me.Label24.Location = New System.Drawing.Point(298, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(156, 29)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Cash"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCash
        '
        Me.LCash.BackColor = System.Drawing.Color.Transparent
        Me.LCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCash.Dock = System.Windows.Forms.DockStyle.Right
        Me.LCash.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCash.ForeColor = System.Drawing.Color.Green
        Me.LCash.Location = New System.Drawing.Point(454, 0)
        Me.LCash.Name = "LCash"
        Me.LCash.Size = New System.Drawing.Size(152, 29)
        Me.LCash.TabIndex = 11
        Me.LCash.Text = "0.00"
        Me.LCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.LCard)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 166)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 29)
        Me.Panel4.TabIndex = 63
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label44.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label44.ForeColor = System.Drawing.Color.Green
        Me.Label44.Location = New System.Drawing.Point(298, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(156, 29)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "Card"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCard
        '
        Me.LCard.BackColor = System.Drawing.Color.Transparent
        Me.LCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCard.Dock = System.Windows.Forms.DockStyle.Right
        Me.LCard.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCard.ForeColor = System.Drawing.Color.Green
        Me.LCard.Location = New System.Drawing.Point(454, 0)
        Me.LCard.Name = "LCard"
        Me.LCard.Size = New System.Drawing.Size(152, 29)
        Me.LCard.TabIndex = 13
        Me.LCard.Text = "0.00"
        Me.LCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.LAdvance)
        Me.Panel13.Controls.Add(Me.Label45)
        Me.Panel13.Controls.Add(Me.Label41)
        Me.Panel13.Controls.Add(Me.LCredit)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 137)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(606, 29)
        Me.Panel13.TabIndex = 62
        '
        'LAdvance
        '
        Me.LAdvance.BackColor = System.Drawing.Color.Transparent
        Me.LAdvance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAdvance.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAdvance.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAdvance.ForeColor = System.Drawing.Color.Green
        Me.LAdvance.Location = New System.Drawing.Point(119, 0)
        Me.LAdvance.Name = "LAdvance"
        Me.LAdvance.Size = New System.Drawing.Size(191, 29)
        Me.LAdvance.TabIndex = 16
        Me.LAdvance.Text = "0.00"
        Me.LAdvance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label45.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label45.ForeColor = System.Drawing.Color.Green
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(119, 29)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Advance"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label41.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.Green
        Me.Label41.Location = New System.Drawing.Point(282, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(172, 29)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "Credit"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCredit
        '
        Me.LCredit.BackColor = System.Drawing.Color.Transparent
        Me.LCredit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCredit.Dock = System.Windows.Forms.DockStyle.Right
        Me.LCredit.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCredit.ForeColor = System.Drawing.Color.Green
        Me.LCredit.Location = New System.Drawing.Point(454, 0)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(152, 29)
        Me.LCredit.TabIndex = 12
        Me.LCredit.Text = "0.00"
        Me.LCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Controls.Add(Me.LNetamount)
        Me.Panel12.Controls.Add(Me.LShiftingVNo)
        Me.Panel12.Controls.Add(Me.L_Shift_VNo)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 108)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(606, 29)
        Me.Panel12.TabIndex = 61
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label31.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(304, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 29)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "NET Amount"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LNetamount
        '
        Me.LNetamount.BackColor = System.Drawing.Color.Transparent
        Me.LNetamount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LNetamount.Dock = System.Windows.Forms.DockStyle.Right
        Me.LNetamount.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LNetamount.ForeColor = System.Drawing.Color.Green
        Me.LNetamount.Location = New System.Drawing.Point(454, 0)
        Me.LNetamount.Name = "LNetamount"
        Me.LNetamount.Size = New System.Drawing.Size(152, 29)
        Me.LNetamount.TabIndex = 21
        Me.LNetamount.Text = "0.00"
        Me.LNetamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LShiftingVNo
        '
        Me.LShiftingVNo.BackColor = System.Drawing.Color.Transparent
        Me.LShiftingVNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LShiftingVNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.LShiftingVNo.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LShiftingVNo.ForeColor = System.Drawing.Color.Green
        Me.LShiftingVNo.Location = New System.Drawing.Point(119, 0)
        Me.LShiftingVNo.Name = "LShiftingVNo"
        Me.LShiftingVNo.Size = New System.Drawing.Size(191, 29)
        Me.LShiftingVNo.TabIndex = 19
        Me.LShiftingVNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Shift_VNo
        '
        Me.L_Shift_VNo.BackColor = System.Drawing.Color.Transparent
        Me.L_Shift_VNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.L_Shift_VNo.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.L_Shift_VNo.ForeColor = System.Drawing.Color.Green
        Me.L_Shift_VNo.Location = New System.Drawing.Point(0, 0)
        Me.L_Shift_VNo.Name = "L_Shift_VNo"
        Me.L_Shift_VNo.Size = New System.Drawing.Size(119, 29)
        Me.L_Shift_VNo.TabIndex = 18
        Me.L_Shift_VNo.Text = "Shifting VNo"
        Me.L_Shift_VNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label49)
        Me.Panel29.Controls.Add(Me.LShiftpayment)
        Me.Panel29.Controls.Add(Me.LStayedHours)
        Me.Panel29.Controls.Add(Me.Label19)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.Location = New System.Drawing.Point(0, 81)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(606, 27)
        Me.Panel29.TabIndex = 60
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label49.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label49.ForeColor = System.Drawing.Color.Green
        Me.Label49.Location = New System.Drawing.Point(310, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(144, 27)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "Shift Payment"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LShiftpayment
        '
        Me.LShiftpayment.BackColor = System.Drawing.Color.Transparent
        Me.LShiftpayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LShiftpayment.Dock = System.Windows.Forms.DockStyle.Right
        Me.LShiftpayment.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LShiftpayment.ForeColor = System.Drawing.Color.Green
        Me.LShiftpayment.Location = New System.Drawing.Point(454, 0)
        Me.LShiftpayment.Name = "LShiftpayment"
        Me.LShiftpayment.Size = New System.Drawing.Size(152, 27)
        Me.LShiftpayment.TabIndex = 19
        Me.LShiftpayment.Text = "0.00"
        Me.LShiftpayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LStayedHours
        '
        Me.LStayedHours.BackColor = System.Drawing.Color.Transparent
        Me.LStayedHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LStayedHours.Dock = System.Windows.Forms.DockStyle.Left
        Me.LStayedHours.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LStayedHours.ForeColor = System.Drawing.Color.Green
        Me.LStayedHours.Location = New System.Drawing.Point(119, 0)
        Me.LStayedHours.Name = "LStayedHours"
        Me.LStayedHours.Size = New System.Drawing.Size(191, 27)
        Me.LStayedHours.TabIndex = 15
        Me.LStayedHours.Text = "0.00"
        Me.LStayedHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 27)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Stayed Hours "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.LExtraPerson)
        Me.Panel38.Controls.Add(Me.Label18)
        Me.Panel38.Controls.Add(Me.Label29)
        Me.Panel38.Controls.Add(Me.LAmount)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel38.Location = New System.Drawing.Point(0, 52)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(606, 29)
        Me.Panel38.TabIndex = 59
        '
        'LExtraPerson
        '
        Me.LExtraPerson.BackColor = System.Drawing.Color.Transparent
        Me.LExtraPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LExtraPerson.Dock = System.Windows.Forms.DockStyle.Left
        Me.LExtraPerson.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LExtraPerson.ForeColor = System.Drawing.Color.Green
        Me.LExtraPerson.Location = New System.Drawing.Point(119, 0)
        Me.LExtraPerson.Name = "LExtraPerson"
        Me.LExtraPerson.Size = New System.Drawing.Size(191, 29)
        Me.LExtraPerson.TabIndex = 14
        Me.LExtraPerson.Text = "0.00"
        Me.LExtraPerson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 29)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Extra Person"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label29.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Location = New System.Drawing.Point(256, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(198, 29)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Rent"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LAmount
        '
        Me.LAmount.BackColor = System.Drawing.Color.Transparent
        Me.LAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAmount.Dock = System.Windows.Forms.DockStyle.Right
        Me.LAmount.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAmount.ForeColor = System.Drawing.Color.Green
        Me.LAmount.Location = New System.Drawing.Point(454, 0)
        Me.LAmount.Name = "LAmount"
        Me.LAmount.Size = New System.Drawing.Size(152, 29)
        Me.LAmount.TabIndex = 11
        Me.LAmount.Text = "0.00"
        Me.LAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.LAllowedPerson)
        Me.Panel39.Controls.Add(Me.Label3)
        Me.Panel39.Controls.Add(Me.Label28)
        Me.Panel39.Controls.Add(Me.LExpense)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Location = New System.Drawing.Point(0, 25)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(606, 27)
        Me.Panel39.TabIndex = 58
        '
        'LAllowedPerson
        '
        Me.LAllowedPerson.BackColor = System.Drawing.Color.Transparent
        Me.LAllowedPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAllowedPerson.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAllowedPerson.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAllowedPerson.ForeColor = System.Drawing.Color.Green
        Me.LAllowedPerson.Location = New System.Drawing.Point(119, 0)
        Me.LAllowedPerson.Name = "LAllowedPerson"
        Me.LAllowedPerson.Size = New System.Drawing.Size(191, 27)
        Me.LAllowedPerson.TabIndex = 19
        Me.LAllowedPerson.Text = "0.00"
        Me.LAllowedPerson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 27)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Allowed Persons:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label28.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Green
        Me.Label28.Location = New System.Drawing.Point(295, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(159, 27)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Expense Bill"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LExpense
        '
        Me.LExpense.BackColor = System.Drawing.Color.Transparent
        Me.LExpense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LExpense.Dock = System.Windows.Forms.DockStyle.Right
        Me.LExpense.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LExpense.ForeColor = System.Drawing.Color.Green
        Me.LExpense.Location = New System.Drawing.Point(454, 0)
        Me.LExpense.Name = "LExpense"
        Me.LExpense.Size = New System.Drawing.Size(152, 27)
        Me.LExpense.TabIndex = 16
        Me.LExpense.Text = "0.00"
        Me.LExpense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.BTN_GST_Bill_Issued)
        Me.Panel40.Controls.Add(Me.Label48)
        Me.Panel40.Controls.Add(Me.LRestaurent)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel40.Location = New System.Drawing.Point(0, 0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(606, 25)
        Me.Panel40.TabIndex = 57
        '
        'BTN_GST_Bill_Issued
        '
        Me.BTN_GST_Bill_Issued.Checked = True
        Me.BTN_GST_Bill_Issued.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BTN_GST_Bill_Issued.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_GST_Bill_Issued.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.BTN_GST_Bill_Issued.ForeColor = System.Drawing.Color.Brown
        Me.BTN_GST_Bill_Issued.Location = New System.Drawing.Point(0, 0)
        Me.BTN_GST_Bill_Issued.Name = "BTN_GST_Bill_Issued"
        Me.BTN_GST_Bill_Issued.Size = New System.Drawing.Size(138, 25)
        Me.BTN_GST_Bill_Issued.TabIndex = 16
        Me.BTN_GST_Bill_Issued.Text = "GST_Bill_Issued"
        Me.BTN_GST_Bill_Issued.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label48.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Green
        Me.Label48.Location = New System.Drawing.Point(295, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(159, 25)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "Restaurent Bill"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LRestaurent
        '
        Me.LRestaurent.BackColor = System.Drawing.Color.Transparent
        Me.LRestaurent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LRestaurent.Dock = System.Windows.Forms.DockStyle.Right
        Me.LRestaurent.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LRestaurent.ForeColor = System.Drawing.Color.Green
        Me.LRestaurent.Location = New System.Drawing.Point(454, 0)
        Me.LRestaurent.Name = "LRestaurent"
        Me.LRestaurent.Size = New System.Drawing.Size(152, 25)
        Me.LRestaurent.TabIndex = 11
        Me.LRestaurent.Text = "0.00"
        Me.LRestaurent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.54054!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.45946!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 100)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Doctor Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Dr.Miller", "Dr.Carter"})
        Me.ComboBox1.Location = New System.Drawing.Point(272, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(391, 22)
        Me.ComboBox1.TabIndex = 3
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.ComboBox2, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"R.Smith", "M.Jones"})
        Me.ComboBox2.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(74, 22)
        Me.ComboBox2.TabIndex = 53
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(263, 26)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Appointment By"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.ComboBox4, 0, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'ComboBox4
        '
        Me.ComboBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"R.Smith", "M.Jones"})
        Me.ComboBox4.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(74, 22)
        Me.ComboBox4.TabIndex = 53
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(263, 26)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Appointment By"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel16.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 100)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "Appointment Date"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(272, 3)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(172, 20)
        Me.DateTimePicker2.TabIndex = 53
        '
        'Panel18
        '
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
    End Sub

End Class
