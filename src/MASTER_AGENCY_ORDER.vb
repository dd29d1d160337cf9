''' <summary>
''' Lets the user pick a supplier account and lists that supplier's active products in PGrid,
''' grouped under bold green header rows, with stock, min/max, rates and order quantities, then
''' writes edited order data back to Master_Product. Loaddata is the central loader, and the
''' handlers that change the supplier, a product's supplier or group, or the filter call it to
''' rebuild the grid from scratch. Product rows carry the product ID in their Tag, while header rows
''' get no Tag, so handlers skip or refuse rows whose Val(Tag) is 0. LLINENAME.Tag holds the
''' selected supplier ID and LLINENAME.AccessibleDescription its bare name. Saving or printing
''' resets them to 0 and "GROUPNAME".
''' </summary>
Public Class MASTER_AGENCY_ORDER
    ''' <summary>
    ''' Row and column of the last cell PGrid_CellENTER highlighted, so the next CellEnter can
    ''' restore that cell's selection colour.
    ''' </summary>
    Dim OLDCellRIndex As Integer = 0, OLDCellCIndex As Integer = 0

    ''' <summary>
    ''' Opens the account search limited to non-group accounts of type 4; on OK it stores the
    ''' supplier and reloads the grid for it.
    ''' </summary>
    Private Sub LLINENAME_Click(sender As System.Object, e As System.EventArgs) Handles LLINENAME.Click
        Using SR As New SEARCHDIALOG
            SR.Tag = "ACCOUNT"
            SR.AccessibleDescription = " and isgroup=0 and accounttype=4 "
            SR.NameDATA = "SUPPLIER"
            SR.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If SR.ShowDialog() = Windows.Forms.DialogResult.OK Then
                LLINENAME.Text = SR.SEARCHTXT.Text
                ' The bare name is kept here because Loaddata overwrites Text with the name plus a
                ' record count and order date.
                LLINENAME.AccessibleDescription = SR.SEARCHTXT.Text
                LLINENAME.Tag = SR.SEARCHTXT.Tag
                Loaddata()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' OrderbySales replaces the OrderQty column expression and must end with a comma, OrderbyReq
    ''' appends an extra select column aliased Req, Sub_String replaces the whole WHERE filter, and
    ''' Def_SupGroup replaces the expression aliased Parent that drives the grouping.
    ''' </summary>
    Sub Loaddata(Optional ByVal OrderbySales As String = "", Optional ByVal OrderbyReq As String = "", _
                 Optional ByVal Sub_String As String = "", Optional ByVal Def_SupGroup As String = "")
        PGrid.Rows.Clear()
        Dim ADDLIST As New ArrayList
        Dim EXECmd As String
        Dim RCD As DataTable
        Dim K As Integer = 0
        Dim ADDORDER As String
        ' Default filter is the selected supplier; Val turns a missing or blank Tag into 0.
        Dim WHERECONDITION As String = " Supplier='" & Val(LLINENAME.Tag) & "' "

        If Sub_String <> "" Then
            WHERECONDITION = Sub_String
        Else
            ' Only when Tag has never been set (Nothing, not the 0 written after saving) and a
            ' sales-based load is asked for, the filter switches to the suppliers named in the
            ' AUTO_AGENCY_ORDER option whose stock is at or below MinQty; "~" in the option text
            ' is turned into quote marks around each name.
            If LLINENAME.Tag Is Nothing And OrderbySales <> "" Then
                WHERECONDITION = " Supplier In (Select Id from Master_Account  Where Name In (" & MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER").ToString.Replace("~", "'") & ")) And Quantity <=MINQty "
            End If
        End If
        EXECmd = " Parent "
        If Def_SupGroup <> "" Then EXECmd = Def_SupGroup

        ' The trailing comma is needed because the Unit column follows directly in the query.
        ADDORDER = " IsNull(OrderQty,0) as OrderQty,"
        If OrderbySales <> "" Then ADDORDER = OrderbySales

        ' One row per active, non-group product; WSQty is the largest WSQty over its batches, and
        ' MRP, SRate and SRate1 are maxima over batches not stopped for sales whose BatchDate
        ' equals the product's Bdate, or over all such batches when Bdate is null. ODate uses
        ' style 103 (dd/mm/yyyy) and Batch is the batch count.
        RCD = Get_Datatable("Select ID,Name," & EXECmd & " as Parent," & _
                            "Description,(Select IsNull(Max(WSQty),0) from Master_Batchlist Where Product=Mp.ID) " & _
                            " as WSQty,Quantity as Qty,IsNull((select Max(MRP) from master_Batchlist where PRODUCT=mp.id " & _
                            "And ISNull(StopSales,0)=0 And (BatchDate =Mp.Bdate or isnull(convert(NVarchar(20),Mp.bdate),'')='') ),0) as MRP," & _
                            "IsNull((select Max(Salesrate) from master_Batchlist where PRODUCT=mp.id And ISNull(StopSales,0)=0 " & _
                            "And (BatchDate =Mp.Bdate or isnull(convert(NVarchar(20),Mp.bdate),'')='')),0) as SRate," & _
                            "IsNull((select Max(Salesrate1) from master_Batchlist where PRODUCT=mp.id And ISNull(StopSales,0)=0 " & _
                            "And (BatchDate =Mp.Bdate or isnull(convert(NVarchar(20),Mp.bdate),'')='')),0) as SRate1," & _
                            "IsNull(SPLInclRate,0) as FRate,IsNull(MinQty,0) as Minqty,IsNull(MaxQty,0) as " & _
                            "Maxqty," & ADDORDER & _
                            "  IsNull(Unit,'') as Unit,(Select Name from Master_Unit Where ID= " & _
                            "(Select Unit from Master_PriceList Where MP.DefaultUnit=ID)) as UName,(Select Count(*) from " & _
                            "Master_Batchlist Where MP.ID=Product) as Batch,Convert(NVarchar(20),ODate,103) " & _
                            "as ODate,DefaultUnit " & OrderbyReq & " from Master_Product mp Where " & WHERECONDITION & " and IsGroup=0 And Isnull(Status,0)=0  Order By sUPPLIER,Parent, Name")
        Try
            ' Label shows the supplier name, a line break, then the count, for example "name" then
            ' "12 Records Found".
            LLINENAME.Text = LLINENAME.AccessibleDescription & vbCrLf & RCD.Rows.Count & " Records Found"
        Catch ex As Exception

        End Try

        For J = 0 To RCD.Rows.Count - 1
            If J = 0 Then
                ' The order date shown comes from the first row only.
                If IsDBNull(RCD.Rows(J)("ODate")) = False Then
                    LLINENAME.Text &= " Order On " & RCD.Rows(J)("ODate")
                End If
            End If

            ' A header row is added only the first time a Parent value appears; K is the next grid
            ' row index, so after the header the product row lands at K.
            If ADDLIST.Contains(RCD.Rows(J)("Parent")) = False Then
                ADDLIST.Add(RCD.Rows(J)("Parent"))
                PGrid.Rows().Add()
                PGrid.Rows(K).Cells(GroupName.Name).Value = RCD.Rows(J)("Parent")
                PGrid.Rows(K).DefaultCellStyle.Font = New Font(PGrid.Rows(K).DefaultCellStyle.Font, FontStyle.Bold)
                PGrid.Rows(K).DefaultCellStyle.BackColor = Color.Green
                PGrid.Rows(K).DefaultCellStyle.ForeColor = Color.White
                K += 1
            End If


            ' The per-row Try lets one bad value skip the rest of that row without stopping the
            ' loop; K still advances so it stays equal to the number of rows added.
            PGrid.Rows.Add()
            Try
                PGrid.Rows(K).Tag = Val(RCD.Rows(J)("ID"))
                PGrid.Rows(K).Cells(GroupName.Name).Value = RCD.Rows(J)("Name")
                PGrid.Rows(K).Cells(Tamilname.Name).Value = RCD.Rows(J)("Description")
                PGrid.Rows(K).Cells(Quantity.Name).Value = Val(RCD.Rows(J)("Qty"))
                PGrid.Rows(K).Cells(Min.Name).Value = Val(RCD.Rows(J)("MinQty"))
                PGrid.Rows(K).Cells(Max.Name).Value = Val(RCD.Rows(J)("MaxQty"))

                PGrid.Rows(K).Cells(FRate.Name).Value = Val(RCD.Rows(J)("FRate"))
                PGrid.Rows(K).Cells(MRP.Name).Value = Val(RCD.Rows(J)("MRP"))
                PGrid.Rows(K).Cells(SRate.Name).Value = Val(RCD.Rows(J)("SRAte"))
                PGrid.Rows(K).Cells(Unit.Name).Value = RCD.Rows(J)("Unit")
                PGrid.Rows(K).Cells(UName.Name).Value = RCD.Rows(J)("UName")
                ' The UName cell Tag keeps the default price-list entry ID, which
                ' BTN_ChangeUnit_Click updates.
                PGrid.Rows(K).Cells(UName.Name).Tag = Val(RCD.Rows(J)("DefaultUnit"))
                PGrid.Rows(K).Cells(Batch.Name).Value = RCD.Rows(J)("Batch")
                PGrid.Rows(K).Cells(WRate.Name).Value = Val(RCD.Rows(J)("SRate1"))
                PGrid.Rows(K).Cells(WQty.Name).Value = Val(RCD.Rows(J)("WSQty"))

                ' Without a sales column, or when a custom filter is given, Req is Max minus
                ' stock, zeroed when stock exceeds Min or Max is 0. Example: Min 5, Max 20, Qty 3
                ' gives 17; Qty 8 gives 0.
                If OrderbyReq = "" Or Sub_String <> "" Then
                    PGrid.Rows(K).Cells(Req.Name).Value = Val(PGrid.Rows(K).Cells(Max.Name).Value) - Val(PGrid.Rows(K).Cells(Quantity.Name).Value)
                    If Val(PGrid.Rows(K).Cells(Min.Name).Value) < Val(PGrid.Rows(K).Cells(Quantity.Name).Value) Or Val(PGrid.Rows(K).Cells(Max.Name).Value) = 0 Then PGrid.Rows(K).Cells(Req.Name).Value = 0
                    ' Restores the header text when an earlier sales-based load renamed it.
                    If J = 0 And Req.HeaderText = "Sales" Then Req.HeaderText = "Req"
                Else
                    ' In sales mode Req shows the quantity sold and consumed in the chosen period,
                    ' read from the extra Req column.
                    If J = 0 Then Req.HeaderText = "Sales"
                    PGrid.Rows(K).Cells(Req.Name).Value = Val(RCD.Rows(J)("Req"))
                End If
                PGrid.Rows(K).Cells(OrderQty.Name).Value = Val(RCD.Rows(J)("OrderQty"))
            Catch ex As Exception

            End Try
            K += 1
        Next
    End Sub

    ''' <summary>
    ''' Assigns a product, or every product of a group, to the selected supplier; nothing happens
    ''' until a supplier is chosen.
    ''' </summary>
    Private Sub BTN_AREA_Click(sender As System.Object, e As System.EventArgs) Handles BTN_AREA.Click
        If Val(LLINENAME.Tag) = 0 Then Exit Sub

        Using S As New SEARCHDIALOG
            S.Tag = "ALLPRODUCT"
            S.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If S.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If MsgBox("Confirm To Add  " & S.SEARCHTXT.Text & " To " & LLINENAME.Text, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' A match on a group name offers to move every product whose Parent is that
                    ' group; "#" is stripped and quotes doubled before matching.
                    If SingleInteger("Select Count(*) from Master_Product Where Name=N'" & S.SEARCHTXT.Text.Replace("#", "").Replace("'", "''") & "' And IsGroup=1 ", False) Then
                        If MsgBox(S.SEARCHTXT.Text & " Is Group! Update It's  All Product", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            If Cmd_Execute("UPDATE MASTER_Product SET Supplier='" & Val(LLINENAME.Tag) & "' Where Parent=N'" & S.SEARCHTXT.Text.Replace("#", "").Replace("'", "''") & "'") Then
                                Loaddata()
                            End If

                        End If
                    End If
                    ' The picked item itself is then reassigned by ID whether or not it was a
                    ' group, and appended with only name, stock and ID until the next reload.
                    If Cmd_Execute("UPDATE MASTER_Product SET Supplier='" & Val(LLINENAME.Tag) & "' Where ID='" & Val(S.SEARCHTXT.Tag) & "'") Then
                        PGrid.Rows.Add()
                        Dim J As Integer = PGrid.Rows.Count - 1
                        PGrid.Rows(J).Cells(Quantity.Name).Value = SingleDecimal("Select Quantity from Master_Product where ID='" & Val(S.SEARCHTXT.Tag) & "'")
                        PGrid.Rows(J).Cells(GroupName.Name).Value = S.SEARCHTXT.Text
                        PGrid.Rows(J).Tag = Val(S.SEARCHTXT.Tag)
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Prints the order form for the current supplier only after a successful save, then clears the
    ''' form.
    ''' </summary>
    Private Sub BTN_PRINT_Click(sender As System.Object, e As System.EventArgs) Handles BTN_PRINT.Click
        If Savedata() Then
            Call Set_PrintInfo("ORDERFORM", Val(LLINENAME.Tag), False)
            PGrid.Rows.Clear()
            LLINENAME.Tag = 0
            LLINENAME.Text = "GROUPNAME"
        End If

    End Sub
    ''' <summary>
    ''' Writes MRP, Unit, OrderQty, Min, Max and today's date (MM/dd/yyyy) for every row with a
    ''' product ID. The result is that of the last product row's update, since each pass overwrites
    ''' it, and it is True when there are no product rows.
    ''' </summary>
    Public Function Savedata() As Boolean
        Savedata = True
        For J = 0 To PGrid.Rows.Count - 1
            If Val(PGrid.Rows(J).Tag) = 0 Then Continue For
            Savedata = Cmd_Execute("UPDATE MASTER_Product SET ODATE='" & Format(Today, "MM/dd/yyyy") & "', MRP='" & Val(PGrid.Rows(J).Cells(MRP.Name).Value) & "',Unit='" & Convert.ToString(PGrid.Rows(J).Cells(Unit.Name).Value).Replace("'", "''") & "',OrderQty='" & Val(PGrid.Rows(J).Cells(OrderQty.Name).Value) & "',MinQty='" & Val(PGrid.Rows(J).Cells(Min.Name).Value) & "',MaxQty='" & Val(PGrid.Rows(J).Cells(Max.Name).Value) & "' Where ID='" & Val(PGrid.Rows(J).Tag) & "'")
            Try
                Cmd_Execute("UPDATE MASTER_Product SET ODATE='" & Format(Today, "MM/dd/yyyy") & "' Where ID='" & Val(PGrid.Rows(J).Tag) & "'")
            Catch ex As Exception

            End Try
        Next
    End Function
    ''' <summary>
    ''' Moves the current row's product to another supplier chosen in the search; the grid is
    ''' reloaded only when the update succeeds.
    ''' </summary>
    Private Sub BTN_Change_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Change.Click
        Using S As New SEARCHDIALOG
            S.Tag = "ACCOUNT"
            S.AccessibleDescription = " and isgroup=0 and accounttype=4 "
            S.NameDATA = "SUPPLIER"
            S.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If S.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Cmd_Execute("UPDATE MASTER_Product SET Supplier='" & Val(S.SEARCHTXT.Tag) & "' Where ID='" & Val(PGrid.CurrentRow.Tag) & "'") = False Then Exit Sub
                Loaddata()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Recalculates Req after any edit as Max minus stock, zeroed when stock is above Min; unlike
    ''' Loaddata, a Max of 0 is not zeroed, so Max 0 with Qty 3 and Min 5 gives -3.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        Try
            PGrid.Rows(e.RowIndex).Cells(Req.Name).Value = Val(PGrid.Rows(e.RowIndex).Cells(Max.Name).Value) - Val(PGrid.Rows(e.RowIndex).Cells(Quantity.Name).Value)
            If Val(PGrid.Rows(e.RowIndex).Cells(Min.Name).Value) < Val(PGrid.Rows(e.RowIndex).Cells(Quantity.Name).Value) Then PGrid.Rows(e.RowIndex).Cells(Req.Name).Value = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The current cell turns goldenrod and the previous one goes back to the row's default
    ''' selection colour; the row count check skips restoring after the grid has shrunk.
    ''' </summary>
    Private Sub PGrid_CellENTER(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEnter
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        If PGrid.Rows.Count > OLDCellRIndex Then PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
    End Sub

    ''' <summary>
    ''' Bolds the key quantity columns, locks Min and Max for non-admin users, and shows how many
    ''' label-flagged batches are pending.
    ''' </summary>
    Private Sub MASTER_AGENCY_ORDER_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Quantity.DefaultCellStyle.Font = New Font(PGrid.Font, FontStyle.Bold)
            OrderQty.DefaultCellStyle.Font = New Font(PGrid.Font, FontStyle.Bold)
            Req.DefaultCellStyle.Font = New Font(PGrid.Font, FontStyle.Bold)
        Catch ex As Exception

        End Try
        If MAINFORM.Usertype.Text.ToLower <> "admin" Then
            Min.ReadOnly = True
            Max.ReadOnly = True
        End If

        Try
            ' Counts batches not stopped for sales whose product has PrintLabel set;
            ' LabelPrint_Click and LabelClear_Click refresh it the same way.
            Dim COCOUNT As Integer = SingleInteger("Select Count(*) from Master_Batchlist M Where IsNull(StopSales,0)=0 And Product In (Select IsNull(ID,0) From Master_Product Where M.Product=ID And ISNULL(PrintLabel,0)=1)", False)
            LabelPrint.Text = "Label Select " & COCOUNT
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Same save and reset as printing, without the print.
    ''' </summary>
    Private Sub BTNSave_Click(sender As System.Object, e As System.EventArgs) Handles BTNSave.Click
        If Savedata() Then
            PGrid.Rows.Clear()
            LLINENAME.Tag = 0
            LLINENAME.Text = "GROUPNAME"
        End If

    End Sub

    ''' <summary>
    ''' Clears Unit, ODate and OrderQty for all products of the current supplier, then reloads to
    ''' show the cleared values.
    ''' </summary>
    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click
        Try
            Cmd_Execute("UPDATE MASTER_Product SET Unit='',ODate=Null,OrderQty=0 Where Supplier='" & Val(LLINENAME.Tag) & "'")
            Loaddata()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared hover handler; each attached control must be a Label for the DirectCast to succeed.
    ''' </summary>
    Private Sub BTN_AREA_MouseHover(sender As Object, e As System.EventArgs) Handles BTN_AREA.MouseHover, BTNSave.MouseHover, _
        Label3.MouseHover, BTN_PRINT.MouseHover
        DirectCast(sender, Label).Font = New Font(DirectCast(sender, Label).Font, FontStyle.Bold)
    End Sub

    Private Sub BTN_PRINT_MouseLeave(sender As Object, e As System.EventArgs) Handles BTN_PRINT.MouseLeave, BTN_AREA.MouseLeave, _
        BTNSave.MouseLeave, Label3.MouseLeave
        DirectCast(sender, Label).Font = New Font(DirectCast(sender, Label).Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' One handler for both menu items, dispatched by the late-bound sender name.
    ''' </summary>
    Private Sub EditBatch_Click(sender As System.Object, e As System.EventArgs) Handles EditBatch.Click, EditProduct.Click
        Select Case sender.Name
            Case "EditProduct"
                Goto_Info("EditProduct", PGrid.CurrentRow.Cells("GroupName").Value, Val(MAINFORM.Username.Tag), 0)
                Return
            Case "EditBatch"
                ' Header rows have no product ID and are refused with a message.
                Dim BatchROW As Integer = Val(PGrid.CurrentRow.Tag)
                If Val(BatchROW) = 0 Then
                    MsgBox("Please Select Product Name")
                    Exit Sub
                End If
                Using batchSHOW As New MASTER_BATCH
                    batchSHOW.Tag = Val(BatchROW)
                    batchSHOW.AccessibleName = PGrid.CurrentRow.Cells("GroupName").Value
                    batchSHOW.AccessibleDescription = "EDIT"
                    batchSHOW.GridName = "MASTERBATCH_PRODUCT"
                    batchSHOW.ShowDialog()
                    batchSHOW.Close()
                End Using
        End Select

    End Sub

    ''' <summary>
    ''' Changes the unit of the current row's default price-list entry found through the UName cell
    ''' Tag; the grid is not reloaded, so UName shows the old unit until a refresh.
    ''' </summary>
    Private Sub BTN_ChangeUnit_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ChangeUnit.Click
        Try
            Using SIE As New frmSEARCH
                SIE.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If SIE.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Cmd_Execute("Update  Master_Pricelist SET Unit='" & SIE.QuotaID & "' where ID='" & Val(PGrid.CurrentRow.Cells(UName.Name).Tag) & "'")
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the current product to another group and removes its row from the grid without
    ''' reloading.
    ''' </summary>
    Private Sub BTN_Changegroup_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Changegroup.Click
        Try
            Using SIE As New frmSEARCH
                SIE.Query = "Select Top(50) ID,Name from Master_Product Where Name Like '#values#%' And IsGroup=1"
                If SIE.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Cmd_Execute("Update  Master_Product SET Parent='" & Replace(SIE.Quota, "'", "''") & "' where ID='" & Val(PGrid.CurrentRow.Tag) & "'")
                    PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints all items of the group whose name is in the current row, after confirmation.
    ''' </summary>
    Private Sub BTN_Printgroup_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Printgroup.Click
        If MsgBox("Confirm To Print All Items Of " & PGrid.CurrentRow.Cells(GroupName.Name).Value, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Set_PrintInfo("PRODUCTGROUPPRINT", PGrid.CurrentRow.Cells(GroupName.Name).Value, False)
    End Sub

    Private Sub BTNRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BTNRefresh.Click
        Loaddata()
    End Sub

    ''' <summary>
    ''' After a date range is chosen, OrderQty becomes the excess of sales over stock plus the
    ''' excess of raw-material use over stock, and Req becomes total sales plus use. Example: stock
    ''' 10, sold 30, used 5 gives OrderQty 20 + 0 = 20 and Req 35.
    ''' </summary>
    Private Sub BTNOrderbysales_Click(sender As System.Object, e As System.EventArgs) Handles BTNOrderbysales.Click
        Dim DSD As New frmDateSEARCHES
        If DSD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Loaddata(" IsNull((Select Case When IsNULL(Sum(UnitQty),0)-IsNULL(MP.Quantity,0)>0 Then IsNULL(Sum(UnitQty),0)-IsNULL(MP.Quantity,0) Else 0 End from Sales_Body B Where MP.Id=Product And (Select Date from Sales_Header Where B.VNo=VNo) Between '" & Format(DSD.Tfromdate.Value, "MM/dd/yyyy") & "' And  '" & Format(DSD.Ttodate.Value, "MM/dd/yyyy") & "'),0)+IsNull((Select Case When IsNULL(Sum(UnitQty),0)-IsNULL(MP.Quantity,0)>0 Then IsNULL(Sum(UnitQty),0)-IsNULL(MP.Quantity,0) Else 0 End from RAWMATERIAL_BODY B Where MP.Id=Product And (Select Date from PRODUCTION_HEADER Where B.VNo=VNo) Between '" & Format(DSD.Tfromdate.Value, "MM/dd/yyyy") & "' And  '" & Format(DSD.Ttodate.Value, "MM/dd/yyyy") & "'),0) as OrderQty, ", _
            ",IsNull((Select IsNULL(Sum(UnitQty),0) from Sales_Body B Where MP.Id=Product And (Select Date from Sales_Header Where B.VNo=VNo) Between '" & Format(DSD.Tfromdate.Value, "MM/dd/yyyy") & "' And  '" & Format(DSD.Ttodate.Value, "MM/dd/yyyy") & "'),0)+IsNull((Select IsNULL(Sum(UnitQty),0) from RAWMATERIAL_BODY B Where MP.Id=Product And (Select Date from PRODUCTION_HEADER Where B.VNo=VNo) Between '" & Format(DSD.Tfromdate.Value, "MM/dd/yyyy") & "' And  '" & Format(DSD.Ttodate.Value, "MM/dd/yyyy") & "'),0) as Req ")
        End If
    End Sub

    Private Sub LablePrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LablePrintToolStripMenuItem.Click
        Try
            ' Only 4, 5 or 8 start a print; any other input does nothing.
            Dim Size As String = InputBox("Enter 4 Or 5 Or 8 Inch?", "Size")
            If Val(Size) = 4 Then
                Call Set_PrintInfo("LABEL4INCH", 0, False)
            ElseIf Val(Size) = 8 Then
                Call Set_PrintInfo("LABEL8INCH", 0, False)
            ElseIf Val(Size) = 5 Then
                Call Set_PrintInfo("LABEL5INCH", 0, False)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LabelPrint_Click(sender As System.Object, e As System.EventArgs) Handles LabelPrint.Click
        Try
            ' Flags the current product for label printing and refreshes the pending count.
            Cmd_Execute("Update Master_Product Set PrintLabel=1 Where ID='" & Val(PGrid.CurrentRow.Tag) & "'")
            Dim COCOUNT As Integer = SingleInteger("Select Count(*) from Master_Batchlist M Where IsNull(StopSales,0)=0 And Product In (Select IsNull(ID,0) From Master_Product Where M.Product=ID And ISNULL(PrintLabel,0)=1)", False)
            LabelPrint.Text = "Label Select " & COCOUNT
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LabelClear_Click(sender As System.Object, e As System.EventArgs) Handles LabelClear.Click
        Try
            ' Clears every label flag, so the count drops to 0.
            Cmd_Execute("Update Master_Product Set PrintLabel=0 Where ISNull(PrintLabel,0)=1")
            Dim COCOUNT As Integer = SingleInteger("Select Count(*) from Master_Batchlist M Where IsNull(StopSales,0)=0 And Product In (Select IsNull(ID,0) From Master_Product Where M.Product=ID And ISNULL(PrintLabel,0)=1)", False)
            LabelPrint.Text = "Label Select " & COCOUNT
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the AUTO_AGENCY_ORDER suppliers with stock at or below MinQty, grouped by the first 10
    ''' characters of the supplier name, a colon and Parent; Req is computed because a custom filter
    ''' is passed.
    ''' </summary>
    Private Sub Label4_Click(sender As System.Object, e As System.EventArgs) Handles Label4.Click
        Loaddata(, , " Supplier In (Select Id from Master_Account  Where Name In (" & MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER").ToString.Replace("~", "'") & ")) And Quantity <=MINQty", " IsNull((Select Left(Name,10) from Master_Account Where ID=MP.Supplier),'')+':' + Parent ")
    End Sub

    ''' <summary>
    ''' Same load as Label4_Click, run only after the agencies dialog returns OK.
    ''' </summary>
    Private Sub DefaultagencyBTN_Click(sender As System.Object, e As System.EventArgs) Handles DefaultagencyBTN.Click
        Dim AG As New frmAgencies
        If AG.ShowDialog() = Windows.Forms.DialogResult.OK Then Loaddata(, , " Supplier In (Select Id from Master_Account  Where Name In (" & MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER").ToString.Replace("~", "'") & ")) And Quantity <=MINQty", " IsNull((Select Left(Name,10) from Master_Account Where ID=MP.Supplier),'')+':' + Parent ")
    End Sub

    ''' <summary>
    ''' Looks up a product by the current cell's text; 0 means no product has that name, and no
    ''' ledger is opened.
    ''' </summary>
    Private Sub PurchaseHistoryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PurchaseHistoryToolStripMenuItem.Click
        Try
            Dim GrpName As String = PGrid.CurrentCell.Value
            Dim ProductID As Integer = SingleInteger("Select Id From Master_product Where Name='" & Replace(GrpName, "'", "''") & "' ", False)
            ' The ledger is filtered to purchases of that product and titled with its name.
            If ProductID <> 0 Then
                Dim PH As New Ledger
                PH.RefName = ProductID
                PH.Label1.Text = GrpName
                PH.Table_Name = "Purchase"
                PH.LoadData()
                If PH.ShowDialog() = Windows.Forms.DialogResult.OK Then

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
