' Maintains document records in the SQL Server table dbo.tbl_DocRegdb and the files they point to
' under a storage root folder. On load the form reads the folder settings, the storage root and
' the SQL Server host, fills the document-kind lists from a CSV and lists the storage folders.
' Picking storage, 書庫, cabinet and folder fills each next combo box, once for the search side
' (cbx_*) and once for the target side (cbx_To*). A search builds a WHERE clause, counts the
' matching rows, sizes the TBL_ arrays to that count, fills them with a second query and copies
' them into DataGridView1. Delete and kind change take two clicks: the first stores the selected
' grid row indexes and counts existing files, then 実行 acts on those rows by OpeAction, and
' Continuflag carries "NG" out of a failing step.
Imports System.Data.OleDb
Imports System.Data.SqlClient        'SqlClientをインポート
Imports System.Windows.Forms
Imports System.IO

Public Class frm_dbMente
    ''' <summary>
    ''' Helper objects from other libraries, each held for the life of the form; Master reads the
    ''' document-kind CSV and PutErrlog writes the error log into System_Log_Folder.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public PutErrlog As New stfPutErrlog.PutErrlog
    Public Master As New StackMasterlist.StackMasterlist
    Public EditConectionString As New stfEditConectStr.EditConectStr


    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' Folder of the settings files under the user's application-data folder; both syscommon.Common
    ''' and ctlini.SystemCtl are given this same path.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    Dim ConectionStringText As String              'DB接続文字列
    ''' <summary>
    ''' "" after a reset, "OK" once Get_SystemCommon has run, "NG" after a failure; callers test
    ''' only for "NG", so any other value lets processing go on.
    ''' </summary>
    Dim Continuflag As String = ""                'エラー時の処理中断フラグ

    Dim System_data_Folder As String      '日々更新されるデータの格納先
    Dim System_Env_Folder As String       'システム設定データの格納先
    Dim System_Log_Folder As String       'システムログデータの格納先
    Dim SQLServerHostName As String       'SQL Serverのホスト名を格納
    ''' <summary>
    ''' Every path in this form is built as StorageRootPath\storage\書庫\cabinet\folder, and
    ''' tbl_regfilepath values are taken as relative to this root.
    ''' </summary>
    Dim StorageRootPath As String           '文書格納先のルートフォルダを格納 2020.02.07

    Dim DocKindfile As String = ""        '文書の種類ファイルパス
    ''' <summary>
    ''' Raw CSV lines read at load; the first comma field of each line is a document kind, used both
    ''' for cbx_DocKind and to rebuild cbx_ToDocKind.
    ''' </summary>
    Dim DocKindlist As List(Of String)    '文書の種類リスト

    ''' <summary>
    ''' Set to "削除" or "修正" by the first click of an operation, then read by 文書の存在チェック to label the
    ''' options and by the 実行 click to choose what runs.
    ''' </summary>
    Dim OpeAction As String               '操作区分
    Dim ErrAction As String               'エラー処理名格納
    Dim ErrParam1 As String               'エラーメッセージ
    Dim ErrParam2 As String               'スタックトレース

    ''' <summary>
    ''' Parallel arrays: one record's columns sit at the same index in every TBL_ array. The 1000
    ''' size only applies until the first search, because ReDim_TablRecCount resizes all of them to
    ''' the hit count.
    ''' </summary>
    Dim TBL_TimeStamp(1000) As String
    Dim TBL_DocKind(1000) As String
    Dim TBL_登録者(1000) As String
    Dim TBL_アクセス権(1000) As String
    Dim TBL_保存期限(1000) As String
    Dim TBL_KeyItem1(1000) As String
    Dim TBL_KeyItem2(1000) As String
    Dim TBL_KeyItem3(1000) As String
    Dim TBL_KeyItem4(1000) As String
    Dim TBL_KeyItem5(1000) As String
    Dim TBL_KeyItem6(1000) As String
    Dim TBL_KeyItem7(1000) As String
    Dim TBL_KeyItem8(1000) As String
    Dim TBL_regfilepath(1000) As String

    ''' <summary>
    ''' Hit count from Get_TablRecCount; it bounds the loop that copies the TBL_ arrays into the
    ''' grid.
    ''' </summary>
    Dim FindRecCount As Integer           '検索されたレコード数を格納
    ''' <summary>
    ''' Grid row indexes of the selected rows, stored as text and converted back to Integer where
    ''' used. It is filled at the first click of delete or change and read again at 実行, so the grid
    ''' must still hold the same rows then.
    ''' </summary>
    Dim Selectedindexlist As List(Of String)

    ''' <summary>
    ''' The calls in Load run in a fixed order: settings folders and the storage root must be known
    ''' before the CSV and storage lists are read, and the host name before the connection string is
    ''' built.
    ''' </summary>
    Private Sub Frm_Checklist_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.ColumnHeadersHeight = 24

        ' Hides the count and option panels and resets the button images before any data is shown.
        Call Clear_Field()
        ' Sets System_Env_Folder, which Stack_DocKind needs, and System_Log_Folder, which the
        ' error handlers below write to.
        Call Get_SystemCommon()    'フォルダ環境設定ファイル格納処理
        ' The SQL Server host name read here is passed at the end of Load, with
        ' ConectionStringText, to EditConectionString.ContctionStrings. No other code in this form
        ' assigns ConectionStringText, so every query depends on that call.
        Call Get_SystemCtl_ini()
        Call Stack_DocKind()
        ' Needs StorageRootPath from Get_SystemCtl_ini; if the root folder is missing, only a
        ' message is shown and the storage lists stay empty.
        Call Stack_StorageItem()

        '------------------------------------------------------------------------
        '      DB接続文字列取得
        '------------------------------------------------------------------------

        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)

    End Sub

    '==============================
    '   Clear_Field
    '==============================
    '1. 機能
    '   各フィールドをクリア
    '
    Public Sub Clear_Field()

        ' Resets messages, counts and the operation panels so that a new selection or search
        ' cannot act on the result of an earlier existence check.
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        ErrMsg1.Text = ""
        lb_ExistCount.Text = ""
        lb_NothingCount.Text = ""
        Err_foldernothing.Text = ""
        Grp_DocCount.Visible = False
        grp_OpeAction.Visible = False
        rbt_Action1.Checked = False
        rbt_Action2.Checked = False

        ' Delete and change go back to their normal image; the _m images are the hover state that
        ' takes the clicks, and the _e images are kept hidden throughout.
        btn_delete.Visible = True
        btn_delete_m.Visible = False
        btn_delete_e.Visible = False

        btn_UPdate.Visible = True
        btn_UPdate_m.Visible = False
        btn_UPdate_e.Visible = False

        btn_move.Visible = False
        btn_move_m.Visible = False
        btn_move_e.Visible = False

    End Sub

    '==============================
    '   Get_SystemCommon
    '==============================
    '1. 機能
    '   フォルダ環境設定ファイルにより設定されたデータ格納パス他の情報を取得
    '2. 機能説明
    '   各格納パスにアクセスする可能性のある時点で呼び出す。
    '3. 備考
    '　 特になし
    '
    Public Sub Get_SystemCommon()

        ' syscommon.Common reads the settings under SysComPath; its sysdata, sysenv and syslog
        ' values are copied into the form fields right after.
        syscommon.Common(SysComPath)

        System_data_Folder = syscommon.sysdata   '日々更新されるデータの格納先
        System_Env_Folder = syscommon.sysenv     'システム設定データの格納先
        System_Log_Folder = syscommon.syslog     'システムログデータの格納先
        ' Set without any check, so a failure inside syscommon.Common does not show up in this
        ' flag.
        Continuflag = "OK"
    End Sub


    '==============================
    '   Get_SystemCtl_ini
    '==============================
    '1. 機能
    '   環境設定値を格納する
    '2. 機能説明
    '   Common()
    '3. 備考
    '　 特になし
    '
    Public Sub Get_SystemCtl_ini()

        ' Only the property reads below are inside Try; this call itself sits before it.
        ctlini.SystemCtl(SysComPath)

        Try
            SQLServerHostName = ctlini.SQLServerHostName '接続対象のSQL Serverのホスト名
            StorageRootPath = ctlini.StorageRootPath     '格納先ルートフォルダパス

        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Get_SystemCtl_ini",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Stop)

            'エラーログへの書き出し処理が続く場合にいずれの処理なのか特定できるように名前を格納
            ErrAction = "Get_SystemCtl_ini"
            ' Message and stack trace go to the log in System_Log_Folder, so Get_SystemCommon has
            ' to have run before this handler can log.
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace

            'エラーログにエラー内容を書き出し
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"
        End Try

    End Sub


    '==============================
    '   Stack_DocKind
    '==============================
    '1. 機能
    '   文書の種類ファイル(文書の種類.csv)からデータを読み込み
    '   文書の種類セレクトボックスにスタックする
    '2. 機能説明
    '   DocKindファイル名をマーク
    '   StackMasterlist.vbを呼び出し、セレクトボックスにマスタ情報を追加
    '
    Public Sub Stack_DocKind()
        ' Cleared first so that calling this again does not duplicate the kinds.
        cbx_DocKind.Items.Clear()

        DocKindlist = New List(Of String)

        ' The CSV sits in the system settings folder set by Get_SystemCommon.
        DocKindfile = System_Env_Folder & "\文書の種類.csv"

        Try
            Call Master.StackDBlist(DocKindfile, DocKindlist)

            ' 配列で装飾してスタック
            Dim lineValue() As String '1行データを,ごとに分割したものを格納する配列

            'リストからComboBoxに出力する 
            For Each row In DocKindlist
                ' Only the first comma field is shown; a line with no comma gives the whole line
                ' as the kind.
                lineValue = row.Split(",")
                cbx_DocKind.Items.Add(lineValue(0))
            Next
        Catch ex As Exception
            MessageBox.Show("文書の種類.csvの読込処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message,
                            "Stack_DocKind", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    '==============================
    '   Stack_StorageItem
    '==============================
    '1. 機能
    '　 ストレージルートフォルダから格納されているフォルダ名を取得
    ' 　セレクトボックスにスタック
    '3. 備考
    '　 SystemCtlファイルに定義されたストレージルートフォルダ直下を最初にスタック
    ' 　ストレージルートフォルダ直下にフォルダがあれば処理を続行する
    '
    Public Sub Stack_StorageItem()

        ' Both storage lists are filled from the same folder scan, so search and target sides
        ' offer the same storage names.
        ErrMsg1.Text = ""
        Dim SelectedPath As String = ""                            '検索対象のパス
        Dim folder As System.IO.DirectoryInfo                      'ディレクトリ操作
        Dim subfolder As System.IO.DirectoryInfo                   'ディレクトリ内のディレクトリ

        '元から設定されていたデータ(2度目以降の検索の場合使われる)をクリア
        cbx_StorageName.Items.Clear()

        'ストレージルートフォルダのパスをマーク　2020.02.07
        SelectedPath = StorageRootPath

        'Ex.ストレージルートフォルダ\FOLDERNAME\書庫名\キャビネットNO\フォルダ

        'ストレージルートフォルダが存在するか
        If Not System.IO.Directory.Exists(SelectedPath) Then
            'ストレージルートフォルダパスが存在しない
            Err_foldernothing.Text = "ストレージルートフォルダが見つかりません "
            ' With no root folder both storage lists stay empty, so nothing further down can be
            ' chosen.
            Exit Sub
        Else
            Dim stgnm As String = ""
            Dim lstng() As String = IO.Directory.GetDirectories(SelectedPath)
            For Each st As String In lstng
                stgnm = IO.Path.GetFileName(st)
                ' The folder named DUSTBOX is left out of both lists.
                If stgnm <> "DUSTBOX" Then  'ゴミ箱フォルダはチェックしない
                    cbx_StorageName.Items.Add(stgnm)
                    cbx_ToStorageName.Items.Add(stgnm)
                End If
            Next
        End If
        ' The root exists but has no usable subfolder, for example only DUSTBOX.
        If cbx_StorageName.Items.Count = 0 Then
            Err_foldernothing.Text = "ストレージフォルダが存在しません "
            Exit Sub
        End If
        ' Selecting the only entry raises SelectedIndexChanged, which lists that storage's 書庫
        ' folders without a click.
        If cbx_StorageName.Items.Count = 1 Then
            cbx_StorageName.SelectedIndex = 0
        End If

    End Sub
    '------------------------------ボタンのマウス動作　ここから-----------------------
    Private Sub btn_Rtn_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles btn_Rtn.MouseMove
        ' Hover swap: the plain button hides and the _m button shows in its place; clicks are
        ' handled only on the _m button, so a click counts only while the pointer is over it.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True

    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' A left click closes the form by disposing it; a right click is ignored.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Dim selectNo As MouseButtons
        selectNo = e.Button

        Select Case selectNo
            Case MouseButtons.Left
                Me.Dispose()
            Case MouseButtons.Right
                Exit Sub
        End Select
    End Sub

    Private Sub btn_Clear_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles btn_Clear.MouseMove
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub

    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clear_m.MouseLeave
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub

    ''' <summary>
    ''' Clears both the search and the target selections along with the grid, so the next search
    ''' starts with no path or kind condition.
    ''' </summary>
    Private Sub btn_Clear_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_Clear_m.MouseClick
        Call Clear_Field()
        DataGridView1.Rows.Clear()
        cbx_StorageName.Text = ""
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        cbx_DocKind.Text = ""
        cbx_ToStorageName.Text = ""
        cbx_ToSyokoName.Text = ""
        cbx_ToCabinetName.Text = ""
        cbx_ToFolderName.Text = ""
        cbx_ToDocKind.Text = ""
    End Sub

    '検索
    Private Sub btn_Search_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Search.MouseMove
        ' Same hover swap as the other buttons; the search itself runs from the MouseClick of
        ' btn_Search_m.
        btn_Search.Visible = False
        btn_Search_m.Visible = True
        btn_Search_e.Visible = False
    End Sub

    Private Sub btn_Search_m_MouseLeave(sender As Object, e As System.EventArgs) Handles btn_Search_m.MouseLeave
        btn_Search.Visible = True
        btn_Search_m.Visible = False
        btn_Search_e.Visible = False
    End Sub

    '削除
    Private Sub btn_delete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_delete.MouseMove
        ' The delete image set is also switched by 文書の存在チェック and by the change click, which hide
        ' it while a change is in progress.
        btn_delete.Visible = False
        btn_delete_m.Visible = True
        btn_delete_e.Visible = False
    End Sub

    Private Sub btn_delete_m_MouseLeave(sender As Object, e As System.EventArgs) Handles btn_delete_m.MouseLeave
        btn_delete.Visible = True
        btn_delete_m.Visible = False
        btn_delete_e.Visible = False
    End Sub

    '文書の種類変更　
    Private Sub btn_UPdate_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_UPdate.MouseMove
        btn_UPdate.Visible = False
        btn_UPdate_m.Visible = True
        btn_UPdate_e.Visible = False
    End Sub

    Private Sub btn_UPdate_m_MouseLeave(sender As Object, e As System.EventArgs) Handles btn_UPdate_m.MouseLeave
        btn_UPdate.Visible = True
        btn_UPdate_m.Visible = False
        btn_UPdate_e.Visible = False
    End Sub

    '文書の移動
    Private Sub btn_move_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_move.MouseMove
        btn_move.Visible = False
        btn_move_m.Visible = True
        btn_move_e.Visible = False
    End Sub

    Private Sub btn_move_m_MouseLeave(sender As Object, e As System.EventArgs) Handles btn_move_m.MouseLeave
        btn_move.Visible = True
        btn_move_m.Visible = False
        btn_move_e.Visible = False
    End Sub

    '実行
    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        ' 実行 uses the same hover swap; its click runs whatever OpeAction holds.
        btn_exec_m.Visible = True
        btn_exec.Visible = False
    End Sub


    '実行
    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True


    End Sub

    ''' <summary>
    ''' A new storage invalidates the previous 書庫 choice and any pending operation, so fields are
    ''' cleared before the 書庫 list is rebuilt.
    ''' </summary>
    Private Sub cbx_StorageName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        Call Clear_Field()    '残留しているフィールドのデータクリア

        cbx_SyokoName.Text = ""

        If cbx_StorageName.Text <> "" Then
            InfoMsg1.Text = "指定された格納先配下にあるファイル数を取得しています"
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the message and wait cursor paint before the directory scan blocks the
            ' UI thread.
            Application.DoEvents()
            Call Stack_SyokoItem()
            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Target-side copy of the storage handler, writing its messages to InfoMsg2.
    ''' </summary>
    Private Sub cbx_ToStorageName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_ToStorageName.SelectedIndexChanged
        Call Clear_Field()    '残留しているフィールドのデータクリア

        cbx_ToSyokoName.Text = ""

        If cbx_ToStorageName.Text <> "" Then
            InfoMsg2.Text = "指定された格納先配下にあるファイル数を取得しています"
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Call Stack_ToSyokoItem()
            Me.Cursor = Cursors.Default

        End If
    End Sub

    '==============================
    '   Stack_SyokoItem
    '==============================
    '1. 機能
    '   フォルダ一覧からデータを読み込み
    '   書庫名コンボボックスにスタックする
    '
    Public Sub Stack_SyokoItem()
        Dim SelectedPath As String = ""                 '検索対象のパス

        cbx_SyokoName.Items.Clear()

        If cbx_StorageName.Text <> "" Then
            ' The 書庫 list is the set of subfolders directly under StorageRootPath\storage.
            SelectedPath = StorageRootPath & "\" & cbx_StorageName.Text
            Dim fol2() As String = IO.Directory.GetDirectories(SelectedPath)

            For Each s2 As String In fol2
                cbx_SyokoName.Items.Add(IO.Path.GetFileName(s2)) 'セレクトにスタック
            Next

            If cbx_SyokoName.Items.Count = 0 Then
                InfoMsg1.Text = "書庫フォルダは作成されていません"
                Exit Sub
            End If

            ' A single 書庫 is selected automatically, which in turn lists its cabinets through
            ' cbx_SyokoName_SelectedIndexChanged.
            If cbx_SyokoName.Items.Count = 1 Then
                cbx_SyokoName.SelectedIndex = 0
            End If
            InfoMsg1.Text = "書庫を選択してチェック範囲を指定できます。"
            cbx_SyokoName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Target-side twin of Stack_SyokoItem: reads cbx_ToStorageName, fills cbx_ToSyokoName and
    ''' reports in InfoMsg2.
    ''' </summary>
    Public Sub Stack_ToSyokoItem()
        Dim SelectedPath As String = ""                 '検索対象のパス

        cbx_ToSyokoName.Items.Clear()

        If cbx_ToStorageName.Text <> "" Then
            SelectedPath = StorageRootPath & "\" & cbx_ToStorageName.Text
            Dim fol2() As String = IO.Directory.GetDirectories(SelectedPath)

            For Each s2 As String In fol2
                cbx_ToSyokoName.Items.Add(IO.Path.GetFileName(s2)) 'セレクトにスタック
            Next

            If cbx_ToSyokoName.Items.Count = 0 Then
                InfoMsg2.Text = "書庫フォルダは作成されていません"
                Exit Sub
            End If

            If cbx_ToSyokoName.Items.Count = 1 Then
                cbx_ToSyokoName.SelectedIndex = 0
            End If
            InfoMsg2.Text = "書庫を選択してチェック範囲を指定できます。"
            cbx_ToSyokoName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the lower levels first keeps a cabinet or folder from an earlier 書庫 out of the next
    ''' search path.
    ''' </summary>
    Private Sub cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Call Stack_CabinetName()
    End Sub

    ''' <summary>
    ''' Lists the cabinet folders under storage\書庫; unlike storage and 書庫, a single cabinet is not
    ''' selected automatically.
    ''' </summary>
    Public Sub Stack_CabinetName()
        Dim SelectedPath As String = ""                  '検索対象のパス

        InfoMsg1.Text = ""
        If cbx_StorageName.Text = "" Then
            InfoMsg1.Text = "ストレージが指定されていません"
            Exit Sub
        End If

        '元から設定されていたフォルダ(2度目以降の検索の場合使われる)をクリア
        cbx_CabinetName.Items.Clear()

        '書庫の下のフォルダ一覧をマーク 2021.12.01
        cbx_FolderName.Items.Clear()
        If cbx_SyokoName.Text <> "" Then
            SelectedPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text  '2020.02.07

            Dim fol1() As String = IO.Directory.GetDirectories(SelectedPath)

            For Each s In fol1
                'キャビネット名をセレクトにスタック
                cbx_CabinetName.Items.Add(IO.Path.GetFileName(s))
            Next

            If cbx_CabinetName.Items.Count = 0 Then
                InfoMsg1.Text = "キャビネットは作成されていません"
                Exit Sub
            End If
            cbx_CabinetName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Target-side counterpart of the 書庫 handler.
    ''' </summary>
    Private Sub cbx_ToSyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_ToSyokoName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_ToCabinetName.Text = ""
        cbx_ToFolderName.Text = ""
        Call Stack_ToCabinetName()
    End Sub

    ''' <summary>
    ''' Target-side twin of Stack_CabinetName, reading the cbx_To* boxes and reporting in InfoMsg2.
    ''' </summary>
    Public Sub Stack_ToCabinetName()
        Dim SelectedPath As String = ""                  '検索対象のパス

        InfoMsg2.Text = ""
        If cbx_ToStorageName.Text = "" Then
            InfoMsg2.Text = "ストレージが指定されていません"
            Exit Sub
        End If

        '元から設定されていたフォルダ(2度目以降の検索の場合使われる)をクリア
        cbx_ToCabinetName.Items.Clear()

        '書庫の下のフォルダ一覧をマーク 2021.12.01
        cbx_ToFolderName.Items.Clear()
        If cbx_ToSyokoName.Text <> "" Then
            SelectedPath = StorageRootPath & "\" & cbx_ToStorageName.Text & "\" & cbx_ToSyokoName.Text  '2020.02.07

            Dim fol1() As String = IO.Directory.GetDirectories(SelectedPath)

            For Each s In fol1
                'キャビネット名をセレクトにスタック
                cbx_ToCabinetName.Items.Add(IO.Path.GetFileName(s))
            Next

            If cbx_ToCabinetName.Items.Count = 0 Then
                InfoMsg2.Text = "キャビネットは作成されていません"
                Exit Sub
            End If
            cbx_ToCabinetName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Clearing the folder text first means a stale folder cannot narrow the next search.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_FolderName.Text = ""
        Call Stack_FolderName()
    End Sub

    ''' <summary>
    ''' Lists the folders under storage\書庫\cabinet; it checks only that a 書庫 is chosen, and lists
    ''' nothing when the cabinet is empty.
    ''' </summary>
    Public Sub Stack_FolderName()

        Dim SelectedPath As String = ""                  '検索対象のパス

        InfoMsg1.Text = ""
        If cbx_SyokoName.Text = "" Then
            InfoMsg1.Text = "書庫名が指定されていません"
            Exit Sub
        End If

        '元から設定されていたフォルダ(2度目以降の検索の場合使われる)をクリア
        cbx_FolderName.Items.Clear()

        'キャビネットの下のフォルダ一覧をマーク 2021.12.01
        If cbx_CabinetName.Text <> "" Then
            SelectedPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text '2020.02.07

            Dim fol1() As String = IO.Directory.GetDirectories(SelectedPath)

            For Each s In fol1
                'フォルダ名をセレクトにスタック
                cbx_FolderName.Items.Add(IO.Path.GetFileName(s))
            Next

            If cbx_FolderName.Items.Count = 0 Then
                InfoMsg1.Text = "キャビネット直下のフォルダは作成されていません"
                Exit Sub
            End If
            cbx_FolderName.Focus()
        End If


    End Sub

    Private Sub cbx_ToCabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_ToCabinetName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_ToFolderName.Text = ""
        Call Stack_ToFolderName()
    End Sub

    ''' <summary>
    ''' Target-side twin of Stack_FolderName.
    ''' </summary>
    Public Sub Stack_ToFolderName()

        Dim SelectedPath As String = ""                  '検索対象のパス

        InfoMsg2.Text = ""
        If cbx_ToSyokoName.Text = "" Then
            InfoMsg2.Text = "書庫名が指定されていません"
            Exit Sub
        End If

        '元から設定されていたフォルダ(2度目以降の検索の場合使われる)をクリア
        cbx_ToFolderName.Items.Clear()

        'キャビネットの下のフォルダ一覧をマーク 2021.12.01
        If cbx_ToCabinetName.Text <> "" Then
            SelectedPath = StorageRootPath & "\" & cbx_ToStorageName.Text & "\" & cbx_ToSyokoName.Text & "\" & cbx_ToCabinetName.Text '2020.02.07

            Dim fol1() As String = IO.Directory.GetDirectories(SelectedPath)

            For Each s In fol1
                'フォルダ名をセレクトにスタック
                cbx_ToFolderName.Items.Add(IO.Path.GetFileName(s))
            Next

            If cbx_ToFolderName.Items.Count = 0 Then
                InfoMsg2.Text = "キャビネット直下のフォルダは作成されていません"
                Exit Sub
            End If
            cbx_ToFolderName.Focus()
        End If


    End Sub


    ''' <summary>
    ''' Any new grid selection or option choice clears the last error, so ErrMsg1 does not keep
    ''' stale text.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ErrMsg1.Text = ""
    End Sub

    Private Sub rbt_Action1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Action1.CheckedChanged
        ErrMsg1.Text = ""
    End Sub

    Private Sub rbt_Action2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Action2.CheckedChanged
        ErrMsg1.Text = ""
    End Sub
    '-------------------------------検索開始--------------------------------------
    Private Sub btn_Search_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Search_m.MouseClick
        Call 検索ボタンクリック()
    End Sub

    ''' <summary>
    ''' Builds the WHERE text in CrtCommand, then runs count, resize, fill and display in that
    ''' order, stopping if Continuflag is "NG" after a step. A full list of the table comes back
    ''' when no storage and no kind are chosen.
    ''' </summary>
    Public Sub 検索ボタンクリック()

        Dim CrtCommand As String = ""
        '1-3 前回表示時の一覧表配列をデータグリッドビューからクリア
        DataGridView1.Rows.Clear()

        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        ' 5-1 SQL Server 検索条件文を DB検索条件句用 CrtCommand に格納
        '5-1-1 フォルダ名選択をチェックし 条件文の始まりにキーワード WHERE を加えて
        '      CrtCommand 変数にパス条件文を格納
        Call Create_Treepath_SQLCommand(CrtCommand)

        '5-1-4 セレクトコンボボックスで文書の種類が指定されているときは、
        '      文書の種類の条件を AND で連結して CrtCommand 変数に格納
        If cbx_DocKind.Text <> "" Then
            ' "L" gives an exact match on the kind, joined with AND after any path condition.
            Call createsqlcmdKeyword("tbl_DocKind", cbx_DocKind.Text, "L", CrtCommand)
        End If
        '5-1-5 移動対象指定で文書の種類が指定されているときは、
        '      文書の種類の条件を AND で連結して CrtCommand 変数に格納
        If cbx_DocKind.Text = "" AndAlso cbx_ToDocKind.Text <> "" Then
            If CrtCommand = "" Then
                CrtCommand = "WHERE "
            Else
                CrtCommand = CrtCommand & "AND "
            End If
            ' Quotes in the kind are doubled so the value stays inside its SQL literal.
            CrtCommand = CrtCommand & "tbl_DocKind=" & "'" & Replace(cbx_ToDocKind.Text, "'", "''") & "' "
        End If

        ' The search runs only while ErrMsg1 is empty; a message left there by an earlier step
        ' blocks it until a selection change clears it.
        If ErrMsg1.Text = "" Then
            InfoMsg1.Text = "指定された条件でデータベースを検索しています"
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            '5-2 SQL Server に指定された CrtCommand による検索結果のレコード数を取得
            '    検索条件にあてはまるレコードがあれば次に進む
            Call Get_TablRecCount(CrtCommand, FindRecCount)  '検索条件にあてはまるレコード数を変数に格納　2020.02.08
            ' Runs even after a failed count, which leaves arrays of one empty slot.
            Call ReDim_TablRecCount(FindRecCount)

            If Continuflag <> "NG" Then     'エラーが発生せず処理が継続されている場合

                '5-3-1 SQL Server 検索条件文 CrtCommand をもとに検索を実行し結果を
                '    配列に格納
                Call Exec_sql_DocSearch(CrtCommand)     '対象文書をＤＢ検索

                If Continuflag <> "NG" Then  'エラーが発生せず処理が継続されている場合

                    '5-3-2 配列に格納したデータを一覧表フォームのデータグリッドビューに格納

                    Call Show_DocSearch_DataGridview()
                End If
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' This builds one LIKE prefix condition on tbl_regfilepath from the deepest level chosen:
    ''' folder, else cabinet, else 書庫, else storage. Example: storage S1 and 書庫 A alone give "WHERE
    ''' tbl_regfilepath LIKE 'S1\A\%' ESCAPE '!' ".
    ''' </summary>
    Public Sub Create_Treepath_SQLCommand(ByRef CrtCommand)

        'SQL文字列リテラル用に単一引用符をエスケープ
        Dim StorageName As String = Replace(cbx_StorageName.Text.Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "!["), "'", "''")
        ' Order of the replacements matters: "!" is doubled first, then "%", "_" and "[" get a "!"
        ' prefix, so the added marks are not doubled again; quotes are doubled last. Example:
        ' a_b'c becomes a!_b''c.
        Dim SyokoName As String = Replace(cbx_SyokoName.Text.Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "!["), "'", "''")
        Dim CabinetName As String = Replace(cbx_CabinetName.Text.Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "!["), "'", "''")
        Dim FolderName As String = Replace(cbx_FolderName.Text.Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "!["), "'", "''")

        ' With no storage chosen no path condition is added, even if lower levels hold text.
        If cbx_StorageName.Text <> "" Then
            If cbx_FolderName.Text <> "" Then
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' SQL Server LIKE gives backslash no special meaning, and LIKE's own characters in the
                ' names are escaped with !, so the names match literally. The pattern ends with the
                ' separator, so a sibling whose name begins with the same text is not matched.
                CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & StorageName & "\" & SyokoName & "\" & CabinetName & "\" & FolderName & "\%' ESCAPE '!' "
            ElseIf cbx_CabinetName.Text <> "" Then
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & StorageName & "\" & SyokoName & "\" & CabinetName & "\%' ESCAPE '!' "
            ElseIf cbx_SyokoName.Text <> "" Then
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & StorageName & "\" & SyokoName & "\%' ESCAPE '!' "
            ElseIf cbx_StorageName.Text <> "" Then
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & StorageName & "\%' ESCAPE '!' "
            End If
        End If

    End Sub

    ''' <summary>
    ''' The parameters have no declared types, so they are Object; CrtCommand is extended in place
    ''' and starts with WHERE when empty, otherwise AND.
    ''' </summary>
    Public Sub createsqlcmdKeyword(KeyItemName, KeyItemValue, KeyType, ByRef CrtCommand)

        '検索する項目の種類によってコマンドを生成
        'データベース上で使われる項目名、指定された項目名、項目の種類に対応する指示子（指示演算子）
        'KeyType -----------------------------------------> コマンド --------------------------
        'KeyType ="T" 物件名（あいまい検索）                  " "& tbl_KeyItem1 & " Like '%" & keytext & "%' "
        'KeyType ="L" key1（完全一致検索）                       " "& tbl_KeyItem1  & "='" & keytext & "' " 
        'KeyType ="N" key2（完全一致検索）                       " "& tbl_KeyItem2  & "='" & keytext & "' "
        'KeyType ="F" key3（後方一致検索）                    " "& tbl_KeyItem3 & " LIKE '%" & keytext & "' "
        'KeyType ="R" key4（前方一致検索）                    " "& tbl_KeyItem4 & " LIKE '" & keytext & "%' "
        'KeyType ="C" key5（あいまい検索）                  　" "& tbl_KeyItem5 & " LIKE '%" & keytext & "%' "
        'KeyType ="A" 備考（完全一致検索）

        'SQL文字列リテラル用に単一引用符をエスケープ
        KeyItemValue = Replace(CStr(KeyItemValue), "'", "''")

        ' Example: CrtCommand "WHERE tbl_regfilepath LIKE 'S1\%' ESCAPE '!' " with "L",
        ' tbl_DocKind and K1 becomes that text plus "AND  tbl_DocKind='K1' ". Any KeyType not
        ' listed leaves CrtCommand unchanged.
        Select Case KeyType
            Case "T"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "And "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & " Like '%" & KeyItemValue & "%' "
                Exit Sub
            Case "L"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & "='" & KeyItemValue & "' "
                Exit Sub
            Case "N"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & "='" & KeyItemValue & "' "
                Exit Sub
            Case "F"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & " LIKE '%" & KeyItemValue & "' "
                Exit Sub
            Case "R"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & " LIKE '" & KeyItemValue & "%' "
                Exit Sub
            Case "C"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & " LIKE '%" & KeyItemValue & "%' "
                Exit Sub
            Case "A"
                '検索条件数が１つの時は and を where に置き換える
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & "='" & KeyItemValue & "' "
                Exit Sub
        End Select


    End Sub



    '==============================
    '     Get_TablRecCount
    '==============================
    '1. 機能
    '   SQL 検索コマンドに合致する DB のレコード数を取得する
    '2. 機能説明
    '   SQL 検索コマンドをもとに DB からヒットしたレコード数を数える
    '3. 備考

    Public Sub Get_TablRecCount(CrtCommand, ByRef FindRecCount)

        ' Resets the flag and the count first, so a failure leaves zero and "NG" rather than the
        ' previous search's values.
        ErrMsg1.Text = ""
        Continuflag = ""
        ' The ByRef parameter hides the form field of the same name; the caller passes that field,
        ' so the count ends up in the form's FindRecCount.
        FindRecCount = 0
        'SQL Server テーブルの該当レコード数を格納
        Try
            ' Using closes the connection even when the query throws into the Catch below.
            Using cn = New SqlConnection
                cn.ConnectionString = ConectionStringText
                Dim Readcmd = cn.CreateCommand

                cn.Open()

                '同じコマンドで全フィールドをテーブルから検索し該当列をマーク

                Dim cmdstr0 As String = "SELECT * FROM dbo.tbl_DocRegdb " & CrtCommand & " ORDER BY tbl_TimeStamp ASC"

                Readcmd.CommandText = cmdstr0
                Readcmd.ExecuteNonQuery()
                Readcmd.CommandTimeout = 60

                '検索条件に合致したレコード数をカウント
                Dim Reader0 = Readcmd.ExecuteReader
                ' Rows are counted by reading each one, which is the only way this reader gives a
                ' total.
                While Reader0.Read
                    FindRecCount = FindRecCount + 1
                End While

                Reader0.Close()

                ' DB接続解除
                cn.Close()
            End Using     'Using構文終了

        Catch ex As Exception
            MessageBox.Show("データベースの検索でエラーが発生しました。" & vbCrLf &
                "エラー内容：" & ex.Message & vbCrLf &
                "エラーの対処を行なってください。",
                "検索件数取得",
                MessageBoxButtons.OK,
                MessageBoxIcon.Stop)

            ' "NG" makes 検索ボタンクリック skip the fill and the display.
            Continuflag = "NG"
            '処理中断
            Exit Sub
        End Try

    End Sub

    '==============================
    '      ReDim_TablRecCount
    '==============================
    '1. 機能
    '   SQLtableの検索条件に合致した件数で再定義
    '   　
    '2. 機能説明
    '　  2020.02.08　
    '3. 備考
    '　　
    Public Sub ReDim_TablRecCount(TableRecCount)

        ' ReDim sets the upper bound, so a count of 3 gives indexes 0 to 3; slot 3 stays Nothing.
        ' Without Preserve, earlier contents are dropped.
        ReDim TBL_TimeStamp(TableRecCount)
        ReDim TBL_DocKind(TableRecCount)
        ReDim TBL_登録者(TableRecCount)
        ReDim TBL_アクセス権(TableRecCount)
        ReDim TBL_保存期限(TableRecCount)
        ReDim TBL_KeyItem1(TableRecCount)
        ReDim TBL_KeyItem2(TableRecCount)
        ReDim TBL_KeyItem3(TableRecCount)
        ReDim TBL_KeyItem4(TableRecCount)
        ReDim TBL_KeyItem5(TableRecCount)
        ReDim TBL_KeyItem6(TableRecCount)
        ReDim TBL_KeyItem7(TableRecCount)
        ReDim TBL_KeyItem8(TableRecCount)
        ReDim TBL_regfilepath(TableRecCount)

    End Sub

    '==============================
    '     Exec_sql_DocSearch
    '==============================
    '1. 機能
    '   データベースで検索を行い、一覧表フォームのデータグリッドビューに
    '   表示するための情報を抽出しColumn番号毎に配列データを格納する
    '2. 機能説明
    '   SQL 検索コマンドをもとに DB検索を行い検索結果を
    '   Column番号毎配列に格納　
    '3. 備考

    Public Sub Exec_sql_DocSearch(ByRef CrtCommand)

        ' Clears the flag that Get_TablRecCount may have set, so only a failure here stops the
        ' display.
        ErrMsg1.Text = ""
        Continuflag = ""

        Try
            Using cn = New SqlConnection
                cn.ConnectionString = ConectionStringText
                Dim Readcmd = cn.CreateCommand

                cn.Open()

                '同じコマンドで全レコードのフィールドをテーブルから検索し一覧表データグリッドビュー用の
                '配列データを格納
                Dim cmdstr0 As String = "SELECT * FROM dbo.tbl_DocRegdb " & CrtCommand & " ORDER BY tbl_TimeStamp ASC"
                Readcmd.CommandText = cmdstr0
                Readcmd.ExecuteNonQuery()
                Readcmd.CommandTimeout = 60

                Dim Reader0 = Readcmd.ExecuteReader
                Dim Count As Integer = 0
                While Reader0.Read

                    ' A NULL column reads as DBNull, whose ToString is "", so NULL is stored as
                    ' ""; any other value is converted to String on assignment.
                    If Reader0("tbl_TimeStamp").ToString = "" Then
                        TBL_TimeStamp(Count) = ""
                    Else
                        TBL_TimeStamp(Count) = Reader0("tbl_TimeStamp")
                    End If

                    If Reader0("tbl_DocKind").ToString = "" Then
                        TBL_DocKind(Count) = ""
                    Else
                        TBL_DocKind(Count) = Reader0("tbl_DocKind")
                    End If

                    If Reader0("tbl_登録者").ToString = "" Then
                        TBL_登録者(Count) = ""
                    Else
                        TBL_登録者(Count) = Reader0("tbl_登録者")
                    End If
                    If Reader0("tbl_アクセス権").ToString = "" Then
                        TBL_アクセス権(Count) = ""
                    Else
                        TBL_アクセス権(Count) = Reader0("tbl_アクセス権")
                    End If
                    If Reader0("tbl_保存期限").ToString = "" Then
                        TBL_保存期限(Count) = ""
                    Else
                        TBL_保存期限(Count) = Reader0("tbl_保存期限")
                    End If
                    If Reader0("tbl_KeyItem1").ToString = "" Then
                        TBL_KeyItem1(Count) = ""
                    Else
                        TBL_KeyItem1(Count) = Reader0("tbl_KeyItem1")
                    End If
                    If Reader0("tbl_KeyItem2").ToString = "" Then
                        TBL_KeyItem2(Count) = ""
                    Else
                        TBL_KeyItem2(Count) = Reader0("tbl_KeyItem2")
                    End If
                    If Reader0("tbl_KeyItem3").ToString = "" Then
                        TBL_KeyItem3(Count) = ""
                    Else
                        TBL_KeyItem3(Count) = Reader0("tbl_KeyItem3")
                    End If
                    If Reader0("tbl_KeyItem4").ToString = "" Then
                        TBL_KeyItem4(Count) = ""
                    Else
                        TBL_KeyItem4(Count) = Reader0("tbl_KeyItem4")
                    End If
                    If Reader0("tbl_KeyItem5").ToString = "" Then
                        TBL_KeyItem5(Count) = ""
                    Else
                        TBL_KeyItem5(Count) = Reader0("tbl_KeyItem5")
                    End If
                    If Reader0("tbl_KeyItem6").ToString = "" Then
                        TBL_KeyItem6(Count) = ""
                    Else
                        TBL_KeyItem6(Count) = Reader0("tbl_KeyItem6")
                    End If
                    If Reader0("tbl_KeyItem7").ToString = "" Then
                        TBL_KeyItem7(Count) = ""
                    Else
                        TBL_KeyItem7(Count) = Reader0("tbl_KeyItem7")
                    End If
                    If Reader0("tbl_KeyItem8").ToString = "" Then
                        TBL_KeyItem8(Count) = ""
                    Else
                        TBL_KeyItem8(Count) = Reader0("tbl_KeyItem8")
                    End If
                    If Reader0("tbl_regfilepath").ToString = "" Then
                        TBL_regfilepath(Count) = ""
                    Else
                        TBL_regfilepath(Count) = Reader0("tbl_regfilepath")
                    End If
                    ' Count moves one slot per record, keeping all TBL_ arrays aligned for the
                    ' row.
                    Count = Count + 1

                End While

                Reader0.Close()
                ' DB接続解除
                cn.Close()
            End Using     'Using構文終了

        Catch ex As Exception
            MessageBox.Show("データベースの検索でエラーが発生しました。" & vbCrLf &
                "エラー内容：" & ex.Message & vbCrLf &
                "エラーの対処を行なってください。",
                "ＤＢ検索",
                MessageBoxButtons.OK,
                MessageBoxIcon.Stop)

            Continuflag = "NG"
            '処理中断
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Copies the TBL_ arrays into DataGridView1, one row per hit, then sets headers and widths for
    ''' some kinds and reports the count in the messages.
    ''' </summary>
    Public Sub Show_DocSearch_DataGridview()

        '4.3 項目配列の各要素をデータグリッド１行として追加
        Dim Index As Integer           '１行の配列数
        Dim Rows As Integer            '行数

        'データグリッドビューColumn(列）に配列を格納して1行データとし行を追加

        '１行作成

        Dim TekiseiItem(24) As String       '一覧表データグリッドビュー行作成用配列
        Dim FindPath() As String

        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        InfoMsg2.Text = "一覧表を作成しています。暫くお待ちください。"
        Application.DoEvents()

        Try
            For Rows = 0 To FindRecCount - 1      '検索で該当するレコードがある場合

                ' In VB a string that is Nothing equals "", so the copy stops at the first empty
                ' timestamp and jumps past the width adjustment below.
                If TBL_TimeStamp(Rows) = "" Then   'レコードの最後の場合
                    GoTo ListEnd
                Else

                    'すべてのColumn配列データを1行行追加
                    TekiseiItem(0) = TBL_TimeStamp(Rows)
                    TekiseiItem(1) = TBL_DocKind(Rows)
                    TekiseiItem(2) = TBL_登録者(Rows)
                    TekiseiItem(3) = TBL_アクセス権(Rows)
                    TekiseiItem(4) = TBL_保存期限(Rows)
                    ' Only the file name without folder or extension is shown; the full relative
                    ' path stays in column 14.
                    TekiseiItem(5) = System.IO.Path.GetFileNameWithoutExtension(TBL_regfilepath(Rows))
                    TekiseiItem(6) = TBL_KeyItem1(Rows)
                    TekiseiItem(7) = TBL_KeyItem2(Rows)
                    TekiseiItem(8) = TBL_KeyItem3(Rows)
                    TekiseiItem(9) = TBL_KeyItem4(Rows)
                    TekiseiItem(10) = TBL_KeyItem5(Rows)
                    TekiseiItem(11) = TBL_KeyItem6(Rows)
                    TekiseiItem(12) = TBL_KeyItem7(Rows)
                    TekiseiItem(13) = TBL_KeyItem8(Rows)
                    TekiseiItem(14) = TBL_regfilepath(Rows)

                    DataGridView1.Rows.Add(TekiseiItem)
                End If
            Next           '行数(Rows)分処理が終わったらひとつ戻って次の文字を検索
            ' Headers and widths are set only for these kinds; other kinds keep the grid's own
            ' layout.
            Select Case cbx_DocKind.Text
                Case "地籍簿", "面積計算書"
                    Call DgvwidthAdust_地籍簿と面積計算書()
                Case "多角点成果簿"
                    Call DgvwidthAdust_多角点成果簿()
            End Select

