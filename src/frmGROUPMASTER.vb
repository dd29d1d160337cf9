''' <summary>
''' Lists chit groups from the ChitGroup table in the DGV grid, showing either active (Status 1) or
''' finished (Status 0) groups. Each grid row keeps its group ID in its Tag. The Edit cell passes
''' that ID to frmGROUP, and the New button passes 0. After either dialog returns OK, the grid
''' reloads the active list, whichever list was on screen.
''' </summary>
Public Class frmGROUPMASTER
    Private Sub BTN_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_New.Click
        Dim F As New frmGROUP
        F.ID = 0
        If F.ShowDialog() = DialogResult.OK Then GetData(1)
    End Sub
    Sub GetData(Optional ByVal st As Short = 1)
        Try
            ' The grid is cleared first so that row i lines up with DataTable row i and a reload
            ' does not append to the old rows.
            DGV.Rows.Clear()
            Dim DT As New DataTable
            ' Because st is a Short, only a number is added to the SQL. With st=0 the query
            ' selects "Where Status=0", and the Case turns those rows' status into 'Finished'. A
            ' null Scheme comes back as an empty string.
            DT = General_Class.Get_Datatable("Select ID, Name,IsNull(Scheme,'') as Scheme,Months,Due,Amount,Case When Status=0 Then 'Finished' Else 'Active' End as Status,Date,Time from ChitGroup Where Status=" & st & "")
            For i As Integer = 0 To DT.Rows.Count - 1
                DGV.Rows.Add()
                DGV.Rows(i).Cells(Groupname.Name).Value = DT.Rows(i)("Name")
                ' The Tag is read back in DGV_CellClick to open the group for editing.
                DGV.Rows(i).Tag = Val(DT.Rows(i)("ID"))
                DGV.Rows(i).Cells(FirstChit.Name).Value = Format(DT.Rows(i)("Date"), "dd/MM/yyyy") & " " & DT.Rows(i)("Time")
                DGV.Rows(i).Cells(ChitValue.Name).Value = Val(DT.Rows(i)("Amount"))
                DGV.Rows(i).Cells(Months.Name).Value = Val(DT.Rows(i)("Months"))
                DGV.Rows(i).Cells(Process.Name).Value = DT.Rows(i)("Status")
                DGV.Rows(i).Cells(Scheme.Name).Value = DT.Rows(i)("Scheme")
                DGV.Rows(i).Cells(Due.Name).Value = Val(DT.Rows(i)("Due"))
                DGV.Rows(i).Cells(Print.Name).Value = "Print"
                DGV.Rows(i).Cells(Edit.Name).Value = "Edit"
            Next
        Catch ex As Exception
            ' On error the message is shown, and any rows already added stay in the grid.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        ' A header click gives RowIndex -1, so it is skipped here.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso DGV.Columns(e.ColumnIndex).Name = Edit.Name Then
            Dim F As New frmGROUP
            F.ID = CInt(Val(DGV.Rows(e.RowIndex).Tag))
            If F.ShowDialog() = DialogResult.OK Then GetData(1)
        End If
    End Sub
    Private Sub frmGROUPMASTER_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GetData()
    End Sub

    ''' <summary>
    ''' Lists the active groups (Status 1). Button2 lists the finished ones.
    ''' </summary>
    Private Sub BTN_Active_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Active.Click
        GetData(1)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GetData(0)
    End Sub
End Class
