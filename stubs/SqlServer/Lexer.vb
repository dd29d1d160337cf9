' Tokens of T-SQL text, the tree of parenthesised groups, and the text MariaDB gets back.
Imports System.Text

Public Enum K
    W   ' word: keyword or plain identifier
    Q   ' quoted identifier ([x], "x", `x`)
    S   ' string literal (N'..' too); Text is the value
    N   ' number or 0x.. literal
    P   ' punctuation / operator
    V   ' @variable / @@function
    X   ' MariaDB text made by the rewriter, emitted as is
    G   ' ( group ): Kids
    C   ' CASE .. END group: Kids
End Enum

Public Class Tk
    Public Kind As K
    Public Text As String
    Public Orig As String          ' literal text before a conversion
    Public Kids As List(Of Tk)
    Public Str As Boolean          ' known to be a string value
    Public Bnd As Boolean          ' X token that is a clause, not a value

    Public Sub New(kind As K, text As String, Optional str As Boolean = False)
        Me.Kind = kind : Me.Text = text : Me.Str = str
    End Sub
    Public Function IsW(ParamArray words() As String) As Boolean
        If Kind <> K.W Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
    Public Function IsP(p As String) As Boolean
        Return Kind = K.P AndAlso Text = p
    End Function
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = K.Q OrElse (Kind = K.W AndAlso Not Lex.Keywords.Contains(Text))
        End Get
    End Property
    Public ReadOnly Property Up As String
        Get
            Return Text.ToUpperInvariant()
        End Get
    End Property
    Public Shared Function Grp(kids As List(Of Tk)) As Tk
        Return New Tk(K.G, "") With {.Kids = kids}
    End Function
    Public Overrides Function ToString() As String
        Return Lex.Emit(New List(Of Tk) From {Me})
    End Function
End Class

