Public Class Stfkinsokustr2
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
