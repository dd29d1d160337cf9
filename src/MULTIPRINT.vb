' Asks for a range of bills to print: the number's prefix (PVNo) and the first and last number
' (PFrom, PTo). The caller reads the three boxes after OK.
Public Class MULTIPRINT

End Class
