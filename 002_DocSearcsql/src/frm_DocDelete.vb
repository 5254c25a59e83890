' Deletes a batch of document files named in a list file the user picks. On load the form clears
' its fields and reads the control ini to get a storage root, which is shown in a label. Choosing
' a list file fills DocDeletelist and the grid through Master.StackDBlist. Execute checks that
' every entry exists under that root, asks for confirmation, then deletes the entries in list
' order. Each button pair swaps visibility on hover to show a highlighted look.
Imports StfSystemctl

Public Class frm_DocDelete
    ' ****************************************************************************************
    ' 関数名    : frm_DocDelete.vb
    '*****************************************************************************************


    Public ctlini As New GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Folder under the user's roaming application data, passed to ctlini.SystemCtl to locate the
    ''' control settings.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Stays Nothing until a list file has been loaded; the execute handler refuses to run while it
    ''' is Nothing.
    ''' </summary>
    Dim DocDeletelist As List(Of String)

    Private Sub frm_DocDelete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '初期処理
        Call Clerafield()
        ' Runs after Clerafield, so the root path label is filled on a freshly cleared form.
        Call Get_SystemCtl_ini()
        InfoMsg1.Text = "[参照]ボタンから削除用ファイルを指定してください"

    End Sub
    Private Sub frm_DocDelete_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged

        Dim displayHeight As Integer = Screen.PrimaryScreen.Bounds.Height       ' 画面の高さ
        Dim displayWidth As Integer = Screen.PrimaryScreen.Bounds.Width         ' 画面の幅

        '○表示サイズ変更時の処理

        '表示高
        Dim frmHeight As Integer = Me.Height() - 0

        '表示幅
        Dim frmWidth As Integer = Me.Width()

        'ボタンの貼付け場所変更
        btn_Rtn.Location = New Point(frmWidth - 115, 12)
        ' Both return buttons share one position, so swapping their visibility looks like a single
        ' button changing state.
        btn_Rtn_m.Location = New Point(frmWidth - 115, 12)

        'DataGridViewの高さ変更
        DataGridView1.Size = New Size(frmWidth - 120, frmHeight - 206)

        '列1の幅変更
        DataGridView1.Columns(0).Width = Math.Max(DataGridView1.Columns(0).MinimumWidth, frmWidth - 180)
    End Sub

    Public Sub Clerafield()
        ' ****************************************************************************************
        ' 関数名    : Clerafield
        '*****************************************************************************************
        'フィールドクリア
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        lb_DeleteCount.Text = ""
        DataGridView1.Rows.Clear()
        ' Resetting to Nothing means a reload or a cancelled dialog leaves nothing for execute to
        ' delete.
        DocDeletelist = Nothing

    End Sub
    Public Sub Get_SystemCtl_ini()
        ' ****************************************************************************************
        ' 関数名    : Get_SystemCtl_ini
        '*****************************************************************************************
        Call ctlini.SystemCtl(SysComPath)

        '保存先ディレクトリチェック
        lb_DocumentRootPath.Text = ctlini.StorageRootPath
    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click

        '文書管理へ戻る
        Call Me.Dispose()

    End Sub
    Private Sub btn_Rtn_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles btn_Rtn.MouseMove

        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True

    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave

        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False

    End Sub
    Private Sub btn_Exec_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles btn_Exec.MouseMove

        btn_Exec_m.Visible = True
        btn_Exec.Visible = False


    End Sub
    Private Sub btn_Exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Exec_m.MouseLeave

        btn_Exec_m.Visible = False
        btn_Exec.Visible = True

    End Sub

    Private Sub btn_DocDeleteFile_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles btn_DocDeleteFile.MouseClick
        '検索ファイル指定

        Dim res As DialogResult

        '画面初期化
        Call Clerafield()
        ' Fields were already cleared, so cancelling leaves an empty form with no list loaded.
        res = OpenFileDialog1.ShowDialog()

        If res = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        txb_DocDeleteFile.Text = OpenFileDialog1.FileName

        'データ読込み処理
        DocDeletelist = New List(Of String)
        ' StackDBlist fills the list passed in with entries read from the chosen file.
        Call Master.StackDBlist(txb_DocDeleteFile.Text, DocDeletelist)

        ' One array is reused for every row; each row receives the current entry in its first
        ' cell.
        Dim param1(1) As String

        For i = 0 To DocDeletelist.Count - 1

            param1(0) = DocDeletelist(i)

            DataGridView1.Rows.Add(param1)

        Next

        DataGridView1.ClearSelection()

        lb_DeleteCount.Text = "削除する件数： " & DocDeletelist.Count.ToString & "件"
        InfoMsg1.Text = "[実行]をクリックすると、削除処理が開始されます"


    End Sub
    Private Sub btn_Exec_m_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles btn_Exec_m.MouseClick

        Dim strResult As DialogResult

        If DocDeletelist Is Nothing Then
            ErrMsg1.Text = "削除用ファイルを指定してください"
            Exit Sub
        End If

        'DataGridViewの記載ファイルが存在するかチェック
        InfoMsg1.Text = "削除対象ファイルの存在をチェックしています"
        ErrMsg1.Text = ""
        ' Lets the status label repaint before the check loop blocks the UI thread.
        Application.DoEvents()

        For i = 0 To DocDeletelist.Count - 1

            ' Entries are joined to the root with a backslash, e.g. root C:\docs and entry a\b.pdf
            ' give C:\docs\a\b.pdf. Every file is checked before any deletion, so the first
            ' missing entry stops the run with nothing deleted.
            If Not System.IO.File.Exists(lb_DocumentRootPath.Text & "\" & DocDeletelist(i)) Then
                ErrMsg1.Text = DocDeletelist(i) & " が存在しません"
                Exit Sub
            End If

        Next

        'OK_Button（Yesボタンに変更する）
        strResult = MessageBox.Show("一覧に表示されている全てのファイルを削除します" & vbCrLf &
               "削除すると元には戻せません" & vbCrLf &
               "削除件数は " & DataGridView1.Rows.Count.ToString & "件です" & vbCrLf & vbCrLf &
               "削除してもよろしいですか？",
               "削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        '「Yes」が選択された時

        If strResult = System.Windows.Forms.DialogResult.Yes Then
            'はいが選択された時の処理
        ElseIf strResult = System.Windows.Forms.DialogResult.No Then
            ' The No path restores the default cursor and leaves every file in place.
            Me.Cursor = System.Windows.Forms.Cursors.Default

            Exit Sub

        End If

        InfoMsg1.Text = "削除しています"
        Application.DoEvents()
        ' Holds the entry being processed so the error message can name the file that failed.
        Dim delfn As String = ""



        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            For i = 0 To DocDeletelist.Count - 1
                delfn = DocDeletelist(i)
                ' Deletion is not transactional: if one entry throws, the files before it are
                ' already gone and the ones after it are left in place.
                System.IO.File.Delete(lb_DocumentRootPath.Text & "\" & DocDeletelist(i))
            Next

        Catch ex As Exception

            MessageBox.Show("ファイルの削除処理でエラーが発生しました。" & vbCrLf &
                            "削除対象=" & delfn & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "削除用ファイルの内容を確認してください",
                            "文書削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub

        End Try
        ' Reached only when every entry was deleted without an exception.
        Me.Cursor = System.Windows.Forms.Cursors.Default
        InfoMsg1.Text = "削除処理が終了しました"


    End Sub

End Class
