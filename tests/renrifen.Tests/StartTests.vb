Imports System.IO
' The program's start: schema and upgrade on an empty database, log-in, the licence and trial gate.
Public Class StartTests

    Private Shared Function ErrorLog() As String
        Dim Path As String = Application.StartupPath & "\errorfile.txt"
        ' An empty string stands in for a missing log, so before-and-after comparisons work on a
        ' first run.
        Return If(File.Exists(Path), File.ReadAllText(Path), "")
    End Function

    ' Points the program at another database for the duration of Body.
    Private Shared Sub OnDatabase(ByVal Catalog As String, ByVal Body As Action)
        ' The shared connection is closed before the string changes so the next call opens on the
        ' other catalog. The Finally block closes it again and restores the string even when Body
        ' fails. The regex replaces the text after "Initial Catalog=" up to the next semicolon.
        TestDatabase.Ensure()
        Dim Settings = Global.renrifen.My.MySettings.Default
        Dim Before As String = Settings.ConnectionString
        General_Class.ConClosed()
        Settings.ConnectionString = System.Text.RegularExpressions.Regex.Replace(Before, "Initial Catalog=[^;]*", "Initial Catalog=" & Catalog)
        Try
            Body()
        Finally
            General_Class.ConClosed()
            Settings.ConnectionString = Before
        End Try
    End Sub

    <Fact>
    Public Sub First_start_creates_the_schema_cleanly_and_a_second_adds_nothing()
        ' The catalog name takes a ticks-based suffix, so each run starts from a database that
        ' does not exist yet.
        OnDatabase("rt_empty_" & DateTime.Now.Ticks Mod 100000000, Sub()
            Dim LogBefore As String = ErrorLog()
            Assert.True(New MAINFORM().Start_Database())
            ' An unchanged log means schema creation wrote no errors.
            Assert.Equal(LogBefore, ErrorLog())
            Dim Columns As Integer = General_Class.SingleInteger("Select Count(*) From INFORMATION_SCHEMA.COLUMNS", False)
            Assert.True(General_Class.SingleInteger("Select Count(*) From INFORMATION_SCHEMA.COLUMNS Where TABLE_NAME='Chitgroup'", False) > 0)
            Assert.Equal(1, General_Class.SingleInteger("Select Count(*) From Master_User Where UserName='ADMIN'", False))
            ' A second start on the built database must leave the total column count unchanged.
            Assert.True(New MAINFORM().Start_Database())
            Assert.Equal(Columns, General_Class.SingleInteger("Select Count(*) From INFORMATION_SCHEMA.COLUMNS", False))
            Assert.Equal(LogBefore, ErrorLog())
        End Sub)
    End Sub

    <Fact>
    Public Sub Login_refuses_a_wrong_password_and_fills_the_user_for_a_right_one()
        TestDatabase.Ensure()
        Dim F As New MAINFORM
        Assert.False(F.Login("ADMIN", "WRONG"))
        ' A refused log-in leaves the user fields empty.
        Assert.Equal("", F.Username.Text)
        Assert.True(F.Login("ADMIN", "ADMIN"))
        Assert.Equal("ADMIN", F.Username.Text)
        Assert.Equal("ADMIN", F.Usertype.Text)
        ' The user's ID is kept in Username.Tag.
        Assert.Equal(General_Class.SingleInteger("Select ID From Master_User Where UserName='ADMIN'", False), CInt(F.Username.Tag))
    End Sub

    <Fact>
    Public Sub The_trial_lets_the_program_start_with_its_report_entries_under_its_limit_and_stops_it_past_it()
        OnDatabase("rt_trial_" & DateTime.Now.Ticks Mod 100000000, Sub()
            ' Under the limit: the log-in comes and the main window stays.
            Dim F As New MAINFORM
            ' Registered before Show, because showing the main window brings up the log-in form.
            TestDatabase.Answer("LOGINFORM", Sub(L)
                                                 CType(L, LOGINFORM).TUserName.Text = "ADMIN"
                                                 CType(L, LOGINFORM).TPassword.Text = "ADMIN"
                                                 CType(L, LOGINFORM).OK_Button.PerformClick()
                                             End Sub)
            F.Show()
            Assert.True(F.Visible)
            Assert.Equal("ADMIN", F.Usertype.Text)
            ' The report entries of the new database, those with a view only.
            Dim Reports = F.MenuStrip1.Items.Cast(Of ToolStripMenuItem).First(Function(M) M.Text = "Reports").DropDownItems.Cast(Of ToolStripItem).Select(Function(I) I.Text).ToList
            ' Intersect keeps only the known report entries, in menu order, so both sides are
            ' sorted. FINANCE, TAX GENERATE and SECONDARY ACCOUNT must not appear.
            Assert.Equal({"SALES", "PURCHASE", "PRODUCT", "ACCOUNT", "FINAL ACCOUNTS", "PROFIT", "HOTEL"}.OrderBy(Function(T) T), Reports.Intersect({"SALES", "PURCHASE", "PRODUCT", "ACCOUNT", "FINANCE", "FINAL ACCOUNTS", "TAX GENERATE", "SECONDARY ACCOUNT", "PROFIT", "HOTEL"}).OrderBy(Function(T) T))
            F.Dispose()
            ' Past it (the highest voucher ID is 500 or more): a message, and the window closes.
            Assert.True(General_Class.Cmd_Execute("Insert Into Cash_Header(ID,VNo,Type,Date) Values(600,'T600','CASH','01/15/2024')"))
            Dim Shown As String = Nothing
            TestDatabase.Answer("", Sub(M)
                                        ' Records the message text and control count only so Shown
                                        ' is no longer Nothing, then closes the message with OK.
                                        Shown = M.Text & M.Controls.Count
                                        M.DialogResult = DialogResult.OK
                                    End Sub)
            Dim G As New MAINFORM
            G.Show()
            Application.DoEvents()
            Assert.NotNull(Shown)
            ' The window either is disposed or is no longer visible.
            Assert.True(G.IsDisposed OrElse Not G.Visible)
            ' An empty user type shows the log-in never took place.
            Assert.Equal("", G.Usertype.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub CheckSecurity_fails_without_a_key_and_with_a_wrong_one()
        Dim KeyFile As String = Application.StartupPath & "\mscorsql.dll"
        ' Removes any key file first so CheckSecurity meets no key. A wrong key is then written
        ' and removed again at the end.
        If File.Exists(KeyFile) Then File.Delete(KeyFile)
        Assert.False(General_Class.CheckSecurity())
        General_Class.WriteSecurity("not-the-key")
        Assert.False(General_Class.CheckSecurity())
        File.Delete(KeyFile)
    End Sub

    <Fact>
    Public Sub Removechar_gives_the_number_in_a_voucher_number()
        TestDatabase.Ensure()
        ' The number is taken out of 'BC-0012' as 12, with the leading zeros gone, and 'ABC' has
        ' none, so it gives 0.
        Assert.Equal(12, General_Class.SingleInteger("Select dbo.removechar('BC-0012')", False))
        Assert.Equal(0, General_Class.SingleInteger("Select dbo.removechar('ABC')", False))
        ' For 'S/25' the result must fall between 20 and 30.
        Assert.Equal(1, General_Class.SingleInteger("Select Case When dbo.removechar('S/25') Between 20 And 30 Then 1 Else 0 End", False))
    End Sub
End Class
