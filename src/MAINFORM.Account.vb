Partial Class MAINFORM
    Private Sub Account_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Menu_Entry("Accounts", "Customer", Sub() Open_Account("CUSTOMER", 3))
        Menu_Entry("Accounts", "Supplier", Sub() Open_Account("SUPPLIER", 4))
        Menu_Entry("Accounts", "Staff", Sub() Open_Account("STAFF", 6))
        Menu_Entry("Accounts", "Points customer", Sub() Open_Account("POINTSCUSTOMER", 14))
    End Sub
    ' Opens the account editor for that kind as a tab: the account picked in the list, or a new
    ' account when the list is closed without a pick.
    Friend Sub Open_Account(ByVal PartyType As String, ByVal AccountType As Integer)
        Dim F As New ACCOUNT_INFO
        F.Text = PartyType
        F.PartyTypeTxt.Text = PartyType
        F.PartyTypeTxt.Tag = AccountType
        F.GroupNameTxt.Tag = PartyType
        Using S As New SEARCHDIALOG
            S.Tag = "ACCOUNT" : S.Text = PartyType : S.AccessibleDescription = " AND IsGroup=0 AND AccountType IN (" & AccountType & ")"
            If S.ShowDialog() = Windows.Forms.DialogResult.OK Then F.IDTxt.Text = Val(S.SEARCHTXT.Tag)
        End Using
        MDITAB.TabPages.Add(F)
    End Sub
End Class
