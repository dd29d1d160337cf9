Partial Class MAINFORM
    ' One entry per REPORTDATA row of Menu_Settings (Update_Database seeds them): REP_GENERATE
    ' takes the row's ID as Tag and its HEADERTEXT as Text, which pick its view, Excel and Preview.
    Private Sub Reports_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim Rows As DataTable = General_Class.Get_Datatable("Select REPORTID,HEADERTEXT From Menu_Settings Where REPORTNAME='REPORTDATA' And REPORTID Like 'M5_1_%' And VISIBLITY=1")
        If Rows IsNot Nothing Then
            For Each R As DataRow In Rows.Rows
                Dim ID As String = R("REPORTID").ToString, Header As String = R("HEADERTEXT").ToString
                Menu_Entry("Reports", Header, Sub() Open_Report(ID, Header))
            Next
        End If
        Menu_Entry("Reports", "Hotel Reports", AddressOf Open_HotelReport)
    End Sub

    Private Sub Open_Report(ByVal ID As String, ByVal Header As String)
        Dim F As New REP_GENERATE
        F.Tag = ID
        F.Text = Header
        MDITAB.TabPages.Add(F)
    End Sub

    Private Sub Open_HotelReport(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New Hotel_Report With {.Text = "Hotel Reports"})
    End Sub
End Class
