' renrifen's SQL Server stand-in: a small stand-in for SQL Server that speaks TDS on
' loopback (127.0.0.1) so that System.Data.SqlClient can log in and work, and hands every
' statement, rewritten from T-SQL, to MariaDB through MySqlConnector. Each Initial Catalog
' is a MariaDB database of its own, created at the first login to it.
'
' Usage: dotnet SqlServerStub.dll [--port 1433] [--mysql-host 127.0.0.1] [--mysql-port 3307]
'        [--mysql-user root] [--mysql-password ""]
' Environment (used when the option is not given): RENRIFEN_TDS_PORT, RENRIFEN_MARIADB_HOST,
' RENRIFEN_MARIADB_PORT, RENRIFEN_MARIADB_USER, RENRIFEN_MARIADB_PASSWORD.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports MySqlConnector

Public Module Program
    Public MyHost As String = "127.0.0.1", MyUser As String = "root", MyPass As String = ""
    Public MyPort As Integer = 3307
    Public Verbose As Boolean

    Public Sub Main(args As String())
        Dim port = CInt(If(Environment.GetEnvironmentVariable("RENRIFEN_TDS_PORT"), "1433"))
        MyHost = If(Environment.GetEnvironmentVariable("RENRIFEN_MARIADB_HOST"), MyHost)
        MyPort = CInt(If(Environment.GetEnvironmentVariable("RENRIFEN_MARIADB_PORT"), MyPort.ToString()))
        MyUser = If(Environment.GetEnvironmentVariable("RENRIFEN_MARIADB_USER"), MyUser)
        MyPass = If(Environment.GetEnvironmentVariable("RENRIFEN_MARIADB_PASSWORD"), MyPass)
        Verbose = Environment.GetEnvironmentVariable("RENRIFEN_TDS_VERBOSE") = "1"
        For i = 0 To args.Length - 1
            Dim v = If(i + 1 < args.Length, args(i + 1), "")
            Select Case args(i)
                Case "--port" : port = CInt(v) : i += 1
                Case "--mysql-host" : MyHost = v : i += 1
                Case "--mysql-port" : MyPort = CInt(v) : i += 1
                Case "--mysql-user" : MyUser = v : i += 1
                Case "--mysql-password" : MyPass = v : i += 1
                Case "--verbose" : Verbose = True
            End Select
        Next
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Log("listening on 127.0.0.1:" & port & ", MariaDB at " & MyHost & ":" & MyPort)
        Do
            Dim c = l.AcceptTcpClient()
            c.NoDelay = True
            Dim s As New Session(c)
            Dim t As New Threading.Thread(AddressOf s.Serve) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private ReadOnly LogLock As New Object
    Public Sub Log(s As String)
        SyncLock LogLock
            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & s)
        End SyncLock
    End Sub

    Public Function ConnString(db As String) As String
        Dim b As New MySqlConnectionStringBuilder With {
            .Server = MyHost, .Port = CUInt(MyPort), .UserID = MyUser, .Password = MyPass, .Database = db,
            .CharacterSet = "utf8mb4", .ConvertZeroDateTime = True, .AllowUserVariables = True,
            .GuidFormat = MySqlGuidFormat.None, .Pooling = False, .DefaultCommandTimeout = 600}
        Return b.ConnectionString
    End Function
End Module

