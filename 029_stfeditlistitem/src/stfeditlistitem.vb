Public Class stfeditlistitem
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

End Class
