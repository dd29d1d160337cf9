Imports System.Data.SqlClient
Public Class frmDAMAGECLEAR
    ' TITLELabel: Text = the party's name, Tag = its Master_Account ID. Lists the party's damage
    ' returns not yet settled (TowardsVNo<>'Cleared', as the bill clear screen counts them);
    ' Clear marks the selected ones 'Cleared'.

    Private Sub frmDAMAGECLEAR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadList()
    End Sub

    Private Sub LoadList()
        Dim DT As New DataTable
        Using Adapter As New SqlDataAdapter("Select ID,VNo,Convert(Nvarchar(20),Date,103) as Date,IsNull(ESTIMATEVALUE,0) as Value From Damaged_Header H Where TowardsVNo<>'Cleared' And (Select AccountType from Master_Account Where ID=H.Account )<>1 And Account=@Account Order By Date,ID", General_Class.Con_Open())
            Adapter.SelectCommand.Parameters.AddWithValue("@Account", Val(TITLELabel.Tag))
            Adapter.Fill(DT)
        End Using
        DGV.DataSource = DT
        DGV.Columns("ID").Visible = False
    End Sub

    Private Sub BTNClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNClear.Click
        If DGV.SelectedRows.Count = 0 Then Exit Sub
        If MsgBox("Clear " & DGV.SelectedRows.Count & " Damage Return(s)?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        For Each Row As DataGridViewRow In DGV.SelectedRows
            Dim HT As New Hashtable
            HT("@ID") = Row.Cells("ID").Value
            General_Class.Cmd_ExecuteParameter("Update Damaged_Header Set TowardsVNo='Cleared' Where ID=@ID", HT)
        Next
        LoadList()
    End Sub
End Class
