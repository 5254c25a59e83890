Public Class stfnewfname
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
