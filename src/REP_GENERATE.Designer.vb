<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class REP_GENERATE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(REP_GENERATE))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTN_FinalAccounts = New System.Windows.Forms.Button()
        Me.BTN_Account = New System.Windows.Forms.Button()
        Me.BTN_Product = New System.Windows.Forms.Button()
        Me.BTN_Profit = New System.Windows.Forms.Button()
        Me.BTN_Purchase = New System.Windows.Forms.Button()
        Me.BTN_Sales = New System.Windows.Forms.Button()
        Me.CPanel = New System.Windows.Forms.Panel()
        Me.BTN_Hotel = New System.Windows.Forms.Button()
        Me.Print_BTN = New System.Windows.Forms.Button()
        Me.Excel_BTN = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Print_BTN)
        Me.Panel1.Controls.Add(Me.Excel_BTN)
        Me.Panel1.Controls.Add(Me.BTN_Hotel)
        Me.Panel1.Controls.Add(Me.BTN_FinalAccounts)
        Me.Panel1.Controls.Add(Me.BTN_Account)
        Me.Panel1.Controls.Add(Me.BTN_Product)
        Me.Panel1.Controls.Add(Me.BTN_Profit)
        Me.Panel1.Controls.Add(Me.BTN_Purchase)
        Me.Panel1.Controls.Add(Me.BTN_Sales)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 640)
        Me.Panel1.TabIndex = 1
        '
        'BTN_FinalAccounts
        '
        Me.BTN_FinalAccounts.AutoSize = True
        Me.BTN_FinalAccounts.BackColor = System.Drawing.Color.Transparent
        Me.BTN_FinalAccounts.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_FinalAccounts.FlatAppearance.BorderSize = 0
        Me.BTN_FinalAccounts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_FinalAccounts.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_FinalAccounts.ForeColor = System.Drawing.Color.White
        Me.BTN_FinalAccounts.Image = My.Resources.Resources.Openingstock
        Me.BTN_FinalAccounts.Location = New System.Drawing.Point(0, 345)
        Me.BTN_FinalAccounts.Name = "BTN_FinalAccounts"
        Me.BTN_FinalAccounts.Size = New System.Drawing.Size(94, 70)
        Me.BTN_FinalAccounts.TabIndex = 26
        Me.BTN_FinalAccounts.Text = "Final Accounts"
        Me.BTN_FinalAccounts.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_FinalAccounts.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_FinalAccounts.UseVisualStyleBackColor = False
        '
        'BTN_Account
        '
        Me.BTN_Account.AutoSize = True
        Me.BTN_Account.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Account.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Account.FlatAppearance.BorderSize = 0
        Me.BTN_Account.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Account.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Account.ForeColor = System.Drawing.Color.White
        Me.BTN_Account.Image = My.Resources.Resources.BALANCE
        Me.BTN_Account.Location = New System.Drawing.Point(0, 275)
        Me.BTN_Account.Name = "BTN_Account"
        Me.BTN_Account.Size = New System.Drawing.Size(94, 70)
        Me.BTN_Account.TabIndex = 23
        Me.BTN_Account.Text = "Account"
        Me.BTN_Account.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Account.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Account.UseVisualStyleBackColor = False
        '
        'BTN_Product
        '
        Me.BTN_Product.AutoSize = True
        Me.BTN_Product.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Product.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Product.FlatAppearance.BorderSize = 0
        Me.BTN_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Product.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Product.ForeColor = System.Drawing.Color.White
        Me.BTN_Product.Image = My.Resources.Resources.connect
        Me.BTN_Product.Location = New System.Drawing.Point(0, 205)
        Me.BTN_Product.Name = "BTN_Product"
        Me.BTN_Product.Size = New System.Drawing.Size(94, 70)
        Me.BTN_Product.TabIndex = 20
        Me.BTN_Product.Text = "Product"
        Me.BTN_Product.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Product.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Product.UseVisualStyleBackColor = False
        '
        'BTN_Profit
        '
        Me.BTN_Profit.AutoSize = True
        Me.BTN_Profit.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Profit.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Profit.FlatAppearance.BorderSize = 0
        Me.BTN_Profit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Profit.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Profit.ForeColor = System.Drawing.Color.White
        Me.BTN_Profit.Image = My.Resources.Resources.BALANCE
        Me.BTN_Profit.Location = New System.Drawing.Point(0, 135)
        Me.BTN_Profit.Name = "BTN_Profit"
        Me.BTN_Profit.Size = New System.Drawing.Size(94, 70)
        Me.BTN_Profit.TabIndex = 19
        Me.BTN_Profit.Text = "Profit"
        Me.BTN_Profit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Profit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Profit.UseVisualStyleBackColor = False
        '
        'BTN_Purchase
        '
        Me.BTN_Purchase.AutoSize = True
        Me.BTN_Purchase.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Purchase.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Purchase.FlatAppearance.BorderSize = 0
        Me.BTN_Purchase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Purchase.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Purchase.ForeColor = System.Drawing.Color.White
        Me.BTN_Purchase.Image = My.Resources.Resources.Backup
        Me.BTN_Purchase.Location = New System.Drawing.Point(0, 66)
        Me.BTN_Purchase.Name = "BTN_Purchase"
        Me.BTN_Purchase.Size = New System.Drawing.Size(94, 69)
        Me.BTN_Purchase.TabIndex = 18
        Me.BTN_Purchase.Text = "Purchase"
        Me.BTN_Purchase.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Purchase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Purchase.UseVisualStyleBackColor = False
        '
        'BTN_Sales
        '
        Me.BTN_Sales.AutoSize = True
        Me.BTN_Sales.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Sales.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Sales.FlatAppearance.BorderSize = 0
        Me.BTN_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales.ForeColor = System.Drawing.Color.White
        Me.BTN_Sales.Image = CType(resources.GetObject("BTN_Sales.Image"), System.Drawing.Image)
        Me.BTN_Sales.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Sales.Name = "BTN_Sales"
        Me.BTN_Sales.Size = New System.Drawing.Size(94, 66)
        Me.BTN_Sales.TabIndex = 7
        Me.BTN_Sales.Text = "Sales"
        Me.BTN_Sales.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Sales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Sales.UseVisualStyleBackColor = False
        '
        'CPanel
        '
        Me.CPanel.BackColor = System.Drawing.Color.White
        Me.CPanel.BackgroundImage = CType(resources.GetObject("CPanel.BackgroundImage"), System.Drawing.Image)
        Me.CPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CPanel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPanel.Location = New System.Drawing.Point(94, 10)
        Me.CPanel.Name = "CPanel"
        Me.CPanel.Size = New System.Drawing.Size(800, 640)
        Me.CPanel.TabIndex = 2
        '
        'BTN_Hotel
        '
        Me.BTN_Hotel.AutoSize = True
        Me.BTN_Hotel.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Hotel.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Hotel.FlatAppearance.BorderSize = 0
        Me.BTN_Hotel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Hotel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hotel.ForeColor = System.Drawing.Color.White
        Me.BTN_Hotel.Image = My.Resources.Resources.Openingstock
        Me.BTN_Hotel.Location = New System.Drawing.Point(0, 415)
        Me.BTN_Hotel.Name = "BTN_Hotel"
        Me.BTN_Hotel.Size = New System.Drawing.Size(94, 70)
        Me.BTN_Hotel.TabIndex = 29
        Me.BTN_Hotel.Text = "Hotel"
        Me.BTN_Hotel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_Hotel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN_Hotel.UseVisualStyleBackColor = False
        '
        'Print_BTN
        '
        Me.Print_BTN.AutoSize = True
        Me.Print_BTN.BackColor = System.Drawing.Color.Transparent
        Me.Print_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Print_BTN.FlatAppearance.BorderSize = 0
        Me.Print_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Print_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_BTN.ForeColor = System.Drawing.Color.White
        Me.Print_BTN.Image = My.Resources.Resources.reportopen
        Me.Print_BTN.Location = New System.Drawing.Point(0, 555)
        Me.Print_BTN.Name = "Print_BTN"
        Me.Print_BTN.Size = New System.Drawing.Size(94, 70)
        Me.Print_BTN.TabIndex = 31
        Me.Print_BTN.Text = "Preview"
        Me.Print_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Print_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Print_BTN.UseVisualStyleBackColor = False
        '
        'Excel_BTN
        '
        Me.Excel_BTN.AutoSize = True
        Me.Excel_BTN.BackColor = System.Drawing.Color.Transparent
        Me.Excel_BTN.Dock = System.Windows.Forms.DockStyle.Top
        Me.Excel_BTN.FlatAppearance.BorderSize = 0
        Me.Excel_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Excel_BTN.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Excel_BTN.ForeColor = System.Drawing.Color.White
        Me.Excel_BTN.Image = CType(resources.GetObject("Excel_BTN.Image"), System.Drawing.Image)
        Me.Excel_BTN.Location = New System.Drawing.Point(0, 485)
        Me.Excel_BTN.Name = "Excel_BTN"
        Me.Excel_BTN.Size = New System.Drawing.Size(94, 70)
        Me.Excel_BTN.TabIndex = 30
        Me.Excel_BTN.Text = "Excel"
        Me.Excel_BTN.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Excel_BTN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Excel_BTN.UseVisualStyleBackColor = False
        '
        'REP_GENERATE
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Teal
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(904, 660)
        Me.Controls.Add(Me.CPanel)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "REP_GENERATE"
        Me.Padding = New System.Windows.Forms.Padding(0, 10, 10, 10)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Sales As System.Windows.Forms.Button
    Friend WithEvents CPanel As System.Windows.Forms.Panel
    Friend WithEvents BTN_Purchase As System.Windows.Forms.Button
    Friend WithEvents BTN_Product As System.Windows.Forms.Button
    Friend WithEvents BTN_Profit As System.Windows.Forms.Button
    Friend WithEvents BTN_Account As System.Windows.Forms.Button
    Friend WithEvents BTN_FinalAccounts As System.Windows.Forms.Button
    Friend WithEvents BTN_Hotel As System.Windows.Forms.Button
    Friend WithEvents Print_BTN As Button
    Friend WithEvents Excel_BTN As Button
End Class
