' Deletes the HotelRoomBooking_Body row for every id in D_RoomID_List, but only when Delete_Room
' is 1.
Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    Sub Delete_Rooms()
        If Delete_Room = 1 Then
            For i As Integer = 0 To D_RoomID_List.Count - 1 Step 1
                Try
                    ' Doubled quotes keep the id inside the SQL literal, and a failing delete
                    ' skips only that id.
                    Cmd_Execute("Delete from HotelRoomBooking_Body Where id='" & Replace(CStr(D_RoomID_List.Item(i)), "'", "''") & "'")
                Catch ex As Exception
                End Try
            Next
        End If
    End Sub

End Class
