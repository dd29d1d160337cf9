' The bulk product window that ACCOUNT_INFO's BTN_BULKPRODUCT_Click opens as a tab. No control
' raises that handler and nothing else opens this form, so it holds only what that caller uses:
' a form made with New.
Public Class MASTER_BULK_PRODUCT
End Class
