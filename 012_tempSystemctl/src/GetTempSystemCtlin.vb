Public Class GetTempSystemCtlin
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
