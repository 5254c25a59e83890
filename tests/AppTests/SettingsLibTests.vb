Public Class SettingsLibTests

    Private ReadOnly sjis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")

    Public Sub New()
        ' Mono keeps the HOME it started with for ApplicationData, so the test HOME is given
        ' through XDG_CONFIG_HOME (TestEnv clears it).
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(TestEnv.Home, ".config"))
    End Sub

    <Fact>
    Public Sub SystemCtl_reads_the_wizard_file_strips_quotes_and_leaves_absent_keys_empty()
        Dim dir = TestEnv.NewDir()
        File.WriteAllLines(Path.Combine(dir, "SystemCtl.ini"), {"[DocSearchCtl_Input]", "CtlMode=Exec",
            "SQLServerHostName=127.0.0.1,1433", "StorageRootPath=""C:\文書""", "BackUpRootPath=""""",
            "SaveLogDate=60", "SaveLogin=1"}, sjis)
        Dim ctlini As New StfSystemctl.GetSystemCtlini
        Assert.True(ctlini.SystemCtl(dir))
        Assert.Equal("Exec", ctlini.CtlMode)
        Assert.Equal("127.0.0.1,1433", ctlini.SQLServerHostName)
        Assert.Equal("C:\文書", ctlini.StorageRootPath)
        Assert.Equal("", ctlini.BackUpRootPath)
        Assert.Equal("60", ctlini.saveopelogdate)
        Assert.Equal("1", ctlini.SaveLogin)
        Assert.Equal("", ctlini.PdfEditPgmPath)
    End Sub

    <Fact>
    Public Sub SystemCtl_returns_false_when_the_file_is_missing()
        Assert.False(New StfSystemctl.GetSystemCtlini().SystemCtl(TestEnv.NewDir()))
    End Sub

    <Fact>
    Public Sub TempSystemCtl_reads_the_whole_path_and_gives_empty_for_absent_keys()
        Dim file = Path.Combine(TestEnv.NewDir(), "TempSystemctl.ini")
        IO.File.WriteAllLines(file, {"SystemEnvFolder=""C:\env""", "ScanPop=1"}, sjis)
        Dim temp As New tempSystemctl.GetTempSystemCtlin
        temp.SystemCtl(file)
        Assert.Equal("C:\env", temp.SystemEnvFolder)
        Assert.Equal("1", temp.ScanPop)
        Assert.Equal("", temp.SystemLogFolder.Replace("""", ""))
        Assert.Equal("", temp.CtlMode)
    End Sub

    <Fact>
    Public Sub ContctionStrings_builds_the_sql_login_string_and_empty_for_no_host()
        Dim text As String = "old"
        Dim edit As New stfEditConectStr.EditConectStr
        edit.ContctionStrings("127.0.0.1,1433", text)
        Assert.Equal("Data Source=127.0.0.1,1433;Initial Catalog=docsearchsqldb;User ID=docsearch;Password=CHANGE_ME_PASSWORD", text)
        edit.ContctionStrings("", text)
        Assert.Equal("", text)
        text = "old"
        edit.ContctionStrings(Nothing, text)
        Assert.Equal("", text)
    End Sub

    <Fact>
    Public Sub docsearchsqldbinitial_creates_the_ini_folder()
        Dim ini = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Fenvibex", "docsearchsqldb", "ini")
        Call New docsearchsqlinitial.docsearchsqlinitial().docsearchsqldbinitial()
        Assert.True(Directory.Exists(ini))
        Assert.StartsWith(TestEnv.Home, ini)
    End Sub

    <Fact>
    Public Sub GetCurrentID_gives_the_first_field_of_the_login_file()
        Dim dir = TestEnv.NewDir()
        Call New PutMasterlist.PutMasterlist().PutDBlist(Path.Combine(dir, "currentlogin.ini"),
            New List(Of String) From {"admin,管理者,システム管理者,1,1,1,1,1,1,1,1,1"})
        Dim id As String = ""
        Call New getcurrentloginID.GetcurrentloginID().GetCurrentID(dir, id)
        Assert.Equal("admin", id)
    End Sub

    <Fact>
    Public Sub PutErrlog_appends_to_the_log_folder_and_never_throws()
        Dim dir = TestEnv.NewDir()
        Dim errlog As New stfPutErrlog.PutErrlog
        errlog.PutErrlog(dir, "syslogin", "接続エラー", "at X")
        Assert.Contains(",syslogin,接続エラー", IO.File.ReadAllText(Path.Combine(dir, "RkErrlog.log"), sjis))
        errlog.PutErrlog(Path.Combine(dir, "none", "none"), "syslogin", "x", "y")
        errlog.PutErrlog(Nothing, Nothing, Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub PutOpelog_line_reads_back_the_way_frm_Opelog_splits_it()
        Dim dir = TestEnv.NewDir()
        Call New stfPutOpelog.putopelog().PutOpelog(dir, "文書登録", "admin", "請求書", "A社.pdf", "C:\a,b", "詳細")
        Dim line = IO.File.ReadAllLines(Path.Combine(dir, "RkOpelog.csv"), sjis).Single()
        ' frm_Opelog: fields by Split(","), date = field 0 before the space, details by Split(Chr(34))
        Dim row = line.Split(",")
        Assert.Equal(Today, DateTime.Parse(row(0).Split(" ")(0)))
        Assert.Equal({"文書登録", Environment.UserName, Environment.MachineName, "admin", "請求書", "A社.pdf"}, row.Skip(1).Take(6).ToArray())
        Dim Fm_row = line.Split(Chr(34))
        Assert.Equal(5, Fm_row.Length)
        Assert.Equal("C:\a,b", Fm_row(1))
        Assert.Equal("詳細", Fm_row(3))
    End Sub

    <Fact>
    Public Sub Deletelog_keeps_the_saved_days_and_all_when_the_period_is_not_a_number()
        Dim dir = TestEnv.NewDir()
        Dim file = Path.Combine(dir, "RkOpelog.csv")
        Dim day = Function(n As Integer) Today.AddDays(-n).ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture) & " 10:00:00,ログイン,u,pc,admin,,,"""","""""
        Dim lines = {day(0), day(60), day(61), "壊れた行"}
        IO.File.WriteAllLines(file, lines, sjis)
        Dim del As New stfdelsavedef.stfdelsavedef
        del.Deletelog(dir, "")
        Assert.Equal(lines, IO.File.ReadAllLines(file, sjis))
        del.Deletelog(dir, "60")
        Assert.Equal({day(0), day(60), "壊れた行"}, IO.File.ReadAllLines(file, sjis))
    End Sub

End Class
