''' <summary>
''' パスワードの暗号化（復号は strdecr.Strdecr）。UTF-8のバイトに固定キーと直前の値を加え、
''' 1バイトを大文字16進2文字にする。同じ入力は同じ出力になり、出力は 0-9A-F だけなので
''' タブ・カンマ・二重引用符・改行を含まない（TSVの出力・取込でそのまま扱える）。
''' </summary>
Public Class Strencr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    'strdecr.Strdecr と同じキー
    Private Const MixKey As String = "Fenvibex-DocSearch"

    Public Sub Encryption(ByVal PlainText As String, ByRef EncryptText As String)
        Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(PlainText)
        Dim result As New System.Text.StringBuilder
        Dim prev As Integer = 0
        For i As Integer = 0 To bytes.Length - 1
            ' Each output byte sums the plain byte, the key character for its position (cycling
            ' every key length) and the previous output byte, so one changed input byte changes
            ' every later hex pair.
            prev = (bytes(i) + AscW(MixKey(i Mod MixKey.Length)) + prev) Mod 256
            ' "X2" gives two upper-case hex digits per byte, e.g. 10 becomes "0A"; an empty string
            ' gives "".
            result.Append(prev.ToString("X2"))
        Next
        EncryptText = result.ToString()
    End Sub

End Class
