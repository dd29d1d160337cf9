''' <summary>
''' Checks that MyDataGridView treats Enter like Tab. A subclass exposes the protected
''' ProcessDialogKey, and Enter on the first cell of a shown two-column grid must report the key
''' handled and move right along the same row.
''' </summary>
Public Class GridTests
    Private Class EnterGrid
        Inherits MyDataGridView
        Public Function PressEnter() As Boolean
            Return ProcessDialogKey(Keys.Return)
        End Function
    End Class

    <Fact>
    Public Sub MyDataGridView_Enter_moves_to_the_next_cell_like_Tab()
        Using F As New Form
            Dim G As New EnterGrid
            G.Columns.Add("A", "A")
            G.Columns.Add("B", "B")
            G.Rows.Add("1", "2")
            G.Rows.Add("3", "4")
            F.Controls.Add(G)
            F.Show()
            G.CurrentCell = G.Rows(0).Cells(0)
            Assert.True(G.PressEnter())
            Assert.Equal(0, G.CurrentCell.RowIndex)
            Assert.Equal(1, G.CurrentCell.ColumnIndex)
        End Using
    End Sub
End Class
