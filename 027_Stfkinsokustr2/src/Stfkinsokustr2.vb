''' <summary>
''' 命名規則の固定文字列に使えない文字（命名規則の区切りと識別子 &amp; @ { } [ ] % #）を全角に置き換える。
''' Stfkinsokustr と同じ呼び方をする。
''' </summary>
Public Class Stfkinsokustr2
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    Private Const FromChars As String = "&@{}[]%#"
    Private Const ToChars As String = "＆＠｛｝［］％＃"

    ''' <summary>
    ''' "a#b" なら cvtstr "a＃b"、cvtstatus False。置き換える文字が無いときは cvtstr ""、cvtstatus True。
    ''' </summary>
    Sub stfkinsokustr2(fromstr, ByRef cvtstr, ByRef cvtstatus)
        cvtstr = ""
        cvtstatus = True '正常に取得

        Dim targetstr As String = fromstr
        For i As Integer = 0 To FromChars.Length - 1
            If targetstr.IndexOf(FromChars(i)) >= 0 Then
                targetstr = targetstr.Replace(FromChars(i), ToChars(i))
                cvtstr = targetstr
                cvtstatus = False
            End If
        Next
    End Sub

End Class
