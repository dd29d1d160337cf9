Imports System.IO
' Voucher printing through General_Class onto the PDF printer (cups-pdf): each test prints and
' reads the text of the PDFs that hold its voucher's number.
Public Class PrintTests
    ''' <summary>
    ''' The folder the PDF printer writes into, under the user's home.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ' Waits for Count new PDFs that hold Text (a few seconds more for any extra one) and returns
    ' their text in print order.
    Friend Shared Function Printed(ByVal Since As DateTime, ByVal Text As String, ByVal Count As Integer) As List(Of String)
        ' Each pass rebuilds the list from every PDF written since Since that holds Text.
        Dim Found As New List(Of String)
        Dim Until As DateTime = Now.AddSeconds(60)
        While Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            ' Once Count PDFs are found, the deadline moves to three seconds ahead, and only once,
            ' so an extra PDF can still appear and fail the count checks.
            If Found.Count >= Count AndAlso Until > Now.AddSeconds(3) Then Until = Now.AddSeconds(3)
            Found.Clear()
            If Directory.Exists(Folder) Then
                For Each F As FileInfo In New DirectoryInfo(Folder).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= Since).OrderBy(Function(x) x.LastWriteTime)
                    ' pdftotext with -layout keeps the page's columns and, given - as the output,
                    ' writes the text to standard output.
                    Dim P As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & F.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim S As String = P.StandardOutput.ReadToEnd()
                    P.WaitForExit()
                    If S.Contains(Text) Then Found.Add(S)
                Next
            End If
        End While
        Return Found
    End Function

    ''' <summary>
    ''' MAX(ID) takes the newest account when the name repeats.
    ''' </summary>
    Private Function Account(ByVal Name As String) As Integer
        General_Class.Cmd_Execute("INSERT INTO Master_Account (Name, AccountType, ISGroup) VALUES (N'" & Name & "', 3, 0)")
        Return General_Class.SingleInteger("SELECT MAX(ID) FROM Master_Account WHERE Name=N'" & Name & "'", False)
    End Function

    ''' <summary>
    ''' Each sale gets its own item, one header and one body line of quantity 2.
    ''' </summary>
    Private Function Sale(ByVal VNo As String, ByVal Customer As Integer, ByVal Item As String, ByVal Amount As Decimal) As String
        General_Class.Cmd_Execute("INSERT INTO Master_Product (Name, IsGroup) VALUES (N'" & Item & "', 0)")
        Dim Product As Integer = General_Class.SingleInteger("SELECT MAX(ID) FROM Master_Product WHERE Name=N'" & Item & "'", False)
        General_Class.Cmd_Execute("INSERT INTO Sales_Header (VNo, Date, Account, InvoiceValue) VALUES (N'" & VNo & "', '2026-12-14', " & Customer & ", " & Amount & ")")
        General_Class.Cmd_Execute("INSERT INTO Sales_Body (VNo, Product, Quantity, NetAmount) VALUES (N'" & VNo & "', " & Product & ", 2, " & Amount & ")")
        Return VNo
    End Function

    <Fact>
    Public Sub Set_PrintInfo_prints_the_cash_voucher_copy_times_and_a_reprint_once()
        TestDatabase.Ensure()
        ' The key is the time of day down to milliseconds, which the printed pages are searched
        ' for.
        Dim Key As String = "C" & Now.ToString("HHmmssfff")
        Dim Party As Integer = Account("PARTY " & Key)
        General_Class.Cmd_Execute("INSERT INTO Cash_Header (Date, Type, VNo, Account, AccountType, NetAmount) VALUES ('2026-12-14', N'CASH', N'" & Key & "', " & Party & ", 1, 750)")
        General_Class.Cmd_Execute("INSERT INTO Cash_Body (VNo, Date, Type, TowardsVNo, Account, Amount, NetAmount, Comment3) VALUES (N'" & Key & "', '2026-12-14', N'CASH', N'S-77', " & Party & ", 750, 750, N'DEBIT')")
        ' The CASH layout prints two copies on the printer set as Printer1.
        General_Class.Cmd_Execute("UPDATE CUI_Page_Settings SET copy=2, Printer=N'Printer1' WHERE BillFor=N'CASH'")
        ' Printer1 is set to the PDF printer.
        Global.renrifen.My.MySettings.Default.PRINTER1 = "PDF"

        ' One second back, so a PDF written in the same second still counts.
        Dim Since As DateTime = Now.AddSeconds(-1)
        ' False prints the set number of copies, 2.
        General_Class.Set_PrintInfo("CASH", Key, False)
        Dim Pages = Printed(Since, Key, 2)
        Assert.Equal(2, Pages.Count)
        Assert.Contains("CASH VOUCHER", Pages(0))
        Assert.Contains("PARTY " & Key, Pages(0))
        Assert.Contains("S-77", Pages(0))
        Assert.Contains("750", Pages(0))

        Since = Now.AddSeconds(-1)
        ' True prints the voucher once, whatever the copy setting.
        General_Class.Set_PrintInfo("CASH", Key, True)
        Assert.Equal(1, Printed(Since, Key, 1).Count)
    End Sub

    <Fact>
    Public Sub Set_Print_Dialog_Info_prints_the_layout_chosen_in_the_dialog()
        TestDatabase.Ensure()
        Dim Key As String = "D" & Now.ToString("HHmmssfff")
        Sale(Key, Account("BUYER " & Key), "RING " & Key, 1234)
        ' The CUI SALES layout is the default; the user picks the drawn (GUI) one.
        Dim First As String = ""
        ' The layout dialog's answer records the layout type offered first, then picks the drawn
        ' A4 sales bill.
        TestDatabase.Answer("MASTER_ACCOUNT_TYPES", Sub(F)
                                                        Dim D As MASTER_ACCOUNT_TYPES = F
                                                        First = D.CAccountType.AccessibleDescription
                                                        D.CAccountType.SelectedItem = "GUI_SALES BILL A4"
                                                        D.OK_Button.PerformClick()
                                                    End Sub)
        Dim Since As DateTime = Now.AddSeconds(-1)
        Assert.True(General_Class.Set_Print_Dialog_Info("SALES", Key))
        Assert.Equal("CUI", First)
        Dim Pages = Printed(Since, Key, 1)
        Assert.Equal(1, Pages.Count)
        Assert.Contains("SALES BILL A4", Pages(0))
        Assert.Contains("BUYER " & Key, Pages(0))
        Assert.Contains("RING " & Key, Pages(0))
    End Sub

    <Fact>
    Public Sub Multi_Print_prints_the_range_of_sales_bills_in_number_order()
        TestDatabase.Ready()
        ' M, the time of day to the second, and a dash.
        Dim Prefix As String = "M" & Now.ToString("HHmmss") & "-"
        Dim Buyer As Integer = Account("MULTI " & Prefix)
        ' Bills 12, 11 and 13 are saved out of order.
        Sale(Prefix & "12", Buyer, "CHAIN", 300)
        Sale(Prefix & "11", Buyer, "BANGLE", 200)
        Sale(Prefix & "13", Buyer, "COIN", 400)
        ' The layout dialog answer queues the range dialog's answer before pressing OK, so that
        ' answer is waiting when the range opens.
        TestDatabase.Answer("MASTER_ACCOUNT_TYPES", Sub(F)
                                                        TestDatabase.Answer("MULTIPRINT", Sub(M)
                                                                                              Dim P As MULTIPRINT = M
                                                                                              P.PVNo.Text = Prefix
                                                                                              ' Mid(Prefix, 2, 6) is the six time digits, so the
                                                                                              ' range runs from those digits with 11 to those
                                                                                              ' digits with 12.
                                                                                              P.PFrom.Text = Mid(Prefix, 2, 6) & "11"
                                                                                              P.PTo.Text = Mid(Prefix, 2, 6) & "12"
                                                                                              P.OK_Button.PerformClick()
                                                                                          End Sub)
                                                        CType(F, MASTER_ACCOUNT_TYPES).OK_Button.PerformClick()
                                                    End Sub)
        Dim Since As DateTime = Now.AddSeconds(-1)
        TestDatabase.MenuClick("Sales", "Multi Print")
        ' Two pages: bills 11 and 12 but not 13.
        Dim Pages = Printed(Since, Prefix, 2)
        Assert.Equal(2, Pages.Count)
        ' Bill 11 prints first though it was saved after bill 12.
        Assert.Contains("BANGLE", Pages(0))
        Assert.Contains("CHAIN", Pages(1))
    End Sub

    <Fact>
    Public Sub Set_BillPrintInfo_prints_the_drawn_layout_of_that_name()
        TestDatabase.Ensure()
        Dim Key As String = "B" & Now.ToString("HHmmssfff")
        Sale(Key, Account("CLIENT " & Key), "BOWL", 88)
        Dim Since As DateTime = Now.AddSeconds(-1)
        ' Prints the drawn layout named SALES BILL A4 for the voucher.
        General_Class.Set_BillPrintInfo("SALES BILL A4", Key)
        Dim Pages = Printed(Since, Key, 1)
        Assert.Equal(1, Pages.Count)
        Assert.Contains("CLIENT " & Key, Pages(0))
        Assert.Contains("BOWL", Pages(0))
    End Sub

    <Fact>
    Public Sub Report_calls_give_the_text_and_the_preview_tab()
        TestDatabase.Ensure()
        Dim Key As String = "R" & Now.ToString("HHmmssfff")
        Sale(Key, Account("GUEST " & Key), "CUP", 55)
        ' With the CUI layout the call returns the report text.
        Dim Info As String = General_Class.Set_Print_CUIReportInfo("SALES BILL", Key, True)
        Assert.Contains("Customer    : GUEST " & Key, Info)
        Assert.Contains("CUP", Info)

        ' With the GUI layout the call opens a preview tab in the main window with the caption
        ' given last.
        General_Class.Set_Print_GUIReportInfo("SALES BILL A4", Key, True, "R1", "BILL " & Key)
        Assert.Contains(TestDatabase.Main.MDITAB.TabPages.Cast(Of TabPage), Function(t) t.Text = "BILL " & Key)
    End Sub
    <Fact>
    Public Sub A_booking_prints_its_slip_from_the_hotel_form()
        TestDatabase.Ready()
        Dim Key As String = TestDatabase.Unique("P")
        Dim Guest As Integer = Account("GUEST " & Key)
        ' The room type's name ends with the key's last four characters.
        TestDatabase.Exec("INSERT INTO Master_Product (Name, IsGroup) VALUES ('DLX" & Right(Key, 4) & "', 0)")
        TestDatabase.Exec("INSERT INTO Master_Room (RoomNo, Type) VALUES ('R" & Key & "', (SELECT ID FROM Master_Product WHERE Name='DLX" & Right(Key, 4) & "'))")
        Dim Room As Integer = General_Class.SingleInteger("SELECT ID FROM Master_Room WHERE RoomNo='R" & Key & "'", False)
        TestDatabase.Exec("INSERT INTO HotelBooking_Body (VNo, Date, AccountID, Adult, Child, Status, CheckINTime, CheckOutTime, RoomNo, Rooms, Advance) VALUES ('" & Key & "', '12/14/2026', " & Guest & ", 2, 0, 'BOOKING', '12/20/2026 12:00', '12/21/2026 12:00', 1, 1, 500)")
        Dim ID As Integer = General_Class.SingleInteger("SELECT ID FROM HotelBooking_Body WHERE VNo='" & Key & "'", False)
        TestDatabase.Exec("INSERT INTO HotelRoomBooking_Body (VNo, RoomNo, RoomQty, Days, Rate) VALUES (" & ID & ", " & Room & ", 1, 1, 1500)")
        ' The booking search is answered with the booking, and the form prints the slip and is
        ' cancelled.
        TestDatabase.Answer("frmSEARCH", Sub(F)
                                             CType(F, frmSEARCH).QuotaID = ID : CType(F, frmSEARCH).Quota = Key
                                             F.DialogResult = DialogResult.OK
                                         End Sub)
        TestDatabase.Answer("frmReservationform", Sub(F)
                                                      CType(F, frmReservationform).BTN_Print.PerformClick()
                                                      F.DialogResult = DialogResult.Cancel
                                                  End Sub)
        Dim Since As DateTime = Now.AddSeconds(-1)
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        Dim Pages = Printed(Since, Key, 1)
        Assert.Equal(1, Pages.Count)
        Assert.Contains("HOTEL BOOKING", Pages(0))
        Assert.Contains("GUEST " & Key, Pages(0))
        Assert.Contains("R" & Key, Pages(0))
        Assert.Contains("DLX" & Right(Key, 4), Pages(0))
    End Sub

    ' Two days of a GST bill at the GST rate 1200 and 12 %: the bill's line reads Days 2, Rate
    ' 1200, GST 12 and Amount 2688, not the room rate 1500.
    <Fact>
    Public Sub The_hotel_bill_prints_the_rate_its_amount_is_computed_on()
        TestDatabase.Ensure()
        Dim Key As String = TestDatabase.Unique("Q")
        ' Type 0 links the room to no priced room type, so the bill can only take the rate from
        ' the room line.
        TestDatabase.Exec("INSERT INTO Master_Room (RoomNo, Type) VALUES ('R" & Right(Key, 4) & "', '0')")
        Dim Room As Integer = General_Class.SingleInteger("SELECT ID FROM Master_Room WHERE RoomNo='R" & Right(Key, 4) & "'", False)
        ' A checked-out stay with GSTBill 1.
        TestDatabase.Exec("INSERT INTO HotelBooking_Body (VNo, Date, AccountID, Status, RoomNo, Rooms, GSTBill) VALUES ('" & Key & "', '12/14/2026', " & Account("GUEST " & Key) & ", 'CHECKOUT', 1, 1, 1)")
        Dim ID As Integer = General_Class.SingleInteger("SELECT ID FROM HotelBooking_Body WHERE VNo='" & Key & "'", False)
        ' Amount 2688 is 2 days × 1200 × 1.12.
        TestDatabase.Exec("INSERT INTO HotelRoomBooking_Body (VNo, RoomNo, RoomQty, Days, Rate, GRate, Gst, Amount) VALUES (" & ID & ", " & Room & ", 1, 2, 1500, 1200, 12, 2688)")
        Dim Since As DateTime = Now.AddSeconds(-1)
        ' Printed by the header's ID.
        General_Class.Set_PrintInfo("HOTELCHECKOUT", ID, False)
        Dim Pages = Printed(Since, Key, 1)
        Assert.Equal(1, Pages.Count)
        ' The bill's line begins with the room number; split on spaces, fields 1 to 4 hold days,
        ' rate, GST and amount.
        Dim Line As String() = Pages(0).Split({vbLf}, StringSplitOptions.None).First(Function(L) L.Trim.StartsWith("R" & Right(Key, 4))).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        ' 2 × 1200 × 1.12 = 2688 holds; with the room rate 1500 the product would be 3360.
        Assert.Equal(CDec(Line(4)), CDec(Line(1)) * CDec(Line(2)) * (1 + CDec(Line(3)) / 100))
    End Sub
End Class
