Imports System.Data.SqlClient
Public Class Ledger
    ' The product RefName's lines in the vouchers of Table_Name (e.g. "Purchase": Purchase_Body
    ' with its Purchase_Header), oldest first, with the party of each voucher.
    Public RefName As Integer = 0
    Public Table_Name As String = ""

    Public Sub LoadData()
        Dim Qry As String = "Select Convert(NVarchar(20),H.Date,103) as Date,B.VNo,(Select Name From Master_Account Where ID=H.Account) as Party,B.Quantity,B.Gross,B.TaxAmount,B.NetAmount From " & Table_Name & "_Body B Inner Join " & Table_Name & "_Header H On H.VNo=B.VNo Where B.Product=@Product Order By H.Date,B.VNo"
        Dim DT As New DataTable
        Try
            Using Adapter As New SqlDataAdapter(Qry, General_Class.Con_Open())
                Adapter.SelectCommand.Parameters.AddWithValue("@Product", RefName)
                Adapter.Fill(DT)
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message & Qry)
        End Try
        DGV.DataSource = DT
    End Sub
End Class
