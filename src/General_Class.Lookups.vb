Imports System.Data.SqlClient
Imports System.IO
Partial Module General_Class
    ' Column 0 of row 0 of a scalar query; 0 where there is no row or a NULL. A failing query is
    ' logged and thrown to the caller.
    Public Function SingleInteger(ByVal Qry As String, ByVal Flag As Boolean) As Integer
        Dim Value As Object = SingleValue(Qry)
        If Value Is Nothing Then Return 0
        If TypeOf Value Is Boolean Then Return IIf(Value, 1, 0)
        Return CInt(Val(Value.ToString))
    End Function
    Public Function SingleString(ByVal Qry As String) As String
        Dim Value As Object = SingleValue(Qry)
        If Value Is Nothing Then Return ""
        Return Value.ToString
    End Function
    Public Function SingleDecimal(ByVal Qry As String) As Decimal
        Dim Value As Object = SingleValue(Qry)
        If Value Is Nothing Then Return 0
        Return CDec(Val(Value.ToString))
    End Function
    Private Function SingleValue(ByVal Qry As String) As Object
        Try
            ConOpen()
            Using Cmd As New SqlCommand(Qry, Con)
                Dim Value As Object = Cmd.ExecuteScalar()
                If Value Is Nothing OrElse IsDBNull(Value) Then Return Nothing
                Return Value
            End Using
        Catch ex As Exception
            ConClosed()
            Error_Update(ex.Message & Qry)
            Throw
        End Try
    End Function
    ' The retry of a query that timed out, with a longer timeout.
    Public Function Get_Datatable_Timeout(ByVal Qry As String) As DataTable
        Try
            ConOpen()
            Using COM As SqlDataAdapter = New SqlDataAdapter(Qry, Con)
                COM.SelectCommand.CommandTimeout = 150
                Dt = New DataTable
                COM.Fill(Dt)
            End Using
            Return Dt
        Catch ex As Exception
            ConClosed()
            Error_Update(ex.Message & Qry)
            Return Nothing
        End Try
    End Function
    ' The bytes of an image column as an Image.
    Public Function Get_Image(ByVal Data As Object) As Image
        Return Image.FromStream(New MemoryStream(CType(Data, Byte())))
    End Function
    ' Stores a file's bytes into Column of the rows of Table that Condition selects.
    Public Sub WriteImage(ByVal Path As String, ByVal Column As String, ByVal Condition As String, ByVal Table As String, ByVal Document As Boolean, ByVal MaxBytes As Integer)
        Dim Bytes As Byte() = File.ReadAllBytes(Path)
        If Bytes.Length > MaxBytes Then
            MsgBox(IO.Path.GetFileName(Path) & " is larger than " & MaxBytes \ 1024 & " KB")
            Exit Sub
        End If
        Dim HT As New Hashtable
        HT("@Data") = Bytes
        Cmd_ExecuteParameter("Update " & Table & " Set " & Column & "=@Data Where " & Condition, HT)
    End Sub
    ' The next voucher number of a series: Prefix, the number after the highest one in Table
    ' (padded to Length digits), Suffix.
    Public Function InvoiceID(ByVal Series As String, ByVal Table As String, ByVal Prefix As String, ByVal Suffix As String, ByVal Length As Integer, ByVal Condition As String) As String
        Dim Number As Integer = SingleInteger("Select IsNull(Max(dbo.removechar(VNo)),0)+1 From " & Table & IIf(Condition = "", "", " Where " & Condition), False)
        Return Prefix & Number.ToString.PadLeft(Length, "0"c) & Suffix
    End Function
End Module
