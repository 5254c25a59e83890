' Moves selected registered documents to another storage folder, lets one document be edited in an
' external program, changes the document kind of selected rows, filters the TBL_ arrays by a key
' item range, and shows or hides the required-item labels. In the grid, column 0 holds the
' registration timestamp, column 1 the document kind and column 14 the path relative to
' StorageRootPath; together, columns 0 and 14 identify the row in dbo.tbl_DocRegdb. The checks and
' database updates report trouble only by setting the shared Continuflag to "NG", and callers read
' it right after each call. A move runs in a fixed order: check that the file can be opened, move
' the file, update the database, then update the grid; if the database update fails, the file is
' moved back.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO
Imports System.Math
Imports StfSystemctl.Systemctl


Imports StackMasterlist.StackMasterlist
Imports PutMasterlist.PutMasterlist


Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form


    'データテーブル項目


    '操作ログパラメータ設定用

    '事前調査時に使用する変数

    ''' <summary>
    ''' ファイル移動関連処理
    ''' </summary>
    Public Sub exec_Move()
        ' The status labels and Continuflag are reset first, so this run starts with no leftover
        ' message or status.
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        Continuflag = ""
        ' At least one selected row is required, because the current folder is read from
        ' SelectedRows(0) below.
        If DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            ErrMsg1.Text = "移動するデータ行を一覧表から選択してください"
            Exit Sub
        End If
        Dim CurrentFilePath As String
        Dim CurrentFileFolderName As String
        Dim MoveNewFilePath As String
        Dim MoveToDirectoryName As String
        ' The "before" folder is taken from the first selected row, column 14. It is relative, for
        ' example "A\B" for "A\B\x.pdf", so it compares directly with MoveToDirectoryName.
        CurrentFileFolderName = System.IO.Path.GetDirectoryName(DataGridView1.Item(14, DataGridView1.SelectedRows(0).Index).Value).Replace("/", "\")  '現在の格納場所（フォルダパス名のみ）
        ' The destination is a relative path built from up to four combo boxes, and empty levels
        ' are left out: storage "S", Cbx_SyokoName "", cabinet "C" and folder "F" give "S\C\F".
        MoveToDirectoryName = cbx_StorageName.Text
        If Cbx_SyokoName.Text <> "" Then
            MoveToDirectoryName = MoveToDirectoryName & "\" & Cbx_SyokoName.Text
        End If
        If cbx_CabinetName.Text <> "" Then
            MoveToDirectoryName = MoveToDirectoryName & "\" & cbx_CabinetName.Text
        End If
        If cbx_FolderName.Text <> "" Then
            MoveToDirectoryName = MoveToDirectoryName & "\" & cbx_FolderName.Text
        End If
        ' The destination is checked once for the whole batch, before the user is asked to
        ' confirm.
        If Directory.Exists(StorageRootPath & "\" & MoveToDirectoryName) = False Then
            MessageBox.Show("移動先のフォルダが存在しません" & vbCrLf & "移動先のフォルダ：" & MoveToDirectoryName & vbCrLf & vbCrLf & "移動処理は行われません", "移動先フォルダの確認", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ErrMsg1.Text = "移動処理はキャンセルされました"
            Exit Sub
        End If

        ' Only the first selected row is compared here; if it is already in the destination, the
        ' whole batch is refused, even when other selected rows are elsewhere.
        If CurrentFileFolderName = MoveToDirectoryName Then
            ErrMsg1.Text = "格納先が変更されていません"
            Exit Sub
        End If


        Dim rowindex As Integer
        Dim rowindexList As New List(Of String)

        ' The row indexes are captured before anything changes, so the loop below works on a fixed
        ' list; they are stored as strings and turned back into Integer when assigned to rowindex.
        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            rowindexList.Add(r.Index)
        Next

        ' Button2 (No) is the default, so pressing Enter cancels the move.
        Dim ans As DialogResult = MessageBox.Show("選択された行の文書を移動します。" & vbCrLf _
                                  & vbCrLf & "移動対象件数 " & rowindexList.Count.ToString & "件" & vbCrLf _
                                  & "-----　移動先　-----" & vbCrLf _
                                  & "【移動前】" & CurrentFileFolderName & vbCrLf _
                                  & "【移動先】" & MoveToDirectoryName & vbCrLf _
                                  & vbCrLf _
                                  & "上記の内容で移動しますか？", "移動先の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        If ans = DialogResult.Yes Then
            '処理続行へ
        ElseIf ans = DialogResult.No Then
            ErrMsg1.Text = "移動処理をキャンセルしました"
            Exit Sub
        End If
        ' Rows are moved one at a time. Any failure leaves with Exit Sub, so rows moved earlier
        ' stay moved and later rows are not touched.
        For i As Integer = 0 To rowindexList.Count - 1
            rowindex = rowindexList(i)
            ' The old relative path is kept for the operation log, because column 14 is
            ' overwritten after a successful move.
            log_OpeParam1 = DataGridView1.Item(14, rowindex).Value '移動元格納先
            CurrentFilePath = StorageRootPath & "\" & DataGridView1.Item(14, rowindex).Value
            If IO.File.Exists(CurrentFilePath) = False Then
                ErrMsg1.Text = "移動元の文書が存在しません"
                Exit Sub
            End If

            ' The file keeps its name and only the folder changes: "A\B\x.pdf" with destination
            ' "S\C" gives StorageRootPath\S\C\x.pdf.
            MoveNewFilePath = StorageRootPath & "\" & MoveToDirectoryName & "\" & System.IO.Path.GetFileName(DataGridView1.Item(14, rowindex).Value)
            ' A case-insensitive match means the file is already in place; that row is skipped
            ' with no database update and no log entry.
            If String.Compare(CurrentFilePath, MoveNewFilePath, True) = 0 Then
                Continue For
            End If
            '移動先フォルダが存在しない場合には処理をやめてこのままDataGrvevIew１を表示
            If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(MoveNewFilePath)) = False Then
                MessageBox.Show("移動先のフォルダ " & System.IO.Path.GetDirectoryName(MoveNewFilePath) & "がありません" & vbCrLf & "移動先のフォルダを確認してください" & vbCrLf & vbCrLf & "移動処理は行われません", "移動先フォルダの確認", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                ErrMsg1.Text = "移動処理はキャンセルされました"
                Exit Sub
            End If
            ' File.Move does not overwrite an existing file, so after the user answers Yes the
            ' destination file is deleted first.
            If IO.File.Exists(MoveNewFilePath) Then
                ans = MessageBox.Show("移動先に同一のファイル名の文書が存在します。" & vbCrLf _
  & vbCrLf _
  & "-----　移動先　-----" & vbCrLf _
  & "【移動先】：" & MoveToDirectoryName & vbCrLf _
  & "【文書ファイル名】：" & System.IO.Path.GetFileName(DataGridView1.Item(14, rowindex).Value) & vbCrLf _
  & vbCrLf _
  & "上書きしてもよろしいですか？", "移動先の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If ans = DialogResult.Yes Then
                    '上書き
                    Call MovePdfTestOpen(MoveNewFilePath)
                    If Continuflag = "NG" Then
                        ErrMsg1.Text = "移動処理をキャンセルしました"
                        Exit Sub
                    End If
                    Call MovePdfTestOpen(MoveNewFilePath) '移動先の文書名と同一の文書が開かれていないか確認
                    IO.File.Delete(MoveNewFilePath) '移動先にあるファイルを削除
                ElseIf ans = DialogResult.No Then
                    ErrMsg1.Text = "移動処理をキャンセルしました"
                    Exit Sub
                End If
            End If
            ' MovePdfTestOpen resets Continuflag to "" when it starts, so the value read next
            ' reflects only this check of the source file.
            Call MovePdfTestOpen(CurrentFilePath) '移動元のファイルが開かれていないか確認
            If Continuflag = "NG" Then
                ErrMsg1.Text = "移動処理はキャンセルされました"
                Exit Sub
            End If
            Try
                ' If the move throws, the loop ends here; no file has moved, so the database and
                ' the grid for this row are left as they were.
                File.Move(CurrentFilePath, MoveNewFilePath) '移動処理実行
            Catch ex As Exception
                MessageBox.Show("文書の移動処理でエラーが発生しました。" & vbCrLf _
                                      & "エラー詳細：" & ex.Message & vbCrLf _
                                      & vbCrLf _
                                      & "移動対象の文書が開かれたままになっていると移動する事はできません。" & vbCrLf _
                                      & "開かれている文書を閉じてから、再度、実行してください。", "移動処理", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Dim NewDbReg_Path As String
            Dim CurrentDbReg_Path As String
            Dim RegTimeStamp As String
            ' The root prefix is stripped to get the relative form kept in the database, for
            ' example StorageRootPath\A\B\x.pdf becomes A\B\x.pdf.
            CurrentDbReg_Path = CurrentFilePath.Replace(StorageRootPath & "\", "")
            NewDbReg_Path = MoveNewFilePath.Replace(StorageRootPath & "\", "")
            'データテーブルフィールド値取得
            RegTimeStamp = DataGridView1.Item(0, rowindex).Value
            ' The timestamp together with the old relative path selects the database row; this
            ' call reports failure only through Continuflag.
            Exec_RegPathUpdate(RegTimeStamp, CurrentDbReg_Path, NewDbReg_Path)
            If Continuflag = "NG" Then
                ' The file is put back at its old path, so the disk matches the unchanged database
                ' record.
                System.IO.File.Move(MoveNewFilePath, CurrentFilePath)
                ErrMsg1.Text = "エラーが発生したため移動処理は行われませんでした"
                Exit Sub
            End If
            ' Column 14 must hold the new path, because later database updates on this row
            ' (dbUpdate_DocKind, a second move) match on it.
            DataGridView1.Item(14, rowindex).Value = NewDbReg_Path
            'ログ出力
            Try
                ' The log records the old path as log_OpeParam1 and the new path, read back from
                ' the grid, as log_OpeParam2.
                log_OpeAction = "文書移動"
                Dim log_DocKind As String = cbx_DocKind.Text
                Dim log_FileName As String = System.IO.Path.GetFileName(DataGridView1.Item(14, rowindex).Value)
                log_OpeParam2 = DataGridView1.Item(14, rowindex).Value
                PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_DocKind, log_FileName, log_OpeParam1, log_OpeParam2)
            Catch ex As Exception
                'Ope_Log出力失敗時には処理を止めない
            End Try
        Next
        ' This message appears after the loop even when every row was skipped because it was
        ' already in the destination.
        InfoMsg1.Text = "選択されている文書を移動しました"
    End Sub

    ''' <summary>
    ''' マスタテーブルのphysical_file_path更新処理
    ''' </summary>
    ''' <param name="RegTimeStamp"></param>
    ''' <param name="CurrentRegPath"></param>
    ''' <param name="NewRegPath"></param>
    Public Sub Exec_RegPathUpdate(ByVal RegTimeStamp, ByVal CurrentRegPath, ByVal NewRegPath)
        ' Any exception from opening the connection or running the command is caught, shown, and
        ' written to the error log, and Continuflag becomes "NG". On success Continuflag is not
        ' touched, so the caller's earlier value stands.
        Try
            'データベースの更新
            Using cn As New SqlConnection
                cn.ConnectionString = ConectionStringText
                Dim cmd As SqlCommand = cn.CreateCommand
                cn.Open()
                Dim sqlstr As String
                ' Both the timestamp and the old path must match. If no row matches, zero rows
                ' change and no exception is raised, so the caller sees no failure.
                sqlstr = "UPDATE dbo.tbl_DocRegdb SET tbl_regfilepath=@NewRegPath" _
                                                   & " WHERE tbl_TimeStamp=@RegTimeStamp" _
                                                   & " AND tbl_regfilepath=@CurrentRegPath"
                cmd.CommandText = sqlstr
                ' The parameters are untyped Object values; appending "" turns Nothing into an
                ' empty string before it is passed to AddWithValue.
                cmd.Parameters.AddWithValue("@NewRegPath", NewRegPath & "")
                cmd.Parameters.AddWithValue("@RegTimeStamp", RegTimeStamp & "")
                cmd.Parameters.AddWithValue("@CurrentRegPath", CurrentRegPath & "")
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Continuflag = "NG"
            MessageBox.Show("検索用データベースの更新処理でエラーが発生しました。" & vbCrLf _
                           & "エラー内容：" & ex.Message & vbCrLf _
                           & "エラーの対処を行ってから再度実行してください。", "Exec_RegPath_DBUpdate", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Exec_RegPath_DBUpdate"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' 指定されたファイルを開いた状態になっているかチェックする
    ''' </summary>
    ''' <param name="TargetFilePath">チェック対象の発ファイルパス</param>
    Public Sub check_alreadyOpen(ByVal TargetFilePath)
        ' Continuflag ends as "" once the file can be opened, or as "NG" after the user declines
        ' to retry.
        Continuflag = ""
        ErrMsg1.Text = ""
        Dim TargetFileName As String
        Dim TSreader As StreamReader
        TargetFileName = System.IO.Path.GetFileName(TargetFilePath)
' A label used as a retry loop: each Yes goes back here and tries to open the file again, with no
' limit on the number of tries.
TestOpen:
        Try
            ' FileMode.Open asks for read/write access. A file held by another process raises
            ' IOException, and so does a missing file, because FileNotFoundException derives from
            ' IOException; both lead to the same prompt.
            Dim UpDateFs As New FileStream(TargetFilePath, FileMode.Open)
            TSreader = New StreamReader(UpDateFs, System.Text.Encoding.GetEncoding("shift_jis"))
            UpDateFs.Close()
            UpDateFs.Dispose()
            Continuflag = ""
        Catch ex As System.IO.IOException
            If MessageBox.Show("処理対象の文書が開かれたままです。" & vbCrLf _
                     & vbCrLf _
                     & "開いたままのファイル名：" & TargetFileName & vbCrLf _
                     & "文書を閉じてから、続行する場合は「はい」をクリックしてください。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                GoTo TestOpen
            Else
                ' Only the "NG" status and the label text reach the caller; no exception is passed
                ' on.
                Continuflag = "NG"
                ErrMsg1.Text = "文書が開かれたままのため削除できませんでした"
            End If
        End Try
    End Sub
    ''' <summary>
    ''' 指定されたPDFファイルが開いた状態になっているかチェックする
    ''' </summary>
    ''' <param name="FromPdfFilePath">チェック対象のフルパスPDF</param>
    Public Sub MovePdfTestOpen(ByVal FromPdfFilePath)
        ' Works like check_alreadyOpen, but leaves ErrMsg1 alone, shows the full path and defaults
        ' to No, so pressing Enter ends the wait with "NG".
        Continuflag = ""
TestOpen:
        Dim UpPdfDateFs As FileStream
        Dim PdfSreader As StreamReader
        Try

            ' A missing file also raises an IOException here, so it produces the same "still open"
            ' prompt as a locked file.
            UpPdfDateFs = New FileStream(FromPdfFilePath, FileMode.Open)
            PdfSreader = New StreamReader(UpPdfDateFs, System.Text.Encoding.GetEncoding("shift_jis"))
            UpPdfDateFs.Close()
            UpPdfDateFs.Dispose()
            Continuflag = ""
        Catch ex As System.IO.IOException
            If MessageBox.Show("処理対象の文書が開かれたままです。" & vbCrLf _
                     & vbCrLf _
                     & "開いたままのファイル名：" & FromPdfFilePath & vbCrLf _
                     & "文書を閉じてから、続行する場合は「はい」をクリックしてください。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Yes retries the open from the label; No leaves Continuflag as "NG" for the
                ' caller to read.
                GoTo TestOpen
            Else
                Continuflag = "NG"
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Filters the shared TBL_ arrays in place by the numeric bounds in txb_KeyItem2 and
    ''' txb_KeyItem3. Entries 0 to 1000 are copied to the sz arrays, the TBL_ arrays are blanked,
    ''' and matching entries are written back packed from index 0 in their original order. The TBL_
    ''' arrays must have at least 1001 elements.
    ''' </summary>
    Sub zz地番範囲検索()
        Dim szTS(1000) As String
        Dim szDK(1000) As String
        Dim szU(1000) As String
        Dim szRK(1000) As String
        Dim szHK(1000) As String
        Dim szKI1(1000) As String
        Dim szKI2(1000) As String
        Dim szKI3(1000) As String
        Dim szKI4(1000) As String
        Dim szKI5(1000) As String
        Dim szKI6(1000) As String
        Dim szKI7(1000) As String
        Dim szKI8(1000) As String
        Dim szRP(1000) As String

        Dim ixKI2 As Integer
        Dim ixKI3 As Integer

        Dim rn1 As Integer
        Dim rn2 As Integer
        For rn1 = 0 To 1000
            szTS(rn1) = ""
            szDK(rn1) = ""
            szU(rn1) = ""
            szRK(rn1) = ""
            szHK(rn1) = ""
            szKI1(rn1) = ""
            szKI2(rn1) = ""
            szKI3(rn1) = ""
            szKI4(rn1) = ""
            szKI5(rn1) = ""
            szKI6(rn1) = ""
            szKI7(rn1) = ""
            szKI8(rn1) = ""
            szRP(rn1) = ""
        Next
        ' This snapshot is the only source for the rebuild, because the TBL_ arrays are blanked
        ' next.
        For rn1 = 0 To 1000
            szTS(rn1) = TBL_TimeStamp(rn1)
            szDK(rn1) = TBL_DocKind(rn1)
            szU(rn1) = TBL_登録者(rn1)
            szRK(rn1) = TBL_アクセス権(rn1)
            szHK(rn1) = TBL_保存期限(rn1)
            szKI1(rn1) = TBL_KeyItem1(rn1)
            szKI2(rn1) = TBL_KeyItem2(rn1)
            szKI3(rn1) = TBL_KeyItem3(rn1)
            szKI4(rn1) = TBL_KeyItem4(rn1)
            szKI5(rn1) = TBL_KeyItem5(rn1)
            szKI6(rn1) = TBL_KeyItem6(rn1)
            szKI7(rn1) = TBL_KeyItem7(rn1)
            szKI8(rn1) = TBL_KeyItem8(rn1)
            szRP(rn1) = TBL_regfilepath(rn1)
        Next

        ' Blanking makes every slot past the last match read as "", including a timestamp, which
        ' ends later scans of these arrays.
        For rn1 = 0 To 1000
            TBL_TimeStamp(rn1) = ""
            TBL_DocKind(rn1) = ""
            TBL_登録者(rn1) = ""
            TBL_アクセス権(rn1) = ""
            TBL_保存期限(rn1) = ""
            TBL_KeyItem1(rn1) = ""
            TBL_KeyItem2(rn1) = ""
            TBL_KeyItem3(rn1) = ""
            TBL_KeyItem4(rn1) = ""
            TBL_KeyItem5(rn1) = ""
            TBL_KeyItem6(rn1) = ""
            TBL_KeyItem7(rn1) = ""
            TBL_KeyItem8(rn1) = ""
            TBL_regfilepath(rn1) = ""
        Next
        rn2 = 0
        Try
            For rn1 = 0 To 1000
                ' The first empty timestamp ends the list; Exit Sub leaves with the matches found
                ' so far already written back.
                If szTS(rn1) = "" Then
                    Exit Sub
                End If
                If szKI2(rn1) = "" Then
                    Continue For
                End If
                If szKI3(rn1) = "" Then
                    Continue For
                End If
                ' When either bound is not numeric, every row is skipped and all TBL_ arrays stay
                ' blank. IsNumeric also accepts values such as "1.5", which Integer.Parse below
                ' rejects with an exception that the Catch shows.
                If IsNumeric(txb_KeyItem2.Text) = False Then
                    Continue For
                End If
                If IsNumeric(txb_KeyItem3.Text) = False Then
                    Continue For
                End If
                ' A row whose key item is not an integer is skipped.
                If Integer.TryParse(szKI2(rn1), ixKI2) = False OrElse Integer.TryParse(szKI3(rn1), ixKI3) = False Then
                    Continue For
                End If
                ' A row matches when KeyItem2 is at least the lower bound and KeyItem3 at most the
                ' upper bound. With bounds 10 and 20, a row with 12 and 18 is kept, while rows
                ' with 8 and 15 or with 12 and 25 are dropped.
                If ixKI2 >= Integer.Parse(txb_KeyItem2.Text) And ixKI3 <= Integer.Parse(txb_KeyItem3.Text) Then
                    TBL_TimeStamp(rn2) = szTS(rn1)
                    TBL_DocKind(rn2) = szDK(rn1)
                    TBL_登録者(rn2) = szU(rn1)
                    TBL_アクセス権(rn2) = szRK(rn1)
                    TBL_保存期限(rn2) = szHK(rn1)
                    TBL_KeyItem1(rn2) = szKI1(rn1)
                    TBL_KeyItem2(rn2) = szKI2(rn1)
                    TBL_KeyItem3(rn2) = szKI3(rn1)
                    TBL_KeyItem4(rn2) = szKI4(rn1)
                    TBL_KeyItem5(rn2) = szKI5(rn1)
                    TBL_KeyItem6(rn2) = szKI6(rn1)
                    TBL_KeyItem7(rn2) = szKI7(rn1)
                    TBL_KeyItem8(rn2) = szKI8(rn1)
                    TBL_regfilepath(rn2) = szRP(rn1)
                    ' rn2 counts the kept rows and is always at most rn1, so writing back never
                    ' overwrites a snapshot entry that has not been read yet.
                    rn2 = rn2 + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Copies the one selected document to a PdfEdit folder on the desktop and starts the program
    ''' at PdfEditPgmPath on that copy. When the program exits, PdfEditProc_Exited copies the edited
    ''' file back. EditTargetFilePath and PdfEditFilePath are form fields shared with that handler.
    ''' </summary>
    Private Sub btn_PdfEdit_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_PdfEdit_m.MouseClick
        ErrMsg1.Text = ""
        Try
            If PdfEditPgmPath = "" Then
                ErrMsg1.Text = "動作環境設定でPDF編集ソフトのEXEパスを設定してください"
                Exit Sub
            End If
            Dim List_rowindex As New List(Of String)
            Dim rowindex As Integer
            ' rowindex ends as the index of the last selected row; it is used only when exactly
            ' one row is selected.
            For Each r As DataGridViewRow In DataGridView1.SelectedRows
                List_rowindex.Add(r.Index)
                rowindex = r.Index
            Next
            If List_rowindex.Count = 0 Then
                ErrMsg1.Text = "文書編集を行なう対象が選択されていません"
                Exit Sub
            End If
            If List_rowindex.Count > 1 Then
                ErrMsg1.Text = "文書編集を行なう対象を１行のみを選択してください"
                Exit Sub
            End If
            EditTargetFilePath = StorageRootPath & "\" & DataGridView1.Item(14, rowindex).Value
            Continuflag = ""
            ' The stored document must be closable before it is copied; "NG" means the user
            ' stopped waiting.
            Call MovePdfTestOpen(EditTargetFilePath)
            If Continuflag = "NG" Then
                Exit Sub
            End If
            Dim WorkFolder As String
            WorkFolder = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\PdfEdit"
            If IO.Directory.Exists(WorkFolder) = False Then
                IO.Directory.CreateDirectory(WorkFolder)
            End If
            Dim OrgFName As String = System.IO.Path.GetFileName(EditTargetFilePath)
            PdfEditFilePath = WorkFolder & "\" & OrgFName
            ' An earlier work copy with the same name blocks a new edit, so the existing copy is
            ' not overwritten.
            If System.IO.File.Exists(PdfEditFilePath) = True Then
                ErrMsg1.Text = "PdfEditフォルダ内に同一ファイル名が存在します　" & OrgFName
                Exit Sub
            End If
            IO.File.Copy(EditTargetFilePath, PdfEditFilePath) '編集用フォルダに作業用ファイル作成
            Dim ps As System.Diagnostics.Process = New System.Diagnostics.Process()
            ps.StartInfo.FileName = PdfEditPgmPath
            ' The path is wrapped in quotes so a path that contains spaces reaches the editor as
            ' one argument.
            ps.StartInfo.Arguments = """" & PdfEditFilePath & """"
            ' Setting SynchronizingObject to the form raises Exited on the form's UI thread, so
            ' the handler can set InfoMsg1.Text.
            ps.SynchronizingObject = Me
            'ApplicationExitイベントへのイベントハンドラを追加
            AddHandler ps.Exited, AddressOf PdfEditProc_Exited '終了時サブルーチンへ
            ' Exited is raised only when EnableRaisingEvents is True, and the handler is attached
            ' before Start.
            ps.EnableRaisingEvents = True
            ps.Start()
            ' While an edit is open, only btn_PdfEdit_e is shown.
            btn_PdfEdit.Visible = False
            btn_PdfEdit_m.Visible = False
            btn_PdfEdit_e.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ' アプリケーションが終了した時に呼び出されるイベントハンドラ
    Private Sub PdfEditProc_Exited(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The edited copy overwrites the stored document and is then deleted, so the same file
            ' name can be edited again. If the copy throws, the work file stays and the stored
            ' document is left unchanged.
            IO.File.Copy(PdfEditFilePath, EditTargetFilePath, True)
            IO.File.Delete(PdfEditFilePath)
            InfoMsg1.Text = "文書編集後の文書に置き換えました"
            '編集用ファイルのコピーをoverwriteする
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Sets the document kind of every selected row to cbx_DocKind.Text, first in the database and
    ''' then in grid column 1, one row at a time. It stops at the first row that fails, leaving
    ''' earlier rows changed.
    ''' </summary>
    Public Sub Change_DocKind()
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        If cbx_DocKind.Text = "" Then
            ErrMsg1.Text = "変更後の文書の種類が指定されていません"
            Exit Sub
        End If
        Dim ans As DialogResult = MessageBox.Show("　　=========================　　" & vbCrLf _
                                                & "　　/　　◆◆　文書の種類を変更　◆◆　　/" & vbCrLf _
                                                & "　　=========================　　" & vbCrLf _
                                                & vbCrLf _
                                                & "選択されたデータの文書の種類を変更します。" & vbCrLf _
                                                & "文書の種類：" & cbx_DocKind.Text & " に変更します" & vbCrLf _
                                                & "選択されている文書の種類を変更してもよろしいですか？" _
                                                , "修正の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        ' Button2 (No) is the default, so pressing Enter cancels.
        If ans = DialogResult.Yes Then
            '処理続行

        ElseIf ans = DialogResult.No Then
            InfoMsg1.Text = "修正処理をキャンセルしました"
            ' Continuflag tells the caller the change was cancelled. A successful run leaves it
            ' as "".
            Continuflag = "NG"
            Exit Sub
        End If
        Dim rowindex As Integer
        Dim rowindexList As New List(Of String)

        ' The indexes are captured once; they are stored as strings and turned back into Integer
        ' when assigned to rowindex.
        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            rowindexList.Add(r.Index)

        Next

        For i As Integer = 0 To rowindexList.Count - 1
            rowindex = rowindexList(i)
            '更新SQL実行
            Continuflag = ""
            Call dbUpdate_DocKind(rowindex)
            If Continuflag = "NG" Then
                ErrMsg1.Text = "エラーが発生したため文書の種類の変更は行われませんでした"
                Exit Sub
            End If
            '更新データで表のデータを更新
            DataGridView1.Item(1, rowindex).Value = cbx_DocKind.Text
        Next
        InfoMsg1.Text = "選択されているデータの文書の種類を変更しました"
    End Sub
    ''' <summary>
    ''' マスタテーブル(tbl_DocRegDb)のtbl_DocKind（文書の種類）を更新する
    ''' </summary>
    ''' <param name="Rowix">更新対象のDataGridViewインデックス</param>
    Public Sub dbUpdate_DocKind(ByVal Rowix)
        ' The row is matched by the timestamp in column 0 and the relative path in column 14. This
        ' is why exec_Move writes the new path into column 14: a moved row would otherwise match
        ' nothing. If zero rows match, no error is raised.
        Try
            'データベースの更新
            Using cn As New SqlConnection
                cn.ConnectionString = ConectionStringText
                Dim cmd As SqlCommand = cn.CreateCommand
                cn.Open()
                Dim sqlstr As String
                sqlstr = "UPDATE dbo.tbl_DocRegdb SET tbl_DocKind=@DocKind WHERE tbl_TimeStamp=@TimeStamp AND tbl_regfilepath=@RegFilePath"
                cmd.CommandText = sqlstr
                ' The new kind is read from the combo box on every call, so all selected rows get
                ' the same value.
                cmd.Parameters.AddWithValue("@DocKind", cbx_DocKind.Text)
                cmd.Parameters.AddWithValue("@TimeStamp", DataGridView1.Item(0, Rowix).Value & "")
                cmd.Parameters.AddWithValue("@RegFilePath", DataGridView1.Item(14, Rowix).Value & "")
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception

            MessageBox.Show("文書の種類の変更処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください。", "dbUpdate_DocKind", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            ErrAction = "dbUpdate_DocKind"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)

            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' 入力必須項目不足のエラー表示のラベルとラベルコントロールに
    ''' コントロールを透明化する
    ''' </summary>
    Public Sub BlankNG_AllHide()
        ' Hides the controls named lb_BlankNG1 to lb_BlankNG8 wherever they sit in the form's
        ' control tree; a name with no matching control is ignored.
        Dim lbname As String
        Dim i As Integer
        ' The control tree is gathered once and searched for each of the eight names.
        Dim ctls As Control() = GetAllControls(Me)
        For i = 1 To 8
            lbname = "lb_BlankNG" & i.ToString
            For Each ctrl In ctls
                If ctrl.Name = lbname Then
                    ctrl.Visible = False
                Else

                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' 入力必須項目不足のエラー表示のラベルとコントロール
    ''' を可視化する
    ''' </summary>
    Public Sub view_BlankNG()
        ' stfgetKeyitem.GetSetFileName fills SetFileName with item names joined by "&"; a name
        ' that starts with "%" marks a required item. This method only makes labels visible and
        ' never hides any.
        Dim KeyNameData() As String
        Dim sKeyNox As String = ""
        stfgetKeyitem.GetSetFileName(cbx_DocKind.Text, DocKindlist, result)
        KeyNameData = Split(Me.stfgetKeyitem.SetFileName, "&")
        For i = 0 To KeyNameData.Length - 1
            '項目名が%のもの（必須入力項目の場合、%がつく）
            If KeyNameData(i).StartsWith("%") Then
                ' The marker and fixed words are removed, and StrConv with vbNarrow turns
                ' full-width digits into half-width: "%項目３の値" becomes "3", which shows
                ' lb_BlankNG3. A remainder that is not numeric is skipped.
                sKeyNox = KeyNameData(i).Replace("%", "")
                sKeyNox = sKeyNox.Replace("項目", "")
                sKeyNox = sKeyNox.Replace("の値", "")
                sKeyNox = StrConv(sKeyNox, vbNarrow)
                If IsNumeric(sKeyNox) Then

                    ' The whole control tree is gathered again for each required item.
                    Dim ctls As Control() = GetAllControls(Me)
                    Dim lbname As String = "lb_BlankNG" & sKeyNox
                    For Each ctrl In ctls
                        If ctrl.Name = lbname Then
                            ctrl.Visible = True
                        Else

                        End If
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' 自分自身のコントロールを取得するプロセス
    ''' </summary>
    ''' <param name="top"></param>
    ''' <returns></returns>
    Public Function GetAllControls(ByVal top As Control) As Control()
        ' Walks the tree depth first, adding each child before its own descendants; top itself is
        ' not included. A form holding panel P, which contains label L and button B, gives [P, L,
        ' B].
        Dim controls As New ArrayList()
        For Each ctrl As Control In top.Controls
            controls.Add(ctrl)
            controls.AddRange(GetAllControls(ctrl))
        Next ctrl
        ' ToArray with GetType(Control) builds a typed Control array, so the DirectCast to
        ' Control() succeeds.
        Return DirectCast(controls.ToArray(GetType(Control)), Control())
    End Function
End Class
