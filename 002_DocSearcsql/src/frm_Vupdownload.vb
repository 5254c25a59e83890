''' <summary>
''' Shows a new-version notice with a choice of two paths. The yes button waits briefly, opens the
''' download page in the default browser and closes the form. The no button only enables two further
''' buttons. One of those passes a "show again" value to the main form, and the other turns the
''' version check off in SystemCtl.ini. Both of them then close the form.
''' </summary>
Public Class Frm_VupDownLoad
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Dim desktoppath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
    Private Sub Frm_VupDownLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' This handler does not close the form; it only unlocks the follow-up choice about showing
    ''' this notice again.
    ''' </summary>
    Private Sub btn_no_Click(sender As Object, e As EventArgs) Handles btn_no.Click
        btn_dspyes.Enabled = True
        btn_dspno.Enabled = True

    End Sub

    Private Sub btn_yes_Click(sender As Object, e As EventArgs) Handles btn_yes.Click
        '最新バージョンのダウンロードサイトへジャンプする
        Try
            ' DoEvents handles pending window messages first, because the 2.4-second Sleep then
            ' blocks the UI thread.
            Application.DoEvents()
            System.Threading.Thread.Sleep(2400)

            Process.Start("https://www.fenvibex.jp/download/docsearch/loadnewversion.html")
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show("最新版をダウンロード中にでエラーが発生しました。" + vbCrLf +
                            "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                            "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "最新版のダウンロード", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub btn_dspyes_Click(sender As Object, e As EventArgs) Handles btn_dspyes.Click
        ' The value is stored as a "key=value" string on the main form before this form is
        ' disposed.
        Frm_main.VupPopParam = "VupPopDsp=Yes"

        Me.Dispose()

    End Sub
    Private Sub btn_dspno_Click(sender As Object, e As EventArgs) Handles btn_dspno.Click
        ' 【いいえ】の場合は、Systemctl.ini設定を"0"にする
        Update_systemctlini()

        Me.Dispose()

    End Sub
    Sub Update_systemctlini()

        Try
            Dim Systeminilist As New List(Of String)
            Dim SystemIniFile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini\SystemCtl.ini"

            Master.StackDBlist(SystemIniFile, Systeminilist)
            ' An empty list makes the method exit without calling PutDBlist, so no file is
            ' written.
            If Systeminilist.Count = 0 Then
                Exit Sub
            Else
            End If
            For ii As Integer = 0 To Systeminilist.Count - 1
                Dim aa As String = Systeminilist(ii).Replace("CheckNewVersion=", "")
                ' The line holds the key whenever Replace shortened it. For example,
                ' "CheckNewVersion=1" (17 chars) becomes "1" (1 char), so the line is replaced;
                ' lines without the key are left as they were.
                If aa.Length <> Systeminilist(ii).Length Then
                    'Systemctl.ini
                    Systeminilist(ii) = "CheckNewVersion=0"
                Else
                End If

            Next

            ' The whole list, with its order kept, is written back to the same path once the loop
            ' is done.
            PutMasterlist.PutDBlist(SystemIniFile, Systeminilist)

        Catch ex As Exception
            MessageBox.Show("Systemctl.iniの更新中にエラーが発生しました。" + vbCrLf +
                            "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                            "設定は保存されていません。",
                            "Systemctl.iniの更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
