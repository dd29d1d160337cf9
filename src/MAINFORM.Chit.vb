Partial Class MAINFORM
    ''' <summary>
    ''' This runs on MAINFORM's Load. Menu_Entry makes the "Chit" menu on first use, and both
    ''' entries go under it.
    ''' </summary>
    Private Sub Chit_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Menu_Entry("Chit", "Jwell Chit", AddressOf Open_ChitGroups)
        Menu_Entry("Chit", "Group Members", AddressOf Open_ChitMembers)
    End Sub
    Private Sub Open_ChitGroups(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New frmGROUPMASTER)
    End Sub
    Private Sub Open_ChitMembers(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New frmGROUPMEMBER)
    End Sub
End Class
