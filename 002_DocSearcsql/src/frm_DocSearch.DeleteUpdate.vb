' Part of the document search form that formats, exports, deletes and updates the rows of
' DataGridView1. Money key items get comma formatting, and selected rows can be written out as
' comma-joined lines. Deletion runs row by row: it appends a tab-separated record to a log file,
' moves the stored file into a DUSTBOX folder, deletes the matching database row, writes an
' operation log and drops the grid row. Update sends a single selected row through input checks,
' the database update and a re-search. The steps pass stop signals to each other through
' ErrMsg1.Text and Continuflag, so each entry point clears these before it starts.
Imports System.IO
Imports stfEditConectStr.editconectstr
Imports stfPutErrlog.PutErrlog
Imports stfPutOpelog.putopelog
Imports stfEditFname.EditFname
Imports stfkinsokustr.putfolder
Imports stfKeyPreview.showpreview
Imports licenseencr.licenseencr
Imports PutMasterlist
Imports stfnewfname.newFname
Imports cvtADdate.addate
Imports stfdelsavedef.delsavedef
Imports stfcreateadmin.createadmin
Imports System.Data.SqlClient
Imports stfkinsokustr.putpathfolder


Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form


#Region "初期設定 "

    '共通のローカルフォルダ定義

    '項目定義格納領域


    'Log出力項目


    'エラー出力項目


#End Region           '初期設定

