Imports System.Data.SqlClient
Imports System.IO
Public Class MAINFORM
    Public M_Constr As String = ""
    ' The options of General_Settings by Description: Value1 to Value4. A missing key gives Nothing.
    Public GENERAL_OPTIONS_1 As New Hashtable
    Public GENERAL_OPTIONS_2 As New Hashtable
    Public GENERAL_OPTIONS_3 As New Hashtable
    Public GENERAL_OPTIONS_4 As New Hashtable

    Private Sub MAINFORM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' If the database cannot be reached, the window closes before the menus, the security
        ' check or the log-in run.
        If Not Start_Database() Then
            MsgBox("Cannot connect to the database")
            Close() : Exit Sub
        End If
        ' Reports_Menus reads Menu_Settings, so it must run after Start_Database has created and
        ' upgraded the schema.
        Reports_Menus()
        ' The program stops only when CheckSecurity returns False and Find_TrialExpired also
        ' returns False.
        If Not General_Class.CheckSecurity() AndAlso Not General_Class.Find_TrialExpired() Then
            MsgBox("The trial limit is reached. Please register the software.")
            Close() : Exit Sub
        End If
        Using F As New LOGINFORM
            Do
                ' Cancelling the log-in closes the main window. A wrong password shows a message
                ' and loops back to the same dialog.
                If F.ShowDialog() <> Windows.Forms.DialogResult.OK Then Close() : Exit Sub
                If Login(F.TUserName.Text, F.TPassword.Text) Then Exit Do
                MsgBox("Invalid user name or password")
            Loop
        End Using
    End Sub

    ' Connects, creates the schema on an empty database, upgrades it and loads the options.
    Public Function Start_Database() As Boolean
        Try
            General_Class.ConOpen()
            ' A missing Master_Company table is taken to mean an empty database. The schema is
            ' then read from Database\Schema.sql under the program's base directory.
            If General_Class.SingleInteger("SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME='Master_Company'", False) = 0 Then
                Dim Script As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "Schema.sql"))
                ' The script is split at lines holding only GO, in any case and with surrounding
                ' spaces. Multiline lets ^ and $ match at each line, and blank pieces, such as the
                ' one after a final GO, are skipped.
                For Each Batch As String In System.Text.RegularExpressions.Regex.Split(Script, "^\s*GO\s*$", System.Text.RegularExpressions.RegexOptions.Multiline Or System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If Batch.Trim <> "" Then General_Class.Cmd_Execute(Batch)
                Next
            End If
        Catch ex As Exception
            ' Only exceptions raised inside the Try reach here, e.g. a missing Schema.sql. The
            ' upgrade and the options load are then skipped.
            Return False
        End Try
        ' The upgrade runs on every start, for a new database as well as an existing one.
        General_Class.Update_Database()
        Dim Options As DataTable = General_Class.Get_Datatable("Select Description,Value1,Value2,Value3,Value4 From General_Settings")
        For Each R As DataRow In Options.Rows
            ' The indexer overwrites, so a Description that appears twice keeps the values of the
            ' last row read. NULL fields are stored as DBNull.
            GENERAL_OPTIONS_1(R("Description").ToString) = R("Value1")
            GENERAL_OPTIONS_2(R("Description").ToString) = R("Value2")
            GENERAL_OPTIONS_3(R("Description").ToString) = R("Value3")
            GENERAL_OPTIONS_4(R("Description").ToString) = R("Value4")
        Next
        ' The company with the lowest ID is used. With no company row, CompanyName and the title
        ' stay as they were.
        Dim Company As DataTable = General_Class.Get_Datatable("Select Top(1) ID,Name From Master_Company Order By ID")
        If Company.Rows.Count > 0 Then
            CompanyName.Tag = Company.Rows(0)("ID")
            CompanyName.Text = Company.Rows(0)("Name").ToString
            Text = "renrifen - " & CompanyName.Text
        End If
        Return True
    End Function

    ' Checks the user against Master_User; on success fills Username (Tag = the user's ID) and Usertype.
    Public Function Login(ByVal User As String, ByVal Password As String) As Boolean
        Using Cmd As New SqlCommand("Select ID,UserName,UserType From Master_User Where UserName=@User And Password=@Password", General_Class.Con_Open())
            Cmd.Parameters.AddWithValue("@User", User)
            Cmd.Parameters.AddWithValue("@Password", Password)
            Dim Dt As New DataTable
            Dt.Load(Cmd.ExecuteReader())
            ' With no match, Username and Usertype are left unchanged. If several rows match, the
            ' first one is taken.
            If Dt.Rows.Count = 0 Then Return False
            Username.Tag = Dt.Rows(0)("ID")
            Username.Text = Dt.Rows(0)("UserName").ToString
            Usertype.Text = Dt.Rows(0)("UserType").ToString
        End Using
        Return True
    End Function

    ' Adds an entry to a menu of the menu bar, making the menu where it is not there yet.
    Friend Sub Menu_Entry(ByVal MenuText As String, ByVal Text As String, ByVal Click As EventHandler)
        Dim Menu As ToolStripMenuItem = Nothing
        ' Each item is cast to ToolStripMenuItem, so MenuStrip1 must hold only items of that kind.
        For Each Item As ToolStripMenuItem In MenuStrip1.Items
            If Item.Text = MenuText Then Menu = Item
        Next
        If Menu Is Nothing Then
            Menu = New ToolStripMenuItem(MenuText)
            MenuStrip1.Items.Add(Menu)
        End If
        ' Entries are appended in call order, so a menu lists them in the order the Load handlers
        ' and Reports_Menus add them.
        Menu.DropDownItems.Add(Text, Nothing, Click)
    End Sub
End Class
