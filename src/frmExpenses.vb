' An expense line of a stay: the room it is for, what it is and its amount. frmReservationform
' reads LRoomNo, ParticularTxt and AmountTXT after OK.
Public Class frmExpenses
    Private Sub frmExpenses_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LRoomNo.Items.Count > 0 Then LRoomNo.SelectedIndex = 0
    End Sub
End Class
