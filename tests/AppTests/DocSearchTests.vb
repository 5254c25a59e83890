Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' The jobs of frm_DocSearch (search, pick, open, 修正, 移動, 削除, CSV保存) and Frm_DocViewer, driven
''' through the forms' own code on rows and files laid out as the program registers them.
''' </summary>
Public Class DocSearchTests
    ''' <summary>
    ''' Shift_JIS is used for every ini, csv, tsv and log file this class writes or reads back.
    ''' </summary>
    Private Shared ReadOnly sjis As Encoding = Encoding.GetEncoding("shift_jis")
    ''' <summary>
    ''' cs is filled once in the constructor and reused for inserts, for Row, and for the program's
    ''' own settings.
    ''' </summary>
    Private cs As String = ""
    Private root, env, logdir As String

    Public Sub New()
        Dim unused = TestEnv.Home
        Dialogs.Watch()   ' a box that a test does not expect is answered (and seen in Dialogs.Shown)
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        ' The program's connection-string setting is replaced, so forms that read it reach the
        ' same test database.
        DocSearcsql.My.MySettings.Default("docsearchsqldbConnectionString") = cs
        root = TestEnv.NewDir()
        env = TestEnv.NewDir()
        logdir = TestEnv.NewDir()
        Dim ini = TestEnv.IniFolder
        ' Here the data folder is root itself, while logs go to logdir, where RkOpelog.csv and
        ' DocSearchDeleteRec.tsv are read back.
        File.WriteAllLines(ini & "/SystemCommon.ini", {"[SystemCommon]", "SystemEnvFolder=" & env, "SystemDataFolder=" & root, "SystemLogFolder=" & logdir}, sjis)
        File.WriteAllLines(ini & "/SystemCtl.ini", {"SQLServerHostName=" & TestEnv.SqlHost, "StorageRootPath=" & root}, sjis)
        ' The login user ds matches the registrant Register inserts.
        File.WriteAllLines(ini & "/currentlogin.ini", {"ds,検索者,一般利用者,1,1,1,1,1,1,1,1,1"}, sjis)
        ' F1 and F2 are the two folders the move test moves between.
        For Each f In {"S1/B1/C1/F1", "S1/B1/C1/F2"}
            Directory.CreateDirectory(root & "/" & f)
        Next
    End Sub

    ''' <summary>A kind of its own (文書の種類.csv and 項目定義), rows in tbl_DocRegdb and their files.</summary>
    Private Sub Register(kind As String, ParamArray rows As String()())
        ' Appending lets several kinds coexist in one environment folder.
        File.AppendAllLines(env & "/文書の種類.csv", {kind & ",@x@&#01#,"}, sjis)
        Directory.CreateDirectory(env & "/" & kind)
        ' Eight definitions, with only KeyItem1 (取引先) flagged 1; a test may overwrite this file
        ' afterwards.
        Dim defs = Enumerable.Range(1, 8).Select(Function(i) If(i = 1, "KeyItem1,1,取引先,T,10,H,L", "KeyItem" & i & ",0,,T,10,H,L"))
        File.WriteAllLines(env & "/" & kind & "/項目定義_" & kind & ".csv", defs, sjis)
        Using cn As New SqlConnection(cs)
            cn.Open()
            For Each r In rows   ' {stamp, key1, path[, key2]}
                ' With no column list, the 14 values follow the table's own order: stamp, kind,
                ' registrant ds, access 1, retention date, eight key items (two from the row, six
                ' empty), then the path.
                Dim cmd As New SqlCommand("INSERT INTO dbo.tbl_DocRegdb VALUES (@t,@k,'ds','1','2030/12/31',@k1,@k2,'','','','','','',@p)", cn)
                cmd.Parameters.AddWithValue("@t", r(0))
                cmd.Parameters.AddWithValue("@k", kind)
                cmd.Parameters.AddWithValue("@k1", r(1))
                cmd.Parameters.AddWithValue("@k2", If(r.Length > 3, r(3), ""))
                cmd.Parameters.AddWithValue("@p", r(2))
                cmd.ExecuteNonQuery()
                ' Each file's content includes its path, so no two files are alike.
                File.WriteAllText(root & "/" & r(2).Replace("\", "/"), "%PDF-1.4 " & r(2))
            Next
        End Using
    End Sub

    Private Function Open() As DocSearcsql.frm_DocSearch
        Dim f As New DocSearcsql.frm_DocSearch()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' PerformClick does nothing unless the button can be selected, so the form must already be
    ''' shown; the grid's row count is the result.
    ''' </summary>
    Private Function Search(f As DocSearcsql.frm_DocSearch, kind As String, Optional key As String = "") As Integer
        f.cbx_DocKind.Text = kind
        f.txb_KeyItem1.Text = key
        f.btn_Search.PerformClick()
        Return f.DataGridView1.RowCount
    End Function

    ''' <summary>
    ''' Setting CurrentCell and Selected in code raises no CellClick, so the handler is invoked
    ''' directly with column 1 and the row.
    ''' </summary>
    Private Sub Pick(f As DocSearcsql.frm_DocSearch, row As Integer)
        f.DataGridView1.ClearSelection()
        f.DataGridView1.CurrentCell = f.DataGridView1(1, row)
        f.DataGridView1.Rows(row).Selected = True
        Invoke(f, "DataGridView1_CellClick", f.DataGridView1, New DataGridViewCellEventArgs(1, row))
    End Sub

    ''' <summary>
    ''' NonPublic also reaches the grid's protected OnMouseDown and OnMouseUp.
    ''' </summary>
    Private Shared Sub Invoke(f As Object, name As String, ParamArray args As Object())
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    ''' <summary>
    ''' Returns only the first matching row's columns joined by "|", or Nothing when no row has that
    ''' path; cols is inserted into the SQL text as written.
    ''' </summary>
    Private Function Row(path As String, Optional cols As String = "tbl_DocKind, tbl_KeyItem1") As String
        Using cn As New SqlConnection(cs)
            cn.Open()
            Dim cmd As New SqlCommand("SELECT " & cols & " FROM dbo.tbl_DocRegdb WHERE tbl_regfilepath = @p", cn)
            cmd.Parameters.AddWithValue("@p", path)
            Using r = cmd.ExecuteReader()
                Return If(r.Read(), String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) r(i))), Nothing)
            End Using
        End Using
    End Function

    <Fact>
    Public Sub Search_by_storage_kind_name_and_key_shows_the_rows_and_count_and_says_when_none()
        Directory.CreateDirectory(root & "/S1/B1/C1/F10")   ' a folder whose name begins with F1: not under F1
        ' Rows are {stamp, key1, path, key2}; two lie in F1 and one in F10.
        Register("DS検索", {"2024-0115-103000", "120000", "S1\B1\C1\F1\見積A.pdf", "東京商事"}, {"2024-0116-090000", "35000", "S1\B1\C1\F1\見積B.pdf", "大阪商会"}, {"2024-0117-090000", "8000", "S1\B1\C1\F10\見積C.pdf", "京都商店"})
        ' 金額 (K) and 取引先 (T) with 文字数 left empty, as the item editor allows (省略値12)
        File.WriteAllLines(env & "/DS検索/項目定義_DS検索.csv", {"KeyItem1,1,金額,K,,D,R", "KeyItem2,1,取引先,T,,H,L"}.Concat(Enumerable.Range(3, 6).Select(Function(i) "KeyItem" & i & ",0,,T,10,H,L")), sjis)
        Dim f = Open()
        f.cbx_DocKind.Text = "DS検索"
        ' Choosing a kind whose widths are empty must raise no box.
        Assert.Empty(Dialogs.Shown)
        Assert.True(f.txb_KeyItem1.Visible AndAlso f.txb_KeyItem1.Width > 0 AndAlso f.txb_KeyItem2.Visible)
        f.cbx_StorageName.Text = "S1"
        f.Cbx_SyokoName.Text = "B1" : f.cbx_CabinetName.Text = "C1" : f.cbx_FolderName.Text = "F1"
        f.txb_DocName.Text = "見積"
        ' Storage S1/B1/C1/F1 with name 見積 gives 見積A and 見積B, excluding 見積C in F10.
        Assert.Equal(2, Search(f, "DS検索"))
        Assert.Equal("検索結果：2件", f.lb_dgvcount.Text)
        ' the second search sends only its own parameters; 金額 is compared without its commas
        Assert.Equal(1, Search(f, "DS検索", "35,000"))
        ' Column 14 of the grid holds the relative path.
        Assert.Equal("S1\B1\C1\F1\見積B.pdf", f.DataGridView1(14, 0).Value)
        Assert.Equal(0, Search(f, "DS検索", "99000"))
        Assert.Equal("条件に合致したレコードはありません", f.InfoMsg2.Text)
        ' 大阪 is part of 大阪商会, and the folder and name conditions still apply, giving one row.
        f.txb_KeyItem2.Text = "大阪"
        Assert.Equal(1, Search(f, "DS検索"))
        f.txb_KeyItem2.Text = ""
        f.txb_DocName.Text = "見積A "   ' the trailing space is no word of its own
        Assert.Equal(1, Search(f, "DS検索"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Picking_a_row_fills_the_fields_and_shows_the_allowed_buttons()
        Register("DS選択", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\選択A.pdf"})
        Dim f = Open()
        Search(f, "DS選択")
        Pick(f, 0)
        ' The document name is the file name without its extension.
        Assert.Equal("選択A", f.txb_DocName.Text)
        Assert.Equal("東京商事", f.txb_KeyItem1.Text)
        Assert.Equal({"S1", "B1", "C1", "F1"}, {f.cbx_StorageName.Text, f.Cbx_SyokoName.Text, f.cbx_CabinetName.Text, f.cbx_FolderName.Text})
        Assert.Equal("S1\B1\C1\F1\選択A.pdf", f.lb_regdbpath.Text)
        Assert.True(f.btn_UPdate.Visible AndAlso f.btn_move.Visible AndAlso f.btn_delete.Visible)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Open_with_continuous_view_writes_DocContinulist_and_shows_the_viewer()
        Register("DS開く", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\開くA.pdf"})
        Dim f = Open()
        Search(f, "DS開く")
        Pick(f, 0)
        f.chk_Continu.Checked = True   ' (without it the file goes to Process.Start, which this Mono can't do)
        Dim shown As String = Nothing
        ' The viewer's document name is captured the moment it shows.
        CloseWhenShown("Frm_DocViewer", Sub(v) shown = CType(v, DocSearcsql.Frm_DocViewer).lb_DocName.Text)
        f.Exec_DocOpen()
        ' One comma-separated line per listed row: stamp, kind, registrant, access, retention
        ' date, document name, eight items and the path, fifteen fields in all.
        Assert.Equal("2024-0115-103000,DS開く,ds,1,2030/12/31,開くA,東京商事,,,,,,,,S1\B1\C1\F1\開くA.pdf",
                     File.ReadAllText(TestEnv.IniFolder & "/DocContinulist.ini", sjis).TrimEnd())
        Assert.Equal("開くA", shown)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Viewer_shows_each_listed_document_and_says_when_one_is_missing()
        Register("DS連続", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\連続A.pdf"})
        File.WriteAllLines(TestEnv.IniFolder & "/DocContinulist.ini", {
            "2024-0115-103000,DS連続,ds,1,,連続A,東京商事,,,,,,,,S1\B1\C1\F1\連続A.pdf",
            "2024-0115-110000,DS連続,ds,1,,無い,大阪商会,,,,,,,,S1\B1\C1\F1\無い.pdf"}, sjis)
        Dim v As New DocSearcsql.Frm_DocViewer()
        v.Show()
        ' Only key 1 is filled, so the key label shows just 東京商事.
        Assert.Equal({"DS連続", "連続A", "東京商事", ""}, {v.lb_DocKind.Text, v.lb_DocName.Text, v.lb_KeyItems.Text, v.ErrMsg1.Text})
        Assert.False(v.btn_Prev.Enabled)
        v.btn_Next.PerformClick()
        Assert.Equal("大阪商会", v.lb_KeyItems.Text)
        Assert.Contains("存在しません", v.ErrMsg1.Text)
        Assert.False(v.btn_Next.Enabled)
        v.btn_Prev.PerformClick()
        Assert.Equal("連続A", v.lb_DocName.Text)
        v.Dispose()
    End Sub

    <Fact>
    Public Sub Update_renames_the_file_and_updates_the_row_and_logs_it()
        Register("DS修正", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\修正A.pdf"})
        Dim f = Open()
        Search(f, "DS修正")
        Pick(f, 0)
        ' いいえ at 修正の確認 changes nothing and reports no update
        f.txb_KeyItem1.Text = "東京商"
        Dialogs.Watch()
        Dialogs.Replies.Enqueue(DialogResult.No)
        f.exec_Update()
        Assert.Equal("修正処理をキャンセルしました", f.InfoMsg1.Text)
        Assert.Equal("DS修正|東京商事", Row("S1\B1\C1\F1\修正A.pdf"))
        ' A new name and a new key: the file is renamed and the row's path and key follow it.
        f.txb_DocName.Text = "修正B"
        f.txb_KeyItem1.Text = "京都商事"
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        f.exec_Update()
        Assert.Equal("", f.ErrMsg1.Text)
        Assert.True(File.Exists(root & "/S1/B1/C1/F1/修正B.pdf"))
        Assert.False(File.Exists(root & "/S1/B1/C1/F1/修正A.pdf"))
        Assert.Equal("DS修正|京都商事", Row("S1\B1\C1\F1\修正B.pdf"))
        ' Registrant, access and retention date must survive the update unchanged.
        Assert.Equal("ds|1|2030/12/31", Row("S1\B1\C1\F1\修正B.pdf", "tbl_登録者, tbl_アクセス権, tbl_保存期限"))
        Assert.Contains("データ修正", File.ReadAllText(logdir & "/RkOpelog.csv", sjis))
        ' an update that the database refuses says so
        Pick(f, 0)
        f.txb_KeyItem1.Text = "奈良商事"
        ' ConectionStringText is a private field; pointing it at port 1 on loopback ("host,port"
        ' in SQL Server syntax) makes the update fail to connect.
        f.GetType().GetField("ConectionStringText", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, cs.Replace(TestEnv.SqlHost, "127.0.0.1,1"))
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        f.exec_Update()
        Assert.Equal("データベースを更新できませんでした", f.ErrMsg1.Text)
        ' The failed update leaves the row as the successful one left it.
        Assert.Equal("DS修正|京都商事", Row("S1\B1\C1\F1\修正B.pdf"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Update_after_one_click_on_a_row_changes_only_the_edited_keyword()
        Register("DS一押", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\一押A.pdf", "件名A"}, {"2024-0115-103001", "大阪商会", "S1\B1\C1\F1\一押B.pdf", "件名B"})
        File.WriteAllLines(env & "/DS一押/項目定義_DS一押.csv", {"KeyItem1,1,取引先,T,10,H,L", "KeyItem2,1,件名,T,10,H,L"}.Concat(Enumerable.Range(3, 6).Select(Function(i) "KeyItem" & i & ",0,,T,10,H,L")), sjis)
        Dim f = Open()
        Search(f, "DS一押")
        ' one click as Mono raises it: the mouse-down sets the current cell, raises CellClick, then selects the row
        Dim grid = f.DataGridView1
        ' The mouse goes down at the centre of column 1 in row 1; for a cell 100 wide at X 200
        ' that is 250.
        Dim cell = grid.GetCellDisplayRectangle(1, 1, False)
        Dim down As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        Invoke(grid, "OnMouseDown", down)
        Invoke(grid, "OnMouseUp", down)
        Assert.Equal({"大阪商会", "件名B"}, {f.txb_KeyItem1.Text, f.txb_KeyItem2.Text})
        f.txb_KeyItem1.Text = "京都商事"
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        f.exec_Update()
        Assert.Equal("", f.ErrMsg1.Text)
        ' Only row B changes, and key 2 keeps its value although only key 1 was edited.
        Assert.Equal("京都商事|件名B", Row("S1\B1\C1\F1\一押B.pdf", "tbl_KeyItem1, tbl_KeyItem2"))
        Assert.Equal("東京商事|件名A", Row("S1\B1\C1\F1\一押A.pdf", "tbl_KeyItem1, tbl_KeyItem2"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Move_moves_the_file_to_the_chosen_folder_and_updates_the_row()
        Register("DS移動", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\移動A.pdf"}, {"2024-0116-103000", "大阪商会", "S1\B1\C1\F2\移動B.pdf"})
        Dim f = Open()
        Search(f, "DS移動")
        ' The F1 row is found by its path, since the grid's order is not assumed.
        Dim inF1 = If(CStr(f.DataGridView1(14, 0).Value).Contains("F1"), 0, 1)
        ' a row that already lies in the destination is selected too; its file must stay. The row
        ' selected last comes first in SelectedRows, and its folder is the one compared.
        Pick(f, 1 - inF1)
        f.DataGridView1.Rows(inF1).Selected = True
        ' F2 is the destination, where 移動B already lies.
        f.cbx_FolderName.Text = "F2"
        Dialogs.Watch()
        ' 移動 is confirmed; a later box (overwrite, then "still open" for a file that is gone) ends it
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        Dialogs.Replies.Enqueue(DialogResult.No)
        f.exec_Move()
        Assert.Equal("選択されている文書を移動しました", f.InfoMsg1.Text)
        Assert.True(File.Exists(root & "/S1/B1/C1/F2/移動A.pdf"))
        Assert.True(File.Exists(root & "/S1/B1/C1/F2/移動B.pdf"))
        Assert.Equal("DS移動|東京商事", Row("S1\B1\C1\F2\移動A.pdf"))
        Assert.Contains("文書移動", File.ReadAllText(logdir & "/RkOpelog.csv", sjis))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Delete_moves_the_file_to_DUSTBOX_records_the_row_and_deletes_it()
        Register("DS削除", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\削除A.pdf"}, {"2024-0116-103000", "東京商事", "S1\B1\C1\F1\削除B.pdf"}, {"2024-0117-103000", "東京商事", "S1\B1\C1\F1\削除C.pdf"})
        Dim f = Open()
        Search(f, "DS削除")
        ' Rows are found by the end of their path, because indexes shift as rows are deleted.
        Dim rowOf = Function(name As String) f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(14).Value).EndsWith(name)).Index
        Pick(f, rowOf("削除A.pdf"))
        Dialogs.Watch()
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        f.exec_Delete()
        Assert.True(File.Exists(root & "/DUSTBOX/削除A.pdf"))
        ' The deleted row is recorded tab-separated, with its stamp and kind.
        Assert.Contains(vbTab & "2024-0115-103000" & vbTab & "DS削除" & vbTab, File.ReadAllText(logdir & "/DocSearchDeleteRec.tsv", sjis))
        Assert.Null(Row("S1\B1\C1\F1\削除A.pdf"))
        Assert.Matches(",文書削除,.*,DS削除,削除A.pdf,", File.ReadAllText(logdir & "/RkOpelog.csv", sjis))
        ' a delete that the database refuses keeps the row on screen and logs no deletion
        Dim connection = f.GetType().GetField("ConectionStringText", BindingFlags.NonPublic Or BindingFlags.Instance)
        connection.SetValue(f, cs.Replace(TestEnv.SqlHost, "127.0.0.1,1"))
        Pick(f, rowOf("削除B.pdf"))
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        f.exec_Delete()
        connection.SetValue(f, cs)
        Assert.Equal("データベースから削除できませんでした", f.ErrMsg1.Text)
        ' The first delete removed A; B stays on screen after the refused delete, so two rows
        ' remain.
        Assert.Equal(2, f.DataGridView1.RowCount)
        Assert.DoesNotContain("削除B.pdf", File.ReadAllText(logdir & "/RkOpelog.csv", sjis))
        ' a record file that cannot be opened closes the screen, and the deletion goes no further
        Using lock As New FileStream(logdir & "/DocSearchDeleteRec.tsv", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Pick(f, rowOf("削除C.pdf"))
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            f.exec_Delete()
        End Using
        Assert.True(f.IsDisposed)
        ' The form is closed by then, so the error is read from the last box shown.
        Assert.Contains("DocSearchDeleteRec.tsv　のOpen処理でエラーが発生しました。", Dialogs.Shown.Last())
        Assert.True(File.Exists(root & "/S1/B1/C1/F1/削除C.pdf"))
        Assert.NotNull(Row("S1\B1\C1\F1\削除C.pdf"))
    End Sub

    <Fact>
    Public Sub SaveCsv_writes_the_selected_rows()
        Register("DS保存", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\保存A.pdf"})
        Dim f = Open()
        Search(f, "DS保存")
        Pick(f, 0)
        Dim csv = TestEnv.NewDir() & "/out.csv"
        f.SaveFileDialog1.FileName = csv
        ' Mono's save dialog is a form: its save button keeps the given name
        CloseWhenShown("DialogForm", Sub(d) CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f.SaveFileDialog1), Button).PerformClick(), DialogResult.OK)
        ' The handler is invoked with the form as sender once the dialog's save button is primed.
        Invoke(f, "btn_Savefile_m_Click", f, EventArgs.Empty)
        ' The CSV holds twelve fields: stamp, kind, document name, eight items and the path,
        ' without registrant, access or retention date.
        Assert.Equal("2024-0115-103000,DS保存,保存A,東京商事,,,,,,,,S1\B1\C1\F1\保存A.pdf", File.ReadAllText(csv, sjis).TrimEnd())
        ' a second save that is cancelled leaves the earlier file as it is
        File.WriteAllText(csv, "earlier", sjis)
        ' This time the dialog closes without its save button being pressed.
        CloseWhenShown("DialogForm", Sub(d) d.Tag = Nothing)
        Invoke(f, "btn_Savefile_m_Click", f, EventArgs.Empty)
        Assert.Equal("earlier", File.ReadAllText(csv, sjis))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Head_and_tail_patterns_match_at_the_head_and_at_the_tail()
        Register("DS一致", {"2024-0115-103000", "ABC商事", "S1\B1\C1\F1\一致A.pdf"}, {"2024-0115-103001", "商事ABC", "S1\B1\C1\F1\一致B.pdf"})
        Dim f = Open()
        ' F matches ABC at the head and R at the tail; each pass should keep exactly one of the
        ' two rows.
        For Each t In {"F", "R"}
            Dim cmd As String = ""
            f.clear_Table()
            ' SearchParameters is a private field that persists between builds; emptying it keeps
            ' the F pass's parameters out of the R pass.
            CType(f.GetType().GetField("SearchParameters", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), IList).Clear()
            ' The kind is added with match type L before the key condition.
            f.createsqlcmdKeyword("tbl_DocKind", "DS一致", "L", cmd)
            f.createsqlcmdKeyword("tbl_KeyItem1", "ABC", t, cmd)
            f.Exec_sql_DocSearch(cmd)
            f.Show_DocSearch_DataGridview()
            Assert.Equal(1, f.DataGridView1.RowCount)
            ' Column 6 holds key 1.
            Assert.Equal(If(t = "F", "ABC商事", "商事ABC"), f.DataGridView1(6, 0).Value)
        Next
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Registration_date_range_includes_its_end_day()
        Register("DS期間", {"2024-0115-103000", "東京商事", "S1\B1\C1\F1\期間A.pdf"}, {"2024-0116-090000", "東京商事", "S1\B1\C1\F1\期間B.pdf"})
        Dim f = Open()
        ' The same start and end day must still include the row stamped 10:30 on that day.
        f.txb_DocRegDateS.Text = "2024/01/15"
        f.txb_DocRegDateE.Text = "2024/01/15"
        Assert.Equal(1, Search(f, "DS期間"))
        f.txb_DocRegDateS.Text = "2024/01/14"
        ' The 16th is included, so the row stamped 09:00 that day is found too.
        f.txb_DocRegDateE.Text = "2024/01/16"
        Assert.Equal(2, Search(f, "DS期間"))
        f.Dispose()
    End Sub
End Class
