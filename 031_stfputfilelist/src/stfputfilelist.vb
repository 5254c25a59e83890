Public Class stfputfilelist
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
