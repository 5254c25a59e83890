''' <summary>
''' Appends an error record to the error log in Shift_JIS and discards any failure to write it.
''' </summary>
Public Class PutErrlog
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' &lt;LogFolder&gt;\RkErrlog.log にエラー日時、処理名、エラー内容、行番号を追記する
    ''' Catchの中から呼ばれるので、書けない時も例外は出さない
    ''' </summary>
    Public Sub PutErrlog(ByVal LogFolder As String, ByVal ErrAction As String, ByVal ErrParam1 As String, ByVal ErrParam2 As String)

        Try
            ' Each record spans two lines, the time, action and ErrParam1 joined by commas and
            ' then ErrParam2 alone; the invariant culture keeps "/" and ":" in the time under any
            ' locale.
            File.AppendAllText(LogFolder & "\RkErrlog.log",
                               Now.ToString("yyyy/MM/dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) _
                               & "," & ErrAction & "," & ErrParam1 & vbCrLf & ErrParam2 & vbCrLf,
                               System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As Exception
        End Try

    End Sub

End Class
