' A receipt of a stay: the room, settlement type, payment mode, card, bank and amount.
' frmReservationform reads them through .Text after OK.
Public Class frmReceipt
    Private Sub frmReceipt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LRoomNo.Items.Count > 0 Then LRoomNo.SelectedIndex = 0
    End Sub
End Class
