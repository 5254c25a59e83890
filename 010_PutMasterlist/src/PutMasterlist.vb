Imports System.IO

Public Class PutMasterlist
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' リストの内容を1行1項目でファイルに書き戻す（Shift_JIS、ファイルの内容は置き換える）
    ''' </summary>
    Public Sub PutDBlist(ByVal DBfilepath As String, ByVal Masterlist As List(Of String))

        Dim fs As FileStream
        Dim sw As StreamWriter

        Dim retryCount As Integer

        'DBファイルのオープン
        Do
            Try
                ' FileMode.Create empties an existing file or creates a new one, and
                ' FileShare.None opens it exclusively; while another process holds the file this
                ' throws IOException, which is retried.
                fs = New FileStream(DBfilepath, FileMode.Create, FileAccess.Write, FileShare.None)
                sw = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
                Exit Do
            Catch ex As IOException
                retryCount = retryCount + 1
                ' The 61st failure comes after 60 waits of 3 seconds, about three minutes; the
                ' user is then told and nothing is written.
                If retryCount > 60 Then
                    MsgBox(DBfilepath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                           & "エラー内容：" & ex.Message & vbCrLf _
                           & "エラーの対処を行ってから再度実行してください", vbCritical, "Rk2PutDBfile")
                    Exit Sub
                End If
                Threading.Thread.Sleep(3000)
            End Try
        Loop

        'リストの内容をファイルに書き込む
        For Each lineStr As String In Masterlist
            ' Each item becomes one line, so an empty list leaves an empty file.
            sw.WriteLine(lineStr)
        Next

        'ストリームのクローズ
        sw.Close()
        sw.Dispose()

    End Sub

End Class
