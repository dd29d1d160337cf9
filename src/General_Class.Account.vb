Imports System.Data.SqlClient
Partial Module General_Class
    ' Opens the account editor for an account of the given kind (ID 0: a new one, named Name)
    ' and, when it is saved, hands the account back in Ctrl: Tag = its ID, Text = its name.
    Public Sub EDIT_ACCOUNT(ByVal Ctrl As Control, ByVal ID As Integer, ByVal PartyType As String, ByVal AccountType As Integer, ByVal Name As String)
        Using F As New ACCOUNT_INFO
            F.IDTxt.Text = ID
            F.PartyTypeTxt.Text = PartyType
            F.PartyTypeTxt.Tag = AccountType
            F.GroupNameTxt.Tag = PartyType
            F.NameData = Name
            If F.ShowDialog() = DialogResult.OK Then
                Ctrl.Tag = Val(F.IDTxt.Text)
                Ctrl.Text = F.NameTxt.Text
            End If
        End Using
    End Sub

    ' Opens the editor of a master record found by name: "EditAccount" opens ACCOUNT_INFO for the
    ' account called Name.
    Public Sub Goto_Info(ByVal Kind As String, ByVal Name As String, ByVal UserID As Integer, ByVal N As Integer)
        Select Case Kind
            Case "EditAccount"
                Dim Dt As New DataTable
                Using Cmd As New SqlCommand("Select ID,PartyType,AccountType From Master_Account Where Name=@Name", Con_Open())
                    Cmd.Parameters.AddWithValue("@Name", Name)
                    Dt.Load(Cmd.ExecuteReader())
                End Using
                If Dt.Rows.Count = 0 Then Exit Sub
                Using F As New ACCOUNT_INFO
                    F.IDTxt.Text = Dt.Rows(0)("ID").ToString
                    F.PartyTypeTxt.Text = Dt.Rows(0)("PartyType").ToString
                    F.PartyTypeTxt.Tag = Val(Dt.Rows(0)("AccountType").ToString)
                    F.ShowDialog()
                End Using
        End Select
    End Sub

    ' Sends the SMS that Settings_Smssettings sets up for a record of Form/Subform: each row with
    ' Status=1 runs its Condition, Receiver and Message as queries (@ID = the record's ID) and,
    ' when the condition gives a non-zero answer, calls its Url with #receiver# and #message#
    ' filled in. A row with Status 0, an empty Url or no receiver sends nothing.
    Public Sub Send_sms(ByVal Form As String, ByVal Subform As String, ByVal ID As String)
        Dim Rows As New DataTable
        Using Cmd As New SqlCommand("Select Condition,Receiver,Message,Url From Settings_Smssettings Where Form=@Form And Subform=@Subform And Status=1", Con_Open())
            Cmd.Parameters.AddWithValue("@Form", Form)
            Cmd.Parameters.AddWithValue("@Subform", Subform)
            Rows.Load(Cmd.ExecuteReader())
        End Using
        For Each R As DataRow In Rows.Rows
            Try
                If Val(Sms_Query(R("Condition").ToString, ID)) = 0 Then Continue For
                Dim Receiver As String = Sms_Query(R("Receiver").ToString, ID)
                If Receiver = "" Or R("Url").ToString = "" Then Continue For
                Dim Url As String = R("Url").ToString.Replace("#receiver#", Uri.EscapeDataString(Receiver)).Replace("#message#", Uri.EscapeDataString(Sms_Query(R("Message").ToString, ID)))
                Using Client As New System.Net.WebClient
                    Client.DownloadString(Url)
                End Using
            Catch ex As Exception
                Error_Update(ex.Message & " Send_sms " & Form)
            End Try
        Next
    End Sub
    Private Function Sms_Query(ByVal Qry As String, ByVal ID As String) As String
        If Qry.Trim = "" Then Return ""
        Using Cmd As New SqlCommand(Qry, Con_Open())
            Cmd.Parameters.AddWithValue("@ID", ID)
            Return Convert.ToString(Cmd.ExecuteScalar())
        End Using
    End Function
End Module
