''' <summary>
''' 文書名に使えない文字（ファイル名に使えない文字と半角スペース）を調べて "_" に置き換える。
''' </summary>
Public Class Rk2KinsokuStr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' These are the nine characters Windows forbids in file names plus the half-width space; a
    ''' full-width space is allowed.
    ''' </summary>
    Private KinsokuChars() As Char = {"\"c, "/"c, ":"c, "*"c, "?"c, """"c, "<"c, ">"c, "|"c, " "c}

    ''' <summary>
    ''' KinsokuChr に文書名の中で最初に見つかった禁則文字を返す。無いときは文字列 "Nothing" を返す。
    ''' </summary>
    Public Sub CheckStr(ByVal DocName As String, ByRef KinsokuChr As String)
        ' IndexOfAny finds the earliest position of any listed character, so "a b:c" reports " "
        ' rather than ":".
        Dim pos As Integer = DocName.IndexOfAny(KinsokuChars)
        If pos < 0 Then
            KinsokuChr = "Nothing"
        Else
            KinsokuChr = DocName.Substring(pos, 1)
        End If
    End Sub

    ''' <summary>
    ''' ReplaceName に禁則文字をすべて "_" に置き換えた文書名を返し、CheckOK を True にする。
    ''' </summary>
    Public Sub ReplaceStr(ByVal DocName As String, ByRef ReplaceName As String, ByRef CheckOK As Boolean)
        ReplaceName = DocName
        For Each c As Char In KinsokuChars
            ' Each listed character is replaced in turn, so "a/b c" becomes "a_b_c"; CheckOK is
            ' True in every case.
            ReplaceName = ReplaceName.Replace(c, "_"c)
        Next
        CheckOK = True
    End Sub

End Class
