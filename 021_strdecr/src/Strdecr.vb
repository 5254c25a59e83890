Public Class Strdecr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
