' Lists the rows of tbl_UserAccount in a grid and lets an operator add, change or delete one login
' account, along with its nine permission flags. On load the form fills the grid through a table
' adapter, reads folder and SQL Server settings from two settings helpers, and builds the
' connection string that the insert, update and delete routines use. Clicking a grid row copies
' that row into the edit fields and swaps the visible buttons from add mode to update/delete mode;
' FieldClear swaps them back. Each write validates the input, turns the checkboxes into "0"/"1"
' characters, runs a parameterised SQL command, refills the grid and writes an operation log
' entry. The string field Continuflag carries "OK" or "NG" between these steps, so a failed step
' stops the ones after it.
Imports System.Data.SqlClient
Imports JalraLor
Imports StfSystemctl
Imports stfEditConectStr
Imports PutMasterlist
Imports stfPutOpelog
Imports StackMasterlist
Imports pswencr
Imports pswdecr

Public Class frm_IDManager
    Public syscommon As New getcommon   'インスタンスの生成
    Public ctlini As New GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public PutOpelog As New putopelog
    Public strencript As New stfstrencr.Strencr
    Public strDeEncript As New strdecr.Strdecr
    Public EditConectionString As New EditConectStr


    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Both Get_SystemCommon and Get_SystemCtl_ini read their settings from this one folder under
    ''' the per-user application data path.
    ''' </summary>
    Private SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' At load this field is passed to EditConectionString.ContctionStrings together with the SQL
    ''' Server host name. It is the only value the insert, update and delete routines assign to
    ''' SqlConnection.ConnectionString, so all three rely on load having reached that call.
    ''' </summary>
    Private ConectionStringText As String

    ''' <summary>
    ''' Status passed between steps. It is "OK" after Get_SystemCommon succeeds and "NG" after any
    ''' settings read or database write fails. Callers reset it to "" just before a write, so an
    ''' earlier NG does not block a later attempt.
    ''' </summary>
    Private Continuflag As String = ""

    Private System_Data_Folder As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    Private CtlMode As String
    Private SQLServerHostName As String
    Private RiyousyaKubunFile As String
    Private RiyousyaKubunlist As List(Of String)

    ''' <summary>
    ''' One character per permission column, always "0" or "1". Set_CheckBox refreshes them from the
    ''' checkboxes just before each insert or update, and Edit_log_OpeParam1 then reads the same
    ''' values, so the log matches what was written.
    ''' </summary>
    Dim TrnDocReg As Char = "0"c
    Dim TrnSearch As Char = "0"c
    Dim TrnDocOpen As Char = "0"c
    Dim TrnUpdate As Char = "0"c
    Dim TrnMove As Char = "0"c
    Dim TrnDelete As Char = "0"c
    Dim TrnBackup As Char = "0"c
    Dim TrnRestore As Char = "0"c
    Dim TrnManagement As Char = "0"c

    '操作ログ関連
    Dim log_OpeAction As String = ""
    ''' <summary>
    ''' These log fields are shared by the add, update and delete paths. log_OpeParam2 is never
    ''' reassigned in this class, so every PutOpelog call here passes its initial value.
    ''' </summary>
    Dim log_UserAccount As String = ""
    Dim log_UserName As String = ""
    Dim log_DocKind As String = ""
    Dim log_OpeParam1 As String = ""
    Dim log_OpeParam2 As String = ""


    ''' <summary>
    ''' Passwordencript holds the stored form of the password. Show_Detail fills it from grid column
    ''' 1, and the Encryption call before each insert or update overwrites it. PasswordDeEncript is
    ''' the field whose value Show_Detail puts into txb_Password1.
    ''' </summary>
    Private Passwordencript As String = ""
    Private PasswordDeEncript As String = ""

    ''' <summary>
    ''' The order matters. The grid is filled first, the fields are reset to add mode, and then the
    ''' settings are read. If either settings reader sets NG, the handler returns before the
    ''' connection string is built.
    ''' </summary>
    Private Sub frm_IDManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Tbl_UserAccountTableAdapter.Fill(Me.DocsearchsqldbDataSet.tbl_UserAccount)

        Me.DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing                  'ヘッダーのサイズ自動調整の禁止
        Me.DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing          'カラムヘッダーの高さ固定
        Me.DataGridView1.ColumnHeadersHeight = 24                                                                       'カラムヘッダーの高さ設定


        ' Called before the settings are read, so the fields and buttons are in add mode even when
        ' loading stops at NG.
        FieldClear()                    '入力項目のクリア
        Get_SystemCommon()
        Get_SystemCtl_ini()

        '動作設定情報の取得に失敗した時の処理
        If Continuflag = "NG" Then
            Exit Sub
        Else
            txb_Tourokubi.Text = Today.ToString("yyyy/MM/dd")

            ' Removes the default selection, so DelExecClic counts zero selected rows until the
            ' user clicks one.
            If Me.DataGridView1.Rows.Count > 1 Then
                Me.DataGridView1.ClearSelection()
            End If
            EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)

        End If

    End Sub
    ''' <summary>
    ''' Puts the form into add mode. Of the add buttons only btn_Add is visible, and update and
    ''' delete show only their _e variants, which have no Handles clause in this code. The _m
    ''' variants are the ones whose clicks run the commands.
    ''' </summary>
    Public Sub FieldClear()
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        '入力可能項目
        txb_loginID.Text = ""
        txb_UserName.Text = ""
        txb_Password1.Text = ""
        cbx_Privilege.Text = ""
        txb_Tourokubi.Text = Today.ToString("yyyy/MM/dd")
        txb_LastUpdate.Text = ""
        '権限

        chk_Reg.Checked = False
        chk_Search.Checked = False
        chk_DocOpen.Checked = False
        chk_Update.Checked = False
        chk_Move.Checked = False
        chk_Delete.Checked = False
        chk_Backup.Checked = False
        chk_Restore.Checked = False
        chk_Management.Checked = False

        ' The login ID is the key that the duplicate check, update and delete all go by, so it is
        ' editable only while adding. Show_Detail locks it.
        txb_loginID.ReadOnly = False                '入力可能
        txb_Tourokubi.ReadOnly = True               '読み取り専用
        txb_LastUpdate.ReadOnly = True              '読み取り専用

        btn_Add.Visible = True
        btn_Add_m.Visible = False
        btn_Add_e.Visible = False
        '
        btn_Update.Visible = False
        btn_Update_m.Visible = False
        btn_Update_e.Visible = True
        '
        btn_Delete.Visible = False
        btn_Delete_m.Visible = False
        btn_Delete_e.Visible = True

    End Sub
    ''' <summary>
    ''' This is the only place Continuflag becomes "OK". Any exception while reading the common
    ''' settings shows the message and the stack trace, and sets "NG".
    ''' </summary>
    Public Sub Get_SystemCommon()
        Try
            syscommon.Common(SysComPath)    'Systemcommon.iniの確認取得                        
            System_Data_Folder = syscommon.sysdata      'データ保存フォルダの取得
            System_Env_Folder = syscommon.sysenv
            System_Log_Folder = syscommon.syslog
            Continuflag = "OK"

        Catch ex As Exception
            MessageBox.Show("Systemcommonの取得処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf & vbCrLf _
                            & "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Get_SystemCommon", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try

    End Sub
    ''' <summary>
    ''' ctlini.SystemCtl runs outside the Try, so this catch covers only failures while copying
    ''' CtlMode and the host name.
    ''' </summary>
    Public Sub Get_SystemCtl_ini()
        ctlini.SystemCtl(SysComPath)
        Try
            CtlMode = ctlini.CtlMode
            SQLServerHostName = ctlini.SQLServerHostName
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf _
                        & "エラー内容：" & ex.Message & vbCrLf _
                        & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                        "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Only a left click closes the form. Dispose both closes it and releases its controls.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select e.Button
            Case Windows.Forms.MouseButtons.Left

                Me.Dispose()

        End Select
    End Sub
    ''' <summary>
    ''' Hover swap used by every command button. MouseMove on the plain button hides it and shows
    ''' its _m twin in the same place, and MouseLeave on the twin reverses this. Because clicks are
    ''' handled only on the _m buttons, a command runs only after this swap has happened.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        Me.btn_Rtn.Visible = False
        Me.btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        Me.btn_Rtn.Visible = True
        Me.btn_Rtn_m.Visible = False

    End Sub

    Private Sub btn_Clera_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Clera.MouseMove
        Me.btn_Clera.Visible = False
        Me.btn_Clera_m.Visible = True

    End Sub
    Private Sub btn_Clera_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clera_m.MouseLeave
        Me.btn_Clera.Visible = True
        Me.btn_Clera_m.Visible = False
    End Sub
    ''' <summary>
    ''' btn_Add is hidden once Show_Detail runs, so adding can only start from add mode. Likewise,
    ''' update and delete are reachable only after a row has been shown.
    ''' </summary>
    Private Sub btn_Add_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Add.MouseMove
        Me.btn_Add.Visible = False
        Me.btn_Add_m.Visible = True

    End Sub
    Private Sub btn_Add_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Add_m.MouseLeave
        Me.btn_Add.Visible = True
        Me.btn_Add_m.Visible = False
    End Sub

    Private Sub btn_Update_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Update.MouseMove
        Me.btn_Update.Visible = False
        Me.btn_Update_m.Visible = True

    End Sub
    Private Sub btn_Update_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Update_m.MouseLeave
        Me.btn_Update.Visible = True
        Me.btn_Update_m.Visible = False

    End Sub
    Private Sub btn_Delete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Delete.MouseMove
        Me.btn_Delete.Visible = False
        Me.btn_Delete_m.Visible = True

    End Sub
    Private Sub btn_Delete_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Delete_m.MouseLeave
        Me.btn_Delete.Visible = True
        Me.btn_Delete_m.Visible = False

    End Sub

    ''' <summary>
    ''' Clearing also returns the buttons to add mode, which hides update and delete again.
    ''' </summary>
    Private Sub btn_Clera_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Clera_m.MouseClick
        Select e.Button
            Case Windows.Forms.MouseButtons.Left
                FieldClear()


        End Select
    End Sub

    ''' <summary>
    ''' Reads the row from CurrentCell rather than from the event arguments. Any exception, such as
    ''' no current cell, is swallowed and leaves the fields as they were.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick

        If DataGridView1.RowCount > 0 Then

            Try
                Dim RowIndex As Integer = DataGridView1.CurrentCell.RowIndex

                Show_Detail(RowIndex)

            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Marks the current row as selected, which is what DelExecClic counts, and then loads it into
    ''' the fields.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.RowCount > 0 Then

            Try
                DataGridView1.CurrentRow.Selected = True             '選択する行を選択状態にする
                Dim RowIndex As Integer = DataGridView1.CurrentCell.RowIndex

                Show_Detail(RowIndex)

            Catch ex As Exception

            End Try

        End If

    End Sub
    ''' <summary>
    ''' Row is untyped and used as a grid row index. The grid column positions are fixed: 0 is the
    ''' login ID, 1 the stored password, 2 the user name, 3 the privilege, 4 the registration date,
    ''' 5 the last update, and 6 to 14 the nine flags in checkbox order. Reordering grid columns
    ''' shifts every read. A DBNull in column 4 or 5 makes CDate throw, which ends in the message
    ''' box with the fields partly filled.
    ''' </summary>
    Sub Show_Detail(Row)

        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        Try
            txb_loginID.Text = DataGridView1(0, Row).Value              'ログインID
            ' The stored value is kept in Passwordencript and passed to DeEncryption.
            ' PasswordDeEncript is then shown in the password box, so an update re-encrypts
            ' whatever that box holds.
            Passwordencript = DataGridView1(1, Row).Value
            strDeEncript.DeEncryption(Passwordencript, PasswordDeEncript)   'パスワードの復号

            txb_Password1.Text = PasswordDeEncript                     '仮パスワード
            txb_UserName.Text = DataGridView1(2, Row).Value          '利用者名
            cbx_Privilege.Text = DataGridView1(3, Row).Value         '利用者資格

            txb_Tourokubi.Text = DataGridView1(4, Row).Value         '登録日
            ' The raw cell text is replaced by the date reformatted as yyyy/MM/dd.
            ' Update_UserAccount later matches rows on this text, so the format must stay
            ' comparable with the stored value.
            Dim dtTourokubi As Date = CDate(DataGridView1(4, Row).Value)
            txb_Tourokubi.Text = dtTourokubi.ToString("yyyy/MM/dd")

            Dim dtLastUpdate As Date = CDate(DataGridView1(5, Row).Value)
            txb_LastUpdate.Text = dtLastUpdate.ToString("yyyy/MM/dd HH:mm:ss")

            txb_loginID.ReadOnly = True                 '更新時は読み取り専用
            txb_Tourokubi.ReadOnly = True               '読み取り専用
            txb_LastUpdate.ReadOnly = True              '読み取り専用

            ' All boxes are cleared first, so flags from the previously shown row do not remain.
            ' Only a value whose text is exactly "1" ticks a box. DBNull gives "" and leaves the
            ' box unchecked.
            chk_Reg.Checked = False
            chk_Search.Checked = False
            chk_DocOpen.Checked = False
            chk_Update.Checked = False
            chk_Move.Checked = False
            chk_Delete.Checked = False
            chk_Backup.Checked = False
            chk_Restore.Checked = False
            chk_Management.Checked = False

            If DataGridView1(6, Row).Value.ToString = "1" Then chk_Reg.Checked = True              '登録
            If DataGridView1(7, Row).Value.ToString = "1" Then chk_Search.Checked = True              '検索
            If DataGridView1(8, Row).Value.ToString = "1" Then chk_DocOpen.Checked = True              '閲覧
            If DataGridView1(9, Row).Value.ToString = "1" Then chk_Update.Checked = True              '修正
            If DataGridView1(10, Row).Value.ToString = "1" Then chk_Move.Checked = True              '移動
            If DataGridView1(11, Row).Value.ToString = "1" Then chk_Delete.Checked = True              '削除
            If DataGridView1(12, Row).Value.ToString = "1" Then chk_Backup.Checked = True              '退避
            If DataGridView1(13, Row).Value.ToString = "1" Then chk_Restore.Checked = True              '復元
            If DataGridView1(14, Row).Value.ToString = "1" Then chk_Management.Checked = True              '管理

            ' Switches to edit mode: add is greyed, and update and delete become clickable through
            ' their hover twins.
            btn_Add.Visible = False
            btn_Add_m.Visible = False
            btn_Add_e.Visible = True
            '
            btn_Update.Visible = True
            btn_Update_m.Visible = False
            btn_Update_e.Visible = False
            '
            btn_Delete.Visible = True
            btn_Delete_m.Visible = False
            btn_Delete_e.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btn_Add_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Add_m.MouseClick
        Select e.Button
            Case Windows.Forms.MouseButtons.Left

                AddExecClic()

        End Select
    End Sub
    ''' <summary>
    ''' The steps run in this order: stamp the dates, reject a login ID already present in the grid,
    ''' validate, insert, refill the grid, build the log text and write the log. The duplicate scan
    ''' looks only at rows loaded by the last Fill, not at the database. Each failing step returns
    ''' before the later ones, so nothing is logged unless the insert succeeded.
    ''' </summary>
    Public Sub AddExecClic()
        InfoMsg1.Text = ""
        Dim log_OpeActjp As String      '操作項目（日本語）
        Dim log_DocKindjp As String      '文書種類（日本語）


        Try
            ' The dates are stamped before the insert, so the values written, shown and logged are
            ' the same strings.
            txb_Tourokubi.Text = Today.ToString("yyyy/MM/dd")
            txb_LastUpdate.Text = Now.ToString("yyyy/MM/dd HH:mm:ss")

            For RowNum = 0 To DataGridView1.RowCount - 1
                If txb_loginID.Text = DataGridView1(0, RowNum).Value Then
                    ErrMsg1.Text = "既に同一のログインIDが登録済です"
                    Exit Sub
                End If
            Next

            Call Check_InputData()
            If ErrMsg1.Text <> "" Then Exit Sub

            ' Reset so that an NG left by an earlier operation does not stop this insert.
            Continuflag = ""
            Call Insert_UserAccount()
            If Continuflag = "NG" Then Exit Sub
            Call Update_Datagridview()
            ' Built after the refill from the text boxes, which still hold the entered values. The
            ' password is logged only as asterisks.
            Call Edit_log_OpeParam1(log_OpeParam1)      '操作ログ詳細情報１の編集
            log_OpeAction = "利用者情報登録"
            log_UserAccount = txb_loginID.Text
            log_OpeActjp = ""
            log_DocKindjp = ""

            ' log_OpeActjp and log_DocKindjp are both empty here and fill the third and fourth log
            ' arguments.
            Call PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_OpeActjp, log_DocKindjp, log_OpeParam1, log_OpeParam2)


            InfoMsg1.Text = "利用者情報を登録しました"

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Reports only the first rule that fails, by writing ErrMsg1. Callers treat any non-empty
    ''' ErrMsg1 as a rejection. The admin rule comes first, so "admin" with any privilege other than
    ''' システム管理者 is refused before the empty-field checks. Example: 利用者（制限） with 閲覧 ticked but 検索
    ''' unticked stops with 検索にチェックがありません.
    ''' </summary>
    Public Sub Check_InputData()
        ErrMsg1.Text = ""

        If txb_loginID.Text = "admin" Then
            If cbx_Privilege.Text <> "システム管理者" Then
                ErrMsg1.Text = "ログインID admin は、利用者資格を変更できません"
                Exit Sub
            End If

        End If
        If txb_loginID.Text = "" Then
            ErrMsg1.Text = "ログインIDが入力されていません"
            Exit Sub
        End If

        If txb_Password1.Text = "" Then
            ErrMsg1.Text = "パスワードが入力されていません"
            Exit Sub
        End If

        If txb_UserName.Text = "" Then
            ErrMsg1.Text = "利用者名が入力されていません"
            Exit Sub
        End If

        If cbx_Privilege.Text = "" Then
            ErrMsg1.Text = "利用者資格が入力されていません"
            Exit Sub
        End If

        If txb_Tourokubi.ToString = "" Then
            ErrMsg1.Text = "登録日が入力されていません"
            Exit Sub
        End If

        ' Permission dependencies: viewing requires searching, and restoring requires managing.
        ' Every preset set by the privilege combo already meets both rules.
        If chk_DocOpen.Checked = True Then
            If chk_Search.Checked = False Then
                ErrMsg1.Text = "検索にチェックがありません"
                Exit Sub
            End If
        End If

        If chk_Restore.Checked = True Then
            If chk_Management.Checked = False Then
                ErrMsg1.Text = "復元にチェックがある場合、管理にもチェックが必要です"
                Exit Sub
            End If
        End If

        ' Final check. Text typed into the combo passes only if it equals one of the four list
        ' entries exactly.
        Select Case cbx_Privilege.Text
            Case "利用者（一般）", "利用者（管理）", "利用者（制限）", "システム管理者"

            Case Else
                ErrMsg1.Text = "利用者資格が正しくありません"

        End Select


    End Sub

    ''' <summary>
    ''' Picking a privilege overwrites all nine checkboxes with that privilege's preset. The user
    ''' can still change individual boxes afterwards, and the result is checked again at save time.
    ''' </summary>
    Private Sub cbx_Privilege_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Privilege.SelectedIndexChanged
        ErrMsg1.Text = ""

        Select Case cbx_Privilege.Text

            Case "利用者（一般）"
                Call Set_Ippan()


            Case "利用者（管理）"
                Call set_Kanri()


            Case "利用者（制限）"
                Call Set_Seigen()


            Case "システム管理者"
                Call Set_Syskanri()

            Case Else
                ErrMsg1.Text = "利用者資格はリストから選択してください"

        End Select
    End Sub
    ''' <summary>
    ''' 一般 preset: register, search, view, change and move are on; delete, backup, restore and
    ''' manage are off.
    ''' </summary>
    Public Sub Set_Ippan()

        '登録
        chk_Reg.Checked = True
        '検索
        chk_Search.Checked = True
        '閲覧
        chk_DocOpen.Checked = True
        '変更
        chk_Update.Checked = True
        '移動
        chk_Move.Checked = True
        '削除
        chk_Delete.Checked = False
        '退避
        chk_Backup.Checked = False
        '復元
        chk_Restore.Checked = False
        '管理
        chk_Management.Checked = False

    End Sub
    ''' <summary>
    ''' 管理 preset: like 一般, with delete and manage added; backup and restore stay off.
    ''' </summary>
    Public Sub set_Kanri()

        '登録
        chk_Reg.Checked = True
        '検索
        chk_Search.Checked = True
        '閲覧
        chk_DocOpen.Checked = True
        '変更
        chk_Update.Checked = True
        '移動
        chk_Move.Checked = True
        '削除
        chk_Delete.Checked = True
        '退避
        chk_Backup.Checked = False
        '復元
        chk_Restore.Checked = False
        '管理
        chk_Management.Checked = True

    End Sub
    ''' <summary>
    ''' 制限 preset: only search and view are on.
    ''' </summary>
    Public Sub Set_Seigen()
        '登録
        chk_Reg.Checked = False
        '検索
        chk_Search.Checked = True
        '閲覧
        chk_DocOpen.Checked = True
        '変更
        chk_Update.Checked = False
        '移動
        chk_Move.Checked = False
        '削除
        chk_Delete.Checked = False
        '退避
        chk_Backup.Checked = False
        '復元
        chk_Restore.Checked = False
        '管理
        chk_Management.Checked = False

    End Sub
    ''' <summary>
    ''' システム管理者 preset: all nine permissions are on.
    ''' </summary>
    Public Sub Set_Syskanri()

        '登録
        chk_Reg.Checked = True
        '検索
        chk_Search.Checked = True
        '閲覧
        chk_DocOpen.Checked = True
        '変更
        chk_Update.Checked = True
        '移動
        chk_Move.Checked = True
        '削除
        chk_Delete.Checked = True
        '退避
        chk_Backup.Checked = True
        '復元
        chk_Restore.Checked = True
        '管理
        chk_Management.Checked = True

    End Sub

    ''' <summary>
    ''' Copies the checkboxes into the Trn fields, encrypts the password into Passwordencript, and
    ''' inserts one row with every value passed as a parameter. On any error it shows a message and
    ''' sets NG, so AddExecClic skips the refill and the log. The Using block disposes the
    ''' connection on both paths.
    ''' </summary>
    Public Sub Insert_UserAccount()
        Try
            Call Set_CheckBox()

            Using cn As New SqlClient.SqlConnection
                cn.ConnectionString = Me.ConectionStringText

                Dim cmd As SqlCommand = cn.CreateCommand       'Commandオブジェクトの生成 
                cn.Open()

                strencript.Encryption(txb_Password1.Text, Passwordencript)   'パスワードの暗号化

                Dim sqlcode As String = "INSERT INTO dbo.tbl_UserAccount(UserID,Password,利用者名,利用者資格,登録日,最終更新日時,登録,検索," & _
                                                       "閲覧,修正,移動,削除,退避,復元,管理)  VALUES(" & _
                                                       "@UserID,@Password,@UserName,@Privilege,@Tourokubi,@LastUpdate," & _
                                                       "@DocReg,@Search,@DocOpen,@Update,@Move,@Delete,@Backup,@Restore,@Management)"

                cmd.CommandText = sqlcode
                cmd.Parameters.AddWithValue("@UserID", txb_loginID.Text)
                ' If Encryption leaves the field Nothing, an empty string is sent instead of a
                ' null value.
                cmd.Parameters.AddWithValue("@Password", If(Passwordencript, ""))
                cmd.Parameters.AddWithValue("@UserName", txb_UserName.Text)
                cmd.Parameters.AddWithValue("@Privilege", cbx_Privilege.Text)
                ' The dates go to the server as text in yyyy/MM/dd and yyyy/MM/dd HH:mm:ss form,
                ' and the conversion to the column type happens on the server side.
                cmd.Parameters.AddWithValue("@Tourokubi", txb_Tourokubi.Text)
                cmd.Parameters.AddWithValue("@LastUpdate", txb_LastUpdate.Text)
                ' CStr turns each flag character into a one-character string, "0" or "1".
                cmd.Parameters.AddWithValue("@DocReg", CStr(TrnDocReg))
                cmd.Parameters.AddWithValue("@Search", CStr(TrnSearch))
                cmd.Parameters.AddWithValue("@DocOpen", CStr(TrnDocOpen))
                cmd.Parameters.AddWithValue("@Update", CStr(TrnUpdate))
                cmd.Parameters.AddWithValue("@Move", CStr(TrnMove))
                cmd.Parameters.AddWithValue("@Delete", CStr(TrnDelete))
                cmd.Parameters.AddWithValue("@Backup", CStr(TrnBackup))
                cmd.Parameters.AddWithValue("@Restore", CStr(TrnRestore))
                cmd.Parameters.AddWithValue("@Management", CStr(TrnManagement))
                cmd.ExecuteNonQuery()

            End Using
        Catch ex As Exception
            MessageBox.Show("tbl_UserAccount " & "への追加でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "AddException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"

        End Try
    End Sub
    ''' <summary>
    ''' Builds the log detail as one string of the field values, each followed by "',", with "')" at
    ''' the end instead. The password is always written as eight asterisks. Example: ID user1, name
    ''' A, privilege システム管理者 with all flags on gives
    ''' user1',********',A',システム管理者',&lt;date&gt;',&lt;timestamp&gt;',1',1',1',1',1',1',1',1',1').
    ''' </summary>
    Public Sub Edit_log_OpeParam1(ByRef log_OpeParam1)
        strencript.Encryption(txb_Password1.Text, Passwordencript)   'パスワードの暗号化
        log_OpeParam1 = txb_loginID.Text & "'," & _
                 "********" & "'," & _
                 txb_UserName.Text & "'," & _
                 cbx_Privilege.Text & "'," & _
                 txb_Tourokubi.Text & "'," & _
                 txb_LastUpdate.Text & "'," & _
                 TrnDocReg & "'," & _
                 TrnSearch & "'," & _
                 TrnDocOpen & "'," & _
                 TrnUpdate & "'," & _
                 TrnMove & "'," & _
                 TrnDelete & "'," & _
                 TrnBackup & "'," & _
                 TrnRestore & "'," & _
                 TrnManagement & "')"

    End Sub
    ''' <summary>
    ''' Everything is reset to "0" first, so a box left unchecked cannot keep a "1" from an earlier
    ''' call.
    ''' </summary>
    Public Sub Set_CheckBox()
        '変数の初期化
        TrnDocReg = "0"
        TrnSearch = "0"
        TrnDocOpen = "0"
        TrnUpdate = "0"
        TrnMove = "0"
        TrnDelete = "0"
        TrnBackup = "0"
        TrnRestore = "0"
        TrnManagement = "0"

        '登録
        If chk_Reg.Checked = True Then TrnDocReg = "1"
        '検索
        If chk_Search.Checked = True Then TrnSearch = "1"
        '閲覧
        If chk_DocOpen.Checked = True Then TrnDocOpen = "1"
        '変更
        If chk_Update.Checked = True Then TrnUpdate = "1"
        '移動
        If chk_Move.Checked = True Then TrnMove = "1"
        '削除
        If chk_Delete.Checked = True Then TrnDelete = "1"
        '退避
        If chk_Backup.Checked = True Then TrnBackup = "1"
        '復元
        If chk_Restore.Checked = True Then TrnRestore = "1"
        '管理
        If chk_Management.Checked = True Then TrnManagement = "1"

    End Sub
    Public Sub zzPut_Opelog(log_OpeAction, log_OpeParam1, bylog_OpeParam2)
        log_UserAccount = txb_loginID.Text
        log_OpeParam1 = log_OpeParam1
        PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_UserName, log_DocKind, log_OpeParam1, log_OpeParam2)

    End Sub

    Private Sub btn_Update_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Update_m.MouseClick
        Select e.Button
            Case Windows.Forms.MouseButtons.Left
                UpdateExecClic()


        End Select
    End Sub
    ''' <summary>
    ''' Same pipeline as AddExecClic without the duplicate scan: validate, update, refill, log. Any
    ''' NG or validation error returns before the log is written.
    ''' </summary>
    Public Sub UpdateExecClic()
        Dim log_OpeActjp As String      '操作項目（日本語）
        Dim log_DocKindjp As String      '文書種類（日本語）

        Try
            InfoMsg1.Text = ""
            ErrMsg1.Text = ""

            Call Check_InputData()
            If ErrMsg1.Text <> "" Then Exit Sub

            Continuflag = ""
            Call Update_UserAccount()
            If Continuflag = "NG" Then Exit Sub
            Call Update_Datagridview()

            Call Edit_log_OpeParam1(log_OpeParam1)      '操作ログ詳細情報１の編集
            log_OpeAction = "利用者情報変更"
            log_UserAccount = txb_loginID.Text
            log_OpeActjp = ""
            log_DocKindjp = ""

            Call PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_OpeActjp, log_DocKindjp, log_OpeParam1, log_OpeParam2)

            ' After a successful update, update and delete are greyed again, so the user must
            ' click a row again before making another change.
            btn_Update.Visible = False
            btn_Update_m.Visible = False
            btn_Update_e.Visible = True
            btn_Delete.Visible = False
            btn_Delete_m.Visible = False
            btn_Delete_e.Visible = True

            InfoMsg1.Text = "利用者情報を変更しました"

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Errors are shown here and not rethrown. They mark Continuflag as NG, so UpdateExecClic
    ''' skips the grid refresh and the log.
    ''' </summary>
    Public Sub Update_UserAccount()
        Try
            Call Set_CheckBox()

            ' If no grid row is current, this line throws, and the catch sets NG before any SQL
            ' runs.
            Dim rowIndex As Integer = Me.DataGridView1.CurrentRow.Index


            Using cn As New SqlClient.SqlConnection
                cn.ConnectionString = Me.ConectionStringText

                Dim cmd As SqlCommand = cn.CreateCommand       'Commandオブジェクトの生成 
                cn.Open()

                strencript.Encryption(txb_Password1.Text, Passwordencript)   'パスワードの暗号化


                ' The last-update time is stamped here, inside the update, so the logged value
                ' equals the written value.
                txb_LastUpdate.Text = Now.ToString("yyyy/MM/dd HH:mm:ss")
                ' A row changes only when both the login ID and the registration-date text match
                ' the stored values. Because the ID box is read-only in edit mode, assigning
                ' UserID leaves it unchanged.
                Dim sqlcode As String = "UPDATE dbo.tbl_UserAccount SET UserID=@UserID" & _
                                       ",Password=@Password" & _
                                       ",利用者名=@UserName" & _
                                       ",利用者資格=@Privilege" & _
                                       ",登録日=@Tourokubi" & _
                                       ",最終更新日時=@LastUpdate" & _
                                       ",登録=@DocReg" & _
                                       ",検索=@Search" & _
                                       ",閲覧=@DocOpen" & _
                                       ",修正=@Update" & _
                                       ",移動=@Move" & _
                                       ",削除=@Delete" & _
                                       ",退避=@Backup" & _
                                       ",復元=@Restore" & _
                                       ",管理=@Management" & _
                                       " WHERE UserID=@UserID" & _
                                       " AND 登録日=@Tourokubi"

                cmd.CommandText = sqlcode
                cmd.Parameters.AddWithValue("@UserID", txb_loginID.Text)
                cmd.Parameters.AddWithValue("@Password", If(Passwordencript, ""))
                cmd.Parameters.AddWithValue("@UserName", txb_UserName.Text)
                cmd.Parameters.AddWithValue("@Privilege", cbx_Privilege.Text)
                cmd.Parameters.AddWithValue("@Tourokubi", txb_Tourokubi.Text)
                cmd.Parameters.AddWithValue("@LastUpdate", txb_LastUpdate.Text)
                cmd.Parameters.AddWithValue("@DocReg", CStr(TrnDocReg))
                cmd.Parameters.AddWithValue("@Search", CStr(TrnSearch))
                cmd.Parameters.AddWithValue("@DocOpen", CStr(TrnDocOpen))
                cmd.Parameters.AddWithValue("@Update", CStr(TrnUpdate))
                cmd.Parameters.AddWithValue("@Move", CStr(TrnMove))
                cmd.Parameters.AddWithValue("@Delete", CStr(TrnDelete))
                cmd.Parameters.AddWithValue("@Backup", CStr(TrnBackup))
                cmd.Parameters.AddWithValue("@Restore", CStr(TrnRestore))
                cmd.Parameters.AddWithValue("@Management", CStr(TrnManagement))

                ' Zero affected rows counts as a failure, so UpdateExecClic skips the refill and
                ' the log.
                If cmd.ExecuteNonQuery() = 0 Then
                    ErrMsg1.Text = txb_loginID.Text & "の更新対象が見つかりません"
                    Continuflag = "NG"
                End If

            End Using
        Catch ex As Exception
            MessageBox.Show(txb_loginID.Text & "の更新でエラーが発生しました" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "UPDATE Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"


        End Try
    End Sub

    Private Sub btn_Delete_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Delete_m.MouseClick
        Select e.Button
            Case Windows.Forms.MouseButtons.Left
                DelExecClic()

        End Select
    End Sub
    ''' <summary>
    ''' Requires exactly one selected grid row, refuses to delete admin, and asks for confirmation.
    ''' The row is deleted by the login ID text in the field, which matches the selected row when
    ''' that row was loaded through Show_Detail.
    ''' </summary>
    Public Sub DelExecClic()
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        Dim selRowCont As Integer = Me.DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)   'データグリッドビューの選択行件数を取り出し

        If selRowCont = 0 Then
            ErrMsg1.Text = "削除するデータ行を一覧表から選択してください"
            Exit Sub
        End If
        If selRowCont > 1 Then
            ErrMsg1.Text = "削除するデータ行は、１行のみ選択してください"
            Exit Sub
        End If

        If txb_loginID.Text = "admin" Then
            ErrMsg1.Text = "ログインID adminは、削除できません"
            Exit Sub
        End If

        ' The detail text is built here and again after the delete. Only the second result is
        ' passed to PutOpelog.
        Call Edit_log_OpeParam1(log_OpeParam1)                      '操作ログ詳細情報１の編集

        ' Button2 makes No the default, so pressing Enter cancels the delete.
        Dim dlgrtn As DialogResult = MessageBox.Show("選択された行 " & selRowCont.ToString & "件を削除します" & ControlChars.CrLf _
                                    & "削除すると、このログインIDでシステムにログインできなくなります。" & ControlChars.CrLf _
                                    & "選択されているデータを削除してもよろしいですか？",
                        "削除の確認", MessageBoxButtons.YesNo,
                        MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        Select Case dlgrtn

            Case Windows.Forms.DialogResult.Yes
                Dim log_OpeActjp As String      '操作項目（日本語）
                Dim log_DocKindjp As String      '文書種類（日本語）

                Continuflag = ""
                Call Delete_UserAccount()
                If Continuflag = "NG" Then
                    Exit Sub
                Else
                    Call Update_Datagridview()
                    Call Edit_log_OpeParam1(log_OpeParam1)      '操作ログ詳細情報１の編集
                    log_OpeAction = "利用者情報削除"
                    log_UserAccount = txb_loginID.Text
                    log_OpeActjp = ""
                    log_DocKindjp = ""

                    Call PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_OpeActjp, log_DocKindjp, log_OpeParam1, log_OpeParam2)

                    btn_Update.Visible = False
                    btn_Update_m.Visible = False
                    btn_Update_e.Visible = True
                    btn_Delete.Visible = False
                    btn_Delete_m.Visible = False
                    btn_Delete_e.Visible = True

                    ' The fields are not cleared after the delete, so the message can still name
                    ' the deleted ID.
                    InfoMsg1.Text = txb_loginID.Text & " の利用者情報を削除しました"

                End If
            Case Windows.Forms.DialogResult.No
                InfoMsg1.Text = "削除処理をキャンセルしました"
                Exit Sub

        End Select

    End Sub
    ''' <summary>
    ''' Deletes every row with this UserID. The affected-row count is not checked, so deleting an ID
    ''' that is already gone still counts as success and is logged.
    ''' </summary>
    Public Sub Delete_UserAccount()
        Try
            Using cn As New SqlClient.SqlConnection
                cn.ConnectionString = Me.ConectionStringText

                Dim cmd As SqlCommand = cn.CreateCommand       'Commandオブジェクトの生成 
                cn.Open()

                cmd.CommandText = "DELETE FROM dbo.tbl_UserAccount WHERE UserID = @UserID"
                cmd.Parameters.AddWithValue("@UserID", txb_loginID.Text)
                cmd.ExecuteNonQuery()

            End Using
        Catch ex As Exception
            MessageBox.Show(txb_loginID.Text & "の削除でエラーが発生しました" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "名寄台帳削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads tbl_UserAccount into the dataset bound to the grid, so the grid and AddExecClic's
    ''' duplicate scan both reflect the last write.
    ''' </summary>
    Public Sub Update_Datagridview()
        Me.Tbl_UserAccountTableAdapter.Fill(Me.DocsearchsqldbDataSet.tbl_UserAccount)

    End Sub


End Class
