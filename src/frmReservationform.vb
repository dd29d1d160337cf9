' Declares the WinForms controls of one part of a designer-generated partial form class: panels
' holding paired labels and text boxes, labels that can take clicks, a grid, the text and button
' columns of its grids, and two public DateTime fields. These fields only hold references. Nothing
' here creates, lays out or wires a control, so each stays Nothing until other code in the class
' assigns it. Handlers bound through Handles clauses attach at that moment.
Imports Microsoft.SqlServer.Management.Smo
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend plus WithEvents makes these fields visible to the whole assembly. Reassigning one
    ''' moves every Handles-bound handler from the old object to the new one.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents PCheckoutDate As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LGraceHrs As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents PActualoutDate As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextBox content is always a string, so any arithmetic on these counts must parse it and cope
    ''' with empty or non-numeric text.
    ''' </summary>
    Friend WithEvents PChild As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents PAdult As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LBookNo As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LBookingType As System.Windows.Forms.Label
    ''' <summary>
    ''' Although a Label takes no focus, it still raises Click, so WithEvents lets a handler treat
    ''' it as a clickable control.
    ''' </summary>
    Friend WithEvents BTNBookType As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LBookingReferrence As System.Windows.Forms.Label
    Friend WithEvents BTNBookRef As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Plantxt As System.Windows.Forms.Label
    Friend WithEvents BTN_Plan As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents PStaff As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents RBillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RParticular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRoomNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BTN_AddReceipt As System.Windows.Forms.Label
    ''' <summary>
    ''' RTGrid is the only DataGridView field here. A column belongs to a grid only once it is added
    ''' to that grid's Columns collection, so these declarations do not fix which grid holds each
    ''' column.
    ''' </summary>
    Friend WithEvents RTGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RTRoomNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RTParticular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RTReceipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SettlementType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentMode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CardType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankName As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A button column raises no click event of its own. A press surfaces through the grid's cell
    ''' click events, so a handler must compare the column index with this column before acting on
    ''' the row.
    ''' </summary>
    Friend WithEvents RDelete_BTN As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RoomNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RoomQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Disc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gross As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Grid cells compute nothing, so GST, GstAmount, Gross and TAmount show only what code writes
    ''' into them. They must be rewritten whenever a cell they depend on changes.
    ''' </summary>
    Friend WithEvents GST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GstAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RM_Delete_BTN As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' These fields are Public, unlike the Friend controls, so any code holding the form can read
    ''' or set them. Until assigned they hold DateTime.MinValue.
    ''' </summary>
    Public Check_In_Time As DateTime
    Public Check_OUT_Time As DateTime

End Class
