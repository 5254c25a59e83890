Public Class PutErrlog
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
