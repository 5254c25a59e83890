Public Class SameNameReplace
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
