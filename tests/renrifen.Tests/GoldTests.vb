' The gold and payment dialogs, opened from the main window's Sales menu.
Public Class GoldTests

    <Fact>
    Public Sub Jewel_price_works_out_wastage_amount_tax_and_net_with_the_tax_account()
        TestDatabase.Ready()
        Dim Tax As String = TestDatabase.Unique("GST3-")
        ' Other rate-3 tax accounts are removed first, so the one inserted next is the one the
        ' form can pick.
        TestDatabase.Exec("Delete From Master_Account Where AccountType=50 And TaxRate=3")
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType,TaxRate) Values('" & Tax & "',0,50,3)")
        Dim Net As String = "", TaxName As String = ""
        TestDatabase.Answer("frmJwelldata", Sub(F)
                                                Dim J As frmJwelldata = F
                                                J.tweight.Text = "10" : J.TwastageRate.Text = "5" : J.trate.Text = "100"
                                                J.tmakingcharge.Text = "50" : J.tdiscount.Text = "100"
                                                J.TTaxrate.Text = "3"
                                                ' Focus moves into TTaxrate and back out, as a user
                                                ' moving between fields would, before the results
                                                ' are read.
                                                J.TTaxrate.Focus() : J.tweight.Focus()
                                                ' AccessibleName is compared with the inserted
                                                ' account's name, so it holds the tax account picked
                                                ' for the rate.
                                                Net = J.TNetamount.Text : TaxName = J.TTaxrate.AccessibleName
                                                J.Button1.PerformClick()
                                            End Sub)
        ' The dialog is filled by the answer registered above, which is why that answer had to
        ' come before this click.
        TestDatabase.MenuClick("Sales", "Jewel Price")
        ' 1030 matches this sum: 10 g plus 5% wastage is 10.5 g, times 100 is 1050, plus 50 making
        ' charge less 100 discount is 1000, plus 3% tax is 1030.
        Assert.Equal("1030", Net)
        Assert.Equal(Tax, TaxName)
    End Sub

    <Fact>
    Public Sub Card_payment_lists_the_banks_and_active_card_modes()
        TestDatabase.Ready()
        Dim Bank As String = TestDatabase.Unique("BANK"), Mode As String = TestDatabase.Unique("UPIMODE")
        ' The inserted account is expected among Tbank's items.
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType) Values('" & Bank & "',0,5)")
        ' A Status 1 group with Category UPI is expected among the card modes in TMode.
        TestDatabase.Exec("Insert Into Master_Group(Name,Category,Status) Values('" & Mode & "','UPI',1)")
        Dim Banks As New List(Of String), Modes As New List(Of String)
        TestDatabase.Answer("frmCardsales", Sub(F)
                                                Dim C As frmCardsales = F
                                                Banks.AddRange(C.Tbank.Items.Cast(Of Object).Select(Function(I) I.ToString))
                                                Modes.AddRange(C.TMode.Items.Cast(Of Object).Select(Function(I) I.ToString))
                                                C.OK_Button.PerformClick()
                                            End Sub)
        TestDatabase.MenuClick("Sales", "Card Payment")
        Assert.Contains(Bank, Banks)
        Assert.Contains(Mode, Modes)
        ' "PAYTM" is checked to be absent from the bank list.
        Assert.DoesNotContain("PAYTM", Banks)
    End Sub

    <Fact>
    Public Sub Old_gold_amount_is_weight_less_waste_times_rate_less_round_and_the_net_adds_and_takes()
        TestDatabase.Ready()
        Dim Net As String = ""
        TestDatabase.Answer("OLD_GOLD_PURCHASE", Sub(F)
                                                     Dim O As OLD_GOLD_PURCHASE = F
                                                     Dim Row As Integer = O.DGV.Rows.Add()
                                                     O.DGV.Rows(Row).Cells("Type").Value = "LESS"
                                                     ' Each field is ended in turn through EndEditCell,
                                                     ' so the form's end-edit handler runs after every
                                                     ' value, as it would for a user.
                                                     EndEditCell(O.DGV, "Weight", Row, "10")
                                                     EndEditCell(O.DGV, "Waste", Row, "0.5")
                                                     EndEditCell(O.DGV, "Rate", Row, "5000")
                                                     EndEditCell(O.DGV, "Round", Row, "500")
                                                     ' (10 - 0.5) g times 5000 gives 47500, and less the
                                                     ' 500 round this gives 47000.
                                                     Assert.Equal(47000D, CDec(O.DGV.Rows(Row).Cells("Amount").Value))
                                                     Net = O.NetchargeLBL.Text
                                                     O.OK_Button.PerformClick()
                                                 End Sub)
        TestDatabase.MenuClick("Sales", "Old Gold Net Charges")
        ' The LESS row is taken off the net, so the label reads -47000. Val reads the leading
        ' number of the label text.
        Assert.Equal(-47000D, CDec(Val(Net)))
    End Sub

    <Fact>
    Public Sub Jewel_price_falls_back_to_the_nil_rate_tax_account()
        TestDatabase.Ready()
        Dim Nil As String = TestDatabase.Unique("NIL-")
        TestDatabase.Exec("Delete From Master_Account Where AccountType=50 And (TaxRate=0 Or TaxRate=7)")
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType,TaxRate) Values('" & Nil & "',0,50,0)")
        Dim TaxName As String = "", Net As String = ""
        TestDatabase.Answer("frmJwelldata", Sub(F)
                                                Dim J As frmJwelldata = F
                                                ' No wastage, making charge or discount is set, and
                                                ' rate 7 has no tax account once the delete above
                                                ' has run.
                                                J.tweight.Text = "10" : J.trate.Text = "100" : J.TTaxrate.Text = "7"
                                                J.TTaxrate.Focus() : J.tweight.Focus()
                                                TaxName = J.TTaxrate.AccessibleName : Net = J.TNetamount.Text
                                                J.Button2.PerformClick()
                                            End Sub)
        TestDatabase.MenuClick("Sales", "Jewel Price")
        ' With no rate-7 account, the form is expected to fall back to the rate-0 account.
        Assert.Equal(Nil, TaxName)
        ' 10 g times 100 gives 1000, with no tax added at the nil rate.
        Assert.Equal("1000", Net)
    End Sub

    <Fact>
    Public Sub Sales_barcode_sticker_returns_the_typed_text()
        TestDatabase.Ready()
        Dim Result As DialogResult, Typed As String = ""
        TestDatabase.Answer("frmSalesBarcodeSticker", Sub(F)
                                                          Dim S As frmSalesBarcodeSticker = F
                                                          S.TextBox1.Text = "GOLD RING 22K"
                                                          S.OK_Button.PerformClick()
                                                          Result = S.DialogResult : Typed = S.TextBox1.Text
                                                      End Sub)
        TestDatabase.MenuClick("Sales", "Sales Barcode Sticker")
        Assert.Equal(DialogResult.OK, Result)
        Assert.Equal("GOLD RING 22K", Typed)
    End Sub

    <Fact>
    Public Sub Old_gold_purity_and_waste_give_each_other()
        TestDatabase.Ready()
        Dim Waste As Object = Nothing, Purity As Object = Nothing
        TestDatabase.Answer("OLD_GOLD_PURCHASE", Sub(F)
                                                     Dim O As OLD_GOLD_PURCHASE = F
                                                     Dim Row As Integer = O.DGV.Rows.Add()
                                                     O.DGV.Rows(Row).Cells("Type").Value = "LESS"
                                                     EndEditCell(O.DGV, "Weight", Row, "10")
                                                     EndEditCell(O.DGV, "Remarks5", Row, "91.6")
                                                     Waste = O.DGV.Rows(Row).Cells("Waste").Value
                                                     EndEditCell(O.DGV, "Waste", Row, "1")
                                                     Purity = O.DGV.Rows(Row).Cells("Remarks5").Value
                                                     O.OK_Button.PerformClick()
                                                 End Sub)
        TestDatabase.MenuClick("Sales", "Old Gold Net Charges")
        ' 10 g at 91.6 purity matches a waste of 10 × (100 - 91.6) / 100 = 0.84. Both checks
        ' compare to 6 decimal places.
        Assert.Equal(0.84, CDbl(Waste), 6)
        ' A waste of 1 g on 10 g matches a purity of (10 - 1) / 10 × 100 = 90.
        Assert.Equal(90.0, CDbl(Purity), 6)
    End Sub

    <Fact>
    Public Sub Chit_net_charges_take_a_closed_members_gold_gain_at_the_gold_rate()
        TestDatabase.Ready()
        Dim Customer As String = TestDatabase.Unique("CHITCUST"), Group As String = TestDatabase.Unique("CG")
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType) Values('" & Customer & "',0,3)")
        Dim CustomerID As Integer = General_Class.SingleInteger("Select ID From Master_Account Where Name='" & Customer & "'", False)
        TestDatabase.Exec("Insert Into ChitGroup(Name,Type,Months,Amount,Due,Status,Date,Time,Scheme) Values('" & Group & "','(11+1) Gold',2,2000,1000,1,'01/15/2024','PM:06:00','GOLD')")
        Dim GroupID As Integer = General_Class.SingleInteger("Select ID From ChitGroup Where Name='" & Group & "'", False)
        TestDatabase.Exec("Insert Into Chitmembers(ChitGroup,AccountID,SNo,Date,Status) Values(" & GroupID & "," & CustomerID & ",1,'01/15/2024','CLOSED')")
        Dim MemberID As Integer = General_Class.SingleInteger("Select ID From Chitmembers Where ChitGroup=" & GroupID, False)
        ' The two receipts carry gold gains of 3.5 and 4.5, so the member's total is 8 g.
        TestDatabase.Exec("Insert Into Chitreceipt(ChitGroup,ChitMemberID,AccountID,GoldGain) Values(" & GroupID & "," & MemberID & "," & CustomerID & ",3.5)")
        TestDatabase.Exec("Insert Into Chitreceipt(ChitGroup,ChitMemberID,AccountID,GoldGain) Values(" & GroupID & "," & MemberID & "," & CustomerID & ",4.5)")
        ' Any existing GOLD setting is removed first, so the single 5000 rate inserted next is the
        ' one read.
        TestDatabase.Exec("Delete From General_Settings Where Description='GOLD'")
        TestDatabase.Exec("Insert Into General_Settings(Description,Value1) Values('GOLD','5000')")
        ' The dialog is answered by setting its text, the customer ID in Tag and an OK result
        ' directly, without clicking.
        TestDatabase.Answer("SEARCHDIALOG", Sub(F)
                                                Dim S As SEARCHDIALOG = F
                                                S.SEARCHTXT.Text = Customer
                                                S.SEARCHTXT.Tag = CustomerID
                                                S.DialogResult = DialogResult.OK
                                            End Sub)
        Dim Picked As String = "", Weight As Object = Nothing, Amount As Object = Nothing
        TestDatabase.Answer("OLD_GOLD_PURCHASE", Sub(F)
                                                     Dim O As OLD_GOLD_PURCHASE = F
                                                     Dim Row As Integer = O.DGV.Rows.Add()
                                                     O.DGV.Rows(Row).Cells("Type").Value = "LESS"
                                                     ' The current cell is put on the Account column, so
                                                     ' the pick from the search grid lands in this row.
                                                     O.DGV.CurrentCell = O.DGV.Rows(Row).Cells("Account")
                                                     O.Search(Group)
                                                     O.dgvsearch.CurrentCell = O.dgvsearch.Rows(0).Cells(1)
                                                     ' OnKeyDown is protected, so Enter is raised on
                                                     ' dgvsearch through reflection, the way a keypress
                                                     ' on the first result would reach it.
                                                     GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(O.dgvsearch, New Object() {New KeyEventArgs(Keys.Enter)})
                                                     Picked = O.DGV.Rows(Row).Cells("Account").Value & ""
                                                     Weight = O.DGV.Rows(Row).Cells("Weight").Value
                                                     Amount = O.DGV.Rows(Row).Cells("Amount").Value
                                                     O.OK_Button.PerformClick()
                                                 End Sub)
        TestDatabase.MenuClick("Sales", "Chit Net Charges")
        ' The account picked reads as the group name, a hyphen and the member's SNo 1.
        Assert.Equal(Group & "-1", Picked)
        Assert.Equal(8D, CDec(Weight))
        ' 8 g of gold gain at the GOLD rate of 5000 gives 40000.
        Assert.Equal(40000D, CDec(Amount))
    End Sub

    <Theory>
    <InlineData("YES", "Yes")>
    <InlineData("NO", "No")>
    <InlineData("OK", "OK")>
    <InlineData("CANCEL", "Cancel")>
    <InlineData("YESNO", "Yes,No")>
    Public Sub Message_Box_shows_the_buttons_of_its_Tag(ByVal Tag As String, ByVal Buttons As String)
        Dim Shown As String = ""
        Using M As New Message_Box
            M.Tag = Tag
            M.Label1.Text = "?"
            TestDatabase.Answer("Message_Box", Sub(F)
                                                   Dim B As Message_Box = F
                                                   ' Buttons are listed in a fixed order (Yes, No, OK,
                                                   ' Cancel), so Shown can be compared with a fixed
                                                   ' string, and the first visible button is the one
                                                   ' clicked.
                                                   Dim Visible = New Button() {B.Yes, B.No, B.OK, B.Cancel}.Where(Function(X) X.Visible).ToList
                                                   Shown = String.Join(",", Visible.Select(Function(X) X.Name))
                                                   Visible.First.PerformClick()
                                               End Sub)
            Dim Result As DialogResult = M.ShowDialog()
            Assert.Equal(Buttons, Shown)
            ' The first name in Buttons is parsed into a DialogResult; "Yes,No", for example,
            ' expects DialogResult.Yes from the click.
            Assert.Equal(CType([Enum].Parse(GetType(DialogResult), Buttons.Split(","c)(0)), DialogResult), Result)
        End Using
    End Sub

    ' Types Text into a grid cell and ends the edit, the way the form's CellEndEdit handler sees it.
    Private Shared Sub EndEditCell(ByVal Grid As DataGridView, ByVal Col As String, ByVal Row As Integer, ByVal Text As String)
        ' The value is set straight on the cell, with no editing control involved.
        Grid.Rows(Row).Cells(Col).Value = Text
        ' OnCellEndEdit is protected, so it is invoked through reflection to run the form's
        ' CellEndEdit handler for that column and row.
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Grid.Columns(Col).Index, Row)})
    End Sub

    <Fact>
    Public Sub Closing_the_main_window_asks_and_No_keeps_it_open()
        TestDatabase.Ready()
        TestDatabase.Answer("Message_Box", Sub(M) CType(M, Message_Box).No.PerformClick())
        ' The arguments start with Cancel False, so a True afterwards can only come from the
        ' closing handler.
        Dim Args As New FormClosingEventArgs(CloseReason.UserClosing, False)
        ' The closing event is raised on Main through the protected OnFormClosing, so the window
        ' is not actually closed.
        GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, New Object() {Args})
        Assert.True(Args.Cancel)
    End Sub
End Class