' One client's MariaDB connection and the execution of its batches.
Public Class Runner
    Implements IDisposable
    Public ReadOnly Conn As MySqlConnection
    Private NoCount As Boolean

    Public Sub New(db As String)
        Using c As New MySqlConnection(ConnString(""))
            c.Open()
            Using cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS " & Lex.QName(db) & " CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci", c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Conn = New MySqlConnection(ConnString(db))
        Conn.Open()
        Plain("SET SESSION sql_mode='NO_BACKSLASH_ESCAPES,NO_ENGINE_SUBSTITUTION,ALLOW_INVALID_DATES', collation_connection='utf8mb4_general_ci'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Conn.Dispose()
    End Sub

    Public Sub Plain(sql As String)
        Using cmd As New MySqlCommand(sql, Conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Scalar(sql As String) As Object
        Using cmd As New MySqlCommand(sql, Conn)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Out As TokWriter
    Private InProc As Boolean
    Private Pending As Action    ' the DONE of the previous statement, sent with MORE once another follows

    Private Sub Done(status As Integer, cmd As Integer, count As Long)
        If Pending IsNot Nothing Then Pending()
        Pending = Sub() Out.Done(If(InProc, TokWriter.DONEINPROC, TokWriter.TDONE), status Or 1, cmd, count)
        LastStatus = status : LastCmd = cmd : LastCount = count
    End Sub
    Private LastStatus, LastCmd As Integer, LastCount As Long

    Public Sub Batch(sql As String, params As Dictionary(Of String, Tk), w As TokWriter, inProc As Boolean)
        Out = w : Me.InProc = inProc : Pending = Nothing
        Dim failed = False
        Try
            If Verbose Then Log("batch: " & sql)
            ' A lexical error found here stops the whole batch. A rewrite error inside one
            ' statement fails only that statement, and the rest still run, while SQL Server runs
            ' none of a batch that does not compile.
            Dim toks = Rw.StripDbo(Tokenize(sql))
            If params IsNot Nothing Then
                For i = 0 To toks.Count - 1
                    Dim v As Tk = Nothing
                    If toks(i).Kind = K.V AndAlso params.TryGetValue(toks(i).Text, v) Then toks(i) = New Tk(v.Kind, v.Text, v.Str)
                Next
            End If
            Dim stmts = Rw.Split(toks)
            Dim j = 0
            While j < stmts.Count
                j = Unit(stmts, j, True, failed)
            End While
        Catch ex As SqlError
            Fail(ex.Number, ex.Message) : failed = True
        End Try
        If inProc Then
            If Pending IsNot Nothing Then Pending()
            w.B(&H79) : w.I32(If(failed, 1, 0))
            w.Done(TokWriter.DONEPROC, If(failed, 2, 0), &HE0, 0)
        ElseIf Pending Is Nothing Then
            w.Done(TokWriter.TDONE, 0, 0, 0)
        Else
            w.Done(TokWriter.TDONE, LastStatus, LastCmd, LastCount)
        End If
    End Sub

    Private Sub Fail(number As Integer, msg As String)
        If Verbose Then Log("error " & number & ": " & msg)
        If Pending IsNot Nothing Then Pending() : Pending = Nothing
        Out.Error(number, 16, msg)
        Done(2, 0, 0)
    End Sub

    ' One statement, or an IF / ELSE / BEGIN..END unit; returns the index after it.
    Private Function Unit(stmts As List(Of List(Of Tk)), i As Integer, run As Boolean, ByRef failed As Boolean) As Integer
        Dim s = stmts(i)
        If s(0).IsW("IF") Then
            Dim v = False
            If run Then
                Try
                    Dim rw = NewRw()
                    Dim cond = s.Skip(1).ToList()
                    v = Convert.ToInt64(Scalar("SELECT CASE WHEN " & rw.Stmt(cond) & " THEN 1 ELSE 0 END")) = 1
                Catch ex As Exception When TypeOf ex Is SqlError OrElse TypeOf ex Is MySqlException
                    Fail(ErrNo(ex), ex.Message) : failed = True : run = False
                End Try
            End If
            ' An IF with no statement after it ends the batch quietly, where SQL Server reports a
            ' syntax error.
            If i + 1 >= stmts.Count Then Return i + 1
            Dim j = Unit(stmts, i + 1, run AndAlso v, failed)
            If j < stmts.Count AndAlso stmts(j)(0).IsW("ELSE") Then
                If stmts(j).Count > 1 Then stmts(j) = stmts(j).Skip(1).ToList() Else j += 1
                If j < stmts.Count Then j = Unit(stmts, j, run AndAlso Not v, failed)
            End If
            Return j
        End If
        If s(0).IsW("BEGIN") AndAlso (s.Count = 1 OrElse Not s(1).IsW("TRAN", "TRANSACTION")) Then
            Dim j = i + 1
            ' A BEGIN with no matching END runs to the end of the batch without an error, unlike
            ' SQL Server.
            While j < stmts.Count AndAlso Not stmts(j)(0).IsW("END")
                j = Unit(stmts, j, run, failed)
            End While
            Return j + 1
        End If
        If run Then
            Try
                Exec(s)
            Catch ex As Exception When TypeOf ex Is SqlError OrElse TypeOf ex Is MySqlException
                Fail(ErrNo(ex), ex.Message) : failed = True
            End Try
        End If
        Return i + 1
    End Function

    Private Shared Function ErrNo(ex As Exception) As Integer
        If TypeOf ex Is SqlError Then Return DirectCast(ex, SqlError).Number
        Select Case DirectCast(ex, MySqlException).Number
            Case 1062 : Return 2627
            Case 1146 : Return 208
            Case 1054 : Return 207
            Case 1064 : Return 102
            Case 1050 : Return 2714
            Case 1060 : Return 2705
            Case 1451, 1452 : Return 547
            Case 1305 : Return 4121
        End Select
        ' Unmapped MariaDB errors arrive as 50000 plus MariaDB's number, and every message keeps
        ' MariaDB's wording. So clients that test SQL Server numbers or text see other values.
        Return 50000 + DirectCast(ex, MySqlException).Number
    End Function

    Private Function NewRw() As Rw
        Return New Rw(Schema.Load(Conn))
    End Function

    Private Sub Query(sql As String, cmdType As Integer)
        If Verbose Then Log("  -> " & If(sql.Length > 2000, sql.Substring(0, 2000) & "...", sql))
        Using cmd As New MySqlCommand(sql, Conn)
            Using rd = cmd.ExecuteReader()
                Dim any = False
                Do
                    If rd.FieldCount > 0 Then
                        If Pending IsNot Nothing Then Pending() : Pending = Nothing
                        Out.Result(rd)
                        Done(&H10, &HC1, 0) : any = True
                    End If
                Loop While rd.NextResult()
                If Not any Then
                    Done(If(NoCount OrElse cmdType = 0, 0, &H10), cmdType, Math.Max(rd.RecordsAffected, 0))
                End If
            End Using
        End Using
    End Sub

    Private Sub DDL(sql As String)
        Try
            Query(sql, 0)
        Finally
            Schema.Invalidate(Conn.Database)
        End Try
    End Sub

    Private Sub Exec(s As List(Of Tk))
        Dim w0 = s(0).Up
        Dim w1 = If(s.Count > 1, s(1).Up, "")
        Select Case w0
            Case "SELECT", "WITH" : Query(NewRw().Stmt(s), &HC1)
            Case "INSERT" : Query(NewRw().Stmt(s), &HC3)
            Case "UPDATE" : Query(NewRw().Stmt(s), &HC5)
            Case "DELETE" : Query(NewRw().Stmt(s), &HC4)
            ' PRINT sends no message, and USE does not change the database, unlike SQL Server. GO,
            ' which SQL Server itself does not accept, is taken as an empty statement.
            Case "GO", "PRINT", "USE", "END", "ELSE" : Done(0, 0, 0)
            Case "SET"
                If s.Count > 1 AndAlso s(1).Kind = K.V Then
                    Query(NewRw().Stmt(s), 0)
                Else
                    ' NOCOUNT is the only option kept. Any other SET option, such as XACT_ABORT,
                    ' is accepted and ignored.
                    If w1 = "NOCOUNT" Then NoCount = s(2).IsW("ON")
                    Done(0, 0, 0)
                End If
            Case "DECLARE"
                For Each item In SplitComma(Tree(s.Skip(1).ToList()))
                    Dim eq = item.FindIndex(Function(t) t.IsP("="))
                    Dim rest = If(eq > 0, Flat(item.Skip(eq + 1)), New List(Of Tk) From {New Tk(K.X, "NULL")})
                    ' The declared type is dropped, so the value gets no conversion or truncation
                    ' to it as in SQL Server.
                    Dim stmt As New List(Of Tk) From {New Tk(K.W, "SET"), item(0), New Tk(K.P, "=")}
                    stmt.AddRange(rest)
                    Query(NewRw().Stmt(stmt), 0)
                Next
            ' MariaDB's START TRANSACTION commits any open transaction instead of nesting as SQL
            ' Server's BEGIN TRAN does.
            Case "BEGIN" : Query("START TRANSACTION", 0)
            Case "COMMIT" : Query("COMMIT", 0)
            Case "ROLLBACK" : Query("ROLLBACK", 0)
            Case "TRUNCATE" : DDL("TRUNCATE TABLE " & Emit(s.Skip(2)))
            Case "CREATE", "ALTER"
                Dim k = s.FindIndex(Function(t) t.IsW("TABLE", "VIEW", "FUNCTION", "INDEX", "PROCEDURE", "PROC", "TRIGGER"))
                Dim what = If(k > 0, s(k).Up, "")
                If what = "TABLE" AndAlso w0 = "CREATE" Then
                    CreateTable(s)
                ElseIf what = "TABLE" Then
                    AlterTable(s)
                ElseIf what = "VIEW" Then
                    Dim a = s.FindIndex(k, Function(t) t.IsW("AS"))
                    Dim head = Emit(s.Skip(k + 1).Take(a - k - 1).Where(Function(t) Not t.IsW("WITH", "SCHEMABINDING")))
                    Dim rw = NewRw()
                    DDL(If(w0 = "CREATE" AndAlso k = 1, "CREATE", "CREATE OR REPLACE") & " VIEW " & head & " AS " & rw.Stmt(s.Skip(a + 1).ToList()))
                ElseIf what = "FUNCTION" Then
                    If w0 = "ALTER" OrElse k > 1 Then DDL("DROP FUNCTION IF EXISTS " & Emit({s(k + 1)}))
                    DDL(Func.Create(s, k, NewRw()))
                ElseIf what = "INDEX" Then
                    Dim onI = s.FindIndex(k, Function(t) t.IsW("ON"))
                    Dim tr = Tree(s.Skip(onI + 1).ToList())
                    ' Only the table and its first parenthesised column list are kept. CLUSTERED,
                    ' INCLUDE and a filter WHERE are dropped, so a filtered unique index becomes
                    ' unique over every row.
                    DDL("CREATE " & If(s.Take(k).Any(Function(t) t.IsW("UNIQUE")), "UNIQUE ", "") & "INDEX " & Emit({s(k + 1)}) & " ON " & Emit({tr(0), tr(1)}))
                Else
                    Throw New SqlError(50000, "CREATE/ALTER " & what & " is not supported by the stand-in.")
                End If
            Case "DROP"
                If w1 = "INDEX" Then
                    Dim onI = s.FindIndex(Function(t) t.IsW("ON"))
                    If onI < 0 Then Throw New SqlError(50000, "DROP INDEX needs ON table here.")
                    DDL("DROP INDEX " & Emit(s.Skip(2).Take(onI - 2)) & " ON " & Emit(s.Skip(onI + 1)))
                Else
                    DDL("DROP " & Emit(s.Skip(1)))
                End If
            Case Else
                Throw New SqlError(2812, "The stand-in does not run '" & s(0).Text & "' statements.")
        End Select
    End Sub

    ' CREATE TABLE: columns and constraints first, computed columns added after with the
    ' type MariaDB gives their expression.
    Private Sub CreateTable(s As List(Of Tk))
        Dim tr = Tree(s)
        Dim gi = tr.FindIndex(Function(t) t.Kind = K.G)
        Dim name = Emit(tr.Skip(2).Take(gi - 2))
        Dim items As New List(Of List(Of Tk))
        For Each it In SplitComma(tr(gi).Kids)
            ' "col type NULL CONSTRAINT pk PRIMARY KEY (cols)" without a comma: a table constraint
            Dim j = it.FindIndex(Function(t) t.IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN"))
            If j > 1 AndAlso it.Skip(j).Any(Function(t) t.Kind = K.G) AndAlso Not it(0).IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN") AndAlso
               it.Skip(j).TakeWhile(Function(t) t.Kind <> K.G).All(Function(t) t.Kind = K.Q OrElse t.IsW("CONSTRAINT", "PRIMARY", "KEY", "UNIQUE", "FOREIGN", "CLUSTERED", "NONCLUSTERED") OrElse t.IsName) Then
                items.Add(it.Take(j).ToList()) : items.Add(it.Skip(j).ToList())
            Else
                items.Add(it)
            End If
        Next
        Dim rw = NewRw()
        Dim defs As New List(Of String)
        Dim computed As New List(Of Tuple(Of String, List(Of Tk), String))
        Dim autoCol As String = Nothing, seed = "1", pkCols As New List(Of String)
        Dim prev As String = Nothing
        For Each it In items
            If it.Count = 0 Then Continue For
            If it(0).IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then
                Dim ci = it.FindIndex(Function(t) t.IsW("PRIMARY", "UNIQUE"))
                If ci >= 0 Then
                    Dim g = it.FindIndex(ci, Function(t) t.Kind = K.G)
                    If g > 0 Then pkCols.AddRange(SplitComma(it(g).Kids).Select(Function(c) c(0).Text))
                End If
                defs.Add(rw.ConstraintDef(it))
            ElseIf it.Count > 1 AndAlso it(1).IsW("AS") Then
                computed.Add(Tuple.Create(it(0).Text, Flat(it.Skip(2).Where(Function(t) Not t.IsW("PERSISTED"))), prev))
            Else
                Dim auto = False, pk = False
                defs.Add(rw.ColumnDef(it, False, auto, pk, seed))
                If auto Then autoCol = it(0).Text
                If pk Then pkCols.Add(it(0).Text)
                prev = it(0).Text
            End If
        Next
        If autoCol IsNot Nothing AndAlso Not pkCols.Contains(autoCol, StringComparer.OrdinalIgnoreCase) Then defs.Add("KEY (" & QName(autoCol) & ")")
        WideDDL("CREATE TABLE " & name & " (" & String.Join(", ", defs) & ") ENGINE=InnoDB" & If(seed <> "1", " AUTO_INCREMENT=" & seed, ""))
        For Each c In computed
            AddComputed(name, c.Item1, c.Item2, c.Item3)
        Next
    End Sub

    ' DDL that, when the row gets too wide for MariaDB, is retried with long VARCHARs as TEXT.
    Private Sub WideDDL(sql As String)
        Try
            DDL(sql)
        Catch ex As MySqlException When ex.Number = 1118
            ' Column types silently change to TEXT here, while SQL Server accepts such a table and
            ' moves wide values off-row.
            DDL(System.Text.RegularExpressions.Regex.Replace(sql, "VARCHAR\((\d+)\)", Function(m) If(CInt(m.Groups(1).Value) > 20, "TEXT", m.Value)))
        End Try
    End Sub

    Private Sub AddComputed(table As String, col As String, expr As List(Of Tk), after As String)
        Dim rw = NewRw()
        rw.Tables.Add(table.Trim("`"c))
        Dim e = rw.Stmt(expr)
        Dim ty = "VARCHAR(255)"
        Plain("DROP TEMPORARY TABLE IF EXISTS tds_type_probe")
        Plain("CREATE TEMPORARY TABLE tds_type_probe AS SELECT (" & e & ") AS c FROM " & table & " LIMIT 0")
        Using cmd As New MySqlCommand("SHOW COLUMNS FROM tds_type_probe", Conn)
            Using rd = cmd.ExecuteReader()
                If rd.Read() Then ty = rd.GetString(1)
            End Using
        End Using
        Plain("DROP TEMPORARY TABLE tds_type_probe")
        If ty.StartsWith("binary") OrElse ty = "null" Then ty = "VARCHAR(255)"
        DDL("ALTER TABLE " & table & " ADD COLUMN " & QName(col) & " " & ty & " AS (" & e & ") VIRTUAL" & If(after IsNot Nothing, " AFTER " & QName(after), ""))
    End Sub

    Private Sub AlterTable(s As List(Of Tk))
        Dim tr = Tree(s)
        Dim name = Emit({tr(2)})
        Dim i = 3
        If i + 1 < tr.Count AndAlso tr(i).IsW("WITH") AndAlso tr(i + 1).IsW("CHECK", "NOCHECK") Then i += 2
        If i >= tr.Count Then Throw New SqlError(102, "Incorrect syntax near '" & name & "'.")
        Dim rest = tr.Skip(i + 1).ToList()
        Dim rw = NewRw()
        rw.Tables.Add(tr(2).Text)
        Select Case tr(i).Up
            ' These actions, such as NOCHECK CONSTRAINT or DISABLE TRIGGER, do nothing here, so
            ' constraints stay enforced where SQL Server stops checking them.
            Case "CHECK", "NOCHECK", "ENABLE", "DISABLE", "SET", "REBUILD"
                Done(0, 0, 0)
            Case "ADD"
                Dim adds As New List(Of String)
                Dim later As New List(Of Action)
                For Each it In SplitComma(rest)
                    If it.Count > 0 AndAlso it(0).IsW("COLUMN") Then it.RemoveAt(0)
                    If it.Count = 0 Then Continue For
                    If it(0).IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                        Dim di = it.FindIndex(Function(t) t.IsW("DEFAULT"))
                        Dim fi = it.FindIndex(Function(t) t.IsW("FOR"))
                        If di >= 0 AndAlso fi > di Then
                            Dim e = Emit(rw.Expr(it.Skip(di + 1).Take(fi - di - 1).ToList()))
                            adds.Add("ALTER COLUMN " & QName(it(fi + 1).Text) & " SET DEFAULT (" & e & ")")
                        Else
                            adds.Add("ADD " & rw.ConstraintDef(it))
                        End If
                    ElseIf it.Count > 1 AndAlso it(1).IsW("AS") Then
                        Dim c = it(0).Text, ex = Flat(it.Skip(2).Where(Function(t) Not t.IsW("PERSISTED")))
                        later.Add(Sub() AddComputed(name, c, ex, Nothing))
                    Else
                        Dim auto = False, pk = False, seed = "1"
                        adds.Add("ADD COLUMN " & rw.ColumnDef(it, False, auto, pk, seed) & If(auto AndAlso Not pk, ", ADD KEY (" & QName(it(0).Text) & ")", ""))
                    End If
                Next
                If adds.Count > 0 Then
                    WideDDL("ALTER TABLE " & name & " " & String.Join(", ", adds))
                End If
                For Each a In later : a() : Next
            Case "DROP"
                If rest.Count > 0 AndAlso rest(0).IsW("CONSTRAINT") Then
                    For Each it In SplitComma(rest.Skip(1).ToList())
                        Dim cn = it(it.Count - 1).Text
                        Dim ty = Scalar("SELECT CONSTRAINT_TYPE FROM information_schema.TABLE_CONSTRAINTS WHERE TABLE_SCHEMA=DATABASE() AND TABLE_NAME=" & Quote(tr(2).Text) & " AND CONSTRAINT_NAME=" & Quote(cn))
                        Select Case If(TypeOf ty Is String, CStr(ty), "")
                            Case "FOREIGN KEY" : DDL("ALTER TABLE " & name & " DROP FOREIGN KEY " & QName(cn))
                            Case "PRIMARY KEY" : DDL("ALTER TABLE " & name & " DROP PRIMARY KEY")
                            Case "UNIQUE" : DDL("ALTER TABLE " & name & " DROP INDEX " & QName(cn))
                            Case "CHECK" : DDL("ALTER TABLE " & name & " DROP CONSTRAINT " & QName(cn))
                            ' An unknown constraint name is skipped without error, unlike SQL
                            ' Server. This includes a named default added above, whose name is not
                            ' kept, so dropping it leaves the default in place.
                            Case Else : Done(0, 0, 0)
                        End Select
                    Next
                Else
                    If rest.Count > 0 AndAlso rest(0).IsW("COLUMN") Then rest.RemoveAt(0)
                    Dim ie = rest.Count > 1 AndAlso rest(0).IsW("IF") AndAlso rest(1).IsW("EXISTS")
                    If ie Then rest = rest.Skip(2).ToList()
                    DDL("ALTER TABLE " & name & " " & String.Join(", ", SplitComma(rest).Select(Function(c) "DROP COLUMN " & If(ie, "IF EXISTS ", "") & QName(c(c.Count - 1).Text))))
                End If
            Case "ALTER"
                If rest.Count > 0 AndAlso rest(0).IsW("COLUMN") Then rest.RemoveAt(0)
                Dim auto = False, pk = False, seed = "1"
                Dim def = rw.ColumnDef(rest, False, auto, pk, seed)
                Dim c = rw.Col(rest(0).Text)
                If c IsNot Nothing AndAlso c.Extra.Contains("auto_increment") Then def &= " AUTO_INCREMENT"
                DDL("ALTER TABLE " & name & " MODIFY COLUMN " & def)
            Case Else
                Throw New SqlError(102, "Incorrect syntax near '" & tr(i).Text & "'.")
        End Select
    End Sub
End Class
