Imports DocSearcsql.docsearchsqldbDataSet
Imports StackMasterlist.StackMasterlist
Imports PutMasterlist.PutMasterlist
Imports cvtADdate

''' <summary>
''' Lets the user pick tab-separated text files and append their lines as new rows to the
''' tbl_DocRegdb and tbl_UserAccount tables, showing each table's current row count before and
''' after. On load, settings from the ini folder under ApplicationData give the data folder and SQL
''' Server host, which produce the connection string that Get_TableCount uses. Exec_Click runs
''' Import_DocRegDB and then Import_UserAccount for each ticked checkbox. Each import reloads its
''' file, runs a check pass, and inserts rows one at a time through the typed DataSet's table
''' adapters only when no line failed the check. The fields TargetTable, ErrCount, DocRegErrlist,
''' ErrMsg1 and InfoMsg1 are shared by both imports, so each import resets them before use.
''' </summary>
Public Class frm_TableAppend

    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public cvtdate As New cvtADdate.cvtADdate
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Dim SysComPath As String = _
         System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) _
         + "\Fenvibex\docsearchsqldb\ini"
    Dim ConectionStringText As String
    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim ContinueFlg As String = ""
    Dim SQLServerHostName As String
    Dim TargetTable As String

    Dim DocRegDBCount As Integer
    Dim UserAccountCount As Integer

    Dim DocRegImplist As List(Of String)
    Dim UserAccountImplist As List(Of String)

    Dim DocRegErrlist As List(Of String)
    Dim ErrCount As Integer

    Dim targetdate As String
    Dim ADdate As String
    Dim result As Decimal

    Private Sub frm_dbappend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Get_SystemCommon() '共通設定情報取得
        Call Get_SystemCtl_ini() 'コントロールファイル（ini)取得
        ' ConectionStringText is passed here and is the connection string Get_TableCount opens
        ' later; nothing else in this class assigns it, so this call must come after
        ' Get_SystemCtl_ini has set SQLServerHostName.
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
        Call clear_msgarea()

    End Sub

    Public Sub Get_SystemCommon()
        ' WindowsAPI共通設定取得

        'DB構成パス条件設定
        syscommon.Common(SysComPath)

        'DB構成パスの取得
        System_data_Folder = syscommon.sysdata
        ' The dialog starts in the data folder, and the error file from Put_DocregErr is written
        ' to the same folder.
        OpenFileDialog1.InitialDirectory = System_data_Folder
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog

    End Sub

    Public Sub Get_SystemCtl_ini()
        ' WindowsAPIコントロール情報取得

        'DB構成パス条件設定
        ctlini.SystemCtl(SysComPath)

        Try
            ' If reading the host name throws, SQLServerHostName stays Nothing and the connection
            ' string is built from that on load.
            SQLServerHostName = ctlini.SQLServerHostName

        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf & _
                            "エラー内容：" & ex.Message & vbCrLf & _
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。" _
                            , "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ContinueFlg = "NG"
        End Try

    End Sub

    Public Sub clear_msgarea()
        lb_DocRegDBCount.Text = ""
        lb_DocRegDB.Text = ""
        lb_UserAccount.Text = ""
        lb_UserAccountCount.Text = ""
        ErrMsg1.Text = ""
        InfoMsg1.Text = ""

    End Sub

