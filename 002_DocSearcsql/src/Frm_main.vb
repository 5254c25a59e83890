Option Explicit On

Imports JalraLor
Imports StfSystemctl
Imports docsearchsqlinitial
Imports PutMasterlist
Imports StackMasterlist
Imports TssRegOpe
Imports System.IO
Imports System.Data.SqlClient
Imports stfEditConectStr
Imports stfPutOpelog
Imports stfdelsavedef
Imports stfcreateadmin

''' <summary>
''' Main menu form. Startup runs in the Shown handler as a chain of steps. Each step reports failure
''' only by putting text into ErrMsg1, so the caller checks that label after every step and stops at
''' the first non-empty one. Each menu entry is drawn by three picture/label pairs: the plain one,
''' the _m hover variant and the _e grey variant. Visibility toggles decide which of the three the
''' user sees.
''' </summary>
Public Class Frm_main
    Public versioncheck As New versioncheck.versioncheck
    Public syscommon As New getcommon
    Public ctlini As New GetSystemCtlini
    Public iniproc As New docsearchsqlinitial.docsearchsqlinitial
    Public TssReg As New TssRegOpe.TssRegOpe
    Public strencript As New licenseencr.licenseencr
    Public EditConectionString As New EditConectStr
    ''' <summary>
    ''' Reads the current-login file in ctl_buttonini; Master, below, is a second instance of the
    ''' same type used for the maintenance start-date file.
    ''' </summary>
    Public Stacklist As New StackMasterlist.StackMasterlist
    Public PutOpelog As New stfPutOpelog.putopelog
    Public Deletesavelog As New stfdelsavedef.stfdelsavedef
    Public createadmin As New stfcreateadmin.stfcreateadmin
    Public Master As New StackMasterlist.StackMasterlist

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' SetTssProductName splits this on a space: the first token becomes TssProductName and the
    ''' second becomes AplVersion, so it must keep at least one space.
    ''' </summary>
    Public ProductInfo As String = "DocSearchsqldb V3L20R23"
    ''' <summary>
    ''' Per-user roaming AppData folder holding SystemCommon.ini, SystemCtl.ini, currentlogin.ini
    ''' and Manual.pdf; InitialProc builds the same path separately when it checks SystemCtl.ini.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Public so it can be set from outside this form; Check_NewVersion treats any value other than
    ''' "VupPopDsp=Yes" after the download dialog closes as a signal to quit the application.
    ''' </summary>
    Public VupPopParam As String   'Download画面表示に必要

    'システム管理情報
    Dim ConectionStringText As String
    Dim Continuflag As String = ""

    'SystemConman.ini格納
    Dim System_Env_Folder As String
    ''' <summary>
    ''' Filled from SystemCommon.ini; used as the target folder for the logoff record and for
    ''' old-log deletion.
    ''' </summary>
    Dim System_Log_Folder As String

    'SystemCtl.ini格納
    Dim CtlMode As String
    Dim SQLServerHostName As String
    Dim ScanFolderPath As String
    ''' <summary>
    ''' Also read inside TssLicenseCheck, which calls Check_NewVersion under the same "1" test.
    ''' </summary>
    Dim CheckNewVersion As String       '起動時に最新プログラムのチェックをするときは"1"それ以外は"0"
    ''' <summary>
    ''' Passed unchanged to Deletesavelog.Deletelog, which interprets it.
    ''' </summary>
    Dim saveopelogdate As String '操作履歴の保存期間

    'Internetの接続確認
    Dim InternetConectflag As Boolean
    'Vupの状況確認
    Dim vupstatus As Boolean
    ''' <summary>
    ''' Both are filled only by SetTssProductName, so Check_NewVersion and every TssReg call depend
    ''' on TssLicenseCheck having run first.
    ''' </summary>
    Dim TssProductName As String
    Dim AplVersion As String
    ''' <summary>
    ''' Full path of currentlogin.ini; set in the Shown handler after the login dialog and read by
    ''' ctl_buttonini.
    ''' </summary>
    Dim CurrentIDfile As String        '「システムIDファイル」ファイル名
    Dim CurrentIDlist As List(Of String)   'システムログインファイルの格納
    ''' <summary>
    ''' Stays empty until ctl_buttonini parses a valid login line; Endclick writes a logoff record
    ''' only when this is non-empty.
    ''' </summary>
    Dim loginID As String = ""
    Dim loginUserName As String = ""
    Dim Privilege As String = ""
    ''' <summary>
    ''' Permission flags copied from the login line; "1" makes the matching menu entry usable, any
    ''' other value shows it grey.
    ''' </summary>
    Dim 登録 As Char = "0"       '利用者の操作可能な機能
    Dim 検索 As Char = "0"
    Dim 退避 As Char = "0"
    Dim 復元 As Char = "0"
    Dim 管理 As Char = "0"

    'TssRegから取得
    Dim RegVersion As String
    Dim RegLicenseInfo As String
    Dim RegFirstDate As Integer
    Dim RegEmpPop As String
    Dim RegProductCode As String   'TssReg情報　プロダクトコード
    Dim RegProductKind As String   'TssReg情報　プロダクト種類
    ''' <summary>
    ''' Remaining days of use: a value of 30 or less brings up the notice for product code "R", and
    ''' 0 or less expires any product whose code is not "P".
    ''' </summary>
    Dim RegEmpNum As Integer      'TssReg情報　使用残日数
    Dim RegLicenseCount As Object      'TssReg情報　未使用のライセンス数

    '操作ログ
    Dim log_OpeAction As String = ""
    Dim log_UserAccount As String = ""
    Dim log_UserName As String = ""
    Dim log_DocKind As String = ""
    Dim log_OpeParam1 As String = ""
    ''' <summary>
    ''' log_OpeParam1 and log_OpeParam2 start empty and are not changed in this form, so the logoff
    ''' record always carries empty values for them.
    ''' </summary>
    Dim log_OpeParam2 As String = ""

    '障害警告
    Dim 保守開始日 As String

    '始動確認
    Public Shared Function PrevInstance() As Boolean
        ' The count includes this process itself, so more than one means another copy with the
        ' same process name is already running.
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Layout and the greyed-out state are set here, before the Shown handler runs its startup
    ''' checks, so no menu entry is usable while those checks are still running.
    ''' </summary>
    Private Sub Frm_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If PrevInstance() Then
            Me.Dispose()
        End If
        Call Drawinitial()
        Call Fieldclear()
        Call Allbtn_Greyout()
    End Sub

    ''' <summary>
    ''' Reparents every button picture and label onto the background picture so their transparent
    ''' areas show the background image instead of the form. After that, each caption label is moved
    ''' inside its own picture.
    ''' </summary>
    Sub Drawinitial()
        '初期描画処理   (Pic_Haikeiのレイヤー1から　レイヤー2を生成)
        'Pictureをcontrolして配置
        Pic_DocSearch.Parent = Pic_Haikei
        Pic_DocSearch_m.Parent = Pic_Haikei
        Pic_DocSearch_e.Parent = Pic_Haikei
        Pic_DocSearch.Visible = True
        Pic_DocReg.Parent = Pic_Haikei
        Pic_DocReg_m.Parent = Pic_Haikei
        Pic_DocReg_e.Parent = Pic_Haikei
        Pic_DocReg.Visible = True
        Pic_Backup.Parent = Pic_Haikei
        Pic_Backup_m.Parent = Pic_Haikei
        Pic_Backup_e.Parent = Pic_Haikei
        Pic_CheckList.Parent = Pic_Haikei
        Pic_CheckList_m.Parent = Pic_Haikei
        Pic_CheckList_e.Parent = Pic_Haikei
        Pic_SysCtl.Parent = Pic_Haikei
        Pic_SysCtl_m.Parent = Pic_Haikei
        Pic_SysCtl_e.Parent = Pic_Haikei
        btn_End.Parent = Pic_Haikei
        btn_End_m.Parent = Pic_Haikei
        Pic_Help.Parent = Pic_Haikei
        InfoMsg1.Parent = Pic_Haikei
        ErrMsg1.Parent = Pic_Haikei
        ErrMsg_License.Parent = Pic_Haikei
        btn_exec.Parent = Pic_Haikei
        btn_Stop.Parent = Pic_Haikei
        btn_Stop.Visible = True
        lb_MainTitle.Parent = Pic_Haikei
        lb_ProductTitle.Parent = Pic_Haikei
        lb_UseDate.Parent = Pic_Haikei
        lb_loginmsg.Parent = Pic_Haikei

        '無いとlabelがpictureの下に表示されたるため位置合わせも行う
        '他にLabel設定の無いpictureは背景をグラデーションに指定されているがlabelの背景がpictureと同色にならない。
        'Labelの場所がPictureの上に表示され初めてぴったり収める
        '【検索】pictureの中に【検索】Labelを入れる
        Pic_DocSearch.Controls.Add(lb_DocSearch)
        'Picture内の座標に変換した値を設定（ウインドウ座標に変換した後、差分を修正する）
        lb_DocSearch.Top = lb_DocSearch.Top - Pic_DocSearch.Top
        ' Converts the label's position to the picture's coordinates: for example, a label at Top
        ' 130 / Left 60 over a picture at Top 100 / Left 40 ends at Top 30 / Left 20 inside it,
        ' the same place on screen.
        lb_DocSearch.Left = lb_DocSearch.Left - Pic_DocSearch.Left
        '【検索】(影)pictureの中に【検索】(影)Labelを入れる
        Pic_DocSearch_m.Controls.Add(lb_DocSearch_m)
        lb_DocSearch_m.Top = lb_DocSearch_m.Top - Pic_DocSearch_m.Top
        lb_DocSearch_m.Left = lb_DocSearch_m.Left - Pic_DocSearch_m.Left
        '【検索】(灰色)pictureの中に【検索】(灰色)Labelを入れる
        Pic_DocSearch_e.Controls.Add(lb_DocSearch_e)
        lb_DocSearch_e.Top = lb_DocSearch_e.Top - Pic_DocSearch_e.Top
        lb_DocSearch_e.Left = lb_DocSearch_e.Left - Pic_DocSearch_e.Left
        '【登録】pictureの中に【登録】Labelを入れる
        Pic_DocReg.Controls.Add(lb_DocReg)
        Lb_DocReg.Top = Lb_DocReg.Top - Pic_DocReg.Top
        Lb_DocReg.Left = Lb_DocReg.Left - Pic_DocReg.Left
        '【登録】(影)pictureの中に【登録】(影)Labelを入れる
        Pic_DocReg_m.Controls.Add(lb_DocReg_m)
        lb_DocReg_m.Top = lb_DocReg_m.Top - Pic_DocReg_m.Top
        lb_DocReg_m.Left = lb_DocReg_m.Left - Pic_DocReg_m.Left
        '【登録】(灰色)pictureの中に【登録】(灰色)Labelを入れる
        Pic_DocReg_e.Controls.Add(lb_DocReg_e)
        lb_DocReg_e.Top = lb_DocReg_e.Top - Pic_DocReg_e.Top
        lb_DocReg_e.Left = lb_DocReg_e.Left - Pic_DocReg_e.Left
        '【退避】pictureの中に【退避】Labelを入れる
        Pic_Backup.Controls.Add(lb_Backup)
        lb_Backup.Top = lb_Backup.Top - Pic_Backup.Top
        lb_Backup.Left = lb_Backup.Left - Pic_Backup.Left
        '【退避】(影)pictureの中に【退避】(影)Labelを入れる
        Pic_Backup_m.Controls.Add(lb_Backup_m)
        lb_Backup_m.Top = lb_Backup_m.Top - Pic_Backup_m.Top
        lb_Backup_m.Left = lb_Backup_m.Left - Pic_Backup_m.Left
        '【退避】(灰色)pictureの中に【退避】(灰色)Labelを入れる
        Pic_Backup_e.Controls.Add(lb_Backup_e)
        lb_Backup_e.Top = lb_Backup_e.Top - Pic_Backup_e.Top
        lb_Backup_e.Left = lb_Backup_e.Left - Pic_Backup_e.Left
        '【チェックリスト】pictureの中に【チェックリスト】Labelを入れる
        Pic_CheckList.Controls.Add(lb_CheckList)
        lb_CheckList.Top = lb_CheckList.Top - Pic_CheckList.Top
        lb_CheckList.Left = lb_CheckList.Left - Pic_CheckList.Left
        '【チェックリスト】(影)pictureの中に【チェックリスト】(影)Labelを入れる
        Pic_CheckList_m.Controls.Add(lb_CheckList_m)
        lb_CheckList_m.Top = lb_CheckList_m.Top - Pic_CheckList_m.Top
        lb_CheckList_m.Left = lb_CheckList_m.Left - Pic_CheckList_m.Left
        '【チェックリスト】(灰色)pictureの中に【チェックリスト】(灰色)Labelを入れる
        Pic_CheckList_e.Controls.Add(lb_CheckList_e)
        lb_CheckList_e.Top = lb_CheckList_e.Top - Pic_CheckList_e.Top
        lb_CheckList_e.Left = lb_CheckList_e.Left - Pic_CheckList_e.Left
        '【システムメニュー】pictureの中に【システムメニュー】Labelを入れる
        Pic_SysCtl.Controls.Add(lb_SysCtl)
        lb_SysCtl.Top = lb_SysCtl.Top - Pic_SysCtl.Top
        lb_SysCtl.Left = lb_SysCtl.Left - Pic_SysCtl.Left
        '【システムメニュー】(影)pictureの中に【システムメニュー】(影)Labelを入れる
        Pic_SysCtl_m.Controls.Add(lb_SysCtl_m)
        lb_SysCtl_m.Top = lb_SysCtl_m.Top - Pic_SysCtl_m.Top
        lb_SysCtl_m.Left = lb_SysCtl_m.Left - Pic_SysCtl_m.Left
        '【システムメニュー】(灰色)pictureの中に【システムメニュー】(灰色)Labelを入れる
        Pic_SysCtl_e.Controls.Add(lb_SysCtl_e)
        lb_SysCtl_e.Top = lb_SysCtl_e.Top - Pic_SysCtl_e.Top
        lb_SysCtl_e.Left = lb_SysCtl_e.Left - Pic_SysCtl_e.Left
    End Sub

    ''' <summary>
    ''' ErrMsg1 being empty is the "no error" signal for the startup chain, so it must be cleared
    ''' before the checks are run again; btn_EnvSet_Click relies on this.
    ''' </summary>
    Sub Fieldclear()
        Continuflag = ""
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ErrMsg_License.Text = ""
        lb_ProductTitle.Text = ""
        lb_UseDate.Text = ""
        lb_loginmsg.Text = ""
    End Sub

    ''' <summary>
    ''' Only search, register and checklist are forced to their grey variants here; backup and
    ''' system menu keep the visibility set in the designer until Run or ctl_buttonini changes them.
    ''' </summary>
    Sub Allbtn_Greyout()
        '利用者情報が確定するまで全てのボタンを非活性化
        btn_exec.Visible = False
        btn_Stop.Visible = False
        btn_EnvSet.Visible = False
        '【検索】非活性化
        Pic_DocSearch.Visible = False
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch_e.Visible = True
        lb_DocSearch.Visible = False
        lb_DocSearch_m.Visible = False
        lb_DocSearch_e.Visible = True
        '【登録】非活性化
        Pic_DocReg.Visible = False
        Pic_DocReg_m.Visible = False
        Pic_DocReg_e.Visible = True
        Lb_DocReg.Visible = False
        lb_DocReg_m.Visible = False
        lb_DocReg_e.Visible = True
        '【チェックリスト】非活性化
        Pic_CheckList.Visible = False
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = True
        lb_CheckList.Visible = False
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = True
    End Sub

    ''' <summary>
    ''' The order matters. SystemCommon must load before the maintenance date because that file
    ''' lives in System_Env_Folder. SystemCtl must load before Show_Model and the connection step
    ''' because both use SQLServerHostName. The license check must come before the version check
    ''' because it sets the product name and version.
    ''' </summary>
    Private Sub Frm_main_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'Shown dipose時、フォームタイトルが消えない
        'MyBase.Shownというタイミングで実施されるイベントに行うと解消された
        Dim cnt As Integer

        'Initial処理
        Call InitialProc()

        'Error確認
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        'SystemCommon ini情報ゲット
        Call Get_SystemCommon()

        'Errmsg1確認
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        'SystemCtl ini情報ゲット
        Call Get_SystemCtl_ini()

        'Errmsg1確認
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        '作成画面表示
        Call Show_Model()

        '保守開始日読込み
        Call Get_保守開始日()

        '保守残日数表示
        Call Show_保守残日数()

        'TssReg処理
        Call TssLicenseCheck()

        'Error確認（使用期限終了時もログインしない）
        If ErrMsg1.Text <> "" Or lb_UseDate.Text = "使用期限が終了しています" Then
            Exit Sub
        End If

        '最新バージョンのチェック(引数ファイル存在チェック、バージョン確認）
        If CheckNewVersion = "1" Then
            Call Check_NewVersion()
        End If

        'DB登録確認
        Call EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
        'DB未接続の場合メッセージを表示して終了
        If ConectionStringText = "" Then
            ErrMsg1.Text = "動作環境設定画面からSQL Serverのホスト名を指定してください"
            btn_EnvSet.Visible = True
            Exit Sub
        End If

        'databaseオープン
        Dim rcd As String = ""
        ' Codes from sqldb_Testopen: "0" means the admin row exists, "3" means the table is
        ' readable but has no admin row, "9" means the connection did not open, and any other code
        ' goes to DataBaseError.
        Call sqldb_Testopen(rcd)
        Select Case rcd
            Case "0"
            Case "3"
                'adminアカウントの登録
                Call createadmin.createadmin(ConectionStringText, cnt)
                If cnt <> 0 Then
                    ErrMsg1.Text = "UserAccountテーブルへのadmin登録処理で失敗しました"
                    Exit Sub
                End If
            Case "9"
                ErrMsg1.Text = "SQL Serverのデータベースが開けません"
                Exit Sub
            Case Else
                Call DataBaseError(rcd)
                Exit Sub
        End Select

        'ログイン画面表示
        Frm_Syslogin.ShowDialog()

        'ログインされれば「システム管理情報」格納 カレントログインファイルは無い場合はログイン処理中止
        CurrentIDfile = SysComPath + "\currentlogin.ini"
        If Not File.Exists(CurrentIDfile) Then
            ErrMsg1.Text = "ログインが正しく行われませんでした"
            Exit Sub
        End If

        '利用者設定
        btn_AutoExec.PerformClick()

        '利用者の登録可能なボタン表示処理
        Call ctl_buttonini()

        ' Lets the form repaint with the new button layout before the log cleanup, which may take
        ' time.
        Application.DoEvents()

        '古い操作ログデータは削除する
        Deletesavelog.Deletelog(System_Log_Folder, saveopelogdate)

        ' Only the "TssModify" control mode reveals the license-creation, DB-initial and
        ' environment-setting buttons after login.
        If CtlMode = "TssModify" Then         '環境設定から
            btn_CrtLicense.Visible = True
            btn_dbinitial.Visible = True
            btn_EnvSet.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' On any exception it shows a dialog but leaves ErrMsg1 empty, so the Shown handler carries on
    ''' to the next step.
    ''' </summary>
    Sub InitialProc()
        Dim CheckIni As String
        Try
            ErrMsg1.Text = ""    '表をクリア

            iniproc.docsearchsqldbinitial()
            'システム環境情報の確認
            CheckIni = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini\SystemCtl.ini"
            If Not System.IO.File.Exists(CheckIni) Then
                Dim msg As String = "プログラムが動作するための環境設定が行われていません" + vbCrLf +
                                    "動作環境の設定を行いますか？" + vbCrLf + vbCrLf +
                                    "「はい」を応答すると、続けて環境設定を行います。" + vbCrLf +
                                    "「いいえ」を応答した場合は、トップ画面から環境設定を行ってください。"
                Dim result2 As DialogResult
                result2 = MessageBox.Show(msg, "確認",
                                          MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Information,
                                          MessageBoxDefaultButton.Button1)
                If result2 = Windows.Forms.DialogResult.No Then
                    ErrMsg1.Text = ("「環境設定」ボタンから動作環境の設定を行ってください")
                    btn_EnvSet.Visible = True
                    Exit Sub
                End If
                ' The wizard's result is not checked here; if SystemCtl.ini is still missing
                ' afterwards, Get_SystemCtl_ini reports it and startup stops there.
                frm_envstep1.ShowDialog()
            End If

        Catch ex As Exception
            MessageBox.Show(
                "初期化処理でエラーが発生しました。" + vbCrLf +
                "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                "プログラムの問題が考えられます。" +
                "恐れ入りますが開発元にお問い合わせ願います。",
                "InitialProc",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The settings file must exist before anything is read. Exceptions are shown in a dialog but
    ''' leave ErrMsg1 empty, so the caller continues with the folder fields unchanged.
    ''' </summary>
    Sub Get_SystemCommon()
        ErrMsg1.Text = ""
        Try
            'ini用フォルダー存在チェック
            If Not System.IO.File.Exists(SysComPath + "\SystemCommon.ini") Then                          '環境設定が済んだかの判断
                ErrMsg1.Text = ("「環境設定」ボタンから動作環境の設定を行ってください")
                Exit Sub
            End If
            ' システムコモンから環境を取得
            Call syscommon.Common(SysComPath)
            System_Env_Folder = syscommon.sysenv                             '各種登録情報
            System_Log_Folder = syscommon.syslog
            Continuflag = "OK"
        Catch ex As Exception
            MessageBox.Show(
                "Systemcommonの取得処理でエラーが発生しました。" + vbCrLf +
                "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf +
                "プログラムの問題が考えられます。" +
                "恐れ入りますが開発元にお問い合わせ願います。",
                "Get_SystemCommon",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The ctlini.SystemCtl call sits outside the Try, so only errors raised while copying its
    ''' values are caught here; those set Continuflag to "NG" but leave ErrMsg1 empty.
    ''' </summary>
    Sub Get_SystemCtl_ini()
        ErrMsg1.Text = ""
        'ini用フォルダー存在チェック
        If Not System.IO.File.Exists(SysComPath + "\SystemCtl.ini") Then                          '環境設定が済んだかの判断
            ErrMsg1.Text = ("「環境設定」ボタンから動作環境の設定を行ってください")
            Exit Sub
        End If
        ' システムコトロールを取得
        Call ctlini.SystemCtl(SysComPath)                                      'システムコントロールにs取得
        Try
            ''SystemCtl.ini（システムコントロール）格納
            CtlMode = ctlini.CtlMode
            SQLServerHostName = ctlini.SQLServerHostName
            CheckNewVersion = ctlini.CheckNewVersion
            ScanFolderPath = ctlini.ScanFolderPath
            saveopelogdate = ctlini.saveopelogdate
            If ScanFolderPath <> "" Then
            End If
        Catch ex As Exception
            MessageBox.Show(
                "SystemCtl.iniの格納処理でエラーが発生しました。" + vbCrLf +
                "エラー内容：" + ex.Message + vbCrLf +
                "プログラムの問題が考えられます。" +
                "恐れ入りますが開発元にお問い合わせ願います。",
                "Get_SystemCtl_ini",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' The x64 Program Files path is tested after the x86 one, so it wins when both exist. The
    ''' exact host name "localhost" selects the standalone picture, and any other non-empty host
    ''' selects the network picture.
    ''' </summary>
    Sub Show_Model()
        '作成画面情報の取得
        Dim Appfolder As String = ""
        If Directory.Exists("C:\Program Files (x86)\Fenvibex\docsearchsqldb") Then
            Appfolder = "C:\Program Files (x86)\Fenvibex\docsearchsqldb"
        End If
        If Directory.Exists("C:\Program Files\Fenvibex\docsearchsqldb") Then
            Appfolder = "C:\Program Files\Fenvibex\docsearchsqldb"
        End If
        If Appfolder <> "" And SQLServerHostName <> "" Then
            If SQLServerHostName = "localhost" Then
                Pic_Model.ImageLocation = Appfolder + "\Standalone.png"
            Else
                Pic_Model.ImageLocation = Appfolder + "\NetWork.png"
            End If
            Pic_Model.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only the first line is used, with its "StartDate=" prefix stripped; a missing or empty file
    ''' leaves the field unset, which Show_保守残日数 treats as empty and so shows nothing.
    ''' </summary>
    Sub Get_保守開始日()
        Dim masterini As String = System_Env_Folder + "\保守開始日.ini"
        Dim Masterlist As New List(Of String)
        If Not File.Exists(masterini) Then
            Exit Sub
        End If
        '保守開始日を取得
        Master.StackDBlist(masterini, Masterlist)  '読込み
        If Masterlist.Count = 0 Then
            Exit Sub
        End If
        Try
            保守開始日 = Masterlist.Item(0).Replace("StartDate=", "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Days left equals one year after the start date minus today. For example, a start date 100
    ''' days ago in a 365-day year gives 265. A past end date gives a negative number, and an
    ''' unparsable date leaves the label blank without an error.
    ''' </summary>
    Sub Show_保守残日数()
        '保守残日数を表示
        lb_保守残日数.Text = ""
        If 保守開始日 <> "" Then
            Try
                Dim days As Integer
                days = (Date.Parse(保守開始日).AddYears(1).Date - Today.Date).TotalDays
                lb_保守残日数.Text = "保守終了まで " + days.ToString + "日"
                lb_保守残日数.Visible = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only codes "1", "2" and "3" have their own message; any other code leaves msg empty, so the
    ''' dialog shows just the markers. Answering Yes replaces ErrMsg1 with a network message, and
    ''' either answer leaves ErrMsg1 non-empty, so startup stops.
    ''' </summary>
    Sub DataBaseError(ErrCode)
        Dim msg As String = ""
        Dim result As DialogResult
        Select Case ErrCode
            Case "1"
                ErrMsg1.Text = "データベースが作成されていません"
                msg = ErrMsg1.Text
            Case "2"
                ErrMsg1.Text = "UserAccountテーブルが作成されていません"
                msg = ErrMsg1.Text
            Case "3"
                ErrMsg1.Text = "adminアカウントが未登録です"
                msg = ErrMsg1.Text
        End Select
        result = MessageBox.Show("★★" & msg & "★★" & vbCrLf & vbCrLf &
                                            "データベースの初期設定が行なわれていない場合は" & vbCrLf &
                                            "初期設定画面を表示します" & vbCrLf & vbCrLf &
                                            "運用中にこのエラー画面が表示される場合は" & vbCrLf &
                                            "ネットワーク接続に問題がある可能性があります" & vbCrLf &
                                            "初期設定は済んでいますか？", "データベース接続の確認",
                                            MessageBoxButtons.YesNo,
                                            MessageBoxIcon.Error,
                                            MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.Yes Then
            ErrMsg1.Text = ("ネットワーク接続に問題がありＤＢに接続できません")
        End If
    End Sub

    ''' <summary>
    ''' Needs TssProductName and AplVersion, which only SetTssProductName fills. If the download
    ''' dialog does not leave VupPopParam as "VupPopDsp=Yes", the form is disposed and the
    ''' application exits.
    ''' </summary>
    Public Sub Check_NewVersion()
        '最新バージョンのチェック
        Call versioncheck.Check_Conection(SysComPath, InternetConectflag)
        If InternetConectflag = True Then
            Call versioncheck.check_VupStatus(TssProductName, AplVersion, vupstatus)
            If vupstatus = True Then
                Frm_VupDownLoad.ShowDialog()
                If VupPopParam <> "VupPopDsp=Yes" Then
                    Me.Dispose()
                    System.Windows.Forms.Application.Exit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' ErrCode is raised in stages before each risky step, and exceptions are swallowed. So a
    ''' failing Open leaves "9", a failing query, such as a missing table, leaves "2", and only a
    ''' completed read gives "3" or "0".
    ''' </summary>
    Sub sqldb_Testopen(ByRef ErrCode)
        ErrCode = ""
        Try
            Using psqlconection As New SqlClient.SqlConnection
                ErrCode = "9"
                psqlconection.ConnectionString = ConectionStringText   'データベース名の確認
                Dim psqlcommand As SqlClient.SqlCommand = psqlconection.CreateCommand
                psqlconection.Open()
                ErrCode = "2"
                Dim Sqlcommand As String = "Select * FROM dbo.tbl_UserAccount WHERE UserID ='admin'"
                psqlcommand.CommandText = Sqlcommand
                psqlcommand.ExecuteNonQuery()
                Dim Sdr As SqlDataReader = psqlcommand.ExecuteReader
                Dim cnt As Integer = 0
                ' Counts the admin rows returned: zero rows gives "3", and one or more gives "0".
                While Sdr.Read
                    cnt += 1
                End While
                If cnt = 0 Then
                    ErrCode = "3"
                Else
                    ErrCode = "0"
                End If
                Sdr.Close()
                psqlconection.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads only the first line of the login file and splits it on commas. A line with fewer than
    ''' 12 fields changes nothing and leaves the layout that Run set. A line that has several fields
    ''' but an empty first field is treated as a failed login, and every entry is disabled.
    ''' </summary>
    Sub ctl_buttonini()
        'カレントファイルにログインＩＤがある場合？ボタン制御をする
        Dim CurrentID As New List(Of String)
        Stacklist.StackDBlist(CurrentIDfile, CurrentID)
        If CurrentID.Count = 0 Then
            Exit Sub
        End If
        Dim CurrentLogin As String() = CurrentID(0).Split(CChar(","))
        If CurrentLogin.Length > 1 Then       'カンマの数１で無ければエラー
            If CurrentLogin(0) = "" Then
                ErrMsg1.Text = "正しくログインが行なわれていません"
                Call Btn_AllEnableFalse()
                Exit Sub
            End If
        End If
        ' Field positions used are 0 ID, 1 user name, 2 privilege, 3 register, 4 search, 9 backup,
        ' 10 restore and 11 admin; fields 5 to 8 are not read here. For example, flags 1,0 at
        ' positions 3 and 4, 1 at position 9 and 0 at position 11 show register and backup, and
        ' grey out search, system menu and checklist.
        If CurrentLogin.Length >= 12 Then                   '１件の場合12
            loginID = CurrentLogin(0)
            loginUserName = CurrentLogin(1)
            Privilege = CurrentLogin(2)
            登録 = CurrentLogin(3)
            検索 = CurrentLogin(4)
            退避 = CurrentLogin(9)
            復元 = CurrentLogin(10)
            管理 = CurrentLogin(11)
            ' A system administrator keeps Run's layout plus the exec button, and the system menu
            ' is shown grey; none of the per-user flags are applied.
            If Privilege = "システム管理者" Then
                '作業用
                btn_exec.Visible = True
                Pic_SysCtl.Visible = False
                Pic_SysCtl_m.Visible = False
                Pic_SysCtl_e.Visible = True
                lb_SysCtl.Visible = False
                lb_SysCtl_m.Visible = False
                lb_SysCtl_e.Visible = True
                Exit Sub      'システム管理者はマスター編集他に操作制限無し
            End If
            btn_exec.Visible = False        '操作者の場合
            btn_Stop.Visible = False
            If 登録 = "1" Then     '【登録】実行可能時の表示
                Pic_DocReg.Visible = True
                Pic_DocReg_m.Visible = False
                Pic_DocReg_e.Visible = False
                Lb_DocReg.Visible = True
                lb_DocReg_m.Visible = False
                lb_DocReg_e.Visible = False
            Else                                     '１ではない時
                Pic_DocReg.Visible = False
                Pic_DocReg_m.Visible = False
                Pic_DocReg_e.Visible = True
                Lb_DocReg.Visible = False
                lb_DocReg_m.Visible = False
                lb_DocReg_e.Visible = True
            End If
            If 検索 = "1" Then     '【検索】実行可能時の表示
                Pic_DocSearch.Visible = True
                Pic_DocSearch_m.Visible = False
                Pic_DocSearch_e.Visible = False
                lb_DocSearch.Visible = True
                lb_DocSearch_m.Visible = False
                lb_DocSearch_e.Visible = False
            Else
                Pic_DocSearch.Visible = False
                Pic_DocSearch_m.Visible = False
                Pic_DocSearch_e.Visible = True
                lb_DocSearch.Visible = False
                lb_DocSearch_m.Visible = False
                lb_DocSearch_e.Visible = True
            End If
            If 退避 = "1" Then     '【退避】実行可能時の表示
                Pic_Backup.Visible = True
                Pic_Backup_m.Visible = False
                Pic_Backup_e.Visible = False
                lb_Backup.Visible = True
                lb_Backup_m.Visible = False
                lb_Backup_e.Visible = False
            Else
                Pic_Backup.Visible = False
                Pic_Backup_m.Visible = False
                Pic_Backup_e.Visible = True
                lb_Backup.Visible = False
                lb_Backup_m.Visible = False
                lb_Backup_e.Visible = True
            End If
            ' Only a user with the admin flag keeps the checklist entry from Run; without it, the
            ' checklist, system menu, environment, exec and stop buttons are all withdrawn.
            If 管理 = "1" Then     '管理実行可能時の表示
                Pic_SysCtl.Visible = True
                Pic_SysCtl_m.Visible = False
                Pic_SysCtl_e.Visible = False
                lb_SysCtl.Visible = True
                lb_SysCtl_m.Visible = False
                lb_SysCtl_e.Visible = True
            Else
                btn_EnvSet.Visible = False
                btn_Stop.Visible = False
                btn_exec.Visible = False
                Pic_SysCtl.Visible = False
                Pic_SysCtl_m.Visible = False
                Pic_SysCtl_e.Visible = True
                lb_SysCtl.Visible = False
                lb_SysCtl_m.Visible = False
                lb_SysCtl_e.Visible = True
                '【チェックリスト】利用禁止表示
                Pic_CheckList.Visible = False
                Pic_CheckList_m.Visible = False
                Pic_CheckList_e.Visible = True
                lb_CheckList.Visible = False
                lb_CheckList_m.Visible = False
                lb_CheckList_e.Visible = True
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Registers first use and the current version, checks that the stored license string is
    ''' consistent, then shows product type and remaining days. It disables the menu when the use
    ''' period has ended. Errors reach the caller through ErrMsg1 and the exact expiry text in
    ''' lb_UseDate.
    ''' </summary>
    Sub TssLicenseCheck()
        'TssRegから各製品情報を取得
        Dim int_firstDate As Integer   '初回使用日 (数値型でデータが格納されている）
        Dim Date_firstDate As Date     '初回使用日 Date型
        Call SetTssProductName()
        Call TssReg.GetTssRegAll(TssProductName, RegVersion, RegLicenseInfo, RegFirstDate)
        If RegVersion = "" Then             'バージョンが無い時は初回使用時（本日）
            Date_firstDate = Today
            ' Today has no time part, so its OLE automation value is a whole number of days and
            ' converts to an Integer without loss.
            int_firstDate = Integer.Parse(Date_firstDate.ToOADate)
            Call TssReg.SetRegFirstDate(TssProductName, int_firstDate)
        End If
        ' Runs on every start, so after the first start RegVersion is no longer empty and the
        ' first-use date is never overwritten.
        Call TssReg.SetRegVersion(TssProductName, AplVersion)                 'その後必ずバージョン更新
        If RegLicenseInfo <> "" Then
            ' Only 13-character strings are checked: characters 0 to 5 are the key and 7 to 12 the
            ' number, with position 6 skipped as the separator. For example, "ABCDEF-GHIJKL" gives
            ' key "ABCDEF" and number "GHIJKL", and the encrypted key must equal the number.
            If RegLicenseInfo.Length = 13 Then
                Dim Skey As String = RegLicenseInfo.Substring(0, 6)           'Skey4桁 +"-"   最終部までセットされている
                Dim LicNo As String = RegLicenseInfo.Substring(7, 6)          'ライセンス番号 + "-****"で設定されている
                'SKeyを暗号化
                Dim EncryptLicID As String = ""
                Call strencript.Encryption(Skey, EncryptLicID)
                If LicNo <> EncryptLicID Then
                    ErrMsg1.Text = "設定されているプロダクトキーとライセンス番号に誤りがあります"
                    Exit Sub
                End If
            End If
        End If
        ' Product code "P" shows no remaining days and never expires here; any other code shows
        ' the count returned in RegEmpNum.
        Call TssReg.GetProductInfo(TssProductName, RegProductCode, RegProductKind, RegEmpNum, RegLicenseCount)
        lb_ProductTitle.Text = RegProductKind
        If RegProductCode <> "P" Then
            lb_UseDate.Text = "使用期限終了まであと " + RegEmpNum.ToString + "日"
        End If
        If CheckNewVersion = "1" Then
            Call Check_NewVersion()                         '最新バージョンチェック
        End If
        ' For product code "R" with 30 days or fewer left, the notice dialog opens only while the
        ' registry flag is "1"; the link label is hidden whether or not the dialog is shown.
        If RegProductCode = "R" And RegEmpNum <= 30 Then
            '使用残日数が30日以下の場合の案内表示
            Call TssReg.GetRegEmpPop(TssProductName, RegEmpPop)
            If RegEmpPop = "1" Then                                '初回使用時１回のポップ表示
                Frm_EmptyDayNum.ShowDialog()
            End If
            lk_EmptyDayNum.Visible = False
        End If

        ' Sets the exact text the Shown handler compares against, then greys every entry and shows
        ' a disabled stop button. The follow-up hint depends on whether the product title is the
        ' trial title or the code is "R".
        If RegProductCode <> "P" And RegEmpNum <= 0 Then
            lb_UseDate.Text = "使用期限が終了しています"
            Call Btn_AllEnableFalse()
            btn_Stop.Enabled = False
            If lb_ProductTitle.Text = "体験版" Then
                InfoMsg1.Text = "引き続きご利用になる場合は、ライセンスの購入をお願いします"
            ElseIf RegProductCode = "R" Then
                InfoMsg1.Text = "引き続きご利用になる場合は、ライセンスの契約延長をお願いします"
            End If
        End If
    End Sub

    ''' <summary>
    ''' For example, "Name Vx" gives TssProductName "Name" and AplVersion "Vx"; a value without a
    ''' space would make index 1 out of range.
    ''' </summary>
    Sub SetTssProductName()
        '登録した製品情報を格納する項目からデータを取得しTssProductName,AplVersionに設定する
        Dim ProductNameWork() As String = ProductInfo.Split(CChar(" "))
        TssProductName = ProductNameWork(0)
        AplVersion = ProductNameWork(1)
    End Sub

    ''' <summary>
    ''' Greys search, register, backup and checklist; the system-menu entry is not changed here.
    ''' </summary>
    Sub Btn_AllEnableFalse()
        'ボタン一覧を非活性状態にする
        '【検索】は非表示
        Pic_DocSearch.Visible = False
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch_e.Visible = True
        lb_DocSearch.Visible = False
        lb_DocSearch_m.Visible = False
        lb_DocSearch_e.Visible = True
        '【登録】は非表示
        Pic_DocReg.Visible = False
        Pic_DocReg_m.Visible = False
        Pic_DocReg_e.Visible = True
        Lb_DocReg.Visible = False
        lb_DocReg_m.Visible = False
        lb_DocReg_e.Visible = True
        '【退避】は非表示
        Pic_Backup.Visible = False
        Pic_Backup_m.Visible = False
        Pic_Backup_e.Visible = True
        lb_Backup.Visible = False
        lb_Backup_m.Visible = False
        lb_Backup_e.Visible = True
        '【チェックリスト】は非表示
        Pic_CheckList.Visible = False
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = True
        lb_CheckList.Visible = False
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = True
        btn_Stop.Visible = True
        btn_Stop.Enabled = False
        btn_exec.Visible = False
    End Sub

    ''' <summary>
    ''' Hover pattern: MouseMove on the plain picture or label swaps in the _m variant, and
    ''' MouseLeave is handled on the _m variant because the plain one is hidden while the pointer is
    ''' over it.
    ''' </summary>
    Private Sub Pic_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_DocReg.MouseMove
        '【登録】影にする
        Call DocReg_MousOn()
    End Sub

    Private Sub Pic_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_DocReg_m.MouseLeave
        '【登録】元に戻す
        Call DocReg_MousLeave()
    End Sub

    Private Sub lb_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles Lb_DocReg.MouseMove
        '【登録】影にする
        Call DocReg_MousOn()
    End Sub

    Private Sub lb_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DocReg_m.MouseLeave
        '【登録】元に戻す
        Call DocReg_MousLeave()
    End Sub

    Private Sub Pic_DocSearch_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_DocSearch.MouseMove
        '【検索】影にする
        Call DocSearch_MousOn()
    End Sub

    Private Sub Pic_DocSearch_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_DocSearch_m.MouseLeave
        '【検索】元に戻す
        Call DocSearch_MousLeave()
    End Sub

    Private Sub lb_DocSearch_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_DocSearch.MouseMove
        '【検索】影にする
        Call DocSearch_MousOn()
    End Sub

    Private Sub lb_DocSearch_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DocSearch_m.MouseLeave
        '【検索】元に戻す
        Call DocSearch_MousLeave()
    End Sub

    ''' <summary>
    ''' The close button uses the same swap between btn_End and btn_End_m; only btn_End_m takes
    ''' clicks.
    ''' </summary>
    Private Sub btn_End_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_End.MouseMove
        '【閉じる】
        btn_End.Visible = False
        btn_End_m.Visible = True
    End Sub

    Private Sub btn_End_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_End_m.MouseLeave
        '【閉じる】影にする
        btn_End.Visible = True
        btn_End_m.Visible = False
    End Sub

    Private Sub Pic_CheckList_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_CheckList.MouseMove
        '【チェックリスト】影にする
        Call CheckList_MousOn()
    End Sub

    Private Sub Pic_CheckList_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_CheckList_m.MouseLeave
        '【チェックリスト】元に戻す
        Call CheckList_MousLeave()
    End Sub

    Private Sub lb_CheckList_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_CheckList.MouseMove
        '【チェックリスト】影にする
        Call CheckList_MousOn()
    End Sub

    Private Sub lb_CheckList_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_CheckList_m.MouseLeave
        '【チェックリスト】元に戻す
        Call CheckList_MousLeave()
    End Sub

    ''' <summary>
    ''' Shows backup and system menu as usable and offers stop and environment settings; checklist
    ''' is not changed by this handler.
    ''' </summary>
    Private Sub btn_Exec_Click(sender As Object, e As EventArgs) Handles btn_exec.Click
        '▶停止モードにする
        btn_exec.Visible = False
        btn_Stop.Visible = True
        btn_EnvSet.Visible = True
        '【検索】影にする
        Pic_DocSearch.Visible = True
        Pic_DocSearch_m.Visible = False
        lb_DocSearch.Visible = True
        lb_DocSearch_m.Visible = False
        '【登録】影にする
        Pic_DocReg.Visible = True
        Pic_DocReg_m.Visible = False
        Lb_DocReg.Visible = True
        lb_DocReg_m.Visible = False
        '【退避】影にする
        Pic_Backup.Visible = True
        Pic_Backup_m.Visible = False
        Pic_Backup_e.Visible = False
        lb_Backup.Visible = True
        lb_Backup_m.Visible = False
        lb_Backup_e.Visible = False
        '【システムメニュー】影にする
        Pic_SysCtl.Visible = True
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl_e.Visible = False
        lb_SysCtl.Visible = True
        lb_SysCtl_m.Visible = False
        lb_SysCtl_e.Visible = False
    End Sub

    Private Sub btn_Stop_Click(sender As Object, e As EventArgs) Handles btn_Stop.Click
        '■起動モードにする
        Call Run()
    End Sub

    ''' <summary>
    ''' Only the left button closes; middle and right clicks are ignored.
    ''' </summary>
    Private Sub btn_End_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_End_m.MouseClick
        '【閉じる】
        Select Case e.Button
            Case MouseButtons.Left
                Call Endclick()
            Case MouseButtons.Middle
            Case MouseButtons.Right
        End Select
    End Sub
    ''' <summary>
    ''' Writes a logoff record only when someone logged in, then tears down the form and ends the
    ''' application; the FormClosed handler also routes through here.
    ''' </summary>
    Sub Endclick()
        If loginID <> "" Then
            log_OpeAction = "ログオフ"
            log_UserAccount = loginID
            log_UserName = loginUserName
            Dim rtnID As String = ""
            Dim docKind As String = ""
            ' The operation action and user account are passed, with empty return ID and document
            ' kind.
            PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, rtnID, docKind, log_OpeParam1, log_OpeParam2)
        End If

        '終了する
        Me.Dispose()
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub Pic_DocSearch_m_Click(sender As Object, e As EventArgs) Handles Pic_DocSearch_m.Click
        '【検索】画面へ移行
        Call Frm_DocSearc_Show()
    End Sub

    Private Sub lb_DocSearch_m_Click(sender As Object, e As EventArgs) Handles lb_DocSearch_m.Click
        '【検索】画面へ移行
        Call Frm_DocSearc_Show()
    End Sub

    ''' <summary>
    ''' DoEvents lets the wait message paint before the short pause. The main form is hidden while
    ''' the search form is open modally and shown again when it closes.
    ''' </summary>
    Sub Frm_DocSearc_Show()
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Me.Hide()
        frm_DocSearch.ShowDialog()
        Me.Show()
        InfoMsg1.Text = ""

    End Sub

    Private Sub lb_DocReg_m_Click(sender As Object, e As EventArgs) Handles lb_DocReg_m.Click
        '登録画面へ移行
        Call Frm_DocReg_Show()
    End Sub

    Private Sub Pic_C_m_Click(sender As Object, e As EventArgs) Handles Pic_DocReg_m.Click
        '登録画面へ移行
        Call Frm_DocReg_Show()
    End Sub

    ''' <summary>
    ''' Unlike the other screens, the main form stays visible behind the registration dialog.
    ''' </summary>
    Sub Frm_DocReg_Show()
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        frm_DocReg.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub Pic_Backup_m_MouseClick(sender As Object, e As MouseEventArgs) Handles Pic_Backup_m.MouseClick
        '退避画面へ移行
        Call Frm_BackUp_Show()
    End Sub

    Private Sub lb_Backup_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_Backup_m.MouseClick
        '退避画面へ移行
        Call Frm_BackUp_Show()
    End Sub

    Sub Frm_BackUp_Show()
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Me.Hide()
        Frm_Backup.ShowDialog()
        Me.Show()
        InfoMsg1.Text = ""
    End Sub

    Private Sub Pic_CheckList_m_Click(sender As Object, e As EventArgs) Handles Pic_CheckList_m.Click
        'チェックリスト画面へ移行
        Call Frm_CheckList_Show()
    End Sub

    Private Sub lb_CheckList_m_Click(sender As Object, e As EventArgs) Handles lb_CheckList_m.Click
        'チェックリスト画面へ移行
        Call Frm_CheckList_Show()
    End Sub

    ''' <summary>
    ''' Opens frm_dbMente; no wait message is set before the pause, but InfoMsg1 is still cleared
    ''' afterwards.
    ''' </summary>
    Sub Frm_CheckList_Show()
        Application.DoEvents()
        System.Threading.Thread.Sleep(600)
        Me.Hide()
        frm_dbMente.ShowDialog()
        Me.Show()
        InfoMsg1.Text = ""
    End Sub

    ''' <summary>
    ''' Clicked from code by the Shown handler after login, so startup and this button share the
    ''' same Run layout.
    ''' </summary>
    Private Sub btn_AutoExec_Click(sender As Object, e As EventArgs) Handles btn_AutoExec.Click
        '実行モードにする
        Call Run()
    End Sub

    ''' <summary>
    ''' Opens Manual.pdf from the settings folder; any failure, such as a missing file, is swallowed
    ''' and nothing is shown.
    ''' </summary>
    Private Sub Pic_Help_Click(sender As Object, e As EventArgs) Handles Pic_Help.Click
        'Manualの表示

        Dim p As New System.Diagnostics.Process

        Try
            Dim ManualPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            p.StartInfo.FileName = ManualPath + "\Fenvibex\docsearchsqldb\ini\Manual.pdf"
            p.Start()
        Catch
        End Try
    End Sub

    Private Sub Frm_main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Call Endclick()
    End Sub

    ''' <summary>
    ''' After the settings dialog closes, the settings files are reloaded and the license is checked
    ''' again. The database check and login are not repeated, and a non-empty ErrMsg1 from either
    ''' reload stops before the license check.
    ''' </summary>
    Private Sub btn_EnvSet_Click(sender As Object, e As EventArgs) Handles btn_EnvSet.Click
        '環境設定
        Me.Hide()
        frm_EvtSet.ShowDialog()
        Me.Show()
        Call Get_SystemCommon()
        If ErrMsg1.Text <> "" Then Exit Sub
        'SystemCtl ini情報ゲット
        Call Get_SystemCtl_ini()
        If ErrMsg1.Text <> "" Then Exit Sub
        Call Show_Model()
        ' Clears the old messages and the use-date label so that TssLicenseCheck writes fresh
        ' values rather than stacking on stale ones.
        Call Fieldclear()
        'TssReg処理
        Call TssLicenseCheck()
    End Sub

    Private Sub btn_CrtLicense_Click(sender As Object, e As EventArgs) Handles btn_CrtLicense.Click
        Frm_CrtLicense.ShowDialog()
    End Sub

    Private Sub Pic_Backup_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_Backup.MouseMove
        '【退避】影にする
        Call Backup_MousOn()
    End Sub

    Private Sub Pic_Backup_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_Backup_m.MouseLeave
        '【退避】元に戻す
        Call Backup_MousLeave()
    End Sub

    Private Sub lb_Backup_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_Backup.MouseMove
        '【退避】影にする
        Call Backup_MousOn()
    End Sub

    Private Sub lb_Backup_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_Backup_m.MouseLeave
        '【退避】元に戻す
        Call Backup_MousLeave()
    End Sub

    Private Sub Pic_SysCtl_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_SysCtl.MouseMove
        '【システムメニュー】影にする
        Call SysCtl_MousOn()
    End Sub

    Private Sub Pic_SysCtl_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_SysCtl_m.MouseLeave
        '【システムメニュー】元に戻す
        Call SysCtl_MousLeave()
    End Sub

    Private Sub lb_SysCtl_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_SysCtl.MouseMove
        '【システムメニュー】影にする
        Call SysCtl_MousOn()
    End Sub

    Private Sub lb_SysCtl_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_SysCtl_m.MouseLeave
        '【システムメニュー】元に戻す
        Call SysCtl_MousLeave()
    End Sub

    Sub DocReg_MousOn()
        '【登録】影にする
        Pic_DocReg_m.Visible = True
        Pic_DocReg.Visible = False
        Lb_DocReg.Visible = False
        lb_DocReg_m.Visible = True
    End Sub

    Sub DocReg_MousLeave()
        '【登録】元に戻す
        Pic_DocReg_m.Visible = False
        Pic_DocReg.Visible = True
        Lb_DocReg.Visible = True
        lb_DocReg_m.Visible = False
    End Sub

    Sub DocSearch_MousOn()
        '【検索】影にする
        Pic_DocSearch_m.Visible = True
        Pic_DocSearch.Visible = False
        lb_DocSearch.Visible = False
        lb_DocSearch_m.Visible = True
    End Sub

    Sub DocSearch_MousLeave()
        '【検索】元に戻す
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch.Visible = True
        lb_DocSearch.Visible = True
        lb_DocSearch_m.Visible = False
    End Sub

    ''' <summary>
    ''' Backup and system-menu hover also hide the grey _e variant, because Run can leave those two
    ''' entries showing grey.
    ''' </summary>
    Sub Backup_MousOn()
        '【退避】影にする
        Pic_Backup_m.Visible = True
        Pic_Backup.Visible = False
        Pic_Backup_e.Visible = False
        lb_Backup_m.Visible = True
        lb_Backup.Visible = False
        lb_Backup_e.Visible = False
    End Sub

    Sub Backup_MousLeave()
        '【退避】元に戻す
        Pic_Backup_m.Visible = False
        Pic_Backup.Visible = True
        Pic_Backup_e.Visible = False
        lb_Backup_m.Visible = False
        lb_Backup.Visible = True
        lb_Backup_e.Visible = False
    End Sub

    Sub SysCtl_MousOn()
        '【システムメニュー】影にする
        Pic_SysCtl_m.Visible = True
        Pic_SysCtl.Visible = False
        Pic_SysCtl_e.Visible = False
        lb_SysCtl_m.Visible = True
        lb_SysCtl.Visible = False
        lb_SysCtl_e.Visible = False
    End Sub

    Sub SysCtl_MousLeave()
        '【システムメニュー】元に戻す
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl.Visible = True
        Pic_SysCtl_e.Visible = False
        lb_SysCtl_m.Visible = False
        lb_SysCtl.Visible = True
        lb_SysCtl_e.Visible = False
    End Sub

    Sub CheckList_MousOn()
        '【チェックリスト】影にする
        Pic_CheckList.Visible = False
        Pic_CheckList_m.Visible = True
        Pic_CheckList_e.Visible = False
        lb_CheckList.Visible = False
        lb_CheckList_m.Visible = True
        lb_CheckList_e.Visible = False
    End Sub

    Sub CheckList_MousLeave()
        '【チェックリスト】元に戻す
        Pic_CheckList.Visible = True
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = False
        lb_CheckList.Visible = True
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = False
    End Sub

    ''' <summary>
    ''' Run mode: search, register and checklist are usable, backup and system menu are grey, and
    ''' the exec button replaces stop and environment settings. Called at startup and from the stop
    ''' button.
    ''' </summary>
    Sub Run()
        '▶実行モードにする
        btn_exec.Visible = True
        btn_Stop.Visible = False
        btn_EnvSet.Visible = False
        '【検索】黒、影にする
        Pic_DocSearch.Visible = True
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch_e.Visible = False
        lb_DocSearch.Visible = True
        lb_DocSearch_m.Visible = False
        lb_DocSearch_e.Visible = False
        '【登録】黒、影にする
        Pic_DocReg.Visible = True
        Pic_DocReg_m.Visible = False
        Pic_DocReg_e.Visible = False
        Lb_DocReg.Visible = True
        lb_DocReg_m.Visible = False
        lb_DocReg_e.Visible = False
        '【退避】黒、影にする
        Pic_Backup.Visible = False
        Pic_Backup_m.Visible = False
        Pic_Backup_e.Visible = True
        lb_Backup.Visible = False
        lb_Backup_m.Visible = False
        lb_Backup_e.Visible = True
        '【チェックリスト】黒、影にする
        Pic_CheckList.Visible = True
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = False
        lb_CheckList.Visible = True
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = False
        '【システムメニュー】黒、影にする
        Pic_SysCtl.Visible = False
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl_e.Visible = True
        lb_SysCtl.Visible = False
        lb_SysCtl_m.Visible = False
        lb_SysCtl_e.Visible = True
    End Sub

    Private Sub lb_SysCtl_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_SysCtl_m.MouseClick
        '【システムメニュー】画面へ移行
        Call Frm_SysCtlMenu_Show()
    End Sub

    Private Sub Pic_SysCtl_m_MouseClick(sender As Object, e As MouseEventArgs) Handles Pic_SysCtl_m.MouseClick
        '【システムメニュー】画面へ移行
        Call Frm_SysCtlMenu_Show()
    End Sub

    ''' <summary>
    ''' The main form is hidden while the system menu is open modally and shown again afterwards.
    ''' </summary>
    Sub Frm_SysCtlMenu_Show()
        Me.Hide()
        Frm_SysCtlMenu.ShowDialog()
        Me.Show()
    End Sub

    Private Sub btn_dbinitial_Click(sender As Object, e As EventArgs) Handles btn_dbinitial.Click
    End Sub

    Private Sub btn_Restore_Click(sender As Object, e As EventArgs)
        Frm_Restore.ShowDialog()
    End Sub

End Class
