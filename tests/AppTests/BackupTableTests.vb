Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Backup, restore, table export/append, bcp export/import and delete-all, each driven through its
''' form as the program does, against the SQL Server stand-in (and the bcp stand-in on PATH).
''' </summary>
Public Class BackupTableTests
    Implements IDisposable
    ''' <summary>
    ''' Code page 932 is Shift_JIS, which the program's ini, tsv and log files are written and read
    ''' with here.
    ''' </summary>
    Private Shared ReadOnly Sjis As Text.Encoding = Text.Encoding.GetEncoding(932)
    Private ReadOnly root As String
    ''' <summary>
    ''' Filled through the ByRef argument of ContctionStrings in the constructor; Scalar and the
    ''' program's settings both use it.
    ''' </summary>
    Private ReadOnly cs As String = ""

    Public Sub New()
        ' Each test gets its own root, so the folders the backup copies hold only what this test
        ' put there.
        root = TestEnv.NewDir()
        For Each d In {"Env", "Data", "Log", "Docs", "Bk"}
            Directory.CreateDirectory(Path.Combine(root, d))
        Next
        ' Pointing the program's env, data and log folders into root keeps its output, such as
        ' InportErr.csv and RkBackuplog.csv, where the asserts look for it.
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCommon.ini"), {"SystemEnvFolder=" & Path.Combine(root, "Env"),
            "SystemDataFolder=" & Path.Combine(root, "Data"), "SystemLogFolder=" & Path.Combine(root, "Log")}, Sjis)
        ' Documents and backups also live under root, so the backup folder becomes
        ' root\Bk\BackupNN.
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCtl.ini"), {"[DocSearchCtl_Input]", "SQLServerHostName=" & TestEnv.SqlHost,
            "StorageRootPath=" & Path.Combine(root, "Docs"), "BackUpRootPath=" & Path.Combine(root, "Bk")}, Sjis)
        ' The logged-in user is admin, the same registrant that the inserted rows carry.
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "currentlogin.ini"), {"admin,システム管理者"}, Sjis)
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        ' The connection string setting is not public, so it is reached through reflection on
        ' My.MySettings.Default.
        Dim settings = GetType(DocSearcsql.Frm_main).Assembly.GetType("DocSearcsql.My.MySettings").GetProperty("Default", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        ' The indexer is set under the key docsearchsqldbConnectionString, so the forms reach the
        ' same database as Scalar.
        settings.PropertyType.GetProperty("Item", {GetType(String)}).SetValue(settings.GetValue(Nothing), cs, {"docsearchsqldbConnectionString"})
        Dim bcpDir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/bcp")
        ' The stubs/bcp folder goes first on PATH, with the Unix separator ":", so the bcp command
        ' started by the export and import forms is found there.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(bcpDir) & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Watch clears Shown and Replies, so the dialog count checked in the delete test starts at
        ' zero for each test.
        Dialogs.Watch()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the extra user is removed and the tbl_DocRegdb rows stay, so the tests use their
        ' own kind names and compare counts taken before and after.
        Scalar("DELETE FROM tbl_UserAccount WHERE UserID = 'bkuser'")
    End Sub

    ''' <summary>A user row besides the admin that set-up makes (the backup exports both tables).</summary>
    Private Sub AddUser()
        ' The row stays until Dispose, so it shows up in the backup and export files of the same
        ' test.
        Scalar("INSERT INTO tbl_UserAccount (UserID, 利用者名) VALUES ('bkuser', '退避 太郎')")
    End Sub

    Private Function Scalar(sql As String, ParamArray args() As Object) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Dim cmd As New SqlCommand(sql, cn)
            For i = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Registers n rows of the kind, as registration would (KeyItem1 in Japanese).</summary>
    Private Sub AddRows(kind As String, n As Integer)
        For i = 1 To n
            ' A fresh Guid as tbl_TimeStamp keeps the rows apart. The KeyItem1 text "請求書" & i is
            ' what the export asserts search for.
            Scalar("INSERT INTO tbl_DocRegdb (tbl_TimeStamp, tbl_DocKind, tbl_登録者, tbl_KeyItem1, tbl_regfilepath) VALUES (@p0, @p1, 'admin', @p2, @p3)",
                   Guid.NewGuid().ToString(), kind, "請求書" & i, "\\D\\" & kind & i & ".pdf")
        Next
    End Sub

    Private Function Count(Optional kind As String = Nothing) As Integer
        ' Without a kind this counts the whole table, rows of earlier tests included, so it is
        ' compared only with files written in the same test.
        If kind Is Nothing Then Return CInt(Scalar("SELECT COUNT(*) FROM tbl_DocRegdb"))
        Return CInt(Scalar("SELECT COUNT(*) FROM tbl_DocRegdb WHERE tbl_DocKind = @p0", kind))
    End Function

    Private Shared Function Open(Of T As {Form, New})() As T
        Dim f As New T()
        ' Show and DoEvents let the form's load code fill its labels and lists before the test
        ' reads them.
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A control of the form, by its name.</summary>
    Private Shared Function C(Of T As Control)(f As Form, name As String) As T
        ' Find searches nested containers too, and a missing name throws at (0) rather than
        ' returning Nothing.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A left click on a picture button, through its private MouseClick handler.</summary>
    Private Shared Sub Click(f As Form, handler As String)
        ' The handler is private, so it is found by name and called with the form as sender and a
        ' left click at 0,0.
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f,
            {f, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    Private Function Backup() As String
        AddUser()
        Using f = Open(Of DocSearcsql.Frm_Backup)()
            ' The reply is queued before the click because the confirmation box opens inside the
            ' handler, and Dialogs answers it from the queue.
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(f, "btn_exec_m_MouseClick")
            Assert.Equal("バックアップが正常に終了しました。", C(Of Control)(f, "InfoMsg1").Text)
        End Using
        ' The folder is named after today's day of the month, so the 7th gives Backup07.
        Return Path.Combine(root, "Bk", "Backup" & Today.Day.ToString("00"))
    End Function

    <Fact>
    Public Sub Backup_copies_the_folders_and_exports_both_tables()
        AddRows("BK", 2)
        File.WriteAllText(Path.Combine(root, "Docs", "a.pdf"), "pdf")
        Dim bk = Backup()
        For Each d In {"ini", "Env", "Data", "Log", "DocumentRoot"}
            Assert.True(Directory.Exists(Path.Combine(bk, d)), d)
        Next
        Assert.True(File.Exists(Path.Combine(bk, "DocumentRoot", "a.pdf")))
        ' There is one tsv line per table row and no header, so the line count equals the row
        ' count.
        Assert.Equal(Count(), File.ReadAllLines(Path.Combine(bk, "DB", "DocRegDB_Backup.tsv"), Sjis).Length)
        Assert.Contains("請求書1", File.ReadAllText(Path.Combine(bk, "DB", "DocRegDB_Backup.tsv"), Sjis))
        Assert.True(File.Exists(Path.Combine(bk, "DB", "利用者情報テーブルBackup.tsv")))
        Assert.Contains("Result=0", File.ReadAllLines(Path.Combine(bk, "RkBackup.ini"), Sjis))
        Assert.True(File.Exists(Path.Combine(root, "Log", "RkBackuplog.csv")))
    End Sub

    <Fact>
    Public Sub Restore_reloads_the_table_from_the_backup()
        AddRows("RS", 2)
        Dim bk = Backup()
        ' The rows are counted after the backup, so the RS-after row added next is the one the
        ' restore must drop.
        Dim rows = Count()
        AddRows("RS-after", 1)
        Using f = Open(Of DocSearcsql.Frm_Restore)()
            ' The drive list gets the root of the test folder so that the backup folder under it
            ' can be offered.
            C(Of ComboBox)(f, "cbx_BukDrives").Items.Add(Path.GetPathRoot(root))
            C(Of ComboBox)(f, "cbx_BukDrives").SelectedIndex = 0
            ' The backup is picked from the folder list by its full path.
            C(Of ComboBox)(f, "cbx_BKDrvFolder_Path").SelectedIndex = C(Of ComboBox)(f, "cbx_BKDrvFolder_Path").Items.IndexOf(bk)
            ' btn_Yes confirms the chosen folder before the restore runs.
            C(Of Button)(f, "btn_Yes").PerformClick()
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(f, "btn_exec_m_MouseClick")
            Assert.Equal("復元処理が正常終了しました", C(Of Control)(f, "InfoMsg1").Text)
        End Using
        Assert.Equal(rows, Count())
        Assert.Equal(0, Count("RS-after"))
        Assert.Contains("Result=0", File.ReadAllLines(Path.Combine(TestEnv.IniFolder, "RkRestore.ini"), Sjis))
    End Sub

    <Fact>
    Public Sub Restore_refuses_a_folder_that_is_no_backup()
        Using f = Open(Of DocSearcsql.Frm_Restore)()
            ' A fresh empty folder holds none of the backup's files, so the selection must be
            ' rejected.
            C(Of ComboBox)(f, "cbx_BKDrvFolder_Path").Text = TestEnv.NewDir()
            f.Selected_BackupFolder()
            Assert.Equal(" [選択]ボタンからBackupDDを選択してください", C(Of Control)(f, "lb_BackupSelectMsg").Text)
            Assert.False(C(Of Button)(f, "btn_Yes").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Export_writes_both_tables_as_ShiftJIS_tsv_with_their_counts()
        AddRows("EX", 2)
        AddUser()
        Dim doc = Path.Combine(root, "doc.tsv"), usr = Path.Combine(root, "user.tsv")
        Using f = Open(Of DocSearcsql.frm_TableExport)()
            C(Of CheckBox)(f, "chk_DocRegDB").Checked = True
            C(Of CheckBox)(f, "chk_UserAccount").Checked = True
            ' The label shows the count taken when the form opened.
            Assert.Equal("現在のデータベース登録済件数　" & Count() & "件", C(Of Control)(f, "lb_DocRegDBCount").Text)
            For Each pair In {({"ExportDocRegDB", doc}), ({"ExportUserAccount", usr})}
                ' The form keeps the output paths in private fields as well as in its text boxes,
                ' so both are set.
                f.GetType().GetField(pair(0), BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, pair(1))
            Next
            C(Of Control)(f, "txb_DocRegDB").Text = doc
            C(Of Control)(f, "txb_UserAccount").Text = usr
            AddRows("EX", 2)   ' registered by someone else after the count was shown
            f.Exec_Click()
        End Using
        ' Counting after Exec shows that the export reads the table at run time and does not use
        ' the count on the label.
        Assert.Equal(Count(), File.ReadAllLines(doc, Sjis).Length)
        Assert.Contains("請求書2", File.ReadAllText(doc, Sjis))
        Assert.Equal(CInt(Scalar("SELECT COUNT(*) FROM tbl_UserAccount")), File.ReadAllLines(usr, Sjis).Length)
        Assert.Contains("退避 太郎", File.ReadAllText(usr, Sjis))
    End Sub

    Private Function Tsv(ParamArray firstFields() As String) As String
        Dim file = Path.Combine(root, "append.tsv")
        ' Fields are tab-separated: field 0 is the timestamp t, field 1 the kind AP, field 5 the
        ' text checked as tbl_KeyItem1, and the last field the file path.
        IO.File.WriteAllLines(file, firstFields.Select(Function(t) t & vbTab & "AP" & vbTab & "admin" & vbTab & vbTab & vbTab &
            "領収書" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "\D\" & t & ".pdf"), Sjis)
        Return file
    End Function

    Private Function Append(file As String) As DocSearcsql.frm_TableAppend
        Dim f = Open(Of DocSearcsql.frm_TableAppend)()
        C(Of CheckBox)(f, "chk_DocRegDB").Checked = True
        C(Of Control)(f, "txb_DocRegDB").Text = file
        ' The form is returned still open, and the caller's Using disposes it after reading its
        ' labels.
        f.Exec_Click()
        Return f
    End Function

    <Fact>
    Public Sub Append_adds_the_tsv_rows_through_the_typed_dataset()
        Dim before = Count("AP")
        Using f = Append(Tsv("ap1", "ap2"))
            Assert.Equal("現在のデータベース登録済件数　" & Count() & "件", C(Of Control)(f, "lb_DocRegDBCount").Text)
        End Using
        Assert.Equal(before + 2, Count("AP"))
        Assert.Equal("領収書", Scalar("SELECT tbl_KeyItem1 FROM tbl_DocRegdb WHERE tbl_TimeStamp = 'ap1'"))
    End Sub

    <Fact>
    Public Sub Append_stops_on_an_empty_first_field_and_writes_InportErr()
        Dim before = Count("AP")
        ' The empty second field makes the whole file refused, so not even ap3 is added.
        Using f = Append(Tsv("ap3", ""))
            Assert.Equal("tsv形式データにエラーが存在するためデータベースへの登録は行われませんでした", C(Of Control)(f, "ErrMsg1").Text)
        End Using
        Assert.Equal(before, Count("AP"))
        ' InportErr.csv in the data folder gets one line, for the one bad row.
        Assert.Single(File.ReadAllLines(Path.Combine(root, "Data", "InportErr.csv"), Sjis))
    End Sub

    <Fact>
    Public Sub Bcp_export_counts_the_lines_and_bcp_import_reloads_the_table()
        AddRows("BCP", 2)
        Dim file = Path.Combine(root, "bcp.tsv")
        Using f = Open(Of DocSearcsql.frm_BcpExport)()
            C(Of Control)(f, "txb_Backupfilepath").Text = file
            Click(f, "btn_Exec0_m_MouseClick")
            ' The message count must equal the table's rows, so the bcp export wrote every row.
            Assert.Equal(Count() & "件をバックアップしました", C(Of Control)(f, "InfoMsg1").Text)
        End Using
        Dim rows = Count()
        ' Removing one exported row and adding a new kind makes the table differ from the file in
        ' both directions.
        Scalar("DELETE FROM tbl_DocRegdb WHERE tbl_KeyItem1 = '請求書1' AND tbl_DocKind = 'BCP'")
        AddRows("BCP-after", 1)
        Using f = Open(Of DocSearcsql.frm_BcpImport)()
            C(Of Control)(f, "txb_Importfilepath").Text = file
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Click(f, "btn_Exec5_m_MouseClick")
            ' The import reports the exported row count, not the count just before it.
            Assert.Equal("インポートが終了しました 件数は " & rows & "件です", C(Of Control)(f, "Info_ImportEx").Text)
        End Using
        ' Both BCP rows are back and the BCP-after row is gone, so the import replaced the table
        ' rather than adding to it.
        Assert.Equal(2, Count("BCP"))
        Assert.Equal(0, Count("BCP-after"))
    End Sub

    <Fact>
    Public Sub Delete_all_empties_the_table_after_two_confirmations()
        AddRows("DEL", 2)
        Using f = Open(Of DocSearcsql.Frm_TableAllRecordDel)()
            C(Of CheckBox)(f, "chk_DocRegDB").Checked = True
            ' There is one reply for each of the two confirmation boxes; with none queued, Dialogs
            ' would press each box's first button.
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            Dialogs.Replies.Enqueue(DialogResult.Yes)
            f.Exec_Click()
            Assert.Equal("現在のデータベース登録済件数　0件", C(Of Control)(f, "lb_DocRegDBCount").Text)
        End Using
        Assert.Equal(0, Count())
        ' Exactly two boxes were shown: the two confirmations and no error box.
        Assert.Equal(2, Dialogs.Shown.Count)
    End Sub
End Class
