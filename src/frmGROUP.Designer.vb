<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGROUP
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
        Me.ChitPanel = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Schemecmb = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CHK_Status = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TName = New System.Windows.Forms.TextBox
        Me.TAmount = New System.Windows.Forms.TextBox
        Me.LPhone = New System.Windows.Forms.Label
        Me.TMonth = New System.Windows.Forms.TextBox
        Me.TDate = New System.Windows.Forms.DateTimePicker
        Me.TTime = New System.Windows.Forms.MaskedTextBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.BTNSave = New System.Windows.Forms.Button
        Me.BTN_Delete = New System.Windows.Forms.Button
        Me.BTN_New = New System.Windows.Forms.Button
        Me.ChitPanel.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChitPanel
        '
        Me.ChitPanel.Controls.Add(Me.TableLayoutPanel2)
        Me.ChitPanel.Controls.Add(Me.TableLayoutPanel3)
        Me.ChitPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChitPanel.Location = New System.Drawing.Point(0, 0)
        Me.ChitPanel.Name = "ChitPanel"
        Me.ChitPanel.Size = New System.Drawing.Size(507, 333)
        Me.ChitPanel.TabIndex = 19
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.3886!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.6114!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Schemecmb, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TName, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TAmount, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LPhone, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TMonth, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TDate, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TTime, 1, 6)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28566!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28566!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28566!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28816!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28424!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(507, 283)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 40)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Scheme"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Schemecmb
        '
        Me.Schemecmb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Schemecmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Schemecmb.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Schemecmb.Items.AddRange(New Object() {"GOLD", "CASH"})
        Me.Schemecmb.Location = New System.Drawing.Point(131, 123)
        Me.Schemecmb.Name = "Schemecmb"
        Me.Schemecmb.Size = New System.Drawing.Size(373, 39)
        Me.Schemecmb.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 43)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Time"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 40)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Date"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 40)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Status"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CHK_Status)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(131, 163)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 34)
        Me.Panel1.TabIndex = 3
        '
        'CHK_Status
        '
        Me.CHK_Status.AutoSize = True
        Me.CHK_Status.Checked = True
        Me.CHK_Status.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHK_Status.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Status.Enabled = False
        Me.CHK_Status.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.CHK_Status.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Status.Name = "CHK_Status"
        Me.CHK_Status.Size = New System.Drawing.Size(15, 34)
        Me.CHK_Status.TabIndex = 3
        Me.CHK_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CHK_Status.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Group Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 40)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Amount"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TName
        '
        Me.TName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TName.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TName.Location = New System.Drawing.Point(131, 3)
        Me.TName.Name = "TName"
        Me.TName.Size = New System.Drawing.Size(373, 39)
        Me.TName.TabIndex = 0
        '
        'TAmount
        '
        Me.TAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAmount.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAmount.Location = New System.Drawing.Point(131, 83)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Size = New System.Drawing.Size(373, 39)
        Me.TAmount.TabIndex = 2
        '
        'LPhone
        '
        Me.LPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPhone.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPhone.Location = New System.Drawing.Point(3, 40)
        Me.LPhone.Name = "LPhone"
        Me.LPhone.Size = New System.Drawing.Size(122, 40)
        Me.LPhone.TabIndex = 3
        Me.LPhone.Text = "Month"
        Me.LPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TMonth
        '
        Me.TMonth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TMonth.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMonth.Location = New System.Drawing.Point(131, 43)
        Me.TMonth.Name = "TMonth"
        Me.TMonth.Size = New System.Drawing.Size(373, 39)
        Me.TMonth.TabIndex = 1
        '
        'TDate
        '
        Me.TDate.CustomFormat = "dd/MM/yyyy"
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDate.Font = New System.Drawing.Font("Times New Roman", 20.25!)
        Me.TDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TDate.Location = New System.Drawing.Point(131, 203)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(373, 39)
        Me.TDate.TabIndex = 4
        '
        'TTime
        '
        Me.TTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TTime.Font = New System.Drawing.Font("Times New Roman", 20.25!)
        Me.TTime.Location = New System.Drawing.Point(131, 243)
        Me.TTime.Mask = "AM:90:00"
        Me.TTime.Name = "TTime"
        Me.TTime.Size = New System.Drawing.Size(373, 39)
        Me.TTime.TabIndex = 5
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.99813!))
        Me.TableLayoutPanel3.Controls.Add(Me.BTNSave, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BTN_Delete, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BTN_New, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 283)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(507, 50)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'BTNSave
        '
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNSave.Location = New System.Drawing.Point(3, 3)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(120, 44)
        Me.BTNSave.TabIndex = 0
        Me.BTNSave.Text = "Generate"
        Me.BTNSave.UseVisualStyleBackColor = True
        '
        'BTN_Delete
        '
        Me.BTN_Delete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Delete.Location = New System.Drawing.Point(129, 3)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(120, 44)
        Me.BTN_Delete.TabIndex = 1
        Me.BTN_Delete.Text = "Delete"
        Me.BTN_Delete.UseVisualStyleBackColor = True
        '
        'BTN_New
        '
        Me.BTN_New.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_New.Location = New System.Drawing.Point(381, 3)
        Me.BTN_New.Name = "BTN_New"
        Me.BTN_New.Size = New System.Drawing.Size(123, 44)
        Me.BTN_New.TabIndex = 2
        Me.BTN_New.Text = "Cancel"
        Me.BTN_New.UseVisualStyleBackColor = True
        '
        'frmGROUP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 333)
        Me.Controls.Add(Me.ChitPanel)
        Me.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGROUP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chitgroups"
        Me.ChitPanel.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChitPanel As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTNSave As System.Windows.Forms.Button
    Friend WithEvents BTN_Delete As System.Windows.Forms.Button
    Friend WithEvents BTN_New As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHK_Status As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TName As System.Windows.Forms.TextBox
    Friend WithEvents TAmount As System.Windows.Forms.TextBox
    Friend WithEvents LPhone As System.Windows.Forms.Label
    Friend WithEvents TMonth As System.Windows.Forms.TextBox
    Friend WithEvents TDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Schemecmb As System.Windows.Forms.ComboBox
End Class
