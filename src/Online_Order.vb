Public Class Online_Order


    Private Sub Download_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Download_BTN.Click
        Try
            Dim downloadForm As New DownloadProduct
            ' A Form must stop being top-level before CPanel can host it as a child control.
            downloadForm.TopLevel = False
            Me.CPanel.Controls.Add(downloadForm)
            downloadForm.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub
End Class
