Public Class stfdelsavedef
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
