' Brings the test database up once per run, the way MAINFORM starts the program: schema on an
' empty database, Update_Database, options. RENRIFEN_TEST_CONNECTION overrides the connection.
Public Module TestDatabase
    Private Started As Boolean
    ' The answers still waiting, and the watchdog that closes a dialog nobody answers.
    Private ReadOnly Pending As New List(Of Timer)
    Private Watchdog As Timer

    ' The program's default instance of its main window, the one its forms read.
    Public ReadOnly Property Main() As MAINFORM
        Get
            Return Global.renrifen.My.MyProject.Forms.MAINFORM
        End Get
    End Property

    Public Sub Ensure()
        ' A test starts with no answer left over from the one before it.
        For Each T As Timer In Pending.ToArray
            T.Dispose()
        Next
        Pending.Clear()
        Guard()
        If Started Then Exit Sub
        Dim Override As String = Environment.GetEnvironmentVariable("RENRIFEN_TEST_CONNECTION")
        If Not String.IsNullOrEmpty(Override) Then Global.renrifen.My.MySettings.Default.ConnectionString = Override
        Assert.True(Main.Start_Database(), "the database did not start")
        Started = True
    End Sub

    ' A logged-in admin, with the main window shown so the forms in its tabs load.
    Public Sub Ready()
        Ensure()
        If Not Main.Visible Then
            Answer("LOGINFORM", Sub(F)
                                    Dim L As LOGINFORM = F
                                    L.TUserName.Text = "ADMIN" : L.TPassword.Text = "ADMIN"
                                    L.OK_Button.PerformClick()
                                End Sub)
            Main.Show()
        End If
        Main.Username.Tag = 1
        Main.Usertype.Text = "ADMIN"
    End Sub

    Public Function Unique(ByVal Prefix As String) As String
        Return Prefix & (DateTime.Now.Ticks Mod 10000000000L).ToString
    End Function

    Public Sub Exec(ByVal Sql As String)
        Assert.True(General_Class.Cmd_Execute(Sql), Sql)
    End Sub

    ' Clicks the entry Item of the main window's menu MenuText.
    Public Sub MenuClick(ByVal MenuText As String, ByVal Item As String)
        Dim Menu As ToolStripMenuItem = Main.MenuStrip1.Items.Cast(Of ToolStripMenuItem).First(Function(M) M.Text = MenuText)
        Menu.DropDownItems.Cast(Of ToolStripItem).First(Function(I) I.Text = Item).PerformClick()
    End Sub

    ' The form a menu entry has just put into the main window's tabs.
    Public Function Opened(Of T As Form)() As T
        Return Main.MDITAB.SelectedTab.Controls.OfType(Of T)().First()
    End Function

    ' Answers the coming message boxes in turn with Replies (OK where none is given), keeping
    ' their texts in Seen.
    Public Sub AnswerMsg(ByVal Seen As List(Of String), ByVal ParamArray Replies() As DialogResult)
        Answer("MessageBoxForm", Sub(F)
                                     If Seen IsNot Nothing Then Seen.Add(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                                     If Replies.Length > 1 Then AnswerMsg(Seen, Replies.Skip(1).ToArray)
                                     F.DialogResult = If(Replies.Length = 0, DialogResult.OK, Replies(0))
                                 End Sub)
    End Sub

    ' The texts of a grid column.
    Public Function Column(ByVal Grid As DataGridView, ByVal Name As String) As List(Of String)
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(Name).Value & "")).ToList
    End Function

    ' Clicks a grid cell the way a mouse click reaches the form's CellClick handler.
    Public Sub ClickCell(ByVal Grid As DataGridView, ByVal Col As String, ByVal Row As Integer)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Col)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Grid.Columns(Col).Index, Row)})
    End Sub

    ' Types Text into a grid cell and leaves it, which ends the edit.
    Public Sub TypeCell(ByVal Grid As DataGridView, ByVal Col As String, ByVal Row As Integer, ByVal Text As String)
        Grid.CurrentCell = Grid.Rows(Row).Cells(Col)
        Assert.True(Grid.BeginEdit(True))
        Grid.EditingControl.Text = Text
        Assert.True(Grid.EndEdit())
    End Sub

    ' Answers the next modal dialog or message box: finds the open form whose type name is
    ' FormName (or any form but MAINFORM when it is "") and hands it to Answer on the UI thread.
    Public Sub Answer(ByVal FormName As String, ByVal AnswerIt As Action(Of Form))
        Dim T As New Timer With {.Interval = 200}
        Pending.Add(T)
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If F.Visible AndAlso F.Modal AndAlso (FormName = "" OrElse F.GetType.Name = FormName) Then
                                       T.Stop() : T.Dispose() : Pending.Remove(T)
                                       ' A failure here is printed and the dialog closed, so that it
                                       ' does not break out of the program's message loop.
                                       Try
                                           AnswerIt(F)
                                       Catch ex As Exception
                                           Console.Error.WriteLine("Answering " & F.GetType.Name & ": " & ex.ToString)
                                           F.Close()
                                       End Try
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        T.Start()
    End Sub

    ' Closes a dialog that stays open for a minute with no answer, so that a failing test cannot
    ' hang the run; the dialog's text is printed.
    Private Sub Guard()
        If Watchdog IsNot Nothing Then Watchdog.Dispose()
        Dim Seen As New Dictionary(Of Form, DateTime)
        Watchdog = New Timer With {.Interval = 1000}
        AddHandler Watchdog.Tick, Sub()
                                      For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
                                          If Not (F.Visible AndAlso F.Modal) Then Continue For
                                          If Not Seen.ContainsKey(F) Then Seen(F) = DateTime.Now
                                          If (DateTime.Now - Seen(F)).TotalSeconds > 60 Then
                                              Console.Error.WriteLine("Closing unanswered " & F.GetType.Name & ": " & F.Text)
                                              F.Close()
                                          End If
                                      Next
                                  End Sub
        Watchdog.Start()
    End Sub
End Module
