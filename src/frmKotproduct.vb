Imports System.Data.SqlClient
Public Class frmKotproduct
    ' One product of Root in group GroupNameTxt: IDTxt 0 makes a new one. Its unit and rates live
    ' in its Master_PriceList row (Master_Product.DefaultUnit). Save returns OK.
    Public Root As String = ""

    Private Function Table(ByVal Qry As String, ByVal ParamArray NameValues() As Object) As DataTable
        Dim DT As New DataTable
        Using Adapter As New SqlDataAdapter(Qry, General_Class.Con_Open())
            For i As Integer = 0 To NameValues.Length - 1 Step 2
                Adapter.SelectCommand.Parameters.AddWithValue(NameValues(i), NameValues(i + 1))
            Next
            Adapter.Fill(DT)
        End Using
        Return DT
    End Function

    Private Sub frmKotproduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tax accounts are listed in the same order as the tax master. The combo's value is
        ' the account ID stored in Master_Product.Tax.
        TaxCombo.DataSource = Table("Select ID,Name From Master_Account Where AccountType=50 Order By TaxRate,Name")
        TaxCombo.DisplayMember = "Name" : TaxCombo.ValueMember = "ID"
        UnitCombo.DataSource = Table("Select ID,Name From Master_Unit Order By Name")
        UnitCombo.DisplayMember = "Name" : UnitCombo.ValueMember = "ID"
        ' With IDTxt 0 this is a new product: the lists are filled and the other boxes keep
        ' whatever the caller put in them.
        If Val(IDTxt.Text) = 0 Then Exit Sub
        ' The left join keeps a product that has no price list row. Its unit and rates then come
        ' back as null.
        Dim P As DataTable = Table("Select M.Name,M.ShortName,M.Parent,M.BarCode,M.Tax,M.MRP,P.Unit,P.Salesrate,P.Purchaserate From Master_Product M Left Join Master_PriceList P On P.ID=M.DefaultUnit Where M.ID=@ID", "@ID", CLng(Val(IDTxt.Text)))
        If P.Rows.Count = 0 Then Exit Sub
        With P.Rows(0)
            NameTxt.Text = .Item("Name").ToString
            ShortNameTxt.Text = .Item("ShortName").ToString
            GroupNameTxt.Text = .Item("Parent").ToString
            BarcodeTxt.Text = .Item("BarCode").ToString
            If Not IsDBNull(.Item("Tax")) Then TaxCombo.SelectedValue = CLng(.Item("Tax"))
            If Not IsDBNull(.Item("Unit")) Then UnitCombo.SelectedValue = CLng(.Item("Unit"))
            ' A null rate or MRP reads as empty text here, which Val shows as 0.
            SalesRateTxt.Text = Val(.Item("Salesrate").ToString)
            PurchaseRateTxt.Text = Val(.Item("Purchaserate").ToString)
            MRPTxt.Text = Val(.Item("MRP").ToString)
        End With
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If NameTxt.Text.Trim = "" Then NameTxt.Focus() : Exit Sub
        ' The unit is the one named in the box; a name not in the list is added to Master_Unit.
        Dim UnitID As Object = DBNull.Value
        ' FindStringExact ignores case, so typing kg picks an existing unit named KG rather than
        ' adding a new one.
        Dim UnitIndex As Integer = UnitCombo.FindStringExact(UnitCombo.Text.Trim)
        If UnitIndex >= 0 Then
            UnitID = CType(UnitCombo.Items(UnitIndex), DataRowView)("ID")
        ElseIf UnitCombo.Text.Trim <> "" Then
            General_Class.Cmd_ExecuteParameter("Insert Into Master_Unit(Name) Values(@Name)", New Hashtable From {{"@Name", UnitCombo.Text.Trim}})
            ' The new unit's ID is taken as the highest ID with that name.
            UnitID = Table("Select Max(ID) From Master_Unit Where Name=@Name", "@Name", UnitCombo.Text.Trim).Rows(0)(0)
        End If
        Dim HT As New Hashtable
        HT("@Name") = NameTxt.Text.Trim
        HT("@ShortName") = ShortNameTxt.Text.Trim
        HT("@Parent") = GroupNameTxt.Text.Trim
        HT("@Root") = Root
        HT("@BarCode") = BarcodeTxt.Text.Trim
        ' With no tax selected, or no tax accounts in the list, the product's Tax is stored as
        ' null.
        HT("@Tax") = If(TaxCombo.SelectedValue Is Nothing, CObj(DBNull.Value), TaxCombo.SelectedValue)
        HT("@MRP") = CDec(Val(MRPTxt.Text))
        HT("@SalesRate") = CDec(Val(SalesRateTxt.Text))
        HT("@PurchaseRate") = CDec(Val(PurchaseRateTxt.Text))
        If Val(IDTxt.Text) = 0 Then
            General_Class.Cmd_ExecuteParameter("Insert Into Master_Product(Name,ShortName,Parent,Root,IsGroup,BarCode,Tax,MRP,SalesRate,PurchaseRate,Batch,Quantity,Status) Values(@Name,@ShortName,@Parent,@Root,0,@BarCode,@Tax,@MRP,@SalesRate,@PurchaseRate,0,0,0)", HT)
            ' The new product's ID is read back as the highest non-group ID with this name. It is
            ' kept in IDTxt, so a second Save updates the product instead of inserting it again.
            IDTxt.Text = Val(Table("Select Max(ID) From Master_Product Where Name=@Name And IsGroup=0", "@Name", NameTxt.Text.Trim).Rows(0)(0).ToString)
        Else
            HT("@ID") = CLng(Val(IDTxt.Text))
            General_Class.Cmd_ExecuteParameter("Update Master_Product Set Name=@Name,ShortName=@ShortName,Parent=@Parent,BarCode=@BarCode,Tax=@Tax,MRP=@MRP,SalesRate=@SalesRate,PurchaseRate=@PurchaseRate Where ID=@ID", HT)
        End If
        ' If no ID was found, nothing is written to the price list and the form stays open.
        If Val(IDTxt.Text) = 0 Then Exit Sub
        Dim PR As New Hashtable
        PR("@ID") = CLng(Val(IDTxt.Text))
        PR("@Unit") = UnitID
        ' The price list row gets the same rates as the product row, so both hold the same values.
        PR("@SalesRate") = HT("@SalesRate")
        PR("@PurchaseRate") = HT("@PurchaseRate")
        PR("@MRP") = HT("@MRP")
        ' If DefaultUnit does not point at a price list row, for a new product or one whose row is
        ' gone, a row is inserted and linked by its highest ID for this product. Otherwise the
        ' linked row's unit and rates are overwritten.
        If Table("Select DefaultUnit From Master_Product Where ID=@ID And DefaultUnit In (Select ID From Master_PriceList)", "@ID", PR("@ID")).Rows.Count = 0 Then
            General_Class.Cmd_ExecuteParameter("Insert Into Master_PriceList(ProductName,Unit,Salesrate,Purchaserate,MRPRate) Values(@ID,@Unit,@SalesRate,@PurchaseRate,@MRP)", PR)
            General_Class.Cmd_ExecuteParameter("Update Master_Product Set DefaultUnit=(Select Max(ID) From Master_PriceList Where ProductName=@ID) Where ID=@ID", New Hashtable From {{"@ID", PR("@ID")}})
        Else
            General_Class.Cmd_ExecuteParameter("Update Master_PriceList Set Unit=@Unit,Salesrate=@SalesRate,Purchaserate=@PurchaseRate,MRPRate=@MRP Where ID=(Select DefaultUnit From Master_Product Where ID=@ID)", PR)
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
