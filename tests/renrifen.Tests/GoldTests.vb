' The gold and payment dialogs, opened from the main window's Sales menu.
Public Class GoldTests

    <Fact>
    Public Sub Jewel_price_works_out_wastage_amount_tax_and_net_with_the_tax_account()
        TestDatabase.Ready()
        Dim Tax As String = TestDatabase.Unique("GST3-")
        TestDatabase.Exec("Delete From Master_Account Where AccountType=50 And TaxRate=3")
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType,TaxRate) Values('" & Tax & "',0,50,3)")
        Dim Net As String = "", TaxName As String = ""
        TestDatabase.Answer("frmJwelldata", Sub(F)
                                                Dim J As frmJwelldata = F
                                                J.tweight.Text = "10" : J.TwastageRate.Text = "5" : J.trate.Text = "100"
                                                J.tmakingcharge.Text = "50" : J.tdiscount.Text = "100"
                                                J.TTaxrate.Text = "3"
                                                J.TTaxrate.Focus() : J.tweight.Focus()
                                                Net = J.TNetamount.Text : TaxName = J.TTaxrate.AccessibleName
                                                J.Button1.PerformClick()
                                            End Sub)
        TestDatabase.MenuClick("Sales", "Jewel Price")
        Assert.Equal("1030", Net)
        Assert.Equal(Tax, TaxName)
    End Sub

    <Fact>
    Public Sub Card_payment_lists_the_banks_and_active_card_modes()
        TestDatabase.Ready()
        Dim Bank As String = TestDatabase.Unique("BANK"), Mode As String = TestDatabase.Unique("UPIMODE")
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType) Values('" & Bank & "',0,5)")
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
                                                     EndEditCell(O.DGV, "Weight", Row, "10")
                                                     EndEditCell(O.DGV, "Waste", Row, "0.5")
                                                     EndEditCell(O.DGV, "Rate", Row, "5000")
                                                     EndEditCell(O.DGV, "Round", Row, "500")
                                                     Assert.Equal(47000D, CDec(O.DGV.Rows(Row).Cells("Amount").Value))
                                                     Net = O.NetchargeLBL.Text
                                                     O.OK_Button.PerformClick()
                                                 End Sub)
        TestDatabase.MenuClick("Sales", "Old Gold Net Charges")
        Assert.Equal(-47000D, CDec(Val(Net)))
    End Sub

    ' Types Text into a grid cell and ends the edit, the way the form's CellEndEdit handler sees it.
    Private Shared Sub EndEditCell(ByVal Grid As DataGridView, ByVal Col As String, ByVal Row As Integer, ByVal Text As String)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Col)
        Grid.CurrentCell.Value = Text
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Grid.Columns(Col).Index, Row)})
    End Sub

    <Fact>
    Public Sub Closing_the_main_window_asks_and_No_keeps_it_open()
        TestDatabase.Ready()
        TestDatabase.Answer("Message_Box", Sub(M) CType(M, Message_Box).No.PerformClick())
        Dim Args As New FormClosingEventArgs(CloseReason.UserClosing, False)
        GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, New Object() {Args})
        Assert.True(Args.Cancel)
    End Sub
End Class
