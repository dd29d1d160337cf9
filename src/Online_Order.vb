''' <summary>
''' Embeds a new DownloadProduct form in CPanel on each download click, replacing any earlier one.
''' </summary>
Public Class Online_Order


    Private Sub Download_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Download_BTN.Click
        Try
            ' Walks backwards because disposing a child removes it from CPanel.Controls and shifts
            ' later indices, so a forward loop would skip the control after each removed one.
            For i As Integer = Me.CPanel.Controls.Count - 1 To 0 Step -1
                If TypeOf Me.CPanel.Controls(i) Is DownloadProduct Then
                    Me.CPanel.Controls(i).Dispose()
                End If
            Next
            Dim downloadForm As New DownloadProduct
            ' A Form must stop being top-level before CPanel can host it as a child control.
            downloadForm.TopLevel = False
            Me.CPanel.Controls.Add(downloadForm)
            downloadForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub
End Class
