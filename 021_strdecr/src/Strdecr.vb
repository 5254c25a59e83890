''' <summary>
''' パスワードの復号：stfstrencr.Strencr.Encryption の出力（大文字16進）を元の文字列に戻す。
''' </summary>
Public Class Strdecr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    'stfstrencr.Strencr と同じキー
    Private Const MixKey As String = "Fenvibex-DocSearch"

    Public Sub DeEncryption(ByVal EncryptText As String, ByRef PlainText As String)
        ' Every two hex characters make one byte, and an odd last character is ignored.
        Dim bytes(EncryptText.Length \ 2 - 1) As Byte
        Dim prev As Integer = 0
        For i As Integer = 0 To bytes.Length - 1
            Dim cur As Integer = Convert.ToInt32(EncryptText.Substring(i * 2, 2), 16)
            ' This reverses the encryptor by subtracting the key character and the previous cipher
            ' byte; VB Mod keeps a negative sign, so 512 is added before Mod 256.
            bytes(i) = CByte((cur - AscW(MixKey(i Mod MixKey.Length)) - prev + 512) Mod 256)
            ' prev carries the cipher byte, not the recovered one, matching what the encryptor
            ' chained.
            prev = cur
        Next
        PlainText = System.Text.Encoding.UTF8.GetString(bytes)
    End Sub

End Class
