Imports System.Data.SqlClient
Partial Class MAINFORM
    Private Sub Hotel_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Menu_Entry("Hotel Booking", "New Booking", AddressOf Open_HotelNewBooking)
        Menu_Entry("Hotel Booking", "Check In", AddressOf Open_HotelNewCheckIn)
        Menu_Entry("Hotel Booking", "Booking / Check In", AddressOf Open_HotelStay)
        Menu_Entry("Hotel Booking", "Check Out", AddressOf Open_HotelCheckOut)
        Menu_Entry("Hotel Booking", "Checked Out Bill", AddressOf Open_HotelCheckedOut)
    End Sub

    Private Sub Open_HotelNewBooking(ByVal sender As Object, ByVal e As EventArgs)
        ' Status goes to LStatus and SaveText becomes the save button's caption. BOOKING and
        ' CHECKIN differ only in these two values.
        Hotel_New("BOOKING", "BOOK NOW")
    End Sub
    Private Sub Open_HotelNewCheckIn(ByVal sender As Object, ByVal e As EventArgs)
        Hotel_New("CHECKIN", "CHECK IN NOW")
    End Sub
    ' An existing booking or stay as it is: DONE checks it in (or saves it), UPDATE saves it as it is.
    Private Sub Open_HotelStay(ByVal sender As Object, ByVal e As EventArgs)
        ' Statuses is pasted as-is into an SQL IN list, so each value carries its own quotes. An
        ' empty Mode keeps the status saved with the stay.
        Hotel_Open("'BOOKING','CHECKIN'", "", "DONE")
    End Sub
    Private Sub Open_HotelCheckOut(ByVal sender As Object, ByVal e As EventArgs)
        Hotel_Open("'CHECKIN'", "CHECKOUT", "CHECK OUT")
    End Sub
    ' A finished stay, to see and reprint its bill.
    Private Sub Open_HotelCheckedOut(ByVal sender As Object, ByVal e As EventArgs)
        ' Hotel_Open treats the CHECKOUTED mode specially: it shows the G_VNo number and disables
        ' saving.
        Hotel_Open("'CHECKOUT'", "CHECKOUTED", "DONE")
    End Sub

    ' A new booking or check-in: rooms picked one by one from Master_Room, from now for a day.
    Private Sub Hotel_New(ByVal Status As String, ByVal SaveText As String)
        Dim F As New frmReservationform
        ' The room search is shown at least once. A cancelled search ends the loop without the
        ' "another room" question.
        Do
            Dim Dialog As New frmSEARCH
            Dialog.Query = "Select ID,RoomNo from Master_Room Where RoomNo Like '%#values#%' Order By RoomNo"
            If Dialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Do
            ' A room already picked is skipped, so each room appears once with quantity 1. The
            ' three lists stay in step by index.
            If Not F.RoomID_List.Contains(Dialog.QuotaID) Then
                F.RoomID_List.Add(Dialog.QuotaID) : F.RoomNo_List.Add(Dialog.Quota) : F.Roomqty_List.Add(1)
            End If
        Loop While MsgBox("Add another room?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        ' If no room was picked, the form is disposed without being shown.
        If F.RoomID_List.Count = 0 Then F.Dispose() : Exit Sub
        ' The in time is now cut to the whole minute, e.g. 14:37:52 becomes 14:37:00 today. The
        ' out time and booked out time are both 14:37 the next day.
        Dim InTime As Date = Now.Date.AddHours(Now.Hour).AddMinutes(Now.Minute)
        F.LStatus.Text = Status
        F.BTNSave.Text = SaveText
        F.PName.Tag = 0
        Hotel_Dates(F, InTime, InTime.AddDays(1), InTime.AddDays(1))
        F.GenerateVNO("VNo")
        Hotel_Show(F)
    End Sub

    ' An existing stay picked by its number, its saved values shown. Mode is the status the form
    ' works in ("" keeps the saved one).
    Private Sub Hotel_Open(ByVal Statuses As String, ByVal Mode As String, ByVal SaveText As String)
        Dim Dialog As New frmSEARCH
        ' Newest stays are listed first, since they are ordered by ID descending.
        Dialog.Query = "Select ID,VNo,Status,(Select Name from Master_Account Where ID=h.AccountID) as Name from HotelBooking_Body h Where Status in (" & Statuses & ") And VNo Like '%#values#%' Order By ID Desc"
        If Dialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' A lookup with no match gives NULL, which ToString below turns into "". RefName is NULL
        ' when any of Name, FullName or Phone1 is NULL.
        Dim H As DataTable = Hotel_Table("Select h.*,(Select Name from Master_Account Where ID=h.StaffID) as StaffName,(Select Name+' - '+FullName+' '+Phone1 from Master_Account Where ID=h.BookingRef) as RefName,(Select VNo from HotelBooking_Body Where ID=h.ShiftVNo) as ShiftName from HotelBooking_Body h Where ID=@ID", Dialog.QuotaID)
        ' If the chosen ID no longer has a row, nothing opens.
        If H.Rows.Count = 0 Then Exit Sub
        Dim R As DataRow = H.Rows(0)
        Dim F As New frmReservationform
        F.ID = R("ID")
        F.NoNeedCheckIn = 1
        ' The rooms are found by the stay's ID, which HotelRoomBooking_Body stores in its VNo
        ' column.
        For Each Room As DataRow In Hotel_Table("Select b.RoomNo,m.RoomNo as RoomName,b.RoomQty from HotelRoomBooking_Body b Join Master_Room m On m.ID=b.RoomNo Where b.VNo=@ID Order By b.ID", F.ID).Rows
            F.RoomID_List.Add(Room("RoomNo")) : F.RoomNo_List.Add(Room("RoomName")) : F.Roomqty_List.Add(Room("RoomQty"))
        Next
        F.LStatus.Text = If(Mode = "", R("Status").ToString, Mode)
        F.BTNSave.Text = SaveText
        F.VNo.Text = R("VNo").ToString
        F.LBookingVNo.Text = R("VNo").ToString
        ' For a checked-out stay, VNo and LStatus.Tag show G_VNo while LBookingVNo keeps the
        ' booking number. Saving is disabled.
        If Mode = "CHECKOUTED" Then F.LStatus.Tag = R("G_VNo").ToString : F.VNo.Text = R("G_VNo").ToString : F.BTNSave.Enabled = False
        F.PName.Tag = R("AccountID")
        F.PStaff.Text = R("StaffName").ToString
        F.PAdult.Text = R("Adult").ToString
        F.PChild.Text = R("Child").ToString
        ' Members is a comma-separated list. Empty pieces, e.g. from "A,,B" or an empty field, are
        ' skipped, and each member is added ticked.
        For Each Member As String In R("Members").ToString.Split(","c)
            If Member <> "" Then F.PMembers.Items.Add(Member, True)
        Next
        F.PRemarks.Text = R("Symptoms").ToString
        F.LBookNo.Text = R("BookingNo").ToString
        F.LBookingType.Text = R("BookingType").ToString
        If F.LBookingType.Text <> "" Then F.LBookingType.Tag = 1
        ' Concatenating with "" turns a NULL into "", so Val gives 0 instead of throwing. The
        ' lines below use the same pattern.
        F.LBookingReferrence.Tag = Val("" & R("BookingRef"))
        F.LBookingReferrence.Text = R("RefName").ToString
        F.Plantxt.Text = R("FoodPlan").ToString
        F.LGraceHrs.Text = Val("" & R("GraceHours"))
        F.LComission.Text = Val("" & R("Commision"))
        F.LAdvance.Text = Val("" & R("Advance"))
        F.LCredit.Text = Val("" & R("Credit"))
        F.LOnlineCost.Text = Val("" & R("OnlineCost"))
        F.LShiftingVNo.Tag = Val("" & R("ShiftVNo"))
        F.LShiftingVNo.Text = R("ShiftName").ToString
        ' The box is ticked only when GSTBill is exactly 1. A NULL gives 0 and leaves it unticked.
        F.BTN_GST_Bill_Issued.Checked = Val("" & R("GSTBill")) = 1
        ' Unlike the fields above, these two times are cast straight to Date, so the stay must
        ' have both set.
        Dim InTime As Date = R("CheckINTime")
        Dim OutTime As Date = R("CheckOutTime")
        ' At check-out the actual out time is now; the booked one stays in PActualoutDate.
        If Mode = "CHECKOUT" Then Hotel_Dates(F, InTime, Now, OutTime) Else Hotel_Dates(F, InTime, OutTime, OutTime)
        Hotel_Show(F)
    End Sub

    ' The date labels keep the time in Tag, shown in Text; Check_In_Time/Check_OUT_Time give the days.
    Private Sub Hotel_Dates(ByVal F As frmReservationform, ByVal InTime As Date, ByVal OutTime As Date, ByVal BookedOut As Date)
        ' Each label gets its date in three forms. Tag holds the Date itself, Text the day-first
        ' form with a 12-hour time (e.g. 14:37 shows as 02:37 PM), and AccessibleDescription the
        ' date alone, month first.
        For Each D As KeyValuePair(Of Label, Date) In {New KeyValuePair(Of Label, Date)(F.PCheckInDate, InTime), New KeyValuePair(Of Label, Date)(F.PCheckoutDate, OutTime), New KeyValuePair(Of Label, Date)(F.PActualoutDate, BookedOut)}
            D.Key.Tag = D.Value
            D.Key.Text = Format(D.Value, "dd/MM/yyyy hh:mm tt")
            D.Key.AccessibleDescription = Format(D.Value, "MM/dd/yyyy")
        Next
        F.Check_In_Time = InTime
        F.Check_OUT_Time = OutTime
    End Sub

    Private Sub Hotel_Show(ByVal F As frmReservationform)
        ' PName.Tag is 0 for a new stay. The account is loaded before LoadAmount, and the form is
        ' disposed as soon as its modal run ends.
        F.AccountInfo(Val(F.PName.Tag))
        F.LoadAmount()
        F.ShowDialog()
        F.Dispose()
    End Sub

    Private Function Hotel_Table(ByVal Qry As String, ByVal ID As Integer) As DataTable
        Dim T As New DataTable
        Using Cmd As New SqlCommand(Qry, General_Class.Con_Open())
            Cmd.Parameters.AddWithValue("@ID", ID)
            T.Load(Cmd.ExecuteReader())
        End Using
        Return T
    End Function
End Class
