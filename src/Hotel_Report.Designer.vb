<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hotel_Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hotel_Report))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Receipt_Details = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BTN_OccupiedRooms = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BTN_ReservedRooms = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Room_Summary = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GST_Summary = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Checkout_Summary = New System.Windows.Forms.Button()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BTN_CleaningSummary = New System.Windows.Forms.Button()
        Me.Excel_BTN = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.Excel_BTN)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.BTN_CleaningSummary)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Receipt_Details)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.BTN_OccupiedRooms)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.BTN_ReservedRooms)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Room_Summary)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.GST_Summary)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Checkout_Summary)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 503)
        Me.Panel1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 233)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 1)
        Me.Label7.TabIndex = 30
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Receipt_Details
        '
        Me.Receipt_Details.AutoSize = True
        Me.Receipt_Details.Dock = System.Windows.Forms.DockStyle.Top
        Me.Receipt_Details.FlatAppearance.BorderSize = 0
        Me.Receipt_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Receipt_Details.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Receipt_Details.ForeColor = System.Drawing.Color.White
        Me.Receipt_Details.Image = CType(resources.GetObject("Receipt_Details.Image"), System.Drawing.Image)
        Me.Receipt_Details.Location = New System.Drawing.Point(0, 195)
        Me.Receipt_Details.Name = "Receipt_Details"
        Me.Receipt_Details.Size = New System.Drawing.Size(100, 38)
        Me.Receipt_Details.TabIndex = 29
        Me.Receipt_Details.Text = "Receipt Details"
        Me.Receipt_Details.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Receipt_Details.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Receipt_Details.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(0, 194)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 1)
        Me.Label6.TabIndex = 28
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTN_OccupiedRooms
        '
        Me.BTN_OccupiedRooms.AutoSize = True
        Me.BTN_OccupiedRooms.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_OccupiedRooms.FlatAppearance.BorderSize = 0
        Me.BTN_OccupiedRooms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OccupiedRooms.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_OccupiedRooms.ForeColor = System.Drawing.Color.White
        Me.BTN_OccupiedRooms.Image = CType(resources.GetObject("BTN_OccupiedRooms.Image"), System.Drawing.Image)
        Me.BTN_OccupiedRooms.Location = New System.Drawing.Point(0, 156)
        Me.BTN_OccupiedRooms.Name = "BTN_OccupiedRooms"
        Me.BTN_OccupiedRooms.Size = New System.Drawing.Size(100, 38)
        Me.BTN_OccupiedRooms.TabIndex = 27
        Me.BTN_OccupiedRooms.Text = "Occupied Rooms"
        Me.BTN_OccupiedRooms.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_OccupiedRooms.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BTN_OccupiedRooms.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 155)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 1)
        Me.Label4.TabIndex = 26
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTN_ReservedRooms
        '
        Me.BTN_ReservedRooms.AutoSize = True
        Me.BTN_ReservedRooms.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_ReservedRooms.FlatAppearance.BorderSize = 0
        Me.BTN_ReservedRooms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ReservedRooms.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ReservedRooms.ForeColor = System.Drawing.Color.White
        Me.BTN_ReservedRooms.Image = CType(resources.GetObject("BTN_ReservedRooms.Image"), System.Drawing.Image)
        Me.BTN_ReservedRooms.Location = New System.Drawing.Point(0, 117)
        Me.BTN_ReservedRooms.Name = "BTN_ReservedRooms"
        Me.BTN_ReservedRooms.Size = New System.Drawing.Size(100, 38)
        Me.BTN_ReservedRooms.TabIndex = 25
        Me.BTN_ReservedRooms.Text = "Reserved Rooms"
        Me.BTN_ReservedRooms.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_ReservedRooms.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BTN_ReservedRooms.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 116)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 1)
        Me.Label1.TabIndex = 24
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Room_Summary
        '
        Me.Room_Summary.AutoSize = True
        Me.Room_Summary.Dock = System.Windows.Forms.DockStyle.Top
        Me.Room_Summary.FlatAppearance.BorderSize = 0
        Me.Room_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Room_Summary.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Room_Summary.ForeColor = System.Drawing.Color.White
        Me.Room_Summary.Image = CType(resources.GetObject("Room_Summary.Image"), System.Drawing.Image)
        Me.Room_Summary.Location = New System.Drawing.Point(0, 78)
        Me.Room_Summary.Name = "Room_Summary"
        Me.Room_Summary.Size = New System.Drawing.Size(100, 38)
        Me.Room_Summary.TabIndex = 21
        Me.Room_Summary.Text = "Rooms Summary"
        Me.Room_Summary.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Room_Summary.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Room_Summary.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 77)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 1)
        Me.Label2.TabIndex = 20
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GST_Summary
        '
        Me.GST_Summary.AutoSize = True
        Me.GST_Summary.Dock = System.Windows.Forms.DockStyle.Top
        Me.GST_Summary.FlatAppearance.BorderSize = 0
        Me.GST_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GST_Summary.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GST_Summary.ForeColor = System.Drawing.Color.White
        Me.GST_Summary.Image = CType(resources.GetObject("GST_Summary.Image"), System.Drawing.Image)
        Me.GST_Summary.Location = New System.Drawing.Point(0, 39)
        Me.GST_Summary.Name = "GST_Summary"
        Me.GST_Summary.Size = New System.Drawing.Size(100, 38)
        Me.GST_Summary.TabIndex = 19
        Me.GST_Summary.Text = "GST Summary"
        Me.GST_Summary.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.GST_Summary.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.GST_Summary.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 38)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 1)
        Me.Label3.TabIndex = 18
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Checkout_Summary
        '
        Me.Checkout_Summary.AutoSize = True
        Me.Checkout_Summary.Dock = System.Windows.Forms.DockStyle.Top
        Me.Checkout_Summary.FlatAppearance.BorderSize = 0
        Me.Checkout_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Checkout_Summary.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Checkout_Summary.ForeColor = System.Drawing.Color.White
        Me.Checkout_Summary.Image = CType(resources.GetObject("Checkout_Summary.Image"), System.Drawing.Image)
        Me.Checkout_Summary.Location = New System.Drawing.Point(0, 0)
        Me.Checkout_Summary.Name = "Checkout_Summary"
        Me.Checkout_Summary.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Checkout_Summary.Size = New System.Drawing.Size(100, 38)
        Me.Checkout_Summary.TabIndex = 7
        Me.Checkout_Summary.Text = "Checkout Summary"
        Me.Checkout_Summary.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Checkout_Summary.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Checkout_Summary.UseVisualStyleBackColor = True
        '
        'CPanel
        '
        Me.CPanel.BackColor = System.Drawing.Color.White
        Me.CPanel.BackgroundImage = CType(resources.GetObject("CPanel.BackgroundImage"), System.Drawing.Image)
        Me.CPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPanel.Location = New System.Drawing.Point(100, 10)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(794, 503)
        Me.CPanel.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 272)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 1)
        Me.Label5.TabIndex = 34
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BTN_CleaningSummary
        '
        Me.BTN_CleaningSummary.AutoSize = True
        Me.BTN_CleaningSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_CleaningSummary.FlatAppearance.BorderSize = 0
        Me.BTN_CleaningSummary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CleaningSummary.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CleaningSummary.ForeColor = System.Drawing.Color.White
        Me.BTN_CleaningSummary.Image = CType(resources.GetObject("BTN_CleaningSummary.Image"), System.Drawing.Image)
        Me.BTN_CleaningSummary.Location = New System.Drawing.Point(0, 234)
        Me.BTN_CleaningSummary.Name = "BTN_CleaningSummary"
        Me.BTN_CleaningSummary.Size = New System.Drawing.Size(100, 38)
        Me.BTN_CleaningSummary.TabIndex = 33
        Me.BTN_CleaningSummary.Text = "Cleaning Service"
        Me.BTN_CleaningSummary.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_CleaningSummary.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BTN_CleaningSummary.UseVisualStyleBackColor = True
        '
        'Excel_BTN
        '
        Me.Excel_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Excel_BTN.FlatAppearance.BorderSize = 0
        Me.Excel_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Excel_BTN.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Excel_BTN.ForeColor = System.Drawing.Color.White
        Me.Excel_BTN.Location = New System.Drawing.Point(0, 465)
        Me.Excel_BTN.Name = "Excel_BTN"
        Me.Excel_BTN.Size = New System.Drawing.Size(100, 38)
        Me.Excel_BTN.TabIndex = 35
        Me.Excel_BTN.Text = "Excel"
        Me.Excel_BTN.UseVisualStyleBackColor = True
        '
        'Hotel_Report
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(904, 523)
        Me.Controls.Add(Me.CPanel)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Hotel_Report"
        Me.Padding = New System.Windows.Forms.Padding(0, 10, 10, 10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Checkout_Summary As System.Windows.Forms.Button
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GST_Summary As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Room_Summary As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BTN_ReservedRooms As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BTN_OccupiedRooms As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Receipt_Details As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BTN_CleaningSummary As System.Windows.Forms.Button
    Friend WithEvents Excel_BTN As System.Windows.Forms.Button
End Class
