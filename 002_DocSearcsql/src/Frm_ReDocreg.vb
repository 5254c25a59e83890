Imports System.IO
Imports System.Windows.Forms
Imports JalraLor
Imports StfSystemctl
Imports StackMasterlist
Imports PutMasterlist
Imports stfPutOpelog
Imports getcurrentloginID
Imports stfPutErrlog
Imports stfEditConectStr

Imports System.Data.SqlClient
Imports System.IO.Path
Imports stfgetKeyitem
Imports stfkinsokustr
Imports stfEditFname
Imports stfputfilelist

Public Class Frm_ReDocreg
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public PutOpelog As New stfPutOpelog.putopelog
    Public GetCurrentID As New getcurrentloginID.GetcurrentloginID
    Public PutErrlog As New stfPutErrlog.PutErrlog
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Folder under the user's roaming application data; the settings readers and the login ID
    ''' reader are all given this path.
    ''' </summary>
    Private SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    Dim ConectionStringText As String
    ''' <summary>
    ''' Step result flag: "OK" or "NG" is set by the step methods, and callers test only for "NG" to
    ''' stop the current flow.
    ''' </summary>
    Dim Continuflag As String = ""
    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim CtlMode As String
    Dim SQLServerHostName As String
    Dim StorageRootPath As String
    Dim ScanFolderPath As String
    Dim PdfeditPath As String
    Dim TargetTable As String
    Dim KeyCodeName As String

    ''' <summary>
    ''' DeleteFilePath is set in Stack_DeleteRec. AllDeletelist is the in-memory copy of the TSV
    ''' lines; Delete_Others_AllDeletelist edits it and PutDBlist writes it back to DeleteFilePath.
    ''' </summary>
    Dim DeleteFilePath As String
    Dim AllDeletelist As List(Of String)


    Dim TranTimeStamp As String = ""
    Dim Tran担当者 As String = ""
    Dim Tran証券番号 As String = ""
    Dim Tran明細番号 As String = ""
    Dim Tran計上コード As String = ""
    Dim Tran契約者氏名 As String = ""
    Dim Tran始期日 As String = ""
    Dim Tran満了日 As String = ""
    Dim Tran異動日 As String = ""
    Dim Tran異動理由 As String = ""
    Dim Tran登録番号 As String = ""
    Dim Tran予備１ As String = ""

    Dim TranRegPath As String = ""

    ''' <summary>
    ''' Holds the one record being re-inserted; Edit_OthersDelrec fills it from the grid and
    ''' DB_OthersAppend reads it, so the second must run after the first for the same row.
    ''' </summary>
    Dim OthersTimeStamp As String = ""
    Dim OthersDocKind As String = ""
    Dim Others登録者 As String = ""
    Dim Othersアクセス権 As String = ""
    Dim Others保存期限 As String = ""
    Dim OthersKeyItem1 As String = ""
    Dim OthersKeyItem2 As String = ""
    Dim OthersKeyItem3 As String = ""
    Dim OthersKeyItem4 As String = ""
    Dim OthersKeyItem5 As String = ""
    Dim OthersKeyItem6 As String = ""
    Dim OthersKeyItem7 As String = ""
    Dim OthersKeyItem8 As String = ""
    Dim Othersregfilepath As String = ""

    ''' <summary>
    ''' Set by Move_ReDocRegFile and used by ExecOthrsGo to undo the move when the insert fails; an
    ''' empty BackupDocPath means no existing file was overwritten.
    ''' </summary>
    Dim FromDocPath As String
    Dim ToDocPath As String
    Dim BackupDocPath As String = ""

    ''' <summary>
    ''' Operation-log values; log_UserAccount is passed to the login ID reader once on load and
    ''' reused for every restore entry.
    ''' </summary>
    Dim log_OpeAction As String = ""
    Dim log_UserAccount As String = ""
    Dim log_文書の種類 As String = ""
    Dim log_文書名 As String = ""
    Dim log_OpeParam1 As String = ""
    Dim log_OpeParam2 As String = ""
    Dim ErrAction As String
    Dim ErrParam1 As String
    Dim ErrParam2 As String


    ''' <summary>
    ''' The order here matters: Get_SystemCommon sets the log folder that Stack_DeleteRec and the
    ''' error log need, and Get_SystemCtl_ini sets the storage root and SQL host used by the restore
    ''' and purge paths.
    ''' </summary>
    Private Sub frm_ReDocreg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            DataGridView1.ColumnHeadersHeight = 24

            ErrMsg1.Text = ""
            Infomsg1.Text = ""


            Get_SystemCommon()
            If Continuflag = "NG" Then
                Exit Sub
            End If

            ' The control settings are read only after the common settings, because a failure here
            ' is written to System_Log_Folder.
            Get_SystemCtl_ini()
            If Continuflag = "NG" Then
                Exit Sub
            End If

            Me.GetCurrentID.GetCurrentID(SysComPath, log_UserAccount)
            DataGridView1.ClearSelection()

            ' Headers are set before rows are added, and both use the same fixed column positions
            ' 0 to 13.
            Set_DatagridHeder()
            Show_DeleteRec()
            ' ConectionStringText, passed here, is the string DB_OthersAppend connects with; it is
            ' built after the grid is shown, so listing works even before any database access.
            Me.EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the return buttons 110 px from the right edge and the grid 80 px narrower and 156 px
    ''' shorter than the form.
    ''' </summary>
    Private Sub Frm_ReDocreg_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Dim dispherght As Integer = Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        Dim dispwidth As Integer = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim w_left As Integer = Me.Width
        Dim w_higth = Me.Height

        btn_Rtn.Location = New Point(w_left - 110, 12)
        btn_Rtn_m.Location = New Point(w_left - 110, 12)

        DataGridView1.Size = New Size(w_left - 80, w_higth - 156)
        ' The path column takes the width left after 800 px, never less than its MinimumWidth; a
        ' 1400 px form gives 600 px, and a 900 px form gives the minimum width if that is above
        ' 100.
        DataGridView1.Columns(13).Width = Math.Max(w_left - 800, DataGridView1.Columns(13).MinimumWidth)
    End Sub

    ''' <summary>
    ''' Calls Common with the settings folder, then copies the data, environment and log folder
    ''' values from its properties.
    ''' </summary>
    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        Continuflag = "OK"
    End Sub

    ''' <summary>
    ''' The SystemCtl call sits outside the Try, so an exception there reaches Load's handler; only
    ''' errors while reading the four properties are shown, logged and turned into "NG".
    ''' </summary>
    Public Sub Get_SystemCtl_ini()
        ctlini.SystemCtl(SysComPath)
        Try
            CtlMode = ctlini.CtlMode
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
            ScanFolderPath = ctlini.ScanFolderPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの取得処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                "Get_SystemCtl.ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "SystemCtl.ini"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"
        End Try
    End Sub
    ''' <summary>
    ''' Column 4 stays hidden but still carries the retention value that is re-inserted on restore.
    ''' Columns 7 to 12 are only 14 px wide, and the last column is resized again in SizeChanged.
    ''' </summary>
    Public Sub Set_DatagridHeder()
        DataGridView1.Columns(0).HeaderText = "削除日時"
        DataGridView1.Columns(1).HeaderText = "登録日時"
        DataGridView1.Columns(2).HeaderText = "文書の種類"
        DataGridView1.Columns(3).HeaderText = "登録者"
        DataGridView1.Columns(4).HeaderText = "保存期限"
        DataGridView1.Columns(5).HeaderText = "項目１"
        DataGridView1.Columns(6).HeaderText = "項目２"
        DataGridView1.Columns(7).HeaderText = "3"
        DataGridView1.Columns(8).HeaderText = "4"
        DataGridView1.Columns(9).HeaderText = "5"
        DataGridView1.Columns(10).HeaderText = "6"
        DataGridView1.Columns(11).HeaderText = "7"
        DataGridView1.Columns(12).HeaderText = "8"
        DataGridView1.Columns(13).HeaderText = "登録ファイルパス"

        DataGridView1.Columns(4).Visible = False  '保存期限は隠す

        DataGridView1.Columns(5).Width = 80
        DataGridView1.Columns(6).Width = 80
        DataGridView1.Columns(7).Width = 14
        DataGridView1.Columns(8).Width = 14
        DataGridView1.Columns(9).Width = 14
        DataGridView1.Columns(10).Width = 14
        DataGridView1.Columns(11).Width = 14
        DataGridView1.Columns(12).Width = 14
        DataGridView1.Columns(13).Width = 600

    End Sub
    ''' <summary>
    ''' Maps each TSV line to a grid row. Fields 0 to 3 go to columns 0 to 3, field 5 to column 4,
    ''' and fields 7 to 15 to columns 5 to 13, so each line needs at least 16 tab-separated fields.
    ''' </summary>
    Public Sub Show_DeleteRec()
        Stack_DeleteRec()
        DataGridView1.Rows.Clear()
        ' Stack_DeleteRec has already set the empty message, so this exit only skips the loop and
        ' the count text.
        If AllDeletelist.Count = 0 Then
            InfoReDocReg.Text = "削除されたデータはありません"
            Exit Sub
        End If

        ' Fields 4 (アクセス権) and 6 (文書名) of each TSV line are not shown.
        Dim MemberArray(20) As String
        Dim MemberList() As String
        For r As Integer = 0 To AllDeletelist.Count - 1
            MemberList = AllDeletelist.Item(r).Split(vbTab)
            MemberArray(0) = MemberList(0)  '削除日時
            MemberArray(1) = MemberList(1)  '登録日時
            MemberArray(2) = MemberList(2)  '文書の種類
            MemberArray(3) = MemberList(3)  '登録者
            MemberArray(4) = MemberList(5)  '保存期限（隠し列）
            MemberArray(5) = MemberList(7)  '項目１
            MemberArray(6) = MemberList(8)  '項目２
            MemberArray(7) = MemberList(9)  '項目3
            MemberArray(8) = MemberList(10)  '項目4
            MemberArray(9) = MemberList(11)  '項目5
            MemberArray(10) = MemberList(12)  '項目6
            MemberArray(11) = MemberList(13)  '項目7
            MemberArray(12) = MemberList(14)  '項目8
            MemberArray(13) = MemberList(15)  '登録ファイルパス
            DataGridView1.Rows.Add(MemberArray)
        Next
        ' The count is taken from the grid after all rows are added, so it equals the number of
        ' TSV lines read.
        InfoReDocReg.Text = "削除されたデータが " & DataGridView1.Rows.Count & " 件"
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Reloads AllDeletelist from the TSV. The list is recreated empty before the file check, so a
    ''' missing file leaves an empty list rather than Nothing, and Show_DeleteRec's Count test can
    ''' rely on that.
    ''' </summary>
    Public Sub Stack_DeleteRec()
        DataGridView1.Rows.Clear()
        InfoReDocReg.Text = ""
        AllDeletelist = New List(Of String)
        ' The file lives in the log folder, so Get_SystemCommon must have run first.
        DeleteFilePath = System_Log_Folder & "\DocSearchDeleteRec.tsv"
        If Not (File.Exists(DeleteFilePath)) Then
            InfoReDocReg.Text = "削除されたデータはありません"
            Exit Sub
        End If
        ' StackDBlist is given the file path and the empty list, and the list is expected to hold
        ' one entry per TSV line afterwards.
        Me.Master.StackDBlist(DeleteFilePath, AllDeletelist)
        If AllDeletelist.Count = 0 Then
            InfoReDocReg.Text = "削除されたデータはありません"
            Exit Sub
        End If
    End Sub

