<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Message_Box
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
        Me.OK = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.No = New System.Windows.Forms.Button
        Me.Yes = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Dock = System.Windows.Forms.DockStyle.Left
        Me.OK.Location = New System.Drawing.Point(0, 0)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(50, 28)
        Me.OK.TabIndex = 1
        Me.OK.Text = "OK"
        Me.OK.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.No)
        Me.Panel1.Controls.Add(Me.Yes)
        Me.Panel1.Controls.Add(Me.Cancel)
        Me.Panel1.Controls.Add(Me.OK)
        Me.Panel1.Location = New System.Drawing.Point(180, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(192, 28)
        Me.Panel1.TabIndex = 3
        '
        'No
        '
        Me.No.DialogResult = System.Windows.Forms.DialogResult.No
        Me.No.Dock = System.Windows.Forms.DockStyle.Fill
        Me.No.Location = New System.Drawing.Point(145, 0)
        Me.No.Name = "No"
        Me.No.Size = New System.Drawing.Size(47, 28)
        Me.No.TabIndex = 5
        Me.No.Text = "No"
        Me.No.Visible = False
        '
        'Yes
        '
        Me.Yes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Yes.Dock = System.Windows.Forms.DockStyle.Left
        Me.Yes.Location = New System.Drawing.Point(96, 0)
        Me.Yes.Name = "Yes"
        Me.Yes.Size = New System.Drawing.Size(49, 28)
        Me.Yes.TabIndex = 4
        Me.Yes.Text = "Yes"
        Me.Yes.Visible = False
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.Cancel.Location = New System.Drawing.Point(50, 0)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(46, 28)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "Cancel"
        Me.Cancel.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(378, 122)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'Message_Box
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 122)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Message_Box"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Message_Box"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents No As System.Windows.Forms.Button
    Friend WithEvents Yes As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
