<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDAMAGECLEAR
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
        Me.TITLELabel = New System.Windows.Forms.Label
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BTNClear = New System.Windows.Forms.Button
        Me.BTNClose = New System.Windows.Forms.Button
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TITLELabel
        '
        Me.TITLELabel.BackColor = System.Drawing.Color.SteelBlue
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TITLELabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TITLELabel.ForeColor = System.Drawing.Color.White
        Me.TITLELabel.Location = New System.Drawing.Point(0, 0)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(434, 30)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "Damage Return"
        Me.TITLELabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 30)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(434, 251)
        Me.DGV.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BTNClear)
        Me.Panel1.Controls.Add(Me.BTNClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 281)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 30)
        Me.Panel1.TabIndex = 2
        '
        'BTNClear
        '
        Me.BTNClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNClear.Location = New System.Drawing.Point(284, 0)
        Me.BTNClear.Name = "BTNClear"
        Me.BTNClear.Size = New System.Drawing.Size(75, 30)
        Me.BTNClear.TabIndex = 0
        Me.BTNClear.Text = "Clear"
        '
        'BTNClose
        '
        Me.BTNClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNClose.Location = New System.Drawing.Point(359, 0)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(75, 30)
        Me.BTNClose.TabIndex = 1
        Me.BTNClose.Text = "Close"
        '
        'frmDAMAGECLEAR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTNClose
        Me.ClientSize = New System.Drawing.Size(434, 311)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TITLELabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDAMAGECLEAR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Damage Return Clear"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TITLELabel As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BTNClear As System.Windows.Forms.Button
    Friend WithEvents BTNClose As System.Windows.Forms.Button
End Class
