Imports System.Reflection
' Chit groups: the group list (frmGROUPMASTER), a group (frmGROUP) and its members (frmGROUPMEMBER),
' opened as MAINFORM's menu entries open them.
Public Class ChitTests

    Private Shared Function Number(ByVal Sql As String) As Integer
        Return General_Class.SingleInteger(Sql, False)
    End Function

    ' A chit group made straight in the database: Months months of Amount, Status 1 or 0.
    Private Shared Function NewGroup(ByVal Name As String, ByVal Months As Integer, ByVal Amount As Integer, Optional ByVal Status As Integer = 1) As Integer
        ' Due is Amount \ Months, an integer division, so 12000 over 12 months gives 1000 and 500
        ' over 1 month gives 500. The date is written month-first, and Status 0 stands for a
        ' finished group in the list test.
        TestDatabase.Exec("Insert Into ChitGroup(Name,Type,Months,Amount,Due,Status,Date,Time,Scheme) Values('" & Name & "','(11+1) Gold'," & Months & "," & Amount & "," & Amount \ Months & "," & Status & ",'01/15/2024','PM:06:00','GOLD')")
        ' The ID is found again by name, so each name must match a single row; the callers take
        ' their names from TestDatabase.Unique.
        Return Number("Select ID from ChitGroup Where Name='" & Name & "'")
    End Function

    Private Shared Function NewCustomer(ByVal Name As String) As Integer
        ' Address1, Address2 and City come back joined with commas in the member grid's A_Address
        ' column.
        TestDatabase.Exec("Insert Into Master_Account(Name,ISGroup,AccountType,Phone1,Address1,Address2,City) Values('" & Name & "',0,3,'9000000000','1 Main Road','North','Madurai')")
        Return Number("Select ID from Master_Account Where Name='" & Name & "'")
    End Function

    ' Answers the next frmSEARCH: types Typed and takes the first row found.
    Private Shared Sub AnswerSearch(ByVal Typed As String)
        ' The answer is only registered here, so it must be set up before the click that opens
        ' frmSEARCH, as in the menu and Add steps below.
        TestDatabase.Answer("frmSEARCH", Sub(F)
                                             Dim S As frmSEARCH = F
                                             S.TSearch.Text = Typed
                                             ' With no matching row, Rows(0) would throw, so the
                                             ' dialog is cancelled instead of being confirmed.
                                             If S.DGV.Rows.Count = 0 Then S.Cancel_Button.PerformClick() : Exit Sub
                                             S.DGV.CurrentCell = S.DGV.Rows(0).Cells(0)
                                             S.OK_Button.PerformClick()
                                         End Sub)
    End Sub

    ' Fills frmGROUP and presses its Generate button, saying Yes to the confirm; other messages go to Seen.
    Private Shared Sub FillAndSave(ByVal F As Form, ByVal Name As String, ByVal Amount As String, ByVal Months As String, ByVal Time As String, Optional ByVal Seen As List(Of String) = Nothing)
        Dim G As frmGROUP = F
        G.TName.Text = Name : G.TAmount.Text = Amount : G.TMonth.Text = Months : G.TTime.Text = Time
        G.TDate.Value = New Date(2024, 1, 15)
        ' Without a Seen list, only the Yes for the confirmation is answered. With one, an OK is
        ' also queued so that a refusal message can be shown, recorded and closed.
        If Seen Is Nothing Then AnswerMsg(Nothing, DialogResult.Yes) Else AnswerMsg(Seen, DialogResult.Yes, DialogResult.OK)
        G.BTNSave.PerformClick()
        If G.DialogResult = DialogResult.None Then G.BTN_New.PerformClick()
    End Sub

    <Fact>
    Public Sub Group_list_shows_active_and_finished_groups_and_reloads_after_a_new_one()
        TestDatabase.Ready()
        ' Both lookups by name need distinct names: the Single call below and the ID lookup in
        ' NewGroup.
        Dim Active As String = TestDatabase.Unique("ACT"), Finished As String = TestDatabase.Unique("FIN"), Created As String = TestDatabase.Unique("NEW")
        NewGroup(Active, 12, 12000)
        NewGroup(Finished, 12, 12000, 0)
        TestDatabase.MenuClick("Chit", "Jwell Chit")
        Dim F As frmGROUPMASTER = Opened(Of frmGROUPMASTER)()
        Assert.Contains(Active, Column(F.DGV, "Groupname"))
        ' The default list shows Status 1 groups only, and Button2 switches to the Status 0 ones,
        ' so each view leaves out the other.
        Assert.DoesNotContain(Finished, Column(F.DGV, "Groupname"))
        F.Button2.PerformClick()
        Assert.Contains(Finished, Column(F.DGV, "Groupname"))
        Assert.DoesNotContain(Active, Column(F.DGV, "Groupname"))

        ' The frmGROUP answer is set up before BTN_New opens that form. The list is then expected
        ' to be reloaded with the new row.
        TestDatabase.Answer("frmGROUP", Sub(G) FillAndSave(G, Created, "12000", "12", "PM:06:00"))
        F.BTN_New.PerformClick()
        ' Single fails the test if the new group is missing from the reloaded list or listed
        ' twice.
        Dim Row As DataGridViewRow = F.DGV.Rows.Cast(Of DataGridViewRow).Single(Function(R) R.Cells("Groupname").Value = Created)
        ' FirstChit shows the 15 January 2024 date that FillAndSave sets, day-first, followed by
        ' the typed time text.
        Assert.Equal("15/01/2024 PM:06:00", Row.Cells("FirstChit").Value.ToString)
        ' 12000 over 12 months gives a Due of 1000.
        Assert.Equal("1000", Row.Cells("Due").Value.ToString)
        F.Close()
    End Sub

    <Fact>
    Public Sub Group_is_created_with_its_allocation_edited_and_deleted()
        TestDatabase.Ready()
        Dim Name As String = TestDatabase.Unique("GRP")
        TestDatabase.MenuClick("Chit", "Jwell Chit")
        Dim F As frmGROUPMASTER = Opened(Of frmGROUPMASTER)()
        ' The typed text differs from Name, so the lookup by Name below only succeeds if the form
        ' turns this text back into Name.
        TestDatabase.Answer("frmGROUP", Sub(G) FillAndSave(G, "grp " & Name.Substring(3).Insert(2, "."), "3000", "3", "PM:07:30"))
        F.BTN_New.PerformClick()
        ' Spaces and dots go and the name is upper-cased.
        Dim ID As Integer = Number("Select ID from ChitGroup Where Name='" & Name & "'")
        Assert.NotEqual(0, ID)
        ' 3000 over 3 months gives a Due of 1000.
        Assert.Equal(1000, Number("Select Due from ChitGroup Where ID=" & ID))
        ' The allocation: a member slot and a payment per month, a receipt per member and month.
        Assert.Equal(3, Number("Select Count(*) from Chitmembers Where ChitGroup=" & ID))
        Assert.Equal(3, Number("Select Count(*) from ChitPayment Where ChitGroup=" & ID))
        ' 3 member slots times 3 months gives 9 receipts.
        Assert.Equal(9, Number("Select Count(*) from Chitreceipt Where ChitGroup=" & ID))
        ' Payments are named group/month. The third one falls two months after 15 January 2024,
        ' and style 101 prints it as mm/dd/yyyy.
        Assert.Equal("03/15/2024", General_Class.SingleString("Select Convert(nvarchar(10),ActionDate,101) from ChitPayment Where Name='" & Name & "/3'"))

        ' Edited under a day-first locale, the group's date is read back as stored.
        Dim Row As Integer = Column(F.DGV, "Groupname").IndexOf(Name)
        Dim Loaded As String = ""
        ' The thread culture is switched to en-GB for the edit and restored in Finally, so that
        ' later tests on the thread keep their culture even if the click throws.
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        TestDatabase.Answer("frmGROUP", Sub(G)
                                            ' Loaded is taken before FillAndSave overwrites the
                                            ' fields. Under day-first parsing, the stored
                                            ' 01/15/2024 would give month 15, so a correct read of
                                            ' 2024-01-15 shows the form does not parse the date by
                                            ' the locale.
                                            Loaded = CType(G, frmGROUP).TAmount.Text & " " & CType(G, frmGROUP).TDate.Value.ToString("yyyy-MM-dd")
                                            FillAndSave(G, Name, "6000", "3", "PM:07:30")
                                        End Sub)
        Try
            ClickCell(F.DGV, "Edit", Row)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
        Assert.Equal("3000 2024-01-15", Loaded)
        Assert.Equal(6000, Number("Select Amount from ChitGroup Where ID=" & ID))
        ' After the edit, 6000 over the same 3 months gives a Due of 2000.
        Assert.Equal(2000, Number("Select Due from ChitGroup Where ID=" & ID))

        Row = Column(F.DGV, "Groupname").IndexOf(Name)
        TestDatabase.Answer("frmGROUP", Sub(G)
                                            ' The Yes for the delete confirmation is queued inside
                                            ' the answer, before BTN_Delete is pressed.
                                            AnswerMsg(Nothing, DialogResult.Yes)
                                            CType(G, frmGROUP).BTN_Delete.PerformClick()
                                        End Sub)
        ClickCell(F.DGV, "Edit", Row)
        Assert.Equal(0, Number("Select Count(*) from ChitGroup Where ID=" & ID))
        ' Deleting the group also removes its member slots.
        Assert.Equal(0, Number("Select Count(*) from Chitmembers Where ChitGroup=" & ID))
        ' The list no longer shows the name, so it was reloaded after the delete.
        Assert.DoesNotContain(Name, Column(F.DGV, "Groupname"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Group_members_are_added_with_receipts_closed_given_cash_back_and_deleted()
        TestDatabase.Ready()
        Dim Group As String = TestDatabase.Unique("MEM"), Customer As String = TestDatabase.Unique("CUST")
        Dim GroupID As Integer = NewGroup(Group, 3, 3000)
        Dim AccountID As Integer = NewCustomer(Customer)
        ' The member form asks for a group when it opens, so the group search is answered before
        ' the menu click.
        AnswerSearch(Group)
        TestDatabase.MenuClick("Chit", "Group Members")
        Dim F As frmGROUPMEMBER = Opened(Of frmGROUPMEMBER)()
        Assert.Equal(Group, F.BTN_Groupname.Text)
        Assert.Equal("3000", F.BTN_Amount.Text)

        ' BTN_Add asks for a customer through frmSEARCH, and this answers that search.
        AnswerSearch(Customer)
        F.BTN_Add.PerformClick()
        Assert.Equal(1, F.DGV.Rows.Count)
        Assert.Equal(Customer, F.DGV.Rows(0).Cells("A_Name").Value.ToString)
        Assert.Equal("1 Main Road,North,Madurai", F.DGV.Rows(0).Cells("A_Address").Value.ToString)
        Assert.Equal("ACTIVE", F.DGV.Rows(0).Cells("Status").Value.ToString)
        ' The row's Tag carries the Chitmembers ID, which ties the grid row to the database checks
        ' below.
        Dim MemberID As Integer = F.DGV.Rows(0).Tag
        Assert.Equal(AccountID, Number("Select AccountID from Chitmembers Where ID=" & MemberID))
        ' One receipt a month from today, each named group/member/month and due a month's share.
        Dim Receipts As DataTable = General_Class.Get_Datatable("Select Name,SNo,Due,PaymentDate,AccountID from Chitreceipt Where ChitMemberID=" & MemberID & " Order By SNo")
        Assert.Equal(3, Receipts.Rows.Count)
        For I As Integer = 1 To 3
            ' Names run group/SNo/month; this member has SNo 1, so the receipts are group/1/1 to
            ' group/1/3.
            Assert.Equal(Group & "/1/" & I, Receipts.Rows(I - 1)("Name").ToString)
            ' A month's share is 3000 over 3 months, which is 1000. CLng makes the check
            ' independent of the column's numeric type.
            Assert.Equal(1000L, CLng(Receipts.Rows(I - 1)("Due")))
            Assert.Equal(Now.Date.AddMonths(I - 1), CDate(Receipts.Rows(I - 1)("PaymentDate")))
            Assert.Equal(CLng(AccountID), CLng(Receipts.Rows(I - 1)("AccountID")))
        Next

        ' Lower-case "closed" typed into the cell is stored as CLOSED.
        TypeCell(F.DGV, "Status", 0, "closed")
        Assert.Equal("CLOSED", General_Class.SingleString("Select Status from Chitmembers Where ID=" & MemberID))
        TypeCell(F.DGV, "CashBack", 0, "250")
        Assert.Equal(250D, General_Class.SingleDecimal("Select CashBack from Chitmembers Where ID=" & MemberID))

        ' The Yes for the delete confirmation is queued before the Delete cell is clicked.
        AnswerMsg(Nothing, DialogResult.Yes)
        ClickCell(F.DGV, "Delete", 0)
        Assert.Equal(0, F.DGV.Rows.Count)
        Assert.Equal(0, Number("Select Count(*) from Chitmembers Where ID=" & MemberID))
        ' Deleting a member also removes all of its receipts.
        Assert.Equal(0, Number("Select Count(*) from Chitreceipt Where ChitMemberID=" & MemberID))
        F.Close()
    End Sub

    <Theory>
    <InlineData("", "1000", "10", "PM:06:00", "Invalid Name")>
    <InlineData("X", "0", "10", "PM:06:00", "Invalid Amount")>
    <InlineData("X", "1000", "", "PM:06:00", "Invalid Months")>
    <InlineData("X", "1000", "10", "PM:13:00", "Invalid Time")>
    <InlineData("X", "1000", "10", "PM:06:60", "Invalid Time")>
    Public Sub Group_save_refuses_a_bad_entry(ByVal Name As String, ByVal Amount As String, ByVal Months As String, ByVal Time As String, ByVal Message As String)
        TestDatabase.Ready()
        ' Each case breaks one field. An empty name stays empty; any other name becomes unique, so
        ' only the intended check can fail and not the duplicate-name check.
        If Name <> "" Then Name = TestDatabase.Unique("BAD")
        Dim Before As Integer = Number("Select Count(*) from ChitGroup")
        Dim Seen As New List(Of String)
        ' A fresh frmGROUP is shown modally, and the queued answer fills it and presses Generate
        ' while it is open.
        Using G As New frmGROUP
            TestDatabase.Answer("frmGROUP", Sub(F) FillAndSave(F, Name, Amount, Months, Time, Seen))
            ' A refused save leaves the dialog returning Cancel.
            Assert.Equal(DialogResult.Cancel, G.ShowDialog())
        End Using
        ' Seen.Last is the final message the form showed, which names the rule that failed.
        Assert.Equal(Message, Seen.Last)
        ' The row count taken before the save is unchanged, so nothing was written.
        Assert.Equal(Before, Number("Select Count(*) from ChitGroup"))
    End Sub

    <Fact>
    Public Sub Group_save_refuses_a_name_that_exists()
        TestDatabase.Ready()
        Dim Name As String = TestDatabase.Unique("DUP")
        Dim ID As Integer = NewGroup(Name, 12, 12000)
        Dim Seen As New List(Of String)
        Using G As New frmGROUP
            ' The name is the same as the existing group's, but with a different amount and month
            ' count.
            TestDatabase.Answer("frmGROUP", Sub(F) FillAndSave(F, Name, "5000", "5", "PM:06:00", Seen))
            Assert.Equal(DialogResult.Cancel, G.ShowDialog())
        End Using
        Assert.Equal("Group Already Exist,Try Again", Seen.Last)
        Assert.Equal(1, Number("Select Count(*) from ChitGroup Where Name='" & Name & "'"))
        ' The refused save leaves the existing group without new member slots.
        Assert.Equal(0, Number("Select Count(*) from Chitmembers Where ChitGroup=" & ID))
    End Sub

    <Fact>
    Public Sub Member_status_click_keeps_the_status_and_an_edit_sets_it_by_its_first_letter()
        TestDatabase.Ready()
        Dim Group As String = TestDatabase.Unique("STA")
        Dim GroupID As Integer = NewGroup(Group, 2, 2000)
        Dim AccountID As Integer = NewCustomer(TestDatabase.Unique("CST"))
        ' Member 1 starts CLOSED and member 2 has a NULL status, which covers both click paths.
        TestDatabase.Exec("Insert Into Chitmembers(ChitGroup,AccountID,SNo,Status) Values(" & GroupID & "," & AccountID & ",1,'CLOSED')")
        TestDatabase.Exec("Insert Into Chitmembers(ChitGroup,AccountID,SNo,Status) Values(" & GroupID & "," & AccountID & ",2,NULL)")
        AnswerSearch(Group)
        TestDatabase.MenuClick("Chit", "Group Members")
        Dim F As frmGROUPMEMBER = Opened(Of frmGROUPMEMBER)()
        ' The status is read back by group and serial number, since both members share one
        ' account.
        Dim Status As Func(Of Integer, String) = Function(SNo) General_Class.SingleString("Select Status from Chitmembers Where ChitGroup=" & GroupID & " And SNo=" & SNo)
        ' A missing status lists as ACTIVE; a click writes the shown status, a CLOSED member stays closed.
        Assert.Equal({"CLOSED", "ACTIVE"}, Column(F.DGV, "Status"))
        ClickCell(F.DGV, "Status", 0)
        ClickCell(F.DGV, "Status", 1)
        Assert.Equal("CLOSED", Status(1))
        Assert.Equal("ACTIVE", Status(2))
        ' "anything" starts with a letter other than c, so member 1 becomes ACTIVE; "c" alone is
        ' enough to close member 2.
        TypeCell(F.DGV, "Status", 0, "anything")
        TypeCell(F.DGV, "Status", 1, "c")
        Assert.Equal({"ACTIVE", "CLOSED"}, Column(F.DGV, "Status"))
        Assert.Equal("ACTIVE", Status(1))
        Assert.Equal("CLOSED", Status(2))
        F.Close()
    End Sub

    <Fact>
    Public Sub Member_serial_number_follows_the_member_count()
        TestDatabase.Ready()
        Dim Group As String = TestDatabase.Unique("SNO"), Customer As String = TestDatabase.Unique("CSN")
        ' A one-month group keeps the check to a single receipt per member.
        Dim GroupID As Integer = NewGroup(Group, 1, 500)
        NewCustomer(Customer)
        AnswerSearch(Group)
        TestDatabase.MenuClick("Chit", "Group Members")
        Dim F As frmGROUPMEMBER = Opened(Of frmGROUPMEMBER)()
        ' The same customer is added twice, so the serial numbers come from the member count and
        ' not from the account.
        For I As Integer = 1 To 2
            AnswerSearch(Customer)
            F.BTN_Add.PerformClick()
        Next
        Assert.Equal({"1", "2"}, Column(F.DGV, "A_SNo"))
        ' The second member's first-month receipt is named group/2/1.
        Assert.Equal(Group & "/2/1", General_Class.SingleString("Select Name from Chitreceipt Where ChitGroup=" & GroupID & " And ChitSNo=2"))
        F.Close()
    End Sub
End Class
