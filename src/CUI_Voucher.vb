Imports System.Data.SqlClient
Imports System.Drawing.Printing
' A text (CUI) voucher: the layout row of CUI_Page_Settings names the printer, the line width in
' characters and two queries taking @VNo. The header query's columns print as "Name : value"
' lines, the body query's rows as fixed-width columns under their names.
Public Class CUI_Voucher
    Public ReportGen As Boolean
    Public ReportInfo As String = ""
    Dim Lines As New List(Of String)
    Dim LineNo As Integer

    Public Sub PRINT(ByVal VNo As Object, ByVal LayoutID As Object, ByVal PrintType As String, ByVal Mode As String)
        Try
            Dim Layout As DataTable = Voucher_Table("SELECT * FROM CUI_Page_Settings WHERE ID=@VNo", LayoutID)
            If Layout.Rows.Count = 0 Then Exit Sub
            Dim Row As DataRow = Layout.Rows(0)
            Dim Width As Integer = IIf(IsDBNull(Row("Width")), 40, Row("Width"))
            Lines.Clear()
            Lines.Add(Row("BillName").ToString)
            Lines.Add(New String("-"c, Width))
            If Not IsDBNull(Row("HeaderQuery")) Then
                For Each H As DataRow In Voucher_Table(Row("HeaderQuery"), VNo).Rows
                    For Each C As DataColumn In H.Table.Columns
                        Lines.Add(C.ColumnName.PadRight(12) & ": " & H(C).ToString)
                    Next
                Next
            End If
            If Not IsDBNull(Row("BodyQuery")) Then
                Dim Body As DataTable = Voucher_Table(Row("BodyQuery"), VNo)
                Dim W As Integer = Width \ Math.Max(Body.Columns.Count, 1)
                Dim Cells As New List(Of String)
                For Each C As DataColumn In Body.Columns
                    Cells.Add(Cell(C.ColumnName, W))
                Next
                Lines.Add(New String("-"c, Width))
                Lines.Add(String.Join("", Cells))
                Lines.Add(New String("-"c, Width))
                For Each B As DataRow In Body.Rows
                    Cells.Clear()
                    For Each C As DataColumn In Body.Columns
                        Cells.Add(Cell(B(C).ToString, W))
                    Next
                    Lines.Add(String.Join("", Cells))
                Next
                Lines.Add(New String("-"c, Width))
            End If
            ReportInfo = String.Join(vbCrLf, Lines)
            ' ReportGen asks only for the text in ReportInfo.
            If ReportGen = True Then Exit Sub
            Print_Document(PrintDocument1, PrintPreviewDialog1, Row("Printer"), PrintType, "", "")
        Catch ex As Exception
            Error_Update(ex.Message)
            MsgBox("Print Failed: " & ex.Message)
        End Try
    End Sub

    Private Function Cell(ByVal Value As String, ByVal W As Integer) As String
        If Value.Length >= W Then Value = Value.Substring(0, Math.Max(W - 1, 0))
        Return Value.PadRight(W)
    End Function

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        LineNo = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim M As RectangleF = Page_Margins(PrintDocument1, e)
        Using F As New Font(FontFamily.GenericMonospace, 9)
            Dim Y As Single = M.Top
            While LineNo < Lines.Count AndAlso Y + F.GetHeight(e.Graphics) <= M.Bottom
                e.Graphics.DrawString(Lines(LineNo), F, Brushes.Black, M.Left, Y)
                Y += F.GetHeight(e.Graphics)
                LineNo += 1
            End While
        End Using
        e.HasMorePages = LineNo < Lines.Count
    End Sub

    ' The page's margins in the unit Doc draws in. On a printer that is points (the margins come
    ' in hundredths of an inch), the unit in which Mono's printing keeps text and lines in their
    ' places; a preview keeps the default unit, in which Mono's preview keeps the text drawn in a
    ' layout rectangle.
    Friend Shared Function Page_Margins(ByVal Doc As PrintDocument, ByVal e As PrintPageEventArgs) As RectangleF
        If Doc.PrintController.IsPreview Then Return e.MarginBounds
        e.Graphics.PageUnit = GraphicsUnit.Point
        Return New RectangleF(e.MarginBounds.Left * 0.72F, e.MarginBounds.Top * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
    End Function

    ' Runs a layout query with the voucher number as @VNo.
    Friend Shared Function Voucher_Table(ByVal Qry As String, ByVal VNo As Object) As DataTable
        Dim Table As New DataTable
        Using Cmd As New SqlCommand(Qry, Con_Open())
            Cmd.Parameters.Add(New SqlParameter("@VNo", VNo))
            Using Da As New SqlDataAdapter(Cmd)
                Da.Fill(Table)
            End Using
        End Using
        Return Table
    End Function

    ' Prints Doc on the layout's printer (Printer1-5 through Get_Printer, else the name itself, else
    ' the default printer), or previews it for "preview" and, as a main window tab, for
    ' "previewonmastertab".
    Friend Shared Sub Print_Document(ByVal Doc As PrintDocument, ByVal Preview As PrintPreviewDialog, ByVal Printer As Object, ByVal PrintType As String, ByVal ReportID As String, ByVal ReportName As String)
        Select Case LCase(PrintType)
            Case "preview"
                Preview.ShowDialog()
            Case "previewonmastertab"
                Preview.Text = IIf(ReportName = "", Doc.DocumentName, ReportName)
                Preview.Tag = ReportID
                MAINFORM.MDITAB.TabPages.Add(Preview)
            Case Else
                If Not IsDBNull(Printer) AndAlso Get_Printer(Printer) <> "" Then Doc.PrinterSettings.PrinterName = Get_Printer(Printer)
                Doc.Print()
        End Select
    End Sub
End Class
