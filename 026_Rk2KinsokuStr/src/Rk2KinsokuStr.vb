Public Class Rk2KinsokuStr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
