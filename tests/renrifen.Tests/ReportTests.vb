Imports System.IO
Public Class ReportTests
    <Fact>
    Public Sub Experiment()
        Dim F As New REP_GENERATE With {.Tag = "M5_1_5", .Text = "sales"}
        F.Show()
        Console.WriteLine("created " & F.IsHandleCreated & " visible " & F.Visible & " salesbtn " & F.BTN_Sales.Visible)
        F.CreateControl()
        Application.DoEvents()
        Console.WriteLine("created " & F.IsHandleCreated & " visible " & F.Visible & " salesbtn " & F.BTN_Sales.Visible)
        Dim G As New DataGridView With {.AllowUserToAddRows = False}
        G.Columns.Add("A", "Name") : G.Columns.Add("B", "Amount")
        G.Columns(0).Tag = "" : G.Columns(1).Tag = "num"
        G.Rows.Add("x & y", 12.5D)
        Global.renrifen.My.MySettings.Default.Sales_DGV = G
        Global.renrifen.My.MySettings.Default.Sales_ReportTitle = "Sales Report 01-05-2024 to 31-05-2024"
        Dim Target As String = Path.Combine(Path.GetTempPath(), "rt_sales_" & Guid.NewGuid.ToString("N") & ".xls")
        SaveAs(Target)
        F.Excel_BTN.PerformClick()
        Console.WriteLine("msg " & Msg)
        For i = 1 To 150 : G.Rows.Add("row " & i, i) : Next
        F.Print_BTN.PerformClick()
        Dim P As PRINT_Preview_Control = F.CPanel.Controls("Print")
        Dim C As New System.Drawing.Printing.PreviewPrintController
        P.PDoc.PrintController = C
        P.PDoc.Print()
        Console.WriteLine("pages " & C.GetPreviewPageInfo().Length & " landscape " & P.PDoc.DefaultPageSettings.Landscape & " title " & P.Button2.Text)
    End Sub
    Private Msg As String
    ' Answers the export's save dialog with Target, then its message box.
    Private Sub SaveAs(ByVal Target As String)
        TestDatabase.Answer("", Sub(D)
                                    Dim Name As Control = All(D).Where(Function(C) C.GetType Is GetType(ComboBox)).Last
                                    Name.Text = Target
                                    All(D).OfType(Of Button).First(Function(B) B.Text = "Save").PerformClick()
                                    TestDatabase.Answer("", Sub(M)
                                                                Msg = String.Join("|", All(M).Select(Function(C) C.Text))
                                                                Console.WriteLine(M.GetType.Name & " " & M.Text)
                                                                M.Close()
                                                            End Sub)
                                End Sub)
    End Sub
    Private Iterator Function All(ByVal P As Control) As IEnumerable(Of Control)
        For Each C As Control In P.Controls
            Yield C
            For Each D As Control In All(C)
                Yield D
            Next
        Next
    End Function
End Class
