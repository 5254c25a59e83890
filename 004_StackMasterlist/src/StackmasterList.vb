' Reads a Shift-JIS text file into a string list, retrying the open while another process holds
' it. The caller's list is replaced with the file's non-empty lines.
Imports System.IO

Public Class StackMasterlist
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' The ByRef list is replaced only after the file opens. If the file is missing, the path is
    ''' empty or every open attempt fails, the caller's list stays untouched.
    ''' </summary>
    Public Sub StackDBlist(ByVal DBfilepath As String, ByRef StackMasterlist As List(Of String))

        Dim fs As FileStream
        Dim sr As StreamReader

        Dim retryCount As Integer

        If File.Exists(DBfilepath) Then
            sr = Nothing
            If DBfilepath <> "" Then

                Dim lineStr As String

                'DBファイルのオープン
                Do
                    Dim _waitTime = 100
                    Try
                        ' FileShare.Read lets other readers in, but the open throws IOException
                        ' while another process holds write access.
                        fs = New FileStream(
                                   DBfilepath, FileMode.Open, FileAccess.Read, FileShare.Read)
                        sr = New StreamReader(fs, System.Text.Encoding.GetEncoding("shift_jis"))
                        Exit Do
                    Catch ex As IOException
                        retryCount = retryCount + 1
                        ' Failure 61 ends it: 60 retries with 3-second sleeps wait about three
                        ' minutes before the message box.
                        If retryCount > 60 Then
                            MsgBox(DBfilepath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                                   & "エラー内容：" & ex.Message & vbCrLf _
                                   & "エラーの対処を行ってから再度実行してください", vbCritical, "Rk2GetDBfile")
                            Exit Sub
                        End If
                        Threading.Thread.Sleep(3000)
                    End Try

                Loop
                If retryCount > 0 Then retryCount = 0

                'Masterlistファイルの1行目(VERSION行)を取得
                lineStr = sr.ReadLine
                'Masterlistファイルの内容をテーブルに書き込む
                StackMasterlist = New List(Of String)
                Do While lineStr IsNot Nothing
                    ' Blank lines are skipped; the first (version) line is kept.
                    If lineStr.Length > 0 Then StackMasterlist.Add(lineStr)
                    lineStr = sr.ReadLine
                Loop

                'ストリームのクローズ
                sr.Close()
                'ストリームの破棄
                sr.Dispose()

            End If
        End If

    End Sub

End Class
