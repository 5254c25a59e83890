' Loads, shows and saves the settings of a settings form backed by two Shift_JIS ini files under
' SysComPath and by registry values read and written through TssReg. On load, each ini file is
' read, or first written with defaults when it is missing. The values go into shared variables,
' which Show_CurrentSetItem then copies into the controls; the storage list and the license boxes
' are filled after that. The save button validates the paths and inspects the storage folder tree,
' then rewrites both ini files and the registry flags. A license is stored only when one was
' entered, it passes the checks, and it differs from the registered one. Continuflag, the Reg*
' variables and the message labels carry state between the methods, so the call order in both
' handlers matters.
Imports JalraLor
Imports StfSystemctl
Imports stfEditConectStr
Imports stfputErrlog
Imports stfputOpelog
Imports System.Environment
Imports System.Data.SqlClient
Imports getcurrentloginID
Imports PutMasterlist
Imports StackMasterlist
Imports stfkinsokustr
Imports stfeditlistitem
Imports stfgetKeyItem
Imports Stfkinsokustr2
Imports stfEditFname
Imports licenseencr
Imports licensedecr
Imports stfKeyPreview
Imports stfnewfname
Imports cvtADdate
Imports Rk2KinsokuStr
Imports SameNameReplace
Imports TssRegistry
Imports tempSystemctl
Imports TssRegOpe
Imports stfputfilelist
Imports pswencr
Imports pswdecr
Imports versioncheck
Imports docsearchsqlinitial
Imports stfdelsavedef
Imports stfcreateadmin
Imports stfstrencr
Imports strdecr

