Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' A form that copies posted orders from the online store database into local tables on a
''' background worker. It creates local customer accounts for customers it has not seen before, then
''' lists the downloaded orders in the grid, one row per order.
''' </summary>
Public Class DownloadProduct
    ''' <summary>
    ''' Each call to SQL_LoadData or SQL_Update assigns a new connection here, then opens and closes
    ''' it within that call.
    ''' </summary>
    Dim IP_Con As SqlConnection
    Dim IP_Cmd As SqlCommand
    Dim IP_Dr As SqlDataReader
    Dim IP_Da As SqlDataAdapter

    ''' <summary>
    ''' Holds the order lines with status 'ORDER POSTED', as filled by SQL_LoadData; Order_Update
    ''' reads it row by row.
    ''' </summary>
    Dim Order_Dt As New DataTable
    ''' <summary>
    ''' Holds one row per customer with a posted order, with that customer's details from the online
    ''' Master_Account; AccountUpdate reads it.
    ''' </summary>
    Dim Account_Dt As New DataTable

    Dim OnlineCompanyID As Integer = 0

    ''' <summary>
    ''' Display-only progress percentage; the upload click resets it to 0 and Timer1 advances it
    ''' while the worker runs.
    ''' </summary>
    Dim U_Entry As Decimal = 0
    Dim L_Entry As Decimal = 0

    Dim C_Row As Integer = 0
    Dim L_VNo As Integer = 0

    Private Sub DownloadProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Takes the highest voucher number already in OnlineSales_order; IsNull turns an empty
        ' table's Max into 0.
        L_VNo = General_Class.SingleInteger("select IsNull(Max(VNo),0) from OnlineSales_order", False)
    End Sub
    Private Sub BTN_Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Upload.Click
        Try
            ' A busy BackgroundWorker throws on RunWorkerAsync, so a second click during a run
            ' only shows a message.
            If BW1.IsBusy Then
                MessageBox.Show("Please Wait, Data In Processing..")
                Exit Sub
            End If
            U_Entry = 0
            L_Entry = 0

            ' Every previously downloaded line is removed first, so after the run the local table
            ' and the grid hold only the orders fetched this time.
            General_Class.Cmd_Execute("delete from onlinesales_order")

            ' The timer updates the status label on the UI thread while the worker runs;
            ' RunWorkerCompleted stops it.
            Timer1.Enabled = True
            BW1.WorkerSupportsCancellation = True
            BW1.WorkerReportsProgress = True
            BW1.CancelAsync()
            ' Starts BW1_DoWork on a thread-pool thread, with the form caption as the worker
            ' argument.
            BW1.RunWorkerAsync(Me.Text)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This scratch table is reused by both queries; because a new DataTable is assigned before
    ''' each Fill, Order_Dt and Account_Dt end up pointing at two separate tables.
    ''' </summary>
    Dim Dt As New DataTable
    Dim A_Dt As New DataTable
    ''' <summary>
    ''' Runs on the worker thread and loads posted orders and their customers from the online store
    ''' into Order_Dt and Account_Dt. Errors are rethrown, so the message reaches e.Error in
    ''' RunWorkerCompleted.
    ''' </summary>
    Public Sub SQL_LoadData()
        Try
            Dim ServerName As String = My.Settings.OnlineStoreServer
            Dim DatabaseName As String = "OnlineStore"
            Dim UserName As String = My.Settings.OnlineStoreUserID
            Dim Password As String = My.Settings.OnlineStorePassword


            ' Both tables are cleared first, so a failed connection or query leaves them Nothing
            ' rather than holding rows from an earlier run.
            Order_Dt = Nothing
            Account_Dt = Nothing

            ' The server, user and password come from application settings; the catalog is fixed
            ' to OnlineStore.
            IP_Con = New SqlConnection("Data Source=" & ServerName & ";Initial Catalog=" & DatabaseName & ";User ID=" & UserName & ";Password=" & Password & "")
            IP_Con.Open()

            ' Ordering by ID makes Order_Update insert the lines in the order they were posted
            ' online.
            Using da As Object = New SqlDataAdapter("select Product as ProductID,Batch as BatchID,Qty,Rate,Amount,Customer,Ref_ID,Date from Online_Postorder Where Status='ORDER POSTED' Order By ID", IP_Con)
                Dt = New DataTable : da.Fill(Dt)
            End Using
            Order_Dt = Dt

            ' Grouping by Customer yields one row per customer, and each detail column is a
            ' separate lookup into Master_Account by that ID. The customers come from
            ' Online_Postorder_status, not Online_Postorder.
            Using da As Object = New SqlDataAdapter("Select Customer,(Select Name from Master_Account Where ID=s.Customer) as Name,(Select Fullname from Master_Account Where ID=s.Customer) as Fullname,(Select Address1 from Master_Account Where ID=s.Customer) as Address1,(Select City from Master_Account Where ID=s.Customer) as City,(Select Phone1 from Master_Account Where ID=s.Customer) as Phone,(Select Pin from Master_Account Where ID=s.Customer) as Pin,(Select Password from Master_Account Where ID=s.Customer) as Password from Online_Postorder_status s wHEre Status='ORDER POSTED' Group By Customer", IP_Con)
                Dt = New DataTable : da.Fill(Dt)
            End Using
            Account_Dt = Dt

            IP_Con.Close()


        Catch ex As Exception
            ' The connection is closed before rethrowing, so the worker still reports the failure.
            IP_Con.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same two loads as SQL_LoadData, but its Catch only closes the connection and does
    ''' not rethrow. If the second query fails, Order_Dt stays filled while Account_Dt stays
    ''' Nothing, and the caller is not told.
    ''' </summary>
    Public Sub SQL_Update()
        Try
            Dim ServerName As String = My.Settings.OnlineStoreServer
            Dim DatabaseName As String = "OnlineStore"
            Dim UserName As String = My.Settings.OnlineStoreUserID
            Dim Password As String = My.Settings.OnlineStorePassword


            Order_Dt = Nothing
            Account_Dt = Nothing

            IP_Con = New SqlConnection("Data Source=" & ServerName & ";Initial Catalog=" & DatabaseName & ";User ID=" & UserName & ";Password=" & Password & "")
            IP_Con.Open()

            Using da As Object = New SqlDataAdapter("select Product as ProductID,Batch as BatchID,Qty,Rate,Amount,Customer,Ref_ID,Date from Online_Postorder Where Status='ORDER POSTED' Order By ID", IP_Con)
                Dt = New DataTable : da.Fill(Dt)
            End Using
            Order_Dt = Dt

            Using da As Object = New SqlDataAdapter("Select Customer,(Select Name from Master_Account Where ID=s.Customer) as Name,(Select Fullname from Master_Account Where ID=s.Customer) as Fullname,(Select Address1 from Master_Account Where ID=s.Customer) as Address1,(Select City from Master_Account Where ID=s.Customer) as City,(Select Phone1 from Master_Account Where ID=s.Customer) as Phone,(Select Pin from Master_Account Where ID=s.Customer) as Pin,(Select Password from Master_Account Where ID=s.Customer) as Password from Online_Postorder_status s wHEre Status='ORDER POSTED' Group By Customer", IP_Con)
                Dt = New DataTable : da.Fill(Dt)
            End Using
            Account_Dt = Dt

            IP_Con.Close()


        Catch ex As Exception
            IP_Con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds a local Master_Account row for each online customer whose ID is not yet stored in
    ''' Online_ID, so that Order_Update can resolve local account IDs. It must run after
    ''' SQL_LoadData, and it leaves existing accounts unchanged.
    ''' </summary>
    Public Sub AccountUpdate()
        Try
            ' Each #...# placeholder is replaced per row. The account is filed under 'Online
            ' Customer' with root CUSTOMER, price list STANDARD and AccountType 3.
            Dim Str As String = "INSERT INTO Master_Account(Name,Root,Parent,Child,IsGroup,ShortName,FullName,Description,Street,Address1,Address2,City,District,State,Country,DrugLicenceNO,RegisterNo,TIN,CST,PIN,MaritalStatus,Phone1,Phone2,EmailID1,EmailID2,DateOfJoin,PriceList,PointsID,Discount,DebitLimit,CreditLimit,Dateofreleave,BasicSalary,EmployeeID,ImageName,ResumeName,Proof1Name,Proof2Name,PartyType,AccountType,DateofBirth,Duedays,Online_ID,Password) VALUES(N'#Name#',N'CUSTOMER',N'Online Customer',N'#Name#',N'0',N'',N'#Fullname#',N'',N'',N'#Address1#',N'',N'#City#',N'', N'', N'',N'',N'',N'',N'',N'#Pin#',N'',N'#Phone#',N'',N'',N'',N'',N'STANDARD',N'',N'0',N'',N'',N'',N'0',N'',N'',N'',N'',N'',N'CUSTOMER',N'3',Null,'0','#Online_ID#','#Password#')"
            For i As Integer = 0 To Account_Dt.Rows.Count - 1
                ' A count of zero means the customer is new; customers already downloaded in
                ' earlier runs match on Online_ID and are skipped.
                If General_Class.SingleInteger("Select Count(*) from Master_Account where Online_ID='" & Account_Dt.Rows(i).Item("Customer").ToString.Replace("'", "''") & "'", False) = 0 Then
                    Dim cmd As String = Str
                    ' CStr throws on a DBNull customer, whereas the ToString calls elsewhere turn
                    ' DBNull into an empty string.
                    cmd = cmd.Replace("#Online_ID#", CStr(Account_Dt.Rows(i).Item("Customer")).Replace("'", "''"))
                    ' In name, address, city, pin and password, apostrophes are removed outright,
                    ' so O'Neil is stored as ONeil. Online_ID and Phone instead have them doubled,
                    ' so 12'3 is stored unchanged.
                    cmd = cmd.Replace("#Name#", Account_Dt.Rows(i).Item("Name").ToString.Replace("'", ""))
                    cmd = cmd.Replace("#Fullname#", Account_Dt.Rows(i).Item("Fullname").ToString.Replace("'", ""))
                    cmd = cmd.Replace("#Phone#", Account_Dt.Rows(i).Item("Phone").ToString.Replace("'", "''"))
                    cmd = cmd.Replace("#Address1#", Account_Dt.Rows(i).Item("Address1").ToString.Replace("'", ""))
                    cmd = cmd.Replace("#City#", Account_Dt.Rows(i).Item("City").ToString.Replace("'", ""))
                    cmd = cmd.Replace("#Pin#", Account_Dt.Rows(i).Item("Pin").ToString.Replace("'", ""))
                    cmd = cmd.Replace("#Password#", Account_Dt.Rows(i).Item("Password").ToString.Replace("'", ""))

                    General_Class.Cmd_Execute(cmd)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Inserts each row of Order_Dt as an OnlineSales_Order line, using the online Ref_ID as VNo,
    ''' so all lines of one order share a voucher number. Every row is attempted, and the failures
    ''' are reported together at the end.
    ''' </summary>
    Public Sub Order_Update()
        Dim Str As String = "Insert Into OnlineSales_Order(VNo,AccountID,ProductID,BatchID,Quantity,Discount,MRP,Rate,Date)Select  '#Ref_ID#','#AccountID#','#ProductID#','#BatchID#','#Quantity#','#Discount#','#MRP#','#Rate#','#Date#' "
        Dim NotSaved As String = ""
        Try
            For i As Integer = 0 To Order_Dt.Rows.Count - 1

                Dim StrCmd As String = Str
                StrCmd = StrCmd.Replace("#Ref_ID#", CStr(Order_Dt.Rows(i).Item("Ref_ID")).Replace("'", "''"))
                ' The local account is found by Online_ID, which AccountUpdate has just created
                ' for new customers.
                StrCmd = StrCmd.Replace("#AccountID#", General_Class.SingleInteger("Select ID from Master_Account Where Online_ID='" & Order_Dt.Rows(i).Item("Customer").ToString.Replace("'", "''") & "'", False))
                StrCmd = StrCmd.Replace("#ProductID#", Order_Dt.Rows(i).Item("ProductID").ToString.Replace("'", ""))
                StrCmd = StrCmd.Replace("#BatchID#", Order_Dt.Rows(i).Item("BatchID").ToString.Replace("'", "''"))
                StrCmd = StrCmd.Replace("#Quantity#", Order_Dt.Rows(i).Item("Qty").ToString.Replace("'", ""))
                StrCmd = StrCmd.Replace("#Discount#", "0")
                StrCmd = StrCmd.Replace("#Rate#", Order_Dt.Rows(i).Item("Rate").ToString.Replace("'", ""))
                ' MRP comes from the local batch list for the same BatchID, not from the online
                ' order.
                StrCmd = StrCmd.Replace("#MRP#", General_Class.SingleDecimal("Select MRP from Master_Batchlist Where ID='" & Order_Dt.Rows(i).Item("BatchID").ToString.Replace("'", "''") & "'"))
                ' The date is written with the month before the day.
                StrCmd = StrCmd.Replace("#Date#", Format(Order_Dt.Rows(i).Item("Date"), "MM/dd/yyyy"))

                ' Cmd_Execute returns False on a failed insert. If lines of orders 101 and 105
                ' fail, NotSaved becomes " 101 105", and an order appears once per failed line.
                If Not General_Class.Cmd_Execute(StrCmd) Then NotSaved &= " " & Order_Dt.Rows(i).Item("Ref_ID").ToString
            Next
            ' The exception is raised only after the loop, so lines that were saved stay in the
            ' table; the worker passes the message on through e.Error.
            If NotSaved <> "" Then Throw New Exception("Orders not saved:" & NotSaved)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread from RunWorkerCompleted and refills the grid from the local
    ''' OnlineSales_Order. It shows one row per VNo and AccountID, with the line count, total
    ''' quantity and Sum(Quantity*Rate), each total converted to two decimals.
    ''' </summary>
    Public Sub LoadData()
        Try
            dgv.Rows.Clear()
            Dim Dt As New DataTable
            Dt = General_Class.Get_Datatable("Select AccountID,VNo as OrderID,(Select Name from master_account where id=s.AccountID) as Name,(Select Phone1 from master_account where id=s.AccountID) as Phone,(Select City from master_account where id=s.AccountID) as City,Count(*) as Items,Convert(Decimal(15,2),Sum(Quantity )) as Qty,Convert(Decimal(15,2),Sum(Quantity*Rate)) as Amount from OnlineSales_Order s group by VNo,AccountID ")
            For i As Integer = 0 To Dt.Rows.Count - 1
                dgv.Rows.Add()
                ' The AccountID cell displays the customer name but keeps the numeric account ID
                ' in its Tag.
                dgv.Rows(i).Cells(AccountID.Name).Tag = Dt.Rows(i).Item("AccountID")
                dgv.Rows(i).Cells(OrderID.Name).Value = Dt.Rows(i).Item("OrderID")
                dgv.Rows(i).Cells(AccountID.Name).Value = Dt.Rows(i).Item("Name")
                dgv.Rows(i).Cells(Phone.Name).Value = Dt.Rows(i).Item("Phone")
                dgv.Rows(i).Cells(City.Name).Value = Dt.Rows(i).Item("City")
                dgv.Rows(i).Cells(Items.Name).Value = Dt.Rows(i).Item("Items")
                dgv.Rows(i).Cells(Qty.Name).Value = Dt.Rows(i).Item("Qty")
                dgv.Rows(i).Cells(Amount.Name).Value = Dt.Rows(i).Item("Amount")
                ' The "Click" text marks the cell that dgv_CellClick uses to open the order's
                ' items.
                dgv.Rows(i).Cells(And_Status.Name).Value = "Click"
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The percentage rises by one per tick and stops at 99, leaving 100 for the completion
            ' message.
            If U_Entry <> 99 Then U_Entry = U_Entry + 1
            LStatus.Text = U_Entry & "% Updating"

            ' While L_Entry is 0, this message replaces the percentage text on every tick.
            If L_Entry = 0 Then LStatus.Text = "No DATA's Found"

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Load, create missing accounts, insert orders: an exception in one step skips the later steps
    ''' and ends up in e.Error.
    ''' </summary>
    Private Sub BW1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        SQL_LoadData()
        AccountUpdate()
        Order_Update()

    End Sub

    Private Sub BW1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted
        Try
            Timer1.Enabled = False
            ' The grid is reloaded even after a failure, so it shows whatever lines were inserted
            ' before the error.
            LoadData()
            LStatus.Text = If(e.Error Is Nothing, "100% Finished", e.Error.Message)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        Try
            ' Only clicks in the status column open the items form.
            If dgv.Columns(e.ColumnIndex).Name = And_Status.Name Then
                Dim frm As New Online_Salesitem
                ' The order number reaches the dialog through Tag, and Val gives 0 for a
                ' non-numeric value. A header click has RowIndex -1, and the resulting exception
                ' is swallowed by the Catch.
                frm.Tag = Val(dgv.Rows(e.RowIndex).Cells(OrderID.Name).Value)
                If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
