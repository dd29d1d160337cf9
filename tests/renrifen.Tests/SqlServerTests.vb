Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
' The SQL Server replacement (stubs/SqlServer in front of MariaDB), through General_Class as
' the program calls it.
Public Class SqlServerTests
    ''' <summary>
    ''' Creates TdsCheck only when it is missing, so rows from every test build up in it and each
    ''' test works with a unique name. It has a bigint identity ID, typed columns, an image column
    ''' and a computed Total of Qty times Amount.
    ''' </summary>
    Private Shared Sub Table()
        TestDatabase.Ensure()
        TestDatabase.Exec("IF NOT EXISTS (SELECT * FROM sys.tables WHERE name='TdsCheck') " &
            "CREATE TABLE [dbo].[TdsCheck]([ID] [bigint] IDENTITY(1,1) NOT NULL, [Name] [nvarchar](50) NULL, [Qty] [int] NULL, " &
            "[Amount] [decimal](18, 3) NULL, [Rate] [float] NULL, [Day] [datetime] NULL, [Active] [bit] NULL, [Img] [image] NULL, " &
            "[Total] AS ([Qty]*[Amount]), CONSTRAINT [PK_TdsCheck] PRIMARY KEY CLUSTERED ([ID] ASC) WITH (PAD_INDEX = OFF) ON [PRIMARY]) ON [PRIMARY]")
    End Sub

    Private Shared Function Row(ByVal Name As String) As DataRow
        ' The N prefix keeps Unicode names, such as the Tamil one below, intact. The two
        ' assertions insist on exactly one matching row.
        Dim Dt As DataTable = General_Class.Get_Datatable("Select * From TdsCheck Where Name=N'" & Name & "'")
        Assert.NotNull(Dt)
        Assert.Equal(1, Dt.Rows.Count)
        Return Dt.Rows(0)
    End Function

    <Fact>
    Public Sub Types_come_back_typed_from_literals_as_the_program_writes_them()
        Table()
        ' A Tamil prefix checks that Unicode text survives both the N'' insert and the read back.
        Dim Name As String = TestDatabase.Unique("தமிழ்")
        ' Two statements in one batch, no separator; text into numbers, a US date, 'True' into bit.
        TestDatabase.Exec("Insert Into TdsCheck(Name,Qty,Amount,Rate,Day,Active) Values(N'" & Name & "','4','12.5',1.25,'01/31/2024','True') " &
                          "Insert Into TdsCheck(Name,Qty,Amount,Day,Active) Values(N'" & Name & "x','',0,'02/01/2024 03:45 PM','False')")
        Dim R As DataRow = Row(Name)
        Assert.Equal(Name, R("Name"))
        ' bigint comes back as Long, int as Integer, decimal as Decimal, float as Double and bit
        ' as Boolean.
        Assert.IsType(Of Long)(R("ID"))
        Assert.Equal(4, Assert.IsType(Of Integer)(R("Qty")))
        Assert.Equal(12.5D, Assert.IsType(Of Decimal)(R("Amount")))
        ' Total is computed from the stored values: 4 × 12.5 = 50.
        Assert.Equal(50D, CDec(R("Total")))
        Assert.Equal(1.25, Assert.IsType(Of Double)(R("Rate")))
        ' '01/31/2024' is read month first, giving 31 January.
        Assert.Equal(New DateTime(2024, 1, 31), R("Day"))
        Assert.True(Assert.IsType(Of Boolean)(R("Active")))
        Dim R2 As DataRow = Row(Name & "x")
        Assert.Equal(0, R2("Qty"))
        ' '02/01/2024 03:45 PM' is also month first, and the 12-hour time becomes 15:45 on 1
        ' February.
        Assert.Equal(New DateTime(2024, 2, 1, 15, 45, 0), R2("Day"))
        Assert.False(R2("Active"))
    End Sub

    <Fact>
    Public Sub Single_calls_give_zero_or_empty_for_no_row_and_null()
        Table()
        Dim Name As String = TestDatabase.Unique("NUL")
        TestDatabase.Exec("Insert Into TdsCheck(Name) Values('" & Name & "')")
        ' A NULL Qty and a query with no rows both give 0 from SingleInteger.
        Assert.Equal(0, General_Class.SingleInteger("Select Qty From TdsCheck Where Name='" & Name & "'", False))
        Assert.Equal(0, General_Class.SingleInteger("Select Qty From TdsCheck Where 1=0", False))
        ' A NULL Rate and an empty result both give an empty string from SingleString.
        Assert.Equal("", General_Class.SingleString("Select Rate From TdsCheck Where Name='" & Name & "'"))
        Assert.Equal("", General_Class.SingleString("Select Name From TdsCheck Where 1=0"))
        Assert.Equal(0D, General_Class.SingleDecimal("Select Amount From TdsCheck Where Name='" & Name & "'"))
        ' Converting 7.254 to Decimal(15,2) gives 7.25, and SingleDecimal returns it unchanged.
        Assert.Equal(7.25D, General_Class.SingleDecimal("Select Convert(Decimal(15,2),7.254)"))
    End Sub

    <Fact>
    Public Sub Image_bytes_are_stored_by_parameter_and_read_back()
        Table()
        Dim Name As String = TestDatabase.Unique("IMG")
        TestDatabase.Exec("Insert Into TdsCheck(Name) Values('" & Name & "')")
        Dim Bytes As Byte()
        Using B As New Bitmap(300, 200)
            ' The fixed seed gives the same random pixels on each run. The noise keeps the PNG
            ' from compressing much, so it passes the size check below.
            Dim Rnd As New Random(3)
            For X = 0 To 299 : For Y = 0 To 199 : B.SetPixel(X, Y, Color.FromArgb(Rnd.Next(256), Rnd.Next(256), Rnd.Next(256))) : Next : Next
            Using Ms As New MemoryStream
                B.Save(Ms, ImageFormat.Png) : Bytes = Ms.ToArray
            End Using
        End Using
        Assert.True(Bytes.Length > 8000)
        ' The parameter names, with their @, are the keys. The bytes go through as a parameter
        ' instead of being written into the SQL text.
        Dim HT As New Hashtable
        HT("@Data") = Bytes
        HT("@Name") = Name
        General_Class.Cmd_ExecuteParameter("Update TdsCheck Set Img=@Data Where Name=@Name", HT)
        Dim Back As Object = Row(Name)("Img")
        ' The stored bytes come back identical, and Get_Image decodes them to the original 300×200
        ' size.
        Assert.Equal(Bytes, Back)
        Using Img As Image = General_Class.Get_Image(Back)
            Assert.Equal(New Size(300, 200), Img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub Compares_ignore_case_and_the_TSQL_functions_work()
        Table()
        Dim Name As String = TestDatabase.Unique("CLOSED")
        ' Here the two statements are separated by a semicolon; the earlier test joined them with
        ' only a space.
        TestDatabase.Exec("Insert Into TdsCheck(Name,Qty,Day) Values('" & Name & "',2,'01/31/2024');Insert Into TdsCheck(Name) Values('" & Name & "b')")
        ' 'Closed' matches the row stored as 'CLOSED' because the comparison ignores case. The
        ' count is 1, not 2, because the 'b' row's name differs in more than case.
        Assert.Equal(1, General_Class.SingleInteger("Select Count(*) From TdsCheck Where Name='" & Name.Replace("CLOSED", "Closed") & "'", False))
        ' Style 103 gives day/month/year, so 31 January 2024 reads "31/01/2024".
        Assert.Equal("31/01/2024", General_Class.SingleString("Select Top(1) Convert(NVarchar(20),Day,103) From [dbo].[TdsCheck] Where Name='" & Name & "'"))
        ' Rate is NULL, so IsNull supplies 'none', and Qty 2 is converted to text and joined in.
        Assert.Equal(Name & ": 2 none", General_Class.SingleString("Select Name+': '+Convert(NVarchar(10),Qty)+' '+IsNull(Convert(NVarchar(10),Rate),'none') From TdsCheck Where Name='" & Name & "'"))
        ' From 1 January to 31 January is 30 days.
        Assert.Equal(30, General_Class.SingleInteger("Select DateDiff(day,'01/01/2024',Day) From TdsCheck Where Name='" & Name & "'", False))
        ' Top is written without parentheses here, unlike the query above.
        Dim Dt As DataTable = General_Class.Get_Datatable("Select Top 2 ID From TdsCheck Order By ID Desc")
        Assert.Equal(2, Dt.Rows.Count)
    End Sub

    <Fact>
    Public Sub A_failing_statement_returns_False_and_is_logged()
        TestDatabase.Ensure()
        Dim Missing As String = TestDatabase.Unique("NoSuchTable")
        ' The failure comes back as False instead of an exception, and the message is appended to
        ' errorfile.txt in the startup folder.
        Assert.False(General_Class.Cmd_Execute("Select * From " & Missing))
        Assert.Contains(Missing, File.ReadAllText(Application.StartupPath & "\errorfile.txt"))
        ' On the same failure Get_Datatable returns Nothing.
        Assert.Null(General_Class.Get_Datatable("Select * From " & Missing))
        ' The shared connection works again afterwards.
        Assert.Equal(1, General_Class.SingleInteger("Select 1", False))
    End Sub

    <Fact>
    Public Sub Second_database_calls_use_their_own_connection()
        TestDatabase.Ensure()
        ' Starts from the program's own connection string and changes only the catalog, to one
        ' ending in "_second".
        Dim B As New SqlConnectionStringBuilder(Global.renrifen.My.MySettings.Default.ConnectionString)
        B.InitialCatalog = B.InitialCatalog & "_second"
        Dim Name As String = TestDatabase.Unique("SRV")
        Assert.True(General_Class.Cmd_SearchDB_Execute("IF OBJECT_ID('SecondList') IS NULL CREATE TABLE SecondList(ID int IDENTITY(1,1) PRIMARY KEY, Name nvarchar(50))", B.ConnectionString))
        Assert.True(General_Class.Cmd_SearchDB_Execute("Insert Into SecondList(Name) Values(N'" & Name & "')", B.ConnectionString))
        ' Each read gives its connection back: with a pool of one, the next read still gets in.
        B.MaxPoolSize = 1 : B.ConnectTimeout = 5
        For I As Integer = 1 To 2
            Dim Dt As DataTable = General_Class.Get_SearchDB_Datatable("Select Name From SecondList Where Name='" & Name & "'", B.ConnectionString)
            Assert.Equal(1, Dt.Rows.Count)
        Next
        ' The main database has no SecondList table, which shows the create ran against the second
        ' catalog.
        Assert.Equal(0, General_Class.SingleInteger("Select Count(*) From INFORMATION_SCHEMA.TABLES Where TABLE_NAME='SecondList'", False))
    End Sub

    <Fact>
    Public Sub Grid_Template_Update_stores_the_columns_of_a_grid()
        TestDatabase.Ensure()
        Dim GridName As String = TestDatabase.Unique("GRID")
        Using G As New DataGridView
            G.Columns.Add("Code", "Item Code")
            G.Columns.Add("Qty", "Qty")
            G.Columns(0).Width = 120
            G.Columns(1).Visible = False
            ' Registered before the call, so any MessageBoxForm shown during it is closed with OK.
            TestDatabase.Answer("MessageBoxForm", Sub(F) F.DialogResult = DialogResult.OK)
            General_Class.Grid_Template_Update(G, GridName)
            ' Rows come back in Display_at order. The first row is the Code column, whose header
            ' text is stored as LabelName, and the second is Qty. The column name is spelled
            ' Visiblity as in the table.
            Dim Dt As DataTable = General_Class.Get_Datatable("Select Field,Width,LabelName,Visiblity From GridAdjustment Where GridName='" & GridName & "' Order By Display_at")
            Assert.Equal(2, Dt.Rows.Count)
            Assert.Equal("Item Code", Dt.Rows(0)("LabelName"))
            Assert.Equal(120, CInt(Dt.Rows(0)("Width")))
            Assert.Equal(False, CBool(Dt.Rows(1)("Visiblity")))
        End Using
    End Sub
End Class
