''' <summary>
''' Lists the products of one root (KOTPRODUCT by default) in a grid, grouped under coloured parent
''' header rows, and opens an edit dialog for a chosen or new product. Load builds a SQL query
''' filtered by Root, fetches a DataTable through General_Class.Get_Datatable and passes it to
''' GridSettings to fill the grid. The Enter key or a click in the Edit column reads the product ID
''' from the row Tag and calls EDITPRODUCT, which reloads the grid when its dialog returns OK.
''' Header rows get no row Tag, so the ID &lt;&gt; 0 checks skip them.
''' </summary>
Public Class MASTER_Kotproduct
    Dim GridSearch As Boolean = False
    Dim QUERY As String = ""
    Public Root As String = "KOTPRODUCT"
    Public Sub GridSettings(ByVal dt As DataTable)
        DGV.Rows.Clear()
        Dim i As Integer = 0
        Dim Parent As String = ""

        ' The rows are expected to be sorted by Parent, so a header row is added only when Parent
        ' changes. For example, parents A, A, B give five grid rows: A header, product, product, B
        ' header, product. The variable i tracks the index of the row just added, which is valid
        ' because the grid was cleared first.
        For j As Integer = 0 To dt.Rows.Count - 1
            ' Parent starts empty, so a first row whose Parent is empty gets no header row.
            If dt.Rows(j)("Parent") <> Parent Then
                DGV.Rows.Add()
                DGV.Rows(i).Cells(Product.Name).Value = dt.Rows(j)("Parent")
                DGV.Rows(i).DefaultCellStyle.BackColor = Color.Green
                DGV.Rows(i).DefaultCellStyle.ForeColor = Color.White
                DGV.Rows(i).Cells(Product.Name).Tag = dt.Rows(j)("Parent")
                Parent = dt.Rows(j)("Parent")
                i += 1
            End If
            DGV.Rows.Add()
            ' The row Tag holds the product ID that KeyDown and MouseClick read back with Val.
            DGV.Rows(i).Tag = Val(dt.Rows(j)("ID"))
            DGV.Rows(i).Cells(Product.Name).Value = dt.Rows(j)("Name")
            DGV.Rows(i).Cells(Product.Name).Tag = dt.Rows(j)("Parent")
            DGV.Rows(i).Cells(Barcode.Name).Value = dt.Rows(j)("Code")
            DGV.Rows(i).Cells(Tax.Name).Value = dt.Rows(j)("Tax")
            DGV.Rows(i).Cells(SalesRate.Name).Value = dt.Rows(j)("Salesrate")
            DGV.Rows(i).Cells(PurchaseRate.Name).Value = dt.Rows(j)("PurchaseRate")
            DGV.Rows(i).Cells(MRP.Name).Value = dt.Rows(j)("MRP")
            DGV.Rows(i).Cells(EditItem.Name).Value = "Edit Product"
            i += 1
        Next
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Dim S_txt_count As Integer = 0
    Dim Qry As String = ""
    Dim ID As Integer = 0
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DGV.CurrentRow Is Nothing Then Exit Sub
            ' The class-level ID field is shared with the MouseClick handler and is overwritten on
            ' each use.
            ID = Val(DGV.CurrentRow.Tag)
            If ID <> 0 Then
                EDITPRODUCT(ID)
            End If
        End If
    End Sub
    Private Sub MASTER_Kotproduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Detaches any data source as the form closes.
        DGV.DataSource = Nothing
    End Sub
    Private Sub MASTER_Kotproduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Single quotes in Root are doubled so the value stays inside its SQL string literal. A
        ' non-numeric BarCode yields Code 1. Tax and each rate come from subselects keyed on the
        ' product's tax account and its default unit's price list row.
        QUERY = "Select ID,1 as Order_ID,Name,ShortName,Parent,Case When IsNumeric(BarCode)=1 Then Convert(Decimal(15,0),Barcode) Else 1 End as Code,(Select Name from master_account where m.tax=id) as Tax,(Select Convert(Decimal(15,2),Max(Salesrate)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate,(Select Convert(Decimal(15,2),Max(Salesrate1)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate1,(Select Convert(Decimal(15,2),Max(Salesrate2)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate2,(Select Convert(Decimal(15,2),Max(Salesrate3)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate3,(Select Convert(Decimal(15,2),Max(Purchaserate)) from Master_Pricelist Where ID=m.defaultunit) as Purchaserate,Convert(Decimal(15,2),MRP) as MRP from Master_Product m Where IsGroup=0 And Root='" & Replace(Root, "'", "''") & "' Order By Order_ID,Parent,Code,Name"
        MPName.Text = Root
        If GridSearch = False Then
            If QUERY <> "" Then
                Qry = QUERY.Replace("#Values#", "")
                GridSettings(General_Class.Get_Datatable(Qry))
            End If
        End If
    End Sub
    Sub EDITPRODUCT(ByVal ID As Integer)
        Dim G As String = ""
        ' ID 0 means a new product. The user first picks a group in PRODUCTGROUP, and that
        ' dialog's AccessibleName becomes the group name. If the dialog is cancelled, G stays
        ' empty.
        If ID = 0 Then
            Using C As New PRODUCTGROUP
                C.Root = Root
                If C.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    G = C.AccessibleName
                End If
            End Using
        End If
        Using C As New frmKotproduct
            C.IDTxt.Text = ID
            C.Root = Root
            C.GroupNameTxt.Text = G
            If C.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' After a saved edit, the query is rerun and the whole grid is rebuilt.
                Qry = QUERY.Replace("#Values#", C.GroupNameTxt.Text)
                GridSettings(General_Class.Get_Datatable(Qry))
            End If
        End Using
    End Sub
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        If DGV.CurrentCell Is Nothing Then Exit Sub
        ' Green rows are parent header rows, so a click in their Edit cell is ignored.
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name And DGV.CurrentRow.DefaultCellStyle.BackColor = Color.Green Then Exit Sub
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name Then
            ID = Val(DGV.CurrentRow.Tag)
            If ID <> 0 Then
                EDITPRODUCT(ID)
            End If
        End If
    End Sub
    Private Sub DGV_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded
    End Sub
    Private Sub MPGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MPGroup.Click
        Using C As New PRODUCTGROUP
            C.Root = Root
            If C.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        End Using
    End Sub
    Private Sub BTN_Newproduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Newproduct.Click
        EDITPRODUCT(0)
    End Sub
    Private Sub BTN_Tax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Tax.Click
        Using C As New MASTER_TAX
            C.ShowDialog()
            C.Close()
        End Using
    End Sub
    Private Sub BTN_REFRESH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_REFRESH.Click
        ' Refresh reruns the Load handler, which rebuilds the query and refills the grid.
        MASTER_Kotproduct_Load(sender, e)
    End Sub
End Class
