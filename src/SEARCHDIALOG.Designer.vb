<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SEARCHDIALOG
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
        Me.SEARCHTXT = New System.Windows.Forms.TextBox
        Me.DGV = New System.Windows.Forms.DataGridView
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TITLELabel
        '
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TITLELabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TITLELabel.Location = New System.Drawing.Point(0, 0)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(484, 22)
        Me.TITLELabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SEARCHTXT
        '
        Me.SEARCHTXT.Dock = System.Windows.Forms.DockStyle.Top
        Me.SEARCHTXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.SEARCHTXT.Location = New System.Drawing.Point(0, 0)
        Me.SEARCHTXT.Name = "SEARCHTXT"
        Me.SEARCHTXT.Size = New System.Drawing.Size(484, 26)
        Me.SEARCHTXT.TabIndex = 0
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 26)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(484, 335)
        Me.DGV.TabIndex = 1
        '
        'SEARCHDIALOG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 361)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.SEARCHTXT)
        Me.Controls.Add(Me.TITLELabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "SEARCHDIALOG"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TITLELabel As System.Windows.Forms.Label
    Friend WithEvents SEARCHTXT As System.Windows.Forms.TextBox
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
End Class
