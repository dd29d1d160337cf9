' T-SQL -> MariaDB: statement splitting, literal conversions by target column,
' expressions and functions, DDL and CREATE FUNCTION bodies. Works on tokens (Lexer.vb).
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySqlConnector

Public Class ColInfo
    Public Name, DataType, ColType, Extra As String
End Class

' Columns of every table and view of one database, read from information_schema and
' dropped after any DDL.
Public Module Schema
    Private ReadOnly Cache As New Dictionary(Of String, Dictionary(Of String, List(Of ColInfo)))(StringComparer.OrdinalIgnoreCase)

    Public Function Load(conn As MySqlConnection) As Dictionary(Of String, List(Of ColInfo))
        Dim db = conn.Database
        SyncLock Cache
            Dim d As Dictionary(Of String, List(Of ColInfo)) = Nothing
            If Cache.TryGetValue(db, d) Then Return d
        End SyncLock
        Dim r As New Dictionary(Of String, List(Of ColInfo))(StringComparer.OrdinalIgnoreCase)
        Using cmd As New MySqlCommand("SELECT TABLE_NAME, COLUMN_NAME, DATA_TYPE, COLUMN_TYPE, EXTRA FROM information_schema.COLUMNS WHERE TABLE_SCHEMA=DATABASE() ORDER BY TABLE_NAME, ORDINAL_POSITION", conn)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim t = rd.GetString(0)
                    If Not r.ContainsKey(t) Then r(t) = New List(Of ColInfo)
                    r(t).Add(New ColInfo With {.Name = rd.GetString(1), .DataType = rd.GetString(2).ToLowerInvariant(), .ColType = rd.GetString(3), .Extra = rd.GetString(4).ToLowerInvariant()})
                End While
            End Using
        End Using
        SyncLock Cache
            Cache(db) = r
        End SyncLock
        Return r
    End Function

    Public Sub Invalidate(db As String)
        SyncLock Cache
            Cache.Remove(db)
        End SyncLock
    End Sub

    Public Function IsText(dt As String) As Boolean
        Return dt IsNot Nothing AndAlso (dt.Contains("char") OrElse dt.Contains("text") OrElse dt = "enum" OrElse dt = "set")
    End Function
    Public Function IsDate(dt As String) As Boolean
        Return dt IsNot Nothing AndAlso (dt.StartsWith("date") OrElse dt = "timestamp")
    End Function
End Module

