Partial Module General_Class
    ''' <summary>
    ''' Drops and creates again the views the jobs read. Update_Database calls it last, so each
    ''' view is built against the final set of columns. A failed statement is logged by
    ''' Cmd_Execute and the next view is still made.
    ''' </summary>
    Public Sub View_Updates()
        ' Balancevoucher: the bills of every party and what has been paid against them, one row
        ' per bill and one per payment. Bill clear sums it by Mode, VNo and Account and lists
        ' the groups whose Balance is not 0. A sale is owed by the customer and a purchase
        ' return by the supplier (DEBIT); a purchase is owed to the supplier and a sales return
        ' to the customer (CREDIT). A payment is a Cash_Body row whose TowardsVNo names the bill
        ' and whose Comment3 holds the bill's Mode; bill clear saves the party in Account for
        ' DEBIT and in Contra for CREDIT. Balance is InvoiceValue less Paid. Example: sale S-1
        ' of 1000 and a receipt of 400 towards it give InvoiceValue 1000, Paid 400, Balance 600.
        Make_View("Balancevoucher",
            "CREATE VIEW Balancevoucher AS " &
            "SELECT 'DEBIT' AS Mode,VNo,Account,Date,CAST(ISNULL(InvoiceValue,0) AS Decimal(18,3)) AS InvoiceValue,CAST(0 AS Decimal(18,3)) AS Paid,CAST(ISNULL(InvoiceValue,0) AS Decimal(18,3)) AS Balance FROM Sales_Header " &
            "UNION ALL SELECT 'CREDIT',VNo,Account,Date,ISNULL(InvoiceValue,0),0,ISNULL(InvoiceValue,0) FROM SalesReturn_Header " &
            "UNION ALL SELECT 'CREDIT',VNo,Account,Date,ISNULL(InvoiceValue,0),0,ISNULL(InvoiceValue,0) FROM Purchase_Header " &
            "UNION ALL SELECT 'DEBIT',VNo,Account,Date,ISNULL(InvoiceValue,0),0,ISNULL(InvoiceValue,0) FROM PurchaseReturn_Header " &
            "UNION ALL SELECT Comment3,TowardsVNo,CASE WHEN Comment3='CREDIT' THEN Contra ELSE Account END,Date,0,ISNULL(NetAmount,0),-ISNULL(NetAmount,0) FROM Cash_Body " &
            "WHERE ISNULL(TowardsVNo,'')<>'' AND Comment3 IN ('DEBIT','CREDIT')")

        ' Nigol_Sys: the log-in names, which an account may not take as its name
        ' (ACCOUNT_INFO.Save.vb).
        Make_View("Nigol_Sys", "CREATE VIEW Nigol_Sys AS SELECT ID,UserName,UserType FROM Master_User")
    End Sub

    ' A view's columns are listed in INFORMATION_SCHEMA.COLUMNS like a table's, so a count above
    ' 0 means the view is there and is dropped first. CREATE VIEW must open its own batch.
    Private Sub Make_View(ByVal Name As String, ByVal CreateSql As String)
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='" & Name & "'", False) > 0 Then
            Cmd_Execute("DROP VIEW " & Name)
        End If
        Cmd_Execute(CreateSql)
    End Sub
End Module