Public Module Lex
    ' T-SQL words that are never plain names (used to tell a column from a keyword).
    Public ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "THEN", "ELSE", "WHEN", "SET", "VALUES",
        "BETWEEN", "IN", "LIKE", "IS", "NULL", "ORDER", "GROUP", "BY", "HAVING", "UNION", "ALL", "JOIN", "INNER",
        "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "INTO", "DISTINCT", "TOP", "RETURN", "WHILE", "IF", "DESC", "ASC",
        "EXISTS", "CASE", "END", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "TABLE", "VIEW", "BEGIN",
        "DECLARE", "PRIMARY", "KEY", "FOREIGN", "REFERENCES", "CONSTRAINT", "DEFAULT", "WITH", "EXEC", "EXECUTE",
        "TRUNCATE", "UNIQUE", "CHECK", "INDEX", "PRINT", "USE", "COMMIT", "ROLLBACK", "EXCEPT", "INTERSECT", "ANY", "SOME"}
    ' Words MariaDB reserves that T-SQL lets stand as plain names: quoted on output.
    Private ReadOnly MyReserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "CONDITION", "DIV", "MOD", "XOR", "REGEXP", "RLIKE", "INTERVAL", "RANGE", "USAGE", "RELEASE", "SEPARATOR",
        "UNSIGNED", "ZEROFILL", "LONG", "LINES", "LEADING", "TRAILING", "LOOP", "REPEAT", "CHANGE", "DUAL", "IGNORE",
        "LIMIT", "LOCK", "MATCH", "OPTIMIZE", "PURGE", "READS", "RENAME", "REQUIRE", "SCHEMA", "SHOW", "SPATIAL",
        "STARTING", "UNDO", "ANALYZE", "BEFORE", "BOTH", "CALL", "DELAYED", "ELSEIF", "EXPLAIN", "FORCE", "GENERATED",
        "ITERATE", "KEYS", "KILL", "LEAVE", "LINEAR", "LOAD", "LOCALTIME", "OUT", "SIGNAL", "STORED", "VIRTUAL",
        "WRITE", "RECURSIVE", "DESCRIBE", "RETURNING", "ACCESSIBLE", "SENSITIVE", "SPECIFIC", "INOUT", "OUTFILE"}

    Public Function Tokenize(s As String) As List(Of Tk)
        Dim r As New List(Of Tk)
        Dim i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim e = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                Dim uni = c <> "'"c
                If uni Then i += 1
                Dim sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New SqlError(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                Loop
                r.Add(New Tk(K.S, sb.ToString(), True))
            ElseIf c = "["c OrElse c = """"c OrElse c = "`"c Then
                Dim close = If(c = "["c, "]"c, c)
                Dim sb As New StringBuilder
                i += 1
                While i < n
                    If s(i) = close Then
                        If i + 1 < n AndAlso s(i + 1) = close Then
                            sb.Append(close) : i += 2 : Continue While
                        End If
                        Exit While
                    End If
                    sb.Append(s(i)) : i += 1
                End While
                ' A quoted identifier with no closing mark runs to the end of the text without an
                ' error, unlike an unclosed string above and unlike SQL Server.
                i += 1
                r.Add(New Tk(K.Q, sb.ToString()))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim st = i
                If c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(s(i)) : i += 1 : End While
                    Dim hx = s.Substring(st + 2, i - st - 2)
                    r.Add(New Tk(K.N, If(hx = "", "''", "X'" & If(hx.Length Mod 2 = 1, "0", "") & hx & "'")))
                Else
                    While i < n AndAlso (Char.IsDigit(s(i)) OrElse s(i) = "."c) : i += 1 : End While
                    If i < n AndAlso (s(i) = "e"c OrElse s(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(s(i + 1)) OrElse ((s(i + 1) = "+"c OrElse s(i + 1) = "-"c) AndAlso i + 2 < n AndAlso Char.IsDigit(s(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(s(i)) : i += 1 : End While
                    End If
                    r.Add(New Tk(K.N, s.Substring(st, i - st)))
                End If
            ElseIf c = "@"c Then
                Dim st = i
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "@"c OrElse s(i) = "#"c OrElse s(i) = "$"c) : i += 1 : End While
                r.Add(New Tk(K.V, s.Substring(st, i - st)))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim st = i
                While i < n AndAlso (Char.IsLetterOrDigit(s(i)) OrElse s(i) = "_"c OrElse s(i) = "#"c OrElse s(i) = "$"c OrElse s(i) = "@"c) : i += 1 : End While
                r.Add(New Tk(K.W, s.Substring(st, i - st)))
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<>" OrElse two = "!=" OrElse two = "<=" OrElse two = ">=" OrElse two = "!<" OrElse two = "!>" Then
                    r.Add(New Tk(K.P, If(two = "!<", ">=", If(two = "!>", "<=", two)))) : i += 2
                Else
                    r.Add(New Tk(K.P, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    ' Nests ( ) groups and CASE .. END into G and C tokens.
    Public Function Tree(toks As List(Of Tk)) As List(Of Tk)
        Dim stack As New Stack(Of List(Of Tk))
        Dim kinds As New Stack(Of K)
        Dim cur As New List(Of Tk)
        For Each t In toks
            If t.IsP("(") OrElse t.IsW("CASE") Then
                stack.Push(cur) : kinds.Push(If(t.Kind = K.P, K.G, K.C))
                cur = New List(Of Tk)
            ElseIf t.IsP(")") OrElse (t.IsW("END") AndAlso kinds.Count > 0 AndAlso kinds.Peek() = K.C) Then
                If kinds.Count = 0 OrElse kinds.Peek() <> If(t.Kind = K.P, K.G, K.C) Then Throw New SqlError(102, "Incorrect syntax near '" & t.Text & "'.")
                Dim g As New Tk(kinds.Pop(), "") With {.Kids = cur}
                cur = stack.Pop()
                cur.Add(g)
            Else
                cur.Add(t)
            End If
        Next
        If stack.Count > 0 Then Throw New SqlError(102, "Incorrect syntax near the end of the statement (missing ')' or END).")
        Return cur
    End Function

    ' Back to flat tokens (the inverse of Tree).
    Public Function Flat(nodes As IEnumerable(Of Tk)) As List(Of Tk)
        Dim r As New List(Of Tk)
        For Each t In nodes
            If t.Kind = K.G Then
                r.Add(New Tk(K.P, "(")) : r.AddRange(Flat(t.Kids)) : r.Add(New Tk(K.P, ")"))
            ElseIf t.Kind = K.C Then
                r.Add(New Tk(K.W, "CASE")) : r.AddRange(Flat(t.Kids)) : r.Add(New Tk(K.W, "END"))
            Else
                r.Add(t)
            End If
        Next
        Return r
    End Function

    Public Function Quote(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function
    Public Function QName(s As String) As String
        Return "`" & s.Replace("`", "``") & "`"
    End Function

    Public Function Emit(nodes As IEnumerable(Of Tk)) As String
        Dim sb As New StringBuilder
        Dim prev As Tk = Nothing
        For Each t In nodes
            Dim glue = prev Is Nothing OrElse t.IsP(".") OrElse t.IsP(",") OrElse (prev IsNot Nothing AndAlso prev.IsP(".")) OrElse
                       (t.Kind = K.G AndAlso (prev.Kind = K.W OrElse prev.Kind = K.Q OrElse prev.Kind = K.X))
            If Not glue Then sb.Append(" "c)
            Select Case t.Kind
                Case K.S : sb.Append(Quote(t.Text))
                Case K.Q : sb.Append(QName(t.Text))
                Case K.W : sb.Append(If(MyReserved.Contains(t.Text), QName(t.Text), t.Text))
                Case K.G : sb.Append("(").Append(Emit(t.Kids)).Append(")")
                Case K.C : sb.Append("CASE ").Append(Emit(t.Kids)).Append(" END")
                Case Else : sb.Append(t.Text)
            End Select
            prev = t
        Next
        Return sb.ToString()
    End Function

    ' Splits a node list at top-level commas.
    Public Function SplitComma(nodes As List(Of Tk)) As List(Of List(Of Tk))
        Dim r As New List(Of List(Of Tk)) From {New List(Of Tk)}
        For Each t In nodes
            If t.IsP(",") Then r.Add(New List(Of Tk)) Else r(r.Count - 1).Add(t)
        Next
        If r.Count = 1 AndAlso r(0).Count = 0 Then r.Clear()
        Return r
    End Function
End Module

''' <summary>
''' Carries only a number and a message. SQL Server errors also carry a severity and a state, and
''' Fail always reports severity 16.
''' </summary>
Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Sub New(number As Integer, msg As String)
        MyBase.New(msg)
        Me.Number = number
    End Sub
End Class
