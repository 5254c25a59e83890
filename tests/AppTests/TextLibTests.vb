''' <summary>
''' Unit tests for the program's text and file helpers: forbidden-character checks, numbered names
''' for duplicate files, the settable-item list, new-name counters and the file-list writer. Each
''' test builds its input files in a fresh folder from TestEnv.NewDir, so no test sees another
''' test's files. Fixture CSVs are written with the program's own PutDBlist. The helpers hand
''' results back through ByRef arguments, so tests declare those variables first and assert on them
''' after the call.
''' </summary>
Public Class TextLibTests

    Public Sub New()
        ' Reading TestEnv.Home makes sure the TestEnv module is initialized before a test body
        ' runs.
        Dim h = TestEnv.Home
    End Sub

    Private Shared Sub WriteSjis(path As String, ParamArray lines() As String)
        Call New PutMasterlist.PutMasterlist().PutDBlist(path, New List(Of String)(lines))
    End Sub

    <Fact>
    Public Sub Rk2KinsokuStr_clean_name_reports_Nothing()
        Dim KinsokuChr As String = ""
        Call New Rk2KinsokuStr.Rk2KinsokuStr().CheckStr("見積書_2024", KinsokuChr)
        Assert.Equal("Nothing", KinsokuChr)
    End Sub

    <Fact>
    Public Sub Rk2KinsokuStr_forbidden_name_reports_first_character_and_replaces_all_with_underscore()
        Dim check As New Rk2KinsokuStr.Rk2KinsokuStr()
        Dim KinsokuChr As String = ""
        Dim CheckOK As Boolean
        check.CheckStr("見積 書:A/B", KinsokuChr)
        ' The space comes before ':' and '/', so it is the first forbidden character reported.
        Assert.Equal(" ", KinsokuChr)
        check.ReplaceStr("見積 書:A/B", KinsokuChr, CheckOK)
        ' ReplaceStr writes its result into the same ByRef string that CheckStr used, with the
        ' space, colon and slash each turned into an underscore.
        Assert.Equal("見積_書_A_B", KinsokuChr)
        Assert.True(CheckOK)
    End Sub

    <Fact>
    Public Sub Stfkinsokustr2_flags_naming_rule_characters_and_passes_clean_text()
        Dim k As New Stfkinsokustr2.Stfkinsokustr2()
        Dim strKinsoku As String = ""
        ' The flag starts True so the assertion shows that the call itself sets it False.
        Dim Kinsokuflg As Boolean = True
        k.stfkinsokustr2("a#b&c@{1}[2]%", strKinsoku, Kinsokuflg)
        Assert.False(Kinsokuflg)
        Assert.Equal("a＃b＆c＠｛1｝［2］％", strKinsoku)
        ' With clean text, the same variables are reused: the flag goes True and strKinsoku is
        ' emptied.
        k.stfkinsokustr2("_見積_", strKinsoku, Kinsokuflg)
        Assert.True(Kinsokuflg)
        Assert.Equal("", strKinsoku)
    End Sub

    <Fact>
    Public Sub SameNameReplace_gives_first_free_numbered_name()
        Dim dir = TestEnv.NewDir()
        File.WriteAllText(Path.Combine(dir, "見積.pdf"), "")
        Dim BeforeCopyfname As String = ""
        Dim CountUpError As Integer = -1
        Dim snr As New SameNameReplace.SameNameReplace()
        snr.TofileCountUp(dir & "\見積.pdf", BeforeCopyfname, CountUpError)
        Assert.Equal(0, CountUpError)
        ' Because 見積.pdf already exists, the first free name gets the number _0002.
        Assert.Equal(dir & "\見積_0002.pdf", BeforeCopyfname)

        File.WriteAllText(Path.Combine(dir, "見積_0002.pdf"), "")
        snr.TofileCountUp(dir & "\見積.pdf", BeforeCopyfname, CountUpError)
        Assert.Equal(dir & "\見積_0003.pdf", BeforeCopyfname)
    End Sub

    <Fact>
    Public Sub stfeditlistitem_lists_items_and_puts_a_returned_item_back_in_file_order()
        Dim listItemFilePath = Path.Combine(TestEnv.NewDir(), "設定可能な項目.csv")
        WriteSjis(listItemFilePath, "1,固定文字列１", "5,カウンタ", "6,登録日時", "7,項目１の値")
        Dim eli As New stfeditlistitem.stfeditlistitem()
        Dim listItemlist As List(Of String) = Nothing
        Dim listItemarray() As String = Nothing

        eli.Stack(listItemFilePath, listItemlist)
        eli.cnvertarray(listItemlist, listItemarray)
        Assert.Equal({"固定文字列１", "カウンタ", "登録日時", "項目１の値"}, listItemarray)

        ' カウンタと登録日時は設定済。固定文字列１は設定可能リストに残ったまま戻される
        eli.additem(listItemlist, {"固定文字列１", "項目１の値"}, "カウンタ", listItemarray)
        ' The returned カウンタ is placed between the two remaining items, following their order in
        ' the CSV.
        Assert.Equal({"固定文字列１", "カウンタ", "項目１の値"}, listItemarray)
        eli.additem(listItemlist, {"固定文字列１", "項目１の値"}, "固定文字列１", listItemarray)
        Assert.Equal({"固定文字列１", "項目１の値"}, listItemarray)
    End Sub

    <Fact>
    Public Sub stfnewfname_counter_starts_at_rule_value_then_follows_highest_file()
        Dim env = TestEnv.NewDir()
        WriteSjis(Path.Combine(env, "文書の種類.csv"), "請求書,@x@&#01#,", "見積書,%項目１の値%&@_@&#0003#&{yyyymmdd},")
        Dim folder = TestEnv.NewDir()
        ' 呼び出し側と同じ型: result は Decimal、カウンタは型なしの ByRef
        Dim result As Decimal = -1
        Dim EditCvtFname As Object = ""
        Dim nf As New stfnewfname.stfnewfname()

        nf.getnewfname(folder, env, "見積書", EditCvtFname, result)
        Assert.Equal(0D, result)
        ' With an empty folder, the counter comes from the #0003# of the 見積書 rule.
        Assert.Equal("0003", EditCvtFname)

        For Each f In {"A_000120240101.pdf", "B_C_000720240102.pdf", "D_0099.pdf"}
            File.WriteAllText(Path.Combine(folder, f), "")
        Next
        nf.getnewfname(folder, env, "見積書", EditCvtFname, result)
        Assert.Equal(0D, result)
        ' 0008 is one past the 0007 in B_C_000720240102.pdf, so D_0099.pdf did not set the
        ' counter.
        Assert.Equal("0008", EditCvtFname)
    End Sub

    <Fact>
    Public Sub stfputfilelist_writes_Shift_JIS_and_asks_for_retry_on_a_locked_file()
        Dim filelistpath = Path.Combine(TestEnv.NewDir(), "ファイル一覧リスト.csv")
        ' The file is seeded with old lines so the assertion shows that they are replaced, not
        ' appended to.
        File.WriteAllText(filelistpath, "old,old,old" & vbCrLf & "old")
        Dim pfl As New stfputfilelist.stfputfilelist()
        Dim retry As Integer = 400

        pfl.Putfilelist(filelistpath, New List(Of String) From {"見積\a.pdf,12,3"}, retry)
        ' On a successful write, the retry value is left at the 400 that was passed in.
        Assert.Equal(400, retry)
        Assert.Equal({"見積\a.pdf,12,3"}, File.ReadAllLines(filelistpath, System.Text.Encoding.GetEncoding("shift_jis")))

        ' FileShare.None holds an exclusive lock, so the write inside fails and the retry value is
        ' set to 10.
        Using fs As New FileStream(filelistpath, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            pfl.Putfilelist(filelistpath, New List(Of String) From {"x"}, retry)
        End Using
        Assert.Equal(10, retry)
    End Sub

End Class
