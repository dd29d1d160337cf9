Public Class MAINFORM
    Public M_Constr As String = ""
    ' The options of General_Settings by Description: Value1 to Value4. A missing key gives Nothing.
    Public GENERAL_OPTIONS_1 As New Hashtable
    Public GENERAL_OPTIONS_2 As New Hashtable
    Public GENERAL_OPTIONS_3 As New Hashtable
    Public GENERAL_OPTIONS_4 As New Hashtable
End Class
