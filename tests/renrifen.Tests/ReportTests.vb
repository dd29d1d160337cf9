Imports System.IO
Imports System.Xml.Linq
' The report screens opened from the main window's Reports menu: REP_GENERATE's views, its Excel
' export and print preview, and Hotel_Report's views and export.
Public Class ReportTests
    ''' <summary>
    ''' Holds each seed key mapped to its generated unique name. It stays Nothing until Seed has run
    ''' to the end, so the rows are inserted once and all tests in the class share them. A seed that
    ''' fails partway leaves it Nothing, and the next call seeds again under new names.
    ''' </summary>
    Private Shared Seeded As Dictionary(Of String, String)

    ' One party, sale, purchase, cash voucher, and three hotel stays (checked out, checked in,
    ' booked) with a room each, a receipt and a cleaning, all dated today.
    Private Shared Sub Seed()
        ' Runs on every call, even after seeding, so each test first asks TestDatabase to make the
        ' database ready.
        TestDatabase.Ready()
        If Seeded IsNot Nothing Then Exit Sub
        Dim K As New Dictionary(Of String, String)
        ' Every key gets its own name from TestDatabase.Unique with an "RT" prefix. The assertions
        ' look for these names in the grids and exports, so they can pick the seeded rows out from
        ' any other data.
        For Each Key As String In {"Party", "Product", "Sale", "Purchase", "CashType", "Booking1", "Booking2", "Booking3", "GVNo", "Room1", "Room2", "Room3"}
            K(Key) = TestDatabase.Unique("RT" & Key)
        Next
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType) Values('" & K("Party") & "',0,3)")
        ' The insert returns no identity, so the new party's ID is read back by its unique name.
        ' The other master rows are read back the same way.
        Dim Party As Integer = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & K("Party") & "'", False)
        TestDatabase.Exec("Insert Into Master_Product(Name) Values('" & K("Product") & "')")
        Dim Product As Integer = General_Class.SingleInteger("Select ID From Master_Product Where Name='" & K("Product") & "'", False)
        ' The sale's figures fit together: Gross 1000 plus Tax 50 gives InvoiceValue 1050. The
        ' sales export test expects that 1050 as the Net Amount cell.
        TestDatabase.Exec("Insert Into Sales_Header(VNo,Date,Account,Gross,Discount,Tax,InvoiceValue) Values('" & K("Sale") & "',Convert(Date,Getdate())," & Party & ",1000,0,50,1050)")
        TestDatabase.Exec("Insert Into Sales_Body(VNo,Product,Quantity,NetAmount,Profit) Values('" & K("Sale") & "'," & Product & ",2,1050,200)")
        TestDatabase.Exec("Insert Into Purchase_Header(VNo,Date,Account,RefVNo,InvoiceValue) Values('" & K("Purchase") & "',Convert(Date,Getdate())," & Party & ",'R1',700)")
        ' The voucher number 'C1' is fixed, but Type takes the unique CashType name. The FINAL
        ' ACCOUNTS view is checked by that name.
        TestDatabase.Exec("Insert Into Cash_Header(VNo,Date,Type,Account,NetAmount) Values('C1',Convert(Date,Getdate()),'" & K("CashType") & "'," & Party & ",100)")
        ' Status(i - 1) gives stay 1 CHECKOUT, stay 2 CHECKIN and stay 3 BOOKING. The hotel tests
        ' expect Room2 among occupied rooms and Room3 among reserved ones.
        Dim Status() As String = {"CHECKOUT", "CHECKIN", "BOOKING"}
        For i As Integer = 1 To 3
            TestDatabase.Exec("Insert Into Master_Room(RoomNo,Type) Values('" & K("Room" & i) & "','0')")
            Dim Room As Integer = General_Class.SingleInteger("Select ID From Master_Room Where RoomNo='" & K("Room" & i) & "'", False)
            ' Only stay 1 gets the GVNo name; the others get an empty G_VNo. Amount is 1000 a day
            ' for 2 days, 2000, and NetAmount 2240 is that plus 12% GST (240), matching the room
            ' line below.
            TestDatabase.Exec("Insert Into HotelBooking_Body(VNo,G_VNo,Date,AccountID,CheckInTime,CheckoutTime,Status,Rooms,Days,Amount,NetAmount) Values('" & K("Booking" & i) & "','" & If(i = 1, K("GVNo"), "") & "',Convert(Date,Getdate())," & Party & ",Getdate(),Getdate(),'" & Status(i - 1) & "',1,2,2000,2240)")
            Dim Booking As Integer = General_Class.SingleInteger("Select ID From HotelBooking_Body Where VNo='" & K("Booking" & i) & "'", False)
            ' HotelRoomBooking_Body.VNo takes the stay's numeric ID, not its VNo text. The same
            ' goes for the receipt's Vno below.
            TestDatabase.Exec("Insert Into HotelRoomBooking_Body(VNo,RoomNo,RoomQty,Days,Rate,Grate,Gst,Amount) Values(" & Booking & "," & Room & ",1,2,1000,1000,12,2000)")
            ' Only the checked-out stay gets a receipt and a cleaning, which is why
            ' Receipt_Details and CleaningSummary are checked by Booking1 and Room1. The cleaning
            ' has a start time and no finish time.
            If i = 1 Then
                TestDatabase.Exec("Insert Into HotelRoomReceipt_Body(Vno,Particular,Amount,RoomNo,Time,PaymentMode) Values(" & Booking & ",'Advance',500," & Room & ",Getdate(),'UPI')")
                TestDatabase.Exec("Insert Into HotelroomClean_body(RoomNo,StartTime,Serviceman) Values(" & Room & ",Getdate()," & Party & ")")
            End If
        Next
        ' Set only after every insert has succeeded.
        Seeded = K
    End Sub

    ''' <summary>
    ''' Clicks the Reports menu entry and lets pending messages run so the form can open. It then
    ''' returns the first control of the selected MDI tab, converted to REP_GENERATE; the conversion
    ''' throws if that control is some other type.
    ''' </summary>
    Private Shared Function Report(ByVal Item As String) As REP_GENERATE
        TestDatabase.MenuClick("Reports", Item)
        Application.DoEvents()
        Return TestDatabase.Main.MDITAB.SelectedTab.Controls(0)
    End Function

    ''' <summary>
    ''' Flattens every cell's formatted value into one list, losing row and column positions, since
    ''' the assertions only test membership. String.Concat turns a Nothing value into an empty
    ''' string.
    ''' </summary>
    Private Shared Function Cells(ByVal G As DataGridView) As List(Of String)
        Return G.Rows.Cast(Of DataGridViewRow).SelectMany(Function(R) R.Cells.Cast(Of DataGridViewCell)).Select(Function(C) String.Concat(C.FormattedValue)).ToList
    End Function

    ''' <summary>
    ''' Each case gives the Reports menu entry, the Name of the REP_Module view inside CPanel, and
    ''' the seed key whose unique name must appear in that view's grid. All seeded rows are dated
    ''' today.
    ''' </summary>
    <Theory>
    <InlineData("SALES", "REPSales_Module", "Sale")>
    <InlineData("PURCHASE", "REPPurchase_Module", "Purchase")>
    <InlineData("PRODUCT", "REPProduct_Module", "Product")>
    <InlineData("ACCOUNT", "REPAccount_Module", "Party")>
    <InlineData("PROFIT", "REPProfit_Module", "Sale")>
    <InlineData("FINAL ACCOUNTS", "REPFinalAccounts_Module", "CashType")>
    <InlineData("HOTEL", "REPHotel_Module", "Booking1")>
    Public Sub Report_view_shows_the_rows_of_the_period(ByVal Item As String, ByVal View As String, ByVal Key As String)
        Seed()
        Dim F As REP_GENERATE = Report(Item)
        ' Looks the view up by its control Name. A missing view gives Nothing, and the next line
        ' then throws.
        Dim V As REP_Module = F.CPanel.Controls(View)
        Assert.Contains(Seeded(Key), Cells(V.DGV))
    End Sub

    <Fact>
    Public Sub Sales_Excel_export_writes_the_grid_cells_to_a_SpreadsheetML_file()
        Seed()
        Dim F As REP_GENERATE = Report("SALES")
        Dim Target As String = Path.Combine(Path.GetTempPath(), TestDatabase.Unique("rt_sales") & ".xls")
        ' The handler is registered before the click because the save dialog is modal and opens
        ' during PerformClick.
        SaveAs(Target)
        F.Excel_BTN.PerformClick()
        Dim SS As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        ' Reads the file as SpreadsheetML XML: each Row becomes its list of Data elements, and the
        ' first row is the header.
        Dim Rows = XDocument.Load(Target).Descendants(SS + "Row").Select(Function(R) R.Descendants(SS + "Data").ToList).ToList
        Assert.Equal({"Bill No", "Date", "Party", "Gross", "Discount", "Tax", "Net Amount"}, Rows(0).Select(Function(D) D.Value))
        ' Single fails if the sale's bill number appears in no row or in more than one.
        Dim Bill = Rows.Single(Function(R) R(0).Value = Seeded("Sale"))
        Assert.Equal(Seeded("Party"), Bill(2).Value)
        ' The Net Amount cell must be typed Number, not String, and must hold 1050.
        Assert.Equal("Number", Bill(6).Attribute(SS + "Type").Value)
        Assert.Equal(1050D, CDec(Bill(6).Value))
    End Sub

    <Fact>
    Public Sub Profit_preview_pages_the_profit_grid_under_its_title()
        Seed()
        Dim F As REP_GENERATE = Report("PROFIT")
        Dim V As REP_Module = F.CPanel.Controls("REPProfit_Module")
        F.Print_BTN.PerformClick()
        ' The preview is added to CPanel under the Name "Print" and is given the same grid the
        ' profit view shows.
        Dim P As PRINT_Preview_Control = F.CPanel.Controls("Print")
        Assert.Same(V.DGV, P.DGV)
        Assert.Equal(V.SubTitle, P.Button2.Text)
        ' The few seeded profit rows fit on one page.
        Assert.Equal(1, PageCount(P))
        Dim Table As DataTable = V.DGV.DataSource
        For i As Integer = 1 To 200
            ' The grid is bound to this DataTable, so the 200 added rows show in the grid and the
            ' preview. Each row gives four values: text, today's date and two numbers.
            Table.Rows.Add("X" & i, Today, i, i)
        Next
        Assert.InRange(PageCount(P), 3, 10)
        ' Print, after the preview has drawn, goes to the (default) printer.
        Dim Since As DateTime = Now.AddSeconds(-1)
        P.Print_BTN.PerformClick()
        Dim Pages = PrintTests.Printed(Since, "X200", 1)
        Assert.Equal(1, Pages.Count)
        ' The page text may carry the single "fi" ligature character where the subtitle has the
        ' letters "fi". It is turned back into those letters before the comparison.
        Assert.Contains(V.SubTitle, Pages(0).Replace(ChrW(&HFB01), "fi"))
    End Sub

    ''' <summary>
    ''' Swaps PDoc's print controller for a PreviewPrintController, so Print renders the pages in
    ''' memory instead of sending them to a printer. The number of preview pages is the page count.
    ''' The swapped controller stays on PDoc after the call.
    ''' </summary>
    Private Shared Function PageCount(ByVal P As PRINT_Preview_Control) As Integer
        Dim Pages As New System.Drawing.Printing.PreviewPrintController
        P.PDoc.PrintController = Pages
        P.PDoc.Print()
        Return Pages.GetPreviewPageInfo().Length
    End Function

    ''' <summary>
    ''' Each case gives the Name of a Hotel_Report button, the Name of the frmCustomLedger view it
    ''' puts in CPanel, and the seed key that view must show.
    ''' </summary>
    <Theory>
    <InlineData("Checkout_Summary", "HotelCheckout_Summary", "GVNo")>
    <InlineData("GST_Summary", "HotelGST_Summary", "GVNo")>
    <InlineData("Room_Summary", "HotelRoom_Summary", "Room1")>
    <InlineData("BTN_CleaningSummary", "CleaningSummary", "Room1")>
    <InlineData("BTN_OccupiedRooms", "Occupied_Rooms", "Room2")>
    <InlineData("BTN_ReservedRooms", "Reserved_Rooms", "Room3")>
    <InlineData("Receipt_Details", "HotelReceipt", "Booking1")>
    Public Sub Hotel_report_shows_its_rows(ByVal Button As String, ByVal View As String, ByVal Key As String)
        Seed()
        Dim H As Hotel_Report = HotelReport()
        ' Find searches all nested children for the button by Name. Index 0 throws if no control
        ' has that name.
        CType(H.Controls.Find(Button, True)(0), Button).PerformClick()
        Dim V As frmCustomLedger = H.CPanel.Controls(View)
        Assert.Contains(Seeded(Key), Cells(V.DGV))
        ' Also checks a room the view must leave out. The occupied view (key Room2) must not show
        ' the reserved Room3. Every other view must not show Room2, the stay still checked in; for
        ' example, Room_Summary shows Room1 but not Room2.
        Assert.DoesNotContain(Seeded(If(Key = "Room2", "Room3", "Room2")), Cells(V.DGV))
    End Sub

    <Fact>
    Public Sub Hotel_Excel_export_leaves_hidden_columns_out_of_header_and_data_alike()
        Seed()
        Dim H As Hotel_Report = HotelReport()
        H.Receipt_Details.PerformClick()
        Dim V As frmCustomLedger = H.CPanel.Controls("HotelReceipt")
        ' Hides a column before the export. The assertion below reads the booking and the room by
        ' position, which holds only if the header row and the data rows drop the same column.
        V.DGV.Columns("Time").Visible = False
        Dim Target As String = Path.Combine(Path.GetTempPath(), TestDatabase.Unique("rt_hotel") & ".xls")
        SaveAs(Target)
        H.Excel_BTN.PerformClick()
        Dim Rows = Exported(Target)
        Assert.Equal("Booking No", Rows(0)(0))
        Assert.Contains(Rows, Function(R) R(0) = Seeded("Booking1") AndAlso R(2) = Seeded("Room1"))
    End Sub

    ' A stay still checked in has no check-out time, and a room not yet cleaned no finish time:
    ' both exports leave those cells empty under their headers, and the grids as they were.
    <Fact>
    Public Sub Excel_exports_keep_an_empty_date_cell_under_its_header()
        Seed()
        Dim Key As String = TestDatabase.Unique("RTOpen")
        ' A stay with a check-in time and no CheckoutTime. Its VNo is the unique Key, so it can be
        ' found in the export.
        TestDatabase.Exec("Insert Into HotelBooking_Body(VNo,Date,CheckInTime,Status,Rooms) Values('" & Key & "',Convert(Date,Getdate()),Getdate(),'CHECKIN',1)")
        Dim F As REP_GENERATE = Report("HOTEL")
        Dim Target As String = Path.Combine(Path.GetTempPath(), Key & ".xls")
        SaveAs(Target)
        F.Excel_BTN.PerformClick()
        Dim Rows = Exported(Target)
        Dim Stay = Rows.Single(Function(R) R(0) = Key)
        ' The empty cell must still be written as a Data element, or the row would be shorter than
        ' the header and later values would move left.
        Assert.Equal(Rows(0).Count, Stay.Count)
        ' Columns are found by header text, so the check holds whatever the column order.
        Assert.Equal({"", "CHECKIN"}, {Stay(Rows(0).IndexOf("Check Out")), Stay(Rows(0).IndexOf("Status"))})
        ' After the export the grid still holds DBNull in Check Out. The export writes an empty
        ' cell without changing the grid's value.
        Assert.True(CType(F.CPanel.Controls("REPHotel_Module"), REP_Module).DGV.Rows.Cast(Of DataGridViewRow).Any(Function(R) IsDBNull(R.Cells("Check Out").Value)))

        Dim H As Hotel_Report = HotelReport()
        H.BTN_CleaningSummary.PerformClick()
        Target = Path.Combine(Path.GetTempPath(), Key & "-clean.xls")
        SaveAs(Target)
        H.Excel_BTN.PerformClick()
        Rows = Exported(Target)
        Dim Cleaning = Rows.Single(Function(R) R(0) = Seeded("Room1"))
        ' The seeded cleaning has only a start time, so Finish is empty, while Service Man shows
        ' the party.
        Assert.Equal({"", Seeded("Party")}, {Cleaning(Rows(0).IndexOf("Finish")), Cleaning(Rows(0).IndexOf("Service Man"))})
    End Sub

    ' A file that cannot be written, in a folder that is not there, is reported by both exports.
    <Fact>
    Public Sub Excel_exports_report_a_file_they_cannot_write()
        Seed()
        ' The folder part is a fresh unique name that is never created, so writing report.xls
        ' there fails.
        Dim Target As String = Path.Combine(Path.GetTempPath(), TestDatabase.Unique("RTMissing"), "report.xls")
        Dim Seen As New List(Of String)
        ' One Seen list collects the messages of both exports, and the handler is registered again
        ' before each one.
        SaveAs(Target, Seen)
        Report("SALES").Excel_BTN.PerformClick()
        Dim H As Hotel_Report = HotelReport()
        H.Receipt_Details.PerformClick()
        SaveAs(Target, Seen)
        H.Excel_BTN.PerformClick()
        Assert.Equal(2, Seen.Count)
        ' Exactly two messages, each naming the file that could not be written.
        Assert.All(Seen, Sub(M) Assert.Contains("report.xls", M))
    End Sub

    ''' <summary>
    ''' Reads an exported file as rows of cell texts, with the header row first. Empty cells stay in
    ''' place as empty strings.
    ''' </summary>
    Private Shared Function Exported(ByVal Target As String) As List(Of List(Of String))
        Dim SS As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        Return XDocument.Load(Target).Descendants(SS + "Row").Select(Function(R) R.Descendants(SS + "Data").Select(Function(D) D.Value).ToList).ToList
    End Function

    ''' <summary>
    ''' Opens Hotel Reports from the Reports menu and returns the selected tab's first control as a
    ''' Hotel_Report. The conversion throws for any other type.
    ''' </summary>
    Private Shared Function HotelReport() As Hotel_Report
        TestDatabase.MenuClick("Reports", "Hotel Reports")
        Return TestDatabase.Main.MDITAB.SelectedTab.Controls(0)
    End Function

    ' Answers the export's save dialog with Target, then the message that follows, kept in Seen.
    Private Shared Sub SaveAs(ByVal Target As String, Optional ByVal Seen As List(Of String) = Nothing)
        ' The handler fills in the target path, clicks Save, and then sets up the answer to the
        ' message that follows, passing Seen along.
        TestDatabase.Answer("", Sub(D)
                                    ' The exact type test skips controls derived from ComboBox.
                                    ' The last plain ComboBox in the dialog's control tree takes
                                    ' the path.
                                    All(D).Where(Function(C) C.GetType Is GetType(ComboBox)).Last.Text = Target
                                    All(D).OfType(Of Button).First(Function(B) B.Text = "Save").PerformClick()
                                    TestDatabase.AnswerMsg(Seen)
                                End Sub)
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first and yields each control before its own children, so
    ''' nested dialog controls are found too.
    ''' </summary>
    Private Shared Iterator Function All(ByVal P As Control) As IEnumerable(Of Control)
        For Each C As Control In P.Controls
            Yield C
            For Each D As Control In All(C)
                Yield D
            Next
        Next
    End Function
End Class
