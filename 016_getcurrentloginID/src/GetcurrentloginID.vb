''' <summary>
''' Returns the current login ID read from currentlogin.ini in the given folder, or "" when no line
''' is read.
''' </summary>
Public Class GetcurrentloginID
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' &lt;SysComPath&gt;\currentlogin.ini の1行目の先頭項目（ログインID）を返す（ファイルが無い時は""）
    ''' </summary>
    Public Sub GetCurrentID(ByVal SysComPath As String, ByRef LoginID As String)

        Dim CurrentIDlist As New List(Of String)
        Dim Stacklist As New StackMasterlist.StackMasterlist

        LoginID = ""
        Stacklist.StackDBlist(SysComPath & "\currentlogin.ini", CurrentIDlist)
        If CurrentIDlist.Count > 0 Then
            ' Only the first line is used: "u001,PC01" gives "u001", and a line without a comma is
            ' returned whole.
            LoginID = CurrentIDlist(0).Split(",")(0)
        End If

    End Sub

End Class
