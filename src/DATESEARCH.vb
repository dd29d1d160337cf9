Public Class DATESEARCH
    ' OK (Enter) takes the day picked in MCalender; Cancel (Esc) leaves it.
End Class
