' CREATE FUNCTION (scalar) from T-SQL to a MariaDB stored function: parameters and
' variables @x become v_x; DECLARE, SET, SELECT @x =, IF/ELSE, WHILE, BEGIN..END, RETURN.
Imports System.Text

Public Module Func
    Public Function Create(s As List(Of Tk), fk As Integer, rw As Rw) As String
        rw.InFunc = True
        Dim name = Emit({s(fk + 1)})
        Dim p = fk + 2
        If p >= s.Count OrElse Not s(p).IsP("(") Then Throw New SqlError(102, "Incorrect syntax near '" & s(fk + 1).Text & "'.")
        Dim depth = 0, q = p
        Do
            If s(q).IsP("(") Then depth += 1
            If s(q).IsP(")") Then depth -= 1
            If depth = 0 Then Exit Do
            q += 1
        Loop
        Dim ps As New List(Of String)
        For Each it In SplitComma(Tree(s.Skip(p + 1).Take(q - p - 1).ToList()))
            Dim eq = it.FindIndex(Function(t) t.IsP("="))
            Dim tt = If(eq > 0, it.Take(eq), it).Skip(1).Where(Function(t) Not t.IsW("AS")).ToList()
            ' A parameter's default after = is dropped, so a call that passes DEFAULT for it,
            ' which SQL Server accepts, has no value to fall back on.
            ps.Add("v_" & it(0).Text.TrimStart("@"c) & " " & Rw.DdlType(tt, False))
        Next
        Dim r = s.FindIndex(q, Function(t) t.IsW("RETURNS"))
        ' Table-valued functions, inline or multi-statement, are refused with error 50000, while
        ' SQL Server supports both.
        If r < 0 OrElse s(r + 1).IsW("TABLE") OrElse s(r + 1).Kind = K.V Then Throw New SqlError(50000, "Only scalar functions are supported by the stand-in.")
        Dim rn = 1
        If r + 2 < s.Count AndAlso s(r + 2).IsP("(") Then rn = s.FindIndex(r + 2, Function(t) t.IsP(")")) - r
        Dim retType = Rw.DdlType(Tree(s.Skip(r + 1).Take(rn).ToList()), False)
        Dim b = s.FindIndex(r, Function(t) t.IsW("BEGIN"))
        Dim e = s.FindLastIndex(Function(t) t.IsW("END"))
        If b < 0 OrElse e < b Then Throw New SqlError(102, "Incorrect syntax: the function needs BEGIN ... END.")
        Dim body = Rw.Split(s.Skip(b + 1).Take(e - b - 1).ToList())
        Dim sb As New StringBuilder
        Dim i = 0
        While i < body.Count
            sb.Append(Unit(body, i, rw)).Append(" ")
        End While
        Return "CREATE FUNCTION " & name & "(" & String.Join(", ", ps) & ") RETURNS " & retType & " DETERMINISTIC BEGIN " & sb.ToString() & "END"
    End Function

    Private Function Unit(st As List(Of List(Of Tk)), ByRef i As Integer, rw As Rw) As String
        Dim s = st(i)
        i += 1
        Dim rest = s.Skip(1).ToList()
        Select Case s(0).Up
            Case "BEGIN"
                Dim sb As New StringBuilder
                While i < st.Count AndAlso Not st(i)(0).IsW("END")
                    sb.Append(Unit(st, i, rw)).Append(" ")
                End While
                i += 1
                Return sb.ToString()
            Case "IF"
                Dim r = "IF " & rw.Stmt(rest) & " THEN " & Unit(st, i, rw)
                If i < st.Count AndAlso st(i)(0).IsW("ELSE") Then
                    If st(i).Count > 1 Then st(i) = st(i).Skip(1).ToList() Else i += 1
                    r &= " ELSE " & Unit(st, i, rw)
                End If
                Return r & " END IF;"
            Case "WHILE"
                Return "WHILE " & rw.Stmt(rest) & " DO " & Unit(st, i, rw) & " END WHILE;"
            Case "DECLARE"
                Dim sb As New StringBuilder
                For Each it In SplitComma(Tree(rest))
                    Dim eq = it.FindIndex(Function(t) t.IsP("="))
                    Dim tt = If(eq > 0, it.Take(eq), it).Skip(1).Where(Function(t) Not t.IsW("AS")).ToList()
                    sb.Append("DECLARE v_" & it(0).Text.TrimStart("@"c) & " " & Rw.DdlType(tt, False))
                    If eq > 0 Then sb.Append(" DEFAULT " & rw.Stmt(Flat(it.Skip(eq + 1))))
                    sb.Append("; ")
                Next
                Return sb.ToString()
            Case "SET"
                If rest.Count > 2 AndAlso rest(1).Kind = K.P AndAlso "+-*/".Contains(rest(1).Text) AndAlso rest(2).IsP("=") Then
                    rest = New List(Of Tk) From {rest(0), New Tk(K.P, "="), rest(0), rest(1)}.Concat(rest.Skip(3)).ToList()
                End If
                Return "SET " & rw.Stmt(rest) & ";"
            Case "RETURN"
                Return "RETURN " & rw.Stmt(rest) & ";"
            Case "SELECT"
                If rest.Count > 2 AndAlso rest(0).Kind = K.V AndAlso rest(1).IsP("=") Then
                    Dim f = rest.FindIndex(Function(t) t.IsW("FROM"))
                    Dim ex = If(f > 0, rest.Skip(2).Take(f - 2), rest.Skip(2)).ToList()
                    Return "SELECT " & rw.Stmt(ex) & " INTO v_" & rest(0).Text.TrimStart("@"c) & If(f > 0, " " & rw.Stmt(rest.Skip(f).ToList()), "") & ";"
                End If
        End Select
        Return rw.Stmt(s) & ";"
    End Function
End Module
