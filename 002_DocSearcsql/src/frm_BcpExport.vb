' Exports the search database table to a tab-separated file by running the bcp command-line tool,
' then checks the result before reporting it. Load clears the message labels and reads two ini
' files: the common one supplies the default export path, stamped with today's date, and the
' control one supplies the SQL Server host that the export command needs. The execute handler
' checks that the target folder exists and runs bcp while waiting for it to finish. It counts
' success only when the file was rewritten and has entries. The hover handlers swap paired buttons
' or colours.
Imports StackMasterlist
Imports StfSystemctl
Imports stfEditConectStr
Public Class frm_BcpExport
    Public syscommon As New JalraLor.getcommon
    Public Master As New StackMasterlist.StackMasterlist
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public EditConectionString As New stfEditConectStr.EditConectStr
    '
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Both ini loaders read from this folder, so Load depends on it existing with both files.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini" '汎用管理情報ファイル格納パス

    Dim ConectionStringText As String '
    Dim System_data_Folder As String
    Dim StorageRootPath As String
    Dim SQLServerHostName As String
    ''' <summary>
    ''' Starts empty and becomes "NG" only when the control ini values cannot be stored.
    ''' </summary>
    Dim Continuflag As String = ""
    ''' <summary>
    ''' Order matters: clearing comes first, then the common ini sets the default path, then the
    ''' control ini sets the host used by the export.
    ''' </summary>
    Private Sub frm_BcpExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        Call Clerafield() '項目のクリア
        Call Get_SystemCommon() '
        Call Get_SystemCtl_ini()
    End Sub

    Private Sub frm_BcpExport_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Leaves no control focused when the form first appears.
        Me.ActiveControl = Nothing
    End Sub

    Public Sub Clerafield()
        '
        Err_Backupfilepath.Text = ""
        '
        Info_Backupfilepath.Text = ""
        '
        InfoMsg1.Text = ""
    End Sub
    Public Sub Get_SystemCommon()
        'common.iniの内容を取得する
        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        ' The file name ends in today's date as eight digits (year, month, day) plus ".tsv", so
        ' each day gets a new default file.
        txb_Backupfilepath.Text = System_data_Folder & "\検索用データBackup_" & Today.ToString("yyyyMMdd") & ".tsv"
    End Sub
    Public Sub Get_SystemCtl_ini()
        '
        ctlini.SystemCtl(SysComPath)
        '
        Try
            ' Only these assignments are guarded; the SystemCtl call above runs outside the Try.
            StorageRootPath = ctlini.StorageRootPath '共有ストレージのルートバス
            SQLServerHostName = ctlini.SQLServerHostName 'データベース管理機能が稼働しているホストコンピュータのホスト名（検索用データベース利用）
            lb_SQLServerHostName.Text = SQLServerHostName
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                ' Only a left click closes the form.
                Me.Dispose()
        End Select
    End Sub
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        ' The plain button and its highlighted copy overlap; hovering shows the copy, which
        ' carries the click handler.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    Private Sub btn_Backupfilepath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Backupfilepath.MouseMove
        btn_Backupfilepath.BackColor = Color.FromArgb(60, 117, 170)
    End Sub
    Private Sub btn_Backupfilepath_MouseLeave(sender As Object, e As EventArgs) Handles btn_Backupfilepath.MouseLeave
        btn_Backupfilepath.BackColor = Color.FromArgb(150, 172, 206)
    End Sub
    Private Sub btn_Exec0_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Exec0.MouseMove
        btn_Exec0_m.Visible = True
        btn_Exec0.Visible = False
    End Sub
    Private Sub btn_Exec0_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Exec0_m.MouseLeave
        btn_Exec0_m.Visible = False
        btn_Exec0.Visible = True
    End Sub

    Private Sub btn_Backupfilepath_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Backupfilepath.MouseClick
        SaveFileDialog1.ShowDialog()
        ' A non-empty FileName replaces the path in the text box.
        If SaveFileDialog1.FileName <> "" Then
            txb_Backupfilepath.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_Exec0_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Exec0_m.MouseClick
        Dim appname1 As String = "bcp docsearchsqldb.dbo.tbl_DocRegdb"
        'USERID
        Dim optUSERID As String = " -c -S " & SQLServerHostName & " -U docsearch -P CHANGE_ME_PASSWORD "
        ' bcp "out" with -c writes rows in character mode, with tab-separated fields by default,
        ' which matches the .tsv name.
        Dim appfullname As String = appname1 & " out " & """" & txb_Backupfilepath.Text & """" & optUSERID
        '
        Info_Backupfilepath.Text = ""
        Err_Backupfilepath.Text = ""
        'エクスポートファイルのフォルダ存在チェック
        If IO.Directory.Exists(IO.Path.GetDirectoryName(txb_Backupfilepath.Text)) = False Then
            Err_Backupfilepath.Text = "検索用データベースのバックアップ先フォルダが存在しません"
        Else
            Info_Backupfilepath.Text = "検索用データベースをバックアップしています"
            ' Lets the info label repaint before the blocking call below.
            Application.DoEvents()
            '
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            'エクスポート実行
            ' A file left from an earlier run on the same day counts only if bcp wrote it again.
            Dim LastWrite As Date = IO.File.GetLastWriteTime(txb_Backupfilepath.Text)
            ' Waits for bcp to exit; its exit code is not used, so success is judged from the file
            ' afterwards.
            Shell(appfullname, AppWinStyle.MinimizedFocus, True)
            '
            '出力結果のファイル行数チェック
            Dim packMaster As New List(Of String)
            ' packMaster.Count is what gets reported as the number of rows backed up.
            Master.StackDBlist(txb_Backupfilepath.Text, packMaster)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' If bcp fails but an earlier file with the same name is left in place, its write time
            ' is unchanged, so this branch reports an error instead of counting stale rows. A file
            ' that did not exist before gets a new write time and passes this test.
            If packMaster.Count = 0 OrElse IO.File.GetLastWriteTime(txb_Backupfilepath.Text) = LastWrite Then
                Info_Backupfilepath.Text = ""
                Err_Backupfilepath.Text = "検索用データベースのバックアップが正しく行なわれませんでした"
            Else
                Info_Backupfilepath.Text = "バックアップが終了しました"
                InfoMsg1.Text = packMaster.Count.ToString & "件をバックアップしました"
            End If
        End If
    End Sub
End Class