Public Class Rw
    Public Sch As Dictionary(Of String, List(Of ColInfo))
    Public Tables As New List(Of String)
    Public InFunc As Boolean

    Public Sub New(sch As Dictionary(Of String, List(Of ColInfo)))
        Me.Sch = sch
    End Sub

    Shared ReadOnly DateRx As New Regex("^(\s*)(\d{1,2})/(\d{1,2})/(\d{4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2})(\.\d+)?)?\s*([AaPp][Mm])?)?(\s*)$", RegexOptions.Compiled)

    ' ---------- statements ----------

    ' Splits a batch into statements: at ';' or where a statement keyword starts at depth 0.
    Public Shared Function Split(toks As List(Of Tk)) As List(Of List(Of Tk))
        Dim res As New List(Of List(Of Tk))
        Dim cur As New List(Of Tk)
        Dim depth = 0, caseDepth = 0
        Dim seenSel = False, seenSet = False, whole = False
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            Dim nx = If(i + 1 < toks.Count, toks(i + 1), New Tk(K.P, ""))
            If Not whole Then
                If t.IsP(";") AndAlso depth = 0 Then
                    If cur.Count > 0 Then res.Add(cur)
                    cur = New List(Of Tk) : seenSel = False : seenSet = False
                    Continue For
                End If
                If depth = 0 AndAlso cur.Count > 0 AndAlso caseDepth = 0 AndAlso Starts(t, nx, cur, seenSel, seenSet) Then
                    res.Add(cur) : cur = New List(Of Tk) : seenSel = False : seenSet = False
                End If
                If t.IsP("(") Then depth += 1
                If t.IsP(")") Then depth -= 1
                If t.IsW("CASE") Then caseDepth += 1
                If t.IsW("END") AndAlso caseDepth > 0 Then caseDepth -= 1
                If depth = 0 AndAlso t.IsW("SELECT", "VALUES") Then seenSel = True
                If depth = 0 AndAlso t.IsW("SET") Then seenSet = True
                If cur.Count = 1 AndAlso cur(0).IsW("CREATE", "ALTER") AndAlso t.IsW("FUNCTION", "VIEW", "PROCEDURE", "PROC", "TRIGGER", "OR") Then whole = True
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    Private Shared Function Starts(t As Tk, nx As Tk, cur As List(Of Tk), seenSel As Boolean, seenSet As Boolean) As Boolean
        If t.Kind <> K.W Then Return False
        Dim prev = cur(cur.Count - 1), first = cur(0)
        Select Case t.Up
            Case "SELECT"
                If prev.IsW("UNION", "ALL", "EXCEPT", "INTERSECT") Then Return False
                If first.IsW("INSERT") AndAlso Not seenSel Then Return False
                Return True
            Case "INSERT", "UPDATE", "DELETE"
                Return Not prev.IsW("ON", "FOR", "AFTER", "OF")
            Case "ALTER"
                Return Not nx.IsW("COLUMN")
            Case "DROP"
                Return nx.IsW("TABLE", "VIEW", "FUNCTION", "PROCEDURE", "PROC", "INDEX", "TRIGGER", "DATABASE", "TYPE")
            Case "SET"
                If prev.IsW("DELETE", "UPDATE") Then Return False
                Return Not (first.IsW("UPDATE") AndAlso Not seenSet)
            Case "CREATE", "DECLARE", "IF", "ELSE", "WHILE", "BEGIN", "END", "RETURN", "PRINT", "EXEC", "EXECUTE",
                 "TRUNCATE", "USE", "COMMIT", "ROLLBACK", "GO"
                Return True
        End Select
        Return False
    End Function

    ' Removes "dbo." and "[dbo]." prefixes.
    Public Shared Function StripDbo(toks As List(Of Tk)) As List(Of Tk)
        Dim r As New List(Of Tk)
        For i = 0 To toks.Count - 1
            If (toks(i).Kind = K.W OrElse toks(i).Kind = K.Q) AndAlso toks(i).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso
               i + 1 < toks.Count AndAlso toks(i + 1).IsP(".") Then
                i += 1 : Continue For
            End If
            r.Add(toks(i))
        Next
        Return r
    End Function

    ' ---------- column types and literals ----------

    Public Sub CollectTables(toks As IEnumerable(Of Tk))
        For Each t In toks
            If (t.Kind = K.W OrElse t.Kind = K.Q) AndAlso Sch.ContainsKey(t.Text) AndAlso Not Tables.Contains(t.Text, StringComparer.OrdinalIgnoreCase) Then Tables.Add(t.Text)
        Next
    End Sub

    Public Function Col(name As String) As ColInfo
        For Each t In Tables
            For Each c In Sch(t)
                If c.Name.Equals(name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
        Next
        Return Nothing
    End Function

    Private Function ColTypeOf(t As Tk) As String
        If t Is Nothing OrElse Not t.IsName Then Return Nothing
        Dim c = Col(t.Text)
        Return If(c Is Nothing, Nothing, c.DataType)
    End Function

    ' INSERT without a column list gets the insertable columns; returns literal -> column.
    Private Function InsertMap(toks As List(Of Tk)) As Dictionary(Of Tk, String)
        Dim map As New Dictionary(Of Tk, String)
        Dim i = 1
        If i < toks.Count AndAlso toks(i).IsW("INTO") Then i += 1
        If i >= toks.Count Then Return map
        Dim tbl = toks(i).Text
        i += 1
        Dim cols As New List(Of String)
        If i < toks.Count AndAlso toks(i).IsP("(") Then
            While i < toks.Count AndAlso Not toks(i).IsP(")")
                If toks(i).Kind = K.W OrElse toks(i).Kind = K.Q Then cols.Add(toks(i).Text)
                i += 1
            End While
            i += 1
        ElseIf Sch.ContainsKey(tbl) Then
            Dim ins As New List(Of Tk) From {New Tk(K.P, "(")}
            For Each c In Sch(tbl)
                If c.Extra.Contains("auto_increment") OrElse c.Extra.Contains("generated") Then Continue For
                If cols.Count > 0 Then ins.Add(New Tk(K.P, ","))
                cols.Add(c.Name) : ins.Add(New Tk(K.Q, c.Name))
            Next
            ins.Add(New Tk(K.P, ")"))
            toks.InsertRange(i, ins)
            i += ins.Count
        End If
        If i >= toks.Count Then Return map
        If toks(i).IsW("VALUES") Then
            Dim depth = 0, n = 0
            For j = i + 1 To toks.Count - 1
                Dim t = toks(j)
                If t.IsP("(") Then depth += 1 : If depth = 1 Then n = 0 : Continue For
                If t.IsP(")") Then depth -= 1 : Continue For
                If depth = 1 AndAlso t.IsP(",") Then n += 1 : Continue For
                If depth = 1 AndAlso t.Kind = K.S AndAlso toks(j - 1).IsP("(") OrElse depth = 1 AndAlso t.Kind = K.S AndAlso toks(j - 1).IsP(",") Then
                    If n < cols.Count Then map(t) = cols(n)
                End If
            Next
        ElseIf toks(i).IsW("SELECT") Then
            Dim depth = 0, n = 0
            For j = i + 1 To toks.Count - 1
                Dim t = toks(j)
                If t.IsP("(") Then depth += 1
                If t.IsP(")") Then depth -= 1
                If depth = 0 AndAlso t.IsW("FROM", "WHERE", "UNION", "GROUP", "ORDER") Then Exit For
                If depth = 0 AndAlso t.IsP(",") Then n += 1
                If depth = 0 AndAlso t.Kind = K.S AndAlso (toks(j - 1).IsP(",") OrElse toks(j - 1).IsW("SELECT")) AndAlso n < cols.Count Then map(t) = cols(n)
            Next
        End If
        Return map
    End Function

    ' Turns 'MM/dd/yyyy[ hh:mm[:ss] tt]' into ISO and 'True'/'False' into 1/0 unless the
    ' target column is text; '' into a date column becomes 1900-01-01.
    Private Sub Literals(toks As List(Of Tk), map As Dictionary(Of Tk, String))
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            If t.Kind <> K.S Then Continue For
            Dim target As String = Nothing
            Dim cn As String = Nothing
            If map.TryGetValue(t, cn) Then
                Dim c = Col(cn)
                If c IsNot Nothing Then target = c.DataType
            ElseIf i >= 2 AndAlso toks(i - 1).Kind = K.P AndAlso "= <> != < > <= >=".Split(" "c).Contains(toks(i - 1).Text) Then
                target = ColTypeOf(toks(i - 2))
            ElseIf i >= 2 AndAlso toks(i - 1).IsW("BETWEEN") Then
                target = ColTypeOf(toks(i - 2))
            ElseIf i >= 4 AndAlso toks(i - 1).IsW("AND") AndAlso toks(i - 3).IsW("BETWEEN") Then
                target = ColTypeOf(toks(i - 4))
            ElseIf i >= 1 AndAlso (toks(i - 1).IsP(",") OrElse toks(i - 1).IsP("(")) Then
                Dim j = i - 1
                While j > 0 AndAlso Not toks(j).IsP("(") : j -= 1 : End While
                If j >= 2 AndAlso toks(j - 1).IsW("IN") Then target = ColTypeOf(toks(j - 2))
            End If
            If Schema.IsText(target) Then Continue For
            Dim m = DateRx.Match(t.Text)
            If m.Success Then
                Dim mo = Integer.Parse(m.Groups(2).Value), d = Integer.Parse(m.Groups(3).Value)
                If mo < 1 OrElse mo > 12 OrElse d < 1 OrElse d > 31 Then Continue For
                Dim s = m.Groups(4).Value & "-" & mo.ToString("00") & "-" & d.ToString("00")
                If m.Groups(5).Success Then
                    Dim h = Integer.Parse(m.Groups(5).Value)
                    Dim ap = m.Groups(9).Value.ToUpperInvariant()
                    If ap = "PM" AndAlso h < 12 Then h += 12
                    If ap = "AM" AndAlso h = 12 Then h = 0
                    s &= " " & h.ToString("00") & ":" & m.Groups(6).Value & ":" & If(m.Groups(7).Success, m.Groups(7).Value, "00") & m.Groups(8).Value
                End If
                t.Orig = t.Text : t.Text = s
            ElseIf Schema.IsDate(target) AndAlso t.Text.Trim() = "" Then
                t.Orig = t.Text : t.Text = "1900-01-01"
            ElseIf t.Text.Trim().Equals("True", StringComparison.OrdinalIgnoreCase) OrElse t.Text.Trim().Equals("False", StringComparison.OrdinalIgnoreCase) Then
                t.Orig = t.Text : t.Kind = K.N : t.Str = False
                t.Text = If(t.Text.Trim().Equals("True", StringComparison.OrdinalIgnoreCase), "1", "0")
            End If
        Next
    End Sub

    ' ---------- whole statements ----------

    ' A SELECT/INSERT/UPDATE/DELETE/SET/expression statement to MariaDB text.
    Public Function Stmt(flat As List(Of Tk)) As String
        Dim toks = New List(Of Tk)(flat)
        CollectTables(toks)
        Dim map As New Dictionary(Of Tk, String)
        If toks.Count > 0 AndAlso toks(0).IsW("INSERT") Then map = InsertMap(toks)
        If toks.Count > 1 AndAlso toks(0).IsW("DELETE") AndAlso Not toks(1).IsW("FROM") Then toks.Insert(1, New Tk(K.W, "FROM"))
        Literals(toks, map)
        Return Emit(Expr(Tree(toks)))
    End Function

    ' ---------- expressions ----------

    Private Function X(text As String, Optional str As Boolean = False) As Tk
        Return New Tk(K.X, text, str)
    End Function

    Public Function Expr(nodes As List(Of Tk)) As List(Of Tk)
        Dim out As New List(Of Tk)
        Dim limit As String = Nothing
        Dim i = 0
        While i < nodes.Count
            Dim t = nodes(i)
            Dim nx = If(i + 1 < nodes.Count, nodes(i + 1), Nothing)
            If t.Kind = K.G Then
                Dim kids = Expr(t.Kids)
                out.Add(New Tk(K.G, "") With {.Kids = kids, .Str = kids.Count = 1 AndAlso IsStrTerm(kids)})
            ElseIf t.Kind = K.C Then
                Dim kids = Expr(t.Kids)
                Dim str = False
                For j = 0 To kids.Count - 2
                    If kids(j).IsW("THEN", "ELSE") AndAlso IsStrTerm(New List(Of Tk) From {kids(j + 1)}) Then str = True
                Next
                out.Add(New Tk(K.C, "") With {.Kids = kids, .Str = str})
            ElseIf (t.Kind = K.W OrElse t.Kind = K.Q) AndAlso nx IsNot Nothing AndAlso nx.Kind = K.G AndAlso Not Lex.Keywords.Contains(t.Text) Then
                out.Add(CallOf(t, SplitComma(nx.Kids)))
                i += 1
            ElseIf t.IsW("TOP") AndAlso out.Count > 0 AndAlso out(out.Count - 1).IsW("SELECT", "DISTINCT", "ALL") AndAlso nx IsNot Nothing Then
                limit = If(nx.Kind = K.G, Emit(Expr(nx.Kids)), nx.Text)
                i += 1
                If i + 1 < nodes.Count AndAlso nodes(i + 1).IsW("PERCENT") Then i += 1 : limit = Nothing
            ElseIf t.Kind = K.V Then
                Select Case t.Up
                    Case "@@IDENTITY" : out.Add(X("LAST_INSERT_ID()"))
                    Case "@@ROWCOUNT" : out.Add(X("ROW_COUNT()"))
                    Case "@@VERSION" : out.Add(X("VERSION()", True))
                    Case "@@SPID" : out.Add(X("CONNECTION_ID()"))
                    Case "@@ERROR" : out.Add(X("0"))
                    Case Else : out.Add(If(InFunc, X("v_" & t.Text.TrimStart("@"c)), t))
                End Select
            ElseIf (t.IsW("INFORMATION_SCHEMA", "sys") OrElse (t.Kind = K.Q AndAlso {"INFORMATION_SCHEMA", "SYS"}.Contains(t.Text.ToUpperInvariant()))) AndAlso nx IsNot Nothing AndAlso nx.IsP(".") AndAlso i + 2 < nodes.Count Then
                Dim nm = nodes(i + 2).Text
                out.Add(X(SysTable(t.Text, nm)))
                i += 2
                Dim al = If(i + 1 < nodes.Count, nodes(i + 1), Nothing)
                If al Is Nothing OrElse Not (al.IsName OrElse al.IsW("AS")) Then out.Add(X("AS " & QName(nm)))
            ElseIf t.IsW("WITH") AndAlso nx IsNot Nothing AndAlso nx.Kind = K.G AndAlso nx.Kids.Count > 0 AndAlso
                   nx.Kids(0).IsW("NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "TABLOCKX", "NOWAIT", "READPAST", "INDEX") Then
                i += 1
            ElseIf t.IsW("GETDATE", "CURRENT_TIMESTAMP") AndAlso (nx Is Nothing OrElse nx.Kind <> K.G) Then
                out.Add(X("NOW(3)"))
            Else
                out.Add(t)
            End If
            i += 1
        End While
        If limit IsNot Nothing Then out.Add(New Tk(K.X, "LIMIT " & limit) With {.Bnd = True})
        Return Concat(out)
    End Function

    Private Shared ReadOnly Boundary As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "THEN", "ELSE", "WHEN", "SET", "VALUES", "BETWEEN",
        "IN", "LIKE", "IS", "ORDER", "GROUP", "BY", "HAVING", "UNION", "ALL", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER",
        "CROSS", "INTO", "DISTINCT", "RETURN", "WHILE", "IF", "DESC", "ASC", "EXISTS", "ESCAPE", "DEFAULT", "UPDATE"}

    ' a + b where a term is a string -> CONCAT(a, b) (NULL in, NULL out, as with '+').
    Private Function Concat(nodes As List(Of Tk)) As List(Of Tk)
        If Not nodes.Any(Function(t) t.IsP("+")) Then Return nodes
        Dim out As New List(Of Tk)
        Dim seg As New List(Of Tk)
        For Each t In nodes.Concat({New Tk(K.W, "END")})
            Dim isB = (t.Kind = K.W AndAlso Boundary.Contains(t.Text)) OrElse t.Bnd OrElse t.IsW("END") OrElse
                      (t.Kind = K.P AndAlso ",=<><=>=!=;".Contains(t.Text) AndAlso t.Text <> "+")
            If Not isB Then seg.Add(t) : Continue For
            out.AddRange(ConcatSeg(seg))
            seg = New List(Of Tk)
            out.Add(t)
        Next
        out.RemoveAt(out.Count - 1)
        Return out
    End Function

    Private Function ConcatSeg(seg As List(Of Tk)) As List(Of Tk)
        If Not seg.Any(Function(t) t.IsP("+")) OrElse seg.Any(Function(t) t.IsP("-")) Then Return seg
        Dim terms As New List(Of List(Of Tk)) From {New List(Of Tk)}
        For Each t In seg
            If t.IsP("+") Then terms.Add(New List(Of Tk)) Else terms(terms.Count - 1).Add(t)
        Next
        terms.RemoveAll(Function(x) x.Count = 0)
        If Not terms.Any(Function(x) IsStrTerm(x)) Then Return seg
        Return New List(Of Tk) From {X("CONCAT(" & String.Join(", ", terms.Select(Function(x) Emit(x))) & ")", True)}
    End Function

    Private Function IsStrTerm(term As List(Of Tk)) As Boolean
        If term.Count = 1 Then
            Dim t = term(0)
            If t.Str Then Return True
            Return Schema.IsText(ColTypeOf(t))
        End If
        If term.Count = 3 AndAlso term(1).IsP(".") Then Return Schema.IsText(ColTypeOf(term(2)))
        Return False
    End Function

    Private Function SysTable(sch As String, nm As String) As String
        Dim u = nm.ToUpperInvariant()
        If sch.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) Then
            Select Case u
                Case "COLUMNS", "TABLES", "VIEWS", "TABLE_CONSTRAINTS", "KEY_COLUMN_USAGE", "REFERENTIAL_CONSTRAINTS"
                    Return "(SELECT * FROM information_schema." & u & " WHERE " & If(u = "REFERENTIAL_CONSTRAINTS", "CONSTRAINT", "TABLE") & "_SCHEMA=DATABASE())"
                Case "ROUTINES" : Return "(SELECT * FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA=DATABASE())"
                Case Else : Return "information_schema." & u
            End Select
        End If
        Dim tabs = "SELECT TABLE_NAME AS name, CRC32(LOWER(TABLE_NAME)) AS object_id, CASE WHEN TABLE_TYPE='VIEW' THEN 'V' ELSE 'U' END AS type, CASE WHEN TABLE_TYPE='VIEW' THEN 'VIEW' ELSE 'USER_TABLE' END AS type_desc FROM information_schema.TABLES WHERE TABLE_SCHEMA=DATABASE()"
        Select Case u
            Case "VIEWS" : Return "(" & tabs & " AND TABLE_TYPE='VIEW')"
            Case "TABLES" : Return "(" & tabs & " AND TABLE_TYPE<>'VIEW')"
            Case "OBJECTS", "ALL_OBJECTS", "SYSOBJECTS" : Return "(" & tabs & " UNION ALL SELECT ROUTINE_NAME, CRC32(LOWER(ROUTINE_NAME)), 'FN', 'SQL_SCALAR_FUNCTION' FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA=DATABASE())"
            Case "COLUMNS", "SYSCOLUMNS" : Return "(SELECT COLUMN_NAME AS name, CRC32(LOWER(TABLE_NAME)) AS object_id, ORDINAL_POSITION AS column_id FROM information_schema.COLUMNS WHERE TABLE_SCHEMA=DATABASE())"
        End Select
        Throw New SqlError(208, "Invalid object name 'sys." & nm & "'.")
    End Function

    ' T-SQL type (for CONVERT/CAST) to a MariaDB CAST type; str/dt tell what comes out.
    Private Function CastType(tt As List(Of Tk), ByRef str As Boolean, ByRef dt As Boolean) As String
        Dim nm = tt(0).Text.ToLowerInvariant()
        Dim a = If(tt.Count > 1 AndAlso tt(1).Kind = K.G, SplitComma(tt(1).Kids).Select(Function(x) Emit(x)).ToList(), New List(Of String))
        str = False : dt = False
        Select Case nm
            Case "char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname", "uniqueidentifier"
                str = True
                Return If(a.Count = 1 AndAlso Not a(0).Equals("max", StringComparison.OrdinalIgnoreCase), "CHAR(" & a(0) & ")", "CHAR")
            Case "int", "bigint", "smallint", "tinyint", "bit" : Return "SIGNED"
            Case "decimal", "numeric" : Return "DECIMAL(" & If(a.Count > 0, String.Join(",", a), "18,0") & ")"
            Case "money", "smallmoney" : Return "DECIMAL(19,4)"
            Case "float", "real" : Return "DOUBLE"
            Case "date" : dt = True : Return "DATE"
            Case "datetime", "smalldatetime", "datetime2", "datetimeoffset" : dt = True : Return "DATETIME(3)"
            Case "time" : Return "TIME"
            Case "varbinary", "binary", "image" : Return "BINARY"
        End Select
        Throw New SqlError(243, "Type " & nm & " is not a defined system type.")
    End Function

    Private Shared ReadOnly Styles As New Dictionary(Of Integer, String) From {
        {1, "%m/%d/%y"}, {101, "%m/%d/%Y"}, {2, "%y.%m.%d"}, {102, "%Y.%m.%d"}, {3, "%d/%m/%y"}, {103, "%d/%m/%Y"},
        {4, "%d.%m.%y"}, {104, "%d.%m.%Y"}, {5, "%d-%m-%y"}, {105, "%d-%m-%Y"}, {6, "%d %b %y"}, {106, "%d %b %Y"},
        {7, "%b %d, %y"}, {107, "%b %d, %Y"}, {8, "%H:%i:%s"}, {108, "%H:%i:%s"}, {10, "%m-%d-%y"}, {110, "%m-%d-%Y"},
        {11, "%y/%m/%d"}, {111, "%Y/%m/%d"}, {12, "%y%m%d"}, {112, "%Y%m%d"}, {23, "%Y-%m-%d"}, {20, "%Y-%m-%d %H:%i:%s"},
        {120, "%Y-%m-%d %H:%i:%s"}, {21, "%Y-%m-%d %H:%i:%s.%f"}, {121, "%Y-%m-%d %H:%i:%s.%f"}, {126, "%Y-%m-%dT%H:%i:%s"},
        {0, "%b %e %Y %l:%i%p"}, {100, "%b %e %Y %l:%i%p"}, {9, "%b %e %Y %l:%i:%s:%f%p"}, {109, "%b %e %Y %l:%i:%s:%f%p"}, {22, "%m/%d/%y %r"}}

    Private Function Conv(tt As List(Of Tk), v As List(Of Tk), style As List(Of Tk)) As Tk
        Dim str As Boolean, dt As Boolean
        Dim ty = CastType(tt, str, dt)
        Dim st = -1
        If style IsNot Nothing AndAlso style.Count = 1 AndAlso style(0).Kind = K.N Then st = Integer.Parse(style(0).Text)
        Dim srcType = If(v.Count = 1, ColTypeOf(v(0)), Nothing)
        If v.Count = 1 AndAlso v(0).Kind = K.S AndAlso v(0).Orig IsNot Nothing AndAlso dt AndAlso st > 0 Then
            v = New List(Of Tk) From {New Tk(K.S, v(0).Orig, True)}
        End If
        Dim ve = Emit(Expr(v))
        If str AndAlso Styles.ContainsKey(st) AndAlso Not Schema.IsText(srcType) AndAlso Not (v.Count = 1 AndAlso v(0).Kind = K.S AndAlso v(0).Orig Is Nothing) Then
            Return X("DATE_FORMAT(" & ve & ", " & Quote(Styles(st)) & ")", True)
        End If
        If dt AndAlso Styles.ContainsKey(st) AndAlso (Schema.IsText(srcType) OrElse (v.Count = 1 AndAlso v(0).Kind = K.S)) Then
            Return X("CAST(STR_TO_DATE(" & ve & ", " & Quote(Styles(st)) & ") AS " & ty & ")")
        End If
        If dt AndAlso Schema.IsText(srcType) Then
            ' text in the us_english (mdy) form SQL Server reads, or ISO
            Return X("CAST(COALESCE(STR_TO_DATE(" & ve & ", '%m/%d/%Y %h:%i:%s %p'), STR_TO_DATE(" & ve & ", '%m/%d/%Y %h:%i %p'), STR_TO_DATE(" & ve & ", '%m/%d/%Y %H:%i:%s'), STR_TO_DATE(" & ve & ", '%m/%d/%Y'), " & ve & ") AS " & ty & ")")
        End If
        If tt(0).IsW("bit") Then Return X("(CAST(" & ve & " AS DECIMAL(38,10))<>0)")
        Return X("CAST(" & ve & " AS " & ty & ")" & If(str, " COLLATE utf8mb4_unicode_ci", ""), str)
    End Function

    Private Shared Function Unit(t As Tk) As String
        Select Case t.Text.ToLowerInvariant().Trim("'"c)
            Case "year", "yy", "yyyy" : Return "YEAR"
            Case "quarter", "qq", "q" : Return "QUARTER"
            Case "month", "mm", "m" : Return "MONTH"
            Case "dayofyear", "dy", "y", "day", "dd", "d", "weekday", "dw", "w" : Return "DAY"
            Case "week", "wk", "ww" : Return "WEEK"
            Case "hour", "hh" : Return "HOUR"
            Case "minute", "mi", "n" : Return "MINUTE"
            Case "second", "ss", "s" : Return "SECOND"
            Case "millisecond", "ms" : Return "MICROSECOND"
        End Select
        Throw New SqlError(155, "'" & t.Text & "' is not a recognized datepart option.")
    End Function

    ' PATINDEX pattern (LIKE syntax) to a regular expression.
    Private Shared Function LikeRx(p As String) As String
        Dim sb As New StringBuilder
        Dim core = p
        Dim anchorS = Not core.StartsWith("%"), anchorE = Not core.EndsWith("%")
        core = core.Trim("%"c)
        Dim inSet = False
        For Each c In core
            If inSet Then
                sb.Append(c) : If c = "]"c Then inSet = False
            ElseIf c = "["c Then
                sb.Append(c) : inSet = True
            ElseIf c = "%"c Then
                sb.Append(".*")
            ElseIf c = "_"c Then
                sb.Append(".")
            ElseIf ".^$*+?(){}|\".Contains(c) Then
                sb.Append("\"c).Append(c)
            Else
                sb.Append(c)
            End If
        Next
        Return If(anchorS, "^", "") & sb.ToString() & If(anchorE, "$", "")
    End Function

    Private Function CallOf(nt As Tk, raw As List(Of List(Of Tk))) As Tk
        Dim name = nt.Text
        Dim u = If(nt.Kind = K.W, name.ToUpperInvariant(), "")
        Dim A = Function(k As Integer) Emit(Expr(raw(k)))
        Dim All = Function() String.Join(", ", raw.Select(Function(r) Emit(Expr(r))))
        Dim SArg = Function(k As Integer) IsStrTerm(Expr(raw(k)))
        Select Case u
            Case "ISNULL" : Return X("IFNULL(" & A(0) & ", " & A(1) & ")", SArg(0) OrElse SArg(1))
            Case "COALESCE" : Return X("COALESCE(" & All() & ")", Enumerable.Range(0, raw.Count).Any(Function(k) SArg(k)))
            Case "GETDATE", "SYSDATETIME", "CURRENT_TIMESTAMP" : Return X("NOW(3)")
            Case "GETUTCDATE", "SYSUTCDATETIME" : Return X("UTC_TIMESTAMP(3)")
            Case "LEN" : Return X("CHAR_LENGTH(RTRIM(" & A(0) & "))")
            Case "DATALENGTH" : Return X("OCTET_LENGTH(" & A(0) & ")")
            Case "CHARINDEX" : Return X("LOCATE(" & All() & ")")
            Case "SUBSTRING", "LEFT", "RIGHT", "UPPER", "LOWER", "LTRIM", "RTRIM", "REPLACE", "REVERSE", "SPACE", "TRIM", "CONCAT"
                Return X(u & "(" & All() & ")", True)
            Case "REPLICATE" : Return X("REPEAT(" & All() & ")", True)
            Case "STUFF" : Return X("INSERT(" & All() & ")", True)
            Case "PATINDEX"
                If raw(0).Count <> 1 OrElse raw(0)(0).Kind <> K.S Then Throw New SqlError(8116, "PATINDEX needs a literal pattern here.")
                Return X("REGEXP_INSTR(" & A(1) & ", " & Quote(LikeRx(raw(0)(0).Text)) & ")")
            Case "ISNUMERIC"
                Return X("IFNULL(CAST(" & A(0) & " AS CHAR) REGEXP '^[[:space:]]*[-+$]?([0-9]+[.]?[0-9]*|[.][0-9]+)([eE][-+]?[0-9]+)?[[:space:]]*$', 0)")
            Case "CONVERT", "TRY_CONVERT"
                Return Conv(raw(0), raw(1), If(raw.Count > 2, raw(2), Nothing))
            Case "CAST", "TRY_CAST"
                Dim r = raw(0)
                Dim j = r.FindLastIndex(Function(t) t.IsW("AS"))
                If j < 1 Then Throw New SqlError(102, "Incorrect syntax near 'CAST'.")
                Return Conv(r.Skip(j + 1).ToList(), r.Take(j).ToList(), Nothing)
            Case "DATEDIFF"
                Dim a1 = A(1), a2 = A(2)
                Select Case Unit(raw(0)(0))
                    Case "YEAR" : Return X("(YEAR(" & a2 & ")-YEAR(" & a1 & "))")
                    Case "QUARTER" : Return X("((YEAR(" & a2 & ")*4+QUARTER(" & a2 & "))-(YEAR(" & a1 & ")*4+QUARTER(" & a1 & ")))")
                    Case "MONTH" : Return X("((YEAR(" & a2 & ")*12+MONTH(" & a2 & "))-(YEAR(" & a1 & ")*12+MONTH(" & a1 & ")))")
                    Case "DAY" : Return X("DATEDIFF(" & a2 & ", " & a1 & ")")
                    Case "WEEK" : Return X("FLOOR((DATEDIFF(" & a2 & ", " & a1 & ")+DAYOFWEEK(" & a1 & ")-1)/7)")
                    Case "HOUR" : Return X("TIMESTAMPDIFF(HOUR, DATE_FORMAT(" & a1 & ", '%Y-%m-%d %H:00:00'), DATE_FORMAT(" & a2 & ", '%Y-%m-%d %H:00:00'))")
                    Case "MINUTE" : Return X("TIMESTAMPDIFF(MINUTE, DATE_FORMAT(" & a1 & ", '%Y-%m-%d %H:%i:00'), DATE_FORMAT(" & a2 & ", '%Y-%m-%d %H:%i:00'))")
                    Case "SECOND" : Return X("TIMESTAMPDIFF(SECOND, DATE_FORMAT(" & a1 & ", '%Y-%m-%d %H:%i:%s'), DATE_FORMAT(" & a2 & ", '%Y-%m-%d %H:%i:%s'))")
                    Case Else : Return X("FLOOR(TIMESTAMPDIFF(MICROSECOND, " & a1 & ", " & a2 & ")/1000)")
                End Select
            Case "DATEADD"
                Dim un = Unit(raw(0)(0))
                If un = "MICROSECOND" Then Return X("TIMESTAMPADD(MICROSECOND, (" & A(1) & ")*1000, " & A(2) & ")")
                Return X("TIMESTAMPADD(" & un & ", " & A(1) & ", " & A(2) & ")")
            Case "DATEPART"
                Dim w = raw(0)(0).Text.ToLowerInvariant()
                If w = "dw" OrElse w = "weekday" Then Return X("DAYOFWEEK(" & A(1) & ")")
                If w = "dy" OrElse w = "dayofyear" OrElse w = "y" Then Return X("DAYOFYEAR(" & A(1) & ")")
                If w = "wk" OrElse w = "ww" OrElse w = "week" Then Return X("(WEEK(" & A(1) & ")+1)")
                Return X("EXTRACT(" & Unit(raw(0)(0)) & " FROM " & A(1) & ")")
            Case "DATENAME"
                Dim w = raw(0)(0).Text.ToLowerInvariant()
                If w = "month" OrElse w = "mm" OrElse w = "m" Then Return X("MONTHNAME(" & A(1) & ")", True)
                If w = "weekday" OrElse w = "dw" Then Return X("DAYNAME(" & A(1) & ")", True)
                Return X("CAST(EXTRACT(" & Unit(raw(0)(0)) & " FROM " & A(1) & ") AS CHAR)", True)
            Case "EOMONTH" : Return X("LAST_DAY(" & A(0) & ")")
            Case "IIF" : Return X("IF(" & All() & ")", SArg(1) OrElse SArg(2))
            Case "NEWID" : Return X("UUID()", True)
            Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return X("LAST_INSERT_ID()")
            Case "DB_NAME" : Return X("DATABASE()", True)
            Case "SUSER_SNAME", "USER_NAME", "SUSER_NAME", "SYSTEM_USER" : Return X("CURRENT_USER()", True)
            Case "ROUND"
                If raw.Count > 2 AndAlso A(2) <> "0" Then Return X("TRUNCATE(" & A(0) & ", " & A(1) & ")")
                Return X("ROUND(" & All() & ")")
            Case "COUNT_BIG" : Return X("COUNT(" & All() & ")")
            Case "CHAR", "NCHAR" : Return X("CHAR(" & A(0) & " USING utf8mb4)", True)
            Case "UNICODE" : Return X("ORD(" & A(0) & ")")
            Case "SQUARE" : Return X("POW(" & A(0) & ", 2)")
            Case "ATN2" : Return X("ATAN2(" & All() & ")")
            Case "STR"
                Dim ln = If(raw.Count > 1, A(1), "10"), dc = If(raw.Count > 2, A(2), "0")
                Return X("LPAD(CAST(ROUND(" & A(0) & ", " & dc & ") AS CHAR), " & ln & ", ' ')", True)
            Case "OBJECT_ID"
                Dim nm = If(raw(0).Count = 1 AndAlso raw(0)(0).Kind = K.S, raw(0)(0).Text, "")
                nm = Regex.Replace(nm, "[\[\]]", "")
                nm = Regex.Replace(nm, "^(.*\.)", "")
                Return X("(SELECT CRC32(LOWER(n)) FROM (SELECT TABLE_NAME AS n FROM information_schema.TABLES WHERE TABLE_SCHEMA=DATABASE() UNION ALL SELECT ROUTINE_NAME FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA=DATABASE()) o WHERE n=" & Quote(nm) & " LIMIT 1)")
        End Select
        Return X(Emit({nt}) & "(" & All() & ")")
    End Function

    ' ---------- DDL ----------

    ' T-SQL column type to a MariaDB column type. wide: long VARCHARs as TEXT (row size).
    Public Shared Function DdlType(tt As List(Of Tk), wide As Boolean) As String
        Dim nm = tt(0).Text.ToLowerInvariant()
        Dim a = If(tt.Count > 1 AndAlso tt(1).Kind = K.G, SplitComma(tt(1).Kids).Select(Function(x) Emit(x)).ToList(), New List(Of String))
        Dim isMax = a.Count = 1 AndAlso a(0).Equals("max", StringComparison.OrdinalIgnoreCase)
        Select Case nm
            Case "nvarchar", "varchar", "sysname"
                If isMax Then Return "LONGTEXT"
                Dim n = If(a.Count = 1, Integer.Parse(a(0)), If(nm = "sysname", 128, 1))
                If wide AndAlso n > 20 Then Return "TEXT"
                Return "VARCHAR(" & n & ")"
            Case "nchar", "char" : Return If(a.Count = 1, "CHAR(" & a(0) & ")", "CHAR(1)")
            Case "ntext", "text", "xml" : Return "LONGTEXT"
            Case "bit" : Return "TINYINT(1)"
            Case "int", "integer" : Return "INT"
            Case "bigint" : Return "BIGINT"
            Case "smallint" : Return "SMALLINT"
            Case "tinyint" : Return "TINYINT UNSIGNED"
            Case "decimal", "numeric", "dec" : Return "DECIMAL(" & If(a.Count > 0, String.Join(",", a), "18,0") & ")"
            Case "money" : Return "DECIMAL(19,4)"
            Case "smallmoney" : Return "DECIMAL(10,4)"
            Case "float", "double" : Return "DOUBLE"
            Case "real" : Return "FLOAT"
            Case "date" : Return "DATE"
            Case "datetime", "smalldatetime", "datetime2", "datetimeoffset" : Return "DATETIME(3)"
            Case "time" : Return "TIME(3)"
            Case "image" : Return "LONGBLOB"
            Case "varbinary", "binary"
                If isMax OrElse a.Count = 0 Then Return "LONGBLOB"
                Return If(nm = "binary", "BINARY(", "VARBINARY(") & a(0) & ")"
            Case "uniqueidentifier" : Return "CHAR(36)"
            Case "timestamp", "rowversion" : Return "BIGINT"
        End Select
        Throw New SqlError(2715, "Column, parameter, or variable: Cannot find data type " & tt(0).Text & ".")
    End Function

    Private Shared ReadOnly Mods As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "NOT", "NULL", "CONSTRAINT", "PRIMARY", "UNIQUE", "REFERENCES", "CHECK", "IDENTITY", "COLLATE", "DEFAULT", "ROWGUIDCOL", "SPARSE", "FOREIGN"}

    ' One column definition (tree nodes: name type modifiers) to MariaDB.
    Public Function ColumnDef(item As List(Of Tk), wide As Boolean, ByRef auto As Boolean, ByRef pk As Boolean, ByRef seed As String) As String
        Dim sb As New StringBuilder(QName(item(0).Text))
        Dim i = 1
        Dim tt As New List(Of Tk) From {item(i)}
        i += 1
        If i < item.Count AndAlso item(i).Kind = K.G Then tt.Add(item(i)) : i += 1
        sb.Append(" ").Append(DdlType(tt, wide))
        While i < item.Count
            Dim t = item(i)
            If t.IsW("IDENTITY") Then
                auto = True : sb.Append(" AUTO_INCREMENT")
                If i + 1 < item.Count AndAlso item(i + 1).Kind = K.G Then
                    Dim p = SplitComma(item(i + 1).Kids)
                    If p.Count > 0 Then seed = Emit(p(0))
                    i += 1
                End If
            ElseIf t.IsW("CONSTRAINT") Then
                i += 1
            ElseIf t.IsW("COLLATE") Then
                i += 1
            ElseIf t.IsW("ROWGUIDCOL", "SPARSE", "CLUSTERED", "NONCLUSTERED") Then
            ElseIf t.IsW("PRIMARY") Then
                pk = True : sb.Append(" PRIMARY KEY") : i += 1
            ElseIf t.IsW("DEFAULT") Then
                Dim j = i + 1
                Dim e As New List(Of Tk)
                While j < item.Count AndAlso Not (item(j).Kind = K.W AndAlso Mods.Contains(item(j).Text))
                    e.Add(item(j)) : j += 1
                End While
                sb.Append(" DEFAULT (").Append(Emit(Expr(e))).Append(")")
                i = j - 1
            ElseIf t.IsW("CHECK") AndAlso i + 1 < item.Count Then
                sb.Append(" CHECK ").Append(Emit(Expr(New List(Of Tk) From {item(i + 1)}))) : i += 1
            ElseIf t.IsW("NOT") AndAlso i + 2 < item.Count AndAlso item(i + 1).IsW("FOR") Then
                i += 2
            Else
                sb.Append(" ").Append(Emit(Expr(New List(Of Tk) From {t})))
            End If
            i += 1
        End While
        Return sb.ToString()
    End Function

    ' A table constraint (PRIMARY KEY / UNIQUE / FOREIGN KEY / CHECK) to MariaDB.
    Public Function ConstraintDef(item As List(Of Tk)) As String
        Dim out As New List(Of Tk)
        Dim i = 0
        While i < item.Count
            Dim t = item(i)
            If t.IsW("CLUSTERED", "NONCLUSTERED") Then
            ElseIf t.IsW("WITH") AndAlso i + 1 < item.Count AndAlso item(i + 1).Kind = K.G Then
                i += 1
            ElseIf t.IsW("ON") AndAlso i + 1 < item.Count AndAlso Not item(i + 1).IsW("DELETE", "UPDATE") Then
                i += 1
            ElseIf t.IsW("NOT") AndAlso i + 1 < item.Count AndAlso item(i + 1).IsW("FOR") Then
                i += 2
            ElseIf t.IsW("CHECK") AndAlso i + 1 < item.Count Then
                out.Add(t) : out.Add(New Tk(K.G, "") With {.Kids = Expr(item(i + 1).Kids)}) : i += 1
            Else
                out.Add(t)
            End If
            i += 1
        End While
        Return Emit(out)
    End Function
End Class
