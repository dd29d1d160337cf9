' Picks one date and time in MCalender; the caller sets Value and MinDate and reads Value after OK.
Public Class frmOneDatesearch
End Class
