Partial Class MAINFORM
    Private Sub Account_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Menu_Entry("Accounts", "Customer", Sub() Open_Account("CUSTOMER", 3))
        Menu_Entry("Accounts", "Supplier", Sub() Open_Account("SUPPLIER", 4))
        Menu_Entry("Accounts", "Staff", Sub() Open_Account("STAFF", 6))
        Menu_Entry("Accounts", "Points customer", Sub() Open_Account("POINTSCUSTOMER", 14))
    End Sub
    ' Asks for the account of that kind: a known name opens it, a new name opens a new account
    ' under that name, both as a tab.
    Friend Sub Open_Account(ByVal PartyType As String, ByVal AccountType As Integer)
        Using S As New SEARCHDIALOG
            S.Tag = "ACCOUNT" : S.TITLELabel.Text = PartyType : S.AccessibleDescription = " AND accounttype IN (" & AccountType & ")"
            If S.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim F As New ACCOUNT_INFO
            F.Text = PartyType
            F.PartyTypeTxt.Text = PartyType
            F.PartyTypeTxt.Tag = AccountType
            F.GroupNameTxt.Tag = PartyType
            Using Cmd As New System.Data.SqlClient.SqlCommand("Select ID From Master_Account Where Name=@Name And AccountType=@Type", General_Class.Con_Open())
                Cmd.Parameters.AddWithValue("@Name", S.SEARCHTXT.Text)
                Cmd.Parameters.AddWithValue("@Type", AccountType)
                F.IDTxt.Text = Val(Convert.ToString(Cmd.ExecuteScalar()))
            End Using
            If Val(F.IDTxt.Text) = 0 Then F.NameData = S.SEARCHTXT.Text
            MDITAB.TabPages.Add(F)
        End Using
    End Sub
End Class
