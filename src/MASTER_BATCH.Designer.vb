<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASTER_BATCH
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
        Me.BatchID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BatchDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Salesrate1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WSQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StopSales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BTN_Save = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TITLELabel
        '
        Me.TITLELabel.BackColor = System.Drawing.Color.Green
        Me.TITLELabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TITLELabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TITLELabel.ForeColor = System.Drawing.Color.White
        Me.TITLELabel.Location = New System.Drawing.Point(0, 0)
        Me.TITLELabel.Name = "TITLELabel"
        Me.TITLELabel.Size = New System.Drawing.Size(720, 30)
        Me.TITLELabel.TabIndex = 0
        Me.TITLELabel.Text = "BATCH"
        Me.TITLELabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DGV
        '
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BatchID, Me.BatchNo, Me.BatchDate, Me.Quantity, Me.PurchaseRate, Me.SalesRate, Me.Salesrate1, Me.MRP, Me.WSQty, Me.StopSales})
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 30)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New System.Drawing.Size(720, 331)
        Me.DGV.TabIndex = 1
        '
        'BatchID
        '
        Me.BatchID.HeaderText = "ID"
        Me.BatchID.Name = "BatchID"
        Me.BatchID.Visible = False
        '
        'BatchNo
        '
        Me.BatchNo.HeaderText = "Batch No"
        Me.BatchNo.Name = "BatchNo"
        '
        'BatchDate
        '
        Me.BatchDate.HeaderText = "Date"
        Me.BatchDate.Name = "BatchDate"
        '
        'Quantity
        '
        Me.Quantity.HeaderText = "Stock"
        Me.Quantity.Name = "Quantity"
        '
        'PurchaseRate
        '
        Me.PurchaseRate.HeaderText = "P.Rate"
        Me.PurchaseRate.Name = "PurchaseRate"
        '
        'SalesRate
        '
        Me.SalesRate.HeaderText = "S.Rate"
        Me.SalesRate.Name = "SalesRate"
        '
        'Salesrate1
        '
        Me.Salesrate1.HeaderText = "W.Rate"
        Me.Salesrate1.Name = "Salesrate1"
        '
        'MRP
        '
        Me.MRP.HeaderText = "MRP"
        Me.MRP.Name = "MRP"
        '
        'WSQty
        '
        Me.WSQty.HeaderText = "W.Qty"
        Me.WSQty.Name = "WSQty"
        '
        'StopSales
        '
        Me.StopSales.HeaderText = "Stop"
        Me.StopSales.Name = "StopSales"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BTN_Save, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 361)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(720, 29)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'BTN_Save
        '
        Me.BTN_Save.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Save.Location = New System.Drawing.Point(3, 3)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(354, 23)
        Me.BTN_Save.TabIndex = 0
        Me.BTN_Save.Text = "&Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(363, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(354, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Close"
        '
        'MASTER_BATCH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(720, 390)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.TITLELabel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.Name = "MASTER_BATCH"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BATCH"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TITLELabel As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BatchID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PurchaseRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Salesrate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WSQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StopSales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BTN_Save As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
