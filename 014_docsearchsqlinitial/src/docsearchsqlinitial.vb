Public Class docsearchsqlinitial
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
