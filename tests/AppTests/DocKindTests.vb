Imports System.Reflection
Imports System.Windows.Forms
Imports DocSearcsql

''' <summary>
''' Jobs of 管理メニュー → 検索項目設定: a document kind and its key items (frm_SearchItemEdit), its
''' naming rule (frm_CrtFileName), renaming (frm_DocKindRename) and reordering (frm_DocKindSEQChange).
''' Each test writes the ini files as the set-up wizard does, with its own env folder.
''' </summary>
Public Class DocKindTests
    ''' <summary>
    ''' The ini files and the kind lists are Shift_JIS, so they are written and read with it.
    ''' </summary>
    Private ReadOnly sjis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")
    Private ReadOnly env As String

    Public Sub New()
        env = TestEnv.NewDir()
        ' Each test gets a fresh env folder, so 文書の種類.csv starts empty and KindNames sees only the
        ' kinds this test made.
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCommon.ini"), {"[SystemCommon]",
            "SystemEnvFolder=""" & env & """", "SystemDataFolder=""" & TestEnv.NewDir() & """",
            "SystemLogFolder=""" & TestEnv.NewDir() & """"}, sjis)
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCtl.ini"), {"[DocSearchCtl_Input]", "CtlMode=Exec",
            "SQLServerHostName=" & TestEnv.SqlHost, "StorageRootPath=""" & TestEnv.NewDir() & """"}, sjis)
    End Sub

    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        ' Both public and non-public instance methods are found, and args are passed as the
        ' method's parameters, so their count must match.
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>A control of a form by its name (the forms' controls are Friend).</summary>
    Private Shared Function C(f As Form, name As String) As Object
        ' Returning Object lets the tests set Text, Checked or SelectedItem by late binding
        ' without a cast.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Enter pressed in a control, as ProcessDialogKey gets it.</summary>
    Private Shared Sub Enter(f As Form, c As Control)
        ' ProcessDialogKey acts on the active control, so it is set first to make Enter land on c.
        f.ActiveControl = c
        Invoke(f, "ProcessDialogKey", Keys.Enter)
    End Sub

    ''' <summary>Types a new kind with a list item 1 (two choices) and a text item 2, and saves.</summary>
    Private Function AddKind(kind As String) As frm_SearchItemEdit
        Dim f As New frm_SearchItemEdit
        f.Show()
        C(f, "cbx_DocKind").Text = kind
        ' Enter on the kind name commits it before the items are filled in.
        Enter(f, C(f, "cbx_DocKind"))
        C(f, "rbt_dspon1").Checked = True
        C(f, "txb_ItemName1").Text = "取引先"
        Enter(f, C(f, "txb_ItemName1"))
        C(f, "cbx_SetType1").SelectedItem = "リスト"
        C(f, "txb_chr1").Text = "10"
        For Each choice In {"東京商事", "大阪物産"}
            C(f, "cbx_Item1").Text = choice
            ' Each choice is committed by its own Enter, which adds it to item 1's list.
            Enter(f, C(f, "cbx_Item1"))
        Next
        C(f, "rbt_dspon2").Checked = True
        C(f, "txb_ItemName2").Text = "件名"
        Enter(f, C(f, "txb_ItemName2"))
        C(f, "cbx_SetType2").Text = "文字"
        C(f, "txb_chr2").Text = "20"
        ' The save handler is private, so it is called through Invoke with the form as sender.
        Invoke(f, "btn_SaveDocKind_m_Click", f, EventArgs.Empty)
        Return f
    End Function

    <Fact>
    Public Sub A_typed_kind_with_its_items_is_saved_as_003_and_006_read_it()
        Dim f = AddKind("見積書")
        Assert.Equal("", C(f, "ErrMsg1").Text)
        Assert.Equal("設定内容を項目定義ファイルに保存しました。", C(f, "SavedMsg2").Text)
        C(f, "txb_chr2").Text = "1.5"   ' a number, but no whole one
        Invoke(f, "btn_SaveDocKind_m_Click", f, EventArgs.Empty)
        Assert.Equal("項目名２の文字数が数値ではありません", C(f, "ErrMsg1").Text)
        f.Dispose()
        Dim kinds As New List(Of String), items As New List(Of String), result = -1
        ' Reading the definition back through StackKeyitem checks the file the form saved, not the
        ' form's own state.
        Call New stfgetKeyitem.stfgetKeyitem().StackKeyitem(env, "見積書", kinds, items, result)
        Assert.Equal(0, result)
        ' Eight item rows are stored even though only two were set here.
        Assert.Equal(8, items.Count)
        ' Item 1 is stored with L for the list type and item 2 with T for text, with the lengths
        ' 10 and 20 typed above.
        Assert.Equal("KeyItem1,1,取引先,L,10,N,L", items(0))
        Assert.Equal("KeyItem2,1,件名,T,20,H,L", items(1))
        ' The choices go to their own file, 項目名１_<kind>.csv in the kind's folder, one per line in
        ' the order entered.
        Assert.Equal({"東京商事", "大阪物産"}, File.ReadAllLines(Path.Combine(env, "見積書", "項目名１_見積書.csv"), sjis))
        ' the form reads the choices back when the kind is picked again
        Dim g As New frm_SearchItemEdit
        g.Show()
        C(g, "cbx_DocKind").Text = "見積書"
        ' Typing the saved kind name is enough for the form to load item 1's two choices.
        Assert.Equal(2, C(g, "lbx_Item1").Items.Count)
        g.Dispose()
    End Sub
    ''' <summary>frm_CrtFileName as frm_SearchItemEdit opens it (Show(Me, kind)), but not modal.</summary>
    Private Shared Function OpenNaming(kind As String) As frm_CrtFileName
        Dim n As New frm_CrtFileName
        ' RecivedText is a private field, so the kind name is handed over by reflection instead of
        ' through Show(Me, kind).
        n.GetType().GetField("RecivedText", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(n, New frm_CrtFileName.ReceiveForm With {.Text = kind})
        CType(n, Form).Show()
        Application.DoEvents()
        Return n
    End Function

    Private Shared Sub AddItem(n As frm_CrtFileName, item As String)
        C(n, "lbx_ItemList").SelectedItem = item
        ' The private click handler adds the item picked in the list to the rule.
        Invoke(n, "btn_ItemIN_MouseClick", n, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub A_naming_rule_is_saved_to_field_1_of_the_kind_list()
        AddKind("注文書").Dispose()
        Dim n = OpenNaming("注文書")
        AddItem(n, "項目１の値")
        C(n, "txb_String1").Text = "_"
        AddItem(n, "固定文字列１")
        AddItem(n, "カウンタ")
        Assert.Equal("", C(n, "ErrMsg1").Text)
        ' Saving writes the rule into field 1 of the kind's line in 文書の種類.csv.
        Invoke(n, "btn_Setup_m_MouseClick", n, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("命名規則を保存しました", C(n, "InfoMsg1").Text)
        ' with the counter last and its digit count cleared, an edit of a fixed text says so
        C(n, "cbx_Countercolum").Text = ""
        C(n, "txb_String1").Text = "-"
        Assert.Equal("桁数が指定されていません", C(n, "ErrMsg1").Text)
        n.Dispose()
        Dim keyitem As New stfgetKeyitem.stfgetKeyitem, kinds As New List(Of String), items As New List(Of String), result = -1
        keyitem.StackKeyitem(env, "注文書", kinds, items, result)
        ' GetSetFileName takes the rule from the kinds list that StackKeyitem filled, so it must
        ' come after that call.
        keyitem.GetSetFileName("注文書", kinds, result)
        ' Parts are joined by &: %…% for an item value, @…@ for fixed text and #0001# for a
        ' four-digit counter, the form that stfnewfname parses.
        Assert.Equal("%項目１の値%&@_@&#0001#", keyitem.SetFileName)
    End Sub

    <Fact>
    Public Sub A_fixed_text_with_a_forbidden_character_is_refused()
        AddKind("請求書").Dispose()
        Dim n = OpenNaming("請求書")
        ' Both '/' and '&' are refused, and & is the separator between the rule's parts.
        For Each bad In {"a/b", "a&b"}
            C(n, "txb_String1").Text = bad
            AddItem(n, "固定文字列１")
            Assert.Equal("固定文字列１に禁則文字が含まれています", C(n, "ErrMsg1").Text)
        Next
        ' No refused text reached the selected parts.
        Assert.Equal(0, C(n, "lbx_SelectedItem").Items.Count)
        n.Dispose()
    End Sub
    Private Function KindNames() As String()
        ' Field 0 of each line is the kind name, kept in file order, so the asserts also check the
        ' order.
        Return File.ReadAllLines(Path.Combine(env, "文書の種類.csv"), sjis).Select(Function(l) l.Split(","c)(0)).ToArray()
    End Function

    <Fact>
    Public Sub A_kind_is_renamed_with_its_folder_and_files_but_not_to_a_name_in_use()
        AddKind("納品書").Dispose()
        AddKind("領収書").Dispose()
        Dim r As New frm_DocKindRename
        ' The current name is set on the label before Show, which is how the form is given the
        ' kind to rename.
        C(r, "lb_CurrentDocKindName").Text = "納品書"
        r.Show()
        ' The three clicks check, in turn, an empty name, a name already in the list and a free
        ' name.
        Invoke(r, "btn_exec_m_MouseClick", r, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("新しい名前が入力されていません", C(r, "ErrMsg1").Text)
        C(r, "txb_NewDocKind").Text = "領収書"
        Invoke(r, "btn_exec_m_MouseClick", r, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("既に同じ名前が存在します", C(r, "ErrMsg1").Text)
        C(r, "txb_NewDocKind").Text = "納品書2"
        Invoke(r, "btn_exec_m_MouseClick", r, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' The renamed kind keeps its place in the list.
        Assert.Equal({"納品書2", "領収書"}, KindNames())
        ' The files in the folder are renamed with the new kind as their suffix, and the old
        ' folder is gone.
        Assert.True(File.Exists(Path.Combine(env, "納品書2", "項目定義_納品書2.csv")))
        Assert.True(File.Exists(Path.Combine(env, "納品書2", "項目名１_納品書2.csv")))
        Assert.False(Directory.Exists(Path.Combine(env, "納品書")))
    End Sub

    <Fact>
    Public Sub A_copy_is_saved_under_its_typed_name_and_a_copy_left_for_another_kind_renames_none()
        AddKind("注文書").Dispose()
        AddKind("注文請書").Dispose()
        ' a typed name takes the copy; then a copy is left, and another kind is picked and saved
        For Each name In {"注文書2", "注文請書"}
            Using f As New frm_SearchItemEdit
                f.Show()
                C(f, "cbx_DocKind").Text = "注文書"
                Invoke(f, "コピーToolStripMenuItem_Click", f, EventArgs.Empty)
                C(f, "cbx_DocKind").Text = name
                Invoke(f, "btn_SaveDocKind_m_Click", f, EventArgs.Empty)
            End Using
            Assert.Equal({"注文書", "注文書2", "注文請書"}, KindNames())
        Next
        Assert.True(File.Exists(Path.Combine(env, "注文書2", "項目名１_注文書2.csv")))
    End Sub

    <Fact>
    Public Sub Kinds_moved_down_are_saved_in_the_new_order()
        AddKind("見積依頼書").Dispose()
        AddKind("発注書").Dispose()
        Dim s As New frm_DocKindSEQChange
        s.Show()
        ' With two kinds, moving the first one down swaps them.
        C(s, "lbx_ItemList").SelectedIndex = 0
        C(s, "btn_Down").PerformClick()
        Invoke(s, "btn_SaveDocKind_m_Click", s, EventArgs.Empty)
        Assert.Equal({"発注書", "見積依頼書"}, KindNames())
    End Sub

    <Fact>
    Public Sub A_kind_without_registered_documents_is_deleted_and_one_with_them_is_not()
        Dim f = AddKind("契約書")
        Dim cs = ""
        ' The connection string is built for the same host that SystemCtl.ini names.
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        Using cn As New SqlClient.SqlConnection(cs)
            cn.Open()
            ' A row with only the kind set is enough to block the delete.
            Dim cmd As New SqlClient.SqlCommand("INSERT INTO dbo.tbl_DocRegdb (tbl_DocKind) VALUES (@k)", cn)
            cmd.Parameters.AddWithValue("@k", "契約書")
            cmd.ExecuteNonQuery()
        End Using
        Invoke(f, "削除ToolStripMenuItem_Click", f, EventArgs.Empty)
        ' The message gives the kind and its number of registered rows, here 1.
        Assert.Equal("文書の種類が 契約書 の検索データが既に1件存在するため削除できません", C(f, "ErrMsg1").Text)
        Assert.Equal({"契約書"}, KindNames())
        f.Dispose()
        ' a kind deleted right after it is saved leaves the list with its folder
        Dim g = AddKind("覚書")
        Invoke(g, "削除ToolStripMenuItem_Click", g, EventArgs.Empty)
        Assert.Equal("覚書を削除しました", C(g, "lb_DocKindMsg").Text)
        Assert.Equal({"契約書"}, KindNames())
        Assert.False(Directory.Exists(Path.Combine(env, "覚書")))
        g.Dispose()
    End Sub
End Class