#Region "書   式"
    ''' <summary>
    ''' Looks up the definition of KeyItem1 to KeyItem8 in the layout CSV for the current document
    ''' kind. For each item whose KeyType comes back "K", it rewrites the matching txb_ text box
    ''' with thousands separators, so text "1234567" becomes "1,234,567".
    ''' </summary>
    Public Sub Edit_Money() '帳票項目が通貨（Money)で書式が設定されている場合、カンマ編集を行う
        Dim strfilepath As String
        ' The document kind name is used both as the folder and in the file name: kind "A" gives
        ' <System_Env_Folder>\A\項目定義_A.csv.
        strfilepath = System_Env_Folder + "\" + cbx_DocKind.Text + "\" + "項目定義_" + cbx_DocKind.Text + ".csv"
        Dim txbSeq As String
        Dim txbname As String
        Dim txbControl As Control
        '**キーワード定義ファイルの読み込み***
        Dim Controls() As Control = GetAllControls(Me)

        ' Any exception inside the loop ends formatting for all remaining items with no message.
        Try
            Dim k As Integer
            ' The item count is fixed at eight, so a text box named txb_KeyItem9 would never be
            ' formatted.
            For k = 1 To 8 '検索項目の中でMoneyの項目を探し、編集する
                txbSeq = "KeyItem" & k.ToString
                '項目定義ファイルの読み込みとスタック 
                showpreview.StackKeyWordLayout(strfilepath, txbSeq, KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode, KeyAlign)
                If KeyType = "K" Then
                    txbname = "txb_" & txbSeq
                    For Each txbControl In Controls
                        ' Only the first control with the matching name is changed, because Exit
                        ' For ends the search there.
                        If txbControl.Name = txbname Then
                            ' IsNumeric is checked first so that empty or non-numeric text is left
                            ' as typed instead of reaching Integer.Parse.
                            If IsNumeric(txbControl.Text) Then
                                Dim money As Integer = Integer.Parse(txbControl.Text)
                                txbControl.Text = money.ToString("#,0")
                            End If
                            Exit For
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "一覧表の印刷機能"
    '一覧表の印刷(データチェック) 
    Private Sub btn_Savefile_m_Click(sender As Object, e As EventArgs) Handles btn_Savefile_m.Click


        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' An empty grid ends the export with no message at all.
        If DataGridView1.Rows.Count = 0 Then Exit Sub
        If DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            ErrMsg1.Text = "保存するデータを一覧表から選択してください"
            Exit Sub
        End If

        Dim AryRowix As List(Of String)
        AryRowix = New List(Of String)

        ' Row indexes are collected in the order SelectedRows returns them, which can differ from
        ' display order. They are stored as strings and converted back with CInt below.
        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            AryRowix.Add(r.Index)
        Next

        Dim Prntfilepath As String
        SaveFileDialog1.InitialDirectory = System_data_Folder
        ' Only the *.csv pattern is offered in the dialog.
        SaveFileDialog1.Filter = "|*.csv"
        ' A cancel leaves FileName at the earlier choice, so it ends here instead of writing that file.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Prntfilepath = SaveFileDialog1.FileName
        If Prntfilepath = "" Then
            Exit Sub
        Else
            Dim RowIndex As List(Of String)
            RowIndex = New List(Of String)

            Dim intselIx As Integer
            For i = 0 To AryRowix.Count - 1
                intselIx = CInt(AryRowix(i))
                ' Each output line holds columns 0, 1 and 5 to 14, leaving out columns 2 to 4. The
                ' values are joined as they stand, without quoting.
                RowIndex.Add(DataGridView1.Item(0, intselIx).Value & "," &
                             DataGridView1.Item(1, intselIx).Value & "," &
                             DataGridView1.Item(5, intselIx).Value & "," &
                             DataGridView1.Item(6, intselIx).Value & "," &
                             DataGridView1.Item(7, intselIx).Value & "," &
                             DataGridView1.Item(8, intselIx).Value & "," &
                             DataGridView1.Item(9, intselIx).Value & "," &
                             DataGridView1.Item(10, intselIx).Value & "," &
                             DataGridView1.Item(11, intselIx).Value & "," &
                             DataGridView1.Item(12, intselIx).Value & "," &
                             DataGridView1.Item(13, intselIx).Value & "," &
                             DataGridView1.Item(14, intselIx).Value)
            Next
            ' PutMasterlist.PutDBlist receives the chosen path and one string per selected row.
            PutMasterlist.PutDBlist(Prntfilepath, RowIndex)

        End If
        InfoMsg1.Text = "検索結果をファイルに出力しました"
    End Sub
#End Region                  '一覧表の印刷

#Region "  選択データの削除"
    '削除ボタンの左クリックで実行
    Private Sub btn_delete_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_delete_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                exec_Delete()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes every selected row after one confirmation. A No answer to any later prompt, a failed
    ''' move, an open file or a database error ends the loop there. Rows handled before that point
    ''' stay deleted from disk, database and grid.
    ''' </summary>
    Public Sub exec_Delete()
        ErrMsg1.Text = ""
        lb_dgvcount.Text = ""
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        If DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then
            ErrMsg1.Text = "削除するデータ行を一覧表から選択してください"
            Exit Sub
        End If

        Dim Result As DialogResult
        Dim AryRowix As List(Of String)
        AryRowix = New List(Of String)

        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            AryRowix.Add(r.Index)
        Next
        '行番号がずれないよう、下の行から順に処理する
        AryRowix = AryRowix.OrderByDescending(Function(ix) CInt(ix)).ToList()

        ' The default button is Button2 (No), so pressing Enter cancels the deletion.
        Result = MessageBox.Show("　　=========================　　" + vbCrLf +
                       "　　/　　☆☆　登録データの削除　☆☆　　/" + vbCrLf +
                       "　　=========================　　" + vbCrLf + vbCrLf +
                       "削除対象は " + AryRowix.Count.ToString + " 件です" + vbCrLf +
                       "文書を削除すると、データベースからも削除されます" + vbCrLf +
                       "選択されている文書を削除してもよろしいですか？",
                        "削除の確認",
                     MessageBoxButtons.YesNo,
                    MessageBoxIcon.Exclamation,
                    MessageBoxDefaultButton.Button2)

        If Result = System.Windows.Forms.DialogResult.Yes Then
            ' 「はい」が選択された時
        Else
            ' 「いいえ」が選択された時　　
            'なにもしない
            InfoMsg1.Text = "削除処理をキャンセルしました"
            Exit Sub
        End If

        Dim intselIx As Integer
        ' Each pass runs these steps in order: operation parameters, deletion record, file move,
        ' database delete, operation log, grid row removal. Every step reads the grid row at
        ' intselIx, so RemoveAt must stay last.
        For i = 0 To AryRowix.Count - 1
            intselIx = CInt(AryRowix(i))
            ' log_OpeParam1 is filled from the grid row while it still exists. The operation log
            ' written later in this pass uses it.
            Edit_OpeParam1(intselIx, log_OpeParam1)
            Try
                Dim delRec As String
                delRec = ""
                ' The deletion record is appended before any file or database check. A row whose
                ' deletion is cancelled later still leaves a line in the record file.
                Edit_DelReclist(intselIx, delRec)
                Append_DelRec(delRec)
                ' Append_DelRec disposes this form when the record file cannot be opened, and the
                ' deletion stops there.
                If IsDisposed Then Exit Sub
                '削除用フォルダが存在するかチェック(無ければ作る)
                Dim DELETE_DOC_Folder As String
                ' The DUSTBOX folder sits directly under StorageRootPath and is created on first
                ' use.
                DELETE_DOC_Folder = StorageRootPath + "\DUSTBOX"

                If Directory.Exists(DELETE_DOC_Folder) = False Then
                    System.IO.Directory.CreateDirectory(DELETE_DOC_Folder)
                End If

                Dim BeforePathName, AfterPathname As String

                ' Column 14 holds the path relative to StorageRootPath. The destination keeps only
                ' the file name, so sub1\a.pdf and sub2\a.pdf both map to DUSTBOX\a.pdf. The
                ' overwrite prompt below handles that case.
                BeforePathName = StorageRootPath + "\" & DataGridView1.Item(14, intselIx).Value
                AfterPathname = DELETE_DOC_Folder + "\" + IO.Path.GetFileName(DataGridView1.Item(14, intselIx).Value)
                '削除対象文書が書庫にあるか確認
                If IO.File.Exists(BeforePathName) = False Then
                    Result = MessageBox.Show("削除対象の文書が存在しません" + vbCrLf + vbCrLf +
                                                 "検索用データの削除ができます" + vbCrLf +
                                                 "処理を続行しますか？" + vbCrLf +
                                                 "「はい」をクリックすると、選択されている検索データを削除します",
                              "削除の確認",
                          MessageBoxButtons.YesNo,
                         MessageBoxIcon.Information,
                         MessageBoxDefaultButton.Button2)

                    ' Yes skips the move and still deletes the database row and the grid row. No
                    ' ends the whole deletion loop.
                    If Result = System.Windows.Forms.DialogResult.Yes Then
                        ' 「はい」が選択された時
                        GoTo SKIP_FILE_MOVE
                    Else
                        ' 「いいえ」が選択された時　　
                        'なにもしない
                        InfoMsg1.Text = "削除処理をキャンセルしました"
                        Exit Sub
                    End If

                End If

                '移動先のフォルダ存在チェック
                If IO.Directory.Exists(Path.GetDirectoryName(AfterPathname)) = False Then
                    ' The destination folder is DELETE_DOC_Folder, created just above. This
                    ' message shows only when that folder still cannot be seen.
                    ErrMsg1.Text = "削除した文書を格納先するフォルダが無いため処理できません"
                    Exit Sub
                End If

                If IO.File.Exists(AfterPathname) = True Then
                    Result = MessageBox.Show("選択されたデータの文書が削除フォルダに存在します" + vbCrLf + vbCrLf +
                                                 "削除した文書を上書きしてもいいですか？" + vbCrLf + "削除を続行する場合は、「はい」をクリックしてください",
                             "削除の確認",
                         MessageBoxButtons.YesNo,
                        MessageBoxIcon.Information,
                        MessageBoxDefaultButton.Button2)

                    ' The dialog offers only Yes and No. Yes removes the older file in DUSTBOX so
                    ' that File.Move does not fail on an existing target.
                    If Result = System.Windows.Forms.DialogResult.Yes Then
                        ' 「はい」が選択された時
                        IO.File.Delete(AfterPathname)
                    ElseIf Result = System.Windows.Forms.DialogResult.No Then
                        ' 「いいえ」が選択された時　　
                        'なにもしない
                        InfoMsg1.Text = "削除処理をキャンセルしました"
                        Exit Sub
                    End If
                End If
                '*** 削除対象文書が開かれていないかチェック***
                'すでに開かれているかチェック
                check_alreadyOpen(BeforePathName)

                ' Any non-empty Continuflag after check_alreadyOpen stops the deletion before the
                ' file is moved.
                If Continuflag <> "" Then
                    Exit Sub
                End If
                '*** 削除対象文書の移動（IO)*** 
                Try
                    ' Only IOException gets this message about an open document. Other exceptions
                    ' reach the outer Catch and its general error dialog.
                    File.Move(BeforePathName, AfterPathname)
                Catch ex As IO.IOException
                    MessageBox.Show("削除処理でエラーが発生しました。" + vbCrLf _
                                    + ex.Message + vbCrLf _
                                    + "エラー内容：削除対象の文書が開かれたままとなっています。" + vbCrLf _
                    + "文書を閉じてから、再度、削除を行ってください。",
                "文書の削除",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
                    Exit Sub
                End Try

' Reached both after a successful move and from the Yes answer for a missing file.
SKIP_FILE_MOVE:
                'SQLを発行してレコードを削除
400:
                ' Delete_DocRegRec signals failure only through ErrMsg1.Text, which was cleared at
                ' the start of this method.
                Delete_DocRegRec(intselIx)
                If ErrMsg1.Text <> "" Then Exit Sub
                Dim Filename As String

                log_OpeAction = "文書削除"
                ' Document kind and path are read from the grid before the row is removed below.
                log_文書の種類 = DataGridView1.Item(1, intselIx).Value
                Filename = IO.Path.GetFileName(DataGridView1.Item(14, intselIx).Value)
                log_OpeParam2 = DataGridView1.Item(14, intselIx).Value
                PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_文書の種類, Filename, log_OpeParam1, log_OpeParam2)

                ' This removes only the grid row. The file and the database row were already
                ' handled above.
                DataGridView1.Rows.RemoveAt(intselIx)

            Catch ex As Exception
                ' Shows the stack trace as the location, writes it to the error log, and stops the
                ' loop.
                MessageBox.Show("文書の削除でエラーが発生しました" + vbCrLf +
                                "エラー内容：" + ex.Message + vbCrLf +
                                "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                                "エラーの対処を行ってから再度実行してください", "文書削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ErrAction = "exec_Delete"
                ErrParam1 = ex.Message
                ErrParam2 = ex.StackTrace
                PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
                Exit Sub
            End Try
        Next
        ' Clearing selection after the removals leaves no stale highlight on the rows that shifted
        ' up.
        DataGridView1.ClearSelection()
        InfoMsg1.Text = "選択された登録済文書を削除しました"
    End Sub

    ''' <summary>
    ''' Builds one tab-separated line: the current time, then columns 0 to 14, with a trailing tab,
    ''' giving 16 fields. If the grid is empty or building fails, DeleteRec keeps the caller's
    ''' value, and exec_Delete still passes it to Append_DelRec.
    ''' </summary>
    Public Sub Edit_DelReclist(Rowix, ByRef DeleteRec)
        If DataGridView1.RowCount > 0 Then
            Try
                DeleteRec = DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & _
                    DataGridView1.Item(0, Rowix).Value & vbTab & _
                                DataGridView1.Item(1, Rowix).Value & vbTab & _
                                DataGridView1.Item(2, Rowix).Value & vbTab & _
                                DataGridView1.Item(3, Rowix).Value & vbTab & _
                                DataGridView1.Item(4, Rowix).Value & vbTab & _
                                DataGridView1.Item(5, Rowix).Value & vbTab & _
                                DataGridView1.Item(6, Rowix).Value & vbTab & _
                                DataGridView1.Item(7, Rowix).Value & vbTab & _
                                DataGridView1.Item(8, Rowix).Value & vbTab & _
                                DataGridView1.Item(9, Rowix).Value & vbTab & _
                                DataGridView1.Item(10, Rowix).Value & vbTab & _
                                DataGridView1.Item(11, Rowix).Value & vbTab & _
                                DataGridView1.Item(12, Rowix).Value & vbTab & _
                                DataGridView1.Item(13, Rowix).Value & vbTab & _
                                DataGridView1.Item(14, Rowix).Value & vbTab
            Catch ex As Exception
                MessageBox.Show("削除レコードのスタック処理でエラーが発生しました。" + vbCrLf +
                                "エラー内容：" + ex.Message + vbCrLf +
                                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Stack_DelReclist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ErrAction = "Stack_DelReclist"
                ErrParam1 = ex.Message
                ErrParam2 = ex.StackTrace
                PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Appends one line in Shift_JIS to DocSearchDeleteRec.tsv in the log folder. FileMode.Append
    ''' creates the file when it is absent.
    ''' </summary>
    Public Sub Append_DelRec(DeleteRec)
        Dim filepath As String
        filepath = System_Log_Folder + "\DocSearchDeleteRec.tsv"
        Dim fs As FileStream
        Dim sw As StreamWriter = Nothing
        Try
            '開く
            fs = New FileStream(filepath, FileMode.Append)
            sw = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As IOException
            MessageBox.Show(filepath + "　のOpen処理でエラーが発生しました。" + vbCrLf +
                                      "エラー内容：" + ex.Message + vbCrLf +
                                      "エラーの対処を行ってから再度実行してください", "Put_Log", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try
        sw.WriteLine(DeleteRec)
        ' Closing the StreamWriter also closes the FileStream under it, so fs needs no separate
        ' close.
        sw.Close()
        sw.Dispose()
    End Sub



    ''' <summary>
    ''' Deletes the tbl_DocRegdb row whose time stamp, document kind and stored path equal grid
    ''' columns 0, 1 and 14 of the given row. The three values are sent as parameters, not joined
    ''' into the SQL text.
    ''' </summary>
    Public Sub Delete_DocRegRec(Row)

        Try
            Using dbConnection As New SqlConnection  'データーベース　コネクション生成
                dbConnection.ConnectionString = ConectionStringText 'connection の接続先　　　　
                Dim dbCommand As SqlCommand
                dbCommand = dbConnection.CreateCommand() 'コマンドの生成
                dbConnection.Open()                      'コネクション開始
                dbCommand.CommandText = "DELETE FROM dbo.tbl_DocRegdb " +
                                        " WHERE tbl_TimeStamp=@TimeStamp AND " +
                                               "tbl_DocKind=@DocKind AND " +
                                              "tbl_regfilepath=@regfilepath"
                dbCommand.Parameters.AddWithValue("@TimeStamp", Convert.ToString(DataGridView1.Item(0, Row).Value))
                dbCommand.Parameters.AddWithValue("@DocKind", Convert.ToString(DataGridView1.Item(1, Row).Value))
                dbCommand.Parameters.AddWithValue("@regfilepath", Convert.ToString(DataGridView1.Item(14, Row).Value))
                ' The affected-row count is not read, so a match of zero rows still counts as
                ' success for the caller.
                dbCommand.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            ' exec_Delete reads ErrMsg1.Text to decide whether to stop, so this text is the
            ' failure signal as well as a message.
            ErrMsg1.Text = "データベースから削除できませんでした"
            ErrAction = "Delete_DocRegRec"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Exit Sub
        End Try

    End Sub

#End Region                               '選択データの削除

#Region "検索データの更新*********************"
    Private Sub btn_UPdate_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_UPdate_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                exec_Update()
        End Select
    End Sub

    ''' <summary>
    ''' Updates exactly one selected row. With two or more rows selected, only the document kind is
    ''' changed, through Change_DocKind.
    ''' </summary>
    Public Sub exec_Update()

        ' Continuflag is cleared here because Check_RegParam and Exec_DocRegdb_DBUpdate set "NG"
        ' to stop the update.
        Continuflag = ""
        lb_dgvcount.Text = ""
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        ErrMsg1.Text = ""
        Dim TgtCount As Integer

        TgtCount = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If TgtCount = 0 Then
            ErrMsg1.Text = "変更するデータ行を一覧表から選択してください"
            Exit Sub
        ElseIf TgtCount > 1 Then
            Change_DocKind() '文書の種類のみの変更
            Exit Sub
        End If
        Dim result As String
        result = ""
        ' 必須入力チェック returns an empty result when every required input is filled. Any other text
        ' means a required field is blank.
        Call 必須入力チェック(result)
        If result = "" Then '必須入力項目をチェック

        Else
            ErrMsg1.Text = "必須入力項目を空欄にできません"
            Exit Sub
        End If

        '修正されたレコードがキー項目、帳票管理番号を含めて既存レコードと一致すればOK、一致しない場合新 レコード
        ' または削除されたレコード
        Call Check_RegParam()  '入力内容から登録内容を確認
        ' Only the value "NG" stops the update here. Any other value lets the database update run.
        If Continuflag <> "NG" Then ' 入力パラメータにより処理を継続できる場合
            Try
                Exec_DocRegdb_DBUpdate()
                ' Exec_DocRegdb_DBUpdate reports failure through ErrMsg1, which was cleared above,
                ' and the No answer to its confirmation through Continuflag "NG".
                If ErrMsg1.Text <> "" OrElse Continuflag = "NG" Then Exit Sub

                log_OpeAction = "データ修正"
                log_文書の種類 = cbx_DocKind.Text
                log_文書名 = txb_DocName.Text
                Dim intSelIx As Integer

                ' The logged row is the one holding the current cell, not the selection list.
                intSelIx = DataGridView1.CurrentCell.RowIndex
                Edit_OpeParam1(intSelIx, log_OpeParam1)
                Edit_OpeParam2(log_OpeParam2)
                PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_文書の種類, log_文書名, log_OpeParam1, log_OpeParam2)

                'データベース上の整合性チェック
                execfind()
                'データベースから該当レコードを取得、存在しない場合はエラーメッセージ
                Select Case DataGridView1.RowCount
                    ' Zero hits means the updated record is not found, one hit is the expected
                    ' result, and two or more mean duplicate records.
                    Case = 0
                    ErrMsg1.Text = "修正が正しく行われませんでした"
                    Case = 1
                    '一件しかヒットしない場合は、OK
                    Case Else
                    '一件以上ヒットする場合は想定外なのでNG
                    ErrMsg1.Text = "同一レコードが複数存在します"
                End Select
                If ErrMsg1.Text <> "" Then Exit Sub
                InfoMsg1.Text = "選択されているデータを修正しました"
                ' After a successful update, btn_UPdate and btn_UPdate_m are hidden and
                ' btn_UPdate_e is shown.
                btn_UPdate.Visible = False
                btn_UPdate_m.Visible = False
                btn_UPdate_e.Visible = True
                Return
            Catch ex As Exception
                MessageBox.Show("修正処理でエラーが発生しました。" + vbCrLf +
                                        "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                                        "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                                       "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                        "Exec_Update", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Writes the message and stack trace to the error log and ends the update.
                ErrAction = "Exec_Update"
                ErrParam1 = ex.Message
                ErrParam2 = ex.StackTrace
                PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
                Return
            End Try

        End If

    End Sub


#End Region


End Class
