Imports System.Reflection
Imports System.Windows.Forms
Imports DocSearcsql

''' <summary>
''' Jobs of 管理メニュー → 検索項目設定: a document kind and its key items (frm_SearchItemEdit), its
''' naming rule (frm_CrtFileName), renaming (frm_DocKindRename) and reordering (frm_DocKindSEQChange).
''' Each test writes the ini files as the set-up wizard does, with its own env folder.
''' </summary>
Public Class DocKindTests
    Private ReadOnly sjis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")
    Private ReadOnly env As String

    Public Sub New()
        env = TestEnv.NewDir()
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCommon.ini"), {"[SystemCommon]",
            "SystemEnvFolder=""" & env & """", "SystemDataFolder=""" & TestEnv.NewDir() & """",
            "SystemLogFolder=""" & TestEnv.NewDir() & """"}, sjis)
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCtl.ini"), {"[DocSearchCtl_Input]", "CtlMode=Exec",
            "SQLServerHostName=" & TestEnv.SqlHost, "StorageRootPath=""" & TestEnv.NewDir() & """"}, sjis)
    End Sub

    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>A control of a form by its name (the forms' controls are Friend).</summary>
    Private Shared Function C(f As Form, name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Enter pressed in a control, as ProcessDialogKey gets it.</summary>
    Private Shared Sub Enter(f As Form, c As Control)
        f.ActiveControl = c
        Invoke(f, "ProcessDialogKey", Keys.Enter)
    End Sub

    ''' <summary>Types a new kind with a list item 1 (two choices) and a text item 2, and saves.</summary>
    Private Function AddKind(kind As String) As frm_SearchItemEdit
        Dim f As New frm_SearchItemEdit
        f.Show()
        C(f, "cbx_DocKind").Text = kind
        Enter(f, C(f, "cbx_DocKind"))
        C(f, "rbt_dspon1").Checked = True
        C(f, "txb_ItemName1").Text = "取引先"
        Enter(f, C(f, "txb_ItemName1"))
        C(f, "cbx_SetType1").SelectedItem = "リスト"
        C(f, "txb_chr1").Text = "10"
        For Each choice In {"東京商事", "大阪物産"}
            C(f, "cbx_Item1").Text = choice
            Enter(f, C(f, "cbx_Item1"))
        Next
        C(f, "rbt_dspon2").Checked = True
        C(f, "txb_ItemName2").Text = "件名"
        Enter(f, C(f, "txb_ItemName2"))
        C(f, "cbx_SetType2").Text = "文字"
        C(f, "txb_chr2").Text = "20"
        Invoke(f, "btn_SaveDocKind_m_Click", f, EventArgs.Empty)
        Return f
    End Function

    <Fact>
    Public Sub A_typed_kind_with_its_items_is_saved_as_003_and_006_read_it()
        Dim f = AddKind("見積書")
        Assert.Equal("", C(f, "ErrMsg1").Text)
        Assert.Equal("設定内容を項目定義ファイルに保存しました。", C(f, "SavedMsg2").Text)
        f.Dispose()
        Dim kinds As New List(Of String), items As New List(Of String), result = -1
        Call New stfgetKeyitem.stfgetKeyitem().StackKeyitem(env, "見積書", kinds, items, result)
        Assert.Equal(0, result)
        Assert.Equal(8, items.Count)
        Assert.Equal("KeyItem1,1,取引先,L,10,N,L", items(0))
        Assert.Equal("KeyItem2,1,件名,T,20,H,L", items(1))
        Assert.Equal({"東京商事", "大阪物産"}, File.ReadAllLines(Path.Combine(env, "見積書", "項目名１_見積書.csv"), sjis))
        ' the form reads the choices back when the kind is picked again
        Dim g As New frm_SearchItemEdit
        g.Show()
        C(g, "cbx_DocKind").Text = "見積書"
        Assert.Equal(2, C(g, "lbx_Item1").Items.Count)
        g.Dispose()
    End Sub
End Class
