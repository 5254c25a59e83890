Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DocSearcsql

''' <summary>
''' 文書登録 (frm_DocReg), 一括登録用ファイル作成 (Frm_CrtSetFile) and 一括登録 (frm_RegSetFile) through
''' the forms' own handlers, with the ini files, a kind and the storage tree written as the program
''' would have written them.
''' </summary>
Public Class DocRegTests
    ''' <summary>
    ''' Shift_JIS is used for every ini, csv, tsv and log file these tests write or read back, so
    ''' the text matches what the forms parse and log.
    ''' </summary>
    Private Shared ReadOnly sjis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")
    ''' <summary>
    ''' root is the storage root, env holds the kind list and item definitions, and logDir is both
    ''' the data folder and the log folder; kind is unique per test instance, so its definition
    ''' folder and database rows stay apart from those of other tests.
    ''' </summary>
    Private ReadOnly root, env, logDir, kind As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets fresh folders, ini files and a
    ''' kind of its own.
    ''' </summary>
    Public Sub New()
        ' TestEnv.Home is read and discarded before anything else runs.
        Dim unused = TestEnv.Home
        ' Watching starts before any form exists, so every box a form raises during the test is
        ' seen.
        Dialogs.Watch()
        root = TestEnv.NewDir() : env = TestEnv.NewDir() : logDir = TestEnv.NewDir()
        ' The kind is 請求 plus the first 8 hex digits of a GUID, for example 請求3f2a9c1b.
        kind = "請求" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Paths are written in double quotes here; data and log both point at logDir, which is
        ' where RkOpelog.csv and the list of paths with forbidden characters are later read from.
        File.WriteAllLines(TestEnv.IniFolder & "\SystemCommon.ini", {"[SystemCommon]", "SystemEnvFolder=""" & env & """",
            "SystemDataFolder=""" & logDir & """", "SystemLogFolder=""" & logDir & """"}, sjis)
        ' The DocSearchCtl_Input section carries the SQL host and the quoted storage root under
        ' which registered files are expected.
        File.WriteAllLines(TestEnv.IniFolder & "\SystemCtl.ini", {"[DocSearchCtl_Input]", "CtlMode=Exec",
            "SQLServerHostName=" & TestEnv.SqlHost, "StorageRootPath=""" & root & """"}, sjis)
        ' The login line's first field, u10, is the registrant that Rows reads back as tbl_登録者 in
        ' the single-document tests.
        File.WriteAllLines(TestEnv.IniFolder & "\currentlogin.ini", {"u10,利用者10,0,0,0,1,1,1,1,1,1,1"}, sjis)
        ' 項目１ (required: it is in the naming rule) and 項目２ are shown; the kind's first folder is S\B
        File.WriteAllLines(env & "\文書の種類.csv", {kind & ",%項目１の値%&@_@&#0001#,S\B"}, sjis)
        ' Only KeyItem1 and KeyItem2 carry 1 in their second field; they are the two item boxes
        ' the tests expect to be shown, and their names 取引先 and 件名 begin the bulk tsv header.
        Dim defs As New List(Of String) From {"KeyItem1,1,取引先,T,20,H,L", "KeyItem2,1,件名,T,20,H,L"}
        ' Items 3 to 8 complete the eight definitions, which is why a bulk tsv row has eight item
        ' columns between the kind and the path.
        For i = 3 To 8 : defs.Add("KeyItem" & i & ",0,項目" & i & ",T,20,H,L") : Next
        Directory.CreateDirectory(env & "\" & kind)
        ' The definition file sits in a folder named after the kind; the bulk-file test deletes it
        ' to provoke 項目定義が行われていません.
        File.WriteAllLines(env & "\" & kind & "\項目定義_" & kind & ".csv", defs, sjis)
        ' The kind's first folder must exist under root, since single registrations are asserted
        ' to land in root\S\B.
        Directory.CreateDirectory(root & "\S\B")
    End Sub

    ''' <summary>
    ''' Calls a private instance handler by name with a null sender and a left single click, so both
    ''' MouseClick and Click handlers accept the arguments; a wrong name makes GetMethod return
    ''' Nothing and the call throw.
    ''' </summary>
    Private Shared Sub Click(target As Object, handler As String)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target,
            {Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    ''' <summary>A pick in the open list as Mono's list makes it: SelectedIndex, SelectionChangeCommitted, and SelectedIndexChanged again when the index was already that one.</summary>
    Private Shared Sub Choose(box As ComboBox, item As String)
        ' same must be read before the assignment; afterwards the comparison would always be true.
        ' An item not in the list gives IndexOf -1, which clears the selection.
        Dim same = box.SelectedIndex = box.Items.IndexOf(item)
        box.SelectedIndex = box.Items.IndexOf(item)
        ' Setting SelectedIndex to a new value already raises SelectedIndexChanged, so it is
        ' raised by hand only when the index did not change, as when the same kind is picked again
        ' after クリア.
        For Each raise In If(same, {"OnSelectionChangeCommitted", "OnSelectedIndexChanged"}, {"OnSelectionChangeCommitted"})
            GetType(ComboBox).GetMethod(raise, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>Presses 開く in the file dialog once it shows, on the name it was given.</summary>
    Private Shared Sub OpenWhenShown(dialog As OpenFileDialog)
        ' openSaveButton is a private field of Mono's FileDialog; pressing it makes the dialog
        ' accept the FileName set before the dialog opens.
        CloseWhenShown("DialogForm", Sub(d) CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button).PerformClick(), DialogResult.OK)
    End Sub

    ''' <summary>
    ''' Returns one "kind|登録者|key1|key2" string per row with that stored path, so comparing with a
    ''' one-element array also proves there is no duplicate row. The path is relative to the storage
    ''' root, such as S\B\A社_0001.pdf.
    ''' </summary>
    Private Shared Function Rows(regfilepath As String) As List(Of String)
        Dim cs = ""
        ' The program's own helper supplies the connection string for the test SQL host into cs.
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        Dim got As New List(Of String)
        Using cn As New SqlClient.SqlConnection(cs)
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand("SELECT tbl_DocKind, tbl_登録者, tbl_KeyItem1, tbl_KeyItem2 FROM dbo.tbl_DocRegdb WHERE tbl_regfilepath = @p", cn)
            cmd.Parameters.AddWithValue("@p", regfilepath)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    ' A column with no value concatenates as nothing, which is why bulk rows
                    ' without a registrant read back as kind||R社|件名R1.
                    got.Add(r(0) & "|" & r(1) & "|" & r(2) & "|" & r(3))
                End While
            End Using
        End Using
        Return got
    End Function

    ''' <summary>
    ''' Writes a file holding only a PDF header in a fresh folder, then shows the form before
    ''' filling it, so the form's load step has run before the test sets the scan path, kind and
    ''' keys.
    ''' </summary>
    Private Function NewDocReg(key1 As String) As frm_DocReg
        Dim scan = TestEnv.NewDir() & "\scan.pdf"
        File.WriteAllText(scan, "%PDF-1.4")
        Dim f As New frm_DocReg()
        f.Show()
        f.txb_ScanFilePath.Text = scan
        ' Setting the kind's Text alone is enough for the form to fill S and B from the kind's
        ' first folder, as the first test checks.
        f.cbx_DocKind.Text = kind
        f.txb_KeyItem1.Text = key1
        f.txb_KeyItem2.Text = "件名1"
        Return f
    End Function

    <Fact>
    Public Sub DocReg_copies_the_file_under_the_root_adds_its_row_and_logs_it()
        Dim f = NewDocReg("A社")
        Assert.Equal(New Drawing.Size(1264, 701), f.ClientSize)   ' fonts.conf: unscaled, as designed
        Assert.Equal("S", f.cbx_StorageName.Text)
        Assert.Equal("B", f.Cbx_SyokoName.Text)
        ' The blank-NG marker for item 1 is shown because that item is flagged required.
        Assert.True(f.lb_BlankNG1.Visible)
        ' Key 1 A社 and the kind's naming rule give the name A社_0001.
        f.btn_AutoFname_Click()
        Assert.Equal("A社_0001", f.txb_DocName.Text)
        Dim scan = f.txb_ScanFilePath.Text
        Click(f, "btn_DocReg_m_MouseClick")
        ' A clean registration raises no box at all.
        Assert.Empty(Dialogs.Shown)
        Assert.Equal("登録しました", f.Infomsg1.Text)
        f.Dispose()
        Assert.True(File.Exists(root & "\S\B\A社_0001.pdf"))
        Assert.False(File.Exists(scan))   ' 電子保存 off: moved
        Assert.Equal({kind & "|u10|A社|件名1"}, Rows("S\B\A社_0001.pdf"))
        Assert.Contains(",文書登録,", File.ReadAllText(logDir & "\RkOpelog.csv", sjis))
    End Sub

    <Fact>
    Public Sub DocReg_with_an_empty_required_item_registers_nothing()
        ' An empty key 1 violates the required item, so the form must stop before copying or
        ' moving anything.
        Dim f = NewDocReg("")
        f.txb_DocName.Text = "空欄"
        Click(f, "btn_DocReg_m_MouseClick")
        Assert.Equal("必須入力項目に未入力があります", f.ErrMsg1.Text)
        Assert.True(File.Exists(f.txb_ScanFilePath.Text))
        f.Dispose()
        Assert.Empty(Directory.GetFiles(root & "\S\B"))
    End Sub

    <Fact>
    Public Sub DocReg_offers_a_numbered_name_when_the_name_is_taken()
        ' A file of the same name already sits in the target folder, holding "old".
        File.WriteAllText(root & "\S\B\同名.pdf", "old")
        Dim f = NewDocReg("B社")
        f.txb_DocName.Text = "同名"
        ' Yes accepts the numbered name offered in the box; the test expects it to be 同名_0002.
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        Click(f, "btn_DocReg_m_MouseClick")
        f.Dispose()
        ' Single proves the offer was the only box raised.
        Assert.Contains("同名", Dialogs.Shown.Single())
        Assert.Equal("old", File.ReadAllText(root & "\S\B\同名.pdf"))
        Assert.True(File.Exists(root & "\S\B\同名_0002.pdf"))
        Assert.Equal({kind & "|u10|B社|件名1"}, Rows("S\B\同名_0002.pdf"))
    End Sub

    <Fact>
    Public Sub DocReg_after_Clear_the_same_kind_shows_its_items_again_and_registers_the_next_document()
        Dim f = NewDocReg("A社")
        f.txb_DocName.Text = "一件目"
        Click(f, "btn_DocReg_m_MouseClick")
        ' クリア hides the item boxes again, which the next assertion checks.
        Click(f, "btn_Clear_m_Click")   ' クリア: to the next document
        Assert.False(f.txb_KeyItem1.Visible)
        ' The kind keeps the same index after クリア, so Choose also raises SelectedIndexChanged,
        ' which is what brings the item boxes back.
        Choose(f.cbx_DocKind, kind)   ' the same kind again
        Assert.True(f.txb_KeyItem1.Visible AndAlso f.txb_KeyItem2.Visible)
        ' A second scan file is needed because the first was moved by the first registration.
        f.txb_ScanFilePath.Text = TestEnv.NewDir() & "\scan2.pdf"
        File.WriteAllText(f.txb_ScanFilePath.Text, "%PDF-1.4")
        f.txb_DocName.Text = "二件目"
        f.txb_KeyItem1.Text = "B社"
        f.txb_KeyItem2.Text = "件名2"
        Click(f, "btn_DocReg_m_MouseClick")
        Assert.Equal("登録しました", f.Infomsg1.Text)
        f.Dispose()
        ' Both rows must exist, each with its own keys, showing the cleared form did not reuse the
        ' first document's values.
        Assert.Equal({kind & "|u10|A社|件名1"}, Rows("S\B\一件目.pdf"))
        Assert.Equal({kind & "|u10|B社|件名2"}, Rows("S\B\二件目.pdf"))
    End Sub

    <Fact>
    Public Sub DocReg_refused_for_no_file_registers_once_the_file_is_chosen_with_Browse()
        Dim f = NewDocReg("C社")
        Dim scan = f.txb_ScanFilePath.Text
        f.txb_ScanFilePath.Text = ""
        ' The hover handler runs before each click, as the pointer would trigger it, and
        ' MouseLeave runs after the refusal.
        Click(f, "btn_DocReg_MouseMove")
        Click(f, "btn_DocReg_m_MouseClick")
        Assert.Equal("登録ファイルが指定されていません", f.ErrMsg1.Text)
        Click(f, "btn_DocReg_m_MouseLeave")
        ' The dialog's FileName is set before 参照 so that 開く returns the original scan path.
        f.OpenFileDialog1.FileName = scan
        OpenWhenShown(f.OpenFileDialog1)   ' 参照: 開く on the scan
        Click(f, "btn_inputfile_m_Click")
        Click(f, "btn_DocReg_MouseMove")   ' 登録 again, with no クリア
        ' Visibility is read before Dispose, since the form cannot be inspected afterwards.
        Dim offered = f.btn_DocReg_m.Visible
        Click(f, "btn_DocReg_m_MouseClick")
        Dim info = f.Infomsg1.Text
        f.Dispose()
        Assert.True(offered)
        Assert.Equal("登録しました", info)
        ' No document name was typed, yet the row is expected under C社_0001.pdf.
        Assert.Equal({kind & "|u10|C社|件名1"}, Rows("S\B\C社_0001.pdf"))
    End Sub

    ''' <summary>
    ''' Four levels separated by "/": storage 本社, 書庫 経理, cabinet 2025年度, folder １０月, as the
    ''' confirmation box asserts; the tsv stores the same levels with backslashes.
    ''' </summary>
    Private Const Oct As String = "本社/経理/2025年度/１０月"

    ''' <summary>参照 as a person does it: Mono's folder dialog gives the folder with "/"; its boxes get the replies.</summary>
    Private Shared Sub Browse(f As Frm_CrtSetFile, folder As String, ParamArray replies As DialogResult())
        ' The replies are queued before the click, so they are waiting when the handler raises its
        ' boxes.
        For Each r In replies : Dialogs.Replies.Enqueue(r) : Next
        ' When the folder dialog's form shows, its SelectedPath is set to the folder so that the
        ' dialog returns it.
        CloseWhenShown("DialogForm", Sub(d) f.FolderBrowserDialog1.SelectedPath = folder, DialogResult.OK)
        Click(f, "btn_RegDocFolder_Click")
    End Sub

    ''' <summary>
    ''' Builds the folder tree with the named files, picks the lowest folder, chooses the kind, then
    ''' selects all files and appends them to the grid, leaving a form ready to write its tsv.
    ''' </summary>
    Private Function NewCrtSetFile(ParamArray names As String()) As Frm_CrtSetFile
        Directory.CreateDirectory(root & "/" & Oct)
        For Each n In names : File.WriteAllText(root & "/" & Oct & "/" & n, "x") : Next
        Dim f As New Frm_CrtSetFile()
        f.Show()
        Browse(f, root & "/" & Oct, DialogResult.Yes)   ' 登録先の確認: the lowest folder
        Choose(f.cbx_DocKind, kind)   ' then 全て選択 and 一覧に追加, once the screen offers them
        Assert.True(f.btn_allSelect.Enabled AndAlso f.btn_fileAppend.Enabled)
        Click(f, "btn_allSelect_MouseClick")
        Click(f, "btn_fileAppend_MouseClick")
        ' The text box and the save dialog get the same path, so the file lands there whichever
        ' one the write handler uses.
        f.txb_RegSaveFile.Text = TestEnv.NewDir() & "\set.tsv"
        f.SaveFileDialog1.FileName = f.txb_RegSaveFile.Text
        Return f
    End Function

    <Fact>
    Public Sub CrtSetFile_writes_the_bulk_registration_tsv()
        Dim f = NewCrtSetFile("a.pdf", "b.pdf")
        Click(f, "btn_PutSetFile_m_MouseClick")
        ' The first tsv path is kept because the second attempt points the save dialog elsewhere.
        Dim tsv = f.txb_RegSaveFile.Text
        ' a kind whose item definition is gone writes no file
        File.Delete(env & "\" & kind & "\項目定義_" & kind & ".csv")
        f.SaveFileDialog1.FileName = TestEnv.NewDir() & "\set2.tsv"
        Click(f, "btn_PutSetFile_m_MouseClick")
        Assert.Equal("項目定義が行われていません", f.ErrMsg1.Text)
        Assert.False(File.Exists(f.SaveFileDialog1.FileName))
        f.Dispose()
        ' Single proves the only box in the whole test was Browse's 登録先の確認, which lists the four
        ' levels split from the chosen folder.
        Assert.Contains("ストレージ：" & vbTab & "本社" & vbCrLf & "書庫名：" & vbTab & vbTab & "経理" & vbCrLf &
                        "キャビネット名：" & vbTab & "2025年度" & vbCrLf & "フォルダ名：" & vbTab & "１０月", Dialogs.Shown.Single())
        Dim lines = File.ReadAllLines(tsv, sjis)
        ' The header starts with the kind, a tab, 取引先 (3), a tab and 件名 (2): kind.Length + 7
        ' characters.
        Assert.Equal(kind & vbTab & "取引先" & vbTab & "件名", lines(0).Substring(0, kind.Length + 7))
        ' Each data row holds the kind, nine tabs (eight empty item columns) and the relative
        ' path; sorting removes any dependence on directory listing order.
        Assert.Equal({kind & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "本社\経理\2025年度\１０月\a.pdf",
                      kind & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "本社\経理\2025年度\１０月\b.pdf"}, lines.Skip(1).OrderBy(Function(l) l))
    End Sub

    <Fact>
    Public Sub CrtSetFile_lists_paths_with_forbidden_characters_and_writes_no_tsv()
        ' a:b.pdf is a legal file name on Linux, but the colon is a forbidden character, so one
        ' path is reported and no tsv is written even though c.pdf is clean.
        Dim f = NewCrtSetFile("a:b.pdf", "c.pdf")
        Click(f, "btn_PutSetFile_m_MouseClick")
        Dim tsv = f.txb_RegSaveFile.Text
        Assert.Equal("禁則文字が含まれるパスリストが1件あります", f.ErrMsg1.Text)
        f.Dispose()
        Assert.False(File.Exists(tsv))
        Assert.Equal({"本社\経理\2025年度\１０月\a:b.pdf"}, File.ReadAllLines(logDir & "\禁則文字が含まれるパスリスト.txt", sjis))
    End Sub

    <Fact>
    Public Sub CrtSetFile_removes_the_selected_rows_whatever_the_selection_order()
        Dim f = NewCrtSetFile("a.pdf", "b.pdf", "c.pdf", "d.pdf")
        Dim grid = f.DataGridView1
        ' Column 9 holds each row's relative path.
        Dim before = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(9).Value)).ToArray()
        grid.ClearSelection()
        ' Rows 2 and 0 are selected in that order; deleting by index in the wrong order would
        ' shift the second index, so the expected survivors are rows 1 and 3 as they stood before.
        grid.Rows(2).Selected = True
        grid.Rows(0).Selected = True
        Click(f, "btn_fileDelete_MouseClick")
        Dim left = grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(9).Value)).ToArray()
        f.Dispose()
        ' Removing rows raises no box of its own.
        Assert.Single(Dialogs.Shown)   ' 登録先の確認 only
        Assert.Equal({before(1), before(3)}, left)
    End Sub

    <Fact>
    Public Sub CrtSetFile_lists_every_file_below_a_folder_that_is_not_the_lowest()
        Directory.CreateDirectory(root & "/" & Oct)
        File.WriteAllText(root & "/" & Oct & "/z.pdf", "x")
        Dim f As New Frm_CrtSetFile()
        f.Show()
        ' No answers "not the lowest folder"; Yes then accepts listing every file below 本社/経理.
        Browse(f, root & "/本社/経理", DialogResult.No, DialogResult.Yes)   ' not the lowest: every file below it
        Dim paths = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(9).Value)).ToArray()
        Dim err = f.ErrMsg1.Text
        f.Dispose()
        ' Only z.pdf lies below the chosen folder, and its path runs through all four levels.
        Assert.Equal({"本社\経理\2025年度\１０月\z.pdf"}, paths)
        Assert.Equal("", err)
    End Sub

    <Fact>
    Public Sub CrtSetFile_after_a_second_browse_the_same_kind_goes_to_the_new_rows()
        Dim f = NewCrtSetFile("a.pdf", "b.pdf")
        Browse(f, root & "/" & Oct, DialogResult.Yes)   ' a second 参照
        Choose(f.cbx_DocKind, kind)
        ' Every file in the list box is selected by hand before appending.
        For i = 0 To f.lbx_RegFileName.Items.Count - 1 : f.lbx_RegFileName.SetSelected(i, True) : Next
        Click(f, "btn_fileAppend_MouseClick")
        Dim kinds = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
        f.Dispose()
        ' The grid ends with exactly two rows, both carrying the kind chosen after the second
        ' browse.
        Assert.Equal({kind, kind}, kinds)
    End Sub

    ''' <summary>
    ''' The name prefix lets a test use files of its own, since rows registered from them remain in
    ''' the database.
    ''' </summary>
    Private Function NewRegSetFile(Optional name As String = "r") As frm_RegSetFile
        Directory.CreateDirectory(root & "/" & Oct)
        File.WriteAllText(root & "/" & Oct & "/" & name & "1.pdf", "x")
        File.WriteAllText(root & "/" & Oct & "/" & name & "2.pdf", "x")
        Dim tsv = TestEnv.NewDir() & "/set.tsv"   ' a registration file with its item values filled in (the header line is skipped)
        ' Each row has ten fields: the kind, eight item values (two filled, six empty) and the
        ' relative path, the same layout the bulk-file form writes.
        File.WriteAllLines(tsv, {kind & vbTab & "取引先" & vbTab & "件名" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "文書の格納パス",
            kind & vbTab & "R社" & vbTab & "件名R1" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "本社\経理\2025年度\１０月\" & name & "1.pdf",
            kind & vbTab & "S社" & vbTab & "件名R2" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "本社\経理\2025年度\１０月\" & name & "2.pdf"}, sjis)
        Dim f As New frm_RegSetFile()
        f.Show()
        f.OpenFileDialog1.FileName = tsv
        OpenWhenShown(f.OpenFileDialog1)   ' 参照: 開く on the given name
        ' The browse handler is invoked with the form as sender once the dialog is primed to
        ' accept the tsv.
        f.GetType().GetMethod("btn_RegSaveFile_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
        Return f
    End Function

    <Fact>
    Public Sub RegSetFile_registers_each_row_of_the_tsv()
        Dim f = NewRegSetFile()
        ' The four labels come from splitting the rows' path under the storage root.
        Assert.Equal({"本社", "経理", "2025年度", "１０月"}, {f.lb_StorageName.Text, f.lb_SyokoName.Text, f.lb_CabinetName.Text, f.lb_FolderName.Text})
        Assert.True(f.btn_DocReg.Visible)
        Click(f, "btn_DocReg_m_MouseClick")
        Assert.Equal("検索用データベースに追加しました", f.InfoMsg1.Text)
        f.Dispose()
        ' The tsv has no registrant column, so tbl_登録者 comes back empty.
        Assert.Equal({kind & "||R社|件名R1"}, Rows("本社\経理\2025年度\１０月\r1.pdf"))
        Assert.Equal({kind & "||S社|件名R2"}, Rows("本社\経理\2025年度\１０月\r2.pdf"))
    End Sub

    ''' <summary>Lets the message loop run for ms (Mono's X events, e.g. the pointer's, reach the forms).</summary>
    Private Shared Sub Pump(ms As Integer)
        ' Runs DoEvents every 20 ms until the wall-clock deadline, so posted events are handled.
        Dim until = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' 登録 clicked under the real pointer, with the program's message filter in place: once it has
    ''' registered, 登録 stays grey (Mono's mouse-leave on the hidden picture must not bring it back).
    ''' </summary>
    <Fact>
    Public Sub RegSetFile_register_is_not_clickable_once_it_has_registered()
        ' The program's application object is installed as a message filter, so the form sees
        ' messages the way the running program does.
        Dim filter As New DocSearcsql.My.MyApplication()
        Application.AddMessageFilter(filter)
        Dim f = NewRegSetFile("g")   ' files of its own: the rows it adds stay in the database
        Dim away = Cursor.Position
        ' The pointer is placed 40,20 inside 登録 in screen coordinates, and the pump lets the hover
        ' event reach the form.
        Cursor.Position = f.btn_DocReg.PointToScreen(New Drawing.Point(40, 20))
        Pump(300)
        Dim hovered = f.btn_DocReg_m.Visible
        Click(f, "btn_DocReg_m_MouseClick")
        Pump(300)
        ' After registering, neither the normal nor the hover picture of 登録 may be visible.
        Dim active = f.btn_DocReg.Visible OrElse f.btn_DocReg_m.Visible
        Application.RemoveMessageFilter(filter)
        f.Dispose()
        Cursor.Position = away   ' the next forms open where this one was
        Assert.True(hovered)
        Assert.Equal("検索用データベースに追加しました", f.InfoMsg1.Text)
        Assert.False(active)
    End Sub

    <Fact>
    Public Sub RegSetFile_shows_the_keys_of_the_clicked_row()
        Dim f = NewRegSetFile()
        Dim grid = f.DataGridView1
        ' Column 0 of row 1 becomes current; Value_Keyword then copies that row's values into the
        ' key boxes.
        grid.CurrentCell = grid(0, 1)
        f.Value_Keyword()
        Assert.Equal("S社", f.txb_KeyItem1.Text)
        Assert.Equal("件名R2", f.txb_KeyItem2.Text)
        f.Dispose()
    End Sub
End Class
