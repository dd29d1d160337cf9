Partial Class MAINFORM
    Private Sub Print_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The lambda ignores the click's sender and arguments and passes "SALES" for both values.
        Menu_Entry("Sales", "Multi Print", Sub() Set_Print_Dialog_Multiprint_Info("SALES", "SALES"))
    End Sub
End Class
