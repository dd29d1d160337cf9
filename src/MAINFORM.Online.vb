Partial Class MAINFORM
    ''' <summary>
    ''' Both entries go under "Tools". Each click adds a new instance to MDITAB, so opening one
    ''' twice gives two tabs.
    ''' </summary>
    Private Sub Online_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Menu_Entry("Tools", "Online Order", AddressOf Open_OnlineOrder)
        Menu_Entry("Tools", "Store Catalogue", AddressOf Open_StoreCatalogue)
    End Sub
    Friend Sub Open_OnlineOrder(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New Online_Order)
    End Sub
    Friend Sub Open_StoreCatalogue(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New frmAndroidImage With {.Text = "Store Catalogue"})
    End Sub
End Class
