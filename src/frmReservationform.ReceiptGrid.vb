' Deletes a receipt line from the grid after the user confirms the row and retypes the password
' stored for the logged-in admin, then refreshes totals through summ.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form


    Private Sub RTGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RTGrid.CellClick
        ' Header clicks give -1 indexes, which would make the row and column lookups below throw.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        If RTGrid.Columns(e.ColumnIndex).Name = RDelete_BTN.Name Then

            If MsgBox("Confirm  " & vbCrLf & "RoomNo:" & RTGrid.Rows(e.RowIndex).Cells(RTRoomNo.Name).Value & "," & RTGrid.Rows(e.RowIndex).Cells(RTReceipt.Name).Value & " of " & RTGrid.Rows(e.RowIndex).Cells(RTParticular.Name).Value, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                Using frm As New PASSWORDFORM
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                        Dim AdminPass As String = General_Class.SingleString("Select Password from Master_User Where usertype='Admin' And ID='" & Val(MAINFORM.Username.Tag) & "'")

                        ' An empty result ends the handler before the password is compared.
                        If AdminPass = "" Then MsgBox("You are invalid Admin") : Return
                        If AdminPass = frm.TextBox1.Text Then
                            ' The record id comes from the row's Tag, not a cell; the grid row is
                            ' removed only when the delete reports success.
                            If General_Class.Cmd_Execute("Delete from Hotelroomreceipt_Body where id='" & Val(RTGrid.Rows(e.RowIndex).Tag) & "'") Then
                                RTGrid.Rows.RemoveAt(e.RowIndex)
                                ' Called after the removal, so summ sees only the remaining rows.
                                summ()
                            End If
                        End If
                    End If
                End Using

            End If
        End If
    End Sub


End Class