#Region "btn_Rtn"
    ''' <summary>
    ''' btn_Rtn and btn_Rtn_m overlap as normal and hover images: hovering swaps in btn_Rtn_m,
    ''' leaving it swaps back, so the click is only handled on btn_Rtn_m.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True

    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False

    End Sub
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                ' Disposing the form closes it, which ends the screen.
                Me.Dispose()
        End Select

    End Sub
#End Region

#Region "検索用データベース対象"
    Private Sub chk_DocRegDB_CheckedChanged(sender As Object, e As EventArgs) Handles chk_DocRegDB.CheckedChanged

        ErrMsg1.Text = ""

        If chk_DocRegDB.Checked = True Then
            ' The waiting text is set before Get_TableCount runs a blocking query on the UI
            ' thread.
            lb_DocRegDBCount.Text = "現在のデータベース登録済件数　しばらくお待ちください！"

            ' TargetTable is a shared field, so it is set right before each Get_TableCount call
            ' and can be changed by the other checkbox or by Exec_Click.
            TargetTable = "tbl_DocRegdb"
            ' DocRegDBCount is an Integer passed to a ByRef Object parameter, so VB copies the
            ' result back into it after the call; if the query fails, it keeps its old value.
            Call Get_TableCount(TargetTable, DocRegDBCount)
            lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"

            txb_DocRegDB.Enabled = True
            btn_DocRegDB.Enabled = True
            ProgressBar1.Enabled = True
            ' Ticking a table shows the normal Exec image and hides the hover and running images,
            ' resetting the three-image Exec button.
            btn_Exec.Visible = True
            btn_exec_m.Visible = False
            btn_exec_e.Visible = False

        Else
            btn_DocRegDB.Enabled = False
            txb_DocRegDB.Enabled = False
            ProgressBar1.Enabled = False
            lb_DocRegDBCount.Text = ""

        End If

    End Sub
#End Region

#Region "利用者情報テーブル"
    Private Sub chk_UserAccount_CheckedChanged(sender As Object, e As EventArgs) Handles chk_UserAccount.CheckedChanged

        ErrMsg1.Text = ""

        If chk_UserAccount.Checked = True Then
            TargetTable = "tbl_UserAccount"
            Call Get_TableCount(TargetTable, UserAccountCount)
            lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"
            txb_UserAccount.Enabled = True
            btn_UserAccount.Enabled = True
            ProgressBar3.Enabled = True

            btn_Exec.Visible = True
            btn_exec_m.Visible = False
            btn_exec_e.Visible = False

        Else
            btn_UserAccount.Enabled = False
            txb_UserAccount.Enabled = False
            ProgressBar3.Enabled = False
            lb_UserAccountCount.Text = ""

        End If

    End Sub

#End Region

#Region "ボタン表示設定"
    'チェックボックスON　背景反転処理
    Private Sub btn_DocRegDB_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DocRegDB.MouseMove
        btn_DocRegDB.BackColor = Color.FromArgb(0, 176, 240)

    End Sub
    Private Sub btn_DocRegDB_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocRegDB.MouseLeave
        btn_DocRegDB.BackColor = Color.FromArgb(91, 155, 213)

    End Sub
    Private Sub btn_UserAccount_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_UserAccount.MouseMove
        btn_UserAccount.BackColor = Color.FromArgb(0, 176, 240)

    End Sub
    Private Sub btn_UserAccount_MouseLeave(sender As Object, e As EventArgs) Handles btn_UserAccount.MouseLeave
        btn_UserAccount.BackColor = Color.FromArgb(91, 155, 213)

    End Sub
#End Region

#Region "検索用データベース"

    ''' <summary>
    ''' Choosing a file here only previews its line count; Import_DocRegDB reads the file again from
    ''' the textbox path when Exec runs.
    ''' </summary>
    Private Sub btn_DocRegDB_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_DocRegDB.MouseClick

        Call clear_msgarea()

        ' The progress bar is reset only here; a second Exec without picking the file again starts
        ' from the previous value.
        ProgressBar1.Value = 0

        btn_Exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False

        Select Case e.Button
            Case MouseButtons.Left

                OpenFileDialog1.InitialDirectory = System_data_Folder

                If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                    txb_DocRegDB.Text = OpenFileDialog1.FileName

                    DocRegImplist = New List(Of String)
                    Master.StackDBlist(txb_DocRegDB.Text, DocRegImplist)

                    lb_DocRegDB.Text = "登録用データ件数：" & DocRegImplist.Count.ToString & "件"

                End If

        End Select

    End Sub
#End Region

#Region "利用者情報テーブル"

    ''' <summary>
    ''' Unlike the DocRegDB picker, this one handles Click and does not clear the message area or
    ''' the progress bar.
    ''' </summary>
    Private Sub btn_UserAccount_Click(sender As Object, e As EventArgs) Handles btn_UserAccount.Click

        OpenFileDialog1.InitialDirectory = System_data_Folder

        If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
            txb_UserAccount.Text = OpenFileDialog1.FileName

            UserAccountImplist = New List(Of String)
            Master.StackDBlist(txb_UserAccount.Text, UserAccountImplist)

            lb_UserAccount.Text = "登録用データ件数：" & UserAccountImplist.Count.ToString & "件"

        End If

    End Sub

#End Region

#Region "実行ボタン"
    ''' <summary>
    ''' btn_Exec, btn_exec_m and btn_exec_e are the normal, hover and running images of one button;
    ''' only btn_exec_m handles clicks, so an import starts only from a left click while the hover
    ''' image is shown.
    ''' </summary>
    Private Sub btn_Exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Exec.MouseMove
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
    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick

        Select Case e.Button

            Case MouseButtons.Left
                Call Exec_Click()

        End Select
    End Sub

    Sub Exec_Click()
        InfoMsg1.Text = ""

        btn_Exec.Visible = False
        btn_exec_m.Visible = False
        ' The running image stays shown until both imports and count refreshes below have
        ' finished.
        btn_exec_e.Visible = True

        If chk_DocRegDB.Checked = True Then
            Call Import_DocRegDB()
            TargetTable = "tbl_DocRegdb"
            Call Get_TableCount(TargetTable, DocRegDBCount)
            lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"
        End If

        If chk_UserAccount.Checked = True Then
            ' Import_UserAccount clears ErrMsg1 when it starts, so the DocRegDB message is saved
            ' here and put back if the user import left no message of its own.
            Dim DocRegErrMsg As String = ErrMsg1.Text
            Call Import_UserAccount()
            If ErrMsg1.Text = "" Then ErrMsg1.Text = DocRegErrMsg
            TargetTable = "tbl_UserAccount"
            Call Get_TableCount(TargetTable, UserAccountCount)
            lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"
        End If

        btn_Exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False

        ' The completion message depends only on ErrMsg1 being empty, so a run where every ticked
        ' import stopped early with a message shows no completion text.
        If ErrMsg1.Text = "" Then
            InfoMsg1.Text = "テーブルへの追加処理が完了しました"
        End If

    End Sub

