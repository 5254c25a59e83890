Public Class licensedecr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
