Partial Class MAINFORM
    Private Sub Gold_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Each lambda builds a new form on every click, because Open_Dialog disposes the form it
        ' is given once it closes.
        Menu_Entry("Sales", "Jewel Price", Sub() Open_Dialog(New frmJwelldata))
        Menu_Entry("Sales", "Card Payment", Sub() Open_Dialog(New frmCardsales))
        Menu_Entry("Sales", "Sales Barcode Sticker", Sub() Open_Dialog(New frmSalesBarcodeSticker))
        Menu_Entry("Sales", "Old Gold Net Charges", Sub() Open_Dialog(New OLD_GOLD_PURCHASE With {.Processtype = "Oldgold"}))
        Menu_Entry("Sales", "Chit Net Charges", AddressOf Open_ChitNetCharges)
    End Sub

    ''' <summary>
    ''' The form is disposed after the modal ShowDialog returns. Callers must pass a fresh instance
    ''' and must not use it afterwards.
    ''' </summary>
    Private Sub Open_Dialog(ByVal F As Form)
        Using F
            F.ShowDialog(Me)
        End Using
    End Sub

    ' The chit net charges of a customer picked first: his closed chit members.
    Private Sub Open_ChitNetCharges(ByVal sender As Object, ByVal e As EventArgs)
        Using S As New SEARCHDIALOG
            S.Tag = "ACCOUNT"
            S.AccessibleDescription = " and ISGroup=0 and AccountType=3 "
            ' If the customer search is cancelled, the method leaves here and no charges dialog is
            ' built.
            If S.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            Open_Dialog(New OLD_GOLD_PURCHASE With {.Processtype = "Chit", .S_Account = Val(S.SEARCHTXT.Tag)})
        End Using
    End Sub

    ' Asks with the program's own message box before the main window closes.
    Private Sub MAINFORM_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Username.Tag is set only by a successful Login, so before log-in the window closes
        ' without asking. A close that is not UserClosing also skips the prompt, e.g. when Windows
        ' shuts down.
        If e.CloseReason <> CloseReason.UserClosing OrElse Username.Tag Is Nothing Then Exit Sub
        Using M As New Message_Box
            M.Tag = "YESNO"
            M.Label1.Text = "Close the program?"
            ' Any answer other than Yes cancels the close, including closing the box itself.
            If M.ShowDialog(Me) <> Windows.Forms.DialogResult.Yes Then e.Cancel = True
        End Using
    End Sub
End Class
