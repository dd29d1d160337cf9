Partial Class frmReservationform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationform))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(103, 30)
        Label39.TabIndex = 3
        Label39.Text = "Service Man"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel36
        '
        Panel36.Controls.Add(Me.PCheckoutDate)
        Panel36.Controls.Add(Me.Label22)
        Panel36.Controls.Add(Me.LGraceHrs)
        Panel36.Controls.Add(Me.Label40)
        Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Panel36.Location = New System.Drawing.Point(5, 240)
        Panel36.Name = "Panel36"
        Panel36.Size = New System.Drawing.Size(430, 30)
        Panel36.TabIndex = 98
        '
        'PCheckoutDate
        '
        Me.PCheckoutDate.BackColor = System.Drawing.Color.Transparent
        Me.PCheckoutDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PCheckoutDate.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCheckoutDate.ForeColor = System.Drawing.Color.Blue
        Me.PCheckoutDate.Location = New System.Drawing.Point(103, 0)
        Me.PCheckoutDate.Name = "PCheckoutDate"
        Me.PCheckoutDate.Size = New System.Drawing.Size(216, 30)
        Me.PCheckoutDate.TabIndex = 59
        Me.PCheckoutDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.LightGreen
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(319, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 30)
        Me.Label22.TabIndex = 58
        Me.Label22.Text = "Grace Hrs"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGraceHrs
        '
        Me.LGraceHrs.BackColor = System.Drawing.Color.White
        Me.LGraceHrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LGraceHrs.Dock = System.Windows.Forms.DockStyle.Right
        Me.LGraceHrs.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGraceHrs.ForeColor = System.Drawing.Color.Green
        Me.LGraceHrs.Location = New System.Drawing.Point(379, 0)
        Me.LGraceHrs.Name = "LGraceHrs"
        Me.LGraceHrs.Size = New System.Drawing.Size(51, 30)
        Me.LGraceHrs.TabIndex = 56
        Me.LGraceHrs.Tag = "5"
        Me.LGraceHrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.LightGreen
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label40.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 30)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Actual OUT Time"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel42
        '
        Panel42.Controls.Add(Me.PActualoutDate)
        Panel42.Controls.Add(Me.Label54)
        Panel42.Dock = System.Windows.Forms.DockStyle.Top
        Panel42.Location = New System.Drawing.Point(5, 210)
        Panel42.Name = "Panel42"
        Panel42.Size = New System.Drawing.Size(430, 30)
        Panel42.TabIndex = 97
        '
        'PActualoutDate
        '
        Me.PActualoutDate.BackColor = System.Drawing.Color.Transparent
        Me.PActualoutDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PActualoutDate.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PActualoutDate.ForeColor = System.Drawing.Color.Green
        Me.PActualoutDate.Location = New System.Drawing.Point(103, 0)
        Me.PActualoutDate.Name = "PActualoutDate"
        Me.PActualoutDate.Size = New System.Drawing.Size(327, 30)
        Me.PActualoutDate.TabIndex = 59
        Me.PActualoutDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.LightGreen
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(103, 30)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Checkout Time"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel35
        '
        Panel35.Controls.Add(Me.PCheckInDate)
        Panel35.Controls.Add(Me.Label38)
        Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Panel35.Location = New System.Drawing.Point(5, 180)
        Panel35.Name = "Panel35"
        Panel35.Size = New System.Drawing.Size(430, 30)
        Panel35.TabIndex = 60
        '
        'PCheckInDate
        '
        Me.PCheckInDate.BackColor = System.Drawing.Color.Transparent
        Me.PCheckInDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PCheckInDate.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCheckInDate.ForeColor = System.Drawing.Color.Green
        Me.PCheckInDate.Location = New System.Drawing.Point(103, 0)
        Me.PCheckInDate.Name = "PCheckInDate"
        Me.PCheckInDate.Size = New System.Drawing.Size(327, 30)
        Me.PCheckInDate.TabIndex = 58
        Me.PCheckInDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LightGreen
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(103, 30)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "CheckIn Time"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel33
        '
        Panel33.Controls.Add(Me.PPlace)
        Panel33.Controls.Add(Me.Label37)
        Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Panel33.Location = New System.Drawing.Point(5, 150)
        Panel33.Name = "Panel33"
        Panel33.Size = New System.Drawing.Size(430, 30)
        Panel33.TabIndex = 58
        '
        'PPlace
        '
        Me.PPlace.BackColor = System.Drawing.Color.Transparent
        Me.PPlace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPlace.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPlace.ForeColor = System.Drawing.Color.Green
        Me.PPlace.Location = New System.Drawing.Point(103, 0)
        Me.PPlace.Name = "PPlace"
        Me.PPlace.Size = New System.Drawing.Size(327, 30)
        Me.PPlace.TabIndex = 5
        Me.PPlace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.LightGreen
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(103, 30)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "Place"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel30
        '
        Panel30.Controls.Add(Me.Panel6)
        Panel30.Controls.Add(Me.Panel32)
        Panel30.Controls.Add(Me.Panel31)
        Panel30.Controls.Add(Me.Panel11)
        Panel30.Controls.Add(Me.TImage)
        Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Panel30.Location = New System.Drawing.Point(5, 30)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(430, 120)
        Panel30.TabIndex = 54
        '
        'Panel6
        '
        Panel6.Controls.Add(Me.LFullName)
        Panel6.Controls.Add(Me.Label33)
        Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Panel6.Location = New System.Drawing.Point(0, 90)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(319, 30)
        Panel6.TabIndex = 57
        '
        'LFullName
        '
        Me.LFullName.BackColor = System.Drawing.Color.Transparent
        Me.LFullName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LFullName.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFullName.ForeColor = System.Drawing.Color.Green
        Me.LFullName.Location = New System.Drawing.Point(103, 0)
        Me.LFullName.Name = "LFullName"
        Me.LFullName.Size = New System.Drawing.Size(216, 30)
        Me.LFullName.TabIndex = 7
        Me.LFullName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.LightGreen
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 30)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Full Name"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel32
        '
        Panel32.Controls.Add(Me.PPhone)
        Panel32.Controls.Add(Me.Label36)
        Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Panel32.Location = New System.Drawing.Point(0, 60)
        Panel32.Name = "Panel32"
        Panel32.Size = New System.Drawing.Size(319, 30)
        Panel32.TabIndex = 56
        '
        'PPhone
        '
        Me.PPhone.BackColor = System.Drawing.Color.Transparent
        Me.PPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPhone.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPhone.ForeColor = System.Drawing.Color.Green
        Me.PPhone.Location = New System.Drawing.Point(103, 0)
        Me.PPhone.Name = "PPhone"
        Me.PPhone.Size = New System.Drawing.Size(216, 30)
        Me.PPhone.TabIndex = 4
        Me.PPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.LightGreen
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(103, 30)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Phone"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel31
        '
        Panel31.Controls.Add(Me.PGender)
        Panel31.Controls.Add(Me.Label35)
        Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Panel31.Location = New System.Drawing.Point(0, 30)
        Panel31.Name = "Panel31"
        Panel31.Size = New System.Drawing.Size(319, 30)
        Panel31.TabIndex = 55
        '
        'PGender
        '
        Me.PGender.BackColor = System.Drawing.Color.Transparent
        Me.PGender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGender.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PGender.ForeColor = System.Drawing.Color.Green
        Me.PGender.Location = New System.Drawing.Point(103, 0)
        Me.PGender.Name = "PGender"
        Me.PGender.Size = New System.Drawing.Size(216, 30)
        Me.PGender.TabIndex = 4
        Me.PGender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.LightGreen
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(103, 30)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Gender"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Panel11.Controls.Add(Me.PAge)
        Panel11.Controls.Add(Me.Label10)
        Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Panel11.Location = New System.Drawing.Point(0, 0)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(319, 30)
        Panel11.TabIndex = 54
        '
        'PAge
        '
        Me.PAge.BackColor = System.Drawing.Color.Transparent
        Me.PAge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PAge.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PAge.ForeColor = System.Drawing.Color.Green
        Me.PAge.Location = New System.Drawing.Point(103, 0)
        Me.PAge.Name = "PAge"
        Me.PAge.Size = New System.Drawing.Size(216, 30)
        Me.PAge.TabIndex = 3
        Me.PAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGreen
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 30)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Age"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TImage
        '
        Me.TImage.BackColor = System.Drawing.Color.Transparent
        Me.TImage.BackgroundImage = CType(resources.GetObject("TImage.BackgroundImage"), System.Drawing.Image)
        Me.TImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TImage.Dock = System.Windows.Forms.DockStyle.Right
        Me.TImage.Location = New System.Drawing.Point(319, 0)
        Me.TImage.Name = "TImage"
        Me.TImage.Size = New System.Drawing.Size(111, 120)
        Me.TImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TImage.TabIndex = 3
        Me.TImage.TabStop = False
        '
        'Panel21
        '
        Panel21.Controls.Add(Me.PName)
        Panel21.Controls.Add(Me.BTNSearchpatient)
        Panel21.Controls.Add(Me.Label2)
        Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Panel21.Location = New System.Drawing.Point(5, 0)
        Panel21.Name = "Panel21"
        Panel21.Size = New System.Drawing.Size(430, 30)
        Panel21.TabIndex = 4
        '
        'PName
        '
        Me.PName.BackColor = System.Drawing.Color.Transparent
        Me.PName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PName.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PName.ForeColor = System.Drawing.Color.Green
        Me.PName.Location = New System.Drawing.Point(103, 0)
        Me.PName.Name = "PName"
        Me.PName.Size = New System.Drawing.Size(216, 30)
        Me.PName.TabIndex = 6
        Me.PName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNSearchpatient
        '
        Me.BTNSearchpatient.BackColor = System.Drawing.Color.LimeGreen
        Me.BTNSearchpatient.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSearchpatient.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearchpatient.ForeColor = System.Drawing.Color.White
        Me.BTNSearchpatient.Location = New System.Drawing.Point(319, 0)
        Me.BTNSearchpatient.Name = "BTNSearchpatient"
        Me.BTNSearchpatient.Size = New System.Drawing.Size(111, 30)
        Me.BTNSearchpatient.TabIndex = 5
        Me.BTNSearchpatient.Text = "Search"
        Me.BTNSearchpatient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGreen
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 30)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        TabPage2.BackColor = System.Drawing.Color.White
        TabPage2.Controls.Add(Me.Panel19)
        TabPage2.Controls.Add(Me.Panel25)
        TabPage2.Location = New System.Drawing.Point(4, 22)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(3)
        TabPage2.Size = New System.Drawing.Size(441, 595)
        TabPage2.TabIndex = 1
        TabPage2.Text = "Members"
        '
        'Panel19
        '
        Panel19.Controls.Add(Me.PMembers)
        Panel19.Controls.Add(Me.Label14)
        Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Panel19.Location = New System.Drawing.Point(3, 31)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(435, 179)
        Panel19.TabIndex = 85
        '
        'PMembers
        '
        Me.PMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMembers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PMembers.FormattingEnabled = True
        Me.PMembers.HorizontalScrollbar = True
        Me.PMembers.Location = New System.Drawing.Point(85, 0)
        Me.PMembers.Name = "PMembers"
        Me.PMembers.Size = New System.Drawing.Size(350, 174)
        Me.PMembers.TabIndex = 69
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Green
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 179)
        Me.Label14.TabIndex = 68
        Me.Label14.Text = vbCrLf & "Members"
        '
        'Panel25
        '
        Panel25.Controls.Add(Me.TableLayoutPanel24)
        Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Panel25.Location = New System.Drawing.Point(3, 3)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(435, 28)
        Panel25.TabIndex = 84
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 2
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.86143!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.13857!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.Panel28, 1, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(435, 28)
        Me.TableLayoutPanel24.TabIndex = 0
        '
        'Panel28
        '
        Panel28.Controls.Add(Me.Label9)
        Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Panel28.Location = New System.Drawing.Point(89, 3)
        Panel28.Name = "Panel28"
        Panel28.Size = New System.Drawing.Size(343, 22)
        Panel28.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LimeGreen
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(343, 22)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Add Members"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage8
        '
        TabPage8.Controls.Add(Me.HDGV)
        TabPage8.Location = New System.Drawing.Point(4, 22)
        TabPage8.Name = "TabPage8"
        TabPage8.Padding = New System.Windows.Forms.Padding(3)
        TabPage8.Size = New System.Drawing.Size(441, 595)
        TabPage8.TabIndex = 2
        TabPage8.Text = "History"
        TabPage8.UseVisualStyleBackColor = True
        '
        'HDGV
        '
        Me.HDGV.AllowUserToAddRows = False
        Me.HDGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.HDGV.BackgroundColor = System.Drawing.Color.Honeydew
        Me.HDGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.HDGV.ColumnHeadersHeight = 30
        Me.HDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HBVNo, Me.HVNo, Me.HArivaldate, Me.HRoomNo, Me.HDays, Me.HAmount})
        Me.HDGV.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HDGV.DefaultCellStyle = DataGridViewCellStyle2
        Me.HDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HDGV.Location = New System.Drawing.Point(3, 3)
        Me.HDGV.Margin = New System.Windows.Forms.Padding(4)
        Me.HDGV.Name = "HDGV"
        Me.HDGV.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HDGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.HDGV.RowHeadersVisible = False
        Me.HDGV.RowTemplate.Height = 30
        Me.HDGV.Size = New System.Drawing.Size(435, 589)
        Me.HDGV.TabIndex = 30
        '
        'HBVNo
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.HBVNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.HBVNo.FillWeight = 15.0!
        Me.HBVNo.HeaderText = "B VNo"
        Me.HBVNo.Name = "HBVNo"
        Me.HBVNo.ReadOnly = True
        '
        'HVNo
        '
        Me.HVNo.FillWeight = 10.0!
        Me.HVNo.HeaderText = "VNo"
        Me.HVNo.Name = "HVNo"
        Me.HVNo.ReadOnly = True
        '
        'HArivaldate
        '
        Me.HArivaldate.FillWeight = 20.0!
        Me.HArivaldate.HeaderText = "Date"
        Me.HArivaldate.Name = "HArivaldate"
        Me.HArivaldate.ReadOnly = True
        '
        'HRoomNo
        '
        Me.HRoomNo.FillWeight = 15.0!
        Me.HRoomNo.HeaderText = "Room No"
        Me.HRoomNo.Name = "HRoomNo"
        Me.HRoomNo.ReadOnly = True
        '
        'HDays
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.HDays.DefaultCellStyle = DataGridViewCellStyle5
        Me.HDays.FillWeight = 10.0!
        Me.HDays.HeaderText = "Days"
        Me.HDays.Name = "HDays"
        Me.HDays.ReadOnly = True
        '
        'HAmount
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HAmount.DefaultCellStyle = DataGridViewCellStyle6
        Me.HAmount.FillWeight = 20.0!
        Me.HAmount.HeaderText = "Amount"
        Me.HAmount.Name = "HAmount"
        Me.HAmount.ReadOnly = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNIncludeBoth, Me.BTNBasicRoom, Me.BTN_Delete_ROOM, Me.ChangeOringinalRoomToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "BTNAddcomplaints"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(204, 92)
        '
        'BTNIncludeBoth
        '
        Me.BTNIncludeBoth.Name = "BTNIncludeBoth"
        Me.BTNIncludeBoth.Size = New System.Drawing.Size(203, 22)
        Me.BTNIncludeBoth.Text = "Include GST Amount"
        '
        'BTNBasicRoom
        '
        Me.BTNBasicRoom.Name = "BTNBasicRoom"
        Me.BTNBasicRoom.Size = New System.Drawing.Size(203, 22)
        Me.BTNBasicRoom.Text = "Basic Room"
        '
        'BTN_Delete_ROOM
        '
        Me.BTN_Delete_ROOM.Name = "BTN_Delete_ROOM"
        Me.BTN_Delete_ROOM.Size = New System.Drawing.Size(203, 22)
        Me.BTN_Delete_ROOM.Text = "Delete ROOM (Advance)"
        '
        'ChangeOringinalRoomToolStripMenuItem
        '
        Me.ChangeOringinalRoomToolStripMenuItem.Name = "ChangeOringinalRoomToolStripMenuItem"
        Me.ChangeOringinalRoomToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ChangeOringinalRoomToolStripMenuItem.Text = "Change Oringinal Room"
        '
        'Panel20
        '
        Panel20.Controls.Add(Me.TableLayoutPanel20)
        Panel20.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel20.Location = New System.Drawing.Point(606, 621)
        Panel20.Name = "Panel20"
        Panel20.Size = New System.Drawing.Size(449, 31)
        Panel20.TabIndex = 89
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.Panel22, 0, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(449, 31)
        Me.TableLayoutPanel20.TabIndex = 0
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.Controls.Add(Me.BTN_UPDATE)
        Me.Panel22.Controls.Add(Me.BTN_Print)
        Me.Panel22.Controls.Add(Me.BTNCancel)
        Me.Panel22.Controls.Add(Me.BTNSave)
        Me.Panel22.Controls.Add(Me.Label32)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(3, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(443, 25)
        Me.Panel22.TabIndex = 62
        '
        'BTN_UPDATE
        '
        Me.BTN_UPDATE.BackColor = System.Drawing.Color.DarkGreen
        Me.BTN_UPDATE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_UPDATE.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_UPDATE.ForeColor = System.Drawing.Color.White
        Me.BTN_UPDATE.Location = New System.Drawing.Point(301, 0)
        Me.BTN_UPDATE.Name = "BTN_UPDATE"
        Me.BTN_UPDATE.Size = New System.Drawing.Size(142, 25)
        Me.BTN_UPDATE.TabIndex = 5
        Me.BTN_UPDATE.Text = "UPDATE"
        Me.BTN_UPDATE.UseVisualStyleBackColor = False
        '
        'BTN_Print
        '
        Me.BTN_Print.BackColor = System.Drawing.Color.DarkGreen
        Me.BTN_Print.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Print.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_Print.ForeColor = System.Drawing.Color.White
        Me.BTN_Print.Location = New System.Drawing.Point(207, 0)
        Me.BTN_Print.Name = "BTN_Print"
        Me.BTN_Print.Size = New System.Drawing.Size(94, 25)
        Me.BTN_Print.TabIndex = 4
        Me.BTN_Print.Text = "PRINT"
        Me.BTN_Print.UseVisualStyleBackColor = False
        '
        'BTNCancel
        '
        Me.BTNCancel.BackColor = System.Drawing.Color.Green
        Me.BTNCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNCancel.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTNCancel.ForeColor = System.Drawing.Color.White
        Me.BTNCancel.Location = New System.Drawing.Point(111, 0)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(96, 25)
        Me.BTNCancel.TabIndex = 3
        Me.BTNCancel.Text = "CANCEL"
        Me.BTNCancel.UseVisualStyleBackColor = False
        '
        'BTNSave
        '
        Me.BTNSave.AutoSize = True
        Me.BTNSave.BackColor = System.Drawing.Color.DarkGreen
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSave.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTNSave.ForeColor = System.Drawing.Color.White
        Me.BTNSave.Location = New System.Drawing.Point(0, 0)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(111, 25)
        Me.BTNSave.TabIndex = 2
        Me.BTNSave.Text = "DONE"
        Me.BTNSave.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Green
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Tomato
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(443, 25)
        Me.Label32.TabIndex = 1
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Panel16.BackColor = System.Drawing.Color.Green
        Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Panel16.ForeColor = System.Drawing.Color.White
        Panel16.Location = New System.Drawing.Point(606, 0)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(449, 652)
        Panel16.TabIndex = 56
        '
        'Panel2
        '
        Panel2.Controls.Add(Me.Panel27)
        Panel2.Controls.Add(Me.Panel37)
        Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Panel2.Location = New System.Drawing.Point(0, 0)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(606, 652)
        Panel2.TabIndex = 0
        '
        'Panel27
        '
        Panel27.Controls.Add(Me.TabControl2)
        Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Panel27.Location = New System.Drawing.Point(0, 0)
        Panel27.Name = "Panel27"
        Panel27.Size = New System.Drawing.Size(606, 394)
        Panel27.TabIndex = 37
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(606, 394)
        Me.TabControl2.TabIndex = 38
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RGrid)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(598, 368)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Rooms Bill"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RGrid
        '
        Me.RGrid.AllowUserToAddRows = False
        Me.RGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.RGrid.ColumnHeadersHeight = 30
        Me.RGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RoomNo, Me.RoomQty, Me.TDays, Me.GRate, Me.TRate, Me.ExPer, Me.ExpRate, Me.ExAmt, Me.Disc, Me.Gross, Me.GST, Me.GstAmount, Me.TAmount, Me.RM_Delete_BTN})
        Me.RGrid.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RGrid.DefaultCellStyle = DataGridViewCellStyle8
        Me.RGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RGrid.Location = New System.Drawing.Point(3, 3)
        Me.RGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.RGrid.Name = "RGrid"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.RGrid.RowHeadersVisible = False
        Me.RGrid.RowTemplate.Height = 30
        Me.RGrid.Size = New System.Drawing.Size(592, 362)
        Me.RGrid.TabIndex = 27
        '
        'RoomNo
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RoomNo.DefaultCellStyle = DataGridViewCellStyle10
        Me.RoomNo.FillWeight = 24.0!
        Me.RoomNo.HeaderText = "RoomNo"
        Me.RoomNo.Name = "RoomNo"
        Me.RoomNo.ReadOnly = True
        '
        'RoomQty
        '
        Me.RoomQty.FillWeight = 10.0!
        Me.RoomQty.HeaderText = "Room Qty"
        Me.RoomQty.Name = "RoomQty"
        '
        'TDays
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TDays.DefaultCellStyle = DataGridViewCellStyle11
        Me.TDays.FillWeight = 10.0!
        Me.TDays.HeaderText = "Days"
        Me.TDays.Name = "TDays"
        Me.TDays.ReadOnly = True
        '
        'GRate
        '
        Me.GRate.FillWeight = 15.0!
        Me.GRate.HeaderText = "GRate"
        Me.GRate.Name = "GRate"
        '
        'TRate
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TRate.DefaultCellStyle = DataGridViewCellStyle12
        Me.TRate.FillWeight = 15.0!
        Me.TRate.HeaderText = "Rate"
        Me.TRate.Name = "TRate"
        '
        'ExPer
        '
        Me.ExPer.FillWeight = 10.0!
        Me.ExPer.HeaderText = "ExPer"
        Me.ExPer.Name = "ExPer"
        '
        'ExpRate
        '
        Me.ExpRate.FillWeight = 10.0!
        Me.ExpRate.HeaderText = "ExpRate"
        Me.ExpRate.Name = "ExpRate"
        '
        'ExAmt
        '
        Me.ExAmt.FillWeight = 10.0!
        Me.ExAmt.HeaderText = "ExAmt"
        Me.ExAmt.Name = "ExAmt"
        Me.ExAmt.ReadOnly = True
        '
        'Disc
        '
        Me.Disc.FillWeight = 10.0!
        Me.Disc.HeaderText = "Disc"
        Me.Disc.Name = "Disc"
        '
        'Gross
        '
        Me.Gross.FillWeight = 13.0!
        Me.Gross.HeaderText = "Gross"
        Me.Gross.Name = "Gross"
        '
        'GST
        '
        Me.GST.FillWeight = 10.0!
        Me.GST.HeaderText = "GST%"
        Me.GST.Name = "GST"
        Me.GST.ReadOnly = True
        '
        'GstAmount
        '
        Me.GstAmount.HeaderText = "GstAmount"
        Me.GstAmount.Name = "GstAmount"
        Me.GstAmount.Visible = False
        '
        'TAmount
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAmount.DefaultCellStyle = DataGridViewCellStyle13
        Me.TAmount.FillWeight = 22.0!
        Me.TAmount.HeaderText = "Amount"
        Me.TAmount.Name = "TAmount"
        Me.TAmount.ReadOnly = True
        '
        'RM_Delete_BTN
        '
        Me.RM_Delete_BTN.FillWeight = 15.0!
        Me.RM_Delete_BTN.HeaderText = "Delete"
        Me.RM_Delete_BTN.Name = "RM_Delete_BTN"
        Me.RM_Delete_BTN.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RM_Delete_BTN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.EGrid)
        Me.TabPage4.Controls.Add(Me.BTN_Expenses)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(598, 368)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Expense Bill"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'EGrid
        '
        Me.EGrid.AllowUserToAddRows = False
        Me.EGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.EGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.EGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.EGrid.ColumnHeadersHeight = 30
        Me.EGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.esno, Me.etime, Me.ERoomNo, Me.eparticular, Me.EType, Me.eamount, Me.Receipt})
        Me.EGrid.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EGrid.DefaultCellStyle = DataGridViewCellStyle15
        Me.EGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EGrid.Location = New System.Drawing.Point(3, 33)
        Me.EGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.EGrid.Name = "EGrid"
        Me.EGrid.ReadOnly = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.EGrid.RowHeadersVisible = False
        Me.EGrid.RowTemplate.Height = 30
        Me.EGrid.Size = New System.Drawing.Size(592, 332)
        Me.EGrid.TabIndex = 29
        '
        'esno
        '
        Me.esno.FillWeight = 15.0!
        Me.esno.HeaderText = "SNo"
        Me.esno.Name = "esno"
        Me.esno.ReadOnly = True
        Me.esno.Visible = False
        '
        'etime
        '
        Me.etime.FillWeight = 15.0!
        Me.etime.HeaderText = "Time"
        Me.etime.Name = "etime"
        Me.etime.ReadOnly = True
        Me.etime.Visible = False
        '
        'ERoomNo
        '
        Me.ERoomNo.FillWeight = 20.0!
        Me.ERoomNo.HeaderText = "RoomNo"
        Me.ERoomNo.Name = "ERoomNo"
        Me.ERoomNo.ReadOnly = True
        '
        'eparticular
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.eparticular.DefaultCellStyle = DataGridViewCellStyle17
        Me.eparticular.FillWeight = 50.0!
        Me.eparticular.HeaderText = "Particular"
        Me.eparticular.Name = "eparticular"
        Me.eparticular.ReadOnly = True
        '
        'EType
        '
        Me.EType.FillWeight = 10.0!
        Me.EType.HeaderText = "Type"
        Me.EType.Name = "EType"
        Me.EType.ReadOnly = True
        Me.EType.Visible = False
        '
        'eamount
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.eamount.DefaultCellStyle = DataGridViewCellStyle18
        Me.eamount.FillWeight = 20.0!
        Me.eamount.HeaderText = "Expense"
        Me.eamount.Name = "eamount"
        Me.eamount.ReadOnly = True
        '
        'Receipt
        '
        Me.Receipt.FillWeight = 15.0!
        Me.Receipt.HeaderText = "Receipt"
        Me.Receipt.Name = "Receipt"
        Me.Receipt.ReadOnly = True
        Me.Receipt.Visible = False
        '
        'BTN_Expenses
        '
        Me.BTN_Expenses.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_Expenses.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Expenses.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Expenses.ForeColor = System.Drawing.Color.White
        Me.BTN_Expenses.Location = New System.Drawing.Point(3, 3)
        Me.BTN_Expenses.Name = "BTN_Expenses"
        Me.BTN_Expenses.Size = New System.Drawing.Size(592, 30)
        Me.BTN_Expenses.TabIndex = 28
        Me.BTN_Expenses.Text = "Add Expenses"
        Me.BTN_Expenses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RDGV)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(598, 368)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Restaurent Bill"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RDGV
        '
        Me.RDGV.AllowUserToAddRows = False
        Me.RDGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RDGV.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RDGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.RDGV.ColumnHeadersHeight = 30
        Me.RDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RBillNo, Me.RParticular, Me.RRoomNo, Me.RQty, Me.RAmount})
        Me.RDGV.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RDGV.DefaultCellStyle = DataGridViewCellStyle28
        Me.RDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RDGV.Location = New System.Drawing.Point(3, 3)
        Me.RDGV.Margin = New System.Windows.Forms.Padding(4)
        Me.RDGV.Name = "RDGV"
        Me.RDGV.ReadOnly = True
    End Sub
End Class
