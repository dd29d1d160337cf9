' Shared helpers for a Windows Forms application: one module-level SQL Server connection reused by
' ConOpen, Con_Open, ConClosed and Cmd_Execute; machine-identity values hashed with MD5 and
' compared with a file in the startup folder; a record-count trial limit; a parameterised MySQL
' insert; small string utilities and an error log. The print methods look up layout IDs for a bill
' name in CUI_Page_Settings or GUI_Page_Settings, read each layout's copy count and print type,
' and pass the voucher number to CUI_Voucher or GUI_Voucher. Most failures are caught and turned
' into empty strings, False or defaults.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Partial Module General_Class
    ''' <summary>
    ''' The one connection shared by ConOpen, Con_Open, ConClosed and Cmd_Execute; callers of
    ''' Con_Open receive this same object, not a copy.
    ''' </summary>
    Dim Con As SqlConnection
    Dim Cmd As SqlCommand
    Dim Dr As SqlDataReader
    Dim Da As SqlDataAdapter
    ''' <summary>
    ''' Module-level table that Set_Print_GUIReportInfo overwrites on each call.
    ''' </summary>
    Dim Dt As DataTable
    Dim da1 As SqlDataAdapter
    Dim cmd1 As SqlCommand
    ''' <summary>
    ''' Opens the shared connection from the ConnectionString setting and also copies that string to
    ''' MAINFORM.M_Constr.
    ''' </summary>
    Public Sub ConOpen()

        Try
            ' A connection that is already open is kept as is. If reading State throws, for
            ' example while the field is still unassigned, control goes to the catch path.
            If Con.State = ConnectionState.Closed Then
                Con = New SqlConnection
                Con.ConnectionString = My.Settings.ConnectionString
                MAINFORM.M_Constr = My.Settings.ConnectionString
                Con.Open()
            End If
        Catch ex As Exception
            Try
                ' The catch path builds and opens a new connection but does not set
                ' MAINFORM.M_Constr; a second failure is ignored, leaving Con as it is.
                Con = New SqlConnection
                Con.ConnectionString = My.Settings.ConnectionString
                Con.Open()
            Catch ex1 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Same open logic as ConOpen without touching MAINFORM, returning the shared connection so
    ''' callers can attach their own commands.
    ''' </summary>
    Public Function Con_Open() As SqlConnection
        Try
            If Con.State = ConnectionState.Closed Then
                Con = New SqlConnection
                Con.ConnectionString = My.Settings.ConnectionString
                Con.Open()
            End If
        Catch ex As Exception
            Try
                Con = New SqlConnection
                Con.ConnectionString = My.Settings.ConnectionString
                Con.Open()
            Catch ex1 As Exception
            End Try
        End Try
        Return Con
    End Function

    ''' <summary>
    ''' Closes the shared connection only when it is open; any error, including an unset field, is
    ''' ignored.
    ''' </summary>
    Public Sub ConClosed()
        Try
            If Con.State = ConnectionState.Open Then
                Con.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resolves the local host name and returns the first address the resolver lists, which may be
    ''' IPv4 or IPv6; on any error it returns an empty string.
    ''' </summary>
    Public Function Sys_IPAddress() As String
        Try
            Dim host As String
            host = System.Net.Dns.GetHostName()
            Dim IP As String = System.Net.Dns.GetHostByName(host).AddressList(0).ToString()
            Return IP
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Function Sys_HostName() As String
        Try
            Dim host As String
            host = System.Net.Dns.GetHostName()
            Return host
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Reads the volume serial number of the drive holding the application folder through the
    ''' late-bound Scripting.FileSystemObject COM object.
    ''' </summary>
    Public Function Sys_HardDriveNo() As String
        Try
            Dim Sno As Long
            Dim objfso = CreateObject("Scripting.FileSystemObject")
            Dim Serial = objfso.GETdRIVE(objfso.GetDriveNAME(AppDomain.CurrentDomain.BaseDirectory))
            With Serial
                If .isReady = True Then
                    Sno = .SerialNumber
                Else
                    ' A drive that is not ready gives -1, which the String return type turns into
                    ' "-1"; an exception gives an empty string instead.
                    Sno = -1
                End If
            End With
            objfso = Nothing
            Serial = Nothing
            Return Sno
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Function Sys_OSName() As String
        Try
            Return (My.Computer.Info.OSFullName)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' If reading the name throws, the function ends without a Return, so it yields Nothing, which
    ''' concatenates as empty text in Sys_Security.
    ''' </summary>
    Public Function Sys_ComputerName() As String

        Try
            Return (My.Computer.Name)
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Builds a machine fingerprint from host name, drive serial, computer name and OS name, then
    ''' MD5-hashes its ASCII bytes. Non-ASCII characters in these values map to "?" before hashing.
    ''' </summary>
    Public Function Sys_Security() As String
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim data As String = Sys_HostName() + Sys_HardDriveNo() + Sys_ComputerName() + Sys_OSName()
        Dim result As Byte()
        result = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(data))
        Dim sBuilder As New System.Text.StringBuilder()
        Dim value As Byte
        For Each value In result

            ' "x2" writes each of the 16 hash bytes as two lowercase hex digits, so the result is
            ' always 32 characters; a byte of 10 becomes "0a".
            sBuilder.Append(value.ToString("x2"))

        Next value

        Return (sBuilder.ToString)
    End Function
    ''' <summary>
    ''' Same MD5-to-lowercase-hex conversion as Sys_Security, applied to an arbitrary string.
    ''' </summary>
    Public Function Get_Security(ByVal str As String) As String
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim data As String = str
        Dim result As Byte()
        result = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(data))
        Dim sBuilder As New System.Text.StringBuilder()
        Dim value As Byte
        For Each value In result

            sBuilder.Append(value.ToString("x2"))

        Next value

        Return (sBuilder.ToString)
    End Function
    ''' <summary>
    ''' Returns True only when the first line of the file in the startup folder equals the MD5 of
    ''' the Sys_Security result, which is a hash of a hash. A missing file, an empty file or a
    ''' mismatch gives False.
    ''' </summary>
    Public Function CheckSecurity() As Boolean
        Try
            Dim Machineinfo As String
            Dim Sr As StreamReader = New StreamReader(Application.StartupPath & "\mscorsql.dll")
            Machineinfo = Sr.ReadLine
            Dim m As String = Sys_Security()
            Dim str As String = Get_Security(m)
            ' A match returns from here, before Sr.Close runs.
            If Machineinfo = str Then
                Return True
            End If
            Sr.Close()
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Overwrites the startup-folder file with the given text as a single line. Errors are ignored,
    ''' and both the success and failure paths return False.
    ''' </summary>
    Public Function WriteSecurity(ByVal Sec As String) As Boolean
        Try
            Dim SW As StreamWriter = New StreamWriter(Application.StartupPath & "\mscorsql.dll")
            SW.WriteLine(Sec)
            SW.Close()
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Returns False once the largest ID in any of the five header tables reaches 500, or once the
    ''' largest Hotelbooking_body ID reaches 500; otherwise returns True. For example, a
    ''' Sales_Header maximum of 500 gives False even if every other table is empty.
    ''' </summary>
    Public Function Find_TrialExpired() As Boolean
        Dim RecordLimit As Boolean = False
        RecordLimit = SingleInteger("Select Max(Data) from (SELECT MAX(ID) as Data FROM Sales_Header Union All SELECT MAX(ID) as Data FROM Salesorder_Header Union All SELECT MAX(ID) as Data FROM Salesperforma_Header  Union All SELECT MAX(ID) as Data FROM Internalconsumption_Header   UNION ALL SELECT MAX(ID) FROM Cash_Header ) AS T", False) >= 500
        If RecordLimit = True Then Return False
        ' Only the Hotelbooking_body query is guarded, so an error there leaves the result True,
        ' while an error in the first query propagates to the caller.
        Try
            RecordLimit = SingleInteger(" SELECT MAX(ID) FROM Hotelbooking_body ", False) >= 500
            If RecordLimit = True Then Return False
        Catch ex As Exception
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Runs one parameterised statement against the MySQL connection string setting. Parameter
    ''' names and values are paired by index, so al_values needs at least as many entries as
    ''' al_field.
    ''' </summary>
    Public Function Insert_MYSQL(ByVal Qry As String, ByVal al_field As ArrayList, ByVal al_values As ArrayList) As Boolean
        Dim connetionString As String
        Dim cnn As MySql.Data.MySqlClient.MySqlConnection
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        connetionString = My.Settings.MySQLConnectionString
        cnn = New MySql.Data.MySqlClient.MySqlConnection(connetionString)

        Try

            cmd = New MySql.Data.MySqlClient.MySqlCommand()
            With cmd
                .CommandText = Qry
                .Connection = cnn
                .CommandType = CommandType.Text
                For i As Integer = 0 To al_field.Count - 1
                    .Parameters.AddWithValue(al_field(i), al_values(i))
                Next

            End With

            Try
                cnn.Open()
                cmd.ExecuteNonQuery()
                Return True
            Catch myerror As MySql.Data.MySqlClient.MySqlException
                MsgBox(myerror.Message)
                Return False
            Finally
                cnn.Close()
            End Try

        Finally
            If Not cmd Is Nothing Then cmd.Dispose()
            If Not cnn Is Nothing Then cnn.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Executes a non-query on the shared connection. On success the connection stays open for
    ''' later calls.
    ''' </summary>
    Public Function Cmd_Execute(ByVal Qry As String) As Boolean
        Try
            ConOpen()
            ' This Using declares its own Cmd, which shadows the module field, and disposes it
            ' when the block ends.
            Using Cmd As New SqlCommand(Qry, Con)
                Cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ConClosed()
            ' On failure the connection is closed and the message is logged with the query text
            ' appended directly after it.
            Error_Update(ex.Message & Qry)
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Maps the logical names Printer1 to Printer5 to printer names stored in settings; any other
    ''' name is returned unchanged, so a real printer name can be passed straight through.
    ''' </summary>
    Public Function Get_Printer(ByVal Printer As String) As String
        Dim PrinterName As String = Printer
        Get_Printer = ""
        Select Case PrinterName
            Case "Printer1"
                Get_Printer = My.Settings.PRINTER1
            Case "Printer2"
                Get_Printer = My.Settings.PRINTER2
            Case "Printer3"
                Get_Printer = My.Settings.PRINTER3
            Case "Printer4"
                Get_Printer = My.Settings.PRINTER4
            Case "Printer5"
                Get_Printer = My.Settings.PRINTER5
            Case Else
                Get_Printer = PrinterName
        End Select
    End Function
    ''' <summary>
    ''' Replaces each digit with a letter (0 to O, 1 to A, through 9 to I), so "2019" becomes
    ''' "BOAI". The replacements produce only letters, so their order cannot chain. Nothing and
    ''' DBNull give an empty string.
    ''' </summary>
    Public Function Get_Code(ByVal Str As Object) As String


        If Str Is Nothing Then
            Return ""
        End If
        If IsDBNull(Str) Then
            Return ""
        Else
            Return Str.ToString.Replace("0", "O").Replace("1", "A").Replace("2", "B").Replace("3", "C").Replace("4", "D").Replace("5", "E").Replace("6", "F").Replace("7", "G").Replace("8", "H").Replace("9", "I")
        End If


    End Function
    ''' <summary>
    ''' Appends one line to errorfile.txt in the startup folder: the current date and time in the
    ''' machine's format, followed by the text with no separator. Write errors are ignored.
    ''' </summary>
    Public Sub Error_Update(ByVal str As String)
        Try
            Dim SW As StreamWriter = New StreamWriter(Application.StartupPath & "\errorfile.txt", True)
            SW.Write(Now & str & vbNewLine)
            SW.Close()
        Catch ex As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Keeps only digits and ASCII letters (codes 65 to 90 and 97 to 122), so "AB-12 c" becomes
    ''' "AB12c". A Nothing input throws inside the Try, and the function returns an empty string.
    ''' </summary>
    Public Function Set_removechar(ByVal str As String) As String
        Dim strResult As String = ""
        Try


            For i As Integer = 0 To str.Length - 1
                If IsNumeric(str.Chars(i)) Or (Asc(str.Chars(i)) >= 65 And Asc(str.Chars(i)) <= 90) Or (Asc(str.Chars(i)) >= 97 And Asc(str.Chars(i)) <= 122) Then
                    strResult = strResult & str.Chars(i)
                End If
            Next

        Catch ex As Exception
        Finally
        End Try
        Return strResult
    End Function
    ''' <summary>
    ''' Finds the gUI_Page_Settings layout whose BillName matches and prints the voucher once
    ''' through GUI_Voucher with type "PRINT". Both the success and error paths return an empty
    ''' string.
    ''' </summary>
    Public Function Set_BillPrintInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal reprint As Boolean = False) As String
        Try
            Dim VID As Integer
            Dim OBJGVOU As GUI_Voucher
            OBJGVOU = New GUI_Voucher
            VID = SingleInteger("SELECT ID FROM gUI_Page_Settings " & _
                                " where  BillName='" & Replace(BillName, "'", "''") & "'", False)
            OBJGVOU.PRINT(VNo, VID, "PRINT")
            OBJGVOU.Close()
            OBJGVOU = Nothing
            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Prints the voucher on every default layout for the bill, CUI layouts first and then GUI
    ''' layouts, each repeated for the layout's copy count with its stored print type.
    ''' </summary>
    Public Function Set_PrintInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal reprint As Boolean = False) As String
        Dim VINFO As Integer
        Dim DTVOUID As New DataTable
        VINFO = 1
        Dim printtype As String = "print"
        DTVOUID = Get_Datatable("SELECT ID FROM CUI_Page_Settings " & _
                               " where SetDefault =1 And BillFor='" & Replace(BillName, "'", "''") & "'")
        For i As Integer = 0 To DTVOUID.Rows.Count - 1
            Try
                ' If this query throws, VINFO keeps the value from the previous layout, or 1 for
                ' the first layout.
                VINFO = SingleInteger("select isnull(copy,0) from CUI_Page_Settings Where ID='" & DTVOUID.Rows(i).Item(0) & "'", False)
            Catch ex As Exception
            End Try
            ' A copy count of 0, or any reprint, is forced to one copy; for example, copy 3 prints
            ' three times, but prints once when reprint is True.
            If VINFO = 0 Or reprint = True Then
                VINFO = 1
            End If
            Try
                printtype = SingleString("select isnull(printtype,'print') from CUI_Page_Settings Where ID='" & DTVOUID.Rows(i).Item(0) & "'")
            Catch ex As Exception
                printtype = "print"
            End Try
            ' A NULL print type is already turned into 'print' by isnull, and this check covers an
            ' empty stored value.
            If printtype = "" Then
                printtype = "print"

            End If
            For i1 As Integer = 1 To VINFO
                Dim OBJCVOU As CUI_Voucher
                OBJCVOU = New CUI_Voucher
                OBJCVOU.PRINT(VNo, DTVOUID.Rows(i).Item(0), printtype, "DEFAULT")
                OBJCVOU.Close()
                OBJCVOU = Nothing
            Next
        Next
        DTVOUID = Get_Datatable("SELECT ID FROM GUI_Page_Settings " & _
                              " where SetDefault =1 And BillFor='" & Replace(BillName, "'", "''") & "'")
        For i As Integer = 0 To DTVOUID.Rows.Count - 1
            Try
                ' VINFO carries over from the CUI loop, so a failing query here reuses the last
                ' CUI copy count.
                VINFO = SingleInteger("select isnull(copy,0) from GUI_Page_Settings Where ID='" & DTVOUID.Rows(i).Item(0) & "'", False)
            Catch ex As Exception
            End Try

            Try
                printtype = SingleString("select isnull(printtype,'print') from GUI_Page_Settings Where ID='" & DTVOUID.Rows(i).Item(0) & "'")
            Catch ex As Exception
                printtype = "print"
            End Try
            If printtype = "" Then
                printtype = "print"

            End If
            If VINFO = 0 Or reprint = True Then
                VINFO = 1
            End If
            For i1 As Integer = 1 To VINFO
                Dim OBJGVOU As GUI_Voucher
                OBJGVOU = New GUI_Voucher
                OBJGVOU.PRINT(VNo, DTVOUID.Rows(i).Item(0), printtype)
                OBJGVOU.Close()
                OBJGVOU = Nothing
            Next
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Only the first matching CUI layout is printed, because the loop returns that layout's
    ''' ReportInfo on its first pass. When no layout matches, it returns an empty string.
    ''' </summary>
    Public Function Set_Print_CUIReportInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal ReportGen As Boolean = False) As String

        Dim DTVOUID As New DataTable
        Dim OBJCVOU As CUI_Voucher
        Dim Info As String = ""
        DTVOUID = Get_Datatable("SELECT ID FROM CUI_Page_Settings " & _
                          " where  BillName='" & Replace(BillName, "'", "''") & "'")

        For i As Integer = 0 To DTVOUID.Rows.Count - 1
            OBJCVOU = New CUI_Voucher
            OBJCVOU.ReportGen = ReportGen
            OBJCVOU.PRINT(VNo, DTVOUID.Rows(i).Item(0), "PRINT", "DEFAULT")
            Info = OBJCVOU.ReportInfo
            OBJCVOU.Close()
            OBJCVOU = Nothing
            Return Info
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Runs every GUI layout with a matching BillName in "previewonmastertab" mode, passing RTAG
    ''' and RNAME as the report ID and name; it always returns an empty string.
    ''' </summary>
    Public Function Set_Print_GUIReportInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal ReportGen As Boolean = False, Optional ByVal RTAG As String = "", Optional ByVal RNAME As String = "") As String

        Dt = Get_Datatable("SELECT ID FROM GUI_Page_Settings " & _
                          " where BillName='" & Replace(BillName, "'", "''") & "'")

        For i As Integer = 0 To Dt.Rows.Count - 1
            Dim OBJGVOU As GUI_Voucher
            OBJGVOU = New GUI_Voucher
            OBJGVOU.ReportID = RTAG
            OBJGVOU.ReportName = RNAME
            OBJGVOU.PRINT(VNo, Dt.Rows(i).Item(0), "previewonmastertab")
            OBJGVOU.Close()
            OBJGVOU = Nothing
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Shows a picker listing the active CUI and GUI layouts for the bill and prints the chosen one
    ''' for its copy count. It returns True only when the dialog closes with OK.
    ''' </summary>
    Public Function Set_Print_Dialog_Info(ByVal BillName As String, ByVal VNo As String) As Boolean
        Dim Ok As Boolean
        Dim VINFO As Integer
        Dim ListAccounts As New MASTER_ACCOUNT_TYPES
        VINFO = 1
        Dim printtype As String = "print"
        With ListAccounts
            .TITLELabel.Text = "PRINT"
            ' The dialog receives its list query through the label's Tag; the 'CUI_' or 'GUI_'
            ' prefix on TYPE tells the two tables apart in one list.
            .TITLELabel.Tag = "SELECT ID,'CUI_'+BillName AS TYPE,SetDefault FROM CUI_Page_Settings " & _
                " where BillFor='" & Replace(BillName, "'", "''") & "' and Status=1" & _
                " UNION ALL" & _
                " SELECT ID,'GUI_'+BillName,SetDefault FROM GUI_Page_Settings " & _
                " where  BillFor='" & Replace(BillName, "'", "''") & "' " & _
                " and Status=1"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Ok = True
                ' The dialog reports the chosen table through AccessibleDescription and the chosen
                ' layout ID through LAccountID.Text; any value other than "CUI" is treated as a
                ' GUI layout.
                If .CAccountType.AccessibleDescription = "CUI" Then
                    Try
                        VINFO = SingleInteger("select isnull(copy,0) from CUI_Page_Settings Where ID='" & Replace(.LAccountID.Text, "'", "''") & "'", False)
                    Catch ex As Exception
                    End Try
                    Try
                        printtype = SingleString("select isnull(printtype,'print') from CUI_Page_Settings Where ID='" & Replace(.LAccountID.Text, "'", "''") & "'")
                    Catch ex As Exception
                        printtype = "print"
                    End Try
                    If printtype = "" Then
                        printtype = "print"

                    End If
                    ' Unlike Set_PrintInfo, there is no reprint override here, so a nonzero copy
                    ' count always prints that many copies.
                    If VINFO = 0 Then
                        VINFO = 1
                    End If
                    For i1 As Integer = 1 To VINFO
                        Dim OBJCVOU As CUI_Voucher
                        OBJCVOU = New CUI_Voucher
                        OBJCVOU.PRINT(VNo, .LAccountID.Text, printtype, "DEFAULT")
                        OBJCVOU.Close()
                        OBJCVOU = Nothing
                    Next

                Else
                    Try
                        VINFO = SingleInteger("select isnull(copy,0) from GUI_Page_Settings Where ID='" & Replace(.LAccountID.Text, "'", "''") & "'", False)
                    Catch ex As Exception
                    End Try
                    Try
                        printtype = SingleString("select isnull(printtype,'print') from GUI_Page_Settings Where ID='" & Replace(.LAccountID.Text, "'", "''") & "'")
                    Catch ex As Exception
                        printtype = "print"
                    End Try
                    If printtype = "" Then
                        printtype = "print"

                    End If
                    If VINFO = 0 Then
                        VINFO = 1
                    End If
                    For i1 As Integer = 1 To VINFO
                        Dim OBJGVOU As GUI_Voucher
                        OBJGVOU = New GUI_Voucher
                        OBJGVOU.PRINT(VNo, .LAccountID.Text, printtype)
                        OBJGVOU.Close()
                        OBJGVOU = Nothing
                    Next
                End If
            End If
        End With
        Return Ok
    End Function
End Module
