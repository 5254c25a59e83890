Public Class stfcreateadmin
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
