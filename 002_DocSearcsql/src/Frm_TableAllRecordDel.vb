' Lets the user empty two SQL Server tables, the document registration table and the user account
' table, after checking which ones to clear. Load reads the SystemCtl.ini control file for the
' server host name and hands it with ConectionStringText to EditConectStr. Every later query opens
' its own connection with that text. Ticking a box counts that table's rows and reveals the
' execute button. Clicking the execute button's hover image runs Exec_Click, which for each ticked
' table asks twice, deletes all rows and then recounts.
Imports System.Data.SqlClient
Imports StfSystemctl
Imports stfEditConectStr

Public Class Frm_TableAllRecordDel

    Public ctlini As New GetSystemCtlini()
    Public EditConectionString As New EditConectStr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    '制御ファイル(SystemCtl.ini)の存在するフォルダパタンの変数宣言(注意：取得するファイル毎に変更が必要です)
    Private SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Every count and delete in this form opens a fresh SqlConnection with this text; it is passed
    ''' to ContctionStrings at load together with the host name.
    ''' </summary>
    Private ConectionStringText As String       '接続文字列

    '制御ファイル(SystemCtl.ini)パラメータ分
    Private ContinueFlg As String = ""          '読み込みステータス
    Private SQLServerHostName As String         'SQLServer接続パラメータ

    Private TargetTable As String               '処理対象テーブル

    '処理対象テーブルの件数
    Private DocRegDBCount As Integer
    ''' <summary>
    ''' Both counts hold the last value written by Get_TableCount; a failed count leaves the
    ''' previous value in place.
    ''' </summary>
    Private UserAccountCount As Integer

    '
    ' 機能      : フォームロード処理
    '
    ' 返り値    : なし
    '
    Private Sub frm_AllRecordDel_Load(sender As Object, e As EventArgs) Handles Me.Load

        '全メッセージ消去
        clear_msgarea()

        '初期ＣＴＬリード
        Try
            '読み込みステータスを取得
            Get_SystemCtl_ini()
            ' Runs after Get_SystemCtl_ini so SQLServerHostName is already filled; an exception
            ' from SystemCtl itself is not caught there and lands in the Catch below.
            EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
            If ContinueFlg = "NG" Then
            End If

        Catch ex As Exception
            MessageBox.Show("テーブル読み込み処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "★★データベースサーバが一時的に停止していることが考えられます。しばらく経ってから再度実行してください。★★", " frm_AllRecordDel_Load", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception while reading the ini or building the connection string closes the
            ' form before the user can tick anything.
            Me.Dispose()
        End Try

    End Sub

    '**********************************************
    ' Msg領域をクリアする関数
    '**********************************************
    Sub clear_msgarea()

        ' Empties the count and result labels of both tables plus the error and info areas; load
        ' calls it so no stale text shows.
        lb_DocRegDBCount.Text = ""
        lb_DocRegDB.Text = ""
        lb_UserAccountCount.Text = ""
        lb_UserAccount.Text = ""
        ErrMsg1.Text = ""
        InfoMsg1.Text = ""

    End Sub


    '
    ' 機能      : 制御ファイル内容格納処理
    '
    ' 返り値    : なし
    ' 機能説明  : SystemCtl.iniの内容をコモン内変数に格納します。
    '
    Sub Get_SystemCtl_ini()

        ' Called outside the Try, so a failure reading the file propagates to the load handler
        ' rather than setting ContinueFlg.
        ctlini.SystemCtl(SysComPath)

        Try
            SQLServerHostName = ctlini.SQLServerHostName   '読み取り ：SQLServerHostName

        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ContinueFlg = "NG"
        End Try

    End Sub

    '**********************************************
    'ボタン押下対応関数
    '**********************************************
    '戻るボタン
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        ' btn_Rtn and btn_Rtn_m are swapped as a hover effect; only btn_Rtn_m handles the click,
        ' so the pointer must be over it for the button to respond.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    ''' <summary>
    ''' Only the left mouse button closes the form; other buttons are ignored.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Dispose()
        End Select
    End Sub

    '処理対象のチェック処理
    Private Sub chk_DocRegDB_CheckedChanged(sender As Object, e As EventArgs) Handles chk_DocRegDB.CheckedChanged
        Try
            lb_DocRegDBCount.Text = "現在のデータベース登録済件数を取得しています　しばらくお待ちください！"
            ' DoEvents lets the waiting message paint before the count query blocks the UI thread.
            Application.DoEvents()

            TargetTable = "tbl_DocRegdb"
            ' The count is fetched on both tick and untick, but the label is filled only when the
            ' box ends up ticked.
            Get_TableCount(TargetTable, DocRegDBCount)
            ErrMsg1.Text = ""
            lb_DocRegDBCount.Text = ""

            If chk_DocRegDB.Checked = True Then
                lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"

                '実行ボタンを表示
                btn_Exec.Visible = True
                ' Ticking either box restores the normal execute image; unticking does not hide it
                ' again.
                btn_exec_m.Visible = False
                btn_exec_e.Visible = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as chk_DocRegDB_CheckedChanged but without the waiting message before the query.
    ''' </summary>
    Private Sub chk_UserAccount_CheckedChanged(sender As Object, e As EventArgs) Handles chk_UserAccount.CheckedChanged
        Try
            TargetTable = "tbl_UserAccount"
            Get_TableCount(TargetTable, UserAccountCount)
            ErrMsg1.Text = ""
            lb_UserAccountCount.Text = ""

            If chk_UserAccount.Checked = True Then
                lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"

                '実行ボタンを表示
                btn_Exec.Visible = True
                btn_exec_m.Visible = False
                btn_exec_e.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '実行ボタン
    Private Sub btn_Exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Exec.MouseMove

        ' The three execute images act as states: btn_Exec is idle, btn_exec_m is hover and
        ' clickable, btn_exec_e is shown after execution. The Visible test keeps the hover image
        ' from appearing once Exec_Click has hidden btn_Exec.
        If btn_Exec.Visible = True Then
            btn_Exec.Visible = False
            btn_exec_m.Visible = True
            btn_exec_e.Visible = False
        End If

    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave

        If btn_exec_m.Visible = True Then
            btn_Exec.Visible = True
            btn_exec_m.Visible = False
            btn_exec_e.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only a left click on the hover image starts the deletion.
    ''' </summary>
    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                ' 機能実行処理
                Exec_Click()
        End Select

    End Sub

    ''' <summary>
    ''' Showing only btn_exec_e stops further hover and clicks until a checkbox event brings
    ''' btn_Exec back.
    ''' </summary>
    Sub Exec_Click()
        btn_Exec.Visible = False
        btn_exec_m.Visible = False
        btn_exec_e.Visible = True


        ' The two tables are handled independently, so answering No for the first still lets the
        ' second be processed. For example, 120 registered rows deleted and recounted show as 0
        ' here.
        If chk_DocRegDB.Checked = True Then
            '全件削除
            Del_DocRegDB()

            '処理件数を再計算
            TargetTable = "tbl_DocRegdb"
            Get_TableCount(TargetTable, DocRegDBCount)

            lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"
        End If

        If chk_UserAccount.Checked = True Then
            '全件削除
            Del_UserAccount()

            '処理件数を再計算
            TargetTable = "tbl_UserAccount"
            Get_TableCount(TargetTable, UserAccountCount)

            lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"

        End If

    End Sub

    '
    ' 機能      : 全件削除・検索用データベース
    '
    ' 返り値    : なし
    '
    Sub Del_DocRegDB()

        InfoMsg1.Text = "検索用データベースの全件を削除します"

        Dim YNjudge As DialogResult
        ' Button2 makes No the default, so pressing Enter does not confirm. Either No exits before
        ' any connection is opened.
        YNjudge = MessageBox.Show("検索用データベースはエクスポート済みですか？", "全件削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If YNjudge = vbNo Then
            InfoMsg1.Text = ""
            Exit Sub
        End If
        YNjudge = MessageBox.Show("検索用データベースを全件削除します。よろしいですか？", "全件削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If YNjudge = vbNo Then
            InfoMsg1.Text = ""
            Exit Sub
        End If

        ' sqlserver tbl_DocRegdb テーブル　レコード全件削除
        ' 接続オブジェクト
        Try
        Using SqlConnection As New SqlClient.SqlConnection

            '接続文字列を指定する
            SqlConnection.ConnectionString = ConectionStringText
            Dim sqlCommand As SqlCommand = SqlConnection.CreateCommand()

            '接続を開く
            SqlConnection.Open()
            ' There is no WHERE clause, so every row is removed. An error from Open or
            ' ExecuteNonQuery is shown and skips the result labels below.
            sqlCommand.CommandText = "DELETE FROM tbl_DocRegdb"
            'コマンドオブジェクトの実行
            sqlCommand.ExecuteNonQuery()
        End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "全件削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
            InfoMsg1.Text = ""
            Exit Sub
        End Try


        InfoMsg1.Text = ""
        lb_DocRegDB.Text = "検索用データベースを全件削除しました"
        ' DocRegDBCount still holds the count from before the delete here; Exec_Click overwrites
        ' this label right after its recount.
        lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"

    End Sub

    '
    ' 機能      : 全件削除・利用者情報テーブル
    '
    ' 返り値    : なし
    '
    Sub Del_UserAccount()

        InfoMsg1.Text = "利用者情報データを全件削除します"

        Dim YNjudge As DialogResult

        YNjudge = MessageBox.Show("利用者情報テーブルはエクスポート済みですか？", "全件削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If YNjudge = vbNo Then
            InfoMsg1.Text = ""
            Exit Sub
        End If
        YNjudge = MessageBox.Show("利用者情報テーブルを全件削除します。よろしいですか？", "全件削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If YNjudge = vbNo Then
            InfoMsg1.Text = ""
            Exit Sub
        End If

        ' sqlserver Tbl_UserAccount テーブル　レコード全件削除
        ' 接続オブジェクト
        Try
        Using SqlConnection As New SqlClient.SqlConnection

            '接続文字列を指定する
            SqlConnection.ConnectionString = ConectionStringText
            Dim sqlCommand As SqlCommand = SqlConnection.CreateCommand()

            '接続を開く
            SqlConnection.Open()
            ' Like Del_DocRegDB, this runs only after both prompts are answered Yes, and an error
            ' skips the result labels below.
            sqlCommand.CommandText = "DELETE FROM Tbl_UserAccount"
            'コマンドオブジェクトの実行
            sqlCommand.ExecuteNonQuery()
        End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "全件削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
            InfoMsg1.Text = ""
            Exit Sub
        End Try


        InfoMsg1.Text = ""
        lb_UserAccount.Text = "利用者情報データを全件削除しました"
        ' UserAccountCount is also the pre-delete value at this point; Exec_Click replaces the
        ' label after recounting.
        lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"


    End Sub


    '
    ' 機能      : 件数の取得
    '
    ' 返り値    : なし
    '
    Sub Get_TableCount(ByVal tableName, ByRef TableCount)

        ' tableName and TableCount are untyped Objects; because TableCount is ByRef, the caller's
        ' Integer field receives the COUNT(*) result through late-bound conversion. On any failure
        ' the full exception text is shown and the field keeps its old value.
        Try
            ' sqlserver 指定テーブル　レコード件数クエリ処理
            ' 接続オブジェクト
            Using SqlConnection As New SqlClient.SqlConnection

                '接続文字列を指定する
                SqlConnection.ConnectionString = ConectionStringText
                Dim sqlCommand As SqlCommand = SqlConnection.CreateCommand()

                '接続を開く
                SqlConnection.Open()
                ' The name is wrapped in brackets with each "]" doubled so it is quoted as one
                ' identifier, e.g. "tbl_DocRegdb" gives "SELECT COUNT(*) FROM [tbl_DocRegdb]" and
                ' "a]b" gives "[a]]b]".
                sqlCommand.CommandText = "SELECT COUNT(*) FROM [" & Replace(CStr(tableName), "]", "]]") & "]"
                'コマンド実行
                sqlCommand.ExecuteNonQuery()
                'クエリの実行
                TableCount = sqlCommand.ExecuteScalar
            End Using

        Catch ex As System.Exception
            'DB接続に失敗した時の処理
            MessageBox.Show(ex.ToString())
        End Try

    End Sub

End Class
