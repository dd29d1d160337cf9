' Declares the controls and a few per-instance state fields of the MASTER_BILLCLEAR Windows Forms
' form as one part of a partial class. The constructor runs InitializeComponent, which must come
' before any use of these control fields. Dispose releases the designer's component container
' before handing cleanup to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets event handlers elsewhere in the class attach with Handles
    ''' clauses, and rebinds them whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents LDebit As System.Windows.Forms.Label
    Friend WithEvents L5 As System.Windows.Forms.Label
    Friend WithEvents PCredit As System.Windows.Forms.Panel
    Friend WithEvents LCredit As System.Windows.Forms.Label
    Friend WithEvents L6 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LNetAmount As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents SalesType As System.Windows.Forms.Label
    Friend WithEvents TDate As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents BTN_Bulkamount As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EdittimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Column objects of a DataGridView, kept as fields so code can reach them by name instead of
    ''' by index.
    ''' </summary>
    Friend WithEvents MODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Receipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Discount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Netamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BALANCE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMENT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COMMENT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents LDamagereturn As System.Windows.Forms.Label
    Friend WithEvents PP1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PP3 As System.Windows.Forms.Panel
    Friend WithEvents BTNPostDate As System.Windows.Forms.Label
    Friend WithEvents PP2 As System.Windows.Forms.Panel
    Friend WithEvents LCheckname As System.Windows.Forms.Label

    ''' <summary>
    ''' Until assigned, a DateTime field holds DateTime.MinValue, not the current time.
    ''' </summary>
    Dim Billingtime As DateTime
    Dim modes As String = ""
    ''' <summary>
    ''' Starts as "NEW" on every new instance of the form.
    ''' </summary>
    Dim EditMode As String = "NEW"
    Dim DateValue As DateTime
    ''' <summary>
    ''' Initialised to the date the form is created, with no time part.
    ''' </summary>
    Dim PostDateValue As DateTime = Date.Today

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not during
        ' finalization, and the container may be Nothing if the form never created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
