Imports System.Data.SqlClient
''' <summary>
''' The report views REP_GENERATE hosts in its panel. Each view runs its own query for the dates
''' chosen (@From, @To) into DGV, and stores the grid and its title in the My.Settings entries
''' that the Excel and Preview buttons read.
''' </summary>
Public Class REP_Module
    ''' <summary>
    ''' These fields are left for the report views. The base class itself only fills SubTitle, which
    ''' holds the title that Publish stores.
    ''' </summary>
    Public Invoicevalue As String = ""
    Public GST_Condition As String = ""
    Public SubTitle As String = ""

    Protected Overridable Function Query() As String
        Return ""
    End Function

    ''' <summary>
    ''' Each view stores DGV and SubTitle in its own My.Settings pair. This is called after every
    ''' run and whenever the view is shown again.
    ''' </summary>
    Protected Overridable Sub Publish()
    End Sub

    Private Sub REP_Module_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dock = DockStyle.Fill
        ' This sets the start date to the first day of the current month: on the 17th, it adds 1 -
        ' 17 = -16 days.
        FromDate.Value = Today.AddDays(1 - Today.Day)
        ' A view's constructor sets Text before Load runs. The button takes that as its caption
        ' unless it was given one already.
        If BTN_Ledger.Text = "Report" Then BTN_Ledger.Text = Text
        ' The report runs once for the default period as soon as the view loads.
        BTN_Ledger.PerformClick()
    End Sub

    ' A view shown again (Hotel_Report reshows its views by Name) makes its grid the one exported.
    Private Sub REP_Module_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then Publish()
    End Sub

    Private Sub BTN_Ledger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Ledger.Click
        Try
            Dim Dt As New DataTable
            Using Cmd As New SqlCommand(Query(), General_Class.Con_Open())
                ' Only the date part is passed, so the period runs from midnight of one day to
                ' midnight of the other.
                Cmd.Parameters.AddWithValue("@From", FromDate.Value.Date)
                Cmd.Parameters.AddWithValue("@To", ToDate.Value.Date)
                Dt.Load(Cmd.ExecuteReader())
            End Using
            DGV.DataSource = Dt
            ' The Excel export writes a column as a number when its Tag holds "num".
            For Each C As DataGridViewColumn In DGV.Columns
                ' Every column's Tag is cleared first, so each run marks its columns afresh from
                ' their data types.
                C.Tag = ""
                ' Integer and decimal columns are aligned right and tagged "num". The preview
                ' aligns these to the right too.
                If C.ValueType Is GetType(Decimal) OrElse C.ValueType Is GetType(Double) OrElse C.ValueType Is GetType(Long) OrElse C.ValueType Is GetType(Integer) Then
                    C.Tag = "num"
                    C.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ' Only the fractional types get two decimals; counts and IDs stay whole.
                    If C.ValueType Is GetType(Decimal) OrElse C.ValueType Is GetType(Double) Then C.DefaultCellStyle.Format = "0.00"
                ElseIf C.ValueType Is GetType(Date) Then
                    C.DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
                End If
            Next
        Catch ex As Exception
            ' If the query fails, the message is shown and the grid keeps its previous rows. The
            ' subtitle and Publish below still run.
            MsgBox(ex.Message)
        End Try
        ' The title reads as the caption followed by the chosen dates, for example "Sales Report
        ' dd-MM-yyyy to dd-MM-yyyy". The print preview uses it as the page title.
        SubTitle = BTN_Ledger.Text & " " & FromDate.Value.ToString("dd-MM-yyyy") & " to " & ToDate.Value.ToString("dd-MM-yyyy")
        Publish()
    End Sub
End Class

Public Class REPSales_Module
    Inherits REP_Module
    Public Sub New()
        ' The grid's Name ends in _Landscape or _Portrait. The preview reads that name to choose
        ' the page orientation.
        Text = "Sales Report" : DGV.Name = "Sales_Landscape"
    End Sub
    Protected Overrides Function Query() As String
        Return "Select H.VNo as [Bill No],H.Date,A.Name as Party,H.Gross,H.Discount,H.Tax,H.InvoiceValue as [Net Amount] From Sales_Header H Left Join Master_Account A On A.ID=H.Account Where H.Date Between @From And @To Order By H.Date,H.VNo"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Sales_DGV = DGV : My.Settings.Sales_ReportTitle = SubTitle
    End Sub
End Class

Public Class REPPurchase_Module
    Inherits REP_Module
    Public Sub New()
        Text = "Purchase Report" : DGV.Name = "Purchase_Landscape"
    End Sub
    Protected Overrides Function Query() As String
        Return "Select H.VNo as [Bill No],H.Date,H.RefVNo as [Ref No],A.Name as Party,H.Gross,H.Discount,H.Tax,H.InvoiceValue as [Net Amount] From Purchase_Header H Left Join Master_Account A On A.ID=H.Account Where H.Date Between @From And @To Order By H.Date,H.VNo"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Purchase_DGV = DGV : My.Settings.Purchase_ReportTitle = SubTitle
    End Sub
End Class

Public Class REPProduct_Module
    Inherits REP_Module
    Public Sub New()
        Text = "Product Sales Report" : DGV.Name = "Product_Portrait"
    End Sub
    Protected Overrides Function Query() As String
        ' Lines are summed by product name, so two products with the same name show as one row.
        Return "Select P.Name as Product,Sum(B.Quantity) as Quantity,Sum(B.NetAmount) as Amount From Sales_Body B Join Sales_Header H On H.VNo=B.VNo Join Master_Product P On P.ID=B.Product Where H.Date Between @From And @To Group By P.Name Order By P.Name"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Product_DGV = DGV : My.Settings.Product_ReportTitle = SubTitle
    End Sub
End Class

Public Class REPAccount_Module
    Inherits REP_Module
    Public Sub New()
        Text = "Account Balance Report" : DGV.Name = "Account_Portrait"
    End Sub
    Protected Overrides Function Query() As String
        ' This report uses only @To: it gives each party's totals per mode over all bills up to
        ' that date.
        Return "Select A.Name as Party,V.Mode,Count(*) as Bills,Sum(V.InvoiceValue) as [Bill Amount],Sum(V.Paid) as Paid,Sum(V.Balance) as Balance From Balancevoucher V Join Master_Account A On A.ID=V.Account Where V.Date<=@To Group By A.Name,V.Mode Order By A.Name"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Account_DGV = DGV : My.Settings.Account_ReportTitle = SubTitle
    End Sub
End Class

Public Class REPProfit_Module
    Inherits REP_Module
    Public Sub New()
        Text = "Profit Report" : DGV.Name = "Profit_Portrait"
    End Sub
    Protected Overrides Function Query() As String
        ' This gives one row per bill, with the bill's line amounts and profit summed.
        Return "Select H.VNo as [Bill No],H.Date,Sum(B.NetAmount) as Amount,Sum(B.Profit) as Profit From Sales_Body B Join Sales_Header H On H.VNo=B.VNo Where H.Date Between @From And @To Group By H.VNo,H.Date Order By H.Date,H.VNo"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Profit_DGV = DGV : My.Settings.Profit_ReportTitle = SubTitle
    End Sub
End Class

Public Class REPFinal_Account
    Inherits REP_Module
    Public Sub New()
        Text = "Final Accounts" : DGV.Name = "Final_Portrait"
    End Sub
    Protected Overrides Function Query() As String
        ' The first three parts always give exactly one row each, with 0 when nothing matches. The
        ' cash part gives one row per voucher Type found in the period, and none when there are no
        ' such vouchers.
        Return "Select 'Sales' as Particulars,IsNull(Sum(InvoiceValue),0) as Amount From Sales_Header Where Date Between @From And @To" &
            " Union All Select 'Purchase',IsNull(Sum(InvoiceValue),0) From Purchase_Header Where Date Between @From And @To" &
            " Union All Select 'Hotel',IsNull(Sum(NetAmount),0) From HotelBooking_Body Where Status='CHECKOUT' And Convert(Date,CheckoutTime) Between @From And @To" &
            " Union All Select Type,Sum(NetAmount) From Cash_Header Where Date Between @From And @To Group By Type"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Final_DGV = DGV : My.Settings.Final_ReportTitle = SubTitle
    End Sub
End Class

Public Class REPHotel_Module
    Inherits REP_Module
    Public Sub New()
        Text = "Hotel Bookings" : DGV.Name = "Hotel_Landscape"
    End Sub
    Protected Overrides Function Query() As String
        ' Bookings are filtered by their own Date and listed in the order they were entered.
        Return "Select H.VNo as [Booking No],H.G_VNo as [Invoice No],A.Name as Guest,H.CheckInTime as [Check In],H.CheckoutTime as [Check Out],H.Status,H.Rooms,H.Days,H.Amount,H.Expenses,H.NetAmount as [Net Amount],H.Balance From HotelBooking_Body H Left Join Master_Account A On A.ID=H.AccountID Where H.Date Between @From And @To Order By H.ID"
    End Function
    Protected Overrides Sub Publish()
        My.Settings.Final_DGV = DGV : My.Settings.Final_ReportTitle = SubTitle
    End Sub
End Class
