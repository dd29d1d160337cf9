' Shows the lines of the online sales order whose VNo matches the form's Tag, with one grid row
' per line and a trailing total row. Loading the form calls LoadData, which queries the order
' lines with product names, fills the grid and sums the amounts. Any error is shown in a message
' box instead of being raised.
Imports System.IO.StringReader
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Online_Salesitem

    Dim Dt As New DataTable
    Dim A_Dt As New DataTable

    Private Sub Online_Salesitem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub
    Sub LoadData()
        Try


            Dim Total As Double = 0
            Dim Dt As New DataTable


            Total = Nothing
            ' Tag is turned into a string and its single quotes are doubled, so it can sit inside
            ' the quoted SQL literal.
            Dt = General_Class.Get_Datatable("select VNo as Vno,(Select Name from Master_Product Where ID=s.ProductID) as Name,Convert(Decimal(15,2),Quantity) as Qty,Convert(Decimal(15,2),Rate) as Rate,Convert(Decimal(15,2),Quantity*Rate) as Amount from Onlinesales_order s Where VNo='" & Replace(CStr(Tag), "'", "''") & "'  ")
            REPORTGRID.Rows.Clear()
            Dim R As Integer = 0
            For m As Integer = 0 To Dt.Rows.Count - 1
                REPORTGRID.Rows.Add()
                REPORTGRID.Rows(R).Cells(Ref_ID.Name).Value = Dt.Rows(m)(0)
                REPORTGRID.Rows(R).HeaderCell.Value = CStr(m + 1)
                REPORTGRID.Rows(R).Cells(Product.Name).Value = Dt.Rows(m).Item("Name")
                REPORTGRID.Rows(R).Cells(Rate.Name).Value = Dt.Rows(m).Item("Rate")
                REPORTGRID.Rows(R).Cells(Quantity.Name).Value = Dt.Rows(m).Item("Qty")


                REPORTGRID.Rows(R).Cells(Amount.Name).Value = Val(Dt.Rows(m).Item("Amount"))

                ' Each line's amount is added to the total; for example, 21.00 and 12.00 give
                ' 33.00.
                Total = Total + Val(Dt.Rows(m).Item("Amount"))
                R = R + 1
            Next m
            ' This extra row holds only the total in the Amount column and gets no row number.
            REPORTGRID.Rows.Add()
            REPORTGRID.Rows(REPORTGRID.Rows.Count - 1).Cells(Amount.Name).Value = Val(Total)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub

End Class
