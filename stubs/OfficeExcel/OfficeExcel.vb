' Stand-in for Microsoft.Office.Interop.Excel, the COM interface of the Excel host program, which is
' not installed here. It holds only the members REP_GENERATE.ExportExcel calls. Creating an
' Application fails the way it does on a machine without Excel (COM class not registered), so the
' caller's own error handling runs; the other members are never reached.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Sub New()
            Throw New COMException("Excel is not installed (class not registered)", &H80040154)
        End Sub
        Public ReadOnly Property Workbooks As Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add(ByVal Template As Object) As Workbook
            Return Nothing
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets(ByVal Index As Object) As Object
            Get
                Return Nothing
            End Get
        End Property
        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Public Property Cells(ByVal Row As Object, ByVal Column As Object) As Object
            Get
                Return Nothing
            End Get
            Set(ByVal Value As Object)
            End Set
        End Property
        Public Function Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Range
            Return Nothing
        End Function
        Public Sub SaveAs(ByVal Filename As String)
        End Sub
    End Class

    Public Class Range
        Public ReadOnly Property Font As Font
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class

End Namespace