#Region "検索用データベースのデータの追加"
    '検索用データベースのデータの追加
    Sub Import_DocRegDB()

        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        If txb_DocRegDB.Text = "" Then
            ErrMsg1.Text = "追加するtsv形式データが指定されていません"
            Exit Sub
        End If

        ' The list is rebuilt from the file even if the picker already loaded it, so the data used
        ' is whatever the file holds at Exec time.
        DocRegImplist = New List(Of String)
        Master.StackDBlist(txb_DocRegDB.Text, DocRegImplist)
        If DocRegImplist.Count = 0 Then
            ErrMsg1.Text = "インポート用データ件数が0件のため実行できません"
            Exit Sub
        End If
        InfoMsg1.Text = "検索用データベース件数　" & DocRegImplist.Count.ToString

        Dim Buffer As String = ""

        'データの存在チェック
        Dim flag As String
        DocRegErrlist = New List(Of String)
        ' A full check pass runs before any insert, so one bad line stops the whole file from
        ' being added.
        For idx As Integer = 0 To DocRegImplist.Count - 1
            Buffer = DocRegImplist.Item(idx)
            flag = ""
            Call Check_DocRegDBlist(Buffer, flag)
            If flag <> "" Then
                DocRegErrlist.Add(Buffer)
            End If
        Next
        ErrCount = DocRegErrlist.Count

        'エラーがある場合はエラーファイルを出力して終了
        If ErrCount > 0 Then
            ErrMsg1.Text = "エラー件数 " & ErrCount.ToString
            ' Buffer holds the last line read at this point; the lines that failed the check are
            ' in DocRegErrlist.
            Call Put_DocregErr(Buffer)
            ErrMsg1.Text = "tsv形式データにエラーが存在するためデータベースへの登録は行われませんでした"
            Exit Sub
        End If

        '１件ずつテーブルへ登録
        If DocRegImplist.Count > 0 Then
            ' With Maximum set to the line count and Step 1, each PerformStep below advances one
            ' line, e.g. 200 lines fill the bar after 200 steps.
            ProgressBar1.Minimum = 0                    ' プログレスバーの最小値を指定
            ProgressBar1.Maximum = DocRegImplist.Count  ' プログレスバーの最大値を指定
            ProgressBar1.Step = 1                       ' ステップ数を1に設定

            ' Each line is saved with its own Update, so rows before a failing line stay in the
            ' database; ErrCount is 0 here and only Put_DocRegDB failures raise it.
            For idx As Integer = 0 To DocRegImplist.Count - 1
                Buffer = DocRegImplist.Item(idx)
                Call Put_DocRegDB(Buffer)

                ProgressBar1.PerformStep()      ' プログレスバーのステップ数分進める
                ProgressBar1.Update()  '再描画(必須ではない)
                ' DoEvents lets the form repaint and handle input between inserts, since the loop
                ' runs on the UI thread.
                Application.DoEvents() '一旦ウィンドウのイベントを処理

            Next

            InfoMsg1.Text = ""
            ' DocRegDBCount still holds the count from before the insert here; Exec_Click queries
            ' it again right after this returns.
            lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"
            lb_DocRegDB.Text = "検索用データベースのインポート完了　TotalRecord=" & DocRegImplist.Count.ToString & "  エラー件数=" & ErrCount.ToString

        End If


    End Sub

    ''' <summary>
    ''' A line fails only when its first tab-separated field is empty, e.g. a line starting with a
    ''' tab, or an empty line, which Split turns into one empty field.
    ''' </summary>
    Sub Check_DocRegDBlist(ByRef buffer As Object, ByRef Errflag As Object)
        '実データの存在チェック

        Dim Data() As String
        Data = buffer.Split(vbTab)

        If Data(0) = "" Then
            Errflag = "Err"
        End If

    End Sub

    Sub Put_DocregErr(ByVal Buffer)

        ' The file name is fixed, so each failed check overwrites the last error file in the data
        ' folder.
        Dim OutFilename As String = System_data_Folder & "\" & "InportErr.csv"

        PutMasterlist.PutDBlist(OutFilename, DocRegErrlist)

        ErrMsg1.Text = "エラーデータを " & OutFilename & " に出力しました"

    End Sub
    Sub Put_DocRegDB(ByVal buffer As Object)
        ' The new row is attached to the table only after all fields are set, so a line that
        ' throws is never added to it.
        Dim DocSearchDBtable As DocSearcsql.docsearchsqldbDataSet.tbl_DocRegdbRow = DocsearchsqldbDataSet.tbl_DocRegdb.Newtbl_DocRegdbRow()
        Try
            Dim Data As String()
            ' The line must have at least 14 tab-separated fields mapped by position; a shorter
            ' line throws on the missing index and goes to the Catch.
            Data = buffer.Split(vbTab)
            'tbl_DocRegdb    tbl_TimeStamp   tbl_DocKind   tbl_登録者    tbl_アクセス権
            '                tbl_保存期限    tbl_KeyItem1    tbl_KeyItem2    tbl_KeyItem3    tbl_KeyItem4
            '                tbl_KeyItem5    tbl_KeyItem6    tbl_KeyItem7    tbl_KeyItem8
            '                tbl_regfilepath
            DocSearchDBtable.tbl_TimeStamp = Data(0)
            DocSearchDBtable.tbl_DocKind = Data(1)
            DocSearchDBtable.tbl_登録者 = Data(2)
            DocSearchDBtable.tbl_アクセス権 = Data(3)
            DocSearchDBtable.tbl_保存期限 = Data(4)
            DocSearchDBtable.tbl_KeyItem1 = Data(5)
            DocSearchDBtable.tbl_KeyItem2 = Data(6)
            DocSearchDBtable.tbl_KeyItem3 = Data(7)
            DocSearchDBtable.tbl_KeyItem4 = Data(8)
            DocSearchDBtable.tbl_KeyItem5 = Data(9)
            DocSearchDBtable.tbl_KeyItem6 = Data(10)
            DocSearchDBtable.tbl_KeyItem7 = Data(11)
            DocSearchDBtable.tbl_KeyItem8 = Data(12)
            DocSearchDBtable.tbl_regfilepath = Data(13)
            DocsearchsqldbDataSet.tbl_DocRegdb.Addtbl_DocRegdbRow(DocSearchDBtable)
            ' The table adapter writes the pending rows of tbl_DocRegdb to SQL Server right away,
            ' one line per call.
            Tbl_DocRegdbTableAdapter.Update(DocsearchsqldbDataSet.tbl_DocRegdb)

        Catch ex As Exception
            ' RejectChanges drops the pending changes in the in-memory table so the next line's
            ' Update does not try to save the failed row again.
            DocsearchsqldbDataSet.tbl_DocRegdb.RejectChanges()
            ErrCount += 1
            ErrMsg1.Text = ex.Message
            ' The message box waits for the user on each failing line, so the loop stops until it
            ' is closed.
            MsgBox(ex.Message)

        End Try

    End Sub
