''' <summary>
''' ファイル一覧リストを Shift_JIS でファイルに書き出す（ファイルの内容は置き換える）。
''' </summary>
Public Class stfputfilelist
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' ファイルが他のプロセスで開かれていて書き込めないときは retry を 10 にして戻る（呼び出し側が再実行を尋ねる）。
    ''' それ以外は retry を変えない。
    ''' </summary>
    Public Sub Putfilelist(ByVal filelistpath As String, ByVal filelist As List(Of String), ByRef retry As Integer)
        Dim sw As StreamWriter
        Try
            ' FileMode.Create empties an existing file or makes a new one. FileShare.None makes
            ' the open fail with an IOException while another process holds the file.
            sw = New StreamWriter(New FileStream(filelistpath, FileMode.Create, FileAccess.Write, FileShare.None),
                                  System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            ' In that case the file is not opened, so its old content stays as it was.
            retry = 10
            Exit Sub
        End Try

        For Each lineStr As String In filelist
            sw.WriteLine(lineStr)
        Next
        sw.Close()
    End Sub

End Class
