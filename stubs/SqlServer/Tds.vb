' The TDS side: packets, PRELOGIN/LOGIN7, SQL batch and RPC requests, and the tokens of
' the answer (COLMETADATA, ROW, DONE, ERROR, ENVCHANGE, LOGINACK).
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports MySqlConnector

Public Class TokWriter
    Public ReadOnly Ms As New MemoryStream
    Public Sub B(v As Integer)
        Ms.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub Bytes(a As Byte())
        Ms.Write(a, 0, a.Length)
    End Sub
    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub BStr(s As String)   ' B_VARCHAR
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UStr(s As String)   ' US_VARCHAR
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Const TDONE = &HFD, DONEPROC = &HFE, DONEINPROC = &HFF
    Public Sub Done(tok As Integer, status As Integer, cmd As Integer, count As Long)
        B(tok) : U16(status) : U16(cmd) : I64(count)
    End Sub

    Public Sub EnvChange(type As Integer, nv As String, ov As String)
        Dim t As New TokWriter
        t.B(type) : t.BStr(nv) : t.BStr(ov)
        B(&HE3) : U16(CInt(t.Ms.Length)) : Bytes(t.Ms.ToArray())
    End Sub

    Public Sub [Error](number As Integer, cls As Integer, msg As String)
        Dim t As New TokWriter
        t.I32(number) : t.B(1) : t.B(cls) : t.UStr(If(msg.Length > 4000, msg.Substring(0, 4000), msg))
        ' The server name is a fixed string, the procedure name is empty and the line number is
        ' always 1, whereas SQL Server sends its own server name and the line of the batch where
        ' the error arose.
        t.BStr("renrifen-tds") : t.BStr("") : t.I32(1)
        B(&HAA) : U16(CInt(t.Ms.Length)) : Bytes(t.Ms.ToArray())
    End Sub

    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    ' One result set, typed from what MariaDB's columns hold.
    Public Sub Result(rd As MySqlDataReader)
        Dim n = rd.FieldCount
        Dim cols = rd.GetColumnSchema()
        Dim types(n - 1) As Type
        For c = 0 To n - 1
            types(c) = rd.GetFieldType(c)
        Next
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim v(n - 1) As Object
            For c = 0 To n - 1
                Try
                    v(c) = rd.GetValue(c)
                Catch ex As Exception When TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                    v(c) = rd.GetString(c)
                End Try
            Next
            rows.Add(v)
        End While
        ' kind per column: i4 i8 bit flt dec dt str bin
        Dim kind(n - 1) As String, prec(n - 1) As Integer, scale(n - 1) As Integer, isMax(n - 1) As Boolean
        B(&H81) : U16(n)
        For c = 0 To n - 1
            Dim t = types(c)
            Dim k As String
            If t Is GetType(Integer) OrElse t Is GetType(Short) OrElse t Is GetType(SByte) OrElse t Is GetType(Byte) OrElse t Is GetType(UShort) Then
                k = "i4"
            ElseIf t Is GetType(Long) OrElse t Is GetType(UInteger) OrElse t Is GetType(ULong) Then
                k = "i8"
            ElseIf t Is GetType(Boolean) Then
                k = "bit"
            ElseIf t Is GetType(Double) OrElse t Is GetType(Single) Then
                k = "flt"
            ElseIf t Is GetType(Decimal) Then
                k = "dec"
                prec(c) = If(cols(c).NumericPrecision, 38) : scale(c) = If(cols(c).NumericScale, 0)
                If prec(c) <= 0 OrElse prec(c) > 38 Then prec(c) = 38
                If scale(c) > prec(c) Then scale(c) = prec(c)
                If scale(c) > 30 Then scale(c) = 30
            ElseIf t Is GetType(DateTime) Then
                k = "dt"
            ElseIf t Is GetType(Byte()) Then
                k = "bin"
            Else
                k = "str"
            End If
            kind(c) = k
            For Each r In rows
                If r(c) Is DBNull.Value OrElse r(c) Is Nothing Then Continue For
                If k = "bin" AndAlso DirectCast(r(c), Byte()).Length > 8000 Then isMax(c) = True
                If k = "str" AndAlso Text(r(c)).Length > 4000 Then isMax(c) = True
                If k = "i4" AndAlso Not (TypeOf r(c) Is Integer OrElse TypeOf r(c) Is Short OrElse TypeOf r(c) Is SByte OrElse TypeOf r(c) Is Byte OrElse TypeOf r(c) Is UShort) Then kind(c) = "str" : k = "str"
            Next
            If (k = "str" OrElse k = "bin") AndAlso (If(cols(c).ColumnSize, 0) > If(k = "str", 4000, 8000)) Then isMax(c) = True
            ' Every column is declared nullable whatever the source column allows, whereas SQL
            ' Server clears the nullable flag for NOT NULL columns.
            I32(0) : U16(&H9 Or &H1)   ' usertype; flags: nullable, updatable-unknown
            Select Case k
                Case "i4" : B(&H26) : B(4)
                Case "i8" : B(&H26) : B(8)
                Case "bit" : B(&H68) : B(1)
                Case "flt" : B(&H6D) : B(8)
                Case "dec" : B(&H6A) : B(17) : B(prec(c)) : B(scale(c))
                Case "dt" : B(&H6F) : B(8)
                ' Non-max binary and string columns are always declared 8000 bytes long, and
                ' strings always carry one fixed collation, whereas SQL Server sends each column's
                ' own declared length and collation.
                Case "bin" : B(&HA5) : U16(If(isMax(c), &HFFFF, 8000))
                Case Else : B(&HE7) : U16(If(isMax(c), &HFFFF, 8000)) : Bytes(Collation)
            End Select
            Dim nm = If(rd.GetName(c), "")
            ' SQL Server leaves expression columns without an alias unnamed
            If String.IsNullOrEmpty(cols(c).BaseColumnName) AndAlso (nm.Contains("(") OrElse nm.StartsWith("'") OrElse Decimal.TryParse(nm, Nothing)) Then nm = ""
            BStr(nm)
        Next
        For Each r In rows
            B(&HD1)
            For c = 0 To n - 1
                Value(kind(c), isMax(c), scale(c), r(c))
            Next
        Next
    End Sub

    Private Shared Function Text(v As Object) As String
        If TypeOf v Is DateTime Then Return DirectCast(v, DateTime).ToString("yyyy-MM-dd HH:mm:ss.fff")
        If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    Private Sub Value(k As String, isMax As Boolean, scale As Integer, v As Object)
        Dim isNull = v Is Nothing OrElse v Is DBNull.Value
        Select Case k
            Case "i4", "i8", "bit", "flt", "dec", "dt"
                If isNull Then B(0) : Return
        End Select
        Select Case k
            Case "i4" : B(4) : I32(Convert.ToInt32(v))
            Case "i8" : B(8) : I64(If(TypeOf v Is ULong, CLng(Math.Min(CULng(v), CULng(Long.MaxValue))), Convert.ToInt64(v)))
            Case "bit" : B(1) : B(If(CBool(v), 1, 0))
            Case "flt" : B(8) : Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case "dec"
                Dim s = Text(v)
                Dim neg = s.StartsWith("-")
                s = s.TrimStart("-"c)
                Dim p = s.IndexOf("."c)
                Dim ip = If(p < 0, s, s.Substring(0, p)), fp = If(p < 0, "", s.Substring(p + 1))
                fp = If(fp.Length >= scale, fp.Substring(0, scale), fp.PadRight(scale, "0"c))
                Dim bi = BigInteger.Parse("0" & ip & fp)
                Dim mag = bi.ToByteArray()
                Dim buf(15) As Byte
                Array.Copy(mag, buf, Math.Min(16, mag.Length))
                B(17) : B(If(neg AndAlso Not bi.IsZero, 0, 1)) : Bytes(buf)
            Case "dt"
                Dim d = DirectCast(v, DateTime)
                Dim days = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks > 25919999 Then ticks = 25919999
                B(8) : I32(days) : I32(CInt(ticks))
            Case "bin"
                If isNull Then
                    If isMax Then I64(-1) Else U16(&HFFFF)
                    Return
                End If
                Plp(DirectCast(v, Byte()), isMax)
            Case Else
                If isNull Then
                    If isMax Then I64(-1) Else U16(&HFFFF)
                    Return
                End If
                Dim s = If(TypeOf v Is TimeSpan, DirectCast(v, TimeSpan).ToString("c"), Text(v))
                Plp(Encoding.Unicode.GetBytes(s), isMax)
        End Select
    End Sub

    Private Sub Plp(a As Byte(), isMax As Boolean)
        If Not isMax Then U16(a.Length) : Bytes(a) : Return
        I64(a.Length)
        If a.Length > 0 Then I32(a.Length) : Bytes(a)
        I32(0)
    End Sub