Partial Public Class frm_EvtSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the steps strictly in order: the ini values must be loaded before Show_CurrentSetItem
    ''' and Stack_Storage can use them, and the license boxes must be filled before Check_ProductKey
    ''' reads them. Each early Exit Sub leaves the remaining license fields blank.
    ''' </summary>
    Private Sub frm_EvtSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Systemcommon.ini とSystemctl.iniを格納する
        ' 変数の初期化 
        clear_MessageArea()

        If System.IO.File.Exists(SysComPath + "\SystemCommon.ini") Then
            ' Systemcommon.iniからSystem環境情報を取得する
            Get_SystemCommon()
        Else
            ' SystemCommon.iniが存在しないので初期値で作成する
            Default_Systemcommon_ini()
            ' Default_Systemcommon_ini disposes the form when it cannot open the file, so going on
            ' would touch disposed controls.
            If Me.IsDisposed Then
                Exit Sub
            End If
            ' 基本設定ファイル(SystemCommon.ini)からSystem環境情報を取得する
            Get_SystemCommon()
        End If

        If System.IO.File.Exists(SysComPath + "\SystemCtl.ini") Then
            ' SystemCtl.iniから設定情報を取得する
            Get_SystemCtl_ini()

        Else
            ' 初期化情報をデフォルト値にする
            Default_RkSystemCtl_ini()
            If Me.IsDisposed Then
                Exit Sub
            End If
            ' SystemCtl.iniから設定情報を取得する
            Get_SystemCtl_ini()
        End If

        ' Get_SystemCtl_ini sets Continuflag to "NG" when copying its values fails. Stack_Storage
        ' below can also set it, but it is not tested again after that.
        If Continuflag = "NG" Then
            Exit Sub
        End If

        ' 現在の設定内容をもとに表示する
        Show_CurrentSetItem()

        ' Uses StorageRootPath and txb_StorageRootPath, which the two preceding calls have just
        ' filled.
        Stack_Storage()

        Dim AplBuf As String()
        ' ProductInfo must contain at least one space. For example, "DocSearch 1.2" gives product
        ' name "DocSearch" and version "1.2"; without a space, AplBuf(1) throws.
        AplBuf = Frm_main.ProductInfo.Split(" ")
        TssProductName = AplBuf(0)
        AplVersion = AplBuf(1)

        ' RegLicenseInfo is tested right after this call, so this call is what supplies it during
        ' load.
        TssReg.GetTssRegAll(TssProductName, RegVersion, RegLicenseInfo, RegFirstDate)

        ' Without an environment folder, the load stops here before any license handling.
        If txb_envfolder.Text = "" Then
            ErrMsg1.Text = "動作環境設定が行なわれていません"
            Exit Sub
        End If

        Get_保守開始日()

        'ライセンス情報が無ければ終了する
        If RegLicenseInfo = "" Then
            lb_licenseInfomsg.Text = "現在、ライセンス情報は設定されていません"
            Exit Sub
        End If

        ' The registry value overrides the checkbox state that Show_CurrentSetItem set from
        ' CheckEmpPop in SystemCtl.ini.
        Get_RegEmpPop()

        If RegLicenseInfo <> "" Then
            Call show_LicenseInfo(RegLicenseInfo)
        End If

        ' Check_ProductKey clears lb_license_ErrMsg first, so a format message from
        ' show_LicenseInfo is replaced by the key check's own result. On success it rewrites
        ' RegLicenseInfo from the twelve boxes.
        Call Check_ProductKey(RegLicenseInfo)

        ' キーの有効期限が終了している時は、期限延長キーの入力画面を表示する
        If lb_license_ErrMsg.Text = "" Then

            '入力されたプロダクトキーよりプロダクトコードと使用可能項目を取得する

            TssReg.GetProductInfo(TssProductName, RegProductCode, RegProductKind, RegEmpNum, RegLicenseCount)

            ' プロダクトコードがP以外の時は、使用期限をチェックする

            If RegProductCode <> "P" Then
                ' For any product code other than "P", a RegEmpNum of zero or less counts as
                ' expired, and the lk_EmptyDayNum link is made visible.
                If RegEmpNum <= 0 Then

                    ' ライセンスの使用期限が終了している
                    lb_license_ErrMsg.Text = "使用期限が終了しています"
                    lk_EmptyDayNum.Visible = True

                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Resets every message label so that text from an earlier step does not linger; only InfoMsg1
    ''' gets the standing reminder to save.
    ''' </summary>
    Public Sub clear_MessageArea()
        InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"
        lb_licenseInfomsg.Text = ""
        lb_license_ErrMsg.Text = ""
        ErrMsg1.Text = ""
        ErrMsg2.Text = ""
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""

    End Sub

    ''' <summary>
    ''' Reads SystemCommon.ini through syscommon, then copies its three folder values into the
    ''' shared variables that Show_CurrentSetItem displays.
    ''' </summary>
    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv

        System_Log_Folder = syscommon.syslog

    End Sub

    Public Sub Get_SystemCtl_ini()
        ' Only the copying below is inside the Try, so an exception from this read goes up to the
        ' caller.
        ctlini.SystemCtl(SysComPath)

        Try

            CtlMode = ctlini.CtlMode

            CheckNewVersion = ctlini.CheckNewVersion
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
            ScanFolderPath = ctlini.ScanFolderPath
            BackUpRootPath = ctlini.BackUpRootPath
            SaveLogDate = ctlini.saveopelogdate
            CheckEmpPop = ctlini.CheckEmpPop
            SaveLogin = ctlini.SaveLogin
            PdfEditPgmPath = ctlini.PdfEditPgmPath


        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" + ex.Message + vbCrLf +
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                        "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' "NG" makes the load handler stop before displaying any settings.
            Continuflag = "NG"
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Creates SysComPath when needed and writes SystemCommon.ini with three fixed default folders.
    ''' If opening the file raises an IOException, it shows a message and disposes the form, which
    ''' is why callers test IsDisposed afterwards.
    ''' </summary>
    Public Sub Default_Systemcommon_ini()
        If Not System.IO.Directory.Exists(SysComPath) Then
            System.IO.Directory.CreateDirectory(SysComPath)
        End If
        ' 作成するファイルのパス
        Dim fn As String = SysComPath + "\SystemCommon.ini"
        ' ファイルを開く
        Dim fs As System.IO.FileStream = Nothing
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            fs = New System.IO.FileStream(fn, System.IO.FileMode.Create)
            ' Every ini writer in this form uses Shift_JIS, so values with Japanese path names are
            ' read back in the same encoding.
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(fn + "　のOpen処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" + ex.Message + vbCrLf +
                        "エラーの対処を行ってから再度実行してください",
                        "Default_Systemcommon_ini", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Me.Dispose()
            Exit Sub
        End Try

        Dim buf As String = "[RkSystemCommon_Input]"
        sw.WriteLine(buf)

        ' Each value is wrapped in Chr(34) double quotes, giving lines such as
        ' SystemDataFolder="D:\docsearch\data".
        buf = "SystemDataFolder=" + Chr(34) + "D:\docsearch\data" + Chr(34)
        sw.WriteLine(buf)
        buf = "SystemEnvFolder=" + Chr(34) + "D:\docsearch\env" + Chr(34)
        sw.WriteLine(buf)
        buf = "SystemLogFolder=" + Chr(34) + "D:\docsearch\log" + Chr(34)
        sw.WriteLine(buf)

        sw.Close()
        sw.Dispose()
    End Sub


    ''' <summary>
    ''' Writes SystemCtl.ini with default control values on first run. It disposes the form if the
    ''' file cannot be opened, just as Default_Systemcommon_ini does.
    ''' </summary>
    Public Sub Default_RkSystemCtl_ini()
        ' 作成するファイルのパス
        Dim fn As String = SysComPath + "\SystemCtl.ini"
        ' ファイルを開く
        Dim fs As System.IO.FileStream = Nothing
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            fs = New System.IO.FileStream(fn, System.IO.FileMode.Create)
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(fn + "　のOpen処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" + ex.Message + vbCrLf +
                        "エラーの対処を行ってから再度実行してください",
                        "Default_RkSystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Me.Dispose()
            Exit Sub
        End Try

        'デスクトップにScanフォルダを作る
        Dim ScanFolder As String
        ' Creates the desktop Scan folder so the default ScanFolderPath names an existing
        ' directory, which Check_InputData requires before any save.
        ScanFolder = Environment.GetFolderPath(SpecialFolder.DesktopDirectory) + "\Scan"
        If Not System.IO.Directory.Exists(ScanFolder) Then
            System.IO.Directory.CreateDirectory(ScanFolder)
        End If

        ' Put_SystemCtl rewrites this file under the [DocSearchCtl_Input] header on the first
        ' save.
        Dim buf As String = "[RkMFPScanCtl_Input]"
        sw.WriteLine(buf)

        buf = "CtlMode=Exec"
        sw.WriteLine(buf)

        ' StorageRootPath and BackUpRootPath start empty, so Stack_Storage returns at once on
        ' first run. No SQLServerHostName or PdfEditPgmPath line is written here; Put_SystemCtl
        ' adds both.
        buf = "StorageRootPath="
        sw.WriteLine(buf)

        buf = "ScanFolderPath=" + Chr(34) + Environment.GetFolderPath(SpecialFolder.DesktopDirectory) + "\Scan" + Chr(34)
        sw.WriteLine(buf)

        buf = "BackUpRootPath="
        sw.WriteLine(buf)

        ' The retention count and the flags are written unquoted; only the paths get quotes.
        buf = "SaveLogDate=60"
        sw.WriteLine(buf)

        buf = "SaveLogin=1"
        sw.WriteLine(buf)

        buf = "CheckNewVersion=1"
        sw.WriteLine(buf)

        buf = "CheckEmpPop=1"
        sw.WriteLine(buf)

        sw.Close()
        sw.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the shared variables into the controls. A host of exactly "localhost" selects
    ''' standalone, any other non-empty host selects network, and an empty host leaves both radio
    ''' buttons unchanged. Each flag changes its checkbox only for "0" or "1", and any exception is
    ''' swallowed.
    ''' </summary>
    Public Sub Show_CurrentSetItem()

        Try

            '現在の設定内容を表示する
            lb_licenseInfomsg.Text = ""
            lb_license_ErrMsg.Text = ""

            If SQLServerHostName <> "" Then
                If SQLServerHostName = "localhost" Then
                    rbt_Standalone.Checked = True
                Else
                    rbt_NetWork.Checked = True
                End If

            End If


            txb_SQLServerHostName.Text = SQLServerHostName
            txb_envfolder.Text = System_Env_Folder
            txb_logfolder.Text = System_Log_Folder
            txb_SaveOpelogDates.Text = SaveLogDate
            txb_StorageRootPath.Text = StorageRootPath
            txb_dataFolder_Path.Text = System_data_Folder
            txb_ScanFolderPath.Text = ScanFolderPath
            txb_BackUpRootPath.Text = BackUpRootPath
            txb_PdfEditPgmPath.Text = PdfEditPgmPath

            If SaveLogin = "0" Then
                chk_SaveLogin.Checked = False
            End If
            If SaveLogin = "1" Then
                chk_SaveLogin.Checked = True
            End If

            If CheckNewVersion = "0" Then
                chk_NewVersion.Checked = False
            End If
            If CheckNewVersion = "1" Then
                chk_NewVersion.Checked = True
            End If

            If CheckEmpPop = "0" Then
                Chk_EmpPop.Checked = False
            End If
            If CheckEmpPop = "1" Then
                Chk_EmpPop.Checked = True
            End If

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Lists the direct subfolders of StorageRootPath by bare name, skipping DUSTBOX. The empty
    ''' check looks at the text box but the listing uses the variable; both hold the same value
    ''' after Show_CurrentSetItem.
    ''' </summary>
    Public Sub Stack_Storage()
        If txb_StorageRootPath.Text = "" Then
            Exit Sub
        End If
        Try
            ErrMsg1.Text = ""
            Dim root As String = ""
            ' Cleared first because the method runs both on load and after an ini copy, and the
            ' names would otherwise be added twice.
            cbx_StorageName.Items.Clear()
            root = StorageRootPath

            Dim folderName As String = ""
            ' The root prefix plus "\" is stripped, so with root "D:\docs" the folder
            ' "D:\docs\Main" is listed as "Main". The DUSTBOX comparison is case-sensitive.
            For Each System_Storage As String In System.IO.Directory.GetDirectories(root)
                'DUSTBOXを除く
                folderName = System_Storage.Replace(root + "\", "")
                If folderName <> "DUSTBOX" Then
                    cbx_StorageName.Items.Add(folderName)
                End If
            Next

            ' An empty list is reported in ErrMsg1 and focus is not moved.
            If cbx_StorageName.Items.Count = 0 Then
                ErrMsg1.Text = "ストレージフォルダが存在しません "
                Exit Sub
            End If

            cbx_SyokoName.Focus()

        Catch ex As Exception
            MessageBox.Show(txb_StorageRootPath.Text + "　の参照でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" + ex.Message + vbCrLf + vbCrLf +
                        "「ネットワークパスが見つかりません」と表示された時は、" +
                        "表示されているネットワークアドレスに接続できているか確認をしてください",
                        "Stack_Storage", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' GetDirectories throws before the loop adds anything, so the cleared list stays
            ' empty. The load handler does not test the flag after this point.
            Continuflag = "NG"
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Only a registry value of "1" checks the box; any other value, including empty, unchecks it.
    ''' </summary>
    Public Sub Get_RegEmpPop()
        TssReg.GetRegEmpPop(TssProductName, RegEmpPop)
        If RegEmpPop = "1" Then
            Chk_EmpPop.Checked = True
        Else
            Chk_EmpPop.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Splits a stored license of the form "XXXXXX-YYYYYY" into twelve one-character boxes. For
    ''' example, "ABCDEF-123456" fills Pitem1–6 with A–F and Litem1–6 with 1–6. Parts after a second
    ''' hyphen are ignored.
    ''' </summary>
    Public Sub show_LicenseInfo(ByRef LicenseInfo)
        Dim licenseinfo_buf As String
        licenseinfo_buf = LicenseInfo

        ' Without a hyphen, Split yields one element and Input_LicenseSplit(1) would throw, so
        ' this check returns first.
        If licenseinfo_buf.Contains("-") = False Then
            lb_license_ErrMsg.Text = "ライセンス番号の形式が正しくありません"
            Exit Sub
        End If

        '入力されたライセンス情報を分割する

        Dim Input_LicenseSplit As String()
        Input_LicenseSplit = licenseinfo_buf.Split("-")

        'プロダクトキー
        Dim Input_ProductKey As String
        Input_ProductKey = Input_LicenseSplit(0)

        'ライセンスナンバー
        Dim Input_LicenseNumber As String
        Input_LicenseNumber = Input_LicenseSplit(1)

        'プロダクトキー分割
        Try
            ' A part shorter than six characters makes Substring throw. That is swallowed, so
            ' boxes past the failure point keep their earlier text, and the length checks below
            ' report the problem.
            txb_Pitem1.Text = Input_ProductKey.Substring(0, 1)
            txb_Pitem2.Text = Input_ProductKey.Substring(1, 1)
            txb_Pitem3.Text = Input_ProductKey.Substring(2, 1)
            txb_Pitem4.Text = Input_ProductKey.Substring(3, 1)
            txb_Pitem5.Text = Input_ProductKey.Substring(4, 1)
            txb_Pitem6.Text = Input_ProductKey.Substring(5, 1)

            'ライセンスナンバー分割
            txb_Litem1.Text = Input_LicenseNumber.Substring(0, 1)
            txb_Litem2.Text = Input_LicenseNumber.Substring(1, 1)
            txb_Litem3.Text = Input_LicenseNumber.Substring(2, 1)
            txb_Litem4.Text = Input_LicenseNumber.Substring(3, 1)
            txb_Litem5.Text = Input_LicenseNumber.Substring(4, 1)
            txb_Litem6.Text = Input_LicenseNumber.Substring(5, 1)
        Catch ex As Exception

        End Try

        If Input_ProductKey.Length <> 6 Then
            lb_license_ErrMsg.Text = "プロダクト番号の形式が正しくありません"
        End If

        ' When both parts have the wrong length, this message overwrites the product-number one.
        If Input_LicenseNumber.Length <> 6 Then
            lb_license_ErrMsg.Text = "ライセンス番号の形式が正しくありません"
        End If

    End Sub
    ''' <summary>
    ''' Takes the key and the number from the twelve boxes rather than from the parameter, which is
    ''' only written on success. The decrypted key must have six characters, begin with P, R, D or
    ''' T, and have a numeric tail. The number must then equal the encrypted key exactly. Callers
    ''' learn the result only from whether lb_license_ErrMsg is empty.
    ''' </summary>
    Public Sub Check_ProductKey(ByRef Input_LicenseInfo)

        'プロダクトキーライセンスナンバーチェック
        lb_license_ErrMsg.Text = ""

        'プロダクトキーの構成要素を取得する
        Dim Input_ProductKey As String
        Input_ProductKey = txb_Pitem1.Text + txb_Pitem2.Text + txb_Pitem3.Text +
                            txb_Pitem4.Text + txb_Pitem5.Text + txb_Pitem6.Text

        Dim Input_ProductKeyDecript As String = ""
        strDeEncript.DeEncryption(Input_ProductKey, Input_ProductKeyDecript)

        If Input_ProductKeyDecript.Length <> 6 Then
            GoTo Update_Error
        End If

        '先頭１文字が"P","R","D","T"以外はプロダクトキーが間違っている
        Dim Sentou As String = Input_ProductKeyDecript.Substring(0, 1)
        If Sentou <> "P" And Sentou <> "R" And Sentou <> "D" And Sentou <> "T" Then
            GoTo Update_Error
        End If

        '４～６文字目が数字である事をチェックする
        Dim Sankanmoji = Input_ProductKeyDecript.Substring(3, 3)
        If IsNumeric(Sankanmoji) = False Then
            GoTo Update_Error
        End If

        'ライセンスナンバーの構成要素を取得する
        Dim Input_LicenseNumber As String
        Input_LicenseNumber = txb_Litem1.Text + txb_Litem2.Text + txb_Litem3.Text +
                              txb_Litem4.Text + txb_Litem5.Text + txb_Litem6.Text

        '構成要素を暗号化してライセンスナンバーと比較する
        Dim Nomal_LicenseNumber As String = ""
        ' The expected number comes from encrypting the key as entered, not its decrypted form,
        ' and the comparison below is case-sensitive.
        strencript.Encryption(Input_ProductKey, Nomal_LicenseNumber)

        '入力されたライセンス番号が正規の番号と相違する時は、処理を終了する
        If Input_LicenseNumber <> Nomal_LicenseNumber Then
            GoTo Update_Error
        End If

        ' Rebuilds the stored form "key-number". On load, this overwrites RegLicenseInfo passed in
        ' ByRef.
        Input_LicenseInfo = Input_ProductKey + "-" + Input_LicenseNumber
        Exit Sub

' Every failed check jumps here, so all key errors share one message.
Update_Error:
        lb_license_ErrMsg.Text = "入力されたプロダクトキーとライセンス番号に誤りがあります"

    End Sub

    ''' <summary>
    ''' Copies both files from the env folder into SysComPath, overwriting the local copies.
    ''' </summary>
    Private Sub btn_iniCopy_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_iniCopy_m.MouseClick

        ' Checks the folder and both files before copying anything, so a missing file leaves both
        ' local copies untouched. The first problem found is reported in ErrMsg2.
        ErrMsg2.Text = ""

        Try


            If txb_envfolder.Text = "" Then
                ErrMsg2.Text = "動作環境格納フォルダが指定されていません"
                Exit Sub
            End If

            If Not System.IO.Directory.Exists(txb_envfolder.Text) Then
                'Directoryが無ければ終了する
                ErrMsg2.Text = "動作環境格納フォルダが存在しません"
                Exit Sub
            End If

            Dim OrigPath As String = txb_envfolder.Text
            If Not System.IO.File.Exists(OrigPath + "\SystemCommon.ini") Then
                ErrMsg2.Text = "動作環境格納フォルダにSystemCommon.iniが存在しません"
                Exit Sub
            End If

            If Not System.IO.File.Exists(OrigPath + "\SystemCtl.ini") Then
                ErrMsg2.Text = "動作環境格納フォルダにSystemCtl.iniが存在しません"
                Exit Sub
            End If

            Dim CopyPath As String = SysComPath

            ' The copies overwrite the local files. They are then reloaded and redisplayed, but
            ' the registry is not touched, hence the request to restart.
            System.IO.File.Copy(OrigPath + "\SystemCommon.ini",
                               CopyPath + "\SystemCommon.ini", True)
            System.IO.File.Copy(OrigPath + "\SystemCtl.ini",
                               CopyPath + "\SystemCtl.ini", True)

            'System Common .iniを取得し格納する
            Get_SystemCommon()

            'SystemCtl.iniを取得し格納する
            Get_SystemCtl_ini()

            '取得した値を画面に表示する
            Show_CurrentSetItem()

            ' Refills the storage names from the StorageRootPath just loaded from the copied file.
            Stack_Storage()

            InfoMsg1.Text = "動作環境ファイルを取得しました。プログラムを再起動してください"


        Catch ex As Exception
            MessageBox.Show("動作環境取得処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" + ex.Message + vbCrLf +
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                        " btn_iniCopy_m_MouseClick", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Validates the inputs, inspects the storage tree, writes both ini files and the registry
    ''' flags, and finally handles any entered license. Only an ErrMsg1 error from Check_InputData
    ''' blocks saving.
    ''' </summary>
    Private Sub btn_Set_m_Click(sender As Object, e As EventArgs) Handles btn_Set_m.Click

        ErrMsg1.Text = ""
        ErrMsg2.Text = ""
        InfoMsg1.Text = ""
        lb_license_ErrMsg.Text = ""
        lb_licenseInfomsg.Text = ""
        lb_RegPathErr.Text = ""

        Call Check_InputData()

        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        '文書格納フォルダの構成をチェックする
        Call Check_StrageFolder()

        Call Put_SystemCommon()
        Call Put_SystemCtl()
        ' Put_SystemCtl disposes the form when the file cannot be opened, so no further controls
        ' may be used.
        If Me.IsDisposed Then
            Exit Sub
        End If

        Call Put_保守開始日()

        Call Set_RegEmpPop()

        Call check_LicenseBlank()

        ' When InputLicenseStatus is False, the license steps are skipped and the registered
        ' license is kept.
        Call Check_LicenseInput(InputLicenseStatus)

        If InputLicenseStatus = True Then
            Call check_Licenseformat()

            If lb_license_ErrMsg.Text <> "" Then
                Exit Sub
            End If

            ' On success, Check_ProductKey writes the "key-number" form into Input_LicenseInfo.
            Call Check_ProductKey(Input_LicenseInfo)

            If lb_license_ErrMsg.Text <> "" Then
                Exit Sub
            End If

            ' The registry is written only when the license differs, so saving the same license
            ' again keeps its original first date.
            TssReg.GetReglicense(TssProductName, RegLicenseInfo)

            '登録されているライセンス情報と比較する
            If Input_LicenseInfo <> RegLicenseInfo Then
                'レジストリのライセンス情報を書き換える
                TssReg.SetRegLicense(TssProductName, Input_LicenseInfo)

                '登録日を更新する
                TssReg.SetRegFirstDate(TssProductName, Today.ToOADate)

                'ライセンスを利用するコードと利用可能項目を取得する

                TssReg.GetProductInfo(TssProductName, RegProductCode,
                                      RegProductKind, RegEmpNum, RegLicenseCount)

                'プロダクトコードがRの時は社員登録数を１に設定する
                Dim strEmpPop As String
                ' For code "R", this overrides the EmpPop value that Set_RegEmpPop wrote from the
                ' checkbox a moment earlier.
                If RegProductCode = "R" Then
                    strEmpPop = "1"
                    TssReg.SetRegEmpPop(TssProductName, strEmpPop)
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks the folders in a fixed order, stopping at the first failure with its message in
    ''' ErrMsg1. The data folder and host name are written without any check here.
    ''' </summary>
    Public Sub Check_InputData()

        ErrMsg1.Text = ""
        InfoMsg1.Text = ""

        If txb_envfolder.Text = "" Then
            ErrMsg1.Text = "動作環境格納フォルダが入力されていません"
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(txb_envfolder.Text) Then
            'Directoryが無ければ終了する
            ErrMsg1.Text = "動作環境格納フォルダが存在しません"
            Exit Sub
        End If

        If txb_logfolder.Text = "" Then
            ErrMsg1.Text = "操作履歴格納フォルダが入力されていません"
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(txb_logfolder.Text) Then
            'Directoryが無ければ終了する
            ErrMsg1.Text = "操作履歴格納フォルダが存在しません"
            Exit Sub
        End If

        If txb_StorageRootPath.Text = "" Then
            ErrMsg1.Text = "文書フォルダが入力されていません"
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(txb_StorageRootPath.Text) Then
            'Directoryが無ければ終了する
            ErrMsg1.Text = "文書フォルダが存在しません"
            Exit Sub
        End If

        If txb_ScanFolderPath.Text = "" Then
            ErrMsg1.Text = "Scanフォルダが入力されていません"
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(txb_ScanFolderPath.Text) Then
            'Directoryが無ければ終了する
            ErrMsg1.Text = "指定されたScanフォルダが存在しません"
            Exit Sub
        End If


        ' An empty backup path also fails Directory.Exists, so a backup folder is required. As the
        ' last check, this one needs no Exit Sub.
        If Not System.IO.Directory.Exists(txb_BackUpRootPath.Text) Then
            'Directoryが無ければ終了する
            ErrMsg1.Text = "バックアップ先のルートフォルダが存在しません"
        End If

    End Sub

    ''' <summary>
    ''' Walks the tree from storage to archive to cabinet to folder and on one level further,
    ''' requiring at least one subfolder at each level. The first empty level is reported with its
    ''' path relative to StorageRootPath. Any exception is swallowed, leaving the label empty.
    ''' </summary>
    Public Sub Check_StrageFolder()
        lb_RegPathErr.Text = ""

        If StorageRootPath <> "" Then
            Try
                If Not System.IO.Directory.Exists(StorageRootPath) Then
                    'ストレージルートフォルダが存在しない時
                    lb_RegPathErr.Text = "文書格納ルートフォルダが作成されていません"
                    Exit Sub
                End If

                Dim System_SyokoStorage As String() =
                    System.IO.Directory.GetDirectories(StorageRootPath, "*", System.IO.SearchOption.TopDirectoryOnly)

                'ストレージフォルダがない時は終了する
                If System_SyokoStorage.Length = 0 Then
                    lb_RegPathErr.Text = "ストレージフォルダが作成されていません"
                    Exit Sub
                End If

                '書庫フォルダがあるかチェックする
                Dim System_Syoko As String()
                Dim i As Integer
                For i = 0 To System_SyokoStorage.Length - 1
                    System_Syoko =
                        System.IO.Directory.GetDirectories(System_SyokoStorage(i), "*", System.IO.SearchOption.TopDirectoryOnly)
                    '書庫フォルダがない時は終了する
                    If System_Syoko.Length = 0 Then
                        '"DUSTBOX"がストレージ直下の時は処理をパスする
                        If System_SyokoStorage(i).Length = System_SyokoStorage(i).Replace("DUSTBOX", "").Length Then
                            lb_RegPathErr.Text =
                                "文書格納ルート" + System_SyokoStorage(i).Replace(StorageRootPath, "") + " の書庫フォルダが作成されていません"
                            Exit Sub
                        End If
                    End If

                    'キャビネットを１つを取得する
                    Dim System_Syoko_kizyuns As String()

                    Dim k As Integer
                    For k = 0 To System_Syoko.Length - 1
                        System_Syoko_kizyuns =
                            System.IO.Directory.GetDirectories(System_Syoko(k), "*", System.IO.SearchOption.TopDirectoryOnly)
                        'フォルダがない時は終了する
                        If System_Syoko_kizyuns.Length = 0 Then
                            lb_RegPathErr.Text =
                                "文書格納ルート" + System_Syoko(k).Replace(StorageRootPath, "") + " のキャビネットフォルダが作成されていません"
                            Exit Sub
                        End If

                        'キャビネットのなかにフォルダがあるか取得する
                        Dim System_Syoko_kizyuns_folder As String()
                        Dim n As Integer
                        For n = 0 To System_Syoko_kizyuns.Length - 1
                            'フォルダを取得する

                            System_Syoko_kizyuns_folder =
                            System.IO.Directory.GetDirectories(System_Syoko_kizyuns(n), "*", System.IO.SearchOption.TopDirectoryOnly)
                            'フォルダがない時は終了する
                            If System_Syoko_kizyuns_folder.Length = 0 Then
                                lb_RegPathErr.Text =
                                    "文書格納ルート" + System_Syoko_kizyuns(n).Replace(StorageRootPath, "") + " のキャビネットフォルダが作成されていません"
                                Exit Sub
                            End If

                            For j = 0 To System_Syoko_kizyuns_folder.Length - 1
                                Dim strDirctorys = System.IO.Directory.GetDirectories(
                                System_Syoko_kizyuns_folder(j), "*", System.IO.SearchOption.TopDirectoryOnly)
                                If strDirctorys.Length = 0 Then
                                    lb_RegPathErr.Text =
                                        "文書格納ルート" + System_Syoko_kizyuns_folder(j).Replace(StorageRootPath, "") + " のフォルダが作成されていません"
                                    Exit Sub
                                End If
                            Next

                        Next

                    Next

                Next

            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Rewrites SystemCommon.ini from the text boxes; FileMode.Create truncates any existing file.
    ''' There is no Try here, so an open failure goes up to btn_Set_m_Click.
    ''' </summary>
    Public Sub Put_SystemCommon()
        ' 作成するファイルのパス
        Dim fn As String = SysComPath + "\SystemCommon.ini"
        ' ファイルを開く
        Dim buf As String = ""

        Dim fs As New System.IO.FileStream(fn, System.IO.FileMode.Create)

        Dim sw As New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        buf = "[RkSystemCommon_Input]"
        sw.WriteLine(buf)

        buf = "SystemDataFolder=" + Chr(34) + txb_dataFolder_Path.Text + Chr(34)
        sw.WriteLine(buf)

        buf = "SystemEnvFolder=" + Chr(34) + txb_envfolder.Text + Chr(34)
        sw.WriteLine(buf)

        buf = "SystemLogFolder=" + Chr(34) + txb_logfolder.Text + Chr(34)
        sw.WriteLine(buf)
        sw.Close()
        sw.Dispose()
    End Sub

    ''' <summary>
    ''' Rewrites SystemCtl.ini from the controls. On an IOException when opening, it shows a message
    ''' and disposes the form; the caller tests IsDisposed. InfoMsg1 reports success only after
    ''' every line has been written.
    ''' </summary>
    Public Sub Put_SystemCtl()
        ' 作成するファイルのパス
        Dim fs As System.IO.FileStream
        Dim fn As String = SysComPath + "\SystemCtl.ini"
        ' ファイルを開く
        Dim sw As System.IO.StreamWriter = Nothing

        Try
            fs = New System.IO.FileStream(fn, System.IO.FileMode.Create)
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(fn + "　のOpen処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" + ex.Message + vbCrLf +
                        "エラーの対処を行ってから再度実行してください",
                        "BTN_Set_Click", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Me.Dispose()
            Exit Sub
        End Try

        Dim buf As String
        buf = "[DocSearchCtl_Input]"
        sw.WriteLine(buf)

        buf = "CtlMode=Exec"
        sw.WriteLine(buf)

        ' Written unquoted and exactly as typed, because Show_CurrentSetItem compares it with
        ' "localhost" to choose standalone mode.
        buf = "SQLServerHostName=" + txb_SQLServerHostName.Text
        sw.WriteLine(buf)

        buf = "StorageRootPath=" + Chr(34) + txb_StorageRootPath.Text + Chr(34)
        sw.WriteLine(buf)

        buf = "BackUpRootPath=" + Chr(34) + txb_BackUpRootPath.Text + Chr(34)
        sw.WriteLine(buf)

        buf = "ScanFolderPath=" + Chr(34) + txb_ScanFolderPath.Text + Chr(34)
        sw.WriteLine(buf)

        buf = "SaveLogDate=" + txb_SaveOpelogDates.Text
        sw.WriteLine(buf)

        ' Each checkbox maps to "1" when checked and "0" when not, which matches the values
        ' Show_CurrentSetItem recognises.
        buf = "SaveLogin=1"
        If chk_SaveLogin.Checked = False Then
            buf = "SaveLogin=0"
        End If
        sw.WriteLine(buf)

        buf = "CheckNewVersion=0"
        If chk_NewVersion.Checked = True Then
            buf = "CheckNewVersion=1"
        End If
        sw.WriteLine(buf)

        buf = "CheckEmpPop=0"
        If Chk_EmpPop.Checked = True Then
            buf = "CheckEmpPop=1"
        End If
        sw.WriteLine(buf)

        buf = "PdfEditPgmPath=" + Chr(34) + txb_PdfEditPgmPath.Text + Chr(34)
        sw.WriteLine(buf)

        sw.Close()
        sw.Dispose()

        InfoMsg1.Text = "設定内容を保存しました"
    End Sub

    ''' <summary>
    ''' Stores the checkbox as "1" or "0" in the registry, the value Get_RegEmpPop reads back on the
    ''' next load.
    ''' </summary>
    Public Sub Set_RegEmpPop()
        Dim EmpPop As String
        If Chk_EmpPop.Checked = True Then
            EmpPop = "1"
        Else
            EmpPop = "0"
        End If

        TssReg.SetRegEmpPop(TssProductName, EmpPop)

    End Sub

End Class
