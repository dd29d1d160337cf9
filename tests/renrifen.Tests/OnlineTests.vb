Imports System.Data.SqlClient
Imports System.Reflection
' Online orders (Online_Order, DownloadProduct, Online_Salesitem) and the store catalogue
' (frmAndroidImage, frmSEARCH_ONLINE), opened from the main window's Tools menu, against the
' online store's databases OnlineStore and StoreCatalog on the replacement, filled here; and
' Insert_MYSQL against appdata on MariaDB.
Public Class OnlineTests

    ''' <summary>
    ''' The program's own settings, which the forms read for the online store's servers.
    ''' </summary>
    Private Shared ReadOnly Property Settings() As Global.renrifen.My.MySettings
        Get
            Return Global.renrifen.My.MySettings.Default
        End Get
    End Property

    ' The online store's servers as the program's app.config names them on this machine (the
    ' test runner does not read the test assembly's config): the replacement and MariaDB.
    Public Sub New()
        ' Set on each test instance, since xUnit makes a new instance of the class for every test.
        Settings.OnlineStoreServer = "127.0.0.1,1433"
        Settings.StoreCatalogServer = "127.0.0.1,1433"
        Settings.MySQLConnectionString = "Server=127.0.0.1; Port=3307; User Id=root; Password=; Database=appdata"
    End Sub

    ' Runs Sql on the online store's database Db at Server (the program's setting for it).
    Private Shared Function Remote(ByVal Server As String, ByVal Db As String, ByVal Sql As String) As Object
        ' Opens a new connection for every call and returns the first column of the first row, or
        ' Nothing; several statements can be sent in one call, separated by semicolons.
        Using Con As New SqlConnection("Data Source=" & Server & ";Initial Catalog=" & Db & ";User ID=sa;Password=x")
            Con.Open()
            Using Cmd As New SqlCommand(Sql, Con)
                Return Cmd.ExecuteScalar()
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Runs Sql on the OnlineStore database at the server the program is set to use.
    ''' </summary>
    Private Shared Function Store(ByVal Sql As String) As Object
        Return Remote(Settings.OnlineStoreServer, "OnlineStore", Sql)
    End Function
    ''' <summary>
    ''' Runs Sql on the StoreCatalog database at the server the program is set to use.
    ''' </summary>
    Private Shared Function Catalog(ByVal Sql As String) As Object
        Return Remote(Settings.StoreCatalogServer, "StoreCatalog", Sql)
    End Function

    ' Lets the form's background worker and timer run until Status shows Text.
    Private Shared Sub WaitFor(ByVal Status As Control, ByVal Text As String)
        ' Waits at most 30 seconds; DoEvents lets the form's background worker completion and its
        ' timer, which run on this thread, update the status.
        Dim Till As Date = Now.AddSeconds(30)
        Do While Status.Text <> Text AndAlso Now < Till
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' On a timeout this fails and shows the status last seen.
        Assert.Equal(Text, Status.Text)
    End Sub

    ''' <summary>
    ''' Clicks the cell of column Col in row Row through the grid's protected OnCellClick, raising
    ''' CellClick as a mouse click would.
    ''' </summary>
    Private Shared Sub CellClick(ByVal Grid As DataGridView, ByVal Col As String, ByVal Row As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, New Object() {New DataGridViewCellEventArgs(Grid.Columns(Col).Index, Row)})
    End Sub

    ' Answers the next frmSEARCH_ONLINE: types Typed and takes the first row found.
    Private Shared Sub AnswerSearch(ByVal Typed As String)
        ' The search lists rows as the text is typed; without any row it is cancelled, otherwise
        ' the first row is made current and taken with OK.
        TestDatabase.Answer("frmSEARCH_ONLINE", Sub(F)
                                                    Dim S As frmSEARCH_ONLINE = F
                                                    S.TSearch.Text = Typed
                                                    If S.DGV.Rows.Count = 0 Then S.Cancel_Button.PerformClick() : Exit Sub
                                                    S.DGV.CurrentCell = S.DGV.Rows(0).Cells(0)
                                                    S.OK_Button.PerformClick()
                                                End Sub)
    End Sub

    ' Posts two orders of two new store customers (the first without a phone) and one delivered
    ' order, then downloads them from Tools > Online Order. Returns the download form; Ref holds
    ' the two order numbers, Customer the two store customer IDs.
    Private Shared Function Download(ByVal Ref() As Long, ByVal Customer() As Long) As DownloadProduct
        ' Adds an item with an MRP 120 batch, then fills the store with two new customers and
        ' their orders.
        TestDatabase.Ready()
        Dim Product As String = TestDatabase.Unique("ONLINE")
        TestDatabase.Exec("Insert Into Master_Product(Name,IsGroup) Values('" & Product & "',0)")
        Dim P As Integer = General_Class.SingleInteger("Select ID from Master_Product Where Name='" & Product & "'", False)
        TestDatabase.Exec("Insert Into Master_BatchList(Product,BatchNo,MRP) Values(" & P & ",'" & Product & "',120)")
        Dim B As Integer = General_Class.SingleInteger("Select ID from Master_BatchList Where BatchNo='" & Product & "'", False)
        ' Customer IDs come from the clock's ticks cut to eight digits; the order numbers are the
        ' first customer ID plus 1000000000, so the two ranges do not meet.
        Customer(0) = DateTime.Now.Ticks Mod 100000000L : Customer(1) = Customer(0) + 1
        Ref(0) = Customer(0) + 1000000000L : Ref(1) = Ref(0) + 1
        ' The store's tables are emptied first, so only these rows can be downloaded.
        Store("Delete From Online_Postorder; Delete From Online_Postorder_status; Delete From Master_Account")
        Store("Insert Into Master_Account(ID,Name,Fullname,Address1,City,Phone1,Pin,Password) Values(" & Customer(0) & ",'Asha','Asha K','1 Hill Road','Salem',NULL,'636001','pw1')")
        Store("Insert Into Master_Account(ID,Name,Fullname,Address1,City,Phone1,Pin,Password) Values(" & Customer(1) & ",'Ravi','Ravi M','2 Lake Road','Erode','9000000002','638001','pw2')")
        ' The first customer's order: 2 at 50, amount 100.
        Store("Insert Into Online_Postorder(ID,Product,Batch,Qty,Rate,Amount,Customer,Ref_ID,Date,Status) Values(1," & P & "," & B & ",2,50,100," & Customer(0) & "," & Ref(0) & ",'2024-03-05','ORDER POSTED')")
        Store("Insert Into Online_Postorder(ID,Product,Batch,Qty,Rate,Amount,Customer,Ref_ID,Date,Status) Values(2," & P & "," & B & ",3,40,120," & Customer(1) & "," & Ref(1) & ",'2024-03-06','ORDER POSTED')")
        ' A third order, already DELIVERED, under a third number; the downloaded list leaves it
        ' out.
        Store("Insert Into Online_Postorder(ID,Product,Batch,Qty,Rate,Amount,Customer,Ref_ID,Date,Status) Values(3," & P & "," & B & ",1,40,40," & Customer(1) & "," & Ref(1) + 1 & ",'2024-03-06','DELIVERED')")
        ' Status rows only for the two posted orders.
        Store("Insert Into Online_Postorder_status(ID,Customer,Status) Values(1," & Customer(0) & ",'ORDER POSTED')")
        Store("Insert Into Online_Postorder_status(ID,Customer,Status) Values(2," & Customer(1) & ",'ORDER POSTED')")
        TestDatabase.MenuClick("Tools", "Online Order")
        Dim O As Online_Order = Opened(Of Online_Order)()
        O.Download_BTN.PerformClick()
        ' The download view opens inside the order form's panel.
        Dim D As DownloadProduct = O.CPanel.Controls.OfType(Of DownloadProduct).First
        ' This button starts the download, which ends with the status 100% Finished.
        D.BTN_Upload.PerformClick()
        WaitFor(D.LStatus, "100% Finished")
        Return D
    End Function

    <Fact>
    Public Sub Download_adds_the_new_customers_and_the_posted_orders_and_lists_them()
        ' Arrays with upper bound 1 hold two elements each.
        Dim Ref(1) As Long, Customer(1) As Long
        Dim D As DownloadProduct = Download(Ref, Customer)
        ' The downloaded accounts are found by Online_ID, the store's customer ID, compared as
        ' text.
        Dim A As DataTable = General_Class.Get_Datatable("Select ID,Name,FullName,City,Phone1,PIN,IsNull(Religion,'') as Religion,Password from Master_Account Where Online_ID In ('" & Customer(0) & "','" & Customer(1) & "') Order By Name")
        Assert.Equal(2, A.Rows.Count)
        ' Ordered by name, the phoneless customer comes first; its NULL phone and missing religion
        ' both read as empty text.
        Assert.Equal({"Asha", "Asha K", "Salem", "", "636001", "", "pw1"}, A.Rows(0).ItemArray.Skip(1).Select(Function(V) V.ToString).ToArray)
        Assert.Equal("9000000002", A.Rows(1)("Phone1"))
        ' One sales order line per posted order, none for the delivered one.
        Dim S As DataTable = General_Class.Get_Datatable("Select VNo,AccountID,Quantity,MRP,Rate,Date from OnlineSales_Order Order By VNo")
        Assert.Equal(2, S.Rows.Count)
        ' Integer values are all turned into Long so IDs compare whatever their column type; the
        ' line keeps the store's rate 50 and takes MRP 120 from the batch.
        Assert.Equal({Ref(0), CLng(A.Rows(0)("ID")), 2D, 120D, 50D, New Date(2024, 3, 5)}, S.Rows(0).ItemArray.Select(Function(V) If(TypeOf V Is Long Or TypeOf V Is Integer, CLng(V), V)).ToArray)
        Assert.Equal({Ref(0).ToString, Ref(1).ToString}, Column(D.dgv, "OrderID"))
        Assert.Equal({"Asha", "Ravi"}, Column(D.dgv, "AccountID"))
        ' Amounts are shown with two decimals.
        Assert.Equal({"100.00", "120.00"}, Column(D.dgv, "Amount"))

        ' Out of the store's reach, with a posted order that has no number, or with one of no
        ' known item, the status shows the error instead of a finished download.
        For Each Fault As Action In {Sub() Settings.OnlineStoreServer = "127.0.0.1,1",
                                     Sub()
                                         Settings.OnlineStoreServer = "127.0.0.1,1433"
                                         Store("Insert Into Online_Postorder(ID,Customer,Ref_ID,Status) Values(4," & Customer(1) & ",NULL,'ORDER POSTED')")
                                     End Sub,
                                     Sub() Store("Update Online_Postorder Set Ref_ID=" & Ref(1) + 5 & ",Product=0,Batch=0,Qty=1,Rate=10,Date='2024-03-07' Where ID=4")}
            Fault()
            D.BTN_Upload.PerformClick()
            ' Waits for the worker to finish; the extra DoEvents after it lets the completion
            ' handler set the status.
            Do While D.BW1.IsBusy
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Application.DoEvents()
            ' The status must be neither the finished text nor the no data text.
            Assert.NotEqual("100% Finished", D.LStatus.Text)
            Assert.NotEqual("No DATA's Found", D.LStatus.Text)
        Next
        ' The other orders are in.
        Assert.Equal({Ref(0).ToString, Ref(1).ToString}, Column(D.dgv, "OrderID"))
    End Sub

    <Fact>
    Public Sub An_orders_items_show_product_quantity_rate_amount_and_the_total()
        Dim Ref(1) As Long, Customer(1) As Long
        Dim D As DownloadProduct = Download(Ref, Customer)
        Dim Rows As New List(Of String)
        ' The items form's grid is read row by row into text joined with |, then the form is
        ' closed.
        TestDatabase.Answer("Online_Salesitem", Sub(F)
                                                    Dim I As Online_Salesitem = F
                                                    For Each R As DataGridViewRow In I.REPORTGRID.Rows
                                                        Rows.Add(String.Join("|", {R.Cells("Ref_ID").Value, R.Cells("Product").Value, R.Cells("Quantity").Value, R.Cells("Rate").Value, R.Cells("Amount").Value}))
                                                    Next
                                                    I.Close()
                                                End Sub)
        ' Clicks the status cell of the second order, which opens its items.
        CellClick(D.dgv, "And_Status", 1)
        Assert.Equal(2, Rows.Count)
        ' One item line for the second order: the ONLINE item, 3 at 40.00, amount 120.
        Assert.Matches("^" & Ref(1) & "\|ONLINE\d+\|3\.00\|40\.00\|120$", Rows(0))
        ' The last row is the total, with only the amount filled.
        Assert.Equal("||||120", Rows(1))
    End Sub

    ' A catalogue of group SAREES with a published item with an image, a published item without,
    ' and an item not yet in the store; group KURTIS and its two items not yet in the store.
    Private Shared Function OpenCatalogue() As frmAndroidImage
        ' Empties and fills the catalogue: Status 1 marks an item not yet in the store, while 0 or
        ' NULL marks a published one.
        TestDatabase.Ready()
        Catalog("Delete From ImageTable; Delete From Master_Product")
        Catalog("Insert Into ImageTable(ID,Name,Category,RegularName) Values(1,'red-saree.jpg','SAREES','Red Saree')")
        Catalog("Insert Into ImageTable(ID,Name,Category,RegularName) Values(2,'blue-saree.jpg','SAREES','Blue Saree')")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(10,'SAREES',NULL,1,0,NULL)")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(11,'Red Saree','SAREES',0,0,1)")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(12,'Blue Saree','SAREES',0,1,NULL)")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(13,'Green Saree','SAREES',0,NULL,NULL)")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(20,'KURTIS',NULL,1,1,NULL)")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(21,'Cotton Kurti','KURTIS',0,1,NULL)")
        Catalog("Insert Into Master_Product(ID,Name,Parent,Isgroup,Status,ImageID) Values(22,'Silk Kurti','KURTIS',0,1,NULL)")
        TestDatabase.MenuClick("Tools", "Store Catalogue")
        Dim F As frmAndroidImage = Opened(Of frmAndroidImage)()
        ' Loads the published items, waiting until the status reads Done.
        F.BTN_LoadItems.PerformClick()
        WaitFor(F.LStatus, "Done")
        Return F
    End Function

    <Fact>
    Public Sub Catalogue_lists_the_store_items_with_their_images()
        Dim F As frmAndroidImage = OpenCatalogue()
        ' Only the two published SAREES items are listed; the item with Status 1 and the KURTIS
        ' group's items are not.
        Assert.Equal({"Green Saree", "Red Saree"}, Column(F.DGV, "ProductName").OrderBy(Function(N) N))
        Dim Red As DataGridViewRow = F.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("ProductName").Value = "Red Saree")
        Assert.Equal({"SAREES", "red-saree.jpg", "Add Image"}, {Red.Cells("Category").Value, Red.Cells("Images").Value, Red.Cells("AddImage").Value})
        ' The row's Tag holds the item's catalogue ID.
        Assert.Equal(11, CInt(Red.Tag))
        ' An item with no ImageID shows No Image.
        Assert.Equal("No Image", F.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("ProductName").Value = "Green Saree").Cells("Images").Value)
    End Sub

    <Fact>
    Public Sub Adding_a_group_puts_the_group_and_its_items_in_the_store()
        Dim F As frmAndroidImage = OpenCatalogue()
        ' The group search is answered with the first group found for KURT.
        AnswerSearch("KURT")
        ' The status is cleared so WaitFor sees a new Done, not the one left from loading.
        F.LStatus.Text = ""
        F.BTN_AddITEMS.PerformClick()
        WaitFor(F.LStatus, "Done")
        ' The group and both of its items are now published.
        Assert.Equal(0, CInt(Catalog("Select Count(*) From Master_Product Where ID In (20,21,22) And Status<>0")))
        ' The unpublished item of the other group keeps Status 1.
        Assert.Equal(1, CInt(Catalog("Select Status From Master_Product Where ID=12")))
        F.LStatus.Text = ""
        F.BTN_LoadItems.PerformClick()
        WaitFor(F.LStatus, "Done")
        Assert.Contains("Silk Kurti", Column(F.DGV, "ProductName"))
    End Sub

    <Fact>
    Public Sub Setting_an_items_image_stores_it_and_shows_its_name()
        Dim F As frmAndroidImage = OpenCatalogue()
        Dim Row As Integer = F.DGV.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("ProductName").Value = "Green Saree").Index
        ' The image search is answered with the first image found for blue, the one with
        ' ImageTable ID 2.
        AnswerSearch("blue")
        F.LStatus.Text = ""
        CellClick(F.DGV, "AddImage", Row)
        WaitFor(F.LStatus, "Done")
        Assert.Equal("blue-saree.jpg", F.DGV.Rows(Row).Cells("Images").Value)
        ' The item's ImageID now points to that image.
        Assert.Equal(2, CInt(Catalog("Select ImageID From Master_Product Where ID=13")))
    End Sub

    <Fact>
    Public Sub Insert_MYSQL_inserts_the_given_fields_and_values()
        TestDatabase.Ensure()
        Dim Name As String = TestDatabase.Unique("PC")
        ' Parameter names, paired by position with the values below.
        Dim Fields As New ArrayList From {"@companyname", "@phone", "@city", "@email", "@datafile", "@name"}
        Dim Values As New ArrayList From {"Asha Stores", "9000000003", "Salem", "asha@shop.test", "key-1", Name}
        Dim Seen As New List(Of String)
        ' Records the text of any message box; an insert that goes through shows none.
        AnswerMsg(Seen)
        Dim Done As Boolean = General_Class.Insert_MYSQL("INSERT INTO contacts (`companyname`, `phone`, `city`, `email`, `datafile`, `name`) values (@companyname,@phone,@city,@email,@datafile,@name)", Fields, Values)
        Assert.Empty(Seen)
        Assert.True(Done)
        Using Con As New MySql.Data.MySqlClient.MySqlConnection(Settings.MySQLConnectionString)
            Con.Open()
            ' Reads the row back through a separate connection, by the unique name.
            Using Cmd As New MySql.Data.MySqlClient.MySqlCommand("Select Concat_WS('|',companyname,phone,city,email,datafile) From contacts Where name=@name", Con)
                Cmd.Parameters.AddWithValue("@name", Name)
                Assert.Equal("Asha Stores|9000000003|Salem|asha@shop.test|key-1", Cmd.ExecuteScalar())
            End Using
        End Using
    End Sub
End Class
