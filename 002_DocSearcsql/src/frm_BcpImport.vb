''' <summary>
''' Runs a form that reloads the search table tbl_DocRegdb from a tab-separated file using the bcp
''' command-line tool. On load it reads two settings sources from the shared folder under
''' application data, keeping the data folder and SQL Server host name, and builds the connection
''' string from that host. The execute button compares the file's entry count with the table's row
''' count and asks to continue when they differ. When the table is not empty it confirms, then
''' deletes every row. It then runs bcp, waits for it to finish and shows the new row count.
''' </summary>
Public Class frm_BcpImport
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public EditConectionString As New stfEditConectStr.EditConectStr

    'フォーム変数
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Folder under the user's roaming application data; both settings readers are given this same
    ''' path.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"

    Dim ConectionStringText As String
    Dim System_data_Folder As String            '検索用データの格納先
    Dim SQLServerHostName As String             'SQLサーバーのPC名
    Dim StorageRootPath As String               'ファイル格納のトップフォルダパス
    ''' <summary>
    ''' Set to "NG" when the settings values cannot be stored; the execute handler then refuses to
    ''' import.
    ''' </summary>
    Dim Continuflag As String = ""

    Private Sub frm_BcpImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'フォームロード時の処理
        '初期処理
        Call Clerafield()
        Call Get_SystemCommon()
        Call Get_SystemCtl_ini()
        ' Must run after Get_SystemCtl_ini, because it is given the host name read there;
        ' ConectionStringText is used by both database routines.
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
    End Sub

    Private Sub frm_BcpImport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'フォームのアクティブコントロールが自動的に選択されるのを抑止する
        Me.ActiveControl = Nothing
    End Sub

    Sub Clerafield()
        Errt_Importfilepath.Text = ""
        Info_ImportEx.Text = ""
        Info_Import.Text = ""
    End Sub

    Sub Get_SystemCommon()
        Call syscommon.Common(SysComPath)
        'この後は、syscommonにアクセスすることで設定配列にアクセスできることになる。
        System_data_Folder = syscommon.sysdata
        ' Proposes a default file named with today's date as eight digits, year first, in the
        ' search-data folder.
        txb_Importfilepath.Text = System_data_Folder + "\検索用データBackup_" + Today.ToString("yyyyMMdd") + ".tsv"
    End Sub
    Sub Get_SystemCtl_ini()
        '情報共通領域からSystemCtl.iniファイルを読み込む
        Call ctlini.SystemCtl(SysComPath)
        '共通項目を取得する
        Try
            SQLServerHostName = ctlini.SQLServerHostName
            lb_SQLServerHostName.Text = SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The import button checks this flag first, so a bad settings read blocks imports
            ' without disabling the form.
            Continuflag = "NG"
        End Try
    End Sub

    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        'もどる
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                ' Only the left button closes; the click is handled on btn_Rtn_m, which is visible
                ' only after hovering btn_Rtn.
                Me.Dispose()
        End Select
    End Sub
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        ' The hover pair swaps visibility: moving over the plain button shows the highlighted one,
        ' and leaving the highlighted one restores it.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_Importfilepath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Importfilepath.MouseMove
        btn_Importfilepath.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Importfilepath_MouseLeave(sender As Object, e As EventArgs) Handles btn_Importfilepath.MouseLeave
        btn_Importfilepath.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_Importfilepath_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Importfilepath.MouseClick
        Errt_Importfilepath.Text = ""
        OpenFileDialog1.InitialDirectory = System_data_Folder
        Dim result = OpenFileDialog1.ShowDialog()

        ' Cancel keeps the current path; any other result takes the chosen file name.
        If result = DialogResult.Cancel Then
        Else
            txb_Importfilepath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_Exec5_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Exec5_m.MouseLeave
        btn_Exec5_m.Visible = False
        btn_Exec5.Visible = True
    End Sub

    Private Sub btn_Exec5_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Exec5.MouseMove
        btn_Exec5_m.Visible = True
        btn_Exec5.Visible = False
    End Sub

    Private Sub btn_Exec5_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Exec5_m.MouseClick
        Dim DocRegDBcount As Integer
        Dim result As DialogResult
        Info_Import.Text = ""
        Errt_Importfilepath.Text = ""
        ' Each early exit jumps to Label_RTN with a reason in Errt_Importfilepath. Declining the
        ' delete confirmation is the exception: it leaves no message.
        If Continuflag = "NG" Then
            Errt_Importfilepath.Text = "インポート処理をキャンセルしました"
            GoTo Label_RTN
        End If
        'インポートファイルが存在するか確認
        If System.IO.File.Exists(txb_Importfilepath.Text) = False Then
            Errt_Importfilepath.Text = "インポート用ファイルが存在しません"
            GoTo Label_RTN
        End If

        'インポート用ファイルをスタック　（データ件数確認用）
        Dim Importlist As New List(Of String)
        ' The list is filled from the file only to count it; bcp reads the file itself later.
        Call Master.StackDBlist(txb_Importfilepath.Text, Importlist)
        Info_Import.Text = "インポートファイル件数=" + Importlist.Count.ToString

        '対象となるテーブルのテーブル登録件数を求める
        '対象テーブル tbl_DocRegdb
        Dim targetTable As String = "tbl_DocRegdb"
        Info_ImportEx.Text = "現在のデータベース登録済件数を取得しています"
        ' Starts at -1 because Get_TableCount leaves the value untouched when it fails. A negative
        ' value after the call therefore means the count could not be read.
        DocRegDBcount = -1
        Call Get_TableCount(targetTable, DocRegDBcount)
        If DocRegDBcount < 0 Then
            Errt_Importfilepath.Text = "インポート処理をキャンセルしました"
            GoTo Label_RTN
        End If
        Info_ImportEx.Text = "現在のデータベースに登録されている検索データ件数は " + DocRegDBcount.ToString + "件です"

        '登録件数　＜＞　インポート件数　で続行の可否を聞く
        If DocRegDBcount <> Importlist.Count Then
            result = MessageBox.Show("　　=========================　　" + vbCrLf +
                                     "　　/　　☆☆　データ件数チェック　☆☆　　/" + vbCrLf +
                                     "　　=========================　　" + vbCrLf + vbCrLf +
                                     "データベースとインポートデータ件数が一致しません" + vbCrLf +
                                     "続行してもよろしいですか？",
                                     "件数の確認",
                                     MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Exclamation,
                                     MessageBoxDefaultButton.Button2
                                     )
            If result = DialogResult.Yes Then
            ElseIf result = DialogResult.No Then
                Errt_Importfilepath.Text = "インポート処理をキャンセルしました"
                GoTo Label_RTN
            End If
        End If

        ' An empty table skips both the confirmation and the delete. Any existing rows are removed
        ' first, so the import replaces rather than appends.
        If DocRegDBcount <> 0 Then
            '登録件数が0件でない時は確認のうえ、テーブルを消去する
            result = MessageBox.Show("　　=========================　　" + vbCrLf +
                                     "　　/　　★★　データベースインポート　★★　 /" + vbCrLf +
                                     "　　=========================　　" + vbCrLf + vbCrLf +
                                     "検索用データベースをインポートします" + vbCrLf +
                                     "「いいえ」をクリックすると処理をキャンセルします" + vbCrLf +
                                     "インポート処理を実行してもよろしいですか？",
                                     "インポートの確認",
                                     MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Exclamation,
                                     MessageBoxDefaultButton.Button1
                                     )
            If result = DialogResult.Yes Then
                'テーブル全件削除
                Call Del_DocRegDB()
            ElseIf result = DialogResult.No Then
                GoTo Label_RTN
            End If
        Else
            '登録件数が0件の時はそのままインポート
        End If

        'インポート実行
        Dim Shellcommand As String
        Dim arg1 As String = "bcp docsearchsqldb.dbo.tbl_DocRegdb in "
        Dim arg2 As String = " -c -S " + SQLServerHostName + " -U docsearch -P CHANGE_ME_PASSWORD "
        ' The path is wrapped in double quotes so folders containing spaces stay one argument. -c
        ' makes bcp read character data, which matches the default .tsv file.
        Shellcommand = arg1 + """" + txb_Importfilepath.Text + """" + arg2
        Info_ImportEx.Text = "インポートを開始しています"
        Cursor = Cursors.WaitCursor
        'bcpコマンド実行
        Shell(Shellcommand, AppWinStyle.MinimizedFocus, True)
        Cursor = Cursors.Default
        ' bcp's own success or failure is not checked here; the recount is the only result shown.
        Call Get_TableCount(targetTable, DocRegDBcount)
        Info_ImportEx.Text = "インポートが終了しました 件数は " + DocRegDBcount.ToString + "件です"

Label_RTN:

    End Sub

    '件数を取得する
    Public Sub Get_TableCount(ByVal targetTable As Object, ByRef TableCount As Object)
        ' Any error is shown in a message box and swallowed, which leaves TableCount with whatever
        ' value the caller passed in.
        Try
            Using cn As New System.Data.SqlClient.SqlConnection
                '（２）接続文字列を設定し、データベースと接続する。
                cn.ConnectionString = ConectionStringText
                '（３）SqlCommandオブジェクトを生成する。
                Dim cmd As System.Data.SqlClient.SqlCommand = cn.CreateCommand()
                'データベースをオープン
                cn.Open()
                'SQLを設定し、テーブルのデータ件数を取得する
                cmd.CommandText = "SELECT COUNT(*) FROM [" & Replace(CStr(targetTable), "]", "]]") & "]"
                'SQLを実行し、スカラー値を取得する例
                cmd.ExecuteNonQuery()
                ' ExecuteScalar returns the single COUNT(*) value. Because the parameter is ByRef
                ' Object, the caller's Integer receives it on return.
                TableCount = cmd.ExecuteScalar
            End Using
        Catch se As Exception
            MessageBox.Show(se.ToString)
        End Try
    End Sub

    '検索用データベースのすべてのテーブルを消去
    Public Sub Del_DocRegDB()
        Info_ImportEx.Text = "検索用データベースの全件を削除します"
        ' Unlike Get_TableCount, this routine has no Try block, so connection or delete errors
        ' reach the click handler before bcp runs.
        Using cn As New System.Data.SqlClient.SqlConnection
            '（２）接続文字列を設定し、データベースと接続する。
            cn.ConnectionString = ConectionStringText
            '（３）SqlCommandオブジェクトを生成する。
            Dim cmd As System.Data.SqlClient.SqlCommand = cn.CreateCommand()
            'データベースをオープン
            cn.Open()
            'テーブルの全てのデータを削除します
            cmd.CommandText = "DELETE FROM " + "tbl_DocRegdb"
            'SQLを実行する
            cmd.ExecuteNonQuery()
        End Using
        ' Reached only after the DELETE completes.
        Info_ImportEx.Text = "検索用データベースを全件削除しました"
    End Sub
End Class