#Region "クリックイベント======================================================================"
    ''' <summary>
    ''' Each button is a pair of pictures: a normal one and an "_m" hover one, with "_e" as a
    ''' disabled picture where one exists. Moving over the normal picture swaps in the hover one,
    ''' and the click handlers are attached only to the hover pictures.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn_m.Visible = True
        btn_Rtn.Visible = False  '戻るボタン
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn_m.Visible = False
        btn_Rtn.Visible = True   '戻るボタン
    End Sub
    ''' <summary>
    ''' Only a left click closes the form; Dispose tears it down rather than hiding it.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Me.Dispose()
        End Select
    End Sub
    ''' <summary>
    ''' Selecting a row through its header enables the restore button and clears any earlier error
    ''' text.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ErrMsg1.Text = ""
        InfoReDocReg.Text = "選択されているデータを復活します"
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub
    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec_m.Visible = True
        btn_exec.Visible = False    '復活するボタン
    End Sub
    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True    '復活するボタン
    End Sub
    Private Sub Pic_SelResetN_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_SelResetN.MouseMove
        Pic_SelResetN.Visible = False
        Pic_SelResetN_m.Visible = True  '選択をリセットするボタン
    End Sub
    Private Sub Pic_SelResetN_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_SelResetN_m.MouseLeave
        Pic_SelResetN.Visible = True
        Pic_SelResetN_m.Visible = False  '選択をリセットするボタン
    End Sub
    ''' <summary>
    ''' Clearing the selection swaps in the disabled restore picture, so restore cannot be started
    ''' until a row is selected again.
    ''' </summary>
    Private Sub Pic_SelResetN_m_MouseClick(sender As Object, e As MouseEventArgs) Handles Pic_SelResetN_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                DataGridView1.ClearSelection()
                btn_exec.Visible = False
                btn_exec_m.Visible = False
                btn_exec_e.Visible = True  '選択がリセットされると、復活ボタンは実行できない
        End Select
    End Sub
    ''' <summary>
    ''' A cell click that leaves no selected rows changes nothing; otherwise the restore button is
    ''' enabled as for a header click.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        If DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        ErrMsg1.Text = ""
        InfoReDocReg.Text = "選択されているデータを復活します"
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' With an empty grid the delete button switches to its disabled picture instead of the hover
    ''' picture, so there is nothing to click.
    ''' </summary>
    Private Sub btn_delete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_delete.MouseMove
        If DataGridView1.Rows.Count = 0 Then
            btn_delete.Visible = False
            btn_delete_m.Visible = False
            btn_delete_e.Visible = True  '削除ボタン
        Else
            btn_delete.Visible = False
            btn_delete_m.Visible = True  '削除ボタン
            btn_delete_e.Visible = False
        End If
    End Sub
    Private Sub btn_delete_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_delete_m.MouseLeave
        If DataGridView1.Rows.Count = 0 Then
            btn_delete.Visible = False
            btn_delete_m.Visible = False
            btn_delete_e.Visible = True  '削除ボタン
        Else
            btn_delete.Visible = True  '削除ボタン
            btn_delete_m.Visible = False
            btn_delete_e.Visible = False
        End If
    End Sub

  '復活させる処理

    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick
        ' Indexes are collected here only to count the rows for the message; ExecOthrsGo collects
        ' them again itself.
        If DataGridView1.SelectedRows.Count = 0 Then
            ErrMsg1.Text = "一覧から削除したいデータをクリックして選択してください"
            Exit Sub
        End If
        Dim rowless As New List(Of String)
        For Each itemX As DataGridViewRow In DataGridView1.SelectedRows
            rowless.Add(itemX.Index)
        Next
        Dim messetext As String = "選択された削除済データを元に戻します" & vbCrLf & vbCrLf &
                "復活するデータは " & rowless.Count.ToString & "件です。" & vbCrLf &
                "「はい」をクリックすると、データが復活します。" & vbCrLf &
                "「いい」をクリックすると、復活処理は行われません。" & vbCrLf & vbCrLf &
                "削除データを復活してもよろしいですか？ "

        ' The default button is No, so pressing Enter cancels; Yes falls through the Select to
        ' ExecOthrsGo.
        Dim ans1 As DialogResult = MessageBox.Show(messetext, "復活の確認",
             MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        Select Case ans1     '確認でメッセージの返答による
            Case DialogResult.Yes '「はい」をクリックした時の処理
            Case DialogResult.No   '「いいえ」をクリックした時の処理
                Infomsg1.Text = "復活処理をキャンセルしました"
                Exit Sub
        End Select

        ExecOthrsGo()
    End Sub

    ''' <summary>
    ''' Restores one PDF. The source is looked up by file name only in StorageRootPath\DUSTBOX, and
    ''' the target is the storage root joined with the stored path; for example "A\B\x.pdf" moves
    ''' from root\DUSTBOX\x.pdf to root\A\B\x.pdf. Any failure or refusal sets Continuflag to "NG".
    ''' </summary>
    Public Sub Move_ReDocRegFile(TargetDelFilePath)
        Infomsg1.Text = ""
        ' Both values are reset because they carry over between rows; a stale "NG" would stop the
        ' batch, and a stale backup path would be restored or deleted for the wrong row.
        Continuflag = ""
        BackupDocPath = ""
        Try
            FromDocPath = StorageRootPath & "\DUSTBOX\" & Path.GetFileName(TargetDelFilePath)
            If Not File.Exists(FromDocPath) Then
                MessageBox.Show("指定された削除済pdfが存在しません" & vbCrLf & FromDocPath & vbCrLf & "削除後60日以上経過した場合は戻せません",
                                "削除pdfの復活", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continuflag = "NG"
                Exit Sub
            End If
            ToDocPath = StorageRootPath & "\" & TargetDelFilePath
            If Not (File.Exists(FromDocPath)) Then
                MessageBox.Show("指定された削除済pdfが存在しません" & vbCrLf & FromDocPath & vbCrLf & "削除後60日以上経過した場合は戻せません",
                                "削除pdfの復活", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continuflag = "NG"
                Exit Sub
            End If
            ' The registered folder is not recreated; if it no longer exists, the restore of this
            ' row stops.
            Dim ToMyFolder As String = Path.GetDirectoryName(ToDocPath)
            If Not Directory.Exists(ToMyFolder) Then
                MessageBox.Show("登録時に指定されたフォルダが存在しません" & vbCrLf & ToMyFolder,
                                "削除pdfの復活", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continuflag = "NG"
                Exit Sub
            End If

            If File.Exists(ToDocPath) Then
                Dim messetext As String = "移動先に既に同一のファイル名のpdfが存在します" & vbCrLf &
                        "上書きしてもいいですか？" & vbCrLf & vbCrLf &
                        "「はい」をクリックすると、削除されたpdfで上書きします。" & vbCrLf &
                        "「いいえ」をクリックすると、復活処理は行われません。" & vbCrLf & vbCrLf &
                        "削除データを復活してもよろしいですか？ "

                Dim ans1 As DialogResult = MessageBox.Show(messetext, "復活の確認",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Select Case ans1     '上書きを確認する
                    Case DialogResult.Yes
                        ' File.Move throws when the target exists, so the old file is set
                        ' aside first and put back if the record cannot be added.
                        BackupDocPath = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
                        ' The file being replaced goes under a random name in the temp folder, so
                        ' it can be moved back if the insert fails, or deleted once the insert
                        ' succeeds.
                        File.Move(ToDocPath, BackupDocPath)
                    Case DialogResult.No
                        Infomsg1.Text = "復活処理をキャンセルしました"
                        Continuflag = "NG"
                        Exit Sub
                End Select
            End If
            File.Move(FromDocPath, ToDocPath)
        Catch ex As Exception
            MessageBox.Show("削除済pdfの移動処理でエラーが発生しました。" & vbCrLf &
                                "エラー内容：" & ex.Message & vbCrLf &
                                "エラーの対処を行ってから再度実行してください",
                            "Move_RegDocfile", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub
    ''' <summary>
    ''' Restores each selected row in turn. For each row it builds the log text, moves the file,
    ''' fills the record fields, inserts the record and, only after a successful insert, removes the
    ''' list entry and writes the log. It stops at the first failure; rows already restored in this
    ''' batch stay restored, and their removal is saved by the TSV rewrite on the exit path.
    ''' </summary>
    Public Sub ExecOthrsGo()
        Infomsg1.Text = ""
        ' Row indexes are captured before anything changes, and the grid is not reloaded until the
        ' batch ends or stops, so the indexes stay valid through the loop.
        Dim rowless As New List(Of String)
        For Each itemX As DataGridViewRow In DataGridView1.SelectedRows
            rowless.Add(itemX.Index)
        Next
        Dim Row As Integer
        For ix As Integer = 0 To rowless.Count - 1
            Row = rowless(ix)
            ' The deletion time and the registered path together identify the TSV entry that is
            ' removed once the restore succeeds.
            Dim TargetTimeStamp As Object = DataGridView1.Item(0, Row).Value
            Dim TargetDelFilePath As Object = DataGridView1.Item(13, Row).Value
            ' Passes the log_OpeParam1 field by reference, so the field itself holds this row's
            ' log text.
            Edit_OthersOpeParam1(Row, log_OpeParam1)
            Move_ReDocRegFile(TargetDelFilePath)
            ' A failed move leaves the database and this row's list entry untouched, so the row
            ' stays listed for a later attempt.
            If Continuflag = "NG" Then
                Me.PutMasterlist.PutDBlist(DeleteFilePath, AllDeletelist)
                Show_DeleteRec()
                Exit Sub
            End If
            Edit_OthersDelrec(Row, log_文書の種類, log_文書名)
            Dim regstatus As Boolean
            DB_OthersAppend(regstatus)
            If regstatus = False Then  '元データの新規追加ができなかったときは
                ' Undoes this row's move: the PDF goes back to DUSTBOX, and any file it replaced
                ' is moved back from the temp folder.
                File.Move(ToDocPath, FromDocPath) 'PDFファイルを元に戻して終了
                If BackupDocPath <> "" Then File.Move(BackupDocPath, ToDocPath)
                ErrMsg1.Text = "削除データを復活できませんでした"
                Me.PutMasterlist.PutDBlist(DeleteFilePath, AllDeletelist)
                Show_DeleteRec()
                Exit Sub
            End If
            ' The replaced file is discarded only after the insert has succeeded.
            If BackupDocPath <> "" Then File.Delete(BackupDocPath)
            Delete_Others_AllDeletelist(TargetTimeStamp, TargetDelFilePath)
            log_OpeAction = "削除データの復活"
            log_OpeParam1 = log_OpeParam1
            ' The grid cell is an Object, and it is stored as the second log parameter for
            ' PutOpelog.
            log_OpeParam2 = TargetDelFilePath
            Me.PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_文書の種類, log_文書名, log_OpeParam1, log_OpeParam2)
        Next

        ' The TSV is rewritten after every selected row has been handled, or when the batch stops.
        Me.PutMasterlist.PutDBlist(DeleteFilePath, AllDeletelist)
        Show_DeleteRec()
        MessageBox.Show("データを復活しました。" & vbCrLf & "念のため、復活したデータを検索で確認してください")
        InfoReDocReg.Text = "削除されたデータを復活しました"
    End Sub

    ''' <summary>
    ''' Joins grid columns 1 to 13 with tabs between double quotes, adding a tab before the closing
    ''' quote, e.g. "ts&lt;TAB&gt;kind&lt;TAB&gt;…&lt;TAB&gt;path&lt;TAB&gt;". The value is cleared
    ''' first, so it stays empty if building the string throws.
    ''' </summary>
    Public Sub Edit_OthersOpeParam1(Row, ByRef log_OpeParam1)
        Try
            log_OpeParam1 = ""
            log_OpeParam1 = """" & DataGridView1.Item(1, Row).Value &
                            vbTab & DataGridView1.Item(2, Row).Value &
                            vbTab & DataGridView1.Item(3, Row).Value &
                            vbTab & DataGridView1.Item(4, Row).Value &
                            vbTab & DataGridView1.Item(5, Row).Value &
                            vbTab & DataGridView1.Item(6, Row).Value &
                            vbTab & DataGridView1.Item(7, Row).Value &
                            vbTab & DataGridView1.Item(8, Row).Value &
                            vbTab & DataGridView1.Item(9, Row).Value &
                            vbTab & DataGridView1.Item(10, Row).Value &
                            vbTab & DataGridView1.Item(11, Row).Value &
                            vbTab & DataGridView1.Item(12, Row).Value &
                            vbTab & DataGridView1.Item(13, Row).Value &
                            vbTab & """"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the grid row into the Others fields. A cell holding no value becomes Nothing, which
    ''' DB_OthersAppend later sends as an empty string.
    ''' </summary>
    Public Sub Edit_OthersDelrec(Row, ByRef log_文書の種類, ByRef log_文書名)
        OthersTimeStamp = DataGridView1.Item(1, Row).Value
        OthersDocKind = DataGridView1.Item(2, Row).Value
        Others登録者 = DataGridView1.Item(3, Row).Value
        ' アクセス権 is not in the grid: it comes from field 4 of this entry's TSV line.
        Othersアクセス権 = AllDeletelist.Find(Function(l) l.Split(vbTab)(0) = DataGridView1.Item(0, Row).Value AndAlso l.Split(vbTab)(15) = DataGridView1.Item(13, Row).Value).Split(vbTab)(4)
        Others保存期限 = DataGridView1.Item(4, Row).Value
        OthersKeyItem1 = DataGridView1.Item(5, Row).Value
        OthersKeyItem2 = DataGridView1.Item(6, Row).Value
        OthersKeyItem3 = DataGridView1.Item(7, Row).Value
        OthersKeyItem4 = DataGridView1.Item(8, Row).Value
        OthersKeyItem5 = DataGridView1.Item(9, Row).Value
        OthersKeyItem6 = DataGridView1.Item(10, Row).Value
        OthersKeyItem7 = DataGridView1.Item(11, Row).Value
        OthersKeyItem8 = DataGridView1.Item(12, Row).Value
        Othersregfilepath = DataGridView1.Item(13, Row).Value

        log_文書の種類 = DataGridView1.Item(2, Row).Value
        ' The document name in the log is the registered file name without its folder and
        ' extension.
        log_文書名 = Path.GetFileNameWithoutExtension(DataGridView1.Item(13, Row).Value)
    End Sub

    Public Sub DB_OthersAppend(ByRef regstatus)
        regstatus = False
        Try
            Using Connection1 As New SqlClient.SqlConnection
                Connection1.ConnectionString = ConectionStringText
                Dim Command1 As SqlCommand = Connection1.CreateCommand
                Connection1.Open()
                Dim SQL1 As String = "INSERT INTO tbl_DocRegdb(" &
                                        "tbl_TimeStamp," &
                                        "tbl_DocKind," &
                                        "tbl_登録者," &
                                        "tbl_アクセス権," &
                                        "tbl_保存期限," &
                                        "tbl_KeyItem1," &
                                        "tbl_KeyItem2," &
                                        "tbl_KeyItem3," &
                                        "tbl_KeyItem4," &
                                        "tbl_KeyItem5," &
                                        "tbl_KeyItem6," &
                                        "tbl_KeyItem7," &
                                        "tbl_KeyItem8," &
                                        "tbl_regfilepath" &
                                     ")  VALUES(@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14)"
                Command1.CommandText = SQL1
                ' Each value is coalesced to an empty string, because SqlClient treats a parameter
                ' whose value is Nothing as not supplied.
                Command1.Parameters.AddWithValue("@p1", If(OthersTimeStamp, ""))
                Command1.Parameters.AddWithValue("@p2", If(OthersDocKind, ""))
                Command1.Parameters.AddWithValue("@p3", If(Others登録者, ""))
                Command1.Parameters.AddWithValue("@p4", If(Othersアクセス権, ""))
                Command1.Parameters.AddWithValue("@p5", If(Others保存期限, ""))
                Command1.Parameters.AddWithValue("@p6", If(OthersKeyItem1, ""))
                Command1.Parameters.AddWithValue("@p7", If(OthersKeyItem2, ""))
                Command1.Parameters.AddWithValue("@p8", If(OthersKeyItem3, ""))
                Command1.Parameters.AddWithValue("@p9", If(OthersKeyItem4, ""))
                Command1.Parameters.AddWithValue("@p10", If(OthersKeyItem5, ""))
                Command1.Parameters.AddWithValue("@p11", If(OthersKeyItem6, ""))
                Command1.Parameters.AddWithValue("@p12", If(OthersKeyItem7, ""))
                Command1.Parameters.AddWithValue("@p13", If(OthersKeyItem8, ""))
                Command1.Parameters.AddWithValue("@p14", If(Othersregfilepath, ""))
                Command1.ExecuteNonQuery()
                regstatus = True
            End Using
        Catch ex As Exception
            MessageBox.Show("tbl_DocRegdb への追加でエラーが発生しました。" & vbCrLf &
                                "エラー内容：" & ex.Message & vbCrLf &
                                "エラーの対処を行ってから再度実行してください",
                            "AddException", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list without the lines whose field 0 equals TimeStamp and whose field 15 equals
    ''' TargetDelFilePath. Every duplicate of that pair is dropped; for example, two lines with the
    ''' same time and path both disappear.
    ''' </summary>
    Public Sub Delete_Others_AllDeletelist(TimeStamp, TargetDelFilePath)
        Dim newDeletelist As New List(Of String)
        Dim MemberList() As String
        For r As Integer = 0 To AllDeletelist.Count - 1
            MemberList = AllDeletelist.Item(r).Split(vbTab)
            ' The empty Then branch is the removal: only lines that do not match are copied to the
            ' new list.
            If TimeStamp = MemberList(0) And TargetDelFilePath = MemberList(15) Then ' 復活させる文書と一致するならば、（不一致のもののみ、新しいリストに保持する）
            Else
                newDeletelist.Add(AllDeletelist.Item(r))
            End If
        Next
        AllDeletelist = New List(Of String)
        ' The field is pointed at the rebuilt list, so the entry count shown after Show_DeleteRec
        ' matches what PutDBlist writes.
        AllDeletelist = newDeletelist
    End Sub
#End Region

#Region "完全に削除する処理"
    ''' <summary>
    ''' Permanently removes the selected entries and their DUSTBOX PDFs. The default button is No,
    ''' and nothing changes until the user answers Yes.
    ''' </summary>
    Private Sub btn_delete_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_delete_m.MouseClick
        Infomsg1.Text = ""
        ErrMsg1.Text = ""
        If DataGridView1.SelectedRows.Count = 0 Then
            ErrMsg1.Text = "削除対象のデータが選択されていません"
            Exit Sub
        End If
        'indexの取得
        Dim rowless As New List(Of String)
        For Each itemX As DataGridViewRow In DataGridView1.SelectedRows
            rowless.Add(itemX.Index)
        Next

        Dim messetext As String = "　　=========================　　" & vbCrLf &
                "　　/　　☆☆　削除データの削除　☆☆　　/" & vbCrLf &
                "　　=========================　　" & vbCrLf & vbCrLf &
                "削除データを削除すると、復活することができなくなります" & vbCrLf & vbCrLf &
                "削除対象は " & DataGridView1.SelectedRows.Count.ToString & " 件" & vbCrLf &
                "選択されている削除データを削除してもよろしいですか？"

        Dim ans1 As DialogResult = MessageBox.Show(messetext, "削除の確認",
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        Select Case ans1     '削除を確認する
            Case DialogResult.Yes
            Case DialogResult.No
                Infomsg1.Text = "削除処理をキャンセルしました"
                Exit Sub
        End Select

        ''*****選択された行の実ファイルを削除し、空白にする*****
        Dim Row As Integer
        Dim CopyToPDF As String
        For ix As Integer = 0 To rowless.Count - 1
            Row = rowless(ix)
            ' Entries are removed by deletion time and file path, so a sorted grid still purges
            ' the right ones.
            Delete_Others_AllDeletelist(DataGridView1.Item(0, Row).Value, DataGridView1.Item(13, Row).Value)
            ' The DUSTBOX file is found by file name only, as in Move_ReDocRegFile; if the file is
            ' already gone, the entry is still removed from the list.
            CopyToPDF = StorageRootPath & "\DUSTBOX\" & Path.GetFileName(DataGridView1.Item(13, Row).Value)
            If File.Exists(CopyToPDF) = True Then
                File.Delete(CopyToPDF) 'ゴミ箱からPDFファイルを削除する
            End If
        Next
        ' The TSV is written once, after all selected rows are handled, and then the grid is
        ' reloaded from it.
        Me.PutMasterlist.PutDBlist(DeleteFilePath, AllDeletelist)
        Show_DeleteRec()
    End Sub
#End Region

End Class