#End Region

#Region "利用者情報テーブルのデータの追加"
    '利用者情報テーブルのデータの追加
    Sub Import_UserAccount()
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        If txb_UserAccount.Text = "" Then
            ErrMsg1.Text = "復元元のtsv形式データが指定されていません"
            Exit Sub
        End If

        ' Like the DocRegDB import, the file is read again from the textbox path at Exec time.
        UserAccountImplist = New List(Of String)
        Master.StackDBlist(txb_UserAccount.Text, UserAccountImplist)
        If UserAccountImplist.Count = 0 Then
            ErrMsg1.Text = "インポート用データ件数が0件のため実行できません"
            Exit Sub
        End If
        InfoMsg1.Text = "利用者情報データ件数　" & UserAccountImplist.Count.ToString

        Dim Buffer As String = ""

        'データの存在チェック
        'エラーチェックは今回取り込みテーブル固有の項目で必要になった時設定すればよい
        Const flag As String = ""
        ' Because flag is the constant empty string, no line is rejected in this pass, so ErrCount
        ' is always 0 afterwards and the inserts always run; the shared DocRegErrlist is reset
        ' here too.
        DocRegErrlist = New List(Of String)
        For idx As Integer = 0 To UserAccountImplist.Count - 1
            Buffer = UserAccountImplist.Item(idx)
            If flag <> "" Then
                DocRegErrlist.Add(Buffer)
            End If
        Next
        ErrCount = DocRegErrlist.Count

        'エラーがある場合はエラーファイルを出力して終了
        If ErrCount > 0 Then
            ErrMsg1.Text = "エラー件数 " & ErrCount.ToString
            Call Put_DocregErr(Buffer)
            ErrMsg1.Text = "tsv形式データにエラーが存在するためデータベースへの登録は行われませんでした"
            Exit Sub
        End If

        '１件ずつテーブルへ登録
        If UserAccountImplist.Count > 0 Then
            ProgressBar3.Minimum = 0                            ' プログレスバーの最小値を指定
            ProgressBar3.Maximum = UserAccountImplist.Count  ' プログレスバーの最大値を指定
            ProgressBar3.Step = 1                               ' ステップ数を1に設定

            For idx As Integer = 0 To UserAccountImplist.Count - 1
                Buffer = UserAccountImplist.Item(idx)
                ' As with DocRegDB, each row is committed on its own, and ErrCount counts only
                ' lines whose insert threw.
                Call Put_UserAccountboTable(Buffer)

                ProgressBar3.PerformStep()      ' プログレスバーのステップ数分進める
                ProgressBar3.Update()  '再描画(必須ではない)
                Application.DoEvents() '一旦ウィンドウのイベントを処理

            Next

            InfoMsg1.Text = ""
            ' UserAccountCount is the count from before the insert until Exec_Click refreshes it.
            lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"
            lb_UserAccount.Text = "利用者情報テーブルのインポート完了　TotalRecord=" & UserAccountImplist.Count.ToString & "  エラー件数=" & ErrCount.ToString

        End If

    End Sub
    '利用者情報テーブルのデータの追加
    Sub Put_UserAccountboTable(ByVal Buffer)

        Dim UserAccountTable As DocSearcsql.docsearchsqldbDataSet.tbl_UserAccountRow = DocsearchsqldbDataSet.tbl_UserAccount.Newtbl_UserAccountRow()

        Try
            Dim Data() As String
            ' The line needs at least 15 tab-separated fields; fewer throws in the Catch before
            ' any row is added.
            Data = Buffer.Split(vbTab)

            targetdate = Data(4)
            ' The fifth field goes through cvtdate.ConvertDate, and its ADdate output replaces the
            ' original text before it is stored in 登録日.
            Call cvtdate.ConvertDate(targetdate, ADdate, result)

            ' ADdate and result are form fields, so they carry over from one line's conversion to
            ' the next.
            Data(4) = ADdate

            '"UserID  Password    利用者名        利用者資格        登録日
            '最終更新日時        登録      検索      閲覧    修正      移動     削除   退避　復元   管理

            UserAccountTable.UserID = Data(0)
            UserAccountTable.Password = Data(1)
            UserAccountTable.利用者名 = Data(2)
            UserAccountTable.利用者資格 = Data(3)
            UserAccountTable.登録日 = Data(4)
            UserAccountTable.最終更新日時 = Data(5)
            UserAccountTable.登録 = Data(6)
            UserAccountTable.検索 = Data(7)
            UserAccountTable.閲覧 = Data(8)
            UserAccountTable.修正 = Data(9)
            UserAccountTable.移動 = Data(10)
            UserAccountTable.削除 = Data(11)
            UserAccountTable.退避 = Data(12)
            UserAccountTable.復元 = Data(13)
            UserAccountTable.管理 = Data(14)

            DocsearchsqldbDataSet.tbl_UserAccount.Addtbl_UserAccountRow(UserAccountTable)
            ' Each call commits only this line's row to tbl_UserAccount.
            Tbl_UserAccountTableAdapter.Update(DocsearchsqldbDataSet.tbl_UserAccount)

        Catch ex As Exception
            ' Rejecting changes clears the failed pending row so later Updates do not try to save
            ' it again.
            DocsearchsqldbDataSet.tbl_UserAccount.RejectChanges()
            ErrCount += 1
            ErrMsg1.Text = ex.Message
            MsgBox(ex.Message)

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' The table name is wrapped in brackets with any "]" doubled, so "a]b" becomes [a]]b] and is
    ''' read as one identifier.
    ''' </summary>
    Sub Get_TableCount(ByVal targetTable As Object, ByRef TableCount As Object)

        Try
            Using SQLServerConnection As New System.Data.SqlClient.SqlConnection
                SQLServerConnection.ConnectionString = ConectionStringText

                Dim sqlcmd = SQLServerConnection.CreateCommand

                'SQLServerに接続
                SQLServerConnection.Open()
                ' SQL文の設定
                sqlcmd.CommandText = "SELECT COUNT(*) FROM [" & Replace(CStr(targetTable), "]", "]]") & "]"
                ' SQL文の実行
                sqlcmd.ExecuteNonQuery()

                ' ExecuteScalar returns the single COUNT(*) value, which is stored in the ByRef
                ' TableCount.
                TableCount = sqlcmd.ExecuteScalar
            End Using

        Catch ex As Exception
            ' On any failure, the whole exception text is shown and TableCount keeps the value it
            ' came in with.
            MessageBox.Show(ex.ToString)
        End Try

    End Sub
#End Region
End Class
