''' <summary>
''' Shows a stock valuation in PGrid, priced at the rate column picked by the checked radio button.
''' On Load the date button is set and "Total Stock" is selected, then LoadData runs. Label4 reloads
''' the grid, while the menu items only change ItemCategory, so a new view appears on the next
''' reload. "Agency" first asks for a supplier in a search dialog, and any other category leaves the
''' grid as it was.
''' </summary>
Public Class LINECASH_POSTINGS

    Public Sub LoadData()
        Dim D As New DataTable
        Dim ratename As String = ""
        If PurchaseRate.Checked = True Then
            ratename = " PurchaseRate"
        ElseIf Salesrate.Checked = True Then
            ratename = " SalesRate"
        ElseIf FinalRate.Checked = True Then
            ratename = " SPLInclRate"
        End If
        If ItemCategory.Text = "Total Stock" Then
            ' Batched products (Batch=1) are valued by summing quantity times rate over their
            ' Master_BatchList rows, and other products by their own Quantity times rate. For
            ' example, batches of 2 at 10 and 3 at 12 give 56.
            D = General_Class.Get_Datatable(" Select 'Total Stock' as Particular, Sum(Value) as Value From (Select (Case When Batch=1 Then (Select Sum(Quantity*" & ratename & ") from Master_BatchList Where P.ID=Product) Else Quantity* " & ratename & " End)as Value from Master_Product P)T")
            PGrid.DataSource = D
            ' The width weights sit in a Try, so a grid without these columns keeps its default
            ' widths.
            Try
                PGrid.Columns(0).FillWeight = 65
                PGrid.Columns(1).FillWeight = 35
            Catch ex As Exception
            End Try

        ElseIf ItemCategory.Text = "Agency" Then
            Dim SF As New frmSEARCH
            SF.Query = "Select Top(20) ID,Name from Master_Account Where IsGroup=0 And AccountType=4 And Name Like '#values#%'"
            If SF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Single quotes in the chosen QuotaID are doubled so the value stays inside the
                ' SQL literal matched against Supplier.
                D = General_Class.Get_Datatable(" Select Name as Particular,Description as Tamil,Quantity,(Case When Batch=1 Then (Select Sum(Quantity*" & ratename & ") from Master_BatchList Where P.ID=Product) Else Quantity* " & ratename & " End)as Value from Master_Product P Where Supplier='" & Replace(SF.QuotaID, "'", "''") & "'")
                PGrid.DataSource = D
                Try
                    PGrid.Columns(0).FillWeight = 30
                    PGrid.Columns(1).FillWeight = 30
                    PGrid.Columns(2).FillWeight = 15
                    PGrid.Columns(3).FillWeight = 25
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub
    Private Sub LINECASH_POSTINGS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BTN_Date.Text = Format(Now, "MMMM dddd dd yyyy")
        ' Tag holds the month/day/year form, while Text shows the long readable date.
        BTN_Date.Tag = Format(Now, "MM/dd/yyyy")
        ItemCategory.Text = "Total Stock"
        LoadData()

    End Sub

    Private Sub PGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellClick


    End Sub

    Private Sub BTN_Date_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        LoadData()
    End Sub

    Private Sub TotalStockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TotalStockToolStripMenuItem.Click, AgencyToolStripMenuItem.Click, ProductToolStripMenuItem.Click, GroupToolStripMenuItem.Click, SalesToolStripMenuItem.Click, PToolStripMenuItem.Click, SalesreturnToolStripMenuItem.Click, PurchaseToolStripMenuItem.Click, PurchasereturnToolStripMenuItem.Click, ProductionToolStripMenuItem.Click, PhysicalstockToolStripMenuItem.Click, DamagedstockToolStripMenuItem.Click
        ' The grid is not reloaded here.
        ItemCategory.Text = sender.Text
    End Sub
End Class
