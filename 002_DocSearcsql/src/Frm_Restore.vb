' Restores a document-search system from a backup folder on removable media or under the
' configured backup root. At load the form reads the local folder settings, the SQL host and the
' connection string. The user then picks a drive and a folder holding RkBackup.ini, whose
' key=value lines are shown, and confirms with Yes. Clicking Execute checks the paths, asks for
' confirmation with record and file counts, and can replace tbl_DocRegdb from a TSV file. It then
' copies the selected folders, writes RkRestore.ini, a CSV line and an operation log. Steps signal
' through ErrMsg1.Text, Continuflag and CopyErrFlg.
Imports System.IO
Public Class Frm_Restore

    ''' <summary>
    ''' Helper objects from referenced libraries, created with the form and reused by every method
    ''' below that reads settings, parses the TSV, builds the connection string or writes the
    ''' operation log.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public PutOpelog As New stfPutOpelog.putopelog
    Public GetCurrentID As New getcurrentloginID.GetcurrentloginID
    Public Master As New StackMasterlist.StackMasterlist
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Per-user application-data folder that holds RkBackup.ini and RkRestore.ini, and that is
    ''' passed to the helpers reading system settings and the current login ID.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Filled during Load from the SQL server host name; every SQL method opens its own connection
    ''' with it, so it is empty if Load stopped early.
    ''' </summary>
    Dim ConectionStringText As String

    Dim Paramlist As List(Of String)

    ''' <summary>
    ''' Status shared between steps: Get_SystemCommon sets "OK", Get_SystemCtl_ini sets "NG" on
    ''' failure, and Check_Exec resets it to "" and sets "NG" when the user declines the restore.
    ''' </summary>
    Dim Continuflag As String
    Dim LoginID As String
    ''' <summary>
    ''' Local Data, Env and Log folders read at Load; they are the copy destinations for those
    ''' backup subfolders, and the Log folder also receives RkRestorelog.csv and the operation log.
    ''' </summary>
    Dim System_Data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim CtlMode As String

    ''' <summary>
    ''' Read from SystemCtl at Load: StorageRootPath is where DocumentRoot is restored, and
    ''' BackUpRootPath is searched for Backup* folders when a drive is chosen.
    ''' </summary>
    Dim SQLServerHostName As String
    Dim StorageRootPath As String
    Dim BackUpRootPath As String

    Dim Select_BukDrives As String

    ''' <summary>
    ''' Both come from the chosen RkBackup.ini: BackupFolder= gives the source root for every folder
    ''' copy, and dbBackupFolder= gives the folder expected to hold DocRegDB_Backup.tsv.
    ''' </summary>
    Dim BukDev_BackupFolder As String
    Dim BukDev_dbFolder As String
    ''' <summary>
    ''' Sizes and counts parsed from RkBackup.ini. clear_Field only blanks the labels, so when a
    ''' newly chosen ini lacks a key, the value from the previously read ini stays here and is
    ''' written to RkRestore.ini and the CSV.
    ''' </summary>
    Dim StorageSize As Double = 0
    Dim DataFolderSize As Double = 0
    Dim iniFolderSize As Double = 0
    Dim EnvFolderSize As Double = 0
    Dim LogFolderSize As Double = 0
    Dim TotalSize As Double
    Dim DocumentCount As Integer = 0
    Dim TotalFileCount As Integer = 0

    Dim Continue_Flg As String = ""
    ''' <summary>
    ''' Reset in ExecGo before the folder copies and set by CopyDirectory on any exception; ExecGo
    ''' checks it only after all selected copies have run.
    ''' </summary>
    Dim CopyErrFlg As Boolean = False

    Dim Restore_StartTime As String
    Dim Restore_EndTime As String
    ''' <summary>
    ''' Result_Restoreini sets this to 0 once RkRestore.ini has been opened for appending; Put_Log
    ''' writes whatever value it holds at that moment.
    ''' </summary>
    Dim BkResult As Integer = 10   '0=正常終了(Backup)  10=Createされた初期状態

    Dim Action As String


    ''' <summary>
    ''' Lines of DocRegDB_Backup.tsv as returned by Master.StackDBlist; rebuilt in Check_Exec to
    ''' show the count and again in Import_DocRegDB for the insert loop.
    ''' </summary>
    Dim DocRegImplist As List(Of String)
    Dim TargetTableName As String

    Dim DocRegDBCount As Integer
    Dim UserAccountCount As Integer

    Dim CurrentID As String = ""
    Dim CurrentUserName As String = ""
    Dim CurrentPrivilege As String

    Dim k1 As String
    Dim k2 As String
    Dim k3 As String
    Dim k4 As String
    Dim k5 As String
    Dim k6 As String
    Dim k7 As String
    Dim k8 As String
    Dim k9 As String
    Dim k10 As String
    Dim k11 As String


    ''' <summary>
    ''' Values passed to PutOpelog; log_UserAccount is filled at Load by GetCurrentID, and
    ''' Put_OpeLog sets the others just before writing.
    ''' </summary>
    Dim log_OpeAction As String = ""
    Dim log_UserAccount As String = ""
    Dim log_UserName As String = ""
    Dim log_DocKind As String = ""
    Dim log_OpeParam1 As String = ""
    Dim log_OpeParam2 As String = ""


    ''' <summary>
    ''' Order matters: folder paths first, then SystemCtl.ini, then the login ID and the connection
    ''' string built from the SQL host name. If a step reports "NG", the rest is skipped and the
    ''' connection string remains empty.
    ''' </summary>
    Private Sub Frm_Restore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clear_MsgArea()                                    'メッセージエリアクリア
        clear_Field()

        Get_SystemCommon()                                      'SystemCommon.iniから動作環境フォルダ・環境設定フォルダ・操作履歴格納フォルダの各パスを取得
        If Continuflag = "NG" Then
            Exit Sub
        End If
        Get_SystemCtl_ini()                                'SystemCtl.ini読み込み
        If Continuflag = "NG" Then
            Exit Sub
        End If
        GetCurrentID.GetCurrentID(SysComPath, log_UserAccount)            'カレントID取得
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)  '接続文字列取得

    End Sub

    ''' <summary>
    ''' Runs after Load. Flash is async, so the prompt label blinks without blocking, while
    ''' Set_Bottun locks every control except the OK button.
    ''' </summary>
    Private Sub Frm_Restore_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        lb_InitialMsg.Text = "バックアップ媒体（ドライブ）が装着されていることを確認後OKボタンをクリックしてください"
        Flash()
        Set_Bottun()


    End Sub

    ''' <summary>
    ''' Blanks the message labels and both sets of backup-information labels (this PC's record and
    ''' the selected media's record).
    ''' </summary>
    Public Sub Clear_MsgArea()
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        lb_BackupSelectMsg.Text = ""
        lb_MeBackupDate.Text = ""
        lb_MeResult.Text = ""
        lb_MeHostname.Text = ""
        lb_BkDrvBackupDate.Text = ""
        lb_BkDrvResult.Text = ""
        lb_BkDrvHostName.Text = ""

    End Sub

    ''' <summary>
    ''' Initial locked state: only btn_OK leads onward. Exactly one of the three execute buttons is
    ''' visible at a time, and btn_exec_e stays shown until the user answers Yes.
    ''' </summary>
    Public Sub Set_Bottun()
        btn_BackupSelect.Enabled = False

        btn_exec_m.Visible = False
        btn_exec.Visible = False
        btn_exec_e.Visible = True

        cbx_BukDrives.Enabled = False
        cbx_BKDrvFolder_Path.Enabled = False
        ' Setting Checked raises the CheckedChanged handlers only when the value actually changes;
        ' the White back colours set below match what those handlers would set.
        chk_DocumentRoot.Checked = True
        chk_db.Checked = True
        txb_RstStorage_Path.ReadOnly = True
        txb_RstStorage_Path.BackColor = Color.White
        txb_dbBackup_Path.ReadOnly = True
        txb_dbBackup_Path.BackColor = Color.White
        txb_RstDataFolder_Path.ReadOnly = True
        txb_RstDataFolder_Path.BackColor = Color.WhiteSmoke
        txb_RstEnvFolder_Path.ReadOnly = True
        txb_RstEnvFolder_Path.BackColor = Color.WhiteSmoke
        txb_RstLogFolder_Path.ReadOnly = True
        txb_RstLogFolder_Path.BackColor = Color.WhiteSmoke

        ' Yes and No stay hidden until Selected_BackupFolder has loaded a valid RkBackup.ini.
        btn_No.Enabled = False
        btn_No.Enabled = False
        btn_No.Hide()
        btn_Yes.Hide()

    End Sub

    ''' <summary>
    ''' Clears the media details and the restore-target textboxes so no stale data from an earlier
    ''' drive or folder is shown. Numeric fields such as StorageSize are not reset here.
    ''' </summary>
    Public Sub clear_Field()
        lb_BkDrvBackupDate.Text = ""
        lb_BkDrvResult.Text = ""
        lb_BkDrvHostName.Text = ""
        lb_RstStorage_Path.Text = ""
        lb_dbBackup_Path.Text = ""
        lb_RstDataFolder_Path.Text = ""
        lb_RstEnvFolder_Path.Text = ""
        lb_RstLogFolder_Path.Text = ""

        lb_BukDocumentCount.Text = ""

        txb_RstStorage_Path.Text = ""
        txb_dbBackup_Path.Text = ""
        txb_RstDataFolder_Path.Text = ""
        txb_RstEnvFolder_Path.Text = ""
        txb_RstLogFolder_Path.Text = ""

        lb_RstYesNo.Visible = False
        lb_BukStorageSize.Text = ""
        lb_BukINIFolderSize.Text = ""
        lb_BukDataFileSize.Text = ""
        lb_BukEnvFolderSize.Text = ""
        lb_BukLogFolderSize.Text = ""
        lb_TotalSize.Text = ""
        lb_MB.Visible = False

    End Sub

    ''' <summary>
    ''' Shows this PC's own backup record if RkBackup.ini exists in SysComPath; otherwise it writes
    ''' the no-record text. BTN_Yes_Click compares against that exact text, so both places must
    ''' change together.
    ''' </summary>
    Public Sub get_復元先PC_Backupini()
        If System.IO.File.Exists(SysComPath & "\RkBackup.ini") Then
            Dim Backupini As String = SysComPath & "\RkBackup.ini"            'バックアップファイルパス
            Get_RstPC_Backupini()
            Exit Sub
        Else
            lb_MeBackupDate.Text = "このＰＣでバックアップした記録はありません"
        End If
    End Sub

    ''' <summary>
    ''' Lists every logical drive root (such as "C:\") for selection, loads this PC's last backup
    ''' record, and then enables the drive drop-down.
    ''' </summary>
    Private Sub btn_OK_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_OK.MouseClick

        Dim drives As String() = System.IO.Directory.GetLogicalDrives()
        cbx_BukDrives.Items.Clear()
        For i As Integer = 0 To drives.Length - 1
            cbx_BukDrives.Items.Add(drives(i))
        Next
        ' Loads lb_MeBackupDate before any media folder is chosen, so BTN_Yes_Click can compare it
        ' with the media's BackupEndTime.
        get_復元先PC_Backupini()

        cbx_BukDrives.Enabled = True
        lb_BackupSelectMsg.Text = "バックアップ媒体のドライブ名を選択してください"

    End Sub

    ''' <summary>
    ''' Rebuilds the folder drop-down for the chosen drive. Candidates come from Backup* folders
    ''' directly under BackUpRootPath and from *Backup* folders at the drive root. Both searches run
    ''' only if BackUpRootPath exists.
    ''' </summary>
    Private Sub CBX_BukDrives_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_BukDrives.SelectedIndexChanged
        clear_Field()

        cbx_BKDrvFolder_Path.Enabled = True
        cbx_BKDrvFolder_Path.Text = ""
        btn_BackupSelect.Enabled = True


        ' Items are cleared before the empty-selection exit, so an empty drive choice leaves no
        ' stale folder entries.
        cbx_BKDrvFolder_Path.Items.Clear()
        If cbx_BukDrives.Text = "" Then Exit Sub                                ' 種別が選択されていない場合は抜ける

        If IO.Directory.Exists(BackUpRootPath) Then
            ' Each matching folder is searched at every depth for RkBackup.ini. For example,
            ' BackupA containing BackupA\RkBackup.ini and BackupA\ini\RkBackup.ini yields one
            ' entry, BackupA itself.
            Dim directories As String() = System.IO.Directory.GetDirectories(BackUpRootPath, "Backup*", System.IO.SearchOption.TopDirectoryOnly)
            For i As Integer = 0 To directories.Count - 1
                ' ディレクトリ名を取得する
                Dim Backupini As String() = System.IO.Directory.GetFiles(directories(i), "RkBackup.ini", System.IO.SearchOption.AllDirectories)
                For j As Integer = 0 To Backupini.Length - 1
                    ' Removing "\ini\" leaves the length unchanged only when the path has no ini
                    ' segment. "E:\BackupA\ini\RkBackup.ini" shrinks by 5 and is skipped, while
                    ' "E:\BackupA\RkBackup.ini" is kept.
                    If Backupini(j).Length = Backupini(j).Replace("\ini\", "").Length Then
                        cbx_BKDrvFolder_Path.Items.Add(Path.GetDirectoryName(Backupini(j)))
                    End If
                Next
            Next

            ' A drive that is not ready makes GetDirectories raise IOException; that is treated as
            ' finding no folders, so only the BackUpRootPath entries remain.
            Try
                directories = System.IO.Directory.GetDirectories(cbx_BukDrives.Text, "*Backup*", System.IO.SearchOption.TopDirectoryOnly)
            Catch ex As IO.IOException
                directories = New String() {}
            End Try
            For i As Integer = 0 To directories.Count - 1
                ' ディレクトリ名を取得する
                Dim Backupini As String() = System.IO.Directory.GetFiles(directories(i), "RkBackup.ini", System.IO.SearchOption.AllDirectories)
                For j As Integer = 0 To Backupini.Length - 1
                    If Backupini(j).Length = Backupini(j).Replace("\ini\", "").Length Then
                        cbx_BKDrvFolder_Path.Items.Add(Path.GetDirectoryName(Backupini(j)))
                    End If
                Next
            Next
            ' With no entries, the user is directed to the folder-selection button; otherwise to
            ' the drop-down.
            If cbx_BKDrvFolder_Path.Items.Count = 0 Then 'WSバックアップフォルダがない場合、
                lb_BackupSelectMsg.Text = " [選択]ボタンからBackupDDを選択してください"
            Else
                lb_BackupSelectMsg.Text = "ドロップダウンからBackupDDを選択してください"
            End If

        End If
    End Sub


    ''' <summary>
    ''' Reads the media's RkBackup.ini as Shift_JIS, collects all lines, then tests each line
    ''' against every known key prefix and fills labels and fields. A repeated key overwrites the
    ''' earlier value. If the file cannot be opened, the form is disposed and the restore ends.
    ''' </summary>
    Public Sub Get_BukDev_Backupini(ByVal Backupini)
        clear_Field()
        Dim fs5 As System.IO.FileStream
        Dim sr_my_readstring5 As System.IO.StreamReader = Nothing
        Try
            ' 読込モードでファイルを開く
            fs5 = New System.IO.FileStream(Backupini, System.IO.FileMode.Open)
            ' FileStreamをStreamReaderオブジェクトに接続
            sr_my_readstring5 = New System.IO.StreamReader(fs5, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex2 As IO.FileNotFoundException
            MessageBox.Show(Backupini + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：退避された媒体（ドライブ）に、RkBackup.ini が存在しません" & vbCrLf & vbCrLf & "復元処理を中断します。", "Get_BukDev_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Dispose closes this form, so no further restore steps can run after this message.
            Dispose()
            Exit Sub
        Catch ex As IO.IOException
            MessageBox.Show(Backupini + "　のOpen処理でエラーが発生しました。" & vbCrLf & ("エラー内容：" & ex.Message) & vbCrLf & "エラーの対処を行ってから再度実行してください", "Get_BukDev_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try

        Dim my_retstr5 As String                        ' バックアップ中ログ内容
        my_retstr5 = sr_my_readstring5.ReadLine()

        Dim BukDev_Backupini As New List(Of String)
        While my_retstr5 IsNot Nothing
            BukDev_Backupini.Add(my_retstr5)
            my_retstr5 = sr_my_readstring5.ReadLine()
        End While

        sr_my_readstring5.Close()
        sr_my_readstring5.Dispose()

        Dim buffer As String
        Dim s As Integer
        For j As Integer = 0 To BukDev_Backupini.Count - 1
            buffer = BukDev_Backupini.Item(j)                               'リストバッファに読み込み
            s = buffer.Length
            If buffer.StartsWith("HostName=") Then
                lb_BkDrvHostName.Text = buffer.Replace("HostName=", "")
            End If

            If buffer.StartsWith("StorageRootPath=") Then
                lb_RstStorage_Path.Text = buffer.Replace("StorageRootPath=", "")
            End If

            If buffer.StartsWith("dbBackupFolder=") Then
                lb_dbBackup_Path.Text = buffer.Replace("dbBackupFolder=", "")
                BukDev_dbFolder = lb_dbBackup_Path.Text
            End If

            If buffer.StartsWith("SystemDataFolde=") Then
                lb_RstDataFolder_Path.Text = buffer.Replace("SystemDataFolde=", "")
            End If
            If buffer.StartsWith("SystemEnvFolder=") Then
                lb_RstEnvFolder_Path.Text = buffer.Replace("SystemEnvFolder=", "")
            End If
            If buffer.StartsWith("SystemLogFolder=") Then
                lb_RstLogFolder_Path.Text = buffer.Replace("SystemLogFolder=", "")
            End If
            If buffer.StartsWith("BackupFolder=") Then
                BukDev_BackupFolder = buffer.Replace("BackupFolder=", "")
            End If

            ' The offset equals the key length including "=". "StorageSize=12.345" has length 18,
            ' so Substring(12, 6) gives "12.345", which converts implicitly to Double and displays
            ' as 12.35. A key with an empty value is skipped, and a non-numeric value makes the
            ' conversion throw.
            If buffer.StartsWith("StorageSize=") Then
                If s - 12 > 0 Then
                    StorageSize = buffer.Substring(12, s - 12)
                    lb_BukStorageSize.Text = Math.Round(StorageSize, 2).ToString
                End If
            End If

            If buffer.StartsWith("DataFolderSize=") Then
                If s - 15 > 0 Then
                    DataFolderSize = buffer.Substring(15, s - 15)
                    lb_BukDataFileSize.Text = Math.Round(DataFolderSize, 2).ToString
                End If
            End If
            If buffer.StartsWith("iniFolderSize=") Then
                If s - 14 > 0 Then
                    iniFolderSize = buffer.Substring(14, s - 14)
                    lb_BukINIFolderSize.Text = Math.Round(iniFolderSize, 2).ToString
                End If
            End If
            If buffer.StartsWith("EnvFolderSize=") Then
                If s - 14 > 0 Then
                    EnvFolderSize = buffer.Substring(14, s - 14)
                    lb_BukEnvFolderSize.Text = Math.Round(EnvFolderSize, 2).ToString
                End If
            End If
            If buffer.StartsWith("LogFolderSize=") Then
                If s - 14 > 0 Then
                    LogFolderSize = buffer.Substring(14, s - 14)
                    lb_BukLogFolderSize.Text = Math.Round(LogFolderSize, 2).ToString
                End If
            End If

            ' Same pattern with the 10-character key "TotalSize="; the value feeds the label and
            ' the CSV log line.
            If buffer.StartsWith("TotalSize=") Then
                If s - 10 > 0 Then
                    TotalSize = buffer.Substring(10, s - 10)
                    lb_TotalSize.Text = Math.Round(TotalSize, 2).ToString
                End If
            End If

            If buffer.StartsWith("DocumentCount=") Then
                If s - 14 > 0 Then
                    DocumentCount = buffer.Substring(14, s - 14)
                    lb_BukDocumentCount.Text = Math.Round(DocumentCount, 2).ToString
                End If
            End If

            ' Parsed with the same 15-character offset as DataFolderSize= but not displayed
            ' anywhere.
            If buffer.StartsWith("TotalFileCount=") Then
                If s - 15 > 0 Then
                    TotalFileCount = buffer.Substring(15, s - 15)
                End If
            End If

            If buffer.StartsWith("BackupEndTime=") Then
                If s - 14 > 0 Then
                    lb_BkDrvBackupDate.Text = buffer.Substring(14, s - 14)
                End If
            End If

            ' Only the exact text "0" counts as a normal backup; any other non-empty value is
            ' shown as abnormal.
            If buffer.StartsWith("Result=") Then
                If s - 7 > 0 Then
                    If buffer.Substring(7, s - 7) = "0" Then
                        lb_BkDrvResult.Text = "退避先のバックアップは正常です"
                    Else
                        lb_BkDrvResult.Text = "退避先のバックアップは異常終了しています"
                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Has syscommon read its settings from SysComPath and copies the three folder paths.
    ''' Continuflag is set to "OK" unconditionally afterwards.
    ''' </summary>
    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)

        System_Data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        Continuflag = "OK"
    End Sub


    ''' <summary>
    ''' Reads the RkBackup.ini in the folder currently named in the folder drop-down. A missing
    ''' folder or file returns silently. A found file can replace the drop-down text with its
    ''' BackupFolder= value and fill the media date label.
    ''' </summary>
    Public Sub zzGet_BKFolder_Path_Backupini()


        Dim Backupini As String = cbx_BKDrvFolder_Path.Text + "\RkBackup.ini"         ' バックアップファイルパス

        Dim fs5 As System.IO.FileStream
        Dim sr_my_readstring5 As System.IO.StreamReader = Nothing
        Try
            fs5 = New System.IO.FileStream(Backupini, System.IO.FileMode.Open)
            sr_my_readstring5 = New System.IO.StreamReader(fs5, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.DirectoryNotFoundException
            Exit Sub
        Catch ex2 As IO.FileNotFoundException
            Exit Sub
        Catch ex3 As IO.IOException
            MessageBox.Show(Backupini & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex3.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Get_RstPC_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try

        Dim my_retstr5 As String                        ' バックアップ中ログ内容
        my_retstr5 = sr_my_readstring5.ReadLine()

        Dim BkDrv_Backupini_List As New List(Of String)
        While my_retstr5 IsNot Nothing
            BkDrv_Backupini_List.Add(my_retstr5)
            my_retstr5 = sr_my_readstring5.ReadLine()
        End While

        sr_my_readstring5.Close()
        sr_my_readstring5.Dispose()

        Dim s As Integer
        For j As Integer = 0 To BkDrv_Backupini_List.Count - 1
            Dim buffer As String
            buffer = BkDrv_Backupini_List.Item(j)
            s = buffer.Length
            If buffer.StartsWith("BackupFolder=") Then
                If s - 13 > 0 Then
                    ' 13 is the length of "BackupFolder=", so the substring is the folder path
                    ' that follows it.
                    cbx_BKDrvFolder_Path.Text = buffer.Substring(13, s - 13)
                End If
            End If

            If buffer.StartsWith("BackupEndTime=") Then
                If s - 11 > 0 Then
                    lb_BkDrvBackupDate.Text = buffer.Substring(14, s - 14)
                End If
            End If

            If buffer.StartsWith("Result=") Then
                If s - 7 > 0 Then
                    If Not buffer.Substring(7, s - 7) = "0" Then
                        lb_MeResult.Text = "前回のバックアップは異常終了"
                    End If
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Compares this PC's last backup time with the media's, both converted implicitly from label
    ''' text to Date, so a label that is not a date makes the conversion throw. Equal times return
    ''' with Continue_Flg unchanged; otherwise the user's OK or Cancel becomes "OK" or "CAN".
    ''' </summary>
    Public Sub zzCheckBkDate()

        Dim CBkdate As Date = lb_MeBackupDate.Text
        Dim RBkdate As Date = lb_BkDrvBackupDate.Text

        If CBkdate = RBkdate Then
            Exit Sub
        End If

        ' When this PC's record is newer than the media's, the media is an older backup and the
        ' stronger warning is shown; any other mismatch means the media came from a different
        ' environment.
        If CBkdate > RBkdate Then

            Dim R_Result As Integer = MessageBox.Show("退避先のバックアップは、最終のバックアップではありません。" _
            & vbCrLf & vbCrLf & "　" & "退避先のバックアップ日時" & "　" & "：" & lb_BkDrvBackupDate.Text _
            & vbCrLf & "　" & "復元先のバックアップ日時" & "　" & "：" & lb_MeBackupDate.Text _
            & vbCrLf & vbCrLf & "指定されたバックアップ媒体の日付が古いものとなっています。" _
            & vbCrLf & "バックアップ媒体が間違っていませんか？" _
            & vbCrLf & vbCrLf & lb_MeBackupDate.Text & " にバックアップしたデータを退避先に指定してください" _
            & vbCrLf & vbCrLf & "　" & vbCrLf & "  ！！" & "　" & "このまま復元すると古いデータが復元されます" & "　" & "！！" & "　" & "？" & "　", "バックアップ日時の不一致", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

            If R_Result = DialogResult.Cancel Then
                Continue_Flg = "CAN"
                Exit Sub
            End If

            If R_Result = DialogResult.OK Then
                Continue_Flg = "OK"
                Exit Sub
            End If
        Else

            Dim R_Result As Integer = MessageBox.Show("前回バックアップしたＰＣとは異なる環境に復元しようとしています。" _
            & vbCrLf & vbCrLf & "　" & "退避先のバックアップ日時" & "　" & "：" & lb_BkDrvBackupDate.Text _
            & vbCrLf & "　" & "復元先のバックアップ日時" & "　" & "：" & lb_MeBackupDate.Text _
            & vbCrLf & vbCrLf & "　" & vbCrLf & "復元処理を続行しますか？" & "　", "バックアップ日時の不一致", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

            If R_Result = DialogResult.Cancel Then
                Continue_Flg = "CAN"
                Exit Sub
            End If

            If R_Result = DialogResult.OK Then
                Continue_Flg = "OK"
            End If

        End If
    End Sub
    ''' <summary>
    ''' Confirms the chosen media. The dates are compared as plain text, so a mismatch only shows a
    ''' warning and does not block. Skipped when this PC has no backup record. Enables the target
    ''' paths and shows the execute button.
    ''' </summary>
    Private Sub BTN_Yes_Click(sender As Object, e As EventArgs) Handles btn_Yes.Click
        ErrMsg1.Text = ""

        If Not lb_MeBackupDate.Text = "このＰＣでバックアップした記録はありません" Then
            If Not lb_MeBackupDate.Text = lb_BkDrvBackupDate.Text Then              '復元先のバックアップ日付と指定されたバックアップ日付が異なる場合、
                ErrMsg1.Text = "最終のバックアップ日時と、指定された退避先のバックアップ日付が異なります"
            End If
        End If


        txb_RstStorage_Path.ReadOnly = True
        txb_RstDataFolder_Path.Enabled = True
        txb_dbBackup_Path.Enabled = True
        txb_RstEnvFolder_Path.Enabled = True
        txb_RstLogFolder_Path.Enabled = True

        InfoMsg1.Text = "実行ボタンで復元処理が開始されます"
        InfoMsg1.Update()

        btn_exec_m.Visible = False
        btn_exec.Visible = True
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' Returns to the state before confirmation: the target paths are disabled and only the
    ''' inactive execute image is shown.
    ''' </summary>
    Private Sub BTN_No_Click(sender As Object, e As EventArgs) Handles btn_No.Click


        txb_RstStorage_Path.ReadOnly = False
        txb_RstDataFolder_Path.Enabled = False
        txb_dbBackup_Path.Enabled = False
        txb_RstEnvFolder_Path.Enabled = False
        txb_RstLogFolder_Path.Enabled = False

        InfoMsg1.Text = ""
        InfoMsg1.Update()

        btn_exec_m.Visible = False
        btn_exec.Visible = False
        btn_exec_e.Visible = True

    End Sub

    ''' <summary>
    ''' FileMode.Create replaces any earlier RkRestore.ini and writes the [RkRestore_Input] section.
    ''' It must run before Result_Restoreini, which appends the output section to this same file.
    ''' </summary>
    Public Sub Create_Restoreini()                                          ' ****** RkRestore.ini 新規作成 **************************

        Dim RestoreinifileName As String = SysComPath & "\RkRestore.ini"

        Dim RestorefileStr As System.IO.FileStream
        Dim Restoresw As System.IO.StreamWriter = Nothing

        Dim Restore_m_writedata As String           ' ライトバッファ

        Try
            RestorefileStr = New System.IO.FileStream(RestoreinifileName, System.IO.FileMode.Create)
            ' ＦileStreamをStreamWriterオブジェクトに接続
            Restoresw = New System.IO.StreamWriter(RestorefileStr, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(RestoreinifileName & "　のOpen処理でエラーが発生しました。***" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Create_Restoreini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try

        Restore_m_writedata = ""
        Restore_m_writedata = "[RkRestore_Input]"
        Restoresw.WriteLine(Restore_m_writedata)

        ' Date.Now is stored as a String, so the time format follows the current culture settings.
        Restore_StartTime = Date.Now
        Restore_m_writedata = "RestoreStartTime=" & Restore_StartTime
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_m_writedata = "StorageRootPath=" & txb_RstStorage_Path.Text
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_m_writedata = "SystemDataFolde=" & txb_RstDataFolder_Path.Text
        Restoresw.WriteLine(Restore_m_writedata)

        ' The SysteminiFolder key receives the database target text shown in txb_dbBackup_Path.
        Restore_m_writedata = "SysteminiFolder=" & txb_dbBackup_Path.Text
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_m_writedata = "SystemEnvFolder=" & txb_RstEnvFolder_Path.Text
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_m_writedata = "SystemLogFolder=" & txb_RstLogFolder_Path.Text
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_m_writedata = "BackupFolder=" & BukDev_BackupFolder
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_m_writedata = "StorageSize=" & StorageSize.ToString
        Restoresw.WriteLine(Restore_m_writedata)

        Restoresw.Close()
        Restoresw.Dispose()
    End Sub
    ''' <summary>
    ''' Copies BackupFolder\DocumentRoot into StorageRootPath. GetFiles and GetDirectories throw if
    ''' the source is missing; Check_ExFoldes checks for it earlier.
    ''' </summary>
    Public Sub Restore_Storage()
        Dim SourceDir As String = BukDev_BackupFolder + "\DocumentRoot"
        Dim DestinationDir As String = StorageRootPath
        Dim FilesCount As Integer = System.IO.Directory.GetFiles(SourceDir, "*", System.IO.SearchOption.AllDirectories).Length
        Dim DirCount As Integer = System.IO.Directory.GetDirectories(SourceDir, "*", System.IO.SearchOption.AllDirectories).Length
        ' Maximum counts both files and directories below the source, and CopyDirectory advances
        ' the bar by one step per copied file.
        ProgressBar1.Maximum = FilesCount + DirCount       'プログレスバーの最大値を設定
        ProgressBar1.Minimum = 0          ' プログレスバーの最小値を設定
        ProgressBar1.Step = 1             ' プログレスバーを何ずつ進めるか設定
        ProgressBar1.Value = 0            ' プログレスバーの開始位置を設定

        InfoMsg1.Text = "DocumentRoot配下の文書データを復元中です"
        ' DoEvents lets the label repaint before the long synchronous copy begins.
        System.Windows.Forms.Application.DoEvents()


        CopyDirectory(SourceDir, DestinationDir)

        InfoMsg1.Text = "文書データの復元が終了しました"

    End Sub

    ''' <summary>
    ''' Copies BackupFolder\Data into the local Data folder; the bar maximum is the number of files
    ''' at every depth.
    ''' </summary>
    Public Sub Restore_DataFolder()
        Dim SourceDir As String = BukDev_BackupFolder + "\Data"
        Dim DestinationDir As String = System_Data_Folder
        Dim FilesCount As Integer = System.IO.Directory.GetFiles(SourceDir, "*", System.IO.SearchOption.AllDirectories).Length

        ProgressBar1.Maximum = FilesCount      'プログレスバーの最大値を設定
        ProgressBar1.Minimum = 0          ' プログレスバーの最小値を設定
        ProgressBar1.Step = 1             ' プログレスバーを何ずつ進めるか設定
        ProgressBar1.Value = 0            ' プログレスバーの開始位置を設定

        InfoMsg1.Text = "Dataフォルダを復元中です"
        System.Windows.Forms.Application.DoEvents()

        CopyDirectory(SourceDir, DestinationDir)
    End Sub
    ''' <summary>
    ''' Copies BackupFolder\ini into SysComPath, the folder that also holds this form's RkBackup.ini
    ''' and RkRestore.ini, overwriting files with the same names.
    ''' </summary>
    Public Sub zzRestore_iniFolder()

        Dim SourceDir As String = BukDev_BackupFolder + "\ini"
        Dim DestinationDir As String = SysComPath
        Dim FilesCount As Integer = System.IO.Directory.GetFiles(SourceDir, "*", System.IO.SearchOption.AllDirectories).Length

        ProgressBar1.Maximum = FilesCount      'プログレスバーの最大値を設定
        ProgressBar1.Minimum = 0          ' プログレスバーの最小値を設定
        ProgressBar1.Step = 1             ' プログレスバーを何ずつ進めるか設定
        ProgressBar1.Value = 0            ' プログレスバーの開始位置を設定

        CopyDirectory(SourceDir, DestinationDir)

    End Sub
    ''' <summary>
    ''' Copies BackupFolder\Env into the local Env folder with a per-file progress maximum.
    ''' </summary>
    Public Sub Restore_EnvFolder()

        Dim SourceDir As String = BukDev_BackupFolder + "\Env"
        Dim DestinationDir As String = System_Env_Folder
        Dim FilesCount As Integer = System.IO.Directory.GetFiles(SourceDir, "*", System.IO.SearchOption.AllDirectories).Length

        ProgressBar1.Maximum = FilesCount      'プログレスバーの最大値を設定
        ProgressBar1.Minimum = 0          ' プログレスバーの最小値を設定
        ProgressBar1.Step = 1             ' プログレスバーを何ずつ進めるか設定
        ProgressBar1.Value = 0            ' プログレスバーの開始位置を設定

        InfoMsg1.Text = "Envフォルダを復元中です"
        CopyDirectory(SourceDir, DestinationDir)

    End Sub
    ''' <summary>
    ''' Copies BackupFolder\Log into the local Log folder, where RkRestorelog.csv is appended
    ''' afterwards.
    ''' </summary>
    Public Sub Restore_LogFolder()

        Dim SourceDir As String = BukDev_BackupFolder + "\Log"
        Dim DestinationDir As String = System_Log_Folder
        Dim FilesCount As Integer = System.IO.Directory.GetFiles(SourceDir, "*", System.IO.SearchOption.AllDirectories).Length

        ProgressBar1.Maximum = FilesCount      'プログレスバーの最大値を設定
        ProgressBar1.Minimum = 0          ' プログレスバーの最小値を設定
        ProgressBar1.Step = 1             ' プログレスバーを何ずつ進めるか設定
        ProgressBar1.Value = 0            ' プログレスバーの開始位置を設定

        InfoMsg1.Text = "Logフォルダを復元中です"
        CopyDirectory(SourceDir, DestinationDir)

    End Sub
    ''' <summary>
    ''' Appends the [RkRestore_Output] section with the end time and Result=0 after the input
    ''' section written by Create_Restoreini. ExecGo reaches this only when no copy error occurred.
    ''' </summary>
    Public Sub Result_Restoreini()           ' ****** RkRestore.ini に復元日時、復元ファイル数, etcの結果を記録 **************

        Dim RestoreinifileName As String = SysComPath & "\RkRestore.ini"

        '既に存在している場合、ファイルを開く
        Dim RestorefileStr As System.IO.FileStream
        Dim Restoresw As System.IO.StreamWriter = Nothing
        Dim Restore_m_writedata As String           ' ライトバッファ

        Try
            RestorefileStr = New System.IO.FileStream(RestoreinifileName, System.IO.FileMode.Append)
            Restoresw = New System.IO.StreamWriter(RestorefileStr, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(RestoreinifileName & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Result_Restoreini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try

        Restore_m_writedata = ""
        Restore_m_writedata = "[RkRestore_Output]"
        Restoresw.WriteLine(Restore_m_writedata)

        Restore_EndTime = Date.Now
        Restore_m_writedata = "RestoreEndTime=" & Restore_EndTime
        Restoresw.WriteLine(Restore_m_writedata)

        BkResult = 0                    '０＝正常終了 
        Restore_m_writedata = "Result=" & BkResult.ToString
        Restoresw.WriteLine(Restore_m_writedata)


        Restoresw.Close()
        Restoresw.Dispose()
    End Sub
    ''' <summary>
    ''' Appends one line to RkRestorelog.csv: end time, result, host name, backup folder, storage
    ''' and data targets, and three sizes. Fields are joined with plain commas and no quoting, and
    ''' the line ends with a trailing comma.
    ''' </summary>
    Public Sub Put_Log()                ' ****** RkRestorelog.csv にログを出力 **************

        Dim logfileName As String = System_Log_Folder & "\RkRestorelog.csv"


        '既に存在している場合、ファイルを開く
        Dim logfileStr As System.IO.FileStream
        Dim logsw As System.IO.StreamWriter = Nothing
        Dim log_m_writedata As String           ' ライトバッファ

        Try
            logfileStr = New System.IO.FileStream(logfileName, System.IO.FileMode.Append)
            logsw = New System.IO.StreamWriter(logfileStr, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(logfileName & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Put_Log", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try

        log_m_writedata = ""

        log_m_writedata = Restore_EndTime & "," & BkResult.ToString & "," & System.Net.Dns.GetHostName & "," & BukDev_BackupFolder & "," & txb_RstStorage_Path.Text & "," & txb_RstDataFolder_Path.Text & "," & StorageSize.ToString & "," & DataFolderSize.ToString & "," & TotalSize.ToString & ","

        logsw.WriteLine(log_m_writedata)
        logsw.Close()
        logsw.Dispose()

    End Sub
    ''' <summary>
    ''' Reads the control settings from SysComPath; any exception while copying the values sets
    ''' Continuflag to "NG" so Load stops before building the connection string.
    ''' </summary>
    Public Sub Get_SystemCtl_ini()                  ' ******** SystemCtl.iniの読み込み *********************

        ctlini.SystemCtl(SysComPath)
        Try
            CtlMode = ctlini.CtlMode
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
            BackUpRootPath = ctlini.BackUpRootPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Reads this PC's own RkBackup.ini into the lb_Me* labels. It also prefills the folder
    ''' drop-down text with this PC's last BackupFolder=. A missing file returns silently, while any
    ''' other open error disposes the form.
    ''' </summary>
    Public Sub Get_RstPC_Backupini()            ' 復元先PCのバックアップ情報Backupini読み込み

        Dim Backupini As String = SysComPath & "\RkBackup.ini"            'バックアップファイルパス

        Dim fs5 As System.IO.FileStream
        Dim sr_my_readstring5 As System.IO.StreamReader = Nothing
        Try
            fs5 = New System.IO.FileStream(Backupini, System.IO.FileMode.Open)
            sr_my_readstring5 = New System.IO.StreamReader(fs5, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.DirectoryNotFoundException
            Exit Sub
        Catch ex2 As IO.FileNotFoundException
            Exit Sub
        Catch ex3 As IO.IOException
            MessageBox.Show(Backupini & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex3.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Get_RstPC_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dispose()
            Exit Sub
        End Try

        Dim my_retstr5 As String                        ' バックアップ中ログ内容
        my_retstr5 = sr_my_readstring5.ReadLine()

        Dim RstPC_Backupini_List As New List(Of String)
        While my_retstr5 IsNot Nothing
            RstPC_Backupini_List.Add(my_retstr5)
            my_retstr5 = sr_my_readstring5.ReadLine()
        End While

        sr_my_readstring5.Close()
        sr_my_readstring5.Dispose()

        Dim buffer As String
        Dim s As Integer
        For j As Integer = 0 To RstPC_Backupini_List.Count - 1
            buffer = RstPC_Backupini_List.Item(j)
            s = buffer.Length
            If buffer.StartsWith("HostName=") Then
                lb_MeHostname.Text = buffer.Replace("HostName=", "")
            End If

            If buffer.StartsWith("BackupFolder=") Then
                If s - 13 > 0 Then
                    cbx_BKDrvFolder_Path.Text = buffer.Substring(13, s - 13)
                End If
            End If

            If buffer.StartsWith("BackupEndTime=") Then
                If s - 11 > 0 Then
                    ' 14 is the length of "BackupEndTime=", so the label gets the time text
                    ' exactly as written in the ini.
                    lb_MeBackupDate.Text = buffer.Substring(14, s - 14)
                End If
            End If
            If buffer.StartsWith("Result=") Then
                If s - 7 > 0 Then
                    If buffer.Substring(7, s - 7) = "0" Then
                        lb_MeResult.Text = "前回のバックアップは正常です"
                    Else
                        lb_MeResult.Text = "前回のバックアップは異常終了"
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left click only. The steps run in order: path checks, count confirmation, execution. Any
    ''' text in ErrMsg1 or a "NG" from the dialog stops before ExecGo.
    ''' </summary>
    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Check_ExFoldes()
                If ErrMsg1.Text = "" Then
                    Check_Exec()
                    If Continuflag = "NG" Then Exit Sub
                    ExecGo()        ' データ登録開始
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Checks every source and destination path needed by the restore. Each failing check
    ''' overwrites ErrMsg1, so only the last failure is shown. For example, with both the Data
    ''' folder and DocumentRoot missing, only the DocumentRoot message appears; the caller only
    ''' tests for non-empty text.
    ''' </summary>
    Public Sub Check_ExFoldes()

        ErrMsg1.Text = ""
        If Not System.IO.Directory.Exists(System_Data_Folder) Then
            ErrMsg1.Text = "System_Data_Folderがセットできませんでした"
        End If
        If Not System.IO.Directory.Exists(System_Env_Folder) Then
            ErrMsg1.Text = "System_Env_Folderがセットできませんでした"
        End If
        If Not System.IO.Directory.Exists(System_Log_Folder) Then
            ErrMsg1.Text = "System_Log_Folderがセットできませんでした"
        End If
        If Not System.IO.Directory.Exists(StorageRootPath) Then
            ErrMsg1.Text = "StorageRootPathがセットできませんでした"
        End If
        If Not System.IO.Directory.Exists(BukDev_BackupFolder) Then
            ErrMsg1.Text = "BukDev_BackupFolderがセットできませんでした"
        End If
        If Not System.IO.Directory.Exists(BukDev_dbFolder) Then
            ErrMsg1.Text = "BukDev_dbFolderがセットできませんでした"
        End If

        If Not System.IO.File.Exists(BukDev_dbFolder + "\DocRegDB_Backup.tsv") Then
            ErrMsg1.Text = "バックアップ媒体にデータベース復元用データが存在しません"
        End If

        If Not System.IO.Directory.Exists(BukDev_BackupFolder + "\DocumentRoot") Then
            ErrMsg1.Text = "復元用文書のDocumentRootが存在しません"
        End If


    End Sub

    ''' <summary>
    ''' Gathers four counts for the confirmation dialog: current tbl_DocRegdb rows, TSV lines on the
    ''' media, files under StorageRootPath, and files under the backup DocumentRoot. No is the
    ''' default button.
    ''' </summary>
    Public Sub Check_Exec()         '  復元件数を表示してYes,Noダイアログで処理選択

        Continuflag = ""
        TargetTableName = "tbl_DocRegdb"
        ' The Integer field is passed to a ByRef Object parameter, so the scalar result is copied
        ' back with conversion. If the query fails, the field keeps its previous value.
        Get_TableCount(TargetTableName, DocRegDBCount)        ' DocRegDBテーブルの件数取得

        ' インポート用リストの作成
        DocRegImplist = New List(Of String)
        Dim importDocRegDBName As String = BukDev_dbFolder + "\DocRegDB_Backup.tsv"
        Master.StackDBlist(importDocRegDBName, DocRegImplist)               ' DocRefDB

        Dim i As Integer
        Dim j As Integer
        i = System.IO.Directory.GetFiles(StorageRootPath, "*", System.IO.SearchOption.AllDirectories).Length
        j = System.IO.Directory.GetFiles(BukDev_BackupFolder + "\DocumentRoot", "*", System.IO.SearchOption.AllDirectories).Length

        Dim result As DialogResult = MessageBox.Show("///// バックアップ媒体から復元処理を開始します /////" _
        & vbCrLf & vbCrLf & "復元先の登録済データベース： " & Chr(160) & DocRegDBCount & "件" _
        & Chr(160) & vbCrLf & "バックアップ媒体のデータベース件数： " & DocRegImplist.Count.ToString & "件" _
        & Chr(160) & vbCrLf & "復元先の登録済文書数： " & i.ToString & "件" _
        & Chr(160) & vbCrLf & "バックアップ媒体の文書件数： " & j.ToString & "件" _
        & Chr(160) & vbCrLf & vbCrLf & "復元処理を開始するには「はい」をクリックします" _
        & vbCrLf & Chr(160) & "復元処理を開始してもよろしいですか？", "復元処理実行の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        ' Yes leaves Continuflag as "", which the caller treats as permission to continue.
        If result = DialogResult.Yes Then
            'Yesを選択の場合の処理
        ElseIf result = DialogResult.No Then
            'Noを選択の場合の処理
            InfoMsg1.Text = "復元処理は行われませんでした"
            Continuflag = "NG"
        End If
    End Sub

    ''' <summary>
    ''' Order: the database (clear, then import), RkRestore.ini input section, the selected folder
    ''' copies, then the result section and logs. Because AllDel_DocRegDB runs before
    ''' Import_DocRegDB checks its data, an import that stops on an empty TSV leaves tbl_DocRegdb
    ''' empty.
    ''' </summary>
    Public Sub ExecGo()
        btn_exec_m.Visible = False
        btn_exec.Visible = False
        btn_exec_e.Visible = True
        ErrMsg1.Text = ""
        If cbx_BukDrives.Text = "" Then
            ErrMsg1.Text = "退避先ドライブ名が指定されていません"
            Exit Sub
        End If


        InfoMsg1.Text = "復元処理を実行中です。終了するまでしばらくお待ちください"
        InfoMsg1.Update()

        If chk_db.Checked = True Then
            AllDel_DocRegDB()        ' 登録DBをすべてクリア

            Import_DocRegDB()        ' 登録DBインポート
            ' Import_DocRegDB sets ErrMsg1 only for a missing or empty TSV. Row insert failures
            ' are counted but do not stop the restore.
            If ErrMsg1.Text <> "" Then
                InfoMsg1.Text = "復元処理を中断しました"
                InfoMsg1.Update()
                Exit Sub
            End If
        End If

        Create_Restoreini()          ' RkRestore.ini を新規作成(開始日時等)
        CopyErrFlg = False
        ' The checked folders are copied one after another, and each resets ProgressBar1 before
        ' its own copy.
        If chk_DocumentRoot.Checked = True Then
            Restore_Storage()            ' Backup DocumentRootフォルダを復元元の格納フォルダにコピー
        End If
        If chk_Data.Checked = True Then
            Restore_DataFolder()            ' Backup Dataフォルダを復元元の格納フォルダにコピー
        End If

        If chk_Env.Checked = True Then
            Restore_EnvFolder()             ' Backup Envフォルダを復元先のEnvフォルダにコピー
        End If

        If chk_Log.Checked = True Then
            Restore_LogFolder()             ' Backup Logフォルダを復元先のLogフォルダにコピー
        End If
        ' A copy failure in any selected folder stops the restore before Result_Restoreini, so
        ' RkRestore.ini then holds only the input section and no CSV or operation log line is
        ' written.
        If CopyErrFlg = True Then
            ErrMsg1.Text = "ファイルのコピーでエラーが発生しました"
            InfoMsg1.Text = "復元処理を中断しました"
            InfoMsg1.Update()
            Exit Sub
        End If

        Result_Restoreini()          ' RkRestore.ini に結果を書き込む(終了日時等)
        Put_Log()                    ' 復元ログ(RkRestorelog.csv)書き込み
        Put_OpeLog()
        ' Forces the bar to full regardless of the step counts used during the copies.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 100

        InfoMsg1.Text = "復元処理が正常終了しました"
        InfoMsg1.Update()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Hover swap: moving over btn_exec shows btn_exec_m in its place, and only btn_exec_m's click
    ''' starts the restore.
    ''' </summary>
    Private Sub btn_exec_m_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_exec.MouseMove       '実行ボタンマウスムーブ

        btn_exec_m.Visible = True
        btn_exec.Visible = False
        btn_exec_e.Visible = False

    End Sub
    ''' <summary>
    ''' Leaving btn_exec_m restores btn_exec, so the active image appears only while the pointer is
    ''' over the button.
    ''' </summary>
    Private Sub btn_exec_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_exec_m.MouseLeave       '実行ボタンマウスリーブ

        btn_exec_m.Visible = False
        btn_exec.Visible = True
        btn_exec_e.Visible = False

    End Sub
    ''' <summary>
    ''' A left click on the highlighted return button disposes the form; the Return buttons use the
    ''' same hover swap as the execute buttons.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Dispose()
        End Select

    End Sub
    Private Sub btn_Rtn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    ''' <summary>
    ''' Recursive copy. A missing destination is created and given the source directory's
    ''' attributes; files are copied and overwritten, then each subdirectory is copied recursively.
    ''' Files that exist only in the destination are left in place. Each call level catches its own
    ''' exceptions, so a failure in one subfolder stops that subfolder but the parent continues with
    ''' its remaining subfolders.
    ''' </summary>
    Public Sub CopyDirectory(ByVal sourceDirName As String, ByVal destDirName As String)
        Try
            '移動先のディレクトリが存在しない時はディレクトリとファイルの属性をコピー
            If Not System.IO.Directory.Exists(destDirName) Then

                System.IO.Directory.CreateDirectory(destDirName)
                System.IO.File.SetAttributes(destDirName, System.IO.File.GetAttributes(sourceDirName))
            End If

            '移動先のディレクトリ名の末尾に"\"が無い時は追加する
            If destDirName(destDirName.Length - 1) <> IO.Path.DirectorySeparatorChar Then
                destDirName = destDirName & IO.Path.DirectorySeparatorChar
            End If

            'ファイルのコピー
            Dim fileName As String
            For Each fileName In System.IO.Directory.GetFiles(sourceDirName)
                System.IO.File.Copy(fileName, destDirName & System.IO.Path.GetFileName(fileName), True)
                ' One step per copied file; Update and DoEvents repaint the bar and keep the form
                ' responsive during the synchronous copy.
                ProgressBar1.PerformStep()                   ' データロードと連動して進捗バーを進める
                ProgressBar1.Update()                    ' 上記で更新された進捗バー状況をディスプレーに反映
                System.Windows.Forms.Application.DoEvents()


            Next

            'サブディレクトリ分再帰
            Dim SubdirName As String
            For Each SubdirName In System.IO.Directory.GetDirectories(sourceDirName)
                CopyDirectory(SubdirName, destDirName & System.IO.Path.GetFileName(SubdirName))
            Next
        Catch ex As System.Exception
            ' Any failure marks the whole restore as failed for ExecGo and shows the full
            ' exception text.
            CopyErrFlg = True
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the operation-history entry with a fixed action text, the account captured at Load,
    ''' and empty document kind, user name and parameters.
    ''' </summary>
    Public Sub Put_OpeLog()                     '　操作履歴の出力

        log_OpeAction = "システムの復元"
        Dim DocKind As String = ""
        Dim username As String = ""
        log_OpeParam1 = ""
        log_OpeParam2 = ""
        PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, DocKind, username, log_OpeParam1, log_OpeParam2)

    End Sub

    Private Sub BTN_OK_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_OK.MouseMove
        ' Hover colour; the matching MouseLeave handler restores the lighter colour, and the same
        ' pair is used for the BackupSelect, Yes and No buttons.
        btn_OK.BackColor = Color.FromArgb(63, 121, 176)
    End Sub
    ''' <summary>
    ''' Lets the user browse for a backup folder, starting at the selected drive root. The fields
    ''' are cleared even if the dialog is cancelled. The chosen folder must contain RkBackup.ini
    ''' directly, not in a subfolder, before it is loaded.
    ''' </summary>
    Private Sub btn_BackupSelect_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_BackupSelect.MouseClick
        ErrMsg1.Text = ""
        clear_Field()
        FolderBrowserDialog1.SelectedPath = cbx_BukDrives.Text                     ' ドロップダウンのバックアップドライブのルートをセット
        If FolderBrowserDialog1.ShowDialog() = DialogResult.Cancel Then                     ' フォルダ選択ダイアログの表示　キャンセルが選択されたらリターン
            Exit Sub                ' Return
        Else
            cbx_BKDrvFolder_Path.Text = FolderBrowserDialog1.SelectedPath
        End If
        If Not System.IO.File.Exists(cbx_BKDrvFolder_Path.Text + "\RkBackup.ini") Then
            ErrMsg1.Text = "指定されたフォルダはバックアップフォルダではありません"
            Exit Sub
        End If
        Selected_BackupFolder()
    End Sub

    ''' <summary>
    ''' Choosing a folder from the drop-down loads it the same way as the browse button.
    ''' </summary>
    Private Sub cbx_BKFolder_Path_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_BKDrvFolder_Path.SelectedIndexChanged
        Selected_BackupFolder()
    End Sub

    ''' <summary>
    ''' Loads the chosen media's RkBackup.ini, then fills the restore targets from this PC's
    ''' settings rather than from the media, and shows the Yes/No confirmation.
    ''' </summary>
    Sub Selected_BackupFolder()
        ErrMsg1.Text = ""
        lb_BkDrvBackupDate.Text = ""
        clear_Field()
        Dim BkFldBackupini As String = cbx_BKDrvFolder_Path.Text + "\RkBackup.ini"            'バックアップファイルパス

        If Not System.IO.File.Exists(BkFldBackupini) Then
            lb_BackupSelectMsg.Text = " [選択]ボタンからBackupDDを選択してください"
            Exit Sub
        End If
        Get_BukDev_Backupini(BkFldBackupini)

        txb_RstStorage_Path.Text = StorageRootPath
        ' Display text only, built from the local host name. It is written to RkRestore.ini, while
        ' the SQL methods connect through ConectionStringText.
        txb_dbBackup_Path.Text = System.Net.Dns.GetHostName & "\SQLEXPRESS\docsearchsqldb"
        txb_RstDataFolder_Path.Text = System_Data_Folder
        txb_RstEnvFolder_Path.Text = System_Env_Folder
        txb_RstLogFolder_Path.Text = System_Log_Folder
        lb_RstYesNo.Visible = True
        btn_No.Show()
        btn_Yes.Show()

        btn_Yes.Enabled = True
        btn_No.Enabled = True

    End Sub

    ''' <summary>
    ''' Back colour marks whether the folder will be restored (White) or skipped (WhiteSmoke);
    ''' ExecGo reads the Checked state, not the colour. The handlers below follow the same rule for
    ''' their own checkbox.
    ''' </summary>
    Private Sub chk_DocumentRoot_CheckedChanged(sender As Object, e As EventArgs) Handles chk_DocumentRoot.CheckedChanged
        If chk_DocumentRoot.Checked = True Then
            txb_RstStorage_Path.BackColor = Color.White
        Else
            txb_RstStorage_Path.BackColor = Color.WhiteSmoke
        End If

    End Sub
    Private Sub chk_db_CheckedChanged(sender As Object, e As EventArgs) Handles chk_db.CheckedChanged
        If chk_db.Checked = True Then
            txb_dbBackup_Path.BackColor = Color.White
        Else
            txb_dbBackup_Path.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub chk_Data_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Data.CheckedChanged
        If chk_Data.Checked = True Then
            txb_RstDataFolder_Path.BackColor = Color.White
        Else
            txb_RstDataFolder_Path.BackColor = Color.WhiteSmoke
        End If
    End Sub


    Private Sub chk_Env_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Env.CheckedChanged
        If chk_Env.Checked = True Then
            txb_RstEnvFolder_Path.BackColor = Color.White
        Else
            txb_RstEnvFolder_Path.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub chk_Log_CheckedChanged(sender As Object, e As EventArgs) Handles chk_Log.CheckedChanged
        If chk_Log.Checked = True Then
            txb_RstLogFolder_Path.BackColor = Color.White
        Else
            txb_RstLogFolder_Path.BackColor = Color.WhiteSmoke
        End If
    End Sub

    Private Sub BTN_OK_MouseLeave(sender As Object, e As EventArgs) Handles btn_OK.MouseLeave
        btn_OK.BackColor = Color.FromArgb(153, 176, 211)
    End Sub

    Private Sub BTN_BackupSelect_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_BackupSelect.MouseMove
        btn_BackupSelect.BackColor = Color.FromArgb(63, 121, 176)
    End Sub

    Private Sub BTN_BackupSelect_MouseLeave(sender As Object, e As EventArgs) Handles btn_BackupSelect.MouseLeave
        btn_BackupSelect.BackColor = Color.FromArgb(153, 176, 211)
    End Sub

    Private Sub BTN_Yes_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Yes.MouseMove
        btn_Yes.BackColor = Color.FromArgb(63, 121, 176)
    End Sub

    Private Sub BTN_Yes_MouseLeave(sender As Object, e As EventArgs) Handles btn_Yes.MouseLeave
        btn_Yes.BackColor = Color.FromArgb(153, 176, 211)
    End Sub
    Private Sub BTN_No_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_No.MouseMove
        btn_No.BackColor = Color.FromArgb(63, 121, 176)
    End Sub

    Private Sub BTN_No_MouseLeave(sender As Object, e As EventArgs) Handles btn_No.MouseLeave
        btn_No.BackColor = Color.FromArgb(153, 176, 211)
    End Sub
    ''' <summary>
    ''' Counts rows in the given table on its own connection. The table name is concatenated into
    ''' the SQL text, and the only shown caller passes a fixed name. On any exception a message is
    ''' shown and TableCount keeps its previous value.
    ''' </summary>
    Public Sub Get_TableCount(ByVal targetTable As Object, ByRef TableCount As Object)

        Try
            Using Conect2 As New SqlClient.SqlConnection
                Conect2.ConnectionString = ConectionStringText
                Dim sql2 As SqlClient.SqlCommand = Conect2.CreateCommand()
                Conect2.Open()
                ' テーブル件数取得のSQL文をコマンドオブジェクトにセット
                sql2.CommandText = "SELECT COUNT(*) FROM " & targetTable
                sql2.ExecuteNonQuery()
                TableCount = sql2.ExecuteScalar()                  ' テーブル件数に結果をセット
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every row of tbl_DocRegdb. There is no exception handling here, so a connection or
    ''' SQL failure propagates to ExecGo and its click handler.
    ''' </summary>
    Public Sub AllDel_DocRegDB()             'DocRegDBすべてDelete

        Using Conect2 As New SqlClient.SqlConnection
            Conect2.ConnectionString = ConectionStringText
            Dim sql2 As SqlClient.SqlCommand = Conect2.CreateCommand()
            Conect2.Open()
            ' テーブルデータ消去のSQL文をコマンドオブジェクトにセット
            sql2.CommandText = "DELETE FROM tbl_DocRegdb"
            sql2.ExecuteNonQuery()               ' テーブル内容を消去
        End Using

    End Sub

    ''' <summary>
    ''' Rebuilds the import list from the media's TSV and inserts each line. A missing file or zero
    ''' lines sets ErrMsg1, which makes ExecGo stop.
    ''' </summary>
    Public Sub Import_DocRegDB()             '  DocRegDB インポート

        ErrMsg1.Text = ""
        DocRegImplist = New List(Of String)
        Dim importDocRegDBName As String = BukDev_dbFolder + "\DocRegDB_Backup.tsv"
        If Not File.Exists(importDocRegDBName) Then
            ErrMsg1.Text = "データベースのバックアップが媒体にありません"
            Exit Sub
        End If

        Master.StackDBlist(importDocRegDBName, DocRegImplist)
        If DocRegImplist.Count = 0 Then
            ErrMsg1.Text = "インポート用データ件数が0件のため実行できません"
            Exit Sub
        End If

        ' Reuses the ini-size label to show the number of records to import.
        lb_BukINIFolderSize.Text = DocRegImplist.Count.ToString() + "件"      'カウントアップして個数を表示

        Dim Buff As String
        Dim ErrCt As Integer

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = DocRegImplist.Count
        ProgressBar1.Value = 0
        InfoMsg1.Text = "データベースを復元しています"
        System.Windows.Forms.Application.DoEvents()

        For ix As Integer = 0 To DocRegImplist.Count - 1
            Buff = DocRegImplist.Item(ix)
            ' ErrCt starts at 0 as a local Integer and is incremented ByRef by each failing
            ' insert.
            Insert_DocRegDB(Buff, ErrCt)
            ' The bar value is the zero-based index, so it ends one below Maximum; ExecGo later
            ' sets the bar to full.
            ProgressBar1.Value = ix
            System.Windows.Forms.Application.DoEvents()
        Next
        InfoMsg1.Text = "検索用データベースのインポート完了　TotalRecord=" + DocRegImplist.Count.ToString() + "  エラー件数=" + ErrCt.ToString()

    End Sub

    ''' <summary>
    ''' Splits one TSV line on tabs and inserts its first 14 fields into the 14 listed columns in
    ''' order, using its own connection per row. A line with 15 fields uses the first 14. A line
    ''' with 13 is skipped without counting as an error.
    ''' </summary>
    Public Sub Insert_DocRegDB(Buffer As String, ByRef ErrCount As Integer)

        Dim words() As String
        words = Buffer.Split(vbTab)

        If words.Length >= 14 Then

            Try
                Using Conect As New SqlClient.SqlConnection
                    Conect.ConnectionString = ConectionStringText
                    Dim sql As SqlClient.SqlCommand = Conect.CreateCommand()
                    Conect.Open()
                    Dim SQLtext1 As String
                    SQLtext1 = "INSERT INTO tbl_DocRegdb(tbl_TimeStamp,tbl_DocKind,tbl_登録者,tbl_アクセス権,tbl_保存期限,tbl_KeyItem1,tbl_KeyItem2,tbl_KeyItem3,tbl_KeyItem4,tbl_KeyItem5,tbl_KeyItem6,tbl_KeyItem7,tbl_KeyItem8,tbl_regfilepath)  VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13)"
                    sql.CommandText = SQLtext1
                    For ip As Integer = 0 To 13
                        ' Parameters @p0 to @p13 are passed as strings, and the server converts
                        ' them to each column's type; a conversion failure lands in the Catch
                        ' below.
                        sql.Parameters.AddWithValue("@p" & ip.ToString(), words(ip))
                    Next
                    sql.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                ' Each failing row shows its own message box; the import loop then continues with
                ' the next line.
                ErrCount += 1
                MessageBox.Show("tbl_UserAccount" + " への追加でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "AddException", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Async Sub: each Await resumes on the UI thread, so the label can be toggled directly. Five
    ''' toggles 300 ms apart take the label from visible through hidden, visible, hidden, visible to
    ''' hidden (about 1.5 s), and the last line leaves it visible.
    ''' </summary>
    Private Async Sub Flash()
        For i As Integer = 0 To 4
            Await Task.Delay(300)
            lb_InitialMsg.Visible = Not lb_InitialMsg.Visible
        Next
        lb_InitialMsg.Visible = True
    End Sub
End Class