End Class

Public Class Session
    Private ReadOnly Cli As TcpClient
    Private ReadOnly Ns As NetworkStream
    Private PacketSize As Integer = 4096
    Private Run As Runner
    Private Shared NextSpid As Integer = 50
    Private ReadOnly Spid As Integer

    Public Sub New(c As TcpClient)
        Cli = c : Ns = c.GetStream()
        Spid = Threading.Interlocked.Increment(NextSpid)
    End Sub

    Private Function ReadFull(n As Integer) As Byte()
        Dim buf(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim r = Ns.Read(buf, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return buf
    End Function

    Private Function ReadMessage(ByRef type As Integer) As Byte()
        Dim ms As New MemoryStream
        Do
            Dim h = ReadFull(8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            Dim len = (CInt(h(2)) << 8) Or h(3)
            If len > 8 Then
                Dim body = ReadFull(len - 8)
                If body Is Nothing Then Return Nothing
                ms.Write(body, 0, body.Length)
            End If
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    Private Sub Send(data As Byte(), Optional type As Integer = 4)
        Dim max = PacketSize - 8
        Dim off = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = off + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = CByte(type) : pkt(1) = CByte(If(last, 1, 0))
            pkt(2) = CByte((n + 8) >> 8) : pkt(3) = CByte((n + 8) And &HFF)
            pkt(4) = CByte(Spid >> 8) : pkt(5) = CByte(Spid And &HFF) : pkt(6) = CByte(id And &HFF)
            Array.Copy(data, off, pkt, 8, n)
            Ns.Write(pkt, 0, pkt.Length)
            off += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Public Sub Serve()
        Try
            Do
                Dim type As Integer
                Dim msg = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case 18 : Prelogin()
                    Case 16 : Login(msg)
                    Case 1 : Batch(msg)
                    Case 3 : Rpc(msg)
                    Case 6
                        Dim w As New TokWriter
                        w.Done(TokWriter.TDONE, &H20, 0, 0)
                        Send(w.Ms.ToArray())
                    Case 14 : Tm(msg)
                    Case Else
                        Program.Log("unknown packet type " & type)
                        Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Program.Log("session: " & ex.ToString())
        Finally
            If Run IsNot Nothing Then Run.Dispose()
            Cli.Close()
        End Try
    End Sub

    Private Sub Prelogin()
        Dim w As New TokWriter
        ' The client's PRELOGIN payload is never read, so every client gets the same fixed option
        ' values back, whereas SQL Server shapes its reply to what the client asked for, such as
        ' encryption.
        Dim data As Byte()() = {New Byte() {11, 0, 12, &H38, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim off = data.Length * 5 + 1
        For i = 0 To data.Length - 1
            w.B(i) : w.B(off >> 8) : w.B(off And &HFF) : w.B(0) : w.B(data(i).Length)
            off += data(i).Length
        Next
        w.B(&HFF)
        For Each d In data : w.Bytes(d) : Next
        Send(w.Ms.ToArray())
    End Sub

    Private Shared Function U16At(a As Byte(), o As Integer) As Integer
        Return a(o) Or (CInt(a(o + 1)) << 8)
    End Function

    Private Sub Login(m As Byte())
        ' Only the TDS version, packet size and database name are taken from LOGIN7; user name and
        ' password are never checked, so any login succeeds once the database opens, whereas SQL
        ' Server authenticates the login.
        Dim ver = New Byte() {m(7), m(6), m(5), m(4)}
        Dim ps = BitConverter.ToInt32(m, 8)
        Dim dbName = Encoding.Unicode.GetString(m, U16At(m, 68), U16At(m, 70) * 2)
        If dbName = "" Then dbName = "master"
        Dim w As New TokWriter
        Try
            Run = New Runner(dbName)
        Catch ex As Exception
            w.Error(4060, 20, "Cannot open database """ & dbName & """ requested by the login. " & ex.Message)
            w.Done(TokWriter.TDONE, 2, 0, 0)
            Send(w.Ms.ToArray())
            Return
        End Try
        w.EnvChange(1, dbName, "master")
        w.B(&HE3) : w.U16(8) : w.B(7) : w.B(5) : w.Bytes(TokWriter.Collation) : w.B(0)
        w.EnvChange(2, "us_english", "")
        Dim newSize = If(ps >= 512 AndAlso ps <= 32767, ps, 4096)
        w.EnvChange(4, newSize.ToString(), PacketSize.ToString())
        Dim prog = "renrifen TDS stand-in"
        w.B(&HAD) : w.U16(1 + 4 + 1 + prog.Length * 2 + 4)
        w.B(1) : w.Bytes(ver) : w.BStr(prog) : w.Bytes(New Byte() {11, 0, 12, &H38})
        w.Done(TokWriter.TDONE, 0, 0, 0)
        Send(w.Ms.ToArray())
        PacketSize = newSize
    End Sub

    Private Shared Function SkipHeaders(m As Byte()) As Integer
        If m.Length >= 4 Then
            Dim total = BitConverter.ToInt32(m, 0)
            If total >= 4 AndAlso total <= m.Length AndAlso total < 1000 Then Return total
        End If
        Return 0
    End Function

    Private Sub Batch(m As Byte())
        Dim o = SkipHeaders(m)
        Dim sql = Encoding.Unicode.GetString(m, o, m.Length - o)
        Dim w As New TokWriter
        Run.Batch(sql, Nothing, w, False)
        Send(w.Ms.ToArray())
    End Sub

    Private Sub Rpc(m As Byte())
        Dim w As New TokWriter
        Try
            Dim rd As New ParamReader(m, SkipHeaders(m))
            Dim nlen = rd.U16()
            Dim proc As String
            If nlen = &HFFFF Then
                Dim id = rd.U16()
                proc = If(id = 10, "sp_executesql", "proc#" & id)
            Else
                proc = rd.Str(nlen)
            End If
            rd.U16()
            Dim ps As New List(Of KeyValuePair(Of String, Tk))
            While rd.More()
                ps.Add(rd.Param())
            End While
            ' Only sp_executesql runs, whether it is named or sent as procedure id 10, whereas SQL
            ' Server executes any stored procedure. The second parameter, the declaration list, is
            ' skipped, so declared types are ignored and OUTPUT parameters return nothing, unlike
            ' SQL Server.
            If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then Throw New SqlError(2812, "Could not find stored procedure '" & proc & "'.")
            Dim sql = ps(0).Value.Text
            Dim vals As New Dictionary(Of String, Tk)(StringComparer.OrdinalIgnoreCase)
            For i = 2 To ps.Count - 1
                vals(ps(i).Key) = ps(i).Value
            Next
            Run.Batch(sql, vals, w, True)
        Catch ex As SqlError
            w.Error(ex.Number, 16, ex.Message)
            w.Done(TokWriter.DONEPROC, 2, 0, 0)
        End Try
        Send(w.Ms.ToArray())
    End Sub

    ' Transaction manager requests (BeginTransaction / Commit / Rollback).
    Private Sub Tm(m As Byte())
        Dim o = SkipHeaders(m)
        Dim req = U16At(m, o)
        Dim w As New TokWriter
        ' The transaction descriptor is the session's SPID, so it is the same for every
        ' transaction on one connection, whereas SQL Server hands out a distinct descriptor per
        ' transaction.
        Dim desc = BitConverter.GetBytes(CLng(Spid))
        Try
            ' Only request types 5, 7 and 8 run SQL; any other request still gets a successful
            ' DONE with nothing done. Data after the request type, such as the isolation level or
            ' transaction name, is never read, unlike SQL Server.
            Select Case req
                Case 5
                    Run.Plain("START TRANSACTION")
                    w.B(&HE3) : w.U16(1 + 1 + 8 + 1) : w.B(8) : w.B(8) : w.Bytes(desc) : w.B(0)
                Case 7, 8
                    Run.Plain(If(req = 7, "COMMIT", "ROLLBACK"))
                    w.B(&HE3) : w.U16(1 + 1 + 1 + 8) : w.B(If(req = 7, 9, 10)) : w.B(0) : w.B(8) : w.Bytes(desc)
            End Select
            w.Done(TokWriter.TDONE, 0, 0, 0)
        Catch ex As Exception
            w.Error(50000, 16, ex.Message)
            w.Done(TokWriter.TDONE, 2, 0, 0)
        End Try
        Send(w.Ms.ToArray())
    End Sub
End Class

' Reads RPC parameters; each value becomes a literal token for the statement text.
Public Class ParamReader
    Private ReadOnly A As Byte()
    Private P As Integer
    Public Sub New(a As Byte(), p As Integer)
        Me.A = a : Me.P = p
    End Sub
    Public Function More() As Boolean
        Return P < A.Length AndAlso A(P) <> &HFF AndAlso A(P) <> &H80
    End Function
    Public Function B() As Integer
        P += 1 : Return A(P - 1)
    End Function
    Public Function U16() As Integer
        P += 2 : Return A(P - 2) Or (CInt(A(P - 1)) << 8)
    End Function
    Public Function I32() As Integer
        P += 4 : Return BitConverter.ToInt32(A, P - 4)
    End Function
    Public Function Raw(n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(A, P, r, 0, n) : P += n
        Return r
    End Function
    Public Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Raw(chars * 2))
    End Function

    Private Function PlpBytes() As Byte()
        Dim total = BitConverter.ToUInt64(A, P) : P += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(A, P, n) : P += n
        Loop
        Return ms.ToArray()
    End Function

    Public Function Param() As KeyValuePair(Of String, Tk)
        Dim name = Str(B())
        B() ' status
        Dim type = B()
        Dim v As Tk
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24, &H30, &H34, &H38, &H7F, &H32, &H3B, &H3E, &H3D, &H3A, &H3C, &H7A
                Dim fixedLen = FixedSize(type)
                If fixedLen = 0 Then B()
                Dim n = If(fixedLen > 0, fixedLen, B())
                v = If(n = 0, Nul(), Fixed(type, Raw(n)))
            Case &H6A, &H6C
                B() : B() : Dim sc = B()
                Dim n = B()
                If n = 0 Then
                    v = Nul()
                Else
                    Dim sign = B()
                    Dim mag = Raw(n - 1)
                    Dim bi As New BigInteger(mag.Concat({CByte(0)}).ToArray())
                    Dim s = bi.ToString().PadLeft(sc + 1, "0"c)
                    If sc > 0 Then s = s.Insert(s.Length - sc, ".")
                    v = New Tk(K.N, If(sign = 0, "-", "") & s)
                End If
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim max = U16()
                Dim chars = type <> &HA5 AndAlso type <> &HAD
                If chars Then Raw(5)
                Dim bytes As Byte()
                If max = &HFFFF Then
                    bytes = PlpBytes()
                Else
                    Dim n = U16()
                    bytes = If(n = &HFFFF, Nothing, Raw(n))
                End If
                v = Lit(type, bytes)
            Case &H23, &H63, &H22
                I32()
                If type <> &H22 Then Raw(5)
                Dim n = I32()
                v = Lit(If(type = &H63, &HE7, If(type = &H23, &HA7, &HA5)), If(n = -1, Nothing, Raw(n)))
            Case &H28
                Dim n = B()
                v = If(n = 0, Nul(), DateLit(New DateTime(1, 1, 1).AddDays(Day3(Raw(3)))))
            Case Else
                ' Types not listed above, such as time, datetime2, datetimeoffset, sql_variant and
                ' table-valued parameters, are rejected with error 8016, whereas SQL Server
                ' accepts them.
                Throw New SqlError(8016, "Parameter type 0x" & type.ToString("X2") & " is not supported here.")
        End Select
        Return New KeyValuePair(Of String, Tk)(name, v)
    End Function

    Private Shared Function FixedSize(t As Integer) As Integer
        Select Case t
            Case &H30, &H32 : Return 1
            Case &H34 : Return 2
            Case &H38, &H3B, &H3A, &H7A : Return 4
            Case &H7F, &H3E, &H3D, &H3C : Return 8
        End Select
        Return 0
    End Function

    Private Shared Function Day3(r As Byte()) As Integer
        Return r(0) Or (CInt(r(1)) << 8) Or (CInt(r(2)) << 16)
    End Function
    Private Shared Function Nul() As Tk
        Return New Tk(K.X, "NULL")
    End Function
    Private Shared Function DateLit(d As DateTime) As Tk
        Return New Tk(K.S, d.ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture), True)
    End Function

    Private Shared Function Fixed(type As Integer, r As Byte()) As Tk
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Select Case type
            Case &H6D, &H3B, &H3E
                Return New Tk(K.N, If(r.Length = 4, CDbl(BitConverter.ToSingle(r, 0)), BitConverter.ToDouble(r, 0)).ToString("R", inv))
            Case &H6E, &H3C, &H7A
                Dim v As Long = If(r.Length = 4, BitConverter.ToInt32(r, 0), (CLng(BitConverter.ToInt32(r, 0)) << 32) Or BitConverter.ToUInt32(r, 4))
                Return New Tk(K.N, (v / 10000D).ToString(inv))
            Case &H6F, &H3D, &H3A
                If r.Length = 4 Then Return DateLit(New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(r, 0)).AddMinutes(BitConverter.ToUInt16(r, 2)))
                Return DateLit(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(r, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(r, 4) / 0.3)))
            Case &H24
                Return New Tk(K.S, New Guid(r).ToString(), True)
            Case &H68, &H32
                Return New Tk(K.N, If(r(0) <> 0, "1", "0"))
        End Select
        Dim n As Long
        Select Case r.Length
            Case 1 : n = r(0)
            Case 2 : n = BitConverter.ToInt16(r, 0)
            Case 4 : n = BitConverter.ToInt32(r, 0)
            Case Else : n = BitConverter.ToInt64(r, 0)
        End Select
        Return New Tk(K.N, n.ToString(inv))
    End Function

    Private Shared Function Lit(type As Integer, bytes As Byte()) As Tk
        If bytes Is Nothing Then Return Nul()
        Select Case type
            Case &HA5, &HAD
                Return New Tk(K.X, If(bytes.Length = 0, "''", "X'" & Convert.ToHexString(bytes) & "'"))
            Case &HA7, &HAF
                ' char and varchar values are decoded as Latin-1 whatever the collation bytes
                ' skipped earlier say, whereas SQL Server uses the code page of the parameter's
                ' collation.
                Return New Tk(K.S, Encoding.Latin1.GetString(bytes), True)
        End Select
        Return New Tk(K.S, Encoding.Unicode.GetString(bytes), True)
    End Function
End Class
