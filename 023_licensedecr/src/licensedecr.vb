''' <summary>
''' プロダクトキー・ライセンス番号の復号：licenseencr.licenseencr.Encryption を元に戻す。
''' </summary>
Public Class licensedecr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    'licenseencr.licenseencr と同じ文字表とキー
    Private Const CharTable As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Private Const MixKey As String = "Q7M2XK"

    Public Sub DeEncryption(ByVal EncryptText As String, ByRef PlainText As String)
        Dim result As String = ""
        Dim prev As Integer = 0
        For i As Integer = 0 To EncryptText.Length - 1
            Dim pos As Integer = CharTable.IndexOf(EncryptText(i))
            If pos < 0 Then
                result &= EncryptText(i)
            Else
                ' pos minus the key index and the previous cipher index can drop to -70, so 72
                ' (twice the table length) is added to keep the Mod 36 index non-negative.
                result &= CharTable((pos - CharTable.IndexOf(MixKey(i Mod MixKey.Length)) - prev + 2 * CharTable.Length) Mod CharTable.Length)
                ' prev is the cipher character's index, the same value the encryptor carried
                ' forward.
                prev = pos
            End If
        Next
        PlainText = result
    End Sub

End Class
