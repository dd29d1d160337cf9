Imports System.IO
Imports System.Reflection
' The bill clear voucher (MASTER_BILLCLEAR) and the stock value screen (LINECASH_POSTINGS),
' opened as MAINFORM's menu entries open them.
Public Class BillClearTests

    Private Shared Function Number(ByVal Sql As String) As Decimal
        Return General_Class.SingleDecimal(Sql)
    End Function

    ''' <summary>
    ''' Returns the new account's ID, looked up by its unique name. FullName gets " &amp; Co" added.
    ''' </summary>
    Private Shared Function NewAccount(ByVal Name As String, ByVal Type As Integer) As Integer
        Ready()
        Exec("Insert Into Master_Account(Name,FullName,City,ISGroup,AccountType) Values('" & Name & "','" & Name & " & Co','Madurai',0," & Type & ")")
        Return Number("Select ID From Master_Account Where Name='" & Name & "'")
    End Function

    ' A customer with sale bills of the given values, the first one the oldest.
    Private Shared Function CustomerWithBills(ByVal Name As String, ByVal ParamArray Values() As Integer) As Integer
        Dim ID As Integer = NewAccount(Name, 3)
        For i As Integer = 0 To Values.Length - 1
            ' Bill i is numbered Name-i. Its date text is built from 10+i, which is computed
            ' before the string joins, so three bills get 01/10/2024, 01/11/2024 and 01/12/2024,
            ' and the first is the oldest.
            Exec("Insert Into Sales_Header(VNo,Date,Account,InvoiceValue) Values('" & Name & "-" & i & "','01/" & 10 + i & "/2024'," & ID & "," & Values(i) & ")")
        Next
        Return ID
    End Function

    ' A click on one of the form's labels that act as buttons.
    Private Shared Sub Click(ByVal C As Control)
        ' Labels that act as buttons have no PerformClick, so the protected OnClick is invoked to
        ' raise their Click event.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Press(ByVal F As Form, ByVal Key As Keys)
        ' Calls OnKeyDown directly. This raises the form's KeyDown handlers without real keys,
        ' unlike the X key presses in the account tests.
        GetType(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, New Object() {New KeyEventArgs(Key)})
    End Sub

    ' Answers the next InputBox with Text.
    Private Shared Sub AnswerInput(ByVal Text As String)
        TestDatabase.Answer("", Sub(F)
                                    ' The first TextBox of the InputBox receives the text.
                                    ' AcceptButton closes the box when present, otherwise
                                    ' DialogResult does.
                                    Dim Box As TextBox = AllControls(F).OfType(Of TextBox).First
                                    Box.Text = Text
                                    If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else F.DialogResult = DialogResult.OK
                                End Sub)
    End Sub

    Private Shared Function AllControls(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(X) (New Control() {X}).Concat(AllControls(X)))
    End Function

    ' Answers the next SEARCHDIALOG: types Typed and picks the first row with Enter.
    Private Shared Sub AnswerSearch(ByVal Typed As String)
        TestDatabase.Answer("SEARCHDIALOG", Sub(F)
                                                Dim S As SEARCHDIALOG = F
                                                S.SEARCHTXT.Text = Typed
                                                ' Makes the first matching row current, using column
                                                ' 1. Enter then picks that row; with no rows, Enter
                                                ' is sent on the empty grid.
                                                If S.DGV.Rows.Count > 0 Then S.DGV.CurrentCell = S.DGV.Rows(0).Cells(1)
                                                Dim M As New Message
                                                ' Enter goes through ProcessCmdKey, the path the
                                                ' dialog's own key handling uses. The Message passed
                                                ' is an empty one.
                                                GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(S, New Object() {M, Keys.Enter})
                                            End Sub)
    End Sub

    ' Opens the customer receipt screen and picks the party as the "Account Info" label does.
    Private Function OpenWithParty(ByVal Party As String) As MASTER_BILLCLEAR
        Ready()
        Main.Open_CustomerBillClear(Nothing, EventArgs.Empty)
        Dim F As MASTER_BILLCLEAR = Opened(Of MASTER_BILLCLEAR)()
        ' The answer is registered before the click, because the label's click shows the search
        ' dialog modally.
        AnswerSearch(Party)
        Click(F.TAccount)
        Return F
    End Function

    Private Shared Sub PickDate(ByVal Day As Date)
        TestDatabase.Answer("DATESEARCH", Sub(D)
                                              CType(D, DATESEARCH).MCalender.SetDate(Day)
                                              CType(D, DATESEARCH).OK.PerformClick()
                                          End Sub)
    End Sub

    Private Shared Sub TypeAmount(ByVal F As MASTER_BILLCLEAR, ByVal Row As Integer, ByVal Amount As String)
        ' The value is set directly, so no edit session ends by itself. OnCellEndEdit is raised by
        ' hand, which runs the form's checks and totals as if the user had left the cell.
        F.PGrid.CurrentCell = F.PGrid.Rows(Row).Cells("Netamount")
        F.PGrid.Rows(Row).Cells("Netamount").Value = Amount
        GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.PGrid, New Object() {New DataGridViewCellEventArgs(F.Netamount.Index, Row)})
    End Sub

    Private Shared Function Balance(ByVal Bill As String) As Decimal
        ' The summed Balance rows of one bill in Balancevoucher are its remaining amount.
        Return Number("Select Sum(Balance) From Balancevoucher Where VNo='" & Bill & "'")
    End Function

    <Fact>
    Public Sub Receipt_lists_the_party_bills_and_saves_the_amount_against_a_bill()
        Dim Party As String = Unique("BC")
        ' Adds an account of type 1, the type the supplier test picks as its cash account.
        NewAccount(Unique("CASHBC"), 1)
        Dim ID As Integer = CustomerWithBills(Party, 1000, 500)
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        Assert.Equal(Party, F.TAccount.Text)
        Assert.Equal(2, F.PGrid.Rows.Count)
        Assert.Equal(Party & "-0", F.PGrid.Rows(0).Cells("VNO").Value)
        Assert.Equal("DEBIT", F.PGrid.Rows(0).Cells("MODE").Value)
        Assert.True(F.Netamount.Visible)
        TypeAmount(F, 0, "400")
        Assert.Equal("400", F.LNetAmount.Text)
        ' The balance is the total of both bills minus the amount typed: 1000 + 500 − 400 = 1100.
        Assert.Equal("1100", F.LBalance.Text)
        Dim VNo As String = F.TVNo.Text
        Click(F.BTNSave)
        ' Saving reduces the bill's balance: 1000 − 400 = 600.
        Assert.Equal(1000 - 400, Balance(Party & "-0"))
        Assert.Equal(400, Number("Select NetAmount From Cash_Header Where VNo='" & VNo & "' And Type='CASH' And Account=" & ID))
        Assert.Equal(ID, Number("Select Account From Cash_Body Where VNo='" & VNo & "' And TowardsVNo='" & Party & "-0'"))
        ' After a save the grid is emptied for the next voucher.
        Assert.Equal(0, F.PGrid.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub Supplier_payment_takes_the_cash_account_picked_and_clears_the_purchase_bill()
        Ready()
        Dim Supplier As String = Unique("BS"), Cash As String = Unique("CASHBS")
        Dim ID As Integer = NewAccount(Supplier, 4)
        ' A second type 1 account exists, so the check below shows that the picked cash account is
        ' the one used.
        NewAccount(Unique("CASHBT"), 1)
        Dim CashID As Integer = NewAccount(Cash, 1)
        Exec("Insert Into Purchase_Header(VNo,Date,Account,InvoiceValue) Values('" & Supplier & "-P','01/10/2024'," & ID & ",800)")
        Main.Open_SupplierBillClear(Nothing, EventArgs.Empty)
        Dim F As MASTER_BILLCLEAR = Opened(Of MASTER_BILLCLEAR)()
        AnswerSearch(Supplier)
        Click(F.TAccount)
        ' Purchase bills of a supplier are listed as CREDIT, while sale bills of a customer are
        ' DEBIT.
        Assert.Equal("CREDIT", F.PGrid.Rows(0).Cells("MODE").Value)
        AnswerSearch(Cash)
        Click(F.Accountxt)
        Assert.Equal(CashID, CInt(F.Accountxt.Tag))
        ' Only the start is compared, since the box may show more than the account name.
        Assert.StartsWith(Cash, F.Accountxt.Text)
        TypeAmount(F, 0, "300")
        Dim VNo As String = F.TVNo.Text
        Click(F.BTNSave)
        ' The picked cash account is the header's Contra and the CREDIT line's Account. The
        ' supplier is the Contra of the body lines.
        Assert.Equal(CashID, Number("Select Contra From Cash_Header Where VNo='" & VNo & "'"))
        Assert.Equal(CashID, Number("Select Account From Cash_Body Where VNo='" & VNo & "' And Comment3='CREDIT'"))
        Assert.Equal(ID, Number("Select Contra From Cash_Body Where VNo='" & VNo & "'"))
        ' 800 − 300 leaves 500 on the purchase bill.
        Assert.Equal(500, Balance(Supplier & "-P"))
        F.Close()
    End Sub

    ' The texts of the PDFs printed since Since that hold Text, once Count of them are there.
    Private Shared Function Printed(ByVal Since As DateTime, ByVal Text As String, ByVal Count As Integer) As List(Of String)
        ' Polls up to 60 times, 500 ms apart (about 30 seconds). Each round rescans the folder
        ' from scratch.
        Dim Folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim Found As New List(Of String)
        For Wait As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            Found.Clear()
            If Directory.Exists(Folder) Then
                ' Only PDFs written since Since count. Each one is converted to text with
                ' pdftotext -layout, read from standard output.
                For Each F As FileInfo In New DirectoryInfo(Folder).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= Since)
                    Dim P As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & F.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim S As String = P.StandardOutput.ReadToEnd()
                    P.WaitForExit()
                    If S.Contains(Text) Then Found.Add(S)
                Next
            End If
            ' Once Count matching files are found, it waits two more seconds. Setting Wait to 60
            ' then ends the loop, and that round's list is returned. On timeout the list may hold
            ' fewer than Count.
            If Found.Count >= Count Then Threading.Thread.Sleep(2000) : Wait = 60
        Next
        Return Found
    End Function

    <Fact>
    Public Sub Print_saves_and_prints_the_voucher_and_reprint_prints_the_one_picked_once()
        Dim Party As String = Unique("BP")
        CustomerWithBills(Party, 900)
        ' Two copies are set for CASH vouchers, so one print is expected to yield two matching
        ' PDFs.
        Exec("Update CUI_Page_Settings Set copy=2, Printer=N'Printer1' Where BillFor=N'CASH'")
        ' Points the Printer1 setting at the printer named PDF; Printed looks for the output under
        ' $HOME/PDF.
        Global.renrifen.My.MySettings.Default.PRINTER1 = "PDF"
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        TypeAmount(F, 0, "350")
        Dim VNo As String = F.TVNo.Text
        ' Starting one second back keeps a file written within the same second as Now.
        Dim Since As DateTime = Now.AddSeconds(-1)
        Click(F.BTNPrint)
        ' Print also saves the voucher: 900 − 350 leaves 550.
        Assert.Equal(550, Balance(Party & "-0"))
        Dim Pages = Printed(Since, Party, 2)
        Assert.Equal(2, Pages.Count)
        Assert.Contains("Voucher No : " & VNo & vbLf, Pages(0))
        Assert.Contains("350.000", Pages(0))
        Assert.NotEqual(VNo, F.TVNo.Text)

        Since = Now.AddSeconds(-1)
        AnswerSearch(VNo)
        ' Reprint prints only the voucher picked in the search, and as a single copy, though two
        ' copies are set for a new print.
        Click(F.BTNReprint)
        Pages = Printed(Since, Party, 1)
        Assert.Equal(1, Pages.Count)
        Assert.Contains("Voucher No : " & VNo & vbLf, Pages(0))
        F.Close()
    End Sub

    <Fact>
    Public Sub Amount_above_the_balance_or_below_zero_is_refused()
        Dim Party As String = Unique("BR")
        CustomerWithBills(Party, 1000)
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        TypeAmount(F, 0, "1200")
        ' An amount above the bill's balance of 1000 is reset to 0, and the row shows the error
        ' text.
        Assert.Equal(0, F.PGrid.Rows(0).Cells("Netamount").Value)
        Assert.Equal("Amount Exceeded Balance ", F.PGrid.Rows(0).ErrorText)
        TypeAmount(F, 0, "-5")
        Assert.Equal(0, F.PGrid.Rows(0).Cells("Netamount").Value)
        ' Paying the full balance is allowed. It clears the row error and brings the balance to 0.
        TypeAmount(F, 0, "1000")
        Assert.Equal("", F.PGrid.Rows(0).ErrorText)
        Assert.Equal("0", F.LBalance.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub Bulk_amount_fills_the_oldest_bills_first_and_is_saved_with_Home()
        Dim Party As String = Unique("BB")
        CustomerWithBills(Party, 300, 500, 700)
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        AnswerInput("600")
        ' The bulk amount is spread from the oldest bill on. Of 600, the first bill takes 300 and
        ' is cleared, the second takes the remaining 300 (500 leaves 200), and the third gets
        ' nothing.
        Click(F.BTN_Bulkamount)
        Assert.Equal(300D, CDec(F.PGrid.Rows(0).Cells("Netamount").Value))
        Assert.Equal(300D, CDec(F.PGrid.Rows(1).Cells("Netamount").Value))
        Assert.Equal(0D, CDec(F.PGrid.Rows(2).Cells("Netamount").Value))
        Assert.Equal("600", F.LNetAmount.Text)
        ' The Home key saves the voucher, as BTNSave does.
        Press(F, Keys.Home)
        Assert.Equal(0, Balance(Party & "-0"))
        Assert.Equal(200, Balance(Party & "-1"))
        Assert.Equal(700, Balance(Party & "-2"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Saved_voucher_is_found_edited_and_deleted_only_with_the_admin_password()
        Dim Party As String = Unique("BE")
        CustomerWithBills(Party, 1000)
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        TypeAmount(F, 0, "250")
        Dim VNo As String = F.TVNo.Text
        Click(F.BTNSave)

        AnswerSearch(VNo)
        ' Searching by voucher number loads the saved voucher with its party and amounts.
        Click(F.BTNSearch)
        Assert.Equal(VNo, F.TVNo.Text)
        Assert.Equal(Party, F.TAccount.Text)
        Assert.Equal(250D, CDec(F.PGrid.Rows(0).Cells("Netamount").Value))
        TypeAmount(F, 0, "600")
        Click(F.BTNSave)
        ' Editing replaces the amount rather than adding to it: 1000 − 600 = 400. There is still
        ' one header row.
        Assert.Equal(400, Balance(Party & "-0"))
        Assert.Equal(1, Number("Select Count(*) From Cash_Header Where VNo='" & VNo & "'"))

        Dim Seen As New List(Of String)
        AnswerSearch(VNo) : Click(F.BTNSearch)
        TestDatabase.Answer("PASSWORDFORM", Sub(P)
                                                CType(P, PASSWORDFORM).TextBox1.Text = "wrong"
                                                CType(P, PASSWORDFORM).OK.PerformClick()
                                            End Sub)
        AnswerMsg(Seen, DialogResult.OK)
        Click(F.BTNDELETE)
        ' A wrong password stops the delete before any question, and the voucher stays.
        Assert.Equal("Wrong Password! Can't Delete It", Seen.Last)
        Assert.Equal(1, Number("Select Count(*) From Cash_Header Where VNo='" & VNo & "'"))

        AnswerSearch(VNo) : Click(F.BTNSearch)
        TestDatabase.Answer("PASSWORDFORM", Sub(P)
                                                CType(P, PASSWORDFORM).TextBox1.Text = "admin"
                                                CType(P, PASSWORDFORM).OK.PerformClick()
                                            End Sub)
        ' With the admin password, the delete asks Yes and then reports success. The bill's
        ' balance returns to the full 1000.
        AnswerMsg(Seen, DialogResult.Yes, DialogResult.OK)
        Click(F.BTNDELETE)
        Assert.Equal("Deleted Successfully", Seen.Last)
        Assert.Equal(0, Number("Select Count(*) From Cash_Body Where VNo='" & VNo & "'"))
        Assert.Equal(1000, Balance(Party & "-0"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Dates_come_from_DATESEARCH_and_the_line_time_is_edited()
        Dim Party As String = Unique("BD")
        CustomerWithBills(Party, 1000)
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        ' Each date answer is registered before the click that opens DATESEARCH modally. TDate
        ' sets the voucher date; BTNPostDate sets the post date.
        PickDate(New Date(2024, 3, 5))
        Click(F.TDate)
        PickDate(New Date(2024, 4, 20))
        Click(F.BTNPostDate)
        ' Both dates are shown day first, and they are stored in Date and POSTDATE.
        Assert.Equal("05/03/2024", F.TDate.Text)
        TypeAmount(F, 0, "100")
        Dim VNo As String = F.TVNo.Text
        Click(F.BTNSave)
        Assert.Equal(New Date(2024, 3, 5), CDate(General_Class.SingleString("Select Date From Cash_Header Where VNo='" & VNo & "'")))
        Assert.Equal(New Date(2024, 4, 20), CDate(General_Class.SingleString("Select POSTDATE From Cash_Header Where VNo='" & VNo & "'")))

        PickDate(New Date(2024, 3, 5))
        Click(F.TDate)
        AnswerSearch(VNo) : Click(F.BTNSearch)
        Assert.Equal("05/03/2024", F.TDate.Text)
        Assert.Equal("20/04/2024", F.BTNPostDate.Text)
        ' The current cell picks which line's time the menu item edits.
        F.PGrid.CurrentCell = F.PGrid.Rows(0).Cells("Netamount")
        AnswerInput("10:30:00 AM")
        F.EdittimeToolStripMenuItem.PerformClick()
        ' The typed 10:30:00 AM is stored as the line's Billingtime and read back in 24-hour form
        ' as 10:30.
        Assert.Equal("10:30", Format(CDate(General_Class.SingleString("Select Billingtime From Cash_Body Where VNo='" & VNo & "'")), "HH:mm"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Grid_shows_the_designer_columns_until_a_template_is_saved_and_then_the_template()
        Ready()
        ' Any CASH grid template is removed before the test, and again at its end, so the designer
        ' layout shows and other tests see it unchanged.
        Exec("Delete From GridAdjustment Where GridName='CASH'")
        Main.Open_CustomerBillClear(Nothing, EventArgs.Empty)
        Dim F As MASTER_BILLCLEAR = Opened(Of MASTER_BILLCLEAR)()
        Assert.True(F.VNO.Visible And F.Netamount.Visible And F.BALANCE.Visible)
        Assert.False(F.COMMENT2.Visible)
        F.Discount.Visible = False
        AnswerMsg(Nothing, DialogResult.OK)
        Click(F.BTNSaveTemplate)
        ' Saving the template stores ten rows for the CASH grid, with the hidden Discount column
        ' among them.
        Assert.Equal(10, Number("Select Count(*) From GridAdjustment Where GridName='CASH'"))

        ' The supplier screen uses the same CASH template, so the Discount column hidden on the
        ' customer screen is hidden there too.
        Main.Open_SupplierBillClear(Nothing, EventArgs.Empty)
        Dim S As MASTER_BILLCLEAR = Opened(Of MASTER_BILLCLEAR)()
        Assert.Equal("CREDITNOTE_BILLS", S.Text)
        Assert.False(S.Discount.Visible)
        Assert.True(S.Netamount.Visible)
        S.Close()
        F.Close()
        Exec("Delete From GridAdjustment Where GridName='CASH'")
    End Sub

    <Fact>
    Public Sub Damage_returns_of_the_party_are_counted_and_cleared()
        Dim Party As String = Unique("BX")
        Dim ID As Integer = CustomerWithBills(Party, 1000)
        ' Two damage returns with an empty TowardsVNo are still open, which the form counts as 2
        ' Bills.
        Exec("Insert Into Damaged_Header(VNo,Date,Account,TowardsVNo) Values('" & Party & "-D1','01/12/2024'," & ID & ",'')")
        Exec("Insert Into Damaged_Header(VNo,Date,Account,TowardsVNo) Values('" & Party & "-D2','01/13/2024'," & ID & ",'')")
        Dim F As MASTER_BILLCLEAR = OpenWithParty(Party)
        Assert.Equal("2 Bills", F.LDamagereturn.Text)
        TestDatabase.Answer("frmDAMAGECLEAR", Sub(D)
                                                  Dim C As frmDAMAGECLEAR = D
                                                  Assert.Equal(Party, C.TITLELabel.Text)
                                                  Assert.Equal(2, C.DGV.Rows.Count)
                                                  ' Only the first row is selected, so a single return
                                                  ' is cleared after the Yes answer and one row
                                                  ' remains.
                                                  C.DGV.ClearSelection()
                                                  C.DGV.Rows(0).Selected = True
                                                  AnswerMsg(Nothing, DialogResult.Yes)
                                                  C.BTNClear.PerformClick()
                                                  Assert.Equal(1, C.DGV.Rows.Count)
                                                  C.BTNClose.PerformClick()
                                              End Sub)
        Click(F.LDamagereturn)
        ' The cleared return gets Cleared in TowardsVNo. The other one keeps its empty value.
        Assert.Equal("Cleared", General_Class.SingleString("Select TowardsVNo From Damaged_Header Where VNo='" & Party & "-D1'"))
        Assert.Equal("", General_Class.SingleString("Select TowardsVNo From Damaged_Header Where VNo='" & Party & "-D2'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Stock_value_totals_at_the_chosen_rate_and_lists_one_agency()
        Ready()
        Dim Agency As String = Unique("AG")
        Dim ID As Integer = NewAccount(Agency, 4)
        ' P1 is not batched and is valued from its own quantity: 4 at purchase rate 10, sales rate
        ' 12.
        Exec("Insert Into Master_Product(Name,Description,Batch,Quantity,PurchaseRate,SalesRate,Supplier) Values('" & Agency & "-P1','One',0,4,10,12," & ID & ")")
        ' P2 is batched with zero quantity of its own. Its value comes from its two
        ' Master_BatchList rows.
        Exec("Insert Into Master_Product(Name,Description,Batch,Quantity,PurchaseRate,SalesRate,Supplier) Values('" & Agency & "-P2','Two',1,0,0,0," & ID & ")")
        Dim P2 As Integer = Number("Select ID From Master_Product Where Name='" & Agency & "-P2'")
        Exec("Insert Into Master_BatchList(Product,Quantity,PurchaseRate,SalesRate) Values(" & P2 & ",3,10,11)")
        Exec("Insert Into Master_BatchList(Product,Quantity,PurchaseRate,SalesRate) Values(" & P2 & ",2,12,13)")
        ' The expected total covers every product in the table at purchase rate. A batched product
        ' adds the sum of its batches' quantity × rate; any other product adds its own quantity ×
        ' rate.
        Dim Total As Decimal = Number("Select Sum(Case When Batch=1 Then (Select Sum(Quantity*PurchaseRate) From Master_BatchList Where Product=P.ID) Else Quantity*PurchaseRate End) From Master_Product P")

        Main.Open_StockValue(Nothing, EventArgs.Empty)
        Dim F As LINECASH_POSTINGS = Opened(Of LINECASH_POSTINGS)()
        Assert.Equal("Total Stock", F.PGrid.Rows(0).Cells(0).Value)
        F.PurchaseRate.Checked = True
        Click(F.Label4)
        Assert.Equal(Total, CDec(F.PGrid.Rows(0).Cells(1).Value))

        ' In agency mode at sales rate, only the picked supplier's products are listed, one row
        ' each.
        F.AgencyToolStripMenuItem.PerformClick()
        F.Salesrate.Checked = True
        TestDatabase.Answer("frmSEARCH", Sub(S)
                                             Dim Search As frmSEARCH = S
                                             Search.TSearch.Text = Agency
                                             Search.DGV.CurrentCell = Search.DGV.Rows(0).Cells(1)
                                             Search.OK_Button.PerformClick()
                                         End Sub)
        Click(F.Label4)
        Assert.Equal(2, F.PGrid.Rows.Count)
        ' P1 at sales rate is 4 × 12 = 48.
        Assert.Equal(48D, CDec(F.PGrid.Rows(0).Cells("Value").Value))
        ' P2 sums its batches at sales rate: 3 × 11 + 2 × 13 = 33 + 26 = 59.
        Assert.Equal(59D, CDec(F.PGrid.Rows(1).Cells("Value").Value))
        F.Close()
    End Sub
End Class
