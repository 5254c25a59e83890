''' <summary>
''' プロダクトキー・ライセンス番号の暗号化（復号は licensedecr.licensedecr）。
''' 英大文字・数字の各文字を、位置ごとのキーと直前の出力文字を加えて同じ36文字の中で置き換える。
''' 出力は入力と同じ長さの英大文字・数字で、自分の出力もそのまま暗号化できる。
''' 英大文字・数字以外の文字は置き換えずにそのまま出力する。
''' </summary>
Public Class licenseencr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    'licensedecr.licensedecr と同じ文字表とキー
    Private Const CharTable As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Private Const MixKey As String = "Q7M2XK"

    Public Sub Encryption(ByVal PlainText As String, ByRef EncryptText As String)
        Dim result As String = ""
        Dim prev As Integer = 0
        For i As Integer = 0 To PlainText.Length - 1
            ' A character outside the table, such as a lower-case letter or "-", is copied as is
            ' and leaves prev unchanged, but it still uses up a key position.
            Dim pos As Integer = CharTable.IndexOf(PlainText(i))
            If pos < 0 Then
                result &= PlainText(i)
            Else
                ' pos is 0–9 for digits and 10–35 for A–Z; e.g. "A" (10) with key index k and prev
                ' p becomes entry (10 + k + p) Mod 36, and that index becomes the next prev.
                prev = (pos + CharTable.IndexOf(MixKey(i Mod MixKey.Length)) + prev) Mod CharTable.Length
                result &= CharTable(prev)
            End If
        Next
        EncryptText = result
    End Sub

End Class
