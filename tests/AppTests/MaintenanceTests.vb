Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' The maintenance jobs (チェックリスト/ＤＢメンテ, 削除データ復活, ﾌｫﾙﾀﾞ名変更, パス名置換,
''' 文書の種類分割, 文書削除, ファイル一覧) driven through their forms, on ini files, rows and files
''' laid out as the program writes them.
''' </summary>
Public Class MaintenanceTests
    ''' <summary>
    ''' Shared by every fixture file written and read in these tests, so Japanese kinds and names
    ''' are encoded the same way on both sides of each check.
    ''' </summary>
    Private ReadOnly SJIS As Encoding = Encoding.GetEncoding("shift_jis")
    ''' <summary>
    ''' Root is the storage root that SystemCtl.ini names; DataDir, EnvDir and LogDir are the
    ''' folders that SystemCommon.ini points at; Cs is filled by ContctionStrings at the end of the
    ''' constructor.
    ''' </summary>
    Private ReadOnly Root, DataDir, EnvDir, LogDir, Cs As String

    Public Sub New()
        ' Evaluated only for whatever TestEnv.Home does on first use; the value itself is not
        ' kept.
        Dim unused = TestEnv.Home
        ' Four folders from TestEnv.NewDir, taken anew for each test because xUnit creates a new
        ' instance of the class for every test.
        Root = TestEnv.NewDir() : DataDir = TestEnv.NewDir() : EnvDir = TestEnv.NewDir() : LogDir = TestEnv.NewDir()
        ' Folder values are written inside double quotes, while SystemCtl.ini below holds its host
        ' and root unquoted.
        File.WriteAllLines(TestEnv.IniFolder & "/SystemCommon.ini", {"SystemEnvFolder=""" & EnvDir & """",
            "SystemDataFolder=""" & DataDir & """", "SystemLogFolder=""" & LogDir & """"}, SJIS)
        File.WriteAllLines(TestEnv.IniFolder & "/SystemCtl.ini", {"[SystemCtl]", "SQLServerHostName=" & TestEnv.SqlHost,
            "StorageRootPath=" & Root}, SJIS)
        ' Makes mtuser the logged-in user, the same ID that InsertRow stores as the registrant of
        ' every row.
        File.WriteAllLines(TestEnv.IniFolder & "/currentlogin.ini", {"mtuser,ＭＴ利用者"}, SJIS)
        ' Writes the connection string for the test host into Cs; every Sql call opens its
        ' connection with it.
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, Cs)
    End Sub

    ''' <summary>A file under the storage root (relative path with backslashes).</summary>
    Private Function Doc(rel As String) As String
        ' Joined with backslashes like the stored tbl_regfilepath values; CreateDirectory makes
        ' any missing parents and leaves existing ones alone, and the %PDF content only marks the
        ' file as present.
        Dim full = Root & "\" & rel
        Directory.CreateDirectory(Path.GetDirectoryName(full))
        File.WriteAllText(full, "%PDF")
        Return full
    End Function

    Private Sub InsertRow(ts As String, kind As String, rel As String)
        ' The registrant is mtuser, access and retention are empty, and tbl_regfilepath is the
        ' root-relative backslash path, for example M1\A\C1\F1\m1.pdf.
        Sql("INSERT INTO tbl_DocRegdb(tbl_TimeStamp,tbl_DocKind,tbl_登録者,tbl_アクセス権,tbl_保存期限,tbl_KeyItem1,tbl_regfilepath) VALUES(@p1,@p2,'mtuser','','','k1',@p3)", ts, kind, rel)
    End Sub

    Private Function Sql(text As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection(Cs)
            cn.Open()
            Dim cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & (i + 1), values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub Click(form As Form, handler As String)
        ' Calls the form's private mouse handler by reflection with a sender of Nothing and one
        ' left click; a misspelt handler name makes GetMethod return Nothing, and Invoke then
        ' throws NullReferenceException.
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form,
            {Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    <Fact>
    Public Sub DbMente_checks_the_chosen_rows_and_deletes_rows_and_files()
        Dim f = Doc("M1\A\C1\F1\m1.pdf")
        InsertRow("2026-1201-100001", "MT削除", "M1\A\C1\F1\m1.pdf")
        Dim other = Doc("M1\A\C1\F10\m2.pdf")   ' a folder whose name begins with F1: not under F1
        InsertRow("2026-1201-100002", "MT削除", "M1\A\C1\F10\m2.pdf")
        ' The kind list holds only this test's kind, and it is written before the form is created.
        File.WriteAllLines(EnvDir & "/文書の種類.csv", {"MT削除"}, SJIS)
        Using form As New DocSearcsql.frm_dbMente()
            form.Show()
            ' The storage box starts on M1, the only storage folder under this test's fresh root.
            Assert.Equal("M1", form.cbx_StorageName.Text)
            form.cbx_CabinetName.Text = "C1" : form.cbx_FolderName.Text = "F1"
            form.cbx_DocKind.Text = "MT削除"
            ' The search on F1 finds one row; the F10 row must not match even though its path
            ' begins with the same characters.
            form.検索ボタンクリック()
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            form.DataGridView1.Rows(0).Selected = True
            ' Watch starts capturing message boxes, and the queued replies answer, in order, the
            ' confirmations the check shows.
            Dialogs.Watch()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(form, "btn_delete_m_MouseClick")
            ' The one selected row has its file on disk, so one row is counted as existing.
            Assert.Equal("1", form.lb_ExistCount.Text)
            ' Action 1 removes both the rows and their files; exec_Delete then hides the choice of
            ' actions.
            form.rbt_Action1.Checked = True
            form.exec_Delete()
            Assert.False(form.grp_OpeAction.Visible)
        End Using
        ' The F1 file is gone, while the F10 file and its row survive because the delete acted on
        ' the checked row alone.
        Assert.False(File.Exists(f))
        Assert.True(File.Exists(other))
        Assert.Equal("M1\A\C1\F10\m2.pdf", Sql("SELECT tbl_regfilepath FROM tbl_DocRegdb WHERE tbl_DocKind='MT削除'"))
    End Sub

    <Fact>
    Public Sub DbMente_after_a_delete_offers_no_execute_until_a_new_check()
        Doc("M2\A\C1\F1\a.pdf")
        InsertRow("2026-1201-100011", "MT再削除", "M2\A\C1\F1\a.pdf")
        ' This row's file is never created, so the check counts it as missing.
        InsertRow("2026-1201-100012", "MT再削除", "M2\A\C1\F1\gone.pdf")
        File.WriteAllLines(EnvDir & "/文書の種類.csv", {"MT再削除"}, SJIS)
        Using form As New DocSearcsql.frm_dbMente()
            form.Show()
            form.cbx_DocKind.Text = "MT再削除"
            form.検索ボタンクリック()
            form.DataGridView1.Rows(0).Selected = True
            form.DataGridView1.Rows(1).Selected = True
            Dialogs.Watch()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(form, "btn_delete_m_MouseClick")
            ' Of the two selected rows only gone.pdf lacks a file, hence the count of 1.
            Assert.Equal("1", form.lb_NothingCount.Text)
            ' Action 2 removes only rows without a file, so the a.pdf row stays and the grid is
            ' listed again with that one row.
            form.rbt_Action2.Checked = True
            form.exec_Delete()
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            Assert.Equal("文書が存在しない検索データのみを削除しました", form.InfoMsg2.Text)
            Assert.Equal("検索結果：1件", form.InfoMsg1.Text)
            ' Both result panels are hidden afterwards, so no execute is offered again until a new
            ' check is run.
            Assert.False(form.grp_OpeAction.Visible)
            Assert.False(form.Grp_DocCount.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ReDocreg_restores_file_and_row_with_its_access_and_limit()
        ' The target folder already exists, and the file waits in DUSTBOX under its bare name.
        Directory.CreateDirectory(Root & "/R1/A/C1/F1")
        Directory.CreateDirectory(Root & "/DUSTBOX")
        File.WriteAllText(Root & "/DUSTBOX/r1.pdf", "%PDF")
        ' frm_DocSearch's Edit_DelReclist: deletion time, then its grid columns 0 to 14, each with a tab.
        File.WriteAllLines(LogDir & "/DocSearchDeleteRec.tsv", {String.Join(vbTab, {"2026/12/01 10:00:00",
            "2026-1201-090000", "MT復活", "mtuser", "総務", "2030/03/31", "r1", "k1", "k2", "", "", "", "", "", "",
            "R1\A\C1\F1\r1.pdf", ""})}, SJIS)
        ' Watch is started before the form opens, so a dialog shown while loading would also be
        ' captured.
        Dialogs.Watch()
        Using form As New DocSearcsql.Frm_ReDocreg()
            form.Show()
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            form.DataGridView1.Rows(0).Selected = True
            form.ExecOthrsGo()
            ' Exactly one dialog is shown, the success message, and the restored entry leaves the
            ' grid.
            Assert.StartsWith("データを復活しました。", Dialogs.Shown.Single())
            Assert.Equal(0, form.DataGridView1.Rows.Count)
        End Using
        Assert.True(File.Exists(Root & "/R1/A/C1/F1/r1.pdf"))
        Assert.False(File.Exists(Root & "/DUSTBOX/r1.pdf"))
        ' Access right and retention limit come from the fifth and sixth tab fields of the log
        ' line, that is grid columns 3 and 4.
        Assert.Equal("総務", Sql("SELECT tbl_アクセス権 FROM tbl_DocRegdb WHERE tbl_regfilepath=@p1", "R1\A\C1\F1\r1.pdf"))
        Assert.Equal("2030/03/31", Sql("SELECT tbl_保存期限 FROM tbl_DocRegdb WHERE tbl_regfilepath=@p1", "R1\A\C1\F1\r1.pdf"))
        ' The restored entry is removed from the deletion log, which here leaves it with no lines.
        Assert.Empty(File.ReadAllLines(LogDir & "/DocSearchDeleteRec.tsv"))
    End Sub

    <Fact>
    Public Sub ReDocreg_purges_the_entry_and_file_selected_in_a_sorted_list()
        Directory.CreateDirectory(Root & "/DUSTBOX")
        ' Entry i gets a deletion day and a timestamp that both grow with i, so p2 is the newer
        ' deletion; each path is P1\ plus the name.
        Dim entries = {"p1", "p2"}.Select(Function(n, i) String.Join(vbTab, {"2026/12/0" & (i + 1) & " 10:00:00",
            "2026-1201-09000" & i, "MT消去", "mtuser", "", "", n, "", "", "", "", "", "", "", "", "P1\" & n & ".pdf", ""})).ToArray()
        File.WriteAllLines(LogDir & "/DocSearchDeleteRec.tsv", entries, SJIS)
        File.WriteAllText(Root & "/DUSTBOX/p1.pdf", "%PDF")
        File.WriteAllText(Root & "/DUSTBOX/p2.pdf", "%PDF")
        Dialogs.Watch()
        Using form As New DocSearcsql.Frm_ReDocreg()
            form.Show()
            ' as a click on the header does: the newest deletion comes first
            form.DataGridView1.Sort(form.DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)
            ' Clearing any default selection leaves only the top row, p2 after the descending
            ' sort, chosen.
            form.DataGridView1.ClearSelection()
            form.DataGridView1.Rows(0).Selected = True
            Click(form, "btn_delete_m_MouseClick")
        End Using
        ' The purge follows the sorted row, not the row's position in the file: p2's line and file
        ' go, and p1's stay.
        Assert.Equal({entries(0)}, File.ReadAllLines(LogDir & "/DocSearchDeleteRec.tsv", SJIS))
        Assert.Equal({True, False}, {File.Exists(Root & "/DUSTBOX/p1.pdf"), File.Exists(Root & "/DUSTBOX/p2.pdf")})
    End Sub

    ''' <summary>
    ''' Opens frm_ChangeFolder with S9\A\C1\F1 as source and the same path with newFolder as target.
    ''' </summary>
    Private Function ChangeFolderForm(newFolder As String) As DocSearcsql.frm_ChangeFolder
        Dim form As New DocSearcsql.frm_ChangeFolder()
        form.Show()
        form.cbx_StorageName.Text = "S9" : form.cbx_SyokoName.Text = "A" : form.cbx_CabinetName.Text = "C1" : form.cbx_FolderName.Text = "F1"
        form.cbx_NewStorageName.Text = "S9" : form.cbx_NewSyokoName.Text = "A" : form.cbx_NewCabinetName.Text = "C1" : form.cbx_NewFolderName.Text = newFolder
        Return form
    End Function

    <Fact>
    Public Sub ChangeFolder_moves_files_updates_paths_and_removes_the_old_folder()
        Doc("S9\A\C1\F1\c.pdf")
        InsertRow("2026-1201-100003", "MT変更", "S9\A\C1\F1\c.pdf")
        Using form = ChangeFolderForm("F2")
            Dialogs.Watch()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(form, "btn_exec_m_MouseClick")
            ' Both error labels empty means the move reported no error.
            Assert.Equal("", form.ErrMsg1.Text & form.ErrMsg2.Text)
        End Using
        Assert.True(File.Exists(Root & "/S9/A/C1/F2/c.pdf"))
        ' The emptied F1 folder is removed once its file has moved.
        Assert.False(Directory.Exists(Root & "/S9/A/C1/F1"))
        Assert.Equal("S9\A\C1\F2\c.pdf", Sql("SELECT tbl_regfilepath FROM tbl_DocRegdb WHERE tbl_TimeStamp='2026-1201-100003'"))
    End Sub

    <Fact>
    Public Sub ChangeFolder_moves_only_the_chosen_storage_and_keeps_the_row_of_a_file_that_cannot_move()
        ' S_50 begins with S_5, and SX5 would match S_5 if the underscore were read as a
        ' one-character wildcard as in SQL LIKE; both storages must be left where they are.
        Doc("S_5\A\C1\F1\S_5a.pdf") : InsertRow("2026-1201-100031", "MT変更", "S_5\A\C1\F1\S_5a.pdf")
        Doc("S_5\A\C1\F1\c.pdf") : InsertRow("2026-1201-100032", "MT変更", "S_5\A\C1\F1\c.pdf")
        ' A different c.pdf already sits at the target, so the S_5 c.pdf cannot be moved there.
        File.WriteAllText(Doc("T_5\A\C1\F1\c.pdf"), "other")
        Doc("S_50\A\C1\F1\d.pdf") : InsertRow("2026-1201-100033", "MT変更", "S_50\A\C1\F1\d.pdf")
        Doc("SX5\A\C1\F1\e.pdf") : InsertRow("2026-1201-100034", "MT変更", "SX5\A\C1\F1\e.pdf")
        Using form As New DocSearcsql.frm_ChangeFolder()
            form.Show()
            ' Only the storage names are set, source S_5 and target T_5.
            form.cbx_StorageName.Text = "S_5" : form.cbx_NewStorageName.Text = "T_5"
            Dialogs.Watch()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(form, "btn_exec_m_MouseClick")
        End Using
        ' Reads a row back by the last digit of its timestamp, 1 to 4 in the order of the inserts
        ' above.
        Dim rowOf = Function(n As Integer) Sql("SELECT tbl_regfilepath FROM tbl_DocRegdb WHERE tbl_TimeStamp='2026-1201-10003" & n & "'")
        ' S_5a.pdf keeps S_5 in its file name, because only the storage part of the path is
        ' replaced.
        Assert.Equal("T_5\A\C1\F1\S_5a.pdf", rowOf(1))
        Assert.True(File.Exists(Root & "/T_5/A/C1/F1/S_5a.pdf"))
        ' the target already held a c.pdf: the file stays, and so does its row
        Assert.Equal("S_5\A\C1\F1\c.pdf", rowOf(2))
        Assert.True(File.Exists(Root & "/S_5/A/C1/F1/c.pdf"))
        Assert.Equal("other", File.ReadAllText(Root & "/T_5/A/C1/F1/c.pdf"))
        ' Rows of S_50 and SX5 keep their old paths, and their files stay in place.
        Assert.Equal({"S_50\A\C1\F1\d.pdf", "SX5\A\C1\F1\e.pdf"}, {rowOf(3), rowOf(4)})
        Assert.True(File.Exists(Root & "/S_50/A/C1/F1/d.pdf") AndAlso File.Exists(Root & "/SX5/A/C1/F1/e.pdf"))
    End Sub

    <Fact>
    Public Sub ChangeFolder_refuses_a_new_name_with_a_forbidden_character()
        Dim f = Doc("S9\A\C1\F1\c.pdf")
        ' F?2 holds ?, which a file name cannot carry; no reply is queued, since the form refuses
        ' before any confirmation.
        Using form = ChangeFolderForm("F?2")
            Click(form, "btn_exec_m_MouseClick")
            Assert.Equal("フォルダ名に禁則文字が含まれています", form.ErrMsg2.Text)
        End Using
        ' The source file stays where it was.
        Assert.True(File.Exists(f))
    End Sub

    <Fact>
    Public Sub PathStrReplace_writes_the_import_file_with_the_paths_replaced()
        ' Builds a 14-field tab line whose last field is the path; only that field is expected to
        ' change.
        Dim line = Function(kind As String, p As String) String.Join(vbTab, {"2026-1201-100004", kind, "mtuser", "", "", "k1", "", "", "", "", "", "", "", p})
        File.WriteAllLines(DataDir & "/in.tsv", {line("MT置換", "OLD\A\C1\F1\a.pdf"), line("MT置換", "X\A\C1\F1\b.pdf")}, SJIS)
        Using form As New DocSearcsql.frm_PathStrReplace()
            form.Show()
            form.txb_Targettsvfile.Text = DataDir & "\in.tsv"
            form.txb_changedfile.Text = DataDir & "\out.tsv"
            ' With OLD\ as the search text, X\A\C1\F1\b.pdf has nothing to replace and is written
            ' out unchanged.
            form.txb_BEFstr.Text = "OLD\"
            form.txb_AFTstr.Text = "NEW\"
            Dialogs.Watch()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(form, "btn_exec_m_MouseClick")
        End Using
        ' Both lines come out in their input order, the first with OLD\ turned into NEW\.
        Assert.Equal({line("MT置換", "NEW\A\C1\F1\a.pdf"), line("MT置換", "X\A\C1\F1\b.pdf")}, File.ReadAllLines(DataDir & "/out.tsv", SJIS))
    End Sub

    <Fact>
    Public Sub DocKindSep_writes_one_file_per_kind()
        ' 甲 and 乙 are the configured kinds; 丙 in the data is not among them.
        File.WriteAllLines(EnvDir & "/文書の種類.csv", {"甲", "乙"}, SJIS)
        Dim line = Function(kind As String) String.Join(vbTab, {"2026-1201-100005", kind, "", "", "", "", "", "", "", "", "", "", "", "S\" & kind & ".pdf"})
        ' Three lines: 甲 twice and 丙 once.
        File.WriteAllLines(DataDir & "/backup.tsv", {line("甲"), line("丙"), line("甲")}, SJIS)
        Using form As New DocSearcsql.frm_DocKindSep()
            form.Show()
            form.txb_DocKindSep.Text = DataDir & "\backup.tsv"
            Click(form, "btn_Exec_m_MouseClick")
            ' The last grid row's second column holds 3, the number of input lines.
            Assert.Equal("3", form.DataGridView1.Item(1, form.DataGridView1.Rows.Count - 1).Value)
        End Using
        ' Output file names carry today's date as yyyyMMdd, so the test builds the same stamp to
        ' find them.
        Dim day = Today.ToString("yyyyMMdd")
        Assert.Equal({line("甲"), line("甲")}, File.ReadAllLines(DataDir & "/検索データ_甲_" & day & ".tsv", SJIS))
        ' A kind missing from the list goes to the 未設定 file.
        Assert.Equal({line("丙")}, File.ReadAllLines(DataDir & "/検索データ_未設定_" & day & ".tsv", SJIS))
        ' No file is written for a configured kind that has no lines.
        Assert.False(File.Exists(DataDir & "/検索データ_乙_" & day & ".tsv"))
    End Sub

    ''' <summary>frm_DocDelete with its list loaded as btn_DocDeleteFile loads the chosen file.</summary>
    Private Function DocDeleteForm(ParamArray rels() As String) As DocSearcsql.frm_DocDelete
        ' One root-relative backslash path per line.
        File.WriteAllLines(DataDir & "/del.txt", rels, SJIS)
        Dim form As New DocSearcsql.frm_DocDelete()
        form.Show()
        Dim list As New List(Of String)
        ' The list is read with the form's own Master.StackDBlist, the way the chosen file is
        ' loaded.
        form.Master.StackDBlist(DataDir & "/del.txt", list)
        ' The list goes into the private DocDeletelist field through reflection; a wrong field
        ' name makes GetField return Nothing and SetValue throw.
        form.GetType().GetField("DocDeletelist", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, list)
        Return form
    End Function

    <Fact>
    Public Sub DocDelete_deletes_every_listed_file()
        Dim a = Doc("D1\x.pdf"), b = Doc("D1\y.pdf")
        Using form = DocDeleteForm("D1\x.pdf", "D1\y.pdf")
            Dialogs.Watch()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(form, "btn_Exec_m_MouseClick")
            Assert.Equal("削除処理が終了しました", form.InfoMsg1.Text)
        End Using
        ' Neither listed file remains.
        Assert.False(File.Exists(a) OrElse File.Exists(b))
    End Sub

    <Fact>
    Public Sub DocDelete_deletes_nothing_when_a_listed_file_is_missing()
        Dim a = Doc("D1\x.pdf")
        Using form = DocDeleteForm("D1\x.pdf", "D1\none.pdf")
            Click(form, "btn_Exec_m_MouseClick")
            ' One missing entry refuses the whole list: x.pdf, listed first, still exists
            ' afterwards.
            Assert.Equal("D1\none.pdf が存在しません", form.ErrMsg1.Text)
        End Using
        Assert.True(File.Exists(a))
    End Sub

    <Fact>
    Public Sub Filelist_lists_the_pdfs_with_size_and_page_count()
        Directory.CreateDirectory(Root & "/L1")
        ' Writes a real two-page PDF with iTextSharp, NewPage starting the second page, so the
        ' listing has a page count to read.
        Using fs As New FileStream(Root & "/L1/p.pdf", FileMode.Create)
            Dim pdf As New iTextSharp.text.Document()
            iTextSharp.text.pdf.PdfWriter.GetInstance(pdf, fs)
            pdf.Open()
            pdf.Add(New iTextSharp.text.Paragraph("1"))
            pdf.NewPage()
            pdf.Add(New iTextSharp.text.Paragraph("2"))
            pdf.Close()
        End Using
        ' A file under DUSTBOX, which the listing leaves out: the grid ends up with one row.
        Doc("DUSTBOX\q.pdf")
        Using form As New DocSearcsql.frm_filelist()
            form.Show()
            Click(form, "btn_exec_m_MouseClick")
            Assert.Equal("", form.ErrMsg1.Text)
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            ' Column 0 holds the path relative to the root with the platform separator, and column
            ' 2 the page count.
            Assert.Equal("L1" & Path.DirectorySeparatorChar & "p.pdf|2", form.DataGridView1.Item(0, 0).Value & "|" & form.DataGridView1.Item(2, 0).Value)
            ' The tree's first node has two child nodes, although the grid lists only one file.
            Assert.Equal(2, form.TreeView1.Nodes(0).Nodes.Count)
        End Using
    End Sub
End Class
