' Hosts seven report screens inside CPanel and lets the user export or preview the grid of the one
' that is open. A button click, or the form's Tag when the form is first shown, calls one report
' method; it builds a non-top-level form, hides every CPanel child, and either re-shows a child
' already carrying that report's Name or adds the new form. Only when an existing child is
' re-shown are its DGV and SubTitle copied into My.Settings. Excel_BTN_Click and Print_BTN_Click
' read those settings back, choosing the pair by the form's caption. Load leaves visible only the
' button whose id matches Tag, and Shown then opens that report.
Option Explicit On

Imports System.IO
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Data.SqlClient
Public Class REP_GENERATE
    ''' <summary>
    ''' Starts empty and is copied unchanged into every report form created below, together with
    ''' GST_Condition.
    ''' </summary>
    Dim Invoicevalue As String = ""
    Dim GST_Condition As String = ""

    ''' <summary>
    ''' One handler serves the seven buttons and picks the view by the sender's Name.
    ''' </summary>
    Private Sub BTN_Sales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Sales.Click, BTN_Purchase.Click, BTN_Product.Click, BTN_Account.Click, BTN_Profit.Click, BTN_FinalAccounts.Click, BTN_Hotel.Click
        ' sender is typed Object, so Name is resolved late; each button's own Name matches exactly
        ' one case.
        Select Case sender.Name
            Case BTN_Sales.Name
                Sales()
            Case BTN_Purchase.Name
                Purchase()
            Case BTN_Product.Name
                Product()
            Case BTN_Account.Name
                Account()
            Case BTN_Profit.Name
                Profit()
            Case BTN_FinalAccounts.Name
                Finalaccount()
            Case BTN_Hotel.Name
                Hotel()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the sales report in CPanel, reusing the form from an earlier visit if one is present.
    ''' </summary>
    Sub Sales()
        Try

            ' A new form is built on every call; when the loop below finds an existing one (added
            ' = 1), the new form is never added and the earlier form is kept.
            Dim Sales As New REPSales_Module
            Sales.Name = "REPSales_Module"
            Sales.Invoicevalue = Invoicevalue
            Sales.GST_Condition = GST_Condition
            Dim Y As Object
            ' A Form must have TopLevel off before it can be added to a control's Controls
            ' collection; otherwise Add throws and the empty Catch swallows it.
            Sales.TopLevel = False

            Dim added As Integer = 0
            ' Every child is hidden, including a print preview, so afterwards at most the matching
            ' report is visible.
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPSales_Module" Then
                    Y = CPanel.Controls(l)
                    ' Y is Object, so DGV and SubTitle are looked up late on whatever form has
                    ' this Name; these two settings are what export and print read for the "sales"
                    ' caption.
                    My.Settings.Sales_DGV = Y.DGV
                    My.Settings.Sales_ReportTitle = Y.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            ' First visit: nothing matched, so the fresh form joins CPanel. My.Settings is not
            ' written on this path.
            If added = 0 Then
                Me.CPanel.Controls.Add(Sales)

                Sales.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same steps as Sales, for the profit report and the Profit_ settings pair.
    ''' </summary>
    Sub Profit()
        Try

            Dim Sales As New REPProfit_Module
            Sales.Name = "REPProfit_Module"
            Sales.Invoicevalue = Invoicevalue
            Sales.GST_Condition = GST_Condition
            Dim Y As Object
            Sales.TopLevel = False

            Dim added As Integer = 0
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPProfit_Module" Then
                    Y = CPanel.Controls(l)
                    My.Settings.Profit_DGV = Y.DGV
                    My.Settings.Profit_ReportTitle = Y.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            If added = 0 Then
                Me.CPanel.Controls.Add(Sales)

                Sales.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same steps as Sales, for the final accounts report and the Final_ settings pair.
    ''' </summary>
    Sub Finalaccount()
        Try

            Dim Sales As New REPFinal_Account
            ' The Name set here, not the class name, is what the loop below searches for.
            Sales.Name = "REPFinalAccounts_Module"
            Sales.Invoicevalue = Invoicevalue
            Sales.GST_Condition = GST_Condition
            Dim Y As Object
            Sales.TopLevel = False

            Dim added As Integer = 0
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPFinalAccounts_Module" Then
                    Y = CPanel.Controls(l)
                    My.Settings.Final_DGV = Y.DGV
                    My.Settings.Final_ReportTitle = Y.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            If added = 0 Then
                Me.CPanel.Controls.Add(Sales)

                Sales.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Sales for the hotel report, but it writes the Final_ pair that Finalaccount
    ''' also uses, so whichever of the two was last re-shown supplies the grid for export and print.
    ''' </summary>
    Sub Hotel()
        Try

            Dim Sales As New REPHotel_Module
            Sales.Name = "REPHotel_Module"
            Sales.Invoicevalue = Invoicevalue
            Sales.GST_Condition = GST_Condition
            Dim KG As Object
            Sales.TopLevel = False

            Dim added As Integer = 0
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPHotel_Module" Then
                    KG = CPanel.Controls(l)
                    My.Settings.Final_DGV = KG.DGV
                    My.Settings.Final_ReportTitle = KG.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            If added = 0 Then
                Me.CPanel.Controls.Add(Sales)

                Sales.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Sales, for the purchase report and the Purchase_ settings pair.
    ''' </summary>
    Sub Purchase()
        Try

            Dim Sales As New REPPurchase_Module
            Sales.Name = "REPPurchase_Module"
            Sales.Invoicevalue = Invoicevalue
            Sales.GST_Condition = GST_Condition
            Dim Y As Object
            Sales.TopLevel = False

            Dim added As Integer = 0
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPPurchase_Module" Then
                    Y = CPanel.Controls(l)
                    My.Settings.Purchase_DGV = Y.DGV
                    My.Settings.Purchase_ReportTitle = Y.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            If added = 0 Then
                Me.CPanel.Controls.Add(Sales)

                Sales.Show()

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same steps as Sales, for the product report and the Product_ settings pair.
    ''' </summary>
    Sub Product()
        Try

            Dim X As New REPProduct_Module
            X.Name = "REPProduct_Module"
            X.Invoicevalue = Invoicevalue
            X.GST_Condition = GST_Condition
            Dim Y As Object
            X.TopLevel = False
            Dim added As Integer = 0
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPProduct_Module" Then
                    Y = CPanel.Controls(l)
                    My.Settings.Product_DGV = Y.DGV
                    My.Settings.Product_ReportTitle = Y.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            If added = 0 Then
                Me.CPanel.Controls.Add(X)

                X.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same steps as Sales, for the account report and the Account_ settings pair.
    ''' </summary>
    Sub Account()
        Try

            Dim X As New REPAccount_Module
            X.Name = "REPAccount_Module"
            X.Invoicevalue = Invoicevalue
            X.GST_Condition = GST_Condition
            Dim Y As Object

            X.TopLevel = False
            Dim added As Integer = 0
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "REPAccount_Module" Then
                    Y = CPanel.Controls(l)
                    My.Settings.Account_DGV = Y.DGV
                    My.Settings.Account_ReportTitle = Y.SubTitle
                    Me.CPanel.Controls(l).Show()
                    added = 1
                End If
            Next
            If added = 0 Then
                Me.CPanel.Controls.Add(X)

                X.Show()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks the stored grid and title by the form's caption, ignoring case; any other caption
    ''' exports nothing.
    ''' </summary>
    Private Sub Excel_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Excel_BTN.Click
        Try
            Select Case Me.Text.ToLower
                Case "sales"
                    ExportToExcel(My.Settings.Sales_DGV, My.Settings.Sales_ReportTitle)
                Case "purchase"
                    ExportToExcel(My.Settings.Purchase_DGV, My.Settings.Purchase_ReportTitle)
                Case "account"
                    ExportToExcel(My.Settings.Account_DGV, My.Settings.Account_ReportTitle)
                Case "product"
                    ExportToExcel(My.Settings.Product_DGV, My.Settings.Product_ReportTitle)
                Case "profit"
                    ExportToExcel(My.Settings.Profit_DGV, My.Settings.Profit_ReportTitle)
                ' Both captions share one settings pair, matching what Finalaccount and Hotel
                ' write.
                Case "final accounts", "hotel"
                    ExportToExcel(My.Settings.Final_DGV, My.Settings.Final_ReportTitle)
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the visible columns of the grid, with the header row first, through ExcelXmlWriter.
    ''' A failure to write the file shows its message.
    ''' </summary>
    Public Sub ExportToExcel(ByVal M_DGV As DataGridView, ByVal ReportTitle As String)
        Try
            Dim file As New SaveFileDialog
            ' The dialog offers both extensions; the workbook is written through ExcelXmlWriter
            ' whichever is chosen.
            file.Filter = "Excel|*.xls;*.xlsx"
            ' The report title is proposed as the file name.
            file.FileName = ReportTitle
            If file.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim book As New CarlosAg.ExcelXmlWriter.Workbook()
                ' The sheet takes its name from the Super_ReportSheet setting.
                Dim sheet As CarlosAg.ExcelXmlWriter.Worksheet = book.Worksheets.Add(My.Settings.Super_ReportSheet)
                ' Labels
                Dim row As CarlosAg.ExcelXmlWriter.WorksheetRow = sheet.Table.Rows.Add()

                Dim nume As Integer = 0
                Try
                    ' With no columns the division yields infinity, converting that to Integer
                    ' throws, and the inner Catch leaves nume at 0.
                    nume = M_DGV.Width / M_DGV.Columns.Count
                Catch ex As Exception

                End Try

                For col As Integer = 0 To M_DGV.ColumnCount - 1
                    If M_DGV.Columns(col).Visible = True Then
                        Try
                            ' Each width is the column's FillWeight taken as a percentage of 50;
                            ' for example FillWeight 100 gives 100 * 0.01 * 50 = 50, and 150 gives
                            ' 75.
                            nume = 50
                            Dim column As New CarlosAg.ExcelXmlWriter.WorksheetColumn
                            column.Width = Math.Round(M_DGV.Columns(col).FillWeight * 0.01 * nume, 0)
                            sheet.Table.Columns.Add(column)

                            ' Headers are added only for visible columns, in the same order the
                            ' data loop below adds cells, so each header sits over its values.
                            row.Cells.Add(New CarlosAg.ExcelXmlWriter.WorksheetCell(M_DGV.Columns(col).HeaderText))
                        Catch ex As Exception
                        End Try

                    End If
                Next
                ' Items 
                For i As Integer = 0 To M_DGV.RowCount - 1
                    ' One sheet row is added per grid row; its cells are appended left to right,
                    ' skipping hidden columns.
                    row = sheet.Table.Rows.Add()
                    For j As Integer = 0 To M_DGV.ColumnCount - 1
                        Try
                            If M_DGV.Columns(j).Visible = True Then
                                ' An empty value goes into the export as "", the grid keeps it.
                                Dim CellValue As Object = M_DGV.Rows(i).Cells(j).Value
                                If IsDBNull(CellValue) Then CellValue = ""

                                Dim setcell As CarlosAg.ExcelXmlWriter.WorksheetCell
                                ' A column whose Tag contains "num" in any case is written as a
                                ' number cell.
                                If M_DGV.Columns(j).Tag.ToString.ToLower.Contains("num") Then
                                    ' Val reads only the leading number: "12.5 kg" gives 12.5,
                                    ' "1,234" gives 1, and "" or "abc" give 0.
                                    Dim numstr As String = Val(CellValue)
                                    setcell = New CarlosAg.ExcelXmlWriter.WorksheetCell(numstr, CarlosAg.ExcelXmlWriter.DataType.Number)
                                Else
                                    setcell = New CarlosAg.ExcelXmlWriter.WorksheetCell(CellValue)

                                End If

                                row.Cells.Add(setcell)
                            End If
                        Catch ex As Exception

                        End Try


                    Next
                Next

                ' The file is saved only after every row is built; cancelling the dialog writes
                ' nothing.
                book.Save(file.FileName)
                MsgBox("Exported")
            Else
                MsgBox("Exported Cancelled")
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Exports through Excel automation instead of ExcelXmlWriter, so it needs Excel available as a
    ''' COM server. It writes every column, hidden ones included, as text, with no title or column
    ''' widths.
    ''' </summary>
    Public Sub ExportExcel(ByVal DGV As DataGridView)
      
        Try

            Dim file As New SaveFileDialog
            file.Filter = "Excel|*.xls;*.xlsx"


            If file.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim misValue As Object = System.Reflection.Missing.Value
                Dim xlApp As New Microsoft.Office.Interop.Excel.Application
                Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
                Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet


                Try

                    xlWorkBook = xlApp.Workbooks.Add(misValue)
                    ' The data sheet is found by the name "sheet1" in the new workbook.
                    xlWorkSheet = xlWorkBook.Sheets("sheet1")

                    For i As Integer = 0 To DGV.Columns.Count - 1
                        Try

                            ' Headers fill row 1 from column 1, since Excel cells are 1-based.
                            xlWorkSheet.Cells(1, i + 1) = DGV.Columns(i).HeaderText
                        Catch ex As Exception

                        End Try

                    Next
                    ' Bolds the header row from column 1 through the last grid column.
                    xlWorkSheet.Range(xlWorkSheet.Cells(1, 1), xlWorkSheet.Cells(1, DGV.Columns.Count)).Font.Bold = True
                    For i As Integer = 0 To DGV.Rows.Count - 1
                        For j As Integer = 0 To DGV.Columns.Count - 1
                            Try

                                ' Grid row i lands on sheet row i + 2, below the header; a cell
                                ' whose Value is Nothing throws on ToString and is left blank by
                                ' the Catch.
                                xlWorkSheet.Cells(i + 2, j + 1) = DGV.Rows(i).Cells(j).Value.ToString
                            Catch ex As Exception

                            End Try

                        Next
                    Next

                Catch ex As Exception

                End Try


                ' Runs after the inner Try, so the sheet is saved even when filling stopped early.
                xlWorkSheet.SaveAs(file.FileName)
                MsgBox("Exported")
                xlWorkBook.Close()

                ' Excel is closed and quit before its references are released, so the automation
                ' process is free to end.
                xlApp.Quit()
                releaseObject(xlApp)
                releaseObject(xlWorkBook)
                releaseObject(xlWorkSheet)


            End If
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Drops one COM reference held by the runtime wrapper, then forces a garbage collection each
    ''' time it is called, whether the release worked or not.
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
    ''' <summary>
    ''' Builds a fresh preview named "Print" for the grid chosen by the caption and shows it in
    ''' CPanel in place of any earlier preview.
    ''' </summary>
    Private Sub Print_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print_BTN.Click
        Try
            Dim X As New PRINT_Preview_Control
            X.Name = "Print"
            X.TopLevel = False


            Select Case Me.Text.ToLower
                Case "sales"
                    X.DGV = My.Settings.Sales_DGV
                    ' The grid's Name string is what is passed as Orientation.
                    X.Orientation = My.Settings.Sales_DGV.Name
                    X.Button2.Text = My.Settings.Sales_ReportTitle

                Case "purchase"
                    X.DGV = My.Settings.Purchase_DGV
                    X.Orientation = My.Settings.Purchase_DGV.Name
                    X.Button2.Text = My.Settings.Purchase_ReportTitle

                Case "account"
                    X.DGV = My.Settings.Account_DGV
                    X.Orientation = My.Settings.Account_DGV.Name
                    X.Button2.Text = My.Settings.Account_ReportTitle

                Case "product"
                    X.DGV = My.Settings.Product_DGV
                    X.Orientation = My.Settings.Product_DGV.Name
                    X.Button2.Text = My.Settings.Product_ReportTitle

                Case "profit"
                    X.DGV = My.Settings.Profit_DGV
                    X.Orientation = My.Settings.Profit_DGV.Name
                    X.Button2.Text = My.Settings.Profit_ReportTitle
                Case "final accounts"
                    X.DGV = My.Settings.Final_DGV
                    X.Orientation = My.Settings.Final_DGV.Name
                    X.Button2.Text = My.Settings.Final_ReportTitle

                ' Same Final_ pair as "final accounts", as in the Excel export.
                Case "hotel"
                    X.DGV = My.Settings.Final_DGV
                    X.Orientation = My.Settings.Final_DGV.Name
                    X.Button2.Text = My.Settings.Final_ReportTitle
                ' An unknown caption returns before anything is added to CPanel.
                Case Else
                    Exit Sub
            End Select


            X.printtype = "BTNPREVIEW"
            ' The preview is produced before X joins the panel, with the title taken from Button2.
            X.Print_BTN_Click(sender, e, "PREVIEW", X.Button2.Text)

            ' Removes the first earlier "Print" child and stops, so the index never shifts while
            ' the loop is still running.
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                If Me.CPanel.Controls(l).Name = "Print" Then
                    Me.CPanel.Controls.RemoveAt(l)
                    Exit For
                End If

            Next
            Me.CPanel.Controls.Add(X)
            
            ' Hides every report form so that only the new preview is visible.
            For l As Integer = 0 To Me.CPanel.Controls.Count - 1
                Me.CPanel.Controls(l).Hide()
                If Me.CPanel.Controls(l).Name = "Print" Then
                    Me.CPanel.Controls(l).Show()
                End If

            Next
        Catch ex As Exception
            ' Unlike the report methods, a failure here is shown to the user.
            MsgBox(ex.Message)

        End Try
    End Sub

  
    ''' <summary>
    ''' Excel_BTN and Print_BTN are not touched and keep their designer visibility.
    ''' </summary>
    Sub HideInfo()
        Me.BTN_Hotel.Visible = False
        Me.BTN_Account.Visible = False
        Me.BTN_Product.Visible = False
        Me.BTN_Sales.Visible = False
        Me.BTN_Purchase.Visible = False
        Me.BTN_Profit.Visible = False
        Me.BTN_FinalAccounts.Visible = False

    End Sub
    ''' <summary>
    ''' HideInfo runs first, so an unmatched or empty Tag leaves all seven report buttons hidden.
    ''' </summary>
    Private Sub REP_GENERATE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HideInfo()

        If Me.Tag = "M5_1_1" Then

            Me.BTN_Sales.Visible = True
        End If
        If Me.Tag = "M5_1_2" Then

            Me.BTN_Purchase.Visible = True
        End If
        If Me.Tag = "M5_1_3" Then

            Me.BTN_Product.Visible = True
        End If
        If Me.Tag = "M5_1_4" Then
            
            Me.BTN_Account.Visible = True
        End If
        If Me.Tag = "M5_1_9" Then

            Me.BTN_Profit.Visible = True
        End If
        If Me.Tag = "M5_1_6" Then

            Me.BTN_FinalAccounts.Visible = True
        End If
        ' Ids are tested independently; each maps to exactly one button, and the same mapping is
        ' used again in the Shown handler.
        If Me.Tag = "M5_1_10" Then Me.BTN_Hotel.Visible = True
    End Sub

    Private Sub REP_GENERATE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LostFocus
       
    End Sub

    Private Sub REP_GENERATE_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Runs on every Resize, passing CPanel and 48 each time, so it follows the panel's current
        ' size.
        Roundshapemod.RoundShape(Me.CPanel, (48))


    End Sub

    ''' <summary>
    ''' The same ids open the matching report when the form first appears.
    ''' </summary>
    Private Sub REP_GENERATE_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the matching button is already visible when its report opens
        ' here.
        If Me.Tag = "M5_1_1" Then

            Sales()
        End If
        If Me.Tag = "M5_1_2" Then

            Purchase()
        End If
        If Me.Tag = "M5_1_3" Then

            Product()
        End If
        If Me.Tag = "M5_1_4" Then

            Account()
        End If
        If Me.Tag = "M5_1_9" Then

            Profit()
        End If
        If Me.Tag = "M5_1_6" Then

            Finalaccount()
        End If
        If Me.Tag = "M5_1_10" Then

            Hotel()
        End If
    End Sub
   
End Class
