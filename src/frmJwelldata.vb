''' <summary>
''' A dialog for entering one jewellery item, where wastage, amount, taxable value, tax and net
''' amount are recalculated from the inputs whenever a field changes. OK or Ctrl+S closes it with an
''' OK result, and the other button closes it with Cancel. Leaving the tax-rate field matches the
''' rate to an AccountType 50 row in Master_Account. It keeps that account's ID in Tag and its name
''' in AccessibleName, then recalculates.
''' </summary>
Public Class frmJwelldata

    Private Sub Txt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tweight.KeyDown, twastage.KeyDown, trate.KeyDown, tmakingcharge.KeyDown, TwastageRate.KeyDown, TTaxrate.KeyDown, TTaxamount.KeyDown, TTaxable.KeyDown, TNetamount.KeyDown, tdiscount.KeyDown, tamount.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub frmJwelldata_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.S Then
                Call Ok_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub Ok_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Txt_Textchanged(sender As System.Object, e As System.EventArgs) Handles tweight.TextChanged, tmakingcharge.TextChanged, trate.TextChanged, TwastageRate.TextChanged, TTaxable.TextChanged, tdiscount.TextChanged, tamount.TextChanged
        Try
            ' Val turns empty or non-numeric text into 0, so wastage is a percentage of weight.
            ' For example, a rate of 2 and a weight of 10 give 0.2, and a rate of 5000 with making
            ' charge 300 then gives an amount of 51300.
            twastage.Text = Val(TwastageRate.Text) * 0.01 * Val(tweight.Text)

            ' tamount and TTaxable are also in this handler's Handles list, so these assignments
            ' can re-enter it.
            tamount.Text = (Val(tweight.Text) + Val(twastage.Text)) * Val(trate.Text) + Val(tmakingcharge.Text)
            TTaxable.Text = Val(tamount.Text) - Val(tdiscount.Text)
            TTaxamount.Text = Val(TTaxable.Text) * 0.01 * Val(TTaxrate.Text)
            TNetamount.Text = Val(TTaxable.Text) + Val(TTaxamount.Text)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmJwelldata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the derived fields from whatever values the caller preset before showing the form.
        Call Txt_Textchanged(sender, e)
    End Sub

    Private Sub frmJwelldata_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        Roundshapemod.RoundShape(cp, 48)
    End Sub

    Private Sub TTaxrate_Leave(sender As System.Object, e As System.EventArgs) Handles TTaxrate.Leave
        TTaxrate.Tag = General_Class.SingleInteger("Select ID from Master_Account Where TaxRate='" & Val(TTaxrate.Text) & "' And AccountType=50", False)
        ' If no tax account has the entered rate, it falls back to the zero-rate account.
        If Val(TTaxrate.Tag) = 0 Then TTaxrate.Tag = General_Class.SingleString("Select ID from Master_Account Where TaxRate=0.00 And AccountType=50")
        ' Replaces the typed rate with the rate stored on the chosen account.
        TTaxrate.Text = General_Class.SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(TTaxrate.Tag) & "'")
        TTaxrate.AccessibleName = General_Class.SingleString("Select Name from Master_Account Where ID='" & Val(TTaxrate.Tag) & "'")
        Call Txt_Textchanged(sender, e)
    End Sub

End Class
