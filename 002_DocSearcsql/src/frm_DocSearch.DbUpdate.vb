' Validates and applies an edit to the document selected in DataGridView1. It refuses a change of
' storage location, refuses an edit whose kind and key items match the row, and asks for
' confirmation. It renames the stored file under StorageRootPath when the name changed, then
' rewrites the matching dbo.tbl_DocRegdb record. Save_Trandata and Omit_MoneyConnma fill the
' form's shared Tran fields, in that order, before the comparison and the UPDATE read them.
' Edit_OpeParam1 formats the pre-edit grid row as a log string, and Edit_OpeParam2 formats the
' Tran fields the same way.
Imports System.IO
Imports System.IO.Path
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports StfEditConectStr.stfEditConectStr
Imports stfGetKeyItem.stfGetKeyItem
Imports getcurrentloginID.GetCurrntLoginID
Imports PutMasterlist.PutMasterlist
Imports StackMasterlist.StackMasterlist
Imports stfkinsokustr.stfkinsokustr
Imports stfeditlistitem.stfEditListItem
Imports stfkinsokustr2.stfkinsokustr2
Imports stfEditFname.stfEditFname
Imports licenseencr.licenseencr
Imports licensedecr.licensedecr
Imports stfKeyPreview.showpreview
Imports stfnewfname.stfNewFname
Imports System.Data.SqlClient
Imports cvtADdate.cvtADDate
Imports Rk2KinsokuStr.Rk2Kinsokustr
Imports SameNameReplace.SameNameRep
Imports System.Security.Cryptography.X509Certificates
Imports stfputfilelist.stfPutFileList
Imports stfkinsokustr
Imports pswencr.pswencr
Imports pswdecr.pswdecr
Imports versioncheck.versioncheck
Imports docsearchsqlinitial.docsearchsqlinitial
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports stfdelsavedef.stfdelSavedef
Imports stfcreateadmin
Imports stfstrencr
Imports strdecr

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each failed check writes a message to ErrMsg1 or InfoMsg1 and returns at once. The file is
    ''' renamed and the database is written only after every check passes and the user answers Yes.
    ''' </summary>
    Public Sub Exec_DocRegdb_DBUpdate()

        '----------------------------------------------------------------------------
        '　[Check1]変更前と変更後を文字列として作成後に比較し同じであればＮＧ
        ' [Exec1]文書登録データベースを更新、項目定義ファイル(csv)への置き換え
        ' [Exec2]文書登録データベースを更新
        '  (1) 文書登録データベースの更新。エラーの場合異常終了で戻る
        '     （修正前に文書登録データベースの確認を行っているので更新時にレコードが存在しな
        '      いことはないと思われるが、エラー発生時の処理としてアクセス用データベースが更
        '      新されない場合の理由として履歴ログに同一利用者が複数起動されたことによる対象
        '      レコードが特定できない可能性がある。）
        '     (a)保存文書名に変更があるか。
        '     (b)なしの場合アクセス用データベースを更新
        '     (c)ありの場合文書登録データベース、アクセス用データベース、文書を更新
        '     (d)更新処理がキャンセルされた場合はＮＧ
        '    -----------------------------------------------------------------------
        '    1.アクセス用データベースの更新
        '　Update dbo.tbl_DocRegdb SET tbl_DocKind='文書種類:tbl_DocKind',tbl_登録者='登録者:tbl_登録者',tbl_アクセス権='アクセス権:tbl_アクセス権',tbl_保存期限='保存期限:tbl_保存期限',tbl_KeyItem1='キー項目１:tbl_KeyItem1',
        '　tbl_KeyItem2='キー項目２:tbl_KeyItem2',tbl_KeyItem3='キー項目３:tbl_KeyItem3',tbl_KeyItem4='キー項目４:tbl_KeyItem4',tbl_KeyItem5='キー項目５:tbl_KeyItem5',
        '　tbl_KeyItem6='キー項目６:tbl_KeyItem6',tbl_KeyItem7='キー項目７:tbl_KeyItem7',tbl_KeyItem8='キー項目８:tbl_KeyItem8',tbl_regfilepath='格納先パス:tbl_regfilepath'
        '　 WHERE tbl_TimeStamp='選択行タイムスタンプ:D_GridView1.選択行.Cells(0).Value' AND tbl_regfilepath='選択行登録先パス:D_GridView1.選択行.Cells(14).Value';
        '----------------------------------------------------------------------------------------------------------------------
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        '------------------------------------------------------------------
        ' (1) 移動先の情報を取得
        '------------------------------------------------------------------

        Dim dg1rpt As Integer
        ' dg1rpt ends as the index of the last row the loop visits. If nothing is selected it
        ' keeps its default of 0, so row 0 is used.
        For Each dg1 As DataGridViewRow In DataGridView1.SelectedRows
            dg1rpt = dg1.Index
        Next

        ' Column 14 holds the registered path relative to StorageRootPath, so its directory part
        ' is the current location. For example "S1\Shelf\Cab\Fold\a.pdf" gives
        ' "S1\Shelf\Cab\Fold".
        Dim SliptName As String = System.IO.Path.GetDirectoryName(DataGridView1.Item(14, dg1rpt).Value).Replace("/", "\")

        Dim moveP As String

        ' The four location combo boxes are joined with "\" and empty ones are skipped. Storage
        ' "S1", 書庫 "", cabinet "Cab" and folder "Fold" give "S1\Cab\Fold".
        moveP = ""
        If Not cbx_StorageName.Text = "" Then
            moveP = moveP & cbx_StorageName.Text
        End If
        If Not Cbx_SyokoName.Text = "" Then
            moveP = moveP & "\" & Cbx_SyokoName.Text
        End If
        If Not cbx_CabinetName.Text = "" Then
            moveP = moveP & "\" & cbx_CabinetName.Text
        End If
        If Not cbx_FolderName.Text = "" Then
            moveP = moveP & "\" & cbx_FolderName.Text
        End If

        ' Only an exact string match with the row's current directory lets the edit continue, so
        ' this routine never changes the location; that is left to exec_Move.
        If SliptName <> moveP Then
            ErrMsg1.Text = "格納先を変更するには「移動」で行ってください"
            Exit Sub
        End If
        '----------------------------------------------------------------------------
        '  [Check1]変更前と変更後を文字列として作成後に比較し同じであればＮＧ
        '----------------------------------------------------------------------------
        Dim kjStr1 As String
        Dim kjStr2 As String
        ' Column 1 (kind) and columns 6 to 13 (key items 1 to 8) are joined without separators and
        ' compared with the doc kind plus the eight key items. Text shifted between neighbouring
        ' fields therefore counts as unchanged. The file name is not part of this string, so a
        ' rename with unchanged keys is rejected by the check below.
        kjStr1 = DataGridView1.Item(1, dg1rpt).Value &
                 DataGridView1.Item(6, dg1rpt).Value & DataGridView1.Item(7, dg1rpt).Value &
                 DataGridView1.Item(8, dg1rpt).Value & DataGridView1.Item(9, dg1rpt).Value &
                 DataGridView1.Item(10, dg1rpt).Value & DataGridView1.Item(11, dg1rpt).Value &
                 DataGridView1.Item(12, dg1rpt).Value & DataGridView1.Item(13, dg1rpt).Value

        ' Order matters here. Save_Trandata fills the Tran fields, and Omit_MoneyConnma then
        ' strips their commas. Both must run before kjStr2 is built so the comparison sees
        ' comma-free amounts. 登録者, アクセス権 and 保存期限 keep the selected row's own values.
        Save_Trandata()
        ' Prefixing "" turns a Nothing cell into an empty string before it is stored in the String
        ' fields.
        Tran登録者 = "" & DataGridView1.Item(2, dg1rpt).Value
        Tranアクセス権 = "" & DataGridView1.Item(3, dg1rpt).Value
        Tran保存期限 = "" & DataGridView1.Item(4, dg1rpt).Value
        Omit_MoneyConnma()

        kjStr2 = ""
        ' The kind comes from the combo box, as TranDocKind does. With kind "見積" and key items
        ' "A", "100" and six empty items, the result is "見積A100".
        kjStr2 = cbx_DocKind.Text & TranKeyItem1 & TranKeyItem2 & TranKeyItem3 & TranKeyItem4 & TranKeyItem5 & TranKeyItem6 & TranKeyItem7 & TranKeyItem8

        '変更前と変更後が同じであればＮＧ
        If kjStr1 = kjStr2 Then
            ErrMsg1.Text = "変更前と変更後が同じです"
            Exit Sub
        End If
        '----------------------------------------------------------------------------
        '  [Exec1]文書登録データベースを更新
        '----------------------------------------------------------------------------
        Dim res = MessageBox.Show("　　=========================　　" & vbCrLf &
                                  "　　/　　■■　登録データの修正　■■　　/" & vbCrLf &
                                  "　　=========================　　" & vbCrLf & vbCrLf &
                                  "選択されたデータを検索キーワードの内容で修正します。" & vbCrLf &
                                  "選択されている文書を変更してもよろしいですか？", "修正の確認",
                                  MessageBoxButtons.YesNo,
                               MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        ' The dialog offers only Yes and No and defaults to No. Continuflag is also set to "NG",
        ' so any code reading that flag sees the cancel.
        If res = System.Windows.Forms.DialogResult.No Then
            InfoMsg1.Text() = "修正処理をキャンセルしました"
            Continuflag = "NG"
            Exit Sub
        Else

        End If

        Dim NewSaveFileName As String
        ' Without a rename the path stays as it is, and the UPDATE writes the same value back to
        ' tbl_regfilepath.
        NewSaveFileName = DataGridView1.Item(14, dg1rpt).Value

        ' The new relative path keeps the old directory and joins txb_DocName with lb_DocExtension
        ' as-is, without a separator. Old path "S1\Cab\old.pdf", name "new" and extension ".pdf"
        ' give "S1\Cab\new.pdf".
        If SaveDocName <> txb_DocName.Text Then
            '----------------------------------------------------------------------------
            '  [Exec2]文書登録データベースを更新
            '----------------------------------------------------------------------------


            '------------確認MSGの表示
            NewSaveFileName = System.IO.Path.GetDirectoryName(DataGridView1.Item(14, dg1rpt).Value).Replace("/", "\") & "\" & txb_DocName.Text & lb_DocExtension.Text
            Dim CloseFile As String
            ' Grid paths are relative, so both the old and the new path are rooted at
            ' StorageRootPath before any file system call.
            CloseFile = StorageRootPath & "\" & DataGridView1.Item(14, dg1rpt).Value
            Dim NewFilePath As String
            NewFilePath = StorageRootPath & "\" & NewSaveFileName

            '閉じなければならない文書を閉じる
            MovePdfTestOpen(CloseFile)

            ' MovePdfTestOpen reports its result only through Continuflag. "NG" stops the edit
            ' before the file is touched.
            If Continuflag = "NG" Then
                ErrMsg1.Text = "修正処理をキャンセルしました"
                Exit Sub
            End If

            '同じ名前の文書があればメッセージを表示し処理を中断
            If System.IO.File.Exists(NewFilePath) Then
                ' Checked beforehand so an existing document of the same name is never replaced;
                ' File.Move itself also throws when the destination exists.
                ErrMsg1.Text = "既に同一の文書名が格納先に存在しています"
                Exit Sub
            Else
                ' The rename happens on disk before the database UPDATE below is run.
                System.IO.File.Move(CloseFile, NewFilePath)
            End If

        End If

        '----------------------------------------------------------------------------
        '  (1) 文書登録データベースの更新。エラーの場合異常終了で戻る
        '     （修正前に文書登録データベースの確認を行っているので更新時にレコードが存在しな
        '      いことはないが、エラー発生時の処理として文書管理データベースが更新されない場合
        '      の理由として複数起動による対象レコードの不特定の可能性がある。）
        '----------------------------------------------------------------------------

        Try
            ' Using closes and disposes the connection on both the normal and the exception path.
            Using conect = New SqlConnection
                conect.ConnectionString = ConectionStringText

                Dim command As SqlCommand = conect.CreateCommand
                conect.Open()

                Dim updateText As String
                ' tbl_regfilepath is both set and matched. @NewRegFilePath carries the possibly
                ' renamed path, while @RegFilePath and @TimeStamp hold the row's values from
                ' before the edit, so the record is located as it was.
                updateText = "UPDATE dbo.tbl_DocRegdb SET " &
                            "tbl_DocKind=@DocKind," &
                            "tbl_登録者=@登録者," &
                            "tbl_アクセス権=@アクセス権," &
                            "tbl_保存期限=@保存期限," &
                            "tbl_KeyItem1=@KeyItem1," &
                            "tbl_KeyItem2=@KeyItem2," &
                            "tbl_KeyItem3=@KeyItem3," &
                            "tbl_KeyItem4=@KeyItem4," &
                            "tbl_KeyItem5=@KeyItem5," &
                            "tbl_KeyItem6=@KeyItem6," &
                            "tbl_KeyItem7=@KeyItem7," &
                            "tbl_KeyItem8=@KeyItem8," &
                            "tbl_regfilepath=@NewRegFilePath " &
                            "WHERE tbl_TimeStamp=@TimeStamp AND " &
                            "tbl_regfilepath=@RegFilePath"

                ' Taken from the grid row, not from TranTimeStamp or TranRegPath, so the WHERE
                ' matches what the list showed.
                Dim whereTimeStamp As String = "" & DataGridView1.Item(0, dg1rpt).Value
                Dim whereRegFilePath As String = "" & DataGridView1.Item(14, dg1rpt).Value

                command.CommandText = updateText
                command.Parameters.AddWithValue("@DocKind", cbx_DocKind.Text)
                ' If(x, "") sends an empty string in place of Nothing for each Tran field.
                command.Parameters.AddWithValue("@登録者", If(Tran登録者, ""))
                command.Parameters.AddWithValue("@アクセス権", If(Tranアクセス権, ""))
                command.Parameters.AddWithValue("@保存期限", If(Tran保存期限, ""))
                command.Parameters.AddWithValue("@KeyItem1", If(TranKeyItem1, ""))
                command.Parameters.AddWithValue("@KeyItem2", If(TranKeyItem2, ""))
                command.Parameters.AddWithValue("@KeyItem3", If(TranKeyItem3, ""))
                command.Parameters.AddWithValue("@KeyItem4", If(TranKeyItem4, ""))
                command.Parameters.AddWithValue("@KeyItem5", If(TranKeyItem5, ""))
                command.Parameters.AddWithValue("@KeyItem6", If(TranKeyItem6, ""))
                command.Parameters.AddWithValue("@KeyItem7", If(TranKeyItem7, ""))
                command.Parameters.AddWithValue("@KeyItem8", If(TranKeyItem8, ""))
                command.Parameters.AddWithValue("@NewRegFilePath", If(NewSaveFileName, ""))
                command.Parameters.AddWithValue("@TimeStamp", whereTimeStamp)
                command.Parameters.AddWithValue("@RegFilePath", whereRegFilePath)
                command.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' Any failure while opening or executing ends here. The user sees the message, and the
            ' action name, message and stack trace are logged under System_Log_Folder.
            MessageBox.Show("検索用データベースの更新処理でエラーが発生しました。" & vbCrLf &
                                "エラー内容：" & ex.Message & vbCrLf &
                                "エラーの対処を行ってから再度実行してください。", "Exec_DocRegDB_DBUpdate",
                                MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ErrMsg1.Text = "データベースを更新できませんでした"
            ErrAction = "Exec_DocRegDB_DBUpdate"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)

        End Try

    End Sub

    ''' <summary>
    ''' Copies edited values into the Tran fields according to each item's KeyType1..8. T, N and K
    ''' read the text box, L reads the combo box, and D reads the txb_ItemNS box. Every field is
    ''' reset to "" first, so an item with any other type letter is saved as "". Date items are
    ''' copied as typed; no format conversion happens here. Tran登録者, Tranアクセス権 and Tran保存期限 are only
    ''' cleared here; exec_Update then sets them from the selected row.
    ''' </summary>
    Sub Save_Trandata()
        '----------------------------------------------------------------------------
        ' Form1_Main
        '  [Save_Trandata]更新用変数（Tranのついた変数に変更内容を保存する。
        '                  項目の形式が日付、数値、金額の場合は：日付⇒標準形式
        '                                                      金額：8～3桁,が含まれていれば「,」を除去する
        '----------------------------------------------------------------------------
        TranTimeStamp = ""
        TranDocKind = ""
        Tran登録者 = ""
        Tranアクセス権 = ""
        Tran保存期限 = ""
        TranKeyItem1 = ""
        TranKeyItem2 = ""
        TranKeyItem3 = ""
        TranKeyItem4 = ""
        TranKeyItem5 = ""
        TranKeyItem6 = ""
        TranKeyItem7 = ""
        TranKeyItem8 = ""
        TranRegPath = ""

        '既存データベースの内容。見るだけ。
        TranTimeStamp = lb_TimeStamp.Text
        ' These three values only feed Edit_OpeParam2's log string. The UPDATE takes its kind from
        ' cbx_DocKind and its WHERE values from grid columns 0 and 14.
        TranDocKind = cbx_DocKind.Text
        TranRegPath = lb_regdbpath.Text

        ' Amount items ("K") read the same text box as "T" and "N". Their commas are removed
        ' afterwards by Omit_MoneyConnma, which decides by the type in the definition CSV, not by
        ' KeyType1 to KeyType8.
        Select Case KeyType1
            Case "T", "N", "K"
                TranKeyItem1 = txb_KeyItem1.Text
            Case "L"
                TranKeyItem1 = cbx_KeyItem1.Text
            Case "D"
                TranKeyItem1 = txb_Item1S.Text
        End Select
        Select Case KeyType2
            Case "T", "N", "K"
                TranKeyItem2 = txb_KeyItem2.Text
            Case "L"
                TranKeyItem2 = cbx_KeyItem2.Text
            Case "D"
                TranKeyItem2 = txb_Item2S.Text
        End Select


        Select Case KeyType3
            Case "T", "N", "K"
                TranKeyItem3 = txb_KeyItem3.Text
            Case "L"
                TranKeyItem3 = cbx_KeyItem3.Text
            Case "D"
                TranKeyItem3 = txb_Item3S.Text
        End Select

        Select Case KeyType4
            Case "T", "N", "K"
                TranKeyItem4 = txb_KeyItem4.Text
            Case "L"
                TranKeyItem4 = cbx_KeyItem4.Text
            Case "D"
                TranKeyItem4 = txb_Item4S.Text
        End Select

        Select Case KeyType5
            Case "T", "N", "K"
                TranKeyItem5 = txb_KeyItem5.Text
            Case "L"
                TranKeyItem5 = cbx_KeyItem5.Text
            Case "D"
                TranKeyItem5 = txb_Item5S.Text
        End Select

        Select Case KeyType6
            Case "T", "N", "K"
                TranKeyItem6 = txb_KeyItem6.Text
            Case "L"
                TranKeyItem6 = cbx_KeyItem6.Text
            Case "D"
                TranKeyItem6 = txb_Item6S.Text
        End Select

        Select Case KeyType7
            Case "T", "N", "K"
                TranKeyItem7 = txb_KeyItem7.Text
            Case "L"
                TranKeyItem7 = cbx_KeyItem7.Text
            Case "D"
                TranKeyItem7 = txb_Item7S.Text
        End Select

        Select Case KeyType8
            Case "T", "N", "K"
                TranKeyItem8 = txb_KeyItem8.Text
            Case "L"
                TranKeyItem8 = cbx_KeyItem8.Text
            Case "D"
                TranKeyItem8 = txb_Item8S.Text
        End Select

    End Sub
    ''' <summary>
    ''' Removes every comma from each Tran key item whose definition marks it as an amount. It must
    ''' run after Save_Trandata, because that method overwrites all eight items.
    ''' </summary>
    Sub Omit_MoneyConnma()
        ' The definition file sits in a folder named after the document kind. Kind "請求書" gives
        ' System_Env_Folder & "\請求書\項目定義_請求書.csv".
        Dim DocKindFP As String
        '----------------------------------------------------------------------------
        ' [Omit_MoneyConnma]文書種類フォルダの項目定義csvを読込み、項目値に「,」を削除する
        '----------------------------------------------------------------------------
        DocKindFP = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"

        ' An exception while reading a definition ends the loop and is swallowed. Items from that
        ' index onward keep their commas, and the caller carries on.
        Try

            ' KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode and KeyAlign are not locals. After the
            ' loop they hold the values of the last item read.
            For i As Integer = 1 To 8
                Dim strTargetName As String
                ' Items are looked up by position name, "KeyItem1" to "KeyItem8", which matches
                ' the numbering of the Tran fields.
                strTargetName = "KeyItem" & i.ToString()

                ' CSV内の項目名を指定し、項目情報を取得する。
                showpreview.StackKeyWordLayout(DocKindFP,
                                               strTargetName,
                                               KeyDsp, KeyName,
                                               KeyType, KeyChr, KeyimeMode, KeyAlign)

                '項目種類が金額であればカンマを削除する
                If KeyType = "K" Then
                    ' Only the item at index i is changed. With KeyType "K" at i = 3, "1,234,000"
                    ' in TranKeyItem3 becomes "1234000".
                    Select Case i
                        Case 1
                            TranKeyItem1 = TranKeyItem1.Replace(",", "")
                        Case 2
                            TranKeyItem2 = TranKeyItem2.Replace(",", "")
                        Case 3
                            TranKeyItem3 = TranKeyItem3.Replace(",", "")
                        Case 4
                            TranKeyItem4 = TranKeyItem4.Replace(",", "")
                        Case 5
                            TranKeyItem5 = TranKeyItem5.Replace(",", "")
                        Case 6
                            TranKeyItem6 = TranKeyItem6.Replace(",", "")
                        Case 7
                            TranKeyItem7 = TranKeyItem7.Replace(",", "")
                        Case 8
                            TranKeyItem8 = TranKeyItem8.Replace(",", "")
                    End Select
                End If

            Next

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Row and log_OpeParam1 are untyped, so both are Object. log_OpeParam1 is returned through
    ''' ByRef and is "" when the grid is empty or a cell read fails.
    ''' </summary>
    Public Sub Edit_OpeParam1(ByVal Row, ByRef log_OpeParam1)

        log_OpeParam1 = ""
        ' The guard admits Row values up to RowCount. A row index the grid rejects throws and is
        ' handled in the Catch, leaving the result "".
        If DataGridView1.RowCount > 0 AndAlso DataGridView1.RowCount >= Row Then
            Try
                ' Builds one double-quoted string of columns 0 to 12 and then 14, separated by
                ' tabs, with a quote only at each end. For example, values "t", "k", ... give
                ' """t" & vbTab & "k" ... "path""".
                log_OpeParam1 = """" &
                                DataGridView1.Item(0, Row).Value & vbTab &
                                DataGridView1.Item(1, Row).Value & vbTab &
                                DataGridView1.Item(2, Row).Value & vbTab &
                                DataGridView1.Item(3, Row).Value & vbTab &
                                DataGridView1.Item(4, Row).Value & vbTab &
                                DataGridView1.Item(5, Row).Value & vbTab &
                                DataGridView1.Item(6, Row).Value & vbTab &
                                DataGridView1.Item(7, Row).Value & vbTab &
                                DataGridView1.Item(8, Row).Value & vbTab &
                                DataGridView1.Item(9, Row).Value & vbTab &
                                DataGridView1.Item(10, Row).Value & vbTab &
                                DataGridView1.Item(11, Row).Value & vbTab &
                                DataGridView1.Item(12, Row).Value & vbTab &
                                DataGridView1.Item(14, Row).Value & """"
            Catch ex As Exception
                ' The dialog shows the stack trace to the user, and the same details are written
                ' to the error log.
                MessageBox.Show("修正前のデータ編集処理でエラーが発生しました。" & vbCrLf &
                        "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                        "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                        "Edit_OpeParam1",
                                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                ErrAction = "Edit_OpeParam1"
                ErrParam1 = ex.Message
                ErrParam2 = ex.StackTrace
                PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads the Tran fields as Save_Trandata, Omit_MoneyConnma and Exec_DocRegdb_DBUpdate left
    ''' them, so it reflects the edited values only after those have run.
    ''' </summary>
    Public Sub Edit_OpeParam2(ByRef log_OpeParam2)

        log_OpeParam2 = ""
        ' Unlike Edit_OpeParam1, a tab follows the opening quote and another precedes the closing
        ' one. With 14 values that makes 15 tabs, and all-empty Tran fields yield a quote, 15 tabs
        ' and a quote.
        log_OpeParam2 = """" & vbTab &
                        TranTimeStamp & vbTab &
                        TranDocKind & vbTab &
                        Tran登録者 & vbTab &
                        Tranアクセス権 & vbTab &
                        Tran保存期限 & vbTab &
                        TranKeyItem1 & vbTab &
                        TranKeyItem2 & vbTab &
                        TranKeyItem3 & vbTab &
                        TranKeyItem4 & vbTab &
                        TranKeyItem5 & vbTab &
                        TranKeyItem6 & vbTab &
                        TranKeyItem7 & vbTab &
                        TranKeyItem8 & vbTab &
                        TranRegPath & vbTab & """"

    End Sub

    ''' <summary>
    ''' Bound to MouseClick rather than Click, so activating the button with the keyboard does not
    ''' raise this handler.
    ''' </summary>
    Private Sub btn_move_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_move_m.MouseClick
        Select Case e.Button
            ' Only the left mouse button starts exec_Move; other buttons are ignored.
            Case MouseButtons.Left
                exec_Move()
        End Select

    End Sub
End Class
