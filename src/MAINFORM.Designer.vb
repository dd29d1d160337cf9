<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAINFORM
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.CompanyName = New System.Windows.Forms.ToolStripStatusLabel
        Me.Username = New System.Windows.Forms.ToolStripStatusLabel
        Me.Usertype = New System.Windows.Forms.ToolStripStatusLabel
        Me.MDITAB = New renrifen.MDITabControl
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanyName, Me.Username, Me.Usertype})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 678)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStrip1.TabIndex = 1
        '
        'CompanyName
        '
        Me.CompanyName.Name = "CompanyName"
        Me.CompanyName.Size = New System.Drawing.Size(0, 17)
        '
        'Username
        '
        Me.Username.Name = "Username"
        Me.Username.Size = New System.Drawing.Size(0, 17)
        '
        'Usertype
        '
        Me.Usertype.Name = "Usertype"
        Me.Usertype.Size = New System.Drawing.Size(0, 17)
        '
        'MDITAB
        '
        Me.MDITAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MDITAB.Location = New System.Drawing.Point(0, 24)
        Me.MDITAB.Name = "MDITAB"
        Me.MDITAB.Size = New System.Drawing.Size(1000, 654)
        Me.MDITAB.TabIndex = 2
        '
        'MAINFORM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.MDITAB)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MAINFORM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "renrifen"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend Shadows WithEvents CompanyName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Username As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Usertype As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MDITAB As renrifen.MDITabControl
End Class
