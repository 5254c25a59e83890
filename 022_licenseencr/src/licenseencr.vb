Public Class licenseencr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
