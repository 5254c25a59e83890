Public Class TssRegOpe
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
