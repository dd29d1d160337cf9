Imports System.Data.SqlClient
Public Class frmAgencies
    ' The suppliers whose products the agency order lists by default: the option AUTO_AGENCY_ORDER
    ' (General_Settings.Value1) holds their names as ~Name1~,~Name2~, quotes doubled, so that the
    ' order sheet can turn "~" into "'" for an IN list.

    Private Sub frmAgencies_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the option has never been stored, this is an empty text and no supplier starts
        ' checked.
        Dim Chosen As String = Convert.ToString(MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER"))
        For Each R As DataRow In General_Class.Get_Datatable("Select Name From Master_Account Where AccountType=4 And IsNull(IsGroup,0)=0 Order By Name").Rows
            Dim Name As String = R("Name").ToString
            ' A name is checked when its escaped form appears between tildes: a supplier named
            ' O'Neil is looked for as ~O''Neil~.
            AgencyList.Items.Add(Name, Chosen.Contains("~" & Name.Replace("'", "''") & "~"))
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Names As New List(Of String)
        For Each Name As String In AgencyList.CheckedItems
            Names.Add("~" & Name.Replace("'", "''") & "~")
        Next
        ' Two checked names give ~A~,~B~. With none checked, the stored value is empty.
        Dim Value As String = String.Join(",", Names.ToArray)
        Dim Qry As String = "Update General_Settings Set Value1=@Value Where Description='AUTO_AGENCY_ORDER'"
        ' The option row is updated when it exists and inserted when it does not.
        If General_Class.SingleInteger("Select Count(*) From General_Settings Where Description='AUTO_AGENCY_ORDER'", False) = 0 Then
            Qry = "Insert Into General_Settings(Description,Value1) Values('AUTO_AGENCY_ORDER',@Value)"
        End If
        Using Cmd As New SqlCommand(Qry, General_Class.Con_Open())
            Cmd.Parameters.AddWithValue("@Value", Value)
            Cmd.ExecuteNonQuery()
        End Using
        ' The cached option is updated too, so later reads in this session see the new list
        ' without reloading.
        MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER") = Value
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
