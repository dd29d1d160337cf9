Imports System.Reflection
' Hotel booking, check-in and check-out (frmReservationform) as the 'Hotel Booking' menu opens it.
Public Class HotelTests
    ' A room of a type priced 1500 (GST rate 1200.50, extra person 300.25, two persons, 12 % GST),
    ' a guest and a staff member, new for each test.
    Private Class Setup
        ''' <summary>
        ''' Key tags every name this setup creates; RoomNo and Staff are the room number and staff
        ''' account name built from it.
        ''' </summary>
        Public Key, RoomNo, Staff As String
        ''' <summary>
        ''' Row IDs of the room, the guest account and the room type's product, so lookups need not
        ''' go by name again.
        ''' </summary>
        Public Room, Guest, Product As Integer
    End Class

    ''' <summary>
    ''' Builds a fresh room, room type, tax account, guest and staff member under one unique key, so
    ''' each test reads only its own rows.
    ''' </summary>
    Private Function Seed() As Setup
        TestDatabase.Ready()
        ' Puts the ADMIN user's ID on the main window's user name field; the receipt deletion test
        ' checks its password against this logged-in admin.
        TestDatabase.Main.Username.Tag = General_Class.SingleInteger("Select ID from Master_User Where UserName='ADMIN'", False)
        ' The key is the current time in milliseconds cut to its last eight digits, so every row
        ' this setup makes has a name no earlier run used; two seeds in the same millisecond would
        ' share a key.
        Dim S As New Setup With {.Key = "H" & (DateTime.Now.Ticks \ 10000) Mod 100000000}
        S.RoomNo = "R" & S.Key : S.Staff = "Staff " & S.Key
        ' A tax account with TaxRate 12; the room type points to it, which gives the 12 % GST on
        ' the room line.
        TestDatabase.Exec("Insert Into Master_Account(Name,FullName,AccountType,TaxRate) Values('GST12 " & S.Key & "','',0,12)")
        Dim Tax As Integer = General_Class.SingleInteger("Select ID from Master_Account Where Name='GST12 " & S.Key & "'", False)
        ' MaxQty 2 is the two persons a room of this type holds before extra persons are charged.
        TestDatabase.Exec("Insert Into Master_Product(Name,Tax,MaxQty) Values('Deluxe " & S.Key & "'," & Tax & ",2)")
        S.Product = General_Class.SingleInteger("Select ID from Master_Product Where Name='Deluxe " & S.Key & "'", False)
        ' Salesrate, PurchaseRate and MRPRate carry the room rate 1500, the GST rate 1200.50 and
        ' the extra person rate 300.25.
        TestDatabase.Exec("Insert Into Master_PriceList(ProductName,Salesrate,PurchaseRate,MRPRate) Values(" & S.Product & ",1500,1200.50,300.25)")
        ' The room's Type holds the product ID as text, which ties the room to its rates.
        TestDatabase.Exec("Insert Into Master_Room(RoomNo,Type) Values('" & S.RoomNo & "','" & S.Product & "')")
        S.Room = General_Class.SingleInteger("Select ID from Master_Room Where RoomNo='" & S.RoomNo & "'", False)
        ' AccountType 3 makes the guest a customer, the same type the unknown guest test looks
        ' for.
        TestDatabase.Exec("Insert Into Master_Account(Name,FullName,AccountType,City,Phone1,Prefix) Values('Guest " & S.Key & "','Guest Full',3,'Town','99','Mr')")
        S.Guest = General_Class.SingleInteger("Select ID from Master_Account Where Name='Guest " & S.Key & "'", False)
        ' AccountType 6 for the staff member, whom SeedStay finds again by name.
        TestDatabase.Exec("Insert Into Master_Account(Name,FullName,AccountType) Values('" & S.Staff & "','',6)")
        Return S
    End Function

    ' A stay saved as the form saves one: header and one room line.
    Private Function SeedStay(ByVal S As Setup, ByVal Status As String, ByVal InTime As Date, ByVal OutTime As Date, ByVal Adult As Integer, ByVal Grace As Integer) As Integer
        ' The header takes the key as its voucher number, dates as MM/dd/yyyy and times as
        ' MM/dd/yyyy HH:mm, an advance of 1000 and GSTBill 0.
        TestDatabase.Exec("Insert Into HotelBooking_Body(VNo,Date,AccountID,StaffID,Adult,Child,Status,CheckINTime,CheckOutTime,BookingType,GraceHours,Advance,GSTBill,RoomNo,Rooms) Values('" & S.Key & "','" & Format(InTime, "MM/dd/yyyy") & "'," & S.Guest & ",(Select ID from Master_Account Where Name='" & S.Staff & "')," & Adult & ",0,'" & Status & "','" & Format(InTime, "MM/dd/yyyy HH:mm") & "','" & Format(OutTime, "MM/dd/yyyy HH:mm") & "','Walk In'," & Grace & ",1000,0,1,1)")
        ' Only one header per setup has this key, so calling SeedStay twice with one Setup would
        ' make this lookup ambiguous.
        Dim ID As Integer = General_Class.SingleInteger("Select ID from HotelBooking_Body Where VNo='" & S.Key & "'", False)
        ' The room line's VNo holds the header's ID, not its voucher number; one extra person at
        ' 300.25 and a discount of 100 are set, and ExAmt and Amount are left at 0 for the form to
        ' work out.
        TestDatabase.Exec("Insert Into HotelRoomBooking_Body(VNo,RoomNo,RoomQty,Days,Rate,GRate,Gst,ExPer,ExpRate,Discount,ExAmt,Amount) Values(" & ID & "," & S.Room & ",1,1,1500,1200.50,12,1,300.25,100,0,0)")
        Return ID
    End Function

    ''' <summary>
    ''' Queues the answer to the next room or booking search: the chosen ID and its text are set and
    ''' the search returns OK. It must be queued before the menu click that opens the search.
    ''' </summary>
    Private Sub Pick(ByVal ID As Integer, ByVal Text As String)
        TestDatabase.Answer("frmSEARCH", Sub(F)
                                             CType(F, frmSEARCH).QuotaID = ID : CType(F, frmSEARCH).Quota = Text
                                             F.DialogResult = DialogResult.OK
                                         End Sub)
    End Sub

    ''' <summary>
    ''' Queues the answer to the next message box the program shows.
    ''' </summary>
    Private Sub Reply(ByVal Result As DialogResult)
        TestDatabase.Answer("MessageBoxForm", Sub(F) F.DialogResult = Result)
    End Sub

    ''' <summary>
    ''' Runs Act on the reservation form once it is shown; if the form is still open afterwards it
    ''' is cancelled, so the menu click that opened it returns.
    ''' </summary>
    Private Sub OnForm(ByVal Act As Action(Of frmReservationform))
        TestDatabase.Answer("frmReservationform", Sub(F)
                                                      Act(CType(F, frmReservationform))
                                                      ' A save that closes the form leaves nothing to
                                                      ' cancel; a refused save leaves it open, and this
                                                      ' cancel ends it.
                                                      If F.Visible Then F.DialogResult = DialogResult.Cancel
                                                  End Sub)
    End Sub

    Private Function Value(ByVal Qry As String) As Decimal
        Return General_Class.SingleDecimal(Qry)
    End Function

    <Fact>
    Public Sub A_new_booking_is_saved_and_read_back()
        Dim S As Setup = Seed()
        Dim VNo As String = ""
        ' The room search is answered with the seeded room, and the message that follows it with
        ' No.
        Pick(S.Room, S.RoomNo) : Reply(DialogResult.No)
        OnForm(Sub(F)
                   ' Setting the tag to the guest ID and calling AccountInfo fills the guest's
                   ' details as picking the guest in the form would.
                   F.PName.Tag = S.Guest : F.AccountInfo(S.Guest)
                   F.PStaff.Text = S.Staff
                   F.LBookingType.Text = "Walk In" : F.LBookingType.Tag = 1
                   F.PAdult.Text = "2"
                   ' The voucher number is read before the save, since the form closes on a
                   ' successful save.
                   VNo = F.VNo.Text
                   F.BTNSave.PerformClick()
               End Sub)
        TestDatabase.MenuClick("Hotel Booking", "New Booking")
        ' The saved header is found by voucher number, BOOKING status and guest together; 0 means
        ' it was not saved.
        Dim ID As Integer = General_Class.SingleInteger("Select ID from HotelBooking_Body Where VNo='" & VNo & "' And Status='BOOKING' And AccountID=" & S.Guest, False)
        Assert.NotEqual(0, ID)
        ' The room line takes its rate, 1500, from the room type's price list.
        Assert.Equal(1500D, Value("Select Rate from HotelRoomBooking_Body Where VNo=" & ID & " And RoomNo=" & S.Room))

        Dim Shown As New List(Of String)
        ' Reopening the booking: the search now answers with the header ID and its voucher number.
        Pick(ID, VNo)
        OnForm(Sub(F) Shown.AddRange({F.PName.Text, F.PAdult.Text, F.LStatus.Text, F.RGrid.Rows(0).Cells(F.RoomNo.Name).Value, F.VNo.Text}))
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        ' The form shows the guest's account Name, not the full name, and the room number from the
        ' grid's first line.
        Assert.Equal({"Guest " & S.Key, "2", "BOOKING", S.RoomNo, VNo}, Shown.ToArray)
    End Sub

    ' A guest name not in the accounts, typed in the guest search with Enter, opens the account
    ' editor with that name; the customer saved there comes back to the booking.
    <Fact>
    Public Sub An_unknown_guest_name_is_made_a_customer_and_comes_back()
        Dim S As Setup = Seed()
        Dim Name As String = "New " & S.Key, Shown As String = "", Guest As Object() = Nothing
        Pick(S.Room, S.RoomNo) : Reply(DialogResult.No)
        OnForm(Sub(F)
                   ' Queued inside the form's action because the guest search opens from the form,
                   ' after the form is shown.
                   TestDatabase.Answer("SEARCHDIALOG", Sub(D)
                                                           CType(D, SEARCHDIALOG).SEARCHTXT.Text = Name
                                                           ' The account editor's answer is queued before Enter
                                                           ' is sent, so it is waiting when the editor opens;
                                                           ' it records the name offered and saves the account.
                                                           TestDatabase.Answer("ACCOUNT_INFO", Sub(A)
                                                                                                   Shown = CType(A, ACCOUNT_INFO).NameTxt.Text
                                                                                                   CType(A, ACCOUNT_INFO).BTNSave.PerformClick()
                                                                                               End Sub)
                                                           ' ProcessCmdKey is protected, so reflection calls it
                                                           ' with Enter, as a key press in the search box
                                                           ' would.
                                                           GetType(SEARCHDIALOG).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(D, {New Message, Keys.Enter})
                                                       End Sub)
                   Press(F.BTNSearchpatient)
                   ' Val returns a Double, which is why the expected ID is turned into a Double
                   ' below.
                   Guest = {F.PName.Text, Val(F.PName.Tag)}
               End Sub)
        TestDatabase.MenuClick("Hotel Booking", "New Booking")
        Assert.Equal(Name, Shown)
        ' The name and tag the form shows must match the customer (AccountType 3) that the editor
        ' saved under the typed name.
        Assert.Equal({Name, CObj(CDbl(General_Class.SingleInteger("Select ID from Master_Account Where AccountType=3 And Name='" & Name & "'", False)))}, Guest)
    End Sub

    <Fact>
    Public Sub A_booking_is_checked_in_keeping_its_booked_checkout()
        Dim S As Setup = Seed()
        ' Tomorrow at noon, booked for two days.
        Dim InTime As Date = Now.Date.AddDays(1).AddHours(12)
        Dim ID As Integer = SeedStay(S, "BOOKING", InTime, InTime.AddDays(2), 2, 0)
        Pick(ID, S.Key)
        ' Saving a BOOKING from Booking / Check In checks it in.
        OnForm(Sub(F) F.BTNSave.PerformClick())
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        Assert.Equal("CHECKIN", General_Class.SingleString("Select Status from HotelBooking_Body Where ID=" & ID))
        ' TDays stays 2, the days between the booked check-in and check-out.
        Assert.Equal(2, General_Class.SingleInteger("Select TDays from HotelBooking_Body Where ID=" & ID, False))
    End Sub

    ' A room split from a stay is saved as a new booking under a new number, with its own room
    ' line; the stay keeps its number and its line.
    <Fact>
    Public Sub A_split_room_is_saved_as_a_new_booking_under_a_new_number()
        Dim S As Setup = Seed()
        ' Checked in five hours ago with a check-out 19 hours ahead, a one-day stay.
        Dim ID As Integer = SeedStay(S, "CHECKIN", Now.AddHours(-5), Now.AddHours(19), 2, 0)
        Pick(ID, S.Key)
        OnForm(Sub(F)
                   ' Marks the save as a split of the room; the form is saved with that set.
                   F.Splitroom = 1
                   F.BTNSave.PerformClick()
               End Sub)
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        ' The guest is new to this test, so the highest header ID of that guest is the one the
        ' split created.
        Dim Split As Integer = General_Class.SingleInteger("Select Max(ID) from HotelBooking_Body Where AccountID=" & S.Guest, False)
        Assert.NotEqual(ID, Split)
        ' Only the original header still carries the key as its voucher number.
        Assert.Equal(1, General_Class.SingleInteger("Select Count(*) from HotelBooking_Body Where VNo='" & S.Key & "'", False))
        ' Each header ends with exactly one room line.
        Assert.Equal({1, 1}, {General_Class.SingleInteger("Select Count(*) from HotelRoomBooking_Body Where VNo=" & ID, False), General_Class.SingleInteger("Select Count(*) from HotelRoomBooking_Body Where VNo=" & Split, False)})
    End Sub

    ' 50 hours stayed: 3 days of 1500 plus one extra person at 300.25 a day, less 100 discount,
    ' and a 200 expense; an advance of 1000 and a cash receipt of 3000 leave 1500.75, which stops
    ' the check-out until a card receipt pays it.
    <Fact>
    Public Sub Check_out_bills_the_stay_and_refuses_a_balance()
        Dim S As Setup = Seed()
        ' In 50 hours ago with a booked check-out 26 hours ago; 50 hours count as 3 days.
        Dim ID As Integer = SeedStay(S, "CHECKIN", Now.AddHours(-50), Now.AddHours(-26), 2, 0)
        Dim Line As New List(Of Object), Refused As Boolean, Bill As String() = Nothing
        Pick(ID, S.Key)
        OnForm(Sub(F)
                   Dim R As DataGridViewRow = F.RGrid.Rows(0)
                   ' The room line is read before any expense or receipt, as the form has computed
                   ' it on opening.
                   Line.AddRange({R.Cells(F.TDays.Name).Value, R.Cells(F.ExAmt.Name).Value, R.Cells(F.Gross.Name).Value, R.Cells(F.GstAmount.Name).Value, R.Cells(F.TAmount.Name).Value})
                   ' The expense dialog's answer is queued before the expense label is pressed; it
                   ' adds a 200 laundry expense.
                   TestDatabase.Answer("frmExpenses", Sub(E)
                                                          CType(E, frmExpenses).ParticularTxt.Text = "Laundry" : CType(E, frmExpenses).AmountTXT.Text = "200"
                                                          E.DialogResult = DialogResult.OK
                                                      End Sub)
                   Press(F.BTN_Expenses)
                   AddReceipt(F, "CASH", "3000")
                   ' The bill: net 5300.75 room plus 200 expense is 5500.75, less the 1000 advance
                   ' and 3000 cash leaves a balance of 1500.75.
                   Bill = {F.LNetamount.Text, F.LBalanceType.Text, F.LBalance.Text}
                   ' The message shown on saving with a balance is answered OK.
                   Reply(DialogResult.OK)
                   F.BTNSave.PerformClick()
                   ' The save counts as refused when the form stays open and the header is still
                   ' CHECKIN.
                   Refused = F.Visible AndAlso General_Class.SingleString("Select Status from HotelBooking_Body Where ID=" & ID) = "CHECKIN"
                   AddReceipt(F, "CARD", "1500.75")
                   ' The next message after the card receipt is answered No before saving again.
                   Reply(DialogResult.No)
                   F.BTNSave.PerformClick()
               End Sub)
        TestDatabase.MenuClick("Hotel Booking", "Check Out")
        Assert.Equal({"5500.75", "Balance", "1500.75"}, Bill)
        Assert.True(Refused)
        ' Traced: 3 days × 300.25 = 900.75 extra; taxable 3 × 1200.50 + 900.75 − 100 = 4402.25; 12
        ' % of it is 528.27; total 3 × 1500 + 900.75 − 100 = 5300.75.
        Assert.Equal({3D, 900.75D, 4402.25D, 528.27D, 5300.75D}, Line.Select(Function(V) CDec(V)).ToArray)
        Dim Where As String = " from HotelRoomBooking_Body Where VNo=" & ID
        ' The saved line matches the form's, with GstTotal 4402.25 + 528.27 = 4930.52, while
        ' Amount stays on the room rate, 5300.75.
        Assert.Equal({3D, 900.75D, 4402.25D, 528.27D, 4930.52D, 5300.75D}, {Value("Select Days" & Where), Value("Select ExAmt" & Where), Value("Select GstTaxable" & Where), Value("Select Round(GstAmount,2)" & Where), Value("Select Round(GstTotal,2)" & Where), Value("Select Amount" & Where)})
        Where = " from HotelBooking_Body Where ID=" & ID
        ' Cash and card receipts are kept apart, and the balance is 0 after the card receipt.
        Assert.Equal({5500.75D, 3000D, 1500.75D, 0D, 3D}, {Value("Select NetAmount" & Where), Value("Select Cash" & Where), Value("Select Card" & Where), Value("Select Balance" & Where), Value("Select TDays" & Where)})
        Assert.Equal("CHECKOUT", General_Class.SingleString("Select Status" & Where))
        ' Check-out gives the stay a G_VNo.
        Assert.NotEqual("", General_Class.SingleString("Select G_VNo" & Where))
        ' After check-out the room is flagged for cleaning and gets one cleaning line.
        Assert.Equal(1, General_Class.SingleInteger("Select CheckoutClean from Master_Room Where ID=" & S.Room, False))
        Assert.Equal(1, General_Class.SingleInteger("Select Count(*) from HotelRoomClean_Body Where RoomNo=" & S.Room, False))
    End Sub

    ' A click on a label that works as a button.
    Private Sub Press(ByVal C As Control)
        ' Labels have no PerformClick, so Control's protected OnClick is called through reflection
        ' to raise the Click event.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Queues a settlement receipt of the given mode and amount, then presses the add receipt label
    ''' that opens the receipt dialog.
    ''' </summary>
    Private Sub AddReceipt(ByVal F As frmReservationform, ByVal Mode As String, ByVal Amount As String)
        TestDatabase.Answer("frmReceipt", Sub(D)
                                              Dim R As frmReceipt = CType(D, frmReceipt)
                                              R.SettlementTypeTXT.Text = "SETTLEMENT" : R.PaymentMode.Text = Mode : R.AmountTXT.Text = Amount
                                              D.DialogResult = DialogResult.OK
                                          End Sub)
        Press(F.BTN_AddReceipt)
    End Sub

    ' 50 hours with 2 grace hours are 48 hours: 2 days on the form, as the table's TDays.
    <Fact>
    Public Sub Grace_hours_come_off_the_hours_as_in_the_table()
        Dim S As Setup = Seed()
        ' Midnight three days ago, so check-in and check-out both lie in the past.
        Dim InTime As Date = Now.Date.AddDays(-3)
        ' 50 hours with 2 grace hours.
        Dim ID As Integer = SeedStay(S, "CHECKIN", InTime, InTime.AddHours(50), 2, 2)
        Dim Days As Object = Nothing
        Pick(ID, S.Key)
        ' The Days cell of the first room line, as the form computes it on opening.
        OnForm(Sub(F) Days = F.RGrid.Rows(0).Cells(F.TDays.Name).Value)
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        Assert.Equal(2D, CDec(Days))
        ' 50 − 2 = 48 hours, 2 days, both on the form and in the table's TDays.
        Assert.Equal(2, General_Class.SingleInteger("Select TDays from HotelBooking_Body Where ID=" & ID, False))
    End Sub

    ' Two persons allowed and one extra: five adults are refused and asked again as adult+child.
    <Fact>
    Public Sub More_adults_than_allowed_are_refused()
        Dim S As Setup = Seed()
        ' Five adults on a room type that holds two persons.
        Dim ID As Integer = SeedStay(S, "CHECKIN", Now.AddHours(-5), Now.AddHours(19), 5, 0)
        Dim Counts As String() = Nothing
        Pick(ID, S.Key)
        OnForm(Sub(F)
                   ' The refusal message is answered OK.
                   Reply(DialogResult.OK)
                   ' The input box that follows has the type Form; its first text box gets the new
                   ' count as adults+children, 3+2.
                   TestDatabase.Answer("Form", Sub(I)
                                                   I.Controls.OfType(Of TextBox).First.Text = "3+2"
                                                   I.DialogResult = DialogResult.OK
                                               End Sub)
                   F.BTNSave.PerformClick()
                   Counts = {F.LAllowedPerson.Text, F.LExtraPerson.Text, F.PAdult.Text, F.PChild.Text}
               End Sub)
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        ' Two persons allowed, one extra, and the count split into 3 adults and 2 children.
        Assert.Equal({"2", "1", "3", "2"}, Counts)
        ' The header in the table still holds the five adults seeded.
        Assert.Equal(5, General_Class.SingleInteger("Select Adult from HotelBooking_Body Where ID=" & ID, False))
    End Sub

    ' A receipt is deleted only with the logged-in admin's password.
    <Fact>
    Public Sub Deleting_a_receipt_needs_the_admin_password()
        Dim S As Setup = Seed()
        Dim ID As Integer = SeedStay(S, "CHECKIN", Now.AddHours(-5), Now.AddHours(19), 2, 0)
        ' A 500 cash receipt on the stay, shown in the receipt grid's first row.
        TestDatabase.Exec("Insert Into HotelRoomReceipt_Body(VNo,Particular,Amount,RoomNo,PaymentMode) Values(" & ID & ",'SETTLEMENT:CASH',500," & S.Room & ",'CASH')")
        Dim Left As New List(Of Integer)
        Pick(ID, S.Key)
        OnForm(Sub(F)
                   ' OnCellClick is protected, so the delete button cell is clicked through
                   ' reflection.
                   Dim Click As MethodInfo = GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                   ' A wrong password is tried first, then the admin's.
                   For Each Password As String In {"wrong", "ADMIN"}
                       ' Each try answers the delete confirmation Yes and the password form with
                       ' that password.
                       Reply(DialogResult.Yes)
                       TestDatabase.Answer("PASSWORDFORM", Sub(P)
                                                               CType(P, PASSWORDFORM).TextBox1.Text = Password
                                                               P.DialogResult = DialogResult.OK
                                                           End Sub)
                       Click.Invoke(F.RTGrid, {New DataGridViewCellEventArgs(F.RTGrid.Columns(F.RDelete_BTN.Name).Index, 0)})
                       ' Receipts left after each try: 1 after the wrong password, 0 after ADMIN.
                       Left.Add(General_Class.SingleInteger("Select Count(*) from HotelRoomReceipt_Body Where VNo=" & ID, False))
                   Next
               End Sub)
        TestDatabase.MenuClick("Hotel Booking", "Booking / Check In")
        Assert.Equal({1, 0}, Left.ToArray)
    End Sub
End Class
