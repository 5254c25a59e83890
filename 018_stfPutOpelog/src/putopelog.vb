''' <summary>
''' Appends one comma-separated operation record to the operation log in Shift_JIS, adding the
''' Windows user name and the machine name.
''' </summary>
Public Class putopelog
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' &lt;LogFolder&gt;\RkOpelog.csv に操作ログを1行追記する
    ''' 操作日時,操作種別,WinLoginID,操作PC名,ログインID,文書の種類,文書名,"詳細１","詳細２"
    ''' （詳細は""で囲む：操作ログ画面は「"」で分割して詳細を取り出す）
    ''' </summary>
    Public Sub PutOpelog(ByVal LogFolder As String, ByVal OpeAction As String, ByVal LoginID As String,
                         ByVal DocKind As String, ByVal DocName As String,
                         ByVal OpeParam1 As String, ByVal OpeParam2 As String)

        ' The first field uses the same invariant "yyyy/MM/dd HH:mm:ss" form that stfdelsavedef
        ' reads up to the space. There is no Try, so a failed write throws to the caller, unlike
        ' PutErrlog.
        File.AppendAllText(LogFolder & "\RkOpelog.csv",
                           Now.ToString("yyyy/MM/dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) _
                           & "," & OpeAction _
                           & "," & Environment.UserName _
                           & "," & Environment.MachineName _
                           & "," & LoginID _
                           & "," & DocKind _
                           & "," & DocName _
                           & "," & Chr(34) & OpeParam1 & Chr(34) _
                           & "," & Chr(34) & OpeParam2 & Chr(34) & vbCrLf,
                           System.Text.Encoding.GetEncoding("shift_jis"))

    End Sub

End Class
