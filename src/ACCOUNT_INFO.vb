' Holds part of a Windows Forms form: its text box, label, group box and panel controls, plus
' fields for key, party, row-index, edit-mode and table state. The constructor builds the
' controls, and Dispose frees the component container before disposing the base form.
Imports System.Xml.XPath
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Imports Microsoft.Office
Imports win = System.Windows.Forms
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents EmailID1Txt As System.Windows.Forms.TextBox
    Friend WithEvents DOBTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ShortNameTxt As renrifen.Tamiltxt
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TPin As renrifen.Tamiltxt
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Districttxt As renrifen.Tamiltxt

    Dim KeyValue As String
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim PGridRowIndex As Integer = 0
    Dim IdStatus As Boolean = True
    Dim ImageList As System.Windows.Forms.ImageList
    Dim FormKeyDown As Boolean = True
    ''' <summary>
    ''' A non-generic Hashtable, so its keys and values are stored as Object and need casting when
    ''' read.
    ''' </summary>
    Dim TNode As New Hashtable
    Dim TStop As Boolean = False
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can read or set it.
    ''' </summary>
    Public Read As Boolean = False
    Dim TREEAFTER As Boolean = False
    Dim MaritalStatus As String = ""
    Dim COPYText As String = ""
    Public NameData As String = ""
    Dim WEditMode As Boolean = False
    Dim dt As New DataTable
    Dim OLDNAME As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Guarded because components may be Nothing, and it is freed only on an explicit dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form can release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
