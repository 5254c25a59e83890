' Drives a bulk-registration form that reads a tab-separated registration file and lists its
' keyword rows in a grid. On load it clears the controls, reads the common settings and then the
' control settings, and stops early when the shared flag Continuflag becomes "NG". Picking a file
' reads its lines into DocRegFilelist through Master.StackDBlist and drops the first line. It then
' checks that each remaining line has ten tab-separated fields, shows the rows in the grid, and
' fills the document kind and folder labels when every row shares them. Mouse handlers swap each
' button with its "_m" twin at the same spot to give a hover look.
Imports System.IO
Imports System.Math

Partial Public Class frm_RegSetFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' フォームロードイベント
    ''' </summary>
    Private Sub frm_crtRegFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' EnableResizing is set first so that the fixed height of 24 holds; in AutoSize mode the
        ' grid would recompute the header height itself.
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 24
        '初期処理
        initialProc()

        '共通情報(SystemCommon.ini)取得（初期処理）
        Get_SystemCommon()
        ' Continuflag is shared between these steps; "NG" stops the load before later steps use
        ' settings that were never read.
        If Continuflag = "NG" Then Exit Sub

        ''システムコントロールファイル情報(SystemCtl.ini)取得
        Get_SystemCtl_ini()
        ' Get_SystemCtl_ini sets "NG" only when copying its values throws, and then the column
        ' widths and the connection string are skipped.
        If Continuflag = "NG" Then Exit Sub

        ''DataGridView1の列幅指定
        SetDgvwidth()

        '接続文字列(ConectString.ini)取得
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
    End Sub

    ''' <summary>
    ''' フォームサイズ変更イベント
    ''' </summary>
    Private Sub frm_RegSetFile_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Dim ScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim frmHeight As Integer = Me.Height
        Dim frmWidth As Integer = Me.Width

        ' Both return buttons sit 110 pixels in from the right edge, so the hover swap between
        ' them never moves the button.
        btn_Rtn.Location = New Point(frmWidth - 110, 12)
        btn_Rtn_m.Location = New Point(frmWidth - 110, 12)

        ' The grid keeps fixed margins as the form resizes; for example, a 1400x900 form gives an
        ' 882x640 grid.
        DataGridView1.Size = New Size(frmWidth - 518, frmHeight - 260)

    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Public Sub initialProc()
        ' Runs on load and again before every file pick, so data from an earlier file never stays
        ' on screen; btn_DocReg_grayout also puts the register button back in its grayed state.
        Errmsg1.Text = ""
        InfoMsg1.Text = ""
        lb_StorageName.Text = "" : lb_SyokoName.Text = "" : lb_CabinetName.Text = "" : lb_FolderName.Text = ""
        cbx_DocKind.Text = ""
        lbx_RegFileName.Items.Clear()
        DataGridView1.Rows.Clear()
        btn_DocReg_grayout()
        lb_RegFileName_Count.Text = ""
        lb_dgvrow_Count.Text = ""
        ' Freezing column 0 keeps the storage folder in view while the user scrolls sideways.
        DataGridView1.Columns(0).Frozen = True          '0列目(文書格納フォルダ)をフリーズ
    End Sub

    ''' <summary>
    ''' 共通情報(SystemCommon.ini)の情報取得処理
    ''' </summary>
    Public Sub Get_SystemCommon()
        Dim ret As Boolean
        '' 共通情報(SystemCommon.ini)の情報取得

        syscommon.Common(SysComPath)

        '' システムデータファイル作成フォルダ情報取得
        System_data_Folder = syscommon.sysdata

        '' システム環境フォルダ情報取得
        System_Env_Folder = syscommon.sysenv

        '' システムログファイル格納フォルダ情報取得
        System_Log_Folder = syscommon.syslog

        ' The flag is set to "OK" after the three folder paths are copied from syscommon;
        ' System_Log_Folder must be set here before Get_SystemCtl_ini can log an error.
        Continuflag = "OK"

    End Sub

    ''' <summary>
    ''' システムコントロールファイル情報取得(SystemCtl.ini)
    ''' </summary>
    Public Sub Get_SystemCtl_ini()
        Dim ret As Boolean

        '*** システムコントロールファイル(SystemCtl.ini)から該当データを取得 ***

        'SystemCtl.iniの読み取り
        ret = ctlini.SystemCtl(SysComPath)

        ' The Try covers only copying the values out of ctlini; a failure here is shown, logged
        ' and turned into "NG".
        Try
            'SQL Server名(32文字)
            SQLServerHostName = ctlini.SQLServerHostName

            ''文書格納ルートフォルダパス
            StorageRootPath = ctlini.StorageRootPath

            ' Success leaves the flag empty rather than "OK"; the Load handler checks only for
            ' "NG".
            Continuflag = ""
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message +
                            vbCrLf + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini",
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
            'エラーログ情報格納
            ErrAction = "Get_SystemCtl_ini"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            ' The log goes to the folder read by Get_SystemCommon, so that method has to run
            ' first.
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 列幅の設定
    ''' </summary>
    Public Sub SetDgvwidth()
        ' The grid needs at least 12 columns; columns 6 to 11 are made 10 pixels wide, which
        ' leaves them almost hidden.
        DataGridView1.Columns(4).Width = 80
        DataGridView1.Columns(5).Width = 80
        DataGridView1.Columns(6).Width = 10
        DataGridView1.Columns(7).Width = 10
        DataGridView1.Columns(8).Width = 10
        DataGridView1.Columns(9).Width = 10
        DataGridView1.Columns(10).Width = 10
        DataGridView1.Columns(11).Width = 10
    End Sub

    ''' <summary>
    ''' Dispose closes the form and frees its controls.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Hover pairs: moving over the normal button shows the "_m" twin in its place, and leaving the
    ''' twin swaps them back.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_Clear_MouseMove(sender As Object, e As MouseEventArgs)
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub

    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs)
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub

    ''' <summary>
    ''' The "_e" variant is hidden as well, so only one register button can show at a time.
    ''' </summary>
    Private Sub btn_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DocReg.MouseMove
        btn_DocReg.Visible = False
        btn_DocReg_m.Visible = True
        btn_DocReg_e.Visible = False
    End Sub

    Private Sub btn_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocReg_m.MouseLeave
        btn_DocReg.Visible = True
        btn_DocReg_m.Visible = False
        btn_DocReg_e.Visible = False
    End Sub

    ''' <summary>
    ''' 一括登録用作成ファイル参照ボタン
    ''' </summary>
    Private Sub btn_RegSaveFile_Click(sender As Object, e As EventArgs) Handles btn_RegSaveFile.Click
        Errmsg1.Text = ""
        ' initialProc clears everything first, so cancelling the dialog leaves the form empty.
        initialProc()

        Try
            OpenFileDialog1.InitialDirectory = System_data_Folder
            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            txb_RegSaveFile.Text = OpenFileDialog1.FileName

            If File.Exists(txb_RegSaveFile.Text) = False Then
                Errmsg1.Text = "一括登録用作成ファイルが存在しません"
                Exit Sub
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' StackDBlist fills the new list with the file's lines.
            DocRegFilelist = New List(Of String)
            Master.StackDBlist(txb_RegSaveFile.Text, DocRegFilelist)

            Dim StackListWk As New List(Of String)
            ' The loop starts at 1 and so drops the first line; for an empty list Count - 1 is -1
            ' and nothing is copied.
            For Stackcnt As Integer = 1 To DocRegFilelist.Count - 1
                StackListWk.Add(DocRegFilelist(Stackcnt))
            Next
            DocRegFilelist = New List(Of String)
            DocRegFilelist = StackListWk
            ' The count is taken after the first line is dropped; a 101-line file shows "100 件".
            lb_dgvrow_Count.Text = DocRegFilelist.Count.ToString + " 件"    'レコード件数の表示
            check_Regfile()
            ' check_Regfile reports a bad format only through Errmsg1, so a non-empty message here
            ' stops the load after restoring the cursor.
            If Errmsg1.Text <> "" Then Me.Cursor = System.Windows.Forms.Cursors.Default : Exit Sub
            Show_Datagridview()         '一括登録予定ファイル一覧の表示
            Me.Cursor = System.Windows.Forms.Cursors.Default

            '2019/05/06 Add Start
            'DataGridView上でのデータ選択操作を解除
            DataGridView1.ClearSelection()
            '2019/05/06 Add End
            dgvdatalist = New List(Of String)
            Dim DockindWk As New List(Of String)
            ' Collects the column 0 value from every grid row so the loop below can test whether
            ' they all match.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DockindWk.Add(DataGridView1.Item(0, i).Value)
            Next

            If DockindWk.Count = 0 Then Exit Sub
            '文書種類の有無のチェック
            Dim DockindName As String = DockindWk(0)
            ' DockindName keeps the first value while every row matches it and turns "" at the
            ' first difference; values A,A,B give "", and A,A,A give A.
            For i As Integer = 0 To DockindWk.Count - 1
                If DockindName = DockindWk(i) Then
                    DockindName = DockindWk(i)
                Else
                    DockindName = ""
                    Exit For
                End If
            Next

            If DockindName <> "" Then
                ' Setting Text raises cbx_DocKind_TextChanged, which rebuilds the keyword controls
                ' for this kind.
                cbx_DocKind.Text = DockindName
            End If

            '文書格納フォルダ(パス)の同一チェック
            Dim ItemMatchName As String
            Dim ItemWkLists As New List(Of String)
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Column 12 holds a file path; GetDirectoryName reduces it to its folder so that
                ' rows can be compared by folder.
                ItemWkLists.Add(Path.GetDirectoryName(DataGridView1.Item(12, i).Value))
            Next

            If ItemWkLists.Count = 0 Then Exit Sub
            '文書格納フォルダ(パス)の同一チェック
            ItemMatchName = ItemWkLists(0)
            For i As Integer = 0 To ItemWkLists.Count - 1
                If ItemMatchName = ItemWkLists(i) Then
                    ItemMatchName = ItemWkLists(i)
                Else
                    ItemMatchName = ""
                    Exit For
                End If
            Next

            If ItemMatchName <> "" Then
                ''同一である場合はキャビネット名の抽出
                Dim pathStr() As String = ItemMatchName.Replace("/", "\").Split("\")
                If pathStr.Length = 4 Then
                    lb_StorageName.Text = pathStr(0)
                    lb_SyokoName.Text = pathStr(1)
                    lb_CabinetName.Text = pathStr(2)
                    lb_FolderName.Text = pathStr(3)
                ElseIf pathStr.Length = 3 Then
                    lb_StorageName.Text = pathStr(0)
                    lb_SyokoName.Text = pathStr(1)
                    lb_CabinetName.Text = pathStr(2)
                ElseIf pathStr.Length = 2 Then
                    lb_StorageName.Text = pathStr(0)
                    lb_SyokoName.Text = pathStr(1)
                ElseIf pathStr.Length = 1 Then
                    lb_StorageName.Text = pathStr(0)
                End If
            End If
            InfoMsg1.Text = "[登録]ボタンで一覧に表示されているキーワードをデータベースに登録します"
        Catch ex As Exception
            ' An exception can come while the wait cursor is up, so it is reset here before the
            ' message box.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MessageBox.Show("文書格納フォルダ参照処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                               "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                               "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "btn_RegSaveFile_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' 一括登録用作成ファイルの構成チェック処理
    ''' </summary>
    Public Sub check_Regfile()
        Dim cnt As Integer
        '' 文書入力ファイルの情報項目のチェック
        '' 項目数=10（文書格納フォルダ <tab> 文書種類 <tab> キーワード１～８項目 <tab> 文書格納フォルダ）
        Try
            ' Cleared first so that the caller's test of Errmsg1 reflects only this check.
            Errmsg1.Text = ""
            For cnt = 0 To DocRegFilelist.Count - 1
                ' Chr(9) is the tab character; each line must split into exactly 10 fields (nine
                ' tabs), and the first line that does not ends the check with the format error.
                If DocRegFilelist(cnt).Split(Chr(9)).Length <> 10 Then
                    Errmsg1.Text = "指定されたファイルは、一括登録用のファイル形式ではありません"
                    Exit Sub
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("一括登録用ファイルのチェック処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                            "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "check_Regfile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Every keyword control is hidden before Show_KeyEdit runs, so controls left over from the
    ''' previous kind do not stay visible.
    ''' </summary>
    Private Sub cbx_DocKind_TextChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.TextChanged
        '選択可能な項目を全てhideします
        AllKeyItem_Hide()
        '選択された文書に編集するキーワードを表示する
        Show_KeyEdit()
    End Sub

    ''' <summary>
    ''' 編集するすべてのキーワーズと明細項目を非表示にする
    ''' </summary>
    Public Sub AllKeyItem_Hide()
        ' Each line hides the label, combo box, text box, date picker and "Item*S" text box of one
        ' keyword slot, for slots 1 to 8.
        lb_KeyItem1.Visible = False : cbx_KeyItem1.Visible = False : txb_KeyItem1.Visible = False : dtp_KeyItem1.Visible = False : txb_Item1S.Visible = False
        lb_KeyItem2.Visible = False : cbx_KeyItem2.Visible = False : txb_KeyItem2.Visible = False : dtp_KeyItem2.Visible = False : txb_Item2S.Visible = False
        lb_KeyItem3.Visible = False : cbx_KeyItem3.Visible = False : txb_KeyItem3.Visible = False : dtp_KeyItem3.Visible = False : txb_Item3S.Visible = False
        lb_KeyItem4.Visible = False : cbx_KeyItem4.Visible = False : txb_KeyItem4.Visible = False : dtp_KeyItem4.Visible = False : txb_Item4S.Visible = False
        lb_KeyItem5.Visible = False : cbx_KeyItem5.Visible = False : txb_KeyItem5.Visible = False : dtp_KeyItem5.Visible = False : txb_Item5S.Visible = False
        lb_KeyItem6.Visible = False : cbx_KeyItem6.Visible = False : txb_KeyItem6.Visible = False : dtp_KeyItem6.Visible = False : txb_Item6S.Visible = False
        lb_KeyItem7.Visible = False : cbx_KeyItem7.Visible = False : txb_KeyItem7.Visible = False : dtp_KeyItem7.Visible = False : txb_Item7S.Visible = False
        lb_KeyItem8.Visible = False : Cbx_KeyItem8.Visible = False : txb_KeyItem8.Visible = False : dtp_KeyItem8.Visible = False : txb_Item8S.Visible = False
    End Sub

End Class
