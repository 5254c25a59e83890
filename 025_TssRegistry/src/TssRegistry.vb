Public Class TssRegistry
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
