' Loads the checked-out bookings of the account in PName.Tag into the HDGV grid, and passes the
' save button's name to Save_Header on click. Each LoadHistory call clears the grid first, so a
' reload replaces the rows rather than adding to them.
Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    Public Sub LoadHistory()
        Try
            HDGV.Rows.Clear()
            Dim dt As New DataTable
            ' Each column is a subquery on HotelBooking_Body matched by ID to the row's VNo.
            ' ArivalDate is CheckoutTime as dd/mm/yyyy (style 103), while Date keeps a sortable
            ' date for the newest-first order.
            dt = General_Class.Get_Datatable("Select (Select VNo from HotelBooking_Body Where H.VNo=ID) as BNo,(Select G_VNo from HotelBooking_Body Where H.VNo=ID) as VNo,(Select Convert(Nvarchar(20),CheckoutTime,103) from HotelBooking_Body  Where H.VNo=ID) as ArivalDate ,(Select Convert(Date,CheckoutTime) from HotelBooking_Body Where H.VNo=ID) as Date ,(Select RoomNo from Master_Room Where H.RoomNo =ID) as RoomNo,(Select Days from HotelBooking_Body Where H.VNo=ID) as Days,Amount  from HotelRoombooking_Body H Where (Select Status from HotelBooking_Body Where H.VNo=ID)='" & "CHECKOUT" & "' And (Select Accountid from HotelBooking_Body Where H.VNo=ID)='" & Val(PName.Tag) & "' Order By Date Desc")
            ' Grid row i mirrors table row i, and an empty result leaves the grid empty.
            For i = 0 To dt.Rows.Count - 1
                HDGV.Rows.Add()
                HDGV.Rows(i).Cells(HBVNo.Name).Value = dt.Rows(i)!BNO
                HDGV.Rows(i).Cells(HVNo.Name).Value = dt.Rows(i)!VNo
                HDGV.Rows(i).Cells(HArivaldate.Name).Value = dt.Rows(i)!Arivaldate
                HDGV.Rows(i).Cells(HRoomNo.Name).Value = dt.Rows(i)!RoomNo
                HDGV.Rows(i).Cells(HDays.Name).Value = dt.Rows(i)!Days
                HDGV.Rows(i).Cells(HAmount.Name).Value = dt.Rows(i)!Amount
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        Save_Header((CType(sender, Button)).Name)
    End Sub

End Class
