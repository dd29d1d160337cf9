Partial Public Class frmReservationform
    Inherits System.Windows.Forms.Form

    ' One room line. ExAmt is the extra persons' charge for the stay (ExPer x ExpRate x Days).
    ' Gross is the line's taxable value and GstAmount its GST, as HotelRoomBooking_Body computes
    ' GstTaxable (Days x GRate - Discount + ExAmt) and GstAmount. TAmount is what the line
    ' charges: their sum (GstTotal) when a GST bill is issued, else the rent at the room rate,
    ' Days x Rate x RoomQty + ExAmt - Disc.
    Sub Cal(ByVal Row As Integer)
        Dim R As DataGridViewRow = RGrid.Rows(Row)
        Dim Days As Decimal = Val(R.Cells(TDays.Name).Value)
        Dim ExtraAmount As Decimal = Math.Round(Val(R.Cells(ExPer.Name).Value) * Val(R.Cells(ExpRate.Name).Value) * Days, 2)
        Dim Taxable As Decimal = Math.Round(Days * Val(R.Cells(GRate.Name).Value) - Val(R.Cells(Disc.Name).Value) + ExtraAmount, 2)
        Dim GstValue As Decimal = Math.Round(Taxable * Val(R.Cells(GST.Name).Value) / 100, 2)
        R.Cells(ExAmt.Name).Value = ExtraAmount
        R.Cells(Gross.Name).Value = Taxable
        R.Cells(GstAmount.Name).Value = GstValue
        If BTN_GST_Bill_Issued.CheckState = CheckState.Checked Then
            R.Cells(TAmount.Name).Value = Taxable + GstValue
        Else
            R.Cells(TAmount.Name).Value = Math.Round(Days * Val(R.Cells(TRate.Name).Value) * Val(R.Cells(RoomQty.Name).Value) + ExtraAmount - Val(R.Cells(Disc.Name).Value), 2)
        End If
    End Sub

    ' The bill: rent (room lines), expenses, restaurant bills and balances shifted here make NET;
    ' receipts (cash, or card for any other mode), advance and credit pay it. What is left is
    ' the Balance, or a Refund when more was paid. Persons allowed are MaxQty x RoomQty.
    Sub summ()
        Dim Rent, Expense, Restaurent, Shift, Cash, Card, Allowed, Extra As Decimal
        For Each R As DataGridViewRow In RGrid.Rows
            Rent += Val(R.Cells(TAmount.Name).Value)
            Allowed += Val(R.Cells(ExPer.Name).Tag) * Val(R.Cells(RoomQty.Name).Value)
            Extra += Val(R.Cells(ExPer.Name).Value)
        Next
        For Each R As DataGridViewRow In EGrid.Rows
            Expense += Val(R.Cells(eamount.Name).Value)
        Next
        For Each R As DataGridViewRow In RDGV.Rows
            Restaurent += Val(R.Cells(RAmount.Name).Value)
        Next
        For Each R As DataGridViewRow In SGrid.Rows
            Shift += Val(R.Cells(SAmount.Name).Value)
        Next
        For Each R As DataGridViewRow In RTGrid.Rows
            If UCase("" & R.Cells(PaymentMode.Name).Value) = "CASH" Then Cash += Val(R.Cells(RTReceipt.Name).Value) Else Card += Val(R.Cells(RTReceipt.Name).Value)
        Next
        Dim Net As Decimal = Rent + Expense + Restaurent + Shift
        Dim Balance As Decimal = Net - Cash - Card - Val(LAdvance.Text) - Val(LCredit.Text)
        LAmount.Text = Format(Rent, "0.00")
        LExpense.Text = Format(Expense, "0.00")
        LRestaurent.Text = Format(Restaurent, "0.00")
        LShiftpayment.Text = Format(Shift, "0.00")
        LCash.Text = Format(Cash, "0.00")
        LCard.Text = Format(Card, "0.00")
        LNetamount.Text = Format(Net, "0.00")
        LBalanceType.Text = If(Balance < 0, "Refund", "Balance")
        LBalance.Text = Format(Math.Abs(Balance), "0.00")
        LAllowedPerson.Text = Allowed
        LExtraPerson.Text = Extra
    End Sub

    ' The next booking number (VNo) or GST invoice number (G_VNo) of HotelBooking_Body into VNo.
    Sub GenerateVNO(ByVal Column As String)
        VNo.Text = SingleInteger("Select Max(Case When IsNumeric(" & Column & ")=1 Then Convert(BigInt," & Column & ") End) from HotelBooking_Body", False) + 1
    End Sub

End Class
