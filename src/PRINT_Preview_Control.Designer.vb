<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRINT_Preview_Control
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Print_BTN = New System.Windows.Forms.Button
        Me.PPC = New System.Windows.Forms.PrintPreviewControl
        Me.PDoc = New System.Drawing.Printing.PrintDocument
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Print_BTN)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 32)
        Me.Panel1.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(700, 32)
        Me.Button2.TabIndex = 0
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Print_BTN
        '
        Me.Print_BTN.BackColor = System.Drawing.Color.White
        Me.Print_BTN.Dock = System.Windows.Forms.DockStyle.Right
        Me.Print_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Print_BTN.Location = New System.Drawing.Point(700, 0)
        Me.Print_BTN.Name = "Print_BTN"
        Me.Print_BTN.Size = New System.Drawing.Size(100, 32)
        Me.Print_BTN.TabIndex = 1
        Me.Print_BTN.Text = "Print"
        Me.Print_BTN.UseVisualStyleBackColor = False
        '
        'PPC
        '
        Me.PPC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPC.Document = Me.PDoc
        Me.PPC.Location = New System.Drawing.Point(0, 32)
        Me.PPC.Name = "PPC"
        Me.PPC.Size = New System.Drawing.Size(800, 418)
        Me.PPC.TabIndex = 1
        '
        'PRINT_Preview_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.PPC)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PRINT_Preview_Control"
        Me.Text = "Print Preview"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Print_BTN As System.Windows.Forms.Button
    Friend WithEvents PPC As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PDoc As System.Drawing.Printing.PrintDocument
End Class
