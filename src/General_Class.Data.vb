Imports System.Data.SqlClient
Partial Module General_Class
    ''' <summary>
    ''' Prints a range of sales vouchers with a layout the user picks. It returns True after
    ''' printing and False when no voucher matches. It also returns False when a dialog is cancelled
    ''' or TYPE is not SALES, because the function then ends without a Return.
    ''' </summary>
    Public Function Set_Print_Dialog_Multiprint_Info(ByVal BillName As String, ByVal TYPE As String) As Boolean
        Dim v = New MASTER_ACCOUNT_TYPES
        v.TITLELabel.Text = "PRINT"
        ' This query fills the picker; the CUI_ or GUI_ prefix tells the two layout tables apart,
        ' and apostrophes in BillName are doubled to keep the literal intact.
        v.TITLELabel.Tag = "SELECT ID,'CUI_'+BillName AS TYPE FROM CUI_Page_Settings  where BillFor='" & BillName.Replace("'", "''") & "' and Status=1 UNION ALL SELECT ID,'GUI_'+BillName FROM GUI_Page_Settings  where  BillFor='" & BillName.Replace("'", "''") & "'  and Status=1"
        If v.ShowDialog = Windows.Forms.DialogResult.OK Then
            If v.CAccountType.AccessibleDescription = "CUI" Then
                Dim m As New CUI_Voucher
                If TYPE = "SALES" Then
                    Dim Dt = New DataTable
                    Dim f As New MULTIPRINT
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' This picks vouchers that start with the prefix and whose dbo.removechar
                        ' value lies in the range, both ends included, in that value's order. For
                        ' example, prefix S with From 10 and To 12 takes the S vouchers valued 10
                        ' to 12. Val turns a non-numeric bound into 0.
                        Dt = Get_Datatable("Select VNo From Sales_Header where VNo Like '" & f.PVNo.Text.Replace("'", "''") & "%' and dbo.removechar(VNo) between " & Val(f.PFrom.Text) & " and " & Val(f.PTo.Text) & "  ORDER BY dbo.removechar(VNo)")
                        If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                            MsgBox("Invalid details") : Return False
                        End If
                        ' One form instance prints every voucher in turn, straight to the printer.
                        ' A voucher that fails is skipped and the rest still print.
                        For x = 0 To Dt.Rows.Count - 1
                            Try
                                m.PRINT(Dt.Rows(x)(0), v.LAccountID.Text, "PRINT", "DEFAULT")
                            Catch ex As Exception

                            End Try
                        Next
                        m.Close()
                        Return True
                    End If
                End If
            Else
                Dim m As New GUI_Voucher
                If TYPE = "SALES" Then
                    Dim Dt = New DataTable
                    Dim f As New MULTIPRINT
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dt = Get_Datatable("Select VNo From Sales_Header where VNo Like '" & f.PVNo.Text.Replace("'", "''") & "%' and dbo.removechar(VNo) between " & Val(f.PFrom.Text) & " and " & Val(f.PTo.Text) & "  ORDER BY dbo.removechar(VNo)")
                        If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                            MsgBox("Invalid details") : Return False
                        End If
                        For x = 0 To Dt.Rows.Count - 1
                            Try
                                m.PRINT(Dt.Rows(x)(0), v.LAccountID.Text, "PRINT")
                            Catch ex As Exception

                            End Try

                        Next
                        m.Close()
                        Return True
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs a statement on the shared connection with a 150-second timeout; a failure closes the
    ''' connection and returns False without logging.
    ''' </summary>
    Public Function Cmd_Execute_II(ByVal Qry As String) As Boolean
        Try
            ConOpen()
            Using Cmd As New SqlCommand(Qry, Con)
                Cmd.CommandTimeout = 150
                Cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ConClosed()
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Evaluates str as a SELECT expression, so "2*3.5" gives 7; a NULL result and any error both
    ''' give 0.
    ''' </summary>
    Public Function SingleWeightscale(ByVal str As String) As Double
        Try
            Dim Lod As Double
            Dim dum As Object = SingleDecimal("Select " & str)
            Lod = Convert.ToDouble(dum)
            Return Lod
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Saves each column of PGrid under GridName in GridAdjustment, one row per column name.
    ''' </summary>
    Public Sub Grid_Template_Update(ByVal PGrid As DataGridView, ByVal GridName As String)
        Dim F, x As Integer
        Dim Res As Boolean = True
        For x = 0 To PGrid.ColumnCount - 1
            ' And does not short-circuit, so later columns are still written after one fails, and
            ' Res stays False from then on.
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(x).Name.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'", False) = 0 Then
                ' Only a new row records visibility and display order; the Update below changes
                ' width and caption alone.
                Res = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & GridName.Replace("'", "''") & "','" & PGrid.Columns(x).Name.Replace("'", "''") & "','" & PGrid.Columns(x).Width & "','" & PGrid.Columns(x).HeaderText.Replace("'", "''") & "','" & PGrid.Columns(x).Visible & "','" & PGrid.Columns(x).DisplayIndex & "')") And Res
            Else
                Res = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(x).Width & "',LabelName='" & PGrid.Columns(x).HeaderText.Replace("'", "''") & "' Where Field='" & PGrid.Columns(x).Name.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'") And Res
            End If
        Next
        F = 0
        ' The confirmation appears only when every column was saved.
        If Res = True Then
            If Res = True Then
                MsgBox("Template Saved")
            Else
                MsgBox("Try Again! Failed")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses a connection of its own built from ConStr; a failure is logged together with the query
    ''' text and returns False.
    ''' </summary>
    Public Function Cmd_SearchDB_Execute(ByVal Qry As String, ByVal ConStr As String) As Boolean
        Try
            Dim Con1 As New SqlConnection
            Con1.ConnectionString = ConStr
            Con1.Open()
            Using COOM As New SqlCommand(Qry, Con1)
                COOM.ExecuteNonQuery()
            End Using
            Con1.Close()
            Return True
        Catch ex As Exception
            Error_Update(ex.Message & Qry)
            Return False
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Fills a table through its own connection from ConStr; any failure, timeout included, gives
    ''' Nothing and is not logged.
    ''' </summary>
    Public Function Get_SearchDB_Datatable(ByVal Qry As String, ByVal ConStr As String) As DataTable
        Dim Timeout As Boolean = False

        Try
            Dim Con1 As New SqlConnection
            Con1.ConnectionString = ConStr
            Con1.Open()
            Using COM As SqlDataAdapter = New SqlDataAdapter(Qry, Con1)
                ' Dt is not a local, so the returned table is the shared Dt, which the next call
                ' that fills it replaces.
                Dt = New DataTable
                COM.Fill(Dt)
            End Using
            Con1.Close()
            Return Dt
        Catch ex As Exception
            If ex.Message.Contains("Timeout expired.  The timeout period elapsed prior to completion of the operation or the server is not responding") Then
                Timeout = True
            Else
                Return Nothing
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' A failure whose message matches the timeout text retries once through Get_Datatable_Timeout
    ''' with its 150-second limit; any other failure gives Nothing.
    ''' </summary>
    Public Function Get_Datatable(ByVal Qry As String) As DataTable
        Dim Timeout As Boolean = False

        Try
            ConOpen()
            Using COM As SqlDataAdapter = New SqlDataAdapter(Qry, Con)
                Dt = New DataTable
                COM.Fill(Dt)
            End Using
            Return Dt
        Catch ex As Exception
            ConClosed()

            If ex.Message.Contains("Timeout expired.  The timeout period elapsed prior to completion of the operation or the server is not responding") Then
                Timeout = True
            Else
                Return Nothing
            End If
        End Try
        If Timeout = True Then
            Return Get_Datatable_Timeout(Qry)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Joins column 0 of every row, each followed by a line break, so rows A and B give A, CRLF, B,
    ''' CRLF. No rows give an empty string and a failure gives Nothing.
    ''' </summary>
    Public Function Get_Datatable_String(ByVal Qry As String) As String
        Dim Timeout As Boolean = False
        Try
            Dim nt As String = ""
            ConOpen()

            Using COM As SqlDataAdapter = New SqlDataAdapter(Qry, Con)
                Dt = New DataTable
                COM.Fill(Dt)
            End Using
            For x = 0 To Dt.Rows.Count - 1
                nt = nt & "" & Dt.Rows(x)(0) & vbCrLf
            Next
            If nt <> "" Then
                Return nt
            Else
                Return ""
            End If
        Catch ex As Exception
            ConClosed()

            If ex.Message.Contains("Timeout expired.  The timeout period elapsed prior to completion of the operation or the server is not responding") Then
                Timeout = True
            Else
                Return Nothing
            End If
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the 32-character lowercase hex MD5 of the year, host name, drive number, computer
    ''' name and OS name run together, so the result changes with the year or any of those values.
    ''' </summary>
    Public Function Sys_amc_Security() As String
        Dim Str As String
        Dim sec As New System.Security.Cryptography.MD5CryptoServiceProvider
        Str = Now.Year & Sys_HostName() & Now.Year & Sys_HardDriveNo() & Sys_ComputerName() & Sys_OSName() & Now.Year
        Dim bytes As Byte() = sec.ComputeHash(Text.Encoding.ASCII.GetBytes(Str))
        Dim stri As New System.Text.StringBuilder
        For Each b As Byte In bytes
            ' convert each byte to hex and append to StringBuilder
            stri.Append(b.ToString("x2"))
        Next
        Return stri.ToString
    End Function

    ''' <summary>
    ''' Turns every marker letter into +, then reads field 1 as the day, 4 as the year and 6 as the
    ''' month, and returns month/day/year. A string with fewer than seven fields gives an empty
    ''' string.
    ''' </summary>
    Public Function Get_Canvas_Convert_Date(ByVal Str As String) As String
        Try
            Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
            Dim st() As String = Str.Split("+")
            Return st(6) & "/" & st(1) & "/" & st(4)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Gives the same result as Get_Canvas_Convert_Date for any input.
    ''' </summary>
    Public Function Get_Canvas_Convert_Date_X(ByVal Str As String) As String
        Try
            Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
            Dim st() As String = Str.Split("+")
            Return st(6) & "/" & st(1) & "/" & st(4)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Markers become + and letters go back to digits. A new string is then built with the same day
    ''' and month and the year plus one, and letter-coded again. A string with too few fields throws
    ''' to the caller.
    ''' </summary>
    Public Function Get_Canvas_UPDate(ByVal Str As String) As String
        Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
        Str = Set_Date_Canvas_Reverse(Str)
        Dim st() As String = Str.Split("+")
        ' Get_Date_Canvas takes the day first and the month second, matching st(1) and st(6).
        Return Set_Date_Canvas(Get_Date_Canvas(st(1), st(6), Val(st(4)) + 1))
    End Function
    Public Function Get_Date_Canvas(ByVal dd As Integer, ByVal MM As Integer, ByVal yyyy As Integer) As String
        Get_Date_Canvas = DateAndTime.Now.DayOfWeek & "T" & dd & "Z" & DateAndTime.Now.Minute & "X" & DateAndTime.Now.Hour & "M" & yyyy & "L" & DateAndTime.Now.Second & "F" & MM & "I" & DateAndTime.Now.Millisecond
    End Function
    ''' <summary>
    ''' Reads month/day/year as Get_Canvas_Convert_Date does, then letter-codes any digits in the
    ''' result.
    ''' </summary>
    Public Function Get_Canvas_Date(ByVal Str As String) As String
        Try
            Str = Str.Replace("T", "+").Replace("Z", "+").Replace("X", "+").Replace("M", "+").Replace("L", "+").Replace("F", "+").Replace("I", "+")
            Dim st() As String = Str.Split("+")
            Return Set_Date_Canvas(st(6) & "/" & st(1) & "/" & st(4))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the Master_Company query runs without an exception on the shared
    ''' connection and False otherwise; the value read does not affect the result.
    ''' </summary>
    Public Function ConStatus() As Boolean
        Try
            Dim str As String
            ConOpen()
            Cmd = New SqlCommand("Select Id from Master_Company", Con)
            If IsDBNull(Cmd.ExecuteScalar) Then
                str = 0
            Else
                If Cmd.ExecuteScalar Is Nothing Then
                    str = 0
                Else
                    str = Cmd.ExecuteScalar.ToString
                End If
            End If
            If str.ToLower = "true" Then
                str = 1
            ElseIf str.ToLower = "false" Then
                str = 0
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Each digit is swapped for its letter. None of these letters is a Get_Date_Canvas marker, so
    ''' markers and coded digits stay apart.
    ''' </summary>
    Public Function Set_Date_Canvas(ByVal Str As String) As String
        Try
            Str = Str.Replace("0", "R").Replace("1", "G").Replace("2", "U").Replace("3", "D").Replace("4", "A").Replace("5", "K").Replace("6", "C").Replace("7", "B").Replace("8", "O").Replace("9", "N")
        Catch ex As Exception

        End Try
        Return Str
    End Function
    ''' <summary>
    ''' This is the inverse of Set_Date_Canvas. It also turns those letters into digits wherever
    ''' else they occur in the text.
    ''' </summary>
    Public Function Set_Date_Canvas_Reverse(ByVal Str As String) As String
        Try
            Str = Str.Replace("R", "0").Replace("G", "1").Replace("U", "2").Replace("D", "3").Replace("A", "4").Replace("K", "5").Replace("C", "6").Replace("B", "7").Replace("O", "8").Replace("N", "9")
        Catch ex As Exception

        End Try
        Return Str
    End Function
End Module
