Imports System.Drawing.Printing
' A drawn (GUI) voucher: the layout row of GUI_Page_Settings names the printer and two queries
' taking @VNo. The bill name is drawn as a title, the header query's columns as labelled fields and
' the body query's rows as a ruled table.
Public Class GUI_Voucher
    ''' <summary>
    ''' Print_Document uses these as the preview tab's Tag and caption when PrintType is
    ''' previewonmastertab.
    ''' </summary>
    Public ReportID As String = ""
    Public ReportName As String = ""
    Dim Title As String
    Dim Header As New DataTable
    Dim Body As New DataTable
    ''' <summary>
    ''' It is -1 until the title and header fields are drawn, then the index of the next body row;
    ''' it carries over between PrintPage calls.
    ''' </summary>
    Dim RowNo As Integer

    Public Sub PRINT(ByVal VNo As Object, ByVal LayoutID As Object, ByVal PrintType As String)
        Try
            Dim Layout As DataTable = CUI_Voucher.Voucher_Table("SELECT * FROM GUI_Page_Settings WHERE ID=@VNo", LayoutID)
            If Layout.Rows.Count = 0 Then Exit Sub
            Dim Row As DataRow = Layout.Rows(0)
            Title = Row("BillName").ToString
            ' Fresh tables keep a layout with a NULL query from drawing the previous voucher's
            ' rows.
            Header = New DataTable
            Body = New DataTable
            If Not IsDBNull(Row("HeaderQuery")) Then Header = CUI_Voucher.Voucher_Table(Row("HeaderQuery"), VNo)
            If Not IsDBNull(Row("BodyQuery")) Then Body = CUI_Voucher.Voucher_Table(Row("BodyQuery"), VNo)
            ' The document name becomes the preview tab's caption when ReportName is empty.
            PrintDocument1.DocumentName = Title
            CUI_Voucher.Print_Document(PrintDocument1, PrintPreviewDialog1, Row("Printer"), PrintType, ReportID, ReportName)
        Catch ex As Exception
            Error_Update(ex.Message)
            MsgBox("Print Failed: " & ex.Message)
        End Try
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resetting here makes every print or preview run start again with the title and the first
        ' body row.
        RowNo = -1
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim G As Graphics = e.Graphics
        Dim M As RectangleF = CUI_Voucher.Page_Margins(PrintDocument1, e)
        ' NoWrap keeps each cell on one line, clipped to its column's rectangle instead of running
        ' into the row below.
        Dim One As New StringFormat(StringFormatFlags.NoWrap)
        Using F As New Font(FontFamily.GenericSansSerif, 9), B As New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold), T As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
            ' Each field and body row takes one line of the regular font plus two units of gap.
            Dim H As Single = F.GetHeight(G) + 2
            Dim Y As Single = M.Top
            ' The title and the header fields open the first page only.
            If RowNo = -1 Then
                G.DrawString(Title, T, Brushes.Black, M.Left, Y)
                Y += T.GetHeight(G) + 6
                For Each R As DataRow In Header.Rows
                    For Each C As DataColumn In Header.Columns
                        G.DrawString(C.ColumnName, B, Brushes.Black, M.Left, Y)
                        G.DrawString(R(C).ToString, F, Brushes.Black, M.Left + M.Width / 4, Y)
                        Y += H
                    Next
                Next
                RowNo = 0
            End If
            If Body.Columns.Count > 0 Then
                ' Columns share the width equally: 500 units of margin width and 4 columns give
                ' 125 each.
                Dim W As Single = M.Width / Body.Columns.Count
                Y += 4
                G.DrawLine(Pens.Black, M.Left, Y, M.Right, Y)
                For c As Integer = 0 To Body.Columns.Count - 1
                    G.DrawString(Body.Columns(c).ColumnName, B, Brushes.Black, New RectangleF(M.Left + c * W, Y + 2, W, H), One)
                Next
                Y += H + 2
                G.DrawLine(Pens.Black, M.Left, Y, M.Right, Y)
                ' Column headings are drawn again on every page, and rows are added until the next
                ' one would cross the bottom margin.
                While RowNo < Body.Rows.Count AndAlso Y + H <= M.Bottom
                    For c As Integer = 0 To Body.Columns.Count - 1
                        G.DrawString(Body.Rows(RowNo)(c).ToString, F, Brushes.Black, New RectangleF(M.Left + c * W, Y + 2, W, H), One)
                    Next
                    Y += H
                    RowNo += 1
                End While
                G.DrawLine(Pens.Black, M.Left, Y + 2, M.Right, Y + 2)
            End If
        End Using
        ' Another page follows while body rows remain, so a voucher with no body rows prints on
        ' one page.
        e.HasMorePages = RowNo < Body.Rows.Count
    End Sub
End Class
