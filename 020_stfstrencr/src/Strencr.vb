Public Class Strencr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
