''' <summary>
''' The hotel reports Hotel_Report embeds. The report is picked by the Name Hotel_Report gives the
''' view; BTN_Ledger carries its title and runs it again. The grid and title go to the Super_
''' settings that Hotel_Report's Excel export reads.
''' </summary>
Public Class frmCustomLedger
    Inherits REP_Module

    ''' <summary>
    ''' The report is chosen by the view's Name. The shared Booking join gives one row per room in
    ''' each booking.
    ''' </summary>
    Protected Overrides Function Query() As String
        Const Booking As String = " From HotelRoomBooking_Body R Join HotelBooking_Body H On H.ID=R.VNo Join Master_Room M On M.ID=R.RoomNo Left Join Master_Account A On A.ID=H.AccountID"
        Select Case Name
            Case "HotelCheckout_Summary"
                ' Checked-out stays are dated by the day of checkout, not by booking date, and
                ' listed in checkout order.
                Return "Select H.G_VNo as [Invoice No],H.VNo as [Booking No],A.Name as Guest,H.CheckInTime as [Check In],H.CheckoutTime as [Check Out],H.Rooms,H.Days,H.Amount as Rent,H.Expenses,H.Restaurent,H.NetAmount as [Net Amount],H.Advance,H.Cash,H.Card,H.Balance From HotelBooking_Body H Left Join Master_Account A On A.ID=H.AccountID Where H.Status='CHECKOUT' And Convert(Date,H.CheckoutTime) Between @From And @To Order By H.CheckoutTime"
            Case "HotelGST_Summary"
                ' Rows are grouped by invoice and GST rate, so an invoice whose rooms carry two
                ' rates gives two rows.
                Return "Select H.G_VNo as [Invoice No],H.CheckoutTime as [Date],A.Name as Guest,R.Gst as [GST %],Sum(R.GstTaxable) as Taxable,Sum(R.CGstAmount) as CGST,Sum(R.SGST) as SGST,Sum(R.GstTotal) as Total" & Booking & " Where H.Status='CHECKOUT' And Convert(Date,H.CheckoutTime) Between @From And @To Group By H.G_VNo,H.CheckoutTime,A.Name,R.Gst Order By H.CheckoutTime"
            Case "HotelRoom_Summary"
                ' Stays counts room lines, so a booking with three rooms adds one stay to each of
                ' those rooms.
                Return "Select M.RoomNo as Room,Count(*) as Stays,Sum(R.Days) as Days,Sum(R.Amount) as Amount" & Booking & " Where H.Status='CHECKOUT' And Convert(Date,H.CheckoutTime) Between @From And @To Group By M.RoomNo Order By M.RoomNo"
            Case "CleaningSummary"
                Return "Select M.RoomNo as Room,C.StartTime as Start,C.FinishTime as Finish,S.Name as [Service Man] From HotelRoomClean_Body C Join Master_Room M On M.ID=C.Roomno Left Join Master_Account S On S.ID=C.Serviceman Where Convert(Date,C.StartTime) Between @From And @To Order By C.StartTime"
            Case "Occupied_Rooms"
                ' Occupied and reserved rooms follow the current status alone and ignore the dates
                ' chosen.
                Return "Select M.RoomNo as Room,A.Name as Guest,H.VNo as [Booking No],H.CheckInTime as [Check In],H.CheckoutTime as [Check Out]" & Booking & " Where H.Status='CHECKIN' Order By M.RoomNo"
            Case "Reserved_Rooms"
                Return "Select M.RoomNo as Room,A.Name as Guest,H.VNo as [Booking No],H.CheckInTime as [Check In],H.CheckoutTime as [Check Out]" & Booking & " Where H.Status='BOOKING' Order By H.CheckInTime,M.RoomNo"
            ' Any Name not listed above, HotelReceipt among them, gets the receipt list.
            Case Else ' HotelReceipt
                Return "Select T.Time,H.VNo as [Booking No],A.Name as Guest,M.RoomNo as Room,T.Particular,T.PaymentMode as Mode,T.Amount From HotelRoomReceipt_Body T Join HotelBooking_Body H On H.ID=T.Vno Left Join Master_Room M On M.ID=T.RoomNo Left Join Master_Account A On A.ID=H.AccountID Where Convert(Date,T.Time) Between @From And @To Order By T.Time"
        End Select
    End Function

    Protected Overrides Sub Publish()
        ' Every hotel report writes to the same pair, so whichever view ran or was shown last is
        ' the one exported.
        My.Settings.Super_DGV = DGV : My.Settings.Super_ReportTitle = SubTitle
    End Sub
End Class
