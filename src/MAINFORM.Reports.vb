Partial Class MAINFORM
    ' One entry per REPORTDATA row of Menu_Settings (Update_Database seeds them), built once the
    ' database is up: REP_GENERATE takes the row's ID as Tag and its HEADERTEXT as Text, which
    ' pick its view, Excel and Preview. Only the rows REP_GENERATE has a view for are listed.
    Private Sub Reports_Menus()
        Dim Rows As DataTable = General_Class.Get_Datatable("Select REPORTID,HEADERTEXT From Menu_Settings Where REPORTNAME='REPORTDATA' And REPORTID In ('M5_1_1','M5_1_2','M5_1_3','M5_1_4','M5_1_6','M5_1_9','M5_1_10') And VISIBLITY=1")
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
