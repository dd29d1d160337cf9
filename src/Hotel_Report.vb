' Shows report screens inside the panel CPanel and exports a grid to an Excel file. Each report
' button builds a frmCustomLedger as a child form with a fixed Name and caption, hides every
' control in CPanel, then either shows the existing child with that Name again or adds and shows
' the new one. Only the first click for a given Name adds a form; on later clicks the new instance
' is never added or shown. ExportToExcel takes the grid, file name and sheet name from My.Settings
' (Super_DGV, Super_ReportTitle, Super_ReportSheet), so other code must set those before Excel_BTN
' is clicked. Resize reshapes CPanel through Roundshapemod.
Imports System.IO
Public Class Hotel_Report
    Private Invoicevalue As String = ""
    Private GST_Condition As String = ""

    ''' <summary>
    ''' Opens the check-out summary in CPanel, or shows it again if it is already there.
    ''' </summary>
    Private Sub Checkout_Summary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkout_Summary.Click


        Try

            Dim FORM As New frmCustomLedger
            FORM.Name = "HotelCheckout_Summary"
            ' A Form can only be added to another control's Controls collection once TopLevel is
            ' False; adding a top-level form throws, and the empty Catch would then leave the
            ' panel with everything hidden.
            FORM.TopLevel = False
            Dim ContainsTF As Integer = 0

            FORM.BTN_Ledger.Text = "Hotel Check OUT Summary"
            ' Every child is hidden first, so only the match stays visible. Example: with
            ' "HotelGST_Summary" and "HotelCheckout_Summary" in the panel, both are hidden and the
            ' check-out one is shown again.
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "HotelCheckout_Summary" Then
                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            ' ContainsTF stays 0 only when no child has this Name, which is the first click.
            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try


    End Sub

 
    Private Sub Excel_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel_BTN.Click
        Try
            ' ExportToExcel catches and reports its own errors, so this Try only sees errors
            ' raised outside that method.
            Call ExportToExcel()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Builds the whole workbook in memory from the grid's visible columns, with one header row and
    ''' then one row per grid row, and writes nothing to disk until Save.
    ''' </summary>
    Public Sub ExportToExcel()
        Try

            Dim file As New SaveFileDialog
            file.Filter = "Excel|*.xls;*.xlsx"
            file.FileName = My.Settings.Super_ReportTitle
            ' Cancelling skips all the work and only shows the cancel message.
            If file.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim w As New CarlosAg.ExcelXmlWriter.Workbook

                Dim s As CarlosAg.ExcelXmlWriter.Worksheet = w.Worksheets.Add(My.Settings.Super_ReportSheet)
                ' This first row holds the headers. The variable r is reused later for each data
                ' row.
                Dim r As CarlosAg.ExcelXmlWriter.WorksheetRow = s.Table.Rows.Add()


                ' VB's "/" gives a Double, which is rounded when stored in an Integer. Hidden
                ' columns are counted too. Example: a width of 800 over 6 columns gives 133.33,
                ' stored as 133. With zero columns the conversion throws, and the export ends with
                ' the error's message.
                Dim oneCellHX As Integer = My.Settings.Super_DGV.Width / My.Settings.Super_DGV.Columns.Count

                For I As Integer = 0 To My.Settings.Super_DGV.ColumnCount - 1 Step 1
                    If My.Settings.Super_DGV.Columns.Item(I).Visible = True Then
                        Dim column As New CarlosAg.ExcelXmlWriter.WorksheetColumn
                        ' FillWeight is scaled so that 100 means one average cell. Example:
                        ' FillWeight 50 with oneCellHX 133 gives 0.5 × 133 = 66.5.
                        column.Width = (My.Settings.Super_DGV.Columns.Item(I).FillWeight * 0.01) * oneCellHX
                        s.Table.Columns.Add(column)

                        ' A header is added only for a visible column, and the same columns are
                        ' skipped in the data loop, so headers and values stay aligned.
                        r.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(My.Settings.Super_DGV.Columns.Item(I).HeaderText))
                    End If
                Next

                ' RowCount includes the grid's new-row line when the grid allows adding rows, so
                ' that row is exported with its empty values.
                For II As Integer = 0 To My.Settings.Super_DGV.RowCount - 1 Step 1
                    r = s.Table.Rows.Add()
                    For III As Integer = 0 To My.Settings.Super_DGV.ColumnCount - 1 Step 1
                        If My.Settings.Super_DGV.Columns(III).Visible = False Then Continue For
                        ' An empty value goes into the export as "", the grid keeps it.
                        Dim CellValue As Object = My.Settings.Super_DGV.Rows(II).Cells(III).Value
                        If IsDBNull(CellValue) Then CellValue = ""
                        Dim cell As CarlosAg.ExcelXmlWriter.WorksheetCell
                        ' Every column's Tag must be set, because ToString on a missing Tag throws
                        ' and the export stops with the error's message. A tag containing "num", in
                        ' any case, writes the cell as a Number.
                        If My.Settings.Super_DGV.Columns(III).Tag.ToString.ToLower.Contains("num") = True Then
                            cell = New CarlosAg.ExcelXmlWriter.WorksheetCell(CellValue, CarlosAg.ExcelXmlWriter.DataType.Number)
                        Else
                            cell = New CarlosAg.ExcelXmlWriter.WorksheetCell(CellValue)
                        End If
                        r.Cells.Add(cell)
                    Next
                Next
                ' file.FileName now holds the full path the user chose in the dialog.
                w.Save(file.FileName)
                ' This message appears only after Save returns. Any earlier error shows its own
                ' message instead.
                MsgBox("Exported")
            Else
                MsgBox("Exported Cancelled")
            End If
        Catch ex As Exception
            ' Any error from the dialog through Save ends the export here, with its message shown
            ' as critical.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    ''' <summary>
    ''' Releases a COM wrapper with Marshal.ReleaseComObject. A full garbage collection runs in the
    ''' Finally whether or not the release succeeds. An object that is not a COM object makes the
    ''' release throw, and the Catch handles that.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub Print_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Hotel_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Hotel_Report_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on each resize, so CPanel is passed to RoundShape again after every size change.
        Call Roundshapemod.RoundShape(CPanel, 48)

    End Sub

    ''' <summary>
    ''' Same show-or-add steps as the check-out summary, keyed on "HotelGST_Summary". The Name set
    ''' here and the string tested in the loop must match, or a new copy is added on every click.
    ''' </summary>
    Private Sub GST_Summary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GST_Summary.Click


        Try


            Dim FORM As New frmCustomLedger
            FORM.Name = "HotelGST_Summary"
            FORM.TopLevel = False
            Dim ContainsTF As Integer = 0


            FORM.BTN_Ledger.Text = "Hotel GST Summary"
            ' Example: if only "HotelRoom_Summary" is in the panel, it is hidden, nothing matches,
            ' and a new GST form is added.
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "HotelGST_Summary" Then

                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens or shows again the room summary keyed on "HotelRoom_Summary". Its caption is set
    ''' before the panel search, the same as the other handlers.
    ''' </summary>
    Private Sub Room_Summary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Room_Summary.Click

        Try


            Dim FORM As New frmCustomLedger
            FORM.Name = "HotelRoom_Summary"
            FORM.TopLevel = False
            Dim ContainsTF As Integer = 0
            FORM.BTN_Ledger.Text = "Hotel ROOM Summary"
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "HotelRoom_Summary" Then

                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cleaning summary keyed on "CleaningSummary". Other reports stay in CPanel, hidden, so
    ''' switching back to one keeps its earlier state.
    ''' </summary>
    Private Sub BTN_CleaningSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CleaningSummary.Click

        Try

            Dim FORM As New frmCustomLedger
            FORM.Name = "CleaningSummary"
            FORM.TopLevel = False
            FORM.BTN_Ledger.Text = "Cleaning SUMMARY"
            Dim ContainsTF As Integer = 0
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "CleaningSummary" Then
                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Occupied rooms view keyed on "Occupied_Rooms". The name differs from the caption text, so
    ''' the caption can change without breaking the lookup.
    ''' </summary>
    Private Sub BTN_OccupiedRooms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OccupiedRooms.Click

        Try

            Dim FORM As New frmCustomLedger
            FORM.Name = "Occupied_Rooms"
            FORM.TopLevel = False
            FORM.BTN_Ledger.Text = "Occupied ROOMS"
            Dim ContainsTF As Integer = 0
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Occupied_Rooms" Then
                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reserved rooms view keyed on "Reserved_Rooms", with the same hide-all-then-show-one steps.
    ''' </summary>
    Private Sub BTN_ReservedRooms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ReservedRooms.Click

        Try

            Dim FORM As New frmCustomLedger
            FORM.Name = "Reserved_Rooms"
            FORM.TopLevel = False
            FORM.BTN_Ledger.Text = "Reserved ROOMS"
            Dim ContainsTF As Integer = 0
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "Reserved_Rooms" Then
                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Receipts view keyed on "HotelReceipt". Like every other report it is added at most once, so
    ''' CPanel holds at most one form per report name.
    ''' </summary>
    Private Sub Receipt_Details_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Receipt_Details.Click

        Try

            Dim FORM As New frmCustomLedger
            FORM.Name = "HotelReceipt"
            FORM.TopLevel = False


            FORM.BTN_Ledger.Text = "Hotel RECEIPTS"
            Dim ContainsTF As Integer = 0
            For i As Integer = 0 To CPanel.Controls.Count - 1 Step 1
                CPanel.Controls(i).Hide()
                If CPanel.Controls(i).Name = "HotelReceipt" Then

                    CPanel.Controls(i).Show()
                    ContainsTF = 1
                End If
            Next

            If ContainsTF = 0 Then
                CPanel.Controls.Add(FORM)
                FORM.Show()
            End If


        Catch ex As Exception

        End Try


    End Sub
End Class
