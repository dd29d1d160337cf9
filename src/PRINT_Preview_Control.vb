Imports System.Drawing.Printing
''' <summary>
''' Print preview of a report grid, hosted by REP_GENERATE in its panel. The pages hold the title,
''' the header row and as many grid rows as fit, with the visible columns scaled to the page width.
''' </summary>
Public Class PRINT_Preview_Control
    Public DGV As DataGridView
    ' The report grid's Name: a name containing "Landscape" prints across the page.
    Public Orientation As String = ""
    Public printtype As String = ""
    Private Title As String = ""
    Private NextRow As Integer

    ''' <summary>Mode "PREVIEW" shows the pages here; any other mode prints them.</summary>
    Public Sub Print_BTN_Click(ByVal sender As Object, ByVal e As EventArgs, ByVal mode As String, ByVal title As String)
        Me.Title = title
        Dock = DockStyle.Fill
        PDoc.DocumentName = title
        PDoc.DefaultPageSettings.Landscape = Orientation.ToLower.Contains("landscape")
        If mode = "PREVIEW" Then
            PPC.InvalidatePreview()
        Else
            ' The preview leaves its own controller on PDoc; a print goes to the printer.
            PDoc.PrintController = New StandardPrintController
            PDoc.Print()
        End If
    End Sub

    Private Sub Print_BTN_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Print_BTN.Click
        Print_BTN_Click(sender, e, "PRINT", Button2.Text)
    End Sub

    Private Sub PDoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PDoc.BeginPrint
        NextRow = 0
    End Sub

    Private Sub PDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PDoc.PrintPage
        Dim Cols As List(Of DataGridViewColumn) = DGV.Columns.Cast(Of DataGridViewColumn).Where(Function(C) C.Visible).OrderBy(Function(C) C.DisplayIndex).ToList
        Dim Page As RectangleF = CUI_Voucher.Page_Margins(PDoc, e)
        Dim Scale As Single = Page.Width / Math.Max(1, Cols.Sum(Function(C) C.Width))
        Using Body As New Font("Arial", 8), Head As New Font("Arial", 8, FontStyle.Bold), TitleFont As New Font("Arial", 12, FontStyle.Bold)
            Dim Y As Single = Page.Top
            e.Graphics.DrawString(Title, TitleFont, Brushes.Black, Page.Left, Y)
            Y += TitleFont.GetHeight(e.Graphics) + 6
            Dim H As Single = Body.GetHeight(e.Graphics) + 4
            PrintLine(e.Graphics, Cols, Scale, Page.Left, Y, Head, Function(C) C.HeaderText)
            Y += H
            e.Graphics.DrawLine(Pens.Black, Page.Left, Y - 2, Page.Right, Y - 2)
            While NextRow < DGV.Rows.Count AndAlso Y + H <= Page.Bottom
                Dim Row As DataGridViewRow = DGV.Rows(NextRow)
                PrintLine(e.Graphics, Cols, Scale, Page.Left, Y, Body, Function(C) Row.Cells(C.Index).FormattedValue & "")
                Y += H
                NextRow += 1
            End While
        End Using
        e.HasMorePages = NextRow < DGV.Rows.Count
    End Sub

    Private Sub PrintLine(ByVal G As Graphics, ByVal Cols As List(Of DataGridViewColumn), ByVal Scale As Single, ByVal X As Single, ByVal Y As Single, ByVal F As Font, ByVal Text As Func(Of DataGridViewColumn, String))
        For Each C As DataGridViewColumn In Cols
            Using Format As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                If (C.Tag & "").ToLower.Contains("num") Then Format.Alignment = StringAlignment.Far
                G.DrawString(Text(C), F, Brushes.Black, New RectangleF(X, Y, C.Width * Scale - 4, F.GetHeight(G) + 2), Format)
            End Using
            X += C.Width * Scale
        Next
    End Sub
End Class
