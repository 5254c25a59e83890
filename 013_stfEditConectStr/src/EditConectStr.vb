Public Class EditConectStr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
