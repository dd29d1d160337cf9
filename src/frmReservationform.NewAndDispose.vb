' Holds the reservation form's public fields, which start at zero, empty strings or empty lists,
' plus a constructor that builds the designer controls and a Dispose that releases the component
' container before the base form's cleanup.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    Public ID As Integer = 0
    Public Delete_Room As Integer = 0
    Public RoomID_List As New ArrayList
    Public D_RoomID_List As New ArrayList
    Public RoomNo_List As New ArrayList
    Public Splitroom As Integer = 0
    Public In_Status As String = ""
    Public NoNeedCheckIn As Integer = 0
    Public Roomqty_List As New ArrayList
    Private Print_ASK As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, so not when called from the
        ' finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
