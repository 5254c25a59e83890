Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DocSearcsql

''' <summary>
''' The start-up jobs through the forms' own code: the set-up wizard, start-up, login, the main menu
''' by rights, the settings screen, user management, the operation log and the licence check.
''' </summary>
Public Class SetupLoginTests
    ''' <summary>
    ''' Every ini and log file in these tests is read and written in Shift_JIS.
    ''' </summary>
    Private Shared ReadOnly Sjis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")
    ''' <summary>
    ''' Registry key for the product under the current user; the constructor deletes it, so licence
    ''' and trial values from an earlier test do not carry over.
    ''' </summary>
    Private Const ProductKey As String = "Software\Fenvibex\DocSearchsqldb"
    ''' <summary>
    ''' Starts empty and is filled through ContctionStrings in the constructor.
    ''' </summary>
    Private ReadOnly cs As String = ""
    Private ReadOnly logFolder As String

    Public Sub New()
        Dim unused = TestEnv.Home
        ' The same connection string goes into the test's Sql helper and into the application's
        ' docsearchsqldbConnectionString setting, so the forms and the checks use one database.
        Call New stfEditConectStr.EditConectStr().ContctionStrings(TestEnv.SqlHost, cs)
        DocSearcsql.My.MySettings.Default("docsearchsqldbConnectionString") = cs
        ' False means that a missing key raises no error.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(ProductKey, False)
        logFolder = WriteIni()
    End Sub

    ''' <summary>SystemCommon.ini and SystemCtl.ini as the wizard writes them; returns the log folder.</summary>
    Private Function WriteIni() As String
        ' Creates every folder the two ini files name, under one fresh directory.
        Dim d = TestEnv.NewDir()
        For Each f In {"env", "log", "data", "root", "scan", "backup"}
            Directory.CreateDirectory(Path.Combine(d, f))
        Next
        ' Env, log and data folders are written in double quotes under the [RkSystemCommon_Input]
        ' section.
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCommon.ini"), {"[RkSystemCommon_Input]",
            "SystemEnvFolder=""" & d & "/env""", "SystemLogFolder=""" & d & "/log""", "SystemDataFolder=""" & d & "/data"""}, Sjis)
        File.WriteAllLines(Path.Combine(TestEnv.IniFolder, "SystemCtl.ini"), {"[DocSearchCtl_Input]", "CtlMode=Exec",
            "SQLServerHostName=" & TestEnv.SqlHost, "StorageRootPath=""" & d & "/root""", "BackUpRootPath=""" & d & "/backup""",
            "ScanFolderPath=""" & d & "/scan""", "SaveLogDate=60", "ScanPop=0"}, Sjis)
        ' Only the log folder is returned; the tests read RkOpelog.csv from it.
        Return d & "/log"
    End Function

    Private Function Sql(text As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection(cs)
            cn.Open()
            Dim cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A user row as frm_IDManager writes it; rights is the nine 0/1 flags 登録…管理.</summary>
    Private Sub AddUser(id As String, password As String, privilege As String, rights As String)
        Dim enc = ""
        ' The password is stored encrypted by Strencr.Encryption, which Password reverses with
        ' Strdecr.
        Call New stfstrencr.Strencr().Encryption(password, enc)
        ' Deleting any old row first lets the same ID be added again.
        Sql("DELETE FROM dbo.tbl_UserAccount WHERE UserID=@p0", id)
        Sql("INSERT INTO dbo.tbl_UserAccount(UserID,Password,利用者名,利用者資格,登録日,最終更新日時,登録,検索,閲覧,修正,移動,削除,退避,復元,管理) " &
            "VALUES(@p0,@p1,@p0,@p2,'2024/01/01','2024/01/01 00:00:00',@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11)",
            New Object() {id, enc, privilege}.Concat(rights.Select(Function(c) CObj(c.ToString()))).ToArray())
    End Sub

    Private Function Password(id As String) As String
        Dim plain = ""
        ' Reads the stored value and decrypts it, so a check compares against the plain password.
        Call New strdecr.Strdecr().DeEncryption(CStr(Sql("SELECT Password FROM dbo.tbl_UserAccount WHERE UserID=@p0", id)), plain)
        Return plain
    End Function

    Private Function IniText(name As String) As String
        Return File.ReadAllText(Path.Combine(TestEnv.IniFolder, name), Sjis)
    End Function

    ''' <summary>Runs act on the form of type T once it is open (e.g. a modal dialog the code shows).</summary>
    Private Shared Function WhenOpen(Of T As Form)(act As Action(Of T)) As Timer
        ' Ticks every 100 ms on the UI message loop, so it only fires while a modal dialog or Run
        ' keeps that loop going.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                ' The timer is stopped before act runs, so act runs once for the
                                ' first visible form of type T.
                                If f Is Nothing Then Return
                                tm.Stop()
                                act(f)
                            End Sub
        ' Disposing the returned timer in a Using block stops the polling if no such form
        ' appeared.
        tm.Start()
        Return tm
    End Function

    Private Shared Sub Handler(target As Object, name As String, ParamArray args() As Object)
        ' Invokes a private instance handler by name; args must match that handler's parameter
        ' list.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' One left click at 0,0, passed to every mouse handler called here.
    ''' </summary>
    Private Shared ReadOnly LeftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    ''' <summary>The control's own Visible flag (Mono), whatever its unshown parents say.</summary>
    Private Shared Function Showing(c As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c))
    End Function

    Private Shared Function LoginAs(id As String, pw As String) As Timer
        ' When the login screen shows, fills ID and password and clicks Login from the same tick.
        Return WhenOpen(Of Frm_Syslogin)(Sub(f)
                                             f.txb_loginID.Text = id
                                             f.txb_Passwd.Text = pw
                                             f.btn_Login.PerformClick()
                                         End Sub)
    End Function

    ''' <summary>Enters a folder in a wizard step and goes on; the next step that opens is closed.</summary>
    Private Shared Sub NextStep(Of TNext As Form)(stepForm As Form, box As TextBox, nextButton As Button, folder As String)
        ' The step is shown, its folder box filled and its Next button clicked; the next step is
        ' disposed as soon as it is visible, so the click can return.
        stepForm.Show()
        box.Text = folder
        Using WhenOpen(Of TNext)(Sub(f) f.Dispose())
            nextButton.PerformClick()
        End Using
        ' Each step is expected to create the folder it is given.
        Assert.True(Directory.Exists(folder))
    End Sub

    <Fact>
    Public Sub Wizard_steps_keep_each_folder_and_step5_writes_both_ini_files()
        Dim temp = Path.Combine(TestEnv.IniFolder, "TempSystemctl.ini")
        ' Removing TempSystemctl.ini first lets the empty-folder check show that nothing was
        ' written.
        File.Delete(temp)
        Dim d = TestEnv.NewDir()
        Dim step1 As New frm_envstep1
        step1.Show()
        ' An empty folder stops at step 1 with an error and writes no temp file.
        step1.txb_envfolder.Text = ""
        step1.btn_Next.PerformClick()
        Assert.Equal("動作環境格納フォルダが指定されていません", step1.ErrMsg1.Text)
        Assert.False(File.Exists(temp))
        step1.txb_envfolder.Text = d & "/env"
        ' Step 2 is closed as soon as it opens; the later steps run on new instances.
        Using WhenOpen(Of Frm_envstep2)(Sub(f) f.Dispose())
            step1.btn_Next.PerformClick()
        End Using
        Dim s2 As New Frm_envstep2, s3 As New frm_envstep3, s4 As New frm_envstep4
        NextStep(Of frm_envstep3)(s2, s2.txb_logfolder, s2.btn_Next, d & "/log")
        NextStep(Of frm_envstep4)(s3, s3.txb_Datafolder, s3.btn_Next, d & "/data")
        NextStep(Of Frm_envstep5)(s4, s4.txb_StorageRootPath, s4.btn_Next, d & "/root")
        ' The temp file gathers the four quoted folders entered in steps 1 to 4.
        Dim tempText = File.ReadAllText(temp, Sjis)
        For Each key In {"SystemEnvFolder=""" & d & "/env""", "SystemLogFolder=""" & d & "/log""",
                         "SystemDataFolder=""" & d & "/data""", "StorageRootPath=""" & d & "/root"""}
            Assert.Contains(key, tempText)
        Next

        Dim s5 As New Frm_envstep5
        s5.Show()
        s5.txb_Scanfolder.Text = d & "/scan"
        s5.txb_BackUpRootPath.Text = d & "/backup"
        s5.txb_SQLServerHostName.Text = TestEnv.SqlHost
        ' Saving runs the mouse handler directly with btn_Set_m as its sender.
        Handler(s5, "btn_Set_m_MouseClick", s5.btn_Set_m, LeftClick)
        Assert.Equal("", s5.ErrMsg1.Text)
        ' Step 5 writes the log folder into SystemCommon.ini and host, root and SaveLogDate=60
        ' into SystemCtl.ini, although no period was typed.
        Assert.Contains("SystemLogFolder=""" & d & "/log""", IniText("SystemCommon.ini"))
        Dim ctl = IniText("SystemCtl.ini")
        Assert.Contains("SQLServerHostName=" & TestEnv.SqlHost, ctl)
        Assert.Contains("StorageRootPath=""" & d & "/root""", ctl)
        Assert.Contains("SaveLogDate=60", ctl)
        s5.Dispose()
    End Sub

    <Fact>
    Public Sub Startup_creates_admin_and_the_admin_login_shows_the_administrator_buttons()
        ' With no admin row, start-up is expected to create one whose password is admin.
        Sql("DELETE FROM dbo.tbl_UserAccount WHERE UserID='admin'")
        Dim main As New Frm_main
        Using LoginAs("admin", "admin")
            ' Frm_main_Shown runs the start-up; LoginAs answers the login screen it opens.
            Handler(main, "Frm_main_Shown", main, EventArgs.Empty)
        End Using
        Assert.Equal("", main.ErrMsg1.Text)
        Assert.Equal("admin", Password("admin"))
        ' With the registry key removed in the constructor, the title reads 体験版.
        Assert.Equal("体験版", main.lb_ProductTitle.Text)
        ' currentlogin.ini begins with the ID, the user name, the privilege and then the rights
        ' flags.
        Assert.StartsWith("admin,admin,システム管理者,1,1", IniText("currentlogin.ini"))
        Assert.Contains(",ログイン,", File.ReadAllText(logFolder & "/RkOpelog.csv", Sjis))
        Assert.True(Showing(main.btn_exec))
    End Sub

    <Fact>
    Public Sub Main_menu_shows_the_buttons_of_the_users_rights_and_drops_old_log_lines()
        ' Rights 111110000: 登録 to 移動 on, 削除 to 管理 off.
        AddUser("i8op", "op", "利用者（一般）", "111110000")
        ' A log line far older than the 60 saved days of SystemCtl.ini, which start-up is expected
        ' to drop.
        File.WriteAllText(logFolder & "/RkOpelog.csv", "2000/01/01 10:00:00,ログイン,u,pc,x,,,"""",""""" & vbCrLf, Sjis)
        Dim main As New Frm_main
        Using LoginAs("i8op", "op")
            Handler(main, "Frm_main_Shown", main, EventArgs.Empty)
        End Using
        ' Pic_Backup_e and Pic_SysCtl_e showing with btn_exec hidden means backup and system
        ' control appear only greyed for a user without 退避 and 管理.
        Assert.True(Showing(main.Pic_DocReg))
        Assert.True(Showing(main.Pic_DocSearch))
        Assert.True(Showing(main.Pic_Backup_e))
        Assert.True(Showing(main.Pic_SysCtl_e))
        Assert.False(Showing(main.btn_exec))
        Dim log = File.ReadAllText(logFolder & "/RkOpelog.csv", Sjis)
        Assert.DoesNotContain("2000/01/01", log)
        Assert.Contains(",ログイン,", log)
        ' Removes the user so the ID does not stay in the shared database.
        Sql("DELETE FROM dbo.tbl_UserAccount WHERE UserID='i8op'")
    End Sub

    ''' <summary>Runs act once, ms later, from the message loop then running (as a person's next click).</summary>
    Private Shared Sub After(ms As Integer, act As Action)
        Dim tm As New Timer With {.Interval = ms}
        AddHandler tm.Tick, Sub()
                                ' The timer disposes itself at its first tick, before act runs, so
                                ' act runs once even if act keeps the message loop busy.
                                tm.Dispose()
                                act()
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' The program as it starts (MyApplication, its main screen, login): after 環境設定 → 戻る the
    ''' main screen takes input again, and so does 管理メニュー after 利用者管理 → 戻る, and then the
    ''' main screen after the menu's 戻る (each sub-screen ends itself with Me.Dispose()).
    ''' </summary>
    <Fact>
    Public Sub Screens_take_input_again_when_a_sub_screen_ends_itself()
        ' The default Frm_main instance, the screen Run brings up, so the Shown handler added here
        ' fires at start-up.
        Dim main = DocSearcsql.My.MyProject.Forms.Frm_main
        Dim enabled As New List(Of Boolean)
        AddHandler main.Shown,
            Sub() After(300, Sub()
                                 ' 300 ms after the main screen shows, the settings screen is
                                 ' opened and its 戻る is run as soon as it is visible.
                                 Handler(main, "btn_Exec_Click", main, EventArgs.Empty)
                                 Using WhenOpen(Of frm_EvtSet)(Sub(f) Handler(f, "btn_Rtn_m_Click", f.btn_Rtn_m, EventArgs.Empty))
                                     main.btn_EnvSet.PerformClick()
                                 End Using
                                 After(300, Sub()
                                                ' First reading, taken 300 ms after the settings
                                                ' screen has ended itself.
                                                enabled.Add(main.Enabled)
                                                Using WhenOpen(Of Frm_SysCtlMenu)(
                                                    Sub(menu)
                                                        ' Inside the menu, user management is opened and
                                                        ' left at once through its own 戻る handler.
                                                        Using WhenOpen(Of frm_IDManager)(Sub(f) Handler(f, "btn_Rtn_m_MouseClick", f.btn_Rtn_m, LeftClick))
                                                            Handler(menu, "btn_IDManager_m_MouseClick", menu.btn_IDManager_m, LeftClick)
                                                        End Using
                                                        After(300, Sub()
                                                                       ' Second reading is the menu after user management
                                                                       ' ends; the menu's own 戻る follows.
                                                                       enabled.Add(menu.Enabled)
                                                                       Handler(menu, "btn_Rtn_m_Click", menu.btn_Rtn_m, EventArgs.Empty)
                                                                   End Sub)
                                                    End Sub)
                                                    ' This click opens the menu that the WhenOpen above
                                                    ' drives.
                                                    Handler(main, "Pic_SysCtl_m_MouseClick", main.Pic_SysCtl_m, LeftClick)
                                                End Using
                                                After(300, Sub()
                                                               ' Third reading is the main screen after the menu
                                                               ' ends; 終了 then ends the program so Run returns.
                                                               enabled.Add(main.Enabled)
                                                               Handler(main, "btn_End_m_MouseClick", main.btn_End_m, LeftClick)
                                                           End Sub)
                                            End Sub)
                             End Sub)
        Using LoginAs("admin", "admin")
            ' Run blocks until the program ends; every reading above is taken inside its message
            ' loop.
            Call New DocSearcsql.My.MyApplication().Run(New String() {})
        End Using
        ' Each of the three screens was enabled when read.
        Assert.Equal({True, True, True}, enabled)
    End Sub

    ''' <summary>
    ''' The program as it starts, the login typed a moment after its screen shows: right after it, before
    ''' any click, the main screen is in 起動モード (検索, 登録 and チェックリスト not grey).
    ''' </summary>
    <Fact>
    Public Sub The_admin_login_brings_the_main_screen_up_in_start_mode()
        Dim main = DocSearcsql.My.MyProject.Forms.Frm_main
        Dim grey As New List(Of Boolean)
        AddHandler main.Shown, Sub() After(300, Sub()
                                                    ' All three greyed pictures hidden means 検索, 登録 and
                                                    ' チェックリスト are offered in start mode.
                                                    grey.AddRange({Showing(main.Pic_DocSearch_e), Showing(main.Pic_DocReg_e), Showing(main.Pic_CheckList_e)})
                                                    Handler(main, "btn_End_m_MouseClick", main.btn_End_m, LeftClick)
                                                End Sub)
        ' The login is typed 300 ms after its screen shows, not in the same tick that finds it.
        Using WhenOpen(Of Frm_Syslogin)(Sub(f) After(300, Sub()
                                                              f.txb_loginID.Text = "admin"
                                                              f.txb_Passwd.Text = "admin"
                                                              f.btn_Login.PerformClick()
                                                          End Sub))
            Call New DocSearcsql.My.MyApplication().Run(New String() {})
        End Using
        Assert.Equal("", main.ErrMsg1.Text)
        Assert.Equal({False, False, False}, grey)
    End Sub

    <Fact>
    Public Sub Login_refuses_an_empty_field_a_wrong_password_and_an_unknown_id()
        AddUser("i8known", "right", "利用者（一般）", "111110000")
        Dim login As New Frm_Syslogin
        login.Show()
        ' First with both fields empty.
        login.btn_Login.PerformClick()
        Assert.Equal("ログインIDが入力されていません", login.ErrMsg1.Text)
        For Each id In {"i8known", "i8unknown"}      'an unknown ID must not reuse the row looked up before
            login.txb_loginID.Text = id
            ' The known ID gets a wrong password, and the unknown ID gets the known ID's right
            ' password.
            login.txb_Passwd.Text = If(id = "i8known", "wrong", "right")
            login.btn_Login.PerformClick()
            Assert.Equal("ログインIDまたはパスワードが間違っています", login.ErrMsg1.Text)
        Next
        ' A refused login keeps the form open and writes no currentlogin.ini.
        Assert.False(login.IsDisposed)
        Assert.False(File.Exists(Path.Combine(TestEnv.IniFolder, "currentlogin.ini")))
        login.Dispose()
        Sql("DELETE FROM dbo.tbl_UserAccount WHERE UserID='i8known'")
    End Sub

    <Fact>
    Public Sub Password_change_stores_the_new_password_encrypted()
        AddUser("i8pw", "old", "利用者（一般）", "111110000")
        Dim login As New Frm_Syslogin
        login.Show()
        login.txb_loginID.Text = "i8pw"
        login.txb_Passwd.Text = "old"
        ' btn_changepsw shows the new-password group; Login then saves the new password and closes
        ' the form.
        login.btn_changepsw.PerformClick()
        Assert.True(Showing(login.Grp_NewPassword))
        login.txb_NewPassword1.Text = "new1"
        login.txb_NewPassword2.Text = "new1"
        login.btn_Login.PerformClick()
        Assert.True(login.IsDisposed)
        Assert.Equal("new1", Password("i8pw"))
        ' The stored value differs from the plain text, so the password is not kept as entered.
        Assert.NotEqual("new1", Sql("SELECT Password FROM dbo.tbl_UserAccount WHERE UserID='i8pw'"))
        Sql("DELETE FROM dbo.tbl_UserAccount WHERE UserID='i8pw'")
    End Sub

    <Fact>
    Public Sub Settings_save_writes_SaveLogDate_to_SystemCtl_ini()
        Dim evt As New frm_EvtSet
        evt.Show()
        evt.txb_SaveOpelogDates.Text = "90"
        ' Saving writes the new period to SystemCtl.ini but keeps the host there and the log
        ' folder in SystemCommon.ini as WriteIni set them.
        Handler(evt, "btn_Set_m_Click", evt.btn_Set_m, EventArgs.Empty)
        Assert.Equal("", evt.ErrMsg1.Text)
        Assert.Contains("SaveLogDate=90", IniText("SystemCtl.ini"))
        Assert.Contains("SQLServerHostName=" & TestEnv.SqlHost, IniText("SystemCtl.ini"))
        Assert.Contains("SystemLogFolder=""" & logFolder & """", IniText("SystemCommon.ini"))
        evt.Dispose()
    End Sub

    <Fact>
    Public Sub User_management_adds_changes_and_deletes_a_user_and_logs_each()
        Sql("DELETE FROM dbo.tbl_UserAccount WHERE UserID='i8user'")
        Dim idm As New frm_IDManager
        idm.Show()
        idm.txb_loginID.Text = "i8user"
        idm.txb_Password1.Text = "pw"
        idm.txb_UserName.Text = "利用者８"
        ' Choosing 利用者（一般） presets the rights: 登録 on, 管理 off.
        idm.cbx_Privilege.SelectedItem = "利用者（一般）"
        Assert.True(idm.chk_Reg.Checked And Not idm.chk_Management.Checked)
        idm.AddExecClic()
        Assert.Equal("利用者情報を登録しました", idm.InfoMsg1.Text)
        Assert.Equal("pw", Password("i8user"))
        ' A second add with the same ID is refused.
        idm.AddExecClic()
        Assert.Equal("既に同一のログインIDが登録済です", idm.ErrMsg1.Text)

        ' The row is found by ID and CellClick is raised, as a click on that row does, before the
        ' name is changed.
        Dim row = idm.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "i8user").Index
        idm.DataGridView1.CurrentCell = idm.DataGridView1(0, row)
        Handler(idm, "DataGridView1_CellClick", idm.DataGridView1, New DataGridViewCellEventArgs(0, row))
        idm.txb_UserName.Text = "変更後"
        idm.UpdateExecClic()
        Assert.Equal("変更後", Sql("SELECT 利用者名 FROM dbo.tbl_UserAccount WHERE UserID='i8user'"))

        ' The row is looked up by ID again instead of reusing the earlier index.
        row = idm.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "i8user").Index
        idm.DataGridView1.CurrentCell = idm.DataGridView1(0, row)
        Handler(idm, "DataGridView1_CellClick", idm.DataGridView1, New DataGridViewCellEventArgs(0, row))
        Dialogs.Watch()
        ' The delete confirmation is answered Yes.
        Dialogs.Replies.Enqueue(DialogResult.Yes)
        idm.DelExecClic()
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM dbo.tbl_UserAccount WHERE UserID='i8user'")))
        Dim log = File.ReadAllText(logFolder & "/RkOpelog.csv", Sjis)
        For Each action In {"利用者情報登録", "利用者情報変更", "利用者情報削除"}
            Assert.Contains("," & action & ",", log)
            ' The login ID comes two fields after the action, with the user and machine columns in
            ' between.
            Assert.Matches(action & ",[^,]*,[^,]*,i8user,", log)
        Next
        idm.Dispose()
    End Sub

    <Fact>
    Public Sub User_management_keeps_admin()
        ' admin is created only when missing, so the refusal below is tested against a real row.
        If CInt(Sql("SELECT COUNT(*) FROM dbo.tbl_UserAccount WHERE UserID='admin'")) = 0 Then
            Call New stfcreateadmin.stfcreateadmin().createadmin(cs, 0)
        End If
        Dim idm As New frm_IDManager
        idm.Show()
        idm.txb_loginID.Text = "admin"
        ' The login ID box and the first grid row are set before the delete is tried.
        idm.DataGridView1.Rows(0).Selected = True
        idm.DelExecClic()
        Assert.Equal("ログインID adminは、削除できません", idm.ErrMsg1.Text)
        idm.Dispose()
    End Sub

    <Fact>
    Public Sub Operation_log_filters_by_date_operation_and_login_id()
        ' Four lines, of which one matches date, operation and ID; the others each fail once, on
        ' ID, on operation or on month.
        File.WriteAllLines(logFolder & "/RkOpelog.csv", {
            "2024/05/01 09:00:00,ログイン,u,pc,i8a,,,"""",""""",
            "2024/05/02 09:00:00,ログイン,u,pc,i8b,,,"""",""""",
            "2024/05/02 10:00:00,ログオフ,u,pc,i8b,,,"""",""""",
            "2024/06/01 09:00:00,ログイン,u,pc,i8b,,,"""","""""}, Sjis)
        Dim ope As New frm_Opelog
        ope.Show()
        ope.txb_DocRegDateS.Text = "2024/05/01"
        ope.txb_DocRegDateE.Text = "2024/05/31"
        ope.cbx_OpeKind.Text = "ログイン"
        ope.cbx_LoginID.Text = "i8b"
        Handler(ope, "btn_exec_m_MouseClick", ope.btn_exec_m, LeftClick)
        ' The new-row entry, if the grid keeps one, is left out of the count.
        Dim shown = ope.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        Assert.Single(shown)
        Assert.Contains(shown(0).Cells.Cast(Of DataGridViewCell)(), Function(c) CStr(c.Value) = "i8b")
        ope.Dispose()
    End Sub

    <Fact>
    Public Sub Licence_check_refuses_a_wrong_licence_number()
        ' Stores a licence number that does not fit the product key; the check is expected to
        ' report the mismatch.
        Call New TssRegOpe.TssRegOpe().SetRegLicense("DocSearchsqldb", "ABCDEF-123456")
        Dim main As New Frm_main
        main.TssLicenseCheck()
        Assert.Equal("設定されているプロダクトキーとライセンス番号に誤りがあります", main.ErrMsg1.Text)
    End Sub

    <Fact>
    Public Sub An_ended_trial_does_not_go_on_to_the_login()
        Call New TssRegOpe.TssRegOpe().SetRegVersion("DocSearchsqldb", "V3L20R23")
        ' First-use date 40 days back, stored as an OLE Automation day number, which the check
        ' should treat as past the trial period.
        Call New TssRegOpe.TssRegOpe().SetRegFirstDate("DocSearchsqldb", CInt(Today.AddDays(-40).ToOADate()))
        Dim loginShown = False
        Dim main As New Frm_main
        ' If the login screen opens anyway, the flag records it and the form is disposed so
        ' Frm_main_Shown can return.
        Using WhenOpen(Of Frm_Syslogin)(Sub(f)
                                            loginShown = True
                                            f.Dispose()
                                        End Sub)
            Handler(main, "Frm_main_Shown", main, EventArgs.Empty)
        End Using
        Assert.False(loginShown)
        Assert.Equal("使用期限が終了しています", main.lb_UseDate.Text)
        Assert.Equal("引き続きご利用になる場合は、ライセンスの購入をお願いします", main.InfoMsg1.Text)
        ' After the trial has ended, the search picture stays hidden.
        Assert.False(Showing(main.Pic_DocSearch))
    End Sub
End Class
