Partial Class MAINFORM
    Private Sub Products_Menus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The first two entries open as tabs in MDITAB. The weighing-scale entry opens as a modal
        ' dialog.
        Menu_Entry("Master", "KOT Master", AddressOf Open_KotMaster)
        Menu_Entry("Master", "Agency Order", AddressOf Open_AgencyOrder)
        Menu_Entry("Master", "Weighing Scale Items", AddressOf Open_WeighingSticker)
    End Sub
    ' The KOT product list shows the products whose Root is its Root field ("KOTPRODUCT").
    Friend Sub Open_KotMaster(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New MASTER_Kotproduct)
    End Sub
    Friend Sub Open_AgencyOrder(ByVal sender As Object, ByVal e As EventArgs)
        MDITAB.TabPages.Add(New MASTER_AGENCY_ORDER)
    End Sub
    Friend Sub Open_WeighingSticker(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike the tab pages above, this form is owned by the main window, shown modally and
        ' disposed when it closes.
        Using F As New frmBarcodeWeighingSticker
            F.ShowDialog(Me)
        End Using
    End Sub
End Class
