' Brings the test database up once per run, the way MAINFORM starts the program: schema on an
' empty database, Update_Database, options. RENRIFEN_TEST_CONNECTION overrides the connection.
Public Module TestDatabase
    Private Started As Boolean

    ' The program's default instance of its main window, the one its forms read.
    Public ReadOnly Property Main() As MAINFORM
        Get
            Return Global.renrifen.My.MyProject.Forms.MAINFORM
        End Get
    End Property

    Public Sub Ensure()
        If Started Then Exit Sub
        Dim Override As String = Environment.GetEnvironmentVariable("RENRIFEN_TEST_CONNECTION")
        If Not String.IsNullOrEmpty(Override) Then Global.renrifen.My.MySettings.Default.ConnectionString = Override
        Assert.True(Main.Start_Database(), "the database did not start")
        Started = True
    End Sub

    ' Answers the next modal dialog or message box: finds the open form whose type name is
    ' FormName (or any form but MAINFORM when it is "") and hands it to Answer on the UI thread.
    Public Sub Answer(ByVal FormName As String, ByVal AnswerIt As Action(Of Form))
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If F.Visible AndAlso F.Modal AndAlso (FormName = "" OrElse F.GetType.Name = FormName) Then
                                       T.Stop() : T.Dispose()
                                       AnswerIt(F)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        T.Start()
    End Sub
End Module
