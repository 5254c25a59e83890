Public Class putopelog
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
