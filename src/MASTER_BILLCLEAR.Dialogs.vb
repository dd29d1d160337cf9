' Lets the user fill parts of the bill-clearing form through modal dialogs: an account, a
' damage-clear view for the current account, and a post date. Each handler creates its dialog and
' shows it. It copies the result into a control's Text and Tag, or into a field, and disposes the
' dialog in a Finally block. The account picker skips its dialog when the sales type leaves only
' one matching account.
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    Private Sub Accountxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Accountxt.Click
        Dim frm As New SEARCHDIALOG, qry$
        Try
            qry$ = ""
            ' The sales type picks the account type: CASH maps to 1 and BANK to 5. The same filter
            ' reaches the search dialog through AccessibleDescription, with its Tag set to
            ' "ACCOUNT".
            If Me.SalesType.Text = "CASH" Then
                qry$ = "1"
                frm.Tag = "ACCOUNT"
                frm.AccessibleDescription = " and AccountType=1 "
            ElseIf Me.SalesType.Text = "BANK" Then
                qry$ = "5"
                frm.Tag = "ACCOUNT"
                frm.AccessibleDescription = " and AccountType=5 "
            End If
            Dim Count% = SingleInteger("Select count(*) from master_account where AccountType IN (" & qry & ") ", False)
            ' With exactly one account of that type, its name, full name and city go into the text
            ' on three lines and its ID into Tag, so no dialog appears.
            If Count% = 1 Then
                Dim ACCID = SingleInteger("Select id from master_account where AccountType IN (" & qry & ") ", False)
                Me.Accountxt.Text = SingleString("Select Name From Master_Account Where  ID= '" & ACCID & "' ") & vbCrLf
                Me.Accountxt.Text += SingleString("Select Fullname From Master_Account Where  ID= '" & ACCID & "' ") & vbCrLf
                Me.Accountxt.Text += SingleString("Select City From Master_Account Where  ID= '" & ACCID & "' ")
                Me.Accountxt.Tag = ACCID
                frm.Close()
            Else
                frm.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.Accountxt.Text = frm.SEARCHTXT.Text
                    Me.Accountxt.Tag = frm.SEARCHTXT.Tag
                End If
            End If
        Finally
            If Not frm Is Nothing Then frm.Dispose()
        End Try
    End Sub

    Private Sub LDamagereturn_Click(sender As System.Object, e As System.EventArgs) Handles Label13.Click, LDamagereturn.Click
        Try
            Dim FRM As New frmDAMAGECLEAR
            Try
                FRM.TITLELabel.Text = Me.TAccount.Text
                ' A Tag of Nothing becomes 0. A non-numeric Tag throws and is reported by the
                ' outer Catch.
                FRM.TITLELabel.Tag = CInt(Me.TAccount.Tag)
                ' The dialog's result is not acted on, so nothing on this form changes after it
                ' closes.
                If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            Finally
                If Not FRM Is Nothing Then FRM.Dispose()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BTNPostDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPostDate.Click, LPostcheckdate.Click
        Dim frm As New DATESEARCH
        Try
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The button shows the day as dd/MM/yyyy, while PostDateValue keeps the selected
                ' date with its time part dropped.
                Me.BTNPostDate.Text = Format(frm.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                PostDateValue = frm.MCalender.SelectionStart.Date
            End If
        Finally
            If Not frm Is Nothing Then frm.Dispose()
        End Try
    End Sub
End Class
