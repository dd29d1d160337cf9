Imports System.IO
Imports System.Reflection
' The agency re-order sheet (MASTER_AGENCY_ORDER), the KOT product master (MASTER_Kotproduct) and
' the weighing-scale item file (frmBarcodeWeighingSticker), opened as MAINFORM's menu entries
' open them.
Public Class ProductTests

    Private Shared Function Number(ByVal Sql As String) As Decimal
        Return General_Class.SingleDecimal(Sql)
    End Function

    Private Shared Function Supplier(ByVal Name As String) As Integer
        Exec("Insert Into Master_Account(Name,FullName,ISGroup,AccountType) Values('" & Name & "','" & Name & "',0,4)")
        Return Number("Select Max(ID) From Master_Account Where Name='" & Name & "'")
    End Function

    ' A product with its default price list row.
    Private Shared Function Product(ByVal Name As String, ByVal Group As String, ByVal SupplierID As Integer, ByVal Stock As Decimal, ByVal Min As Integer, ByVal Max As Integer, Optional ByVal Root As String = "") As Integer
        Exec("Insert Into Master_Product(Name,Parent,Root,IsGroup,Supplier,Quantity,MinQty,MaxQty,Status,Batch) Values('" & Name & "','" & Group & "','" & Root & "',0," & SupplierID & "," & Stock & "," & Min & "," & Max & ",0,0)")
        Dim ID As Integer = Number("Select Max(ID) From Master_Product Where Name='" & Name & "'")
        ' The ProductName column of the price list holds the product's ID, not its name. Every
        ' product made here gets Unit 0, a sales rate of 10 and a purchase rate of 8. The KOT list
        ' test expects that rate of 10.
        Exec("Insert Into Master_PriceList(ProductName,Unit,Salesrate,Purchaserate) Values(" & ID & ",0,10,8)")
        ' DefaultUnit points at the price-list row just inserted. Later tests follow
        ' Master_Product.DefaultUnit to Master_PriceList.ID to reach the product's unit and rate,
        ' so this link must be set before any of them run.
        Exec("Update Master_Product Set DefaultUnit=(Select Max(ID) From Master_PriceList Where ProductName=" & ID & ") Where ID=" & ID)
        Return ID
    End Function

    ' A click on one of the form's labels that act as buttons.
    Private Shared Sub Click(ByVal C As Control)
        ' Control.OnClick is protected, and Label has no PerformClick. The method is reached by
        ' reflection, so the form's Click handlers run as they would on a real mouse click.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, New Object() {EventArgs.Empty})
    End Sub

    ' Answers the next SEARCHDIALOG: types Typed and picks the first row with Enter.
    Private Shared Sub AnswerSearch(ByVal Typed As String)
        ' The handler must be registered before the action that opens the dialog, as every caller
        ' here does. If the search finds no rows, the current cell is left as it was before Enter
        ' is sent.
        TestDatabase.Answer("SEARCHDIALOG", Sub(F)
                                                Dim S As SEARCHDIALOG = F
                                                S.SEARCHTXT.Text = Typed
                                                If S.DGV.Rows.Count > 0 Then S.DGV.CurrentCell = S.DGV.Rows(0).Cells(1)
                                                Dim M As New Message
                                                ' Sending Enter through the dialog's own
                                                ' ProcessCmdKey, with an empty Message, makes the
                                                ' dialog pick the current row by its own key
                                                ' handling instead of the test setting a result.
                                                GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(S, New Object() {M, Keys.Enter})
                                            End Sub)
    End Sub

    ' Answers the next frmSEARCH: types Typed and takes the first row.
    Private Shared Sub AnswerPick(ByVal Typed As String)
        ' Unlike AnswerSearch, this assumes the search finds at least one row: Rows(0) throws on
        ' an empty grid. The pick is confirmed with OK_Button rather than the Enter key.
        TestDatabase.Answer("frmSEARCH", Sub(F)
                                             Dim S As frmSEARCH = F
                                             S.TSearch.Text = Typed
                                             S.DGV.CurrentCell = S.DGV.Rows(0).Cells(1)
                                             S.OK_Button.PerformClick()
                                         End Sub)
    End Sub

    Private Shared Function Row(ByVal F As MASTER_AGENCY_ORDER, ByVal Name As String) As DataGridViewRow
        ' Group heading rows and product rows share the GroupName column. First throws when no row
        ' carries the name, so a missing product fails the test here.
        Return F.PGrid.Rows.Cast(Of DataGridViewRow).First(Function(R) Convert.ToString(R.Cells("GroupName").Value) = Name)
    End Function

    ' A supplier with group G: A (stock 3, Min 5, Max 20, ordered 7, a batch with WSQty 4),
    ' B (stock 6, Min 5, Max 20) and C (stock 1, Min 5, Max 0); the sheet open on that supplier.
    Private Function SheetWithSupplier(ByRef Key As String) As MASTER_AGENCY_ORDER
        ' Key is ByRef so the caller learns the unique prefix behind every supplier, group and
        ' product name made here. That keeps rows from earlier tests out of this sheet.
        Ready()
        Key = Unique("AO")
        Dim S As Integer = Supplier("SUP" & Key)
        Dim A As Integer = Product(Key & "A", "G" & Key, S, 3, 5, 20)
        Product(Key & "B", "G" & Key, S, 6, 5, 20)
        Product(Key & "C", "G" & Key, S, 1, 5, 0)
        ' OrderQty is written straight to the product so the sheet can be checked for loading an
        ' order already stored.
        Exec("Update Master_Product Set OrderQty=7 Where ID=" & A)
        ' Only A gets a batch. Its WSQty 4 and MRP 50 are the values the first test expects in A's
        ' WQty and MRP cells.
        Exec("Insert Into Master_BatchList(Product,BatchNo,Quantity,MRP,SalesRate,WSQty,StopSales) Values(" & A & ",'B1',3,50,45,4,0)")
        ' The form is opened through the same menu handler MAINFORM uses, then fetched by type.
        Main.Open_AgencyOrder(Nothing, EventArgs.Empty)
        Dim F As MASTER_AGENCY_ORDER = Opened(Of MASTER_AGENCY_ORDER)()
        ' The answer is queued before the LLINENAME click, because that click is what opens the
        ' supplier search.
        AnswerSearch("SUP" & Key)
        Click(F.LLINENAME)
        Return F
    End Function

    <Fact>
    Public Sub Agency_order_loads_the_supplier_products_under_their_group_with_stock_Min_Max_and_Req()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        ' LLINENAME.Tag holds the account ID of the supplier picked in the search.
        Assert.Equal(CInt(Number("Select ID From Master_Account Where Name='SUP" & Key & "'")), CInt(F.LLINENAME.Tag))
        ' Four rows: the heading for group G plus the products A, B and C.
        Assert.Equal(4, F.PGrid.Rows.Count)
        Assert.Equal("G" & Key, F.PGrid.Rows(0).Cells("GroupName").Value)
        Dim A As DataGridViewRow = Row(F, Key & "A")
        Assert.Equal(3.0, CDbl(A.Cells("Quantity").Value))
        Assert.Equal(5.0, CDbl(A.Cells("Min").Value))
        Assert.Equal(20.0, CDbl(A.Cells("Max").Value))
        Assert.Equal(4.0, CDbl(A.Cells("WQty").Value))
        Assert.Equal(50.0, CDbl(A.Cells("MRP").Value))
        Assert.Equal(7.0, CDbl(A.Cells("OrderQty").Value))
        F.Close()
    End Sub

    ' Req = Max - Stock while the stock is at or under Min, else 0; a Max of 0 orders nothing.
    <Fact>
    Public Sub Agency_order_Req_is_Max_less_stock_only_at_or_under_Min_and_with_a_Max()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        ' A: stock 3 is at or under Min 5, so Req = 20 − 3 = 17. B: stock 6 is above Min 5, so 0.
        ' C: stock 1 is under Min, but Max 0 gives 0.
        Assert.Equal(17.0, CDbl(Row(F, Key & "A").Cells("Req").Value))
        Assert.Equal(0.0, CDbl(Row(F, Key & "B").Cells("Req").Value))
        Assert.Equal(0.0, CDbl(Row(F, Key & "C").Cells("Req").Value))
        ' An edit of Min recomputes it: B with Min 6 is at its minimum.
        Dim B As DataGridViewRow = Row(F, Key & "B")
        B.Cells("Min").Value = 6
        ' OnCellEndEdit is protected. It is invoked with the Min column's index and B's row index
        ' to raise CellEndEdit as if the user had just left the cell. After that, B's stock 6 ≤
        ' Min 6, so Req = 20 − 6 = 14.
        GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.PGrid, New Object() {New DataGridViewCellEventArgs(F.Min.Index, B.Index)})
        Assert.Equal(14.0, CDbl(B.Cells("Req").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_save_writes_Min_Max_order_and_unit_and_they_come_back()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        Dim A As DataGridViewRow = Row(F, Key & "A")
        A.Cells("Min").Value = 8 : A.Cells("Max").Value = 30 : A.Cells("OrderQty").Value = 12 : A.Cells("Unit").Value = "BOX"
        Click(F.BTNSave)
        ' Save empties the grid, so the values below are read back from the database only.
        Assert.Equal(0, F.PGrid.Rows.Count)
        Dim ID As String = "(Select ID From Master_Product Where Name='" & Key & "A')"
        Assert.Equal(8, Number("Select MinQty From Master_Product Where ID=" & ID))
        Assert.Equal(30, Number("Select MaxQty From Master_Product Where ID=" & ID))
        Assert.Equal(12, Number("Select OrderQty From Master_Product Where ID=" & ID))
        Assert.Equal("BOX", General_Class.SingleString("Select Unit From Master_Product Where ID=" & ID))
        ' ODate is stamped with the date of the save.
        Assert.Equal(Today, CDate(General_Class.SingleString("Select ODate From Master_Product Where ID=" & ID)))
        ' Picking the supplier again shows the saved order, and a second Save keeps it.
        AnswerSearch("SUP" & Key)
        Click(F.LLINENAME)
        ' The order saved above comes back when the same supplier is picked again. The second Save
        ' shows that saving an unchanged sheet leaves OrderQty at 12 rather than clearing it.
        Assert.Equal(12.0, CDbl(Row(F, Key & "A").Cells("OrderQty").Value))
        Click(F.BTNSave)
        Assert.Equal(12, Number("Select OrderQty From Master_Product Where ID=" & ID))
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_adds_a_product_or_a_whole_group_to_the_supplier()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        Dim S As Integer = CInt(F.LLINENAME.Tag)
        ' The loose product starts with no supplier (0) and in a group of its own, so only the add
        ' can link it to this supplier.
        Dim Loose As Integer = Product(Key & "LOOSE", "H" & Key, 0, 2, 0, 0)
        AnswerSearch(Key & "LOOSE")
        ' One Yes answers the single confirmation asked when a plain product is added.
        AnswerMsg(Nothing, DialogResult.Yes)
        Click(F.BTN_AREA)
        Assert.Equal(S, Number("Select Supplier From Master_Product Where ID=" & Loose))
        ' The added product is appended as the last row, under its own name rather than under a
        ' group heading.
        Assert.Equal(Key & "LOOSE", F.PGrid.Rows(F.PGrid.Rows.Count - 1).Cells("GroupName").Value)
        Assert.Equal(2.0, CDbl(F.PGrid.Rows(F.PGrid.Rows.Count - 1).Cells("Quantity").Value))
        ' A group: after the confirm and "update all its products" every product of it moves.
        Exec("Insert Into Master_Product(Name,IsGroup) Values('K" & Key & "',1)")
        Dim K1 As Integer = Product(Key & "K1", "K" & Key, 0, 1, 0, 0)
        Dim K2 As Integer = Product(Key & "K2", "K" & Key, 0, 1, 0, 0)
        AnswerSearch("K" & Key)
        AnswerMsg(Nothing, DialogResult.Yes, DialogResult.Yes)
        Click(F.BTN_AREA)
        Assert.Equal(S, Number("Select Supplier From Master_Product Where ID=" & K1))
        Assert.Equal(S, Number("Select Supplier From Master_Product Where ID=" & K2))
        Assert.Contains(F.PGrid.Rows.Cast(Of DataGridViewRow), Function(R) Convert.ToString(R.Cells("GroupName").Value) = Key & "K2")
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_reset_clears_the_supplier_orders()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        ' Unit and ODate are set first, so the reset can be seen to clear them as well as
        ' OrderQty.
        Exec("Update Master_Product Set Unit='BOX',ODate='01/05/2025' Where Name='" & Key & "A'")
        Click(F.Label3)
        Assert.Equal(0, Number("Select OrderQty From Master_Product Where Name='" & Key & "A'"))
        ' After the reset, ODate is null and Unit is the empty string, not null.
        Assert.Equal(1, Number("Select Count(*) From Master_Product Where Name='" & Key & "A' And ODate Is Null And Unit=''"))
        ' The open grid is updated too, not only the table.
        Assert.Equal(0.0, CDbl(Row(F, Key & "A").Cells("OrderQty").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_default_agencies_are_chosen_and_list_their_products_at_or_under_Min()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        TestDatabase.Answer("frmAgencies", Sub(D)
                                               Dim A As frmAgencies = D
                                               For i As Integer = 0 To A.AgencyList.Items.Count - 1
                                                   ' Every item is set explicitly, checked only if it
                                                   ' is this test's supplier. Agencies from earlier
                                                   ' tests are therefore unchecked.
                                                   A.AgencyList.SetItemChecked(i, A.AgencyList.Items(i).ToString = "SUP" & Key)
                                               Next
                                               A.OK_Button.PerformClick()
                                           End Sub)
        F.DefaultagencyBTN.PerformClick()
        ' The chosen names are stored between ~ marks in General_Settings, and the same text is
        ' held in Main.GENERAL_OPTIONS_1.
        Assert.Equal("~SUP" & Key & "~", General_Class.SingleString("Select Value1 From General_Settings Where Description='AUTO_AGENCY_ORDER'"))
        Assert.Equal("~SUP" & Key & "~", Main.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER"))
        ' The heading joins the supplier name cut to 10 characters, a colon and the group name.
        Assert.Equal(Left("SUP" & Key, 10) & ":G" & Key, F.PGrid.Rows(0).Cells("GroupName").Value)
        Dim Names = F.PGrid.Rows.Cast(Of DataGridViewRow).Skip(1).Select(Function(R) R.Cells("GroupName").Value.ToString).ToList
        ' Only A (3 ≤ 5) and C (1 ≤ 5) are listed, while B (6 > 5) is left out. C is listed even
        ' with Max 0, so this list goes by Min alone, unlike Req.
        Assert.Equal(New String() {Key & "A", Key & "C"}, Names.ToArray)
        ' The "Default Agencies" label lists the same.
        F.PGrid.Rows.Clear()
        Click(F.Label4)
        ' Label4 rebuilds the list from the stored setting: one heading plus A and C gives 3 rows.
        Assert.Equal(3, F.PGrid.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_edits_the_product_and_its_batches()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        ' The current cell chooses the product that EditProduct and EditBatch act on.
        F.PGrid.CurrentCell = Row(F, Key & "A").Cells("GroupName")
        TestDatabase.Answer("frmKotproduct", Sub(D)
                                                 Dim P As frmKotproduct = D
                                                 ' The product editor opens already filled with the
                                                 ' product's group.
                                                 Assert.Equal("G" & Key, P.GroupNameTxt.Text)
                                                 P.MRPTxt.Text = "99"
                                                 P.OK_Button.PerformClick()
                                             End Sub)
        F.EditProduct.PerformClick()
        Assert.Equal(99, Number("Select MRP From Master_Product Where Name='" & Key & "A'"))
        ' Count starts at −1, so if the batch screen never opens, the assertion at 214 fails.
        Dim Count As Integer = -1
        TestDatabase.Answer("MASTER_BATCH", Sub(D)
                                                Dim B As MASTER_BATCH = D
                                                ' The new-row placeholder is excluded, leaving the
                                                ' single batch B1 made in the setup.
                                                Count = B.DGV.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow)
                                                B.DGV.Rows(0).Cells("MRP").Value = "60"
                                                B.BTN_Save.PerformClick()
                                                B.Close()
                                            End Sub)
        F.EditBatch.PerformClick()
        Assert.Equal(1, Count)
        Assert.Equal(60, Number("Select MRP From Master_BatchList Where Product=(Select ID From Master_Product Where Name='" & Key & "A')"))
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_changes_supplier_unit_and_group_of_a_product()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        Dim Other As Integer = Supplier("OTH" & Key)
        Exec("Insert Into Master_Unit(Name) Values('U" & Key & "')")
        Exec("Insert Into Master_Product(Name,IsGroup) Values('NG" & Key & "',1)")
        Click(F.BTNRefresh)
        F.PGrid.CurrentCell = Row(F, Key & "B").Cells("GroupName")
        AnswerPick("U" & Key)
        F.BTN_ChangeUnit.PerformClick()
        ' Changing the unit rewrites the Unit of the price-list row that DefaultUnit points at.
        ' The link stays and the new unit is stored in that row.
        Assert.Equal(Number("Select ID From Master_Unit Where Name='U" & Key & "'"), Number("Select Unit From Master_PriceList Where ID=(Select DefaultUnit From Master_Product Where Name='" & Key & "B')"))
        AnswerPick("NG" & Key)
        F.BTN_Changegroup.PerformClick()
        Assert.Equal("NG" & Key, General_Class.SingleString("Select Parent From Master_Product Where Name='" & Key & "B'"))
        ' After B moves to the new group, the sheet drops from four rows to three.
        Assert.Equal(3, F.PGrid.Rows.Count)
        F.PGrid.CurrentCell = Row(F, Key & "A").Cells("GroupName")
        AnswerSearch("OTH" & Key)
        F.BTN_Change.PerformClick()
        Assert.Equal(Other, Number("Select Supplier From Master_Product Where Name='" & Key & "A'"))
        ' Once A's supplier is another account, A is taken off this supplier's sheet.
        Assert.DoesNotContain(F.PGrid.Rows.Cast(Of DataGridViewRow), Function(R) Convert.ToString(R.Cells("GroupName").Value) = Key & "A")
        F.Close()
    End Sub

    ' By sales: the order is what was sold and used in production over the period beyond the
    ' stock (each part floored at 0), and Req shows the gross use under the caption "Sales".
    <Fact>
    Public Sub Agency_order_by_sales_orders_the_period_use_beyond_stock()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        Dim A As String = "(Select ID From Master_Product Where Name='" & Key & "A')"
        ' These dates are read month first, as the expected totals show: 03/10 and 03/12 fall in
        ' the March range, while 05/10, carrying 100 units, does not.
        Exec("Insert Into Sales_Header(VNo,Date) Values('S" & Key & "','03/10/2025')")
        Exec("Insert Into Sales_Header(VNo,Date) Values('T" & Key & "','05/10/2025')")
        Exec("Insert Into Sales_Body(VNo,Product,UnitQty) Select 'S" & Key & "',ID,10 From Master_Product Where Name='" & Key & "A'")
        Exec("Insert Into Sales_Body(VNo,Product,UnitQty) Select 'T" & Key & "',ID,100 From Master_Product Where Name='" & Key & "A'")
        Exec("Insert Into Production_Header(VNo,Date) Values('P" & Key & "','03/12/2025')")
        Exec("Insert Into RawMaterial_Body(VNo,Product,UnitQty) Select 'P" & Key & "',ID,2 From Master_Product Where Name='" & Key & "A'")
        TestDatabase.Answer("frmDateSEARCHES", Sub(D)
                                                   Dim DS As frmDateSEARCHES = D
                                                   DS.Tfromdate.Value = New Date(2025, 3, 1)
                                                   DS.Ttodate.Value = New Date(2025, 3, 31)
                                                   DS.OK_Button.PerformClick()
                                               End Sub)
        F.BTNOrderbysales.PerformClick()
        Assert.Equal("Sales", F.Req.HeaderText)
        ' Sold 10 and used 2 against a stock of 3: 7 + 0 to order, 12 used.
        Assert.Equal(7.0, CDbl(Row(F, Key & "A").Cells("OrderQty").Value))
        Assert.Equal(12.0, CDbl(Row(F, Key & "A").Cells("Req").Value))
        Assert.Equal(0.0, CDbl(Row(F, Key & "B").Cells("Req").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_label_select_and_clear_count_the_batches()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        ' Every product's label flag is cleared first, so the caption's count starts from zero
        ' whatever earlier tests selected.
        Exec("Update Master_Product Set PrintLabel=0 Where PrintLabel=1")
        F.PGrid.CurrentCell = Row(F, Key & "A").Cells("GroupName")
        F.LabelPrint.PerformClick()
        Assert.Equal(1, Number("Select PrintLabel From Master_Product Where Name='" & Key & "A'"))
        ' The caption carries the number of products selected for labels.
        Assert.Equal("Label Select 1", F.LabelPrint.Text)
        F.LabelClear.PerformClick()
        ' Clear resets the flag on every product, not only on this supplier's.
        Assert.Equal(0, Number("Select Count(*) From Master_Product Where PrintLabel=1"))
        Assert.Equal("Label Select 0", F.LabelPrint.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub Agency_order_purchase_history_lists_the_product_purchases()
        Dim Key As String = ""
        Dim F As MASTER_AGENCY_ORDER = SheetWithSupplier(Key)
        ' The purchase is booked against the supplier's account ID taken from LLINENAME.Tag.
        Exec("Insert Into Purchase_Header(VNo,Date,Account) Values('PU" & Key & "','02/01/2025'," & CInt(F.LLINENAME.Tag) & ")")
        Exec("Insert Into Purchase_Body(VNo,Product,Quantity,NetAmount) Select 'PU" & Key & "',ID,24,480 From Master_Product Where Name='" & Key & "A'")
        F.PGrid.CurrentCell = Row(F, Key & "A").Cells("GroupName")
        Dim Lines As DataTable = Nothing, Title As String = ""
        TestDatabase.Answer("Ledger", Sub(D)
                                          Dim L As Ledger = D
                                          ' The ledger's grid source is taken as a DataTable, and
                                          ' Label1 carries the product's name.
                                          Lines = L.DGV.DataSource : Title = L.Label1.Text
                                          L.Close()
                                      End Sub)
        F.PurchaseHistoryToolStripMenuItem.PerformClick()
        Assert.Equal(Key & "A", Title)
        Assert.Equal(1, Lines.Rows.Count)
        Assert.Equal("PU" & Key, Lines.Rows(0)("VNo"))
        ' The ledger shows the account's name as Party, resolved from the account ID stored on the
        ' purchase.
        Assert.Equal("SUP" & Key, Lines.Rows(0)("Party"))
        Assert.Equal(24D, CDec(Lines.Rows(0)("Quantity")))
        F.Close()
    End Sub
    ' The list's grid (a Private field of its designer).
    Private Shared Function KotGrid(ByVal F As MASTER_Kotproduct) As DataGridView
        ' Controls.Find searches nested controls because the second argument is True. Indexing (0)
        ' throws if no DGV exists.
        Return F.Controls.Find("DGV", True)(0)
    End Function

    Private Shared Function KotRow(ByVal F As MASTER_Kotproduct, ByVal Name As String) As DataGridViewRow
        ' FirstOrDefault returns Nothing when no row matches, which lets the test check that a
        ' product is absent.
        Return KotGrid(F).Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(R) Convert.ToString(R.Cells("Product").Value) = Name)
    End Function

    ' Two KOT groups: each heads its products, with the tax name and the default unit's rate.
    <Fact>
    Public Sub Kot_master_lists_the_KOT_products_by_group_and_refreshes()
        Ready()
        Dim Key As String = Unique("KT")
        ' A tax is an account with AccountType 50 and its rate in TaxRate. The product's Tax
        ' column holds that account's ID.
        Exec("Insert Into Master_Account(Name,FullName,ISGroup,AccountType,TaxRate) Values('GST5" & Key & "','',0,50,5)")
        Dim P1 As Integer = Product(Key & "TEA", "A" & Key, 0, 0, 0, 0, "KOTPRODUCT")
        Product(Key & "COFFEE", "B" & Key, 0, 0, 0, 0, "KOTPRODUCT")
        ' SOAP shares group A but has Root OTHER, so it must not appear in the KOT list.
        Product(Key & "SOAP", "A" & Key, 0, 0, 0, 0, "OTHER")
        Exec("Update Master_Product Set Tax=(Select Max(ID) From Master_Account Where Name='GST5" & Key & "') Where ID=" & P1)
        Main.Open_KotMaster(Nothing, EventArgs.Empty)
        Dim F As MASTER_Kotproduct = Opened(Of MASTER_Kotproduct)()
        Dim Head As DataGridViewRow = KotRow(F, "A" & Key)
        Assert.Equal(Color.Green, Head.DefaultCellStyle.BackColor)
        ' A product sits directly under its group's heading row.
        Dim Tea As DataGridViewRow = KotGrid(F).Rows(Head.Index + 1)
        Assert.Equal(Key & "TEA", Tea.Cells("Product").Value)
        Assert.Equal("GST5" & Key, Tea.Cells("Tax").Value)
        ' The rate of 10 comes from the default price-list row written by Product.
        Assert.Equal(10D, CDec(Tea.Cells("SalesRate").Value))
        Assert.Equal(Key & "COFFEE", KotGrid(F).Rows(KotRow(F, "B" & Key).Index + 1).Cells("Product").Value)
        Assert.Null(KotRow(F, Key & "SOAP"))
        ' MILK is added while the form is open, so only the refresh can bring it into the grid.
        Product(Key & "MILK", "A" & Key, 0, 0, 0, 0, "KOTPRODUCT")
        Click(F.BTN_REFRESH)
        Assert.NotNull(KotRow(F, Key & "MILK"))
        F.Close()
    End Sub

    ' New product: the group is picked (a new name makes the group), then the product is filled.
    <Fact>
    Public Sub Kot_master_new_product_in_a_new_group_and_edit_with_Enter()
        Ready()
        Dim Key As String = Unique("KN")
        Main.Open_KotMaster(Nothing, EventArgs.Empty)
        Dim F As MASTER_Kotproduct = Opened(Of MASTER_Kotproduct)()
        TestDatabase.Answer("PRODUCTGROUP", Sub(D)
                                                Dim G As PRODUCTGROUP = D
                                                G.GroupNameTxt.Text = "JUICE" & Key
                                                ' The product editor's answer is queued inside the
                                                ' group dialog's answer, before its OK. Pressing OK
                                                ' is what opens the editor, already filled with the
                                                ' new group.
                                                TestDatabase.Answer("frmKotproduct", Sub(D2)
                                                                                         Dim P As frmKotproduct = D2
                                                                                         Assert.Equal("JUICE" & Key, P.GroupNameTxt.Text)
                                                                                         P.NameTxt.Text = "LIME" & Key
                                                                                         ' The unit is typed as a name that is not yet in
                                                                                         ' Master_Unit. The check below shows a unit row with
                                                                                         ' that name ends up linked through the default
                                                                                         ' price-list row.
                                                                                         P.UnitCombo.Text = "GLS" & Key
                                                                                         P.SalesRateTxt.Text = "30"
                                                                                         P.OK_Button.PerformClick()
                                                                                     End Sub)
                                                G.OK_Button.PerformClick()
                                            End Sub)
        Click(F.BTN_Newproduct)
        Assert.Equal(1, Number("Select Count(*) From Master_Product Where Name='JUICE" & Key & "' And IsGroup=1 And Root='KOTPRODUCT'"))
        Assert.Equal(1, Number("Select Count(*) From Master_Product Where Name='LIME" & Key & "' And Parent='JUICE" & Key & "' And Root='KOTPRODUCT' And IsGroup=0"))
        Assert.Equal("GLS" & Key, General_Class.SingleString("Select Name From Master_Unit Where ID=(Select Unit From Master_PriceList Where ID=(Select DefaultUnit From Master_Product Where Name='LIME" & Key & "'))"))
        Dim Lime As DataGridViewRow = KotRow(F, "LIME" & Key)
        Assert.Equal(30D, CDec(Lime.Cells("SalesRate").Value))
        KotGrid(F).CurrentCell = Lime.Cells("Product")
        TestDatabase.Answer("frmKotproduct", Sub(D)
                                                 Dim P As frmKotproduct = D
                                                 Assert.Equal("LIME" & Key, P.NameTxt.Text)
                                                 Assert.Equal("30", P.SalesRateTxt.Text)
                                                 P.SalesRateTxt.Text = "35"
                                                 P.OK_Button.PerformClick()
                                             End Sub)
        ' DGV_KeyDown is a private handler. It is invoked directly with Enter, which opens the
        ' editor on the current row. The grid then shows the new rate.
        GetType(MASTER_Kotproduct).GetMethod("DGV_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, New Object() {KotGrid(F), New KeyEventArgs(Keys.Enter)})
        Assert.Equal(35D, CDec(KotRow(F, "LIME" & Key).Cells("SalesRate").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub Kot_master_new_group_and_tax_master()
        Ready()
        Dim Key As String = Unique("KG")
        Main.Open_KotMaster(Nothing, EventArgs.Empty)
        Dim F As MASTER_Kotproduct = Opened(Of MASTER_Kotproduct)()
        ' The group name is queued before MPGroup opens PRODUCTGROUP.
        AnswerInputGroup("SNACK" & Key)
        Click(F.MPGroup)
        Assert.Equal(1, Number("Select Count(*) From Master_Product Where Name='SNACK" & Key & "' And IsGroup=1 And Root='KOTPRODUCT'"))
        TestDatabase.Answer("MASTER_TAX", Sub(D)
                                              Dim T As MASTER_TAX = D
                                              ' A new row is added to the tax grid and filled
                                              ' before saving. The tax is then stored as an
                                              ' account with AccountType 50.
                                              Dim i As Integer = T.DGV.Rows.Add()
                                              T.DGV.Rows(i).Cells("TaxName").Value = "GST12" & Key
                                              T.DGV.Rows(i).Cells("TaxRate").Value = "12"
                                              T.BTN_Save.PerformClick()
                                              T.Close()
                                          End Sub)
        Click(F.BTN_Tax)
        Assert.Equal(12, Number("Select TaxRate From Master_Account Where Name='GST12" & Key & "' And AccountType=50"))
        F.Close()
    End Sub

    Private Shared Sub AnswerInputGroup(ByVal Name As String)
        ' This answers only the group dialog. No product editor is expected after its OK.
        TestDatabase.Answer("PRODUCTGROUP", Sub(D)
                                                Dim G As PRODUCTGROUP = D
                                                G.GroupNameTxt.Text = Name
                                                G.OK_Button.PerformClick()
                                            End Sub)
    End Sub

    ' Opens the weighing-scale screen, lets Act drive it and closes it.
    Private Sub Weighing(ByVal Act As Action(Of frmBarcodeWeighingSticker))
        Ready()
        ' The answer is registered before the screen opens. Because the callback closes the screen
        ' after Act, each call sees the settings freshly loaded from the database.
        TestDatabase.Answer("frmBarcodeWeighingSticker", Sub(D)
                                                             Act(D)
                                                             D.Close()
                                                         End Sub)
        Main.Open_WeighingSticker(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Weighing_scale_settings_are_saved_and_loaded_again()
        ' A unique temporary path keeps repeated runs from reading an older file.
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Unique("scale") & ".txt")
        Dim Seen As New List(Of String)
        Weighing(Sub(W)
                     W.Value1_Sticker_CHK.Checked = True
                     W.Separator_TXT.Text = " ; "
                     W.Value2_Location_TXT.Text = Path
                     W.Value3_Product_Txt.Text = "~FRUIT~"
                     W.Wei_Sep_Scan_Sticker_CHK.Checked = True
                     ' Message texts shown during Save are collected into Seen, so the test can
                     ' check that exactly one message, "Stored", appeared.
                     AnswerMsg(Seen, DialogResult.OK)
                     W.BTN_Save_Settings.PerformClick()
                 End Sub)
        Assert.Equal(New String() {"Stored"}, Seen.ToArray)
        Assert.Equal(Path, General_Class.SingleString("Select Value2 From General_Settings Where Description='Barcode_Weighing_Sticker'"))
        ' The separator typed as " ; " is stored trimmed to ";" and cached in
        ' Main.GENERAL_OPTIONS_4.
        Assert.Equal(";", Main.GENERAL_OPTIONS_4("Barcode_Weighing_Sticker"))
        Assert.Equal("1", General_Class.SingleString("Select Value1 From General_Settings Where Description='Wei_Sep_Scan_Sticker'"))
        Dim Loaded As String = ""
        Weighing(Sub(W) Loaded = W.Value2_Location_TXT.Text & "|" & W.Value3_Product_Txt.Text & "|" & W.Separator_TXT.Text & "|" & W.Value1_Sticker_CHK.Checked)
        ' Reopening loads the path, the group list, the trimmed separator and the checked sticker
        ' option.
        Assert.Equal(Path & "|~FRUIT~|;|True", Loaded)
    End Sub

    ' The item file: a line per product without batches (barcode as number and code), a line per
    ' batch of a batched product (batch number as code), for the groups picked only.
    <Fact>
    Public Sub Weighing_scale_item_file_has_a_line_per_item_or_batch_of_the_chosen_groups()
        Dim Key As String = Unique("WS")
        Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Key & ".txt")
        TestDatabase.Ensure()
        Exec("Insert Into Master_Unit(Name) Values('KG" & Key & "')")
        Exec("Insert Into Master_Product(Name,IsGroup) Values('F" & Key & "',1)")
        Dim Apple As Integer = Product(Key & "APPLE", "F" & Key, 0, 0, 0, 0)
        Dim Grape As Integer = Product(Key & "GRAPE", "F" & Key, 0, 0, 0, 0)
        Product(Key & "NAIL", "N" & Key, 0, 0, 0, 0)
        Exec("Update Master_Product Set BarCode='101' Where ID=" & Apple)
        ' Batch=1 makes GRAPE a batched product, so it is written once per batch rather than once
        ' as a product.
        Exec("Update Master_Product Set BarCode='102',Batch=1 Where ID=" & Grape)
        ' APPLE's default price row gets a real unit and a rate of 120.5. GRAPE's row keeps Unit
        ' 0, which is why its lines end with an empty unit field.
        Exec("Update Master_PriceList Set Unit=(Select ID From Master_Unit Where Name='KG" & Key & "'),Salesrate=120.5 Where ProductName=" & Apple)
        Exec("Insert Into Master_BatchList(Product,BatchNo,SalesRate) Values(" & Grape & ",'G1',80)")
        Exec("Insert Into Master_BatchList(Product,BatchNo,SalesRate) Values(" & Grape & ",'G2',90)")
        Dim Seen As New List(Of String)
        Weighing(Sub(W)
                     ' The group list is cleared first, so only the group picked next, F+Key, is
                     ' exported. NAIL in group N is left out.
                     W.Value3_Product_Txt.Text = ""
                     AnswerSearch("F" & Key)
                     W.BTN_ProductGroup.PerformClick()
                     W.Value2_Location_TXT.Text = Path
                     AnswerMsg(Seen, DialogResult.OK)
                     W.BTN_Update_Items.PerformClick()
                     Assert.Equal("~F" & Key & "~", W.Value3_Product_Txt.Text)
                 End Sub)
        Assert.Equal(New String() {"Updated Success"}, Seen.ToArray)
        Dim Lines() As String = File.ReadAllLines(Path)
        ' The three lines are APPLE once and GRAPE for batches G1 and G2.
        Assert.Equal(3, Lines.Length)
        ' Each line reads barcode, code, name, rate with two decimals, then unit name. APPLE has
        ' no batches, so its barcode also serves as its code.
        Assert.Contains("101,101," & Key & "APPLE,120.50,KG" & Key, Lines)
        Assert.Contains("102,G1," & Key & "GRAPE,80.00,", Lines)
        ' Batch lines keep the product's barcode 102, use the batch number as the code and take
        ' the batch's own rate instead of the price-list rate.
        Assert.Contains("102,G2," & Key & "GRAPE,90.00,", Lines)
    End Sub
End Class
