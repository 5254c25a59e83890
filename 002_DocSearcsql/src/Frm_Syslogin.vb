Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports JalraLor
Imports StfSystemctl
Imports System.Environment
Imports stfEditConectStr
Imports stfputopelog
Imports stfPutErrlog
Imports PutMasterlist
Imports StackMasterlist
Imports stfstrencr
Imports strdecr
''' <summary>
''' Login form for the document search application. On load it reads the folder and connection
''' settings and can pre-fill the last user's ID and password. On a valid login it writes that
''' user's identity and function flags to a current-login file and logs the operation. It can also
''' change the password as part of the same login.
''' </summary>
Public Class Frm_Syslogin
    Public syscommon As New getcommon
    Public ctlini As New GetSystemCtlini
    Public strencript As New Strencr  '20200416
    Public strDeEncript As New strdecr.Strdecr  '20200416
    Public PutOpelog As New putopelog
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public PutErrlog As New PutErrlog
    Public Master As New StackMasterlist.StackMasterlist  '20200415
    Public EditConectionString As New EditConectStr  '20200414

    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Root folder for the settings files, under the current user's roaming application-data
    ''' folder. It is passed to both settings readers and also becomes the folder that holds the
    ''' current-login file.
    ''' </summary>
    Private SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"   '20200414  20200413
    Private ConectionStringText As String
    Private System_Ini_Folder As String = SysComPath
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    ''' <summary>
    ''' Status shared by the setup, lookup and update steps. It is set to "OK" only by
    ''' Get_SystemCommon and to "NG" by any failing step. Callers test only for "NG", so both "" and
    ''' "OK" let processing go on.
    ''' </summary>
    Private ContinueFlg As String = ""
    ''' <summary>
    ''' Path of the current-login file. Load sets it, Put_CurrentIDfile writes it on a successful
    ''' login, and abenddispose deletes it when the form closes without one.
    ''' </summary>
    Private CurrentIDfile As String '20190926
    Private loginUserName As String = ""   '20200417
    Private Privilege As String = ""   '20200417
    Private LastUpdate As String = ""   '20200417
    Private PswChangeFlag As String = ""   '20210905
    Private SQLServerHostName As String
    Private SaveLogin As String   '20200415
    Private BrforeloginID As String   '20200415
    ''' <summary>
    ''' Set to "Succseed" only just before a successful login disposes the form. abenddispose checks
    ''' it so that the current-login file written for that login is kept.
    ''' </summary>
    Private loginstatus As String   '2020055

    ''' <summary>
    ''' Each of these arrays holds 101 slots (indices 0 to 100), one per row returned for a login
    ''' ID. A 102nd matching row would raise an index exception, which the catch in Search_loginID
    ''' reports as a database error with "NG".
    ''' </summary>
    Dim TBL_UserID(100) As String
    Dim TBL_UserPW(100) As String '20240418
    Dim TBL_UserName(100) As String
    Dim TBL_UserPrivilege(100) As String
    Dim TBL_UserRegDate(100) As String
    Dim TBL_UserLastUpdate(100) As String
    Dim TBL_UserReg(100) As String
    Dim TBL_UserSearch(100) As String
    Dim TBL_UserDocOpen(100) As String
    Dim TBL_UserUpdate(100) As String
    Dim TBL_UserMove(100) As String
    Dim TBL_UserDelete(100) As String
    Dim TBL_UserBackup(100) As String
    Dim TBL_UserRestore(100) As String
    Dim TBL_UserManager(100) As String
    Dim Passwordencript As String = ""  '20200416
    Dim PasswordDeEncript As String = ""  '20200416
    Dim UserFunction As String  '20200417

    Dim log_OpeAction As String = ""
    Dim log_UserAccount As String = ""
    Dim log_OpeParam1 As String = ""
    Dim log_OpeParam2 As String = ""
    Dim ErrAction As String
    Dim ErrParam1 As String
    Dim ErrParam2 As String

    Private Sub frm_Syslogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InfoMsg1.Text = ""

        txb_loginID.Text = ""
        txb_Passwd.Text = ""
        ErrMsg1.Text = ""
        ContinueFlg = ""
        loginstatus = ""

        ' Setup runs in a fixed order: folders, then control settings, then the connection string.
        ' Each later step needs the values set by the earlier ones, and any "NG" skips the rest.
        Get_SystemCommon()

        If ContinueFlg = "NG" Then
        Else
            Get_SystemCtl_ini()
            If ContinueFlg = "NG" Then
            Else
                CurrentIDfile = System_Ini_Folder & "\currentlogin.ini" '20190926
                ' Builds ConectionStringText from the configured SQL Server host. Every later
                ' database call depends on this value.
                EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)   '20200414
                '20200415
                If SaveLogin = "1" Then   '20200430
                    If System.IO.File.Exists(CurrentIDfile) Then   '20200430
                    Else
                        Exit Sub   '20200430
                    End If   '20200430
                    Get_BrforeloginID(CurrentIDfile, BrforeloginID)
                    ' Looks up the stored encrypted password for the remembered ID. If
                    ' Get_BrforeloginID found no line, the ID passed is still Nothing, and the
                    ' query then uses "".
                    Search_loginID(BrforeloginID, Passwordencript, loginUserName, Privilege, LastUpdate)  '20200417

                    If ContinueFlg = "NG" Then
                        ' A database failure during pre-fill closes the form without showing it
                        ' for input.
                        abenddispose()
                        Exit Sub
                    Else
                        strDeEncript.DeEncryption(Passwordencript, PasswordDeEncript) '20200416
                    End If

                    txb_loginID.Text = BrforeloginID
                    txb_Passwd.Text = PasswordDeEncript
                Else
                    ' When saving logins is off, any leftover current-login file is removed, so no
                    ' earlier user's identity is still there for the rest of the application.
                    If System.IO.File.Exists(CurrentIDfile) Then   '20200430
                        System.IO.File.Delete(CurrentIDfile)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Frm_Syslogin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs on every close, including the dispose after a successful login. abenddispose then
        ' does nothing because loginstatus is already "Succseed".
        abenddispose()
    End Sub

    Private Sub btn_Login_Click(sender As Object, e As EventArgs) Handles btn_Login.Click
        ErrMsg1.Text = ""
        If txb_loginID.Text = "" Then
            ErrMsg1.Text = "ログインIDが入力されていません"
            Exit Sub
        ElseIf txb_Passwd.Text = "" Then
            ErrMsg1.Text = "パスワードが入力されていません"
            Exit Sub
        Else
            Try
                ' The flag is reset first, so an "NG" from an earlier failed attempt does not
                ' block this one.
                ContinueFlg = ""
                Search_loginID(txb_loginID.Text, Passwordencript, loginUserName, Privilege, LastUpdate)

                If ContinueFlg = "NG" Then
                    abenddispose()
                    Exit Sub
                Else
                    strDeEncript.DeEncryption(Passwordencript, PasswordDeEncript)   '20200416
                End If

                ' The typed password is checked against the decrypted stored password. If no row
                ' matched, Search_loginID left the stored value empty, and this test is what turns
                ' that case into the error message.
                If txb_Passwd.Text = PasswordDeEncript Then  '20200416
                Else
                    ErrMsg1.Text = "ログインIDまたはパスワードが間違っています"
                    Exit Sub
                End If
                ' The current-login file is written before the operation log and before any
                ' password change. A later failure in the change step therefore leaves the file in
                ' place.
                Put_CurrentIDfile()  '20200417
            Catch ex As Exception
                ' Exceptions are written to the error log in the log folder, and the form stays
                ' open for another try.
                ErrAction = "syslogin"
                ErrParam1 = ex.Message
                ErrParam2 = ex.StackTrace
                PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
                Exit Sub
            End Try

            log_OpeAction = "ログイン"
            log_UserAccount = txb_loginID.Text
            Dim OpeParam0 As String = loginUserName  '20200417
            Dim OpeParam1 As String = ""
            Dim OpeParam2 As String = ""
            log_OpeParam1 = ""
            log_OpeParam2 = ""
            PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, OpeParam0, OpeParam1, log_OpeParam1, log_OpeParam2)

            ' This branch runs only when the change-password button started the click. On that
            ' first pass the new-password boxes are empty, so the method exits here without
            ' setting loginstatus and the form stays open. On the next click, both boxes must be
            ' filled and equal. For example, "abc" and "" fails the first test and then fails the
            ' equality test.
            If PswChangeFlag = "変更" Then  '20210905
                If txb_NewPassword1.Text = "" And txb_NewPassword2.Text = "" Then
                    Exit Sub
                ElseIf txb_NewPassword1.Text <> txb_NewPassword2.Text Then
                    ErrMsg1.Text = "新しいパスワードが一致しません"
                    Exit Sub
                Else
                    Chang_Password() '20210905
                End If

                ' A failed update skips the change log and the "Succseed" status, so the form
                ' stays open.
                If ContinueFlg = "NG" Then
                    Exit Sub
                End If

                log_OpeAction = "パスワード変更"
                log_UserAccount = txb_loginID.Text
                PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, OpeParam0, OpeParam1, log_OpeParam1, log_OpeParam2)

                InfoMsg1.Text = "新しいパスワードに変更されました。"   '20210905
                ' DoEvents repaints InfoMsg1 so the message shows during the 1.8-second pause
                ' before the form is disposed.
                Application.DoEvents()    '20210905
                Thread.Sleep(1800)    '20210905
            End If
            ' loginstatus is set before Dispose, because disposing fires FormClosed and
            ' abenddispose must not delete the new current-login file.
            loginstatus = "Succseed"
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Loads the folder settings from the ini folder. ContinueFlg becomes "OK" only when the ini
    ''' folder path is not empty. An exception shows a message and sets "NG".
    ''' </summary>
    Public Sub Get_SystemCommon()
        Try
            syscommon.Common(SysComPath)   '20200403
            System_Ini_Folder = SysComPath
            System_Env_Folder = syscommon.sysenv
            System_Log_Folder = syscommon.syslog
            If System_Ini_Folder = "" Then
                Exit Sub
            Else
                ContinueFlg = "OK"
            End If

        Catch ex As Exception
            MessageBox.Show("Systemcommonの取得処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCommon", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ContinueFlg = "NG"
        End Try
    End Sub
    ''' <summary>
    ''' Loads the SQL Server host name and the SaveLogin switch. The Try covers copying those two
    ''' values, and a failure there sets "NG".
    ''' </summary>
    Public Sub Get_SystemCtl_ini()
        ctlini.SystemCtl(SysComPath)   '20200403
        Try
            SQLServerHostName = ctlini.SQLServerHostName
            SaveLogin = ctlini.SaveLogin   '20200415
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ContinueFlg = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Reads the current-login file through StackDBlist and returns the first comma field of its
    ''' first line, which is the login ID written by Put_CurrentIDfile. If the file gives no lines,
    ''' BrforeloginID is left unchanged.
    ''' </summary>
    Public Sub Get_BrforeloginID(CurrentIDfile, ByRef BrforeloginID)  '20200415
        Dim DBlist As New List(Of String)
        Master.StackDBlist(CurrentIDfile, DBlist)

        If DBlist.Count = 0 Then
        Else
            Dim addSp() As String
            addSp = DBlist(0).Split(",")
            BrforeloginID = addSp(0)
        End If
    End Sub

    ''' <summary>
    ''' Looks up loginID in tbl_UserAccount and returns its password, name, privilege and
    ''' last-update values through the ByRef parameters. It also sets UserFunction. All outputs are
    ''' cleared first, so zero matches, or more than one, return empty strings.
    ''' </summary>
    Public Sub Search_loginID(loginID, ByRef Password, ByRef UserName, ByRef Privilege, ByRef LastUpdate)
        Password = "" : UserName = "" : Privilege = "" : LastUpdate = "" : UserFunction = ""
        Try
            Using cn As New SqlConnection()
                cn.ConnectionString = ConectionStringText
                Dim cmd As SqlCommand
                cmd = cn.CreateCommand()
                Dim SQLstring As String
                cn.Open()

                SQLstring = "Select * FROM dbo.tbl_UserAccount" _
                    & " WHERE UserID =@UserID"           '20200417

                cmd.CommandText = SQLstring
                ' A null ID is sent as "", and the ID goes in as a parameter rather than as text
                ' inside the SQL string.
                cmd.Parameters.AddWithValue("@UserID", If(loginID, ""))
                cmd.ExecuteNonQuery()

                '該当データ取得と格納
                Dim udr1 As SqlDataReader
                udr1 = cmd.ExecuteReader()
                ' Clears every row table, so values from an earlier lookup cannot fill columns
                ' that are empty or NULL in this one.
                For Each tbl As String() In {TBL_UserID, TBL_UserPW, TBL_UserName, TBL_UserPrivilege, TBL_UserRegDate, TBL_UserLastUpdate, TBL_UserReg, TBL_UserSearch, TBL_UserDocOpen, TBL_UserUpdate, TBL_UserMove, TBL_UserDelete, TBL_UserBackup, TBL_UserRestore, TBL_UserManager}
                    Array.Clear(tbl, 0, tbl.Length)
                Next
                Dim i As Integer = 0
                While udr1.Read()           '20200417
                    ' Columns whose text is empty leave their slot as Nothing. When those slots
                    ' are later joined into strings, they add nothing.
                    If udr1("UserID").ToString <> "" Then
                        TBL_UserID(i) = udr1("UserID")
                    End If
                    If udr1("Password").ToString <> "" Then
                        TBL_UserPW(i) = udr1("Password")
                    End If
                    If udr1("利用者名").ToString <> "" Then
                        TBL_UserName(i) = udr1("利用者名")
                    End If
                    If udr1("利用者資格").ToString <> "" Then
                        TBL_UserPrivilege(i) = udr1("利用者資格")
                    End If
                    If udr1("登録日").ToString <> "" Then
                        TBL_UserRegDate(i) = udr1("登録日")
                    End If
                    If udr1("最終更新日時").ToString <> "" Then
                        TBL_UserLastUpdate(i) = udr1("最終更新日時")
                    End If
                    If udr1("登録").ToString <> "" Then
                        TBL_UserReg(i) = udr1("登録")
                    End If
                    If udr1("検索").ToString <> "" Then
                        TBL_UserSearch(i) = udr1("検索")
                    End If
                    If udr1("閲覧").ToString <> "" Then
                        TBL_UserDocOpen(i) = udr1("閲覧")
                    End If
                    If udr1("修正").ToString <> "" Then
                        TBL_UserUpdate(i) = udr1("修正")
                    End If
                    If udr1("移動").ToString <> "" Then
                        TBL_UserMove(i) = udr1("移動")
                    End If
                    If udr1("削除").ToString <> "" Then
                        TBL_UserDelete(i) = udr1("削除")
                    End If
                    If udr1("退避").ToString <> "" Then
                        TBL_UserBackup(i) = udr1("退避")
                    End If
                    If udr1("復元").ToString <> "" Then
                        TBL_UserRestore(i) = udr1("復元")
                    End If
                    If udr1("管理").ToString <> "" Then
                        TBL_UserManager(i) = udr1("管理")
                    End If

                    '20240418
                    i = i + 1
                End While

                '該当データの確認＜＞１件
                '20200417
                If i > 1 Then
                    ErrMsg1.Text = "同一のlogin IDが複数存在します"
                    Exit Sub
                ElseIf i = 1 Then   '20200417
                    Password = TBL_UserPW(0)
                    UserName = TBL_UserName(0)
                    Privilege = TBL_UserPrivilege(0)
                    LastUpdate = TBL_UserLastUpdate(0)
                    ' Joins the nine permission columns in a fixed order (register, search, view,
                    ' modify, move, delete, backup, restore, manage) into one string with eight
                    ' commas. The order must match whatever reads the current-login file.
                    UserFunction = TBL_UserReg(0) & "," & TBL_UserSearch(0) & "," & TBL_UserDocOpen(0) & "," & TBL_UserUpdate(0) & "," &
                                   TBL_UserMove(0) & "," & TBL_UserDelete(0) & "," & TBL_UserBackup(0) & "," & TBL_UserRestore(0) & "," &
                                   TBL_UserManager(0)
                End If
            End Using

        Catch ex As Exception
            ' Any exception in the lookup, including an index overflow from too many rows, shows
            ' this connection message and sets "NG".
            MessageBox.Show("★データベースにアクセスできません★" & vbCrLf &
                             "データベースサーバやIPアドレスなどネットワーク環境を確認してください。" & vbCrLf & vbCrLf &
                             "考えられる要因：" & vbCrLf &
                             "・データベースサーバが停止している" & vbCrLf &
                             "・接続するネットワークが異なるためＩＰアドレスが変更された" & vbCrLf &
                             "・何らかの原因でネットワークが遮断されている" & vbCrLf & vbCrLf &
                             "エラーの詳細：" & vbCrLf &
                             ex.Message & vbCrLf &
                             "", "Syslogin", MessageBoxButtons.OK, MessageBoxIcon.Error)   '20171115

            ContinueFlg = "NG"
        End Try
    End Sub
    ''' <summary>
    ''' The login, change-password and cancel buttons all use the same hover color pair: the darker
    ''' blue while the mouse is over a button, the lighter blue when it leaves.
    ''' </summary>
    Private Sub btn_Login_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Login.MouseMove
        btn_Login.BackColor = Color.FromArgb(63, 121, 176)
    End Sub
    Private Sub btn_Login_MouseLeave(sender As Object, e As EventArgs) Handles btn_Login.MouseLeave
        btn_Login.BackColor = Color.FromArgb(153, 176, 211)
    End Sub
    Private Sub btn_changepsw_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_changepsw.MouseMove
        btn_changepsw.BackColor = Color.FromArgb(63, 121, 176)
    End Sub
    Private Sub btn_changepsw_MouseLeave(sender As Object, e As EventArgs) Handles btn_changepsw.MouseLeave
        btn_changepsw.BackColor = Color.FromArgb(153, 176, 211)
    End Sub
    Private Sub btn_Cancel_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Cancel.MouseMove
        btn_Cancel.BackColor = Color.FromArgb(63, 121, 176)
    End Sub
    Private Sub btn_Cancel_MouseLeave(sender As Object, e As EventArgs) Handles btn_Cancel.MouseLeave
        btn_Cancel.BackColor = Color.FromArgb(153, 176, 211)
    End Sub
    Private Sub btn_Cancel_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Cancel.MouseClick
        ' Cancel goes through the same cleanup as an error, so it deletes the current-login file
        ' and closes the form.
        abenddispose()
    End Sub
    ''' <summary>
    ''' Closes the form unless the login succeeded. It first deletes the current-login file, so with
    ''' SaveLogin "1" the next start finds no file and leaves the boxes blank.
    ''' </summary>
    Public Sub abenddispose()
        If loginstatus = "Succseed" Then
        Else
            If System.IO.File.Exists(CurrentIDfile) Then '20200419
                System.IO.File.Delete(CurrentIDfile)
            End If
            Me.Dispose()
        End If
    End Sub
    '20210905
    Private Sub btn_changepsw_Click(sender As Object, e As EventArgs) Handles btn_changepsw.Click
        ErrMsg1.Text = ""

        ' This one login ID is refused before any lookup is done.
        If txb_loginID.Text = "raku2" Then
            ErrMsg1.Text = "このIDのパスワードは変更できません"
            Exit Sub
        End If

        ' The login click is reused to check the ID and password. With the flag set, a correct
        ' password stops at the empty new-password test. This leaves ErrMsg1 empty, and the code
        ' below uses that to reveal the new-password fields.
        PswChangeFlag = "変更"
        btn_Login.PerformClick()

        If ErrMsg1.Text = "" Then
            Grp_NewPassword.Visible = True
            ' From now on the login button confirms the change. Its next click goes through the
            ' password-change branch with the boxes filled.
            btn_Login.Text = "登録"
            btn_changepsw.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Writes a single line to the current-login file: ID, user name, privilege, then the nine
    ''' flags from UserFunction, so 12 comma-separated fields in all. The ID comes from the text
    ''' box, but the other values come from the last Search_loginID call.
    ''' </summary>
    Public Sub Put_CurrentIDfile()
        Dim CurrentID As New List(Of String)
        Dim addstr As String = txb_loginID.Text _
                             & "," & loginUserName _
                             & "," & Privilege _
                             & "," & UserFunction   '20200417
        CurrentID.Add(addstr)
        PutMasterlist.PutDBlist(CurrentIDfile, CurrentID) '20190926  20200419
    End Sub


    Public Sub Chang_Password()
        Dim nowdate As String
        Dim SQLstring As String

        ' The encrypted new password is stored in the shared Passwordencript field, which replaces
        ' the value loaded during login.
        strencript.Encryption(txb_NewPassword1.Text, Passwordencript)

        Try
            Using cn As New SqlConnection()
                cn.ConnectionString = ConectionStringText

                Dim cmd As SqlCommand
                cmd = cn.CreateCommand()

                cn.Open()

                ' The last-update column gets local time as text, for example 2024/01/05 09:03:07.
                nowdate = Now.ToString("yyyy/MM/dd HH:mm:ss")

                'UPDATE tbl_UserAccount SET パスワードを更新
                SQLstring = "UPDATE dbo.tbl_UserAccount" _
                     & " SET " _
                     & "UserID=@UserID," _
                     & "Password=@Password," _
                     & "最終更新日時=@LastUpdate" _
                     & " WHERE UserID=@UserID"

                cmd.CommandText = SQLstring
                cmd.Parameters.AddWithValue("@UserID", txb_loginID.Text)
                cmd.Parameters.AddWithValue("@Password", If(Passwordencript, ""))
                cmd.Parameters.AddWithValue("@LastUpdate", nowdate)
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MessageBox.Show(txb_loginID.Text & "のパスワード変更処理でエラーが発生しました" & vbCrLf &
                              "エラー内容：" & ex.Message & vbCrLf &
                              "エラーの対処を行ってから再度実行してください", "UPDATE Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' "NG" makes the login click stop before it logs the change and before it closes the
            ' form.
            ContinueFlg = "NG"
        End Try
    End Sub


End Class