ListEnd:
            Dim StayCount As Integer = 900

            InfoMsg2.Text = "一覧表を作成しました"

            ' Adding rows leaves a row selected, so the selection is cleared to keep the delete
            ' and change buttons from acting on a row nobody picked.
            If DataGridView1.Rows.Count >= 1 Then  '該当するレコードがある場合

                '一覧表表示後は１行も選択されていない状態にする
                DataGridView1.ClearSelection()
            End If
            If DataGridView1.Rows.Count = 0 Then   '該当するレコードがない場合
                InfoMsg2.Text = "条件に合致したレコードはありません"
            Else
                InfoMsg1.Text = "検索結果：" & DataGridView1.RowCount.ToString & "件"       '該当するレコード数を表示
            End If

        Catch ex As Exception
            MessageBox.Show("検索結果の一覧表示処理でエラーが発生しました。" & vbCrLf &
                "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                "行番号　：" & ex.StackTrace() & vbCrLf & vbCrLf &
                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                "Show_DocSearch_DataGridview",
                MessageBoxButtons.OK,
                MessageBoxIcon.Stop)

            'エラーログへの書き出し処理が続く場合にいずれの処理なのか特定できるように名前を格納
            ErrAction = "Show_DocSearch_DataGridview"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace

            'エラーログにエラー内容を書き出し
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            ' Rows added before the failure stay in the grid.
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Columns 6 and 7 get this kind's headings; column 0 is hidden, but its value can still be
    ''' read by the delete and change code, and widths of 10 nearly hide the unused key columns.
    ''' </summary>
    Public Sub DgvwidthAdust_地籍簿と面積計算書()
        DataGridView1.Columns(6).HeaderText = "町名"       '項目
        DataGridView1.Columns(7).HeaderText = "字名"       '項目
        '-------------------------全項目分
        DataGridView1.Columns(0).Visible = False    '項目
        DataGridView1.Columns(1).Width = 80         '項目
        DataGridView1.Columns(5).Width = 300         '文書ファイル名は幅を拡張
        DataGridView1.Columns(6).Width = 100        '項目
        DataGridView1.Columns(7).Width = 100        '項目
        DataGridView1.Columns(8).Width = 10        '項目
        DataGridView1.Columns(9).Width = 10        '項目
        DataGridView1.Columns(10).Width = 10      '項目

        DataGridView1.Columns(11).Width = 10      '項目
        DataGridView1.Columns(12).Width = 10      '項目
        DataGridView1.Columns(13).Width = 10      '項目
    End Sub

    ''' <summary>
    ''' Same scheme for this kind: column 6 is widened to 300 and columns 7 to 13 are nearly hidden.
    ''' </summary>
    Public Sub DgvwidthAdust_多角点成果簿()
        DataGridView1.Columns(6).HeaderText = "路線名"       '項目
        DataGridView1.Columns(7).HeaderText = "K2"       '項目
        '-------------------------全項目分
        DataGridView1.Columns(0).Visible = False    '項目
        DataGridView1.Columns(1).Width = 80         '項目
        DataGridView1.Columns(5).Width = 300         '文書ファイル名は幅を拡張
        DataGridView1.Columns(6).Width = 300        '項目
        DataGridView1.Columns(7).Width = 10        '項目
        DataGridView1.Columns(8).Width = 10        '項目
        DataGridView1.Columns(9).Width = 10      '項目

        DataGridView1.Columns(10).Width = 10      '項目
        DataGridView1.Columns(11).Width = 10      '項目
        DataGridView1.Columns(12).Width = 10      '項目
        DataGridView1.Columns(13).Width = 10      '項目
    End Sub


    ''' <summary>
    ''' First step of a delete: it only records the selection and checks files, and the actual
    ''' delete waits for the 実行 button.
    ''' </summary>
    Private Sub btn_delete_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_delete_m.MouseClick
        Dim Result As System.Windows.Forms.DialogResult

        OpeAction = "削除"

        ' Change and move are hidden so that one operation at a time is prepared; Clear_Field
        ' brings them back.
        btn_UPdate.Visible = False
        btn_UPdate_m.Visible = False
        btn_UPdate_e.Visible = False

        btn_move.Visible = False
        btn_move_m.Visible = False
        btn_move_e.Visible = False

        ErrMsg1.Text = ""

        '1行選択チェック
        If DataGridView1.SelectedRows.Count = 0 Then
            ErrMsg1.Text = "削除対象が選択されていません"    '削除対象の選択なし
            Exit Sub
        End If

        ' The selection is taken now and kept; later changes to the grid selection do not reach 実行
        ' unless this step runs again.
        Call Select_Datagridview(Selectedindexlist)

        Result = MessageBox.Show("　　============================　　" & vbCrLf &
                                 "　　/　　☆☆　登録文書の存在チェック　☆☆　　/" & vbCrLf &
                                 "　　============================　　" & vbCrLf & vbCrLf &
                                 "選択されている検索データは " & Selectedindexlist.Count.ToString & "件です。" & vbCrLf & vbCrLf &
                                 "「はい」を応答すると、登録文書が存在しているかチェックします" & vbCrLf &
                                 "ここでは、まだ削除処理は行なわれません。" & vbCrLf &
                                 "実際の削除処理は、この後に表示される「実行」ボタンで行なわれます。" & vbCrLf &
                                 "「いいえ」をクリックすると、削除処理をキャンセルします" & vbCrLf & vbCrLf &
                                 "登録文書の存在チェックを続行しますか？",
                                 "登録文書の存在チェック",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Exclamation,
                                 MessageBoxDefaultButton.Button2)   'ディフォルトは「いいえ」

        ' The default button is いいえ, so pressing Enter cancels.
        If Result = DialogResult.Yes Then '「はい」がクリックされたとき
            Call 文書の存在チェック()
        ElseIf Result = DialogResult.No Then '「いいえ」がクリックされたとき
            InfoMsg1.Text = "削除処理をキャンセルしました"
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Counts how many selected rows have their file under StorageRootPath, shows both counts and
    ''' opens the option panel labelled for OpeAction.
    ''' </summary>
    Sub 文書の存在チェック()
        Dim Exist As Integer
        Dim ExistCount As Integer
        Dim NothingCount As Integer

        For i As Integer = 0 To Selectedindexlist.Count - 1
            ' The row index stored as text is converted back to Integer here.
            Exist = Selectedindexlist(i)

            ' Column 14 holds the path relative to StorageRootPath, so the full path is the root
            ' plus a backslash plus that value.
            If IO.File.Exists(StorageRootPath & "\" & DataGridView1.Item(14, Exist).Value) Then      'tbl_regfilepath  ファイルが存在する
                ExistCount = ExistCount + 1
            Else
                NothingCount = NothingCount + 1
            End If
        Next
        ' Format "#,0" adds thousands separators, for example 1234 becomes 1,234.
        lb_ExistCount.Text = Format(ExistCount, "#,0")
        lb_NothingCount.Text = Format(NothingCount, "#,0")

        Grp_DocCount.Visible = True

        ' For delete, both options are offered: remove records and files, or only records whose
        ' file is missing.
        If OpeAction = "削除" Then
            rbt_Action1.Text = "検索データと文書の両方を削除"
            rbt_Action2.Text = "検登録先に文書が存在しない検索データのみ削除"
            rbt_Action2.Visible = True

            grp_OpeAction.Visible = True

            btn_delete.Visible = False
            btn_delete_m.Visible = True
            btn_delete_e.Visible = False

        End If


        ' For a change there is one option, so the second radio button is hidden.
        If OpeAction = "修正" Then
            rbt_Action1.Text = "文書の種類を変更"
            rbt_Action2.Text = ""
            rbt_Action2.Visible = False

            grp_OpeAction.Visible = True

            btn_UPdate.Visible = False
            btn_UPdate_m.Visible = True
            btn_UPdate_e.Visible = False
        End If

        InfoMsg2.Text = "上記の削除方法を選択して「実行」をクリックします"
    End Sub

    ''' <summary>
    ''' The ByRef parameter hides the field of the same name; callers pass the field, so the new
    ''' list replaces the form's Selectedindexlist.
    ''' </summary>
    Public Sub Select_Datagridview(ByRef Selectedindexlist)

        Selectedindexlist = New List(Of String)

        '選択されたインデックスを取得
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            ' Each row's grid index is stored, converted to text by the list type.
            Selectedindexlist.Add(row.Index)
        Next

    End Sub

    Private Sub btn_exec_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_exec_m.MouseClick
        ' Dispatches on what the first click stored; with OpeAction empty, 実行 does nothing.
        Select Case OpeAction
            Case "削除"
                Call exec_Delete()
            Case "修正"
                Call exec_Update()
            Case "移動"

        End Select

    End Sub

    Public Sub exec_Delete()

        InfoMsg2.Text = ""
        ErrMsg1.Text = ""

        ' Nothing runs until one of the delete options is chosen.
        If rbt_Action1.Checked = False AndAlso rbt_Action2.Checked = False Then

            ErrMsg1.Text = "削除の処理方法を選択してください"    '削除方法の選択なし
            Exit Sub
        End If

        If rbt_Action1.Checked = True Then
            Call delete_All()
        End If
        If rbt_Action2.Checked = True Then
            Call delete_DocNothing()
        End If

    End Sub

    Public Sub delete_All()
        Dim PathDoc As String
        Dim JoNum As Integer
        Dim ExistCount As Integer

        ProgressBar1.Minimum = 0
        ' The bar has one step per selected row.
        ProgressBar1.Maximum = Selectedindexlist.Count
        ProgressBar1.Value = 0

        Dim Result As System.Windows.Forms.DialogResult
        Result = MessageBox.Show("　　==============================　　" & vbCrLf &
                                  "　　/　　◆検索データと文書の両方を削除します◆　　/" & vbCrLf &
                                  "　　==============================　　" & vbCrLf & vbCrLf &
                                 "削除対象の検索データは " & Selectedindexlist.Count.ToString & "件です" & vbCrLf &
                                 "検索データと登録済文書の両方を削除します" & vbCrLf & vbCrLf &
                                "削除処理を実行しますか？",
                                 "削除の確認",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Exclamation,
                                 MessageBoxDefaultButton.Button2)   'ディフォルトは「いいえ」


        ' Yes falls through to the loop; No leaves without touching anything.
        If Result = DialogResult.Yes Then '「はい」がクリックされたとき

        ElseIf Result = DialogResult.No Then '「いいえ」がクリックされたとき
            InfoMsg2.Text = "削除処理をキャンセルしました"
            Exit Sub
        End If

        For i As Integer = 0 To Selectedindexlist.Count - 1
            JoNum = Selectedindexlist(i)
            ' The path is read from the grid before the record is deleted; the grid is not
            ' refreshed inside the loop, so each stored index still points at the same row.
            PathDoc = StorageRootPath & "\" & DataGridView1.Item(14, JoNum).Value
            ' Delete_DocRegRec shows and logs its own errors, sets Continuflag to "NG" and returns
            ' normally, so the loop runs over the whole selection and keeps the file of a row it could
            ' not delete.
            Call Delete_DocRegRec(Selectedindexlist(i))
            If Continuflag <> "NG" AndAlso IO.File.Exists(PathDoc) Then      'ファイルが存在する

                System.IO.File.Delete(PathDoc)
            End If
            ' DoEvents lets the bar repaint between rows.
            ProgressBar1.Value = i + 1
            Application.DoEvents()
        Next

        ' The re-search rebuilds the grid, which makes the stored row indexes stale; Clear_Field
        ' hides the panels, so a new selection and check are needed before the next 実行.
        Call Clear_Field()
        Call 検索ボタンクリック()
        ' Set after the re-search, which overwrites InfoMsg2 with its own messages.
        InfoMsg2.Text = "検索データと登録済文書の両方を削除しました"

    End Sub

    Public Sub delete_DocNothing()
        Dim PathDoc As String
        Dim JoNum As Integer

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = Selectedindexlist.Count
        ProgressBar1.Value = 0

        Dim Result As System.Windows.Forms.DialogResult
        ' The count shown is the missing-file count from the existence check, not the number of
        ' selected rows.
        Result = MessageBox.Show("　　==================================　　" & vbCrLf &
                                  "　　/　　◇文書が存在しない検索データのみを削除します◇　　/" & vbCrLf &
                                  "　　==================================　　" & vbCrLf & vbCrLf &
                                 "削除対象の検索データは " & lb_NothingCount.Text & "件です" & vbCrLf &
                                 "検索データのみ削除し文書は削除されません" & vbCrLf & vbCrLf &
                                "削除処理を実行しますか？",
                                 "削除の確認",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Exclamation,
                                 MessageBoxDefaultButton.Button2)   'ディフォルトは「いいえ」

        If Result = DialogResult.Yes Then '「はい」がクリックされたとき

        ElseIf Result = DialogResult.No Then '「いいえ」がクリックされたとき
            InfoMsg2.Text = "削除処理をキャンセルしました"
            Exit Sub
        End If

        For i As Integer = 0 To Selectedindexlist.Count - 1
            JoNum = Selectedindexlist(i)
            PathDoc = StorageRootPath & "\" & DataGridView1.Item(14, JoNum).Value
            ' File existence is checked again here, so a row whose file has reappeared since the
            ' check keeps its record.
            If IO.File.Exists(PathDoc) = False Then      'ファイルが存在しない
                ' Only the record is removed; no file is touched on this path.
                Call Delete_DocRegRec(Selectedindexlist(i))
                ProgressBar1.Value = i + 1
                Application.DoEvents()
            End If
        Next

        Call Clear_Field()
        Call 検索ボタンクリック()
        InfoMsg2.Text = "文書が存在しない検索データのみを削除しました"

    End Sub


    ''' <summary>
    ''' Row is Object and holds a row index as text; the grid lookups convert it to an index.
    ''' </summary>
    Public Sub Delete_DocRegRec(ByVal Row)

        Continuflag = ""

        'データベースにアクセス
        Try
            'usingによりDBへの接続が自動的に切断される
            Using cn = New SqlConnection
                cn.ConnectionString = ConectionStringText

                '接続オブジェクトを作成する
                Dim cmd = cn.CreateCommand    'オブジェクト作成

                cn.Open()

                ' A record is matched on timestamp, kind and relative path together; every record
                ' sharing those three values is deleted.
                cmd.CommandText = "DELETE FROM dbo.tbl_DocRegdb  " &
                                   "WHERE tbl_TimeStamp=@TimeStamp AND " &
                                   "tbl_DocKind=@DocKind AND " &
                                   "tbl_regfilepath=@regfilepath" '変更2020.07.06
                ' Convert.ToString turns a missing cell value into "", so the parameter never
                ' carries Nothing.
                cmd.Parameters.AddWithValue("@TimeStamp", Convert.ToString(DataGridView1.Item(0, Row).Value))
                cmd.Parameters.AddWithValue("@DocKind", Convert.ToString(DataGridView1.Item(1, Row).Value))
                cmd.Parameters.AddWithValue("@regfilepath", Convert.ToString(DataGridView1.Item(14, Row).Value))

                cmd.ExecuteNonQuery()  'SQLの実行 (DELETE)

            End Using


        Catch ex As Exception
            MsgBox(ex.Message)
            ' The flag is set before logging so delete_All can skip the file delete for this row.
            Continuflag = "NG"
            ErrAction = "Delete_DocRegRec"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace

            'エラーログにエラー内容を書き出し
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' First step of a kind change; like delete it stores the selection and runs the existence
    ''' check, and the change itself waits for 実行.
    ''' </summary>
    Private Sub btn_UPdate_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_UPdate_m.MouseClick
        Dim Result As System.Windows.Forms.DialogResult

        ' Makes 文書の存在チェック show the change option and makes 実行 call exec_Update.
        OpeAction = "修正"

        btn_delete.Visible = False
        btn_delete_m.Visible = False
        btn_delete_e.Visible = False

        btn_move.Visible = False
        btn_move_m.Visible = False
        btn_move_e.Visible = False

        InfoMsg2.Text = ""

        ErrMsg1.Text = ""

        '1行選択チェック
        If DataGridView1.SelectedRows.Count = 0 Then
            ErrMsg1.Text = "修正対象が選択されていません"    '修正対象の選択なし
            Exit Sub
        End If

        ' The stored rows are the ones changed at 実行, even if the grid selection changes in
        ' between.
        Call Select_Datagridview(Selectedindexlist)

        Result = MessageBox.Show("　　============================　　" & vbCrLf &
                                 "　　/　　☆☆　登録文書の存在チェック　☆☆　　/" & vbCrLf &
                                 "　　============================　　" & vbCrLf & vbCrLf &
                                 "選択されている検索データは " & Selectedindexlist.Count.ToString & "件です。" & vbCrLf & vbCrLf &
                                 "「はい」を応答すると、登録文書が存在しているかチェックします" & vbCrLf &
                                 "ここでは、まだ文書の種類の変更処理は行なわれません。" & vbCrLf &
                                 "実際の変更処理は、この後に表示される「実行」ボタンで行なわれます。" & vbCrLf &
                                 "「いいえ」をクリックすると、変更処理をキャンセルします" & vbCrLf & vbCrLf &
                                 "登録文書の存在チェックを続行しますか？",
                                 "登録文書の存在チェック",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Exclamation,
                                 MessageBoxDefaultButton.Button2)   'ディフォルトは「いいえ」

        If Result = DialogResult.Yes Then '「はい」がクリックされたとき
            Call 文書の存在チェック()
        ElseIf Result = DialogResult.No Then '「いいえ」がクリックされたとき
            InfoMsg1.Text = "変更処理をキャンセルしました"
            Exit Sub
        End If
    End Sub

    Public Sub exec_Update()

        InfoMsg2.Text = ""
        ErrMsg1.Text = ""

        ' The only change option is the first radio button, so it has to be checked.
        If rbt_Action1.Checked = False Then
            ErrMsg1.Text = "文書の種類を変更のチェックを入れてください"    '変更方法の選択なし
            Exit Sub
        End If

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = Selectedindexlist.Count
        ProgressBar1.Value = 0

        Dim Result As System.Windows.Forms.DialogResult
        Result = MessageBox.Show("　　=======================　　" & vbCrLf &
                                  "　　/　　◇文書の種類を変更します◇　　/" & vbCrLf &
                                  "　　=======================　　" & vbCrLf & vbCrLf &
                                "変更対象の検索データは " & lb_ExistCount.Text & "件です" _
                                & vbCrLf & vbCrLf &
                                "変更前の文書の種類：" & cbx_DocKind.Text & vbCrLf &
                                "変更後の文書の種類：" & cbx_ToDocKind.Text & vbCrLf & vbCrLf &
                                 "変更処理を実行しますか？",
                                 "変更の確認",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Exclamation,
                                 MessageBoxDefaultButton.Button2)   'ディフォルトは「いいえ」

        If Result = DialogResult.Yes Then '「はい」がクリックされたとき

        ElseIf Result = DialogResult.No Then '「いいえ」がクリックされたとき
            InfoMsg2.Text = "変更処理をキャンセルしました"
            Exit Sub
        End If

        ' Rows are updated one at a time with no wrapping transaction; on the first failure the
        ' loop stops and rows already updated keep the new kind.
        For i As Integer = 0 To Selectedindexlist.Count - 1
            Call Update_DocKind(Selectedindexlist(i))
            If Continuflag = "NG" Then
                ErrMsg1.Text = "文書の種類の変更でエラーが発生しました"
                Exit Sub
            End If
            ProgressBar1.Value = i + 1
            Application.DoEvents()
        Next

        ' No re-search follows, so the grid still shows the old kind until the next search.
        InfoMsg2.Text = "文書の変更処理が終了しました"

    End Sub


    ''' <summary>
    ''' Sets tbl_DocKind to the target kind for the record matching the row's timestamp, old kind
    ''' and relative path.
    ''' </summary>
    Public Sub Update_DocKind(ByVal Row)

        Continuflag = ""

        'データベースにアクセス
        Try
            'usingによりDBへの接続が自動的に切断される
            Using cn = New SqlConnection
                cn.ConnectionString = ConectionStringText

                '接続オブジェクトを作成する
                Dim cmd = cn.CreateCommand    'オブジェクト作成

                cn.Open()
                Dim CrtCommand As String = "UPDATE dbo.tbl_DocRegdb SET tbl_DocKind=@ToDocKind" &
                    " WHERE tbl_TimeStamp=@TimeStamp AND tbl_DocKind=@DocKind AND tbl_regfilepath=@regfilepath"      '変更2020.07.06
                cmd.CommandText = CrtCommand
                ' The new kind is read from cbx_ToDocKind when 実行 runs, not when the first click
                ' happened.
                cmd.Parameters.AddWithValue("@ToDocKind", cbx_ToDocKind.Text)
                cmd.Parameters.AddWithValue("@TimeStamp", Convert.ToString(DataGridView1.Item(0, Row).Value))
                cmd.Parameters.AddWithValue("@DocKind", Convert.ToString(DataGridView1.Item(1, Row).Value))
                cmd.Parameters.AddWithValue("@regfilepath", Convert.ToString(DataGridView1.Item(14, Row).Value))
                cmd.ExecuteNonQuery()  'SQLの実行 (UPDATE)

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrAction = "Update_DocKind"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace

            'エラーログにエラー内容を書き出し
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            ' "NG" makes exec_Update stop at this row.
            Continuflag = "NG"
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the target-kind list each time the source kind changes.
    ''' </summary>
    Private Sub cbx_DocKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.SelectedIndexChanged

        cbx_ToDocKind.Items.Clear()

        'リストから読み込み　変更前の文書の種類と同じでなければコンボにスタック
        Dim lineValue() As String '1行データを,ごとに分割したものを格納する配列

        'リストからComboBoxに出力する 
        Try
            For Each row In DocKindlist
                lineValue = row.Split(",")

                ' The current kind is left out, so a change always names a different kind from the
                ' list.
                If lineValue(0) <> cbx_DocKind.Text Then
                    cbx_ToDocKind.Items.Add(lineValue(0))
                End If
            Next
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

End Class
