Public Class GetSystemCtlini
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
