Public Class GetcurrentloginID
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
