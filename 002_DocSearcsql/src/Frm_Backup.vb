' Backs up a document-search system from a Windows Forms screen. The Shown handler reads the
' shared settings and the control file, builds the target folder as the backup root plus "Backup"
' and the two-digit day of the month, shows the previous run's outcome, and measures each source
' folder's size and file count. A left click on the highlighted execute button runs ExecClic.
' ExecClic writes RkBackup.ini, then copies the ini, env, data and log folders, exports two SQL
' Server tables to TSV, and copies the document storage tree. It then appends the result, log
' lines and the ini copy, and can power the machine off. Every step reports failure through the
' shared Continuflag string, and ExecClic stops as soon as it reads "NG".
Imports System.Drawing.Drawing2D
Imports stfPutErrlog.PutErrlog
Imports stfPutOpelog.putopelog
Imports getcurrentloginID.GetcurrentloginID
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Public Class Frm_Backup

    ' API

    Public Enum ExitWindows
        ''' <summary>
        ''' Flags for ExitWindowsEx. Each value is a separate bit, so ExecClic can combine
        ''' EWX_POWEROFF and EWX_FORCE with Or into a single request (&amp;H8 Or &amp;H4 = &amp;HC).
        ''' </summary>
        EWX_LOGOFF = &H0
        EWX_SHUTDOWN = &H1
        EWX_REBOOT = &H2  '再起動
        EWX_FORCE = &H4
        EWX_POWEROFF = &H8  '電源を切る
        EWX_FORCEIFHUNG = &H10
        EWX_RESTARTAPPS = &H40
    End Enum
    ''' <summary>
    ''' Holds exactly one privilege entry, so PrivilegeCount must be 1. Pack 1 lays out the count,
    ''' the 64-bit LUID and the attributes back to back with no padding, in the order declared.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOKEN_PRIVILEGES


        ''' <summary>
        ''' AdjustToken sets this to 1 to match the single Luid/Attributes pair that follows.
        ''' </summary>
        Public PrivilegeCount As Integer

        ''' <summary>
        ''' Filled through ByRef by LookupPrivilegeValue in AdjustToken before the structure is
        ''' passed on to AdjustTokenPrivileges.
        ''' </summary>
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    ''' <summary>
    ''' Returns False on failure, and SetLastError lets Marshal.GetLastWin32Error read the reason.
    ''' ExecClic calls it without reading the result.
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)>
    Public Shared Function ExitWindowsEx(uFlags As ExitWindows, dwReason As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Returns a pseudo-handle for the running process. AdjustToken passes it straight to
    ''' OpenProcessToken.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)>
    Private Shared Function GetCurrentProcess() As IntPtr
    End Function
    ''' <summary>
    ''' The token handle comes back through ByRef. AdjustToken closes it with CloseHandle when it is
    ''' done.
    ''' </summary>
    <DllImport("advapi32.dll", SetLastError:=True)>
    Private Shared Function OpenProcessToken(ProcessHandle As IntPtr, DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Releases the token handle opened in AdjustToken.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)>
    Private Shared Function CloseHandle(hHandle As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Maps a privilege name to its LUID, written into the ByRef Long. CharSet.Auto picks the
    ''' Unicode entry point on NT-based Windows.
    ''' </summary>
    <DllImport("advapi32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
    Private Shared Function LookupPrivilegeValue(ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As Long) As Boolean
    End Function
    ''' <summary>
    ''' Applies the NewState entries to the token. AdjustToken passes 0 and two null pointers, so
    ''' the previous state is not requested back.
    ''' </summary>
    <DllImport("advapi32.dll", SetLastError:=True)> _
    Private Shared Function AdjustTokenPrivileges(ByVal TokenHandle As IntPtr, ByVal DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' getcommonオブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    Public syscommon As New JalraLor.getcommon
    ''' <summary>
    ''' GetSystemCtlinオブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    '2019/09/02 タスク）873 LANG対応 -------------------------------------------->>>>
    Public ctlini As New StfSystemctl.GetSystemCtlini
    '2019/09/02 ------------------------------------------------------------------<<<<
    ''' <summary>
    ''' EditConectStrクラスオブジェクトの生成
    ''' </summary>
    ''' <remarks></remarks>
    Public EditConectionString As New stfEditConectStr.EditConectStr
    ''' <summary>
    ''' ErrorLogクラスオブジェクトの生成
    ''' </summary>
    ''' <remarks></remarks>
    Public PutErrlog As New stfPutErrlog.PutErrlog
    ''' <summary>
    ''' Operationlogクラスオブジェクトの生成
    ''' </summary>
    ''' <remarks></remarks>
    Public PutOpelog As New stfPutOpelog.putopelog


    ''' <summary>
    ''' 現在のログインIDEを取得するクラスオブジェクトの生成
    ''' </summary>
    ''' <remarks></remarks>
    Public GetCurrentID As New getcurrentloginID.GetcurrentloginID
    ''' <summary>
    ''' PutMasterlistクラスオブジェクトの生成
    ''' </summary>
    ''' <remarks></remarks>
    Public PutMasterlist As New Global.PutMasterlist.PutMasterlist
    ''' <summary>
    ''' Msgbox表示のコピーライト
    ''' </summary>
    ''' <remarks></remarks>
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' 環境設定ファイルの格納フォルダ
    ''' </summary>
    ''' <remarks></remarks>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' SQLサーバ接続文字列
    ''' </summary>
    ''' <remarks></remarks>
    Private ConectionStringText As String

    ''' <summary>
    ''' 格納フォルダ(コモン way)
    ''' </summary>
    ''' <remarks></remarks>
    Dim System_Ini_Folder As String = SysComPath
    ''' <summary>
    ''' 動作環境格納フォルダの格納場所
    ''' </summary>
    ''' <remarks></remarks>
    Dim System_Env_Folder As String
    ''' <summary>
    ''' ログファイル格納フォルダの格納場所
    ''' </summary>
    ''' <remarks></remarks>
    Dim System_Log_Folder As String
    ''' <summary>
    ''' データフォルダの格納場所
    ''' </summary>
    ''' <remarks></remarks>
    Dim System_data_Folder As String


    ''' <summary>
    ''' バックアップ時の画面引っ数リスト(退避元フォルダパス) 
    ''' </summary>
    ''' <remarks></remarks>
    Dim Paramlist As List(Of String)
    ''' <summary>
    ''' 接続確認出力
    ''' </summary>
    ''' <remarks></remarks>
    Dim Continuflag As String
    ''' <summary>
    ''' ログインID
    ''' </summary>
    ''' <remarks></remarks>
    Dim LoginID As String
    ''' <summary>
    ''' 現在の運用モード
    ''' </summary>
    ''' <remarks></remarks>
    Dim CtlMode As String
    ''' <summary>
    ''' SQLサーバーホスト名
    ''' </summary>
    ''' <remarks></remarks>
    Dim SQLServerHostName As String
    ''' <summary>
    ''' 文書格納フォルダ
    ''' </summary>
    ''' <remarks></remarks>
    Dim StorageRootPath As String
    ''' <summary>
    ''' データフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    Dim DataFolderPath As String
    ''' <summary>
    ''' バックアップ先ルートフォルダ
    ''' </summary>
    ''' <remarks></remarks>
    Dim BackUpRootPath As String
    ''' <summary>
    ''' 検索用データベースのバックアップフォルダ
    ''' </summary>
    ''' <remarks></remarks>
    Dim dbBackupFolder As String

    ''' <summary>
    ''' 文書格納フォルダのサイズ(MB)
    ''' </summary>
    ''' <remarks></remarks>
    Dim StorageSize As Decimal = 0
    ''' <summary>
    ''' データフォルダサイズ(MB)
    ''' </summary>
    ''' <remarks></remarks>
    Dim DataFolderSize As Decimal = 0
    ''' <summary>
    ''' Nothing in this class assigns this field, so it stays 0 when it is added into TotalSize and
    ''' when it is written as iniFolderSize in RkBackup.ini.
    ''' </summary>
    Dim iniFolderSize As Decimal = 0
    ''' <summary>
    ''' 動作環境ファイォルダサイズ(MB)
    ''' </summary>
    ''' <remarks></remarks>
    Dim EnvFolderSize As Decimal = 0
    ''' <summary>
    ''' ログファイルフォルダサイズ(MB)
    ''' </summary>
    ''' <remarks></remarks>
    Dim LogFolderSize As Decimal = 0
    ''' <summary>
    ''' 退避総サイズ(MB)
    ''' </summary>
    ''' <remarks></remarks>
    Dim TotalSize As Decimal = 0
    ''' <summary>
    ''' 文書格納フォルダ内のファイル個数
    ''' </summary>
    ''' <remarks></remarks>
    Dim StorageFileCount As Integer = 0
    ''' <summary>
    ''' データフルダ内のファイル個数
    ''' </summary>
    ''' <remarks></remarks>
    Dim DataFileCount As Integer = 0
    ''' <summary>
    ''' Set in the Shown handler from the file count of System_Ini_Folder. It is part of
    ''' TotalFileCount even though the matching size field stays 0.
    ''' </summary>
    Dim iniFileCount As Integer = 0
    ''' <summary>
    ''' 動作環境フォルダ内のファイル個数
    ''' </summary>
    ''' <remarks></remarks>
    Dim EnvFileCount As Integer = 0
    ''' <summary>
    ''' ログファイルフォルダ内のファイル個数
    ''' </summary>
    ''' <remarks></remarks>
    Dim LogFileCount As Integer = 0
    ''' <summary>
    ''' 退避対象のディレクトリ内にある全てのディレクトリ、ファイルの合計個数　
    ''' </summary>
    ''' <remarks></remarks>
    Dim TotalFileCount As Integer = 0
    ''' <summary>
    ''' バックアップ先のトフォルダパス
    ''' </summary>
    ''' <remarks></remarks>
    Dim OT_TopFolder_Path As String
    ''' <summary>
    ''' プログレスバーのステップ
    ''' </summary>
    ''' <remarks></remarks>
    Dim ProgressBar_Step As Double
    ''' <summary>
    ''' バックアップ開始時刻
    ''' </summary>
    ''' <remarks></remarks>
    Dim Backup_StartTime As String
    ''' <summary>
    ''' バック終了時刻
    ''' </summary>
    ''' <remarks></remarks>
    Dim Backup_EndTime As String
    ''' <summary>
    ''' バックアップ結果
    ''' 0:正常終了、1:異常終了  10:処理中
    ''' </summary>
    ''' <remarks></remarks>
    Dim BkResult As Integer = 10
    ''' <summary>
    ''' 日にち
    ''' </summary>
    ''' <remarks></remarks>
    Dim DD As String
    ''' <summary>
    ''' ファイル数
    ''' </summary>
    ''' <remarks></remarks>
    Dim FileCount As Decimal
    ''' <summary>
    ''' カンマ編集されたフォルダサイズ
    ''' </summary>
    ''' <remarks></remarks>
    Dim DspSize As String
    ''' <summary>
    ''' 開始時刻
    ''' </summary>
    ''' <remarks></remarks>
    Dim StartTime As String
    ''' <summary>
    ''' ErrAction
    ''' </summary>
    ''' <remarks></remarks>
    Dim ErrAction As String
    ''' <summary>
    ''' エラーパラメタ1
    ''' </summary>
    ''' <remarks></remarks>
    Dim ErrParam1 As String
    ''' <summary>
    ''' エラーパラメタ2
    ''' </summary>
    ''' <remarks></remarks>
    Dim ErrParam2 As String
    ''' <summary>
    ''' 実行コマンド
    ''' </summary>
    ''' <remarks></remarks>
    Dim CrtCommand As String = ""
    ''' <summary>
    ''' 検索用データベースから取得したレコード件数
    ''' </summary>
    ''' <remarks></remarks>
    Dim DocRegDBCount As Integer
    ''' <summary>
    ''' 利用者情報テーブル件数
    ''' </summary>
    ''' <remarks></remarks>
    Dim UserAccountCount As Integer
    ''' <summary>
    ''' ログインID
    ''' </summary>
    ''' <remarks></remarks>
    Dim CurrentID As String = ""
    ''' <summary>
    ''' ログインID表示用
    ''' </summary>
    ''' <remarks></remarks>
    Dim CurrentUserName As String = ""
    ''' <summary>
    ''' 現在の利用者の資格
    ''' </summary>
    ''' <remarks></remarks>
    Dim CurrentPrivilege As String
    ''' <summary>
    ''' キーアイテム名１
    ''' </summary>
    ''' <remarks></remarks>
    Dim k1 As String
    ''' <summary>
    ''' キーアイテム名る2
    ''' </summary>
    ''' <remarks></remarks>
    Dim k2 As String
    ''' <summary>
    ''' キーアイテム名3
    ''' </summary>
    ''' <remarks></remarks>
    Dim k3 As String
    ''' <summary>
    ''' キーアイテム名4
    ''' </summary>
    ''' <remarks></remarks>
    Dim k4 As String
    ''' <summary>
    ''' キーアイテム名5
    ''' </summary>
    ''' <remarks></remarks>
    Dim k5 As String
    ''' <summary>
    ''' キーアイテム名6
    ''' </summary>
    ''' <remarks></remarks>
    Dim k6 As String
    ''' <summary>
    ''' キーアイテム名7
    ''' </summary>
    ''' <remarks></remarks>
    Dim k7 As String
    ''' <summary>
    ''' キーアイテム名8
    ''' </summary>
    ''' <remarks></remarks>
    Dim k8 As String
    ''' <summary>
    ''' キーアイテム名9
    ''' </summary>
    ''' <remarks></remarks>
    Dim k9 As String
    ''' <summary>
    ''' キーアイテム名10
    ''' </summary>
    ''' <remarks></remarks>
    Dim k10 As String
    ''' <summary>
    ''' 登録者
    ''' </summary>
    ''' <remarks></remarks>
    Dim k11 As String


    ''' <summary>
    ''' 操作ログ書き込みパラメタ 操作内容
    ''' </summary>
    ''' <remarks></remarks>
    Dim log_OpeAction As String = ""
    ''' <summary>
    ''' 操作ログ書き込みパラメタ 利用者ID
    ''' </summary>
    ''' <remarks></remarks>
    Dim log_UserAccount As String = ""
    ''' <summary>
    ''' 操作ログ書き込みパラメタ 利用者名
    ''' </summary>
    ''' <remarks></remarks>
    Dim log_UserName As String = ""
    ''' <summary>
    ''' 操作ログ書き込みパラメタ 文書種別
    ''' </summary>
    ''' <remarks></remarks>
    Dim log_DocKind As String = ""
    ''' <summary>
    ''' 操作ログ書き込みパラメタパラメタ１
    ''' </summary>
    ''' <remarks></remarks>
    Dim log_OpeParam1 As String = ""
    ''' <summary>
    ''' 操作ログ書き込みパラメタパラメタ２
    ''' </summary>
    ''' <remarks></remarks>
    Dim log_OpeParam2 As String = ""


    ''' <summary>
    ''' INIの初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs before Shown, so every label is blanked here before the Shown handler fills it
        ' with paths, sizes and the previous result.
        intialProc()

    End Sub

    ''' <summary>
    ''' 画面表示時の初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Backup_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The folder settings must load first, because every path used below (data, env and log
        ' folders) comes from this call.
        Get_SystemCommon()
        ' Get_SystemCommon sets "OK" on success and "NG" on failure. Only "NG" stops the screen
        ' setup here.
        If Continuflag = "NG" Then
            Exit Sub
        End If
        ' Sets Continuflag to "" on success, not "OK", and leaves it at "NG" when the backup root
        ' does not exist, so the form stays open with only the root path shown.
        Get_SystemCtl_ini()
        If Continuflag = "NG" Then
            Exit Sub
        End If
        ' Two-digit day of the month. On the 7th this gives "07", and so "Backup07". The same
        ' folder name comes back each month on that day, and CopyDirectory overwrites same-named
        ' files inside it.
        DD = Today.Day.ToString.PadLeft(2, "0"c)
        ' For a root of E:\Backup this gives E:\Backup\Backup07. Every copy step, RkBackup.ini and
        ' RkBackupini_Copy use this value as the top of the backup.
        OT_TopFolder_Path = BackUpRootPath & "\Backup" & DD
        ' Shown on screen only. Export_DocRegDBTable rebuilds the same path from OT_TopFolder_Path
        ' when it runs.
        dbBackupFolder = OT_TopFolder_Path & "\DB"
        ' log_UserAccount is handed to GetCurrentID here. Later Put_OpeLog passes it to the
        ' operation log without this class changing it.
        GetCurrentID.GetCurrentID(SysComPath, log_UserAccount)
        ' Must run before any new backup, because Create_Backupini truncates RkBackup.ini, which
        ' is the file read here for the previous end time and result.
        Backup_initial_Proc()
        LB_StoragePath.Text = StorageRootPath
        lb_DBFolder_Path.Text = dbBackupFolder
        lb_DataFolder_Path.Text = System_data_Folder
        LB_EnvFolder_Path.Text = System_Env_Folder
        LB_LogFolder_Path.Text = System_Log_Folder
        Check_BackupEnv()
        If Continuflag = "NG" Then
            Exit Sub
        End If
        '退避対象フォルダのサイズ
        Directory_Size(StorageRootPath, DspSize)
        LB_StorageSize.Text = DspSize
        ' Directory_Size can also return "0" for an empty folder. Decimal.Parse accepts both
        ' forms, and formatting and parsing both use the current culture.
        StorageSize = Decimal.Parse(DspSize)
        Directory_Size(System_data_Folder, DspSize)
        lb_DatafolderSize.Text = DspSize
        DataFolderSize = Decimal.Parse(DspSize)
        Directory_Size(System_Env_Folder, DspSize)
        LB_EnvFolderSize.Text = DspSize
        EnvFolderSize = Decimal.Parse(DspSize)
        Directory_Size(System_Log_Folder, DspSize)
        LB_LogFolderSize.Text = DspSize
        LogFolderSize = Decimal.Parse(DspSize)
        ' iniFolderSize is always 0 here, so TotalSize covers the storage, data, env and log
        ' folders. For 120.50 + 0.25 + 0 + 0.10 + 3.15 the label shows 124.00.
        TotalSize = StorageSize + DataFolderSize + iniFolderSize + EnvFolderSize + LogFolderSize
        LB_TotalSize.Text = TotalSize.ToString("0.00")
        '退避対象フォルダのファイル数
        Directory_FileCount(StorageRootPath, FileCount)
        LB_DocCount.Text = FileCount.ToString
        ' FileCount is a Decimal, passed ByRef to an untyped parameter, and CInt brings it back to
        ' Integer for the per-folder counts.
        StorageFileCount = CInt(FileCount)
        Directory_FileCount(System_data_Folder, FileCount)
        DataFileCount = CInt(FileCount)
        Directory_FileCount(System_Ini_Folder, FileCount)
        iniFileCount = CInt(FileCount)
        Directory_FileCount(System_Env_Folder, FileCount)
        EnvFileCount = CInt(FileCount)
        Directory_FileCount(System_Log_Folder, FileCount)
        LogFileCount = CInt(FileCount)
        ' Unlike TotalSize, the ini folder's files are counted here. The total becomes the initial
        ' progress bar maximum.
        TotalFileCount = StorageFileCount + DataFileCount + iniFileCount + EnvFileCount + LogFileCount
        'SQLサーバ接続文字列の取得
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
        ' A non-empty ErrMsg1 makes the execute button's click handler return at once, so the
        ' backup cannot start without a connection string.
        If ConectionStringText = "" Then
            ErrMsg1.Text = "SQL Server接続文字列が取得できませんでした"
        End If
        ' Sizes the bar for a whole-run file count. Backup_Storage and the exports later reset
        ' Maximum for their own stages.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = TotalFileCount
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        ' The label was set to the same value in Get_SystemCtl_ini. From here on ExecClic,
        ' Create_Backupini and Put_Log read BackUpRootPath.
        BackUpRootPath = lb_BackUpRootPath.Text
    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub intialProc()
        ' Blanking ErrMsg1 matters because the execute click handler refuses to run while it has
        ' any text.
        InfoMsg1.Text = ""
        LB_Result.Text = ""
        ErrMsg1.Text = ""
        LB_BackupDate.Text = ""
        LB_StoragePath.Text = ""
        LB_StorageSize.Text = ""
        LB_DocCount.Text = ""
        lb_DataFolder_Path.Text = ""
        lb_DatafolderSize.Text = ""
        lb_DBFolder_Path.Text = ""
        lb_DBIFolderSize.Text = ""
        LB_EnvFolder_Path.Text = ""
        LB_EnvFolderSize.Text = ""
        LB_LogFolder_Path.Text = ""
        LB_LogFolderSize.Text = ""
        LB_TotalSize.Text = ""
        lb_backupfile.Text = ""
    End Sub


    ''' <summary>
    ''' SystemcCommon取得処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Get_SystemCommon()
        Try
            ' Common loads the shared settings from SysComPath. The three folder properties read
            ' next are the data, env and log sources for the backup and the target for error logs.
            syscommon.Common(SysComPath)
            System_data_Folder = syscommon.sysdata
            System_Env_Folder = syscommon.sysenv
            System_Log_Folder = syscommon.syslog
            ' "OK" here and "" in Get_SystemCtl_ini both count as success, since callers only test
            ' for "NG".
            Continuflag = "OK"
        Catch ex As Exception
            MessageBox.Show("Systemcommonの取得処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "行番号　：" & ex.StackTrace &
                    vbCrLf & vbCrLf &
                    "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                    "Get_SystemCommon", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Get_SystemCommon"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            ' If Common throws, the folder fields above have not been assigned yet, so the error
            ' log receives whatever System_Log_Folder held before.
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"

        End Try
    End Sub

    ''' <summary>
    ''' Systemctl.ini 読込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Get_SystemCtl_ini()
        ' Starting at "NG" means every early exit, including the missing-root case below, reports
        ' failure. Only the line that sets "" marks success.
        Continuflag = "NG"
        ' Sits outside the Try, so an exception thrown by SystemCtl leaves this method and the
        ' Shown handler without the message box below.
        ctlini.SystemCtl(SysComPath)
        Try
            StorageRootPath = ctlini.StorageRootPath
            SQLServerHostName = ctlini.SQLServerHostName
            BackUpRootPath = ctlini.BackUpRootPath
            ' Displayed to the user and read back into BackUpRootPath at the end of the Shown
            ' handler.
            lb_BackUpRootPath.Text = BackUpRootPath
            ' The message text covers an external backup drive whose drive letter changed. The
            ' user is sent to the environment settings screen to set the path again.
            If Not System.IO.Directory.Exists(BackUpRootPath) Then
                ErrMsg1.Text = "上記のバックアップ先のルートパスが存在しません"
                MessageBox.Show("バックアップ先のルートパスが存在しません。" & vbCrLf & vbCrLf &
                                "バックアップ媒体が外付けの場合、ドライブ番号が変更された可能性があります" & vbCrLf &
                                "動作環境設定画面を開き、バックアップ先のルートフォルダパスを確認してください。" & vbCrLf &
                                "現在装着したバックアップ媒体のフォルダパスを動作環境設定画面で設定をし直してください。",
                                "バックアップドライブの確認", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Success. The Shown handler only stops on "NG", so "" lets it continue.
            Continuflag = ""
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Get_SystemCtl_ini"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"
        End Try
    End Sub


    ''' <summary>
    ''' バックアップ環境の確認
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Check_BackupEnv()

    End Sub

    ''' <summary>
    ''' ディレクトリの総サイズ(MB)をカンマ編集して返す
    ''' </summary>
    ''' <param name="TargetDir">退避対象ディレクトリ</param>
    ''' <param name="DspSize">格納先変数</param>
    ''' <remarks></remarks>
    Public Sub Directory_Size(ByVal TargetDir, ByRef DspSize)
        ' Both parameters are untyped Objects. DspSize is ByRef, so the caller's String receives
        ' the result when the method returns.
        Dim strTargetDir As String
        ' Result when the path is empty or missing, so the caller's Decimal.Parse still gets a
        ' number.
        DspSize = "0.00"

        If TargetDir = "" Then
            Exit Sub
        End If

        strTargetDir = CType(TargetDir, String)
        If Not System.IO.Directory.Exists(strTargetDir) Then
            Exit Sub
        End If
        Try
            Dim di As New System.IO.DirectoryInfo(strTargetDir)
            ' GetDirectorySize returns a Long byte total, widened here to Decimal.
            Dim byteSize As Decimal = GetDirectorySize(di)
            If byteSize > 0 Then
                ' 1024 ^ 2 is a Double, so the division is done in Double and stored back as
                ' Decimal. 5,242,880 bytes gives "5.00", and 1,500,000 bytes gives "1.43".
                byteSize = byteSize / 1024 ^ 2
                DspSize = byteSize.ToString("0.00")
            Else
                ' A zero-byte folder yields the integer 0, which reaches the caller's String as
                ' "0".
                DspSize = 0
            End If
        Catch ex As Exception
            MessageBox.Show("ディレクトルサイズ算出処理でエラーが発生しました。　" & vbCrLf &
                                "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "TargetDir：" + TargetDir & vbCrLf & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Directory_Size", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Directory_Size"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            ' The Shown handler does not check Continuflag after the size calls. DspSize still
            ' holds "0.00" if the failure came before the assignment.
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' ディレクトリ内のファイル数を返す
    ''' </summary>
    ''' <param name="strTargetDir">退避対象フォルダパス</param>
    ''' <param name="FileCount">格納ファイル数</param>
    ''' <remarks></remarks>
    Public Sub Directory_FileCount(ByVal strTargetDir, ByRef FileCount)
        Dim strFileCount As Integer
        Dim strFile As String
        ' This counts files only, not folders, across all subfolders. A missing path counts as 0,
        ' because GetFiles throws for a missing one.
        If Not System.IO.Directory.Exists(strTargetDir) Then
            FileCount = 0
            Exit Sub
        End If
        ' One GetFiles call with AllDirectories returns every file path under the root. The loop's
        ' count equals the array length. A root with 2 files and a subfolder with 3 gives 5.
        Dim strFiles() As String = System.IO.Directory.GetFiles(strTargetDir, "*", System.IO.SearchOption.AllDirectories)
        For Each strFile In strFiles
            strFileCount += 1
        Next
        ' Goes back through the untyped ByRef parameter to the caller's Decimal FileCount.
        FileCount = strFileCount
    End Sub

    ''文書格納フォルダ　→　バックアップ
    '''' <summary>
    '''' 文書格納フォルダ　→　バックアップ
    '''' 主な処理
    '''' Systemctl.iniに記録されている文書格納フォルダを退避 
    ''''  ↓
    '''' バックアップフォルダのフォルダ構成
    ''''  + ￣\Fenvibex\DocSearch\Backup？？                           ←？？：日にち(07,11とか)
    ''''    + ￣DocumentRoot　                                     ←文書格納フォルダ
    ''''       + ￣D_Document　                                  　←格納文書種別
    ''''           + ￣202109　                                  　←文書格納期間          
    ''''               + ￣D_ab0681f2-2d51-4674-bff3-b4914d21364d.pdf　←格納文書
    '''' </summary>
    '''' <remarks></remarks>
    Public Sub Backup_Storage()
        Dim strFromDir As String             '文書格納フォルダ（退避元）
        Dim strToDir As String               '文書格納フォルダ（退避先）
        Dim strTargetDir As String = ""      '退避元退避対象フォルダ

        ' Copies the storage root into DocumentRoot under the day folder, keeping the
        ' document-kind and period subfolders below it.
        strFromDir = StorageRootPath
        strToDir = OT_TopFolder_Path & "\DocumentRoot"

        ' Maximum is set to the storage file count, but Value keeps whatever the database export
        ' left. PerformStep then stops at the new Maximum.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = StorageFileCount

        InfoMsg1.Text = "文書のバックアップを開始します。"
        ' Lets the message repaint before the long copy, which runs on the UI thread.
        System.Windows.Forms.Application.DoEvents()

        ' No Try surrounds this copy, unlike the other folder steps, so an exception here leaves
        ' this method and ExecClic.
        CopyDirectory(strFromDir, strToDir)
        InfoMsg1.Text = "文書のバックアップが終了しました。"
        System.Windows.Forms.Application.DoEvents()
        ' The one-second pause keeps the finish message visible. It also blocks the UI for that
        ' second.
        Threading.Thread.Sleep(1000)
    End Sub

    ''データフォルダ　→　バックアップ
    '''' <summary>
    '''' データフォルダ　→　バックアップフォルダ
    '''' Systemctl.iniに記録されているデータフォルダを退避 
    ''''  ↓
    '''' バックアップフォルダのフォルダ構成
    ''''   + ￣\Fenvibex\DocSearch\Backup？？                         ←？？：日にち(07,11とか)
    ''''    + ￣Data　                                            ←データフォルダ
    ''''       + ￣CorpItems.dat
    ''''       + ￣DocItems.dat
    ''''       + ￣DocKind.dat
    ''''       + ￣KeyItemDef.dat
    ''''       + LibTextFont.dat
    '''' </summary>
    '''' <remarks></remarks>
    Public Sub Backup_Datafolder()
        Dim strFromDir As String             'データフォルダ格納場所
        Dim strToDir As String               '退避先
        Try
            ' Copies the data folder into "Data" under the day folder, with subfolders copied
            ' recursively by CopyDirectory.
            strFromDir = System_data_Folder
            strToDir = OT_TopFolder_Path & "\Data"
            CopyDirectory(strFromDir, strToDir)

        Catch ex As Exception
            MessageBox.Show("データフォルダの退避処理でエラーが発生しました 。　" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "エラー原因を降り除き、再度実行してください。", "Backup_Datafolder", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Backup_Datafolder"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            ' ExecClic reads "NG" right after this call and stops before the env, database and
            ' storage steps run.
            Continuflag = "NG"
        End Try
    End Sub

    ''動作環境格納フォルダ　→　バックアップ
    '''' <summary>
    '''' 動作環境格納フォルダ　→　バックアップフォルダ
    '''' Systemctl.iniに記録されている動作環境データフォルダを退避 
    ''''  ↓
    '''' バックアップフォルダのフォルダ構成
    ''''   + ￣\Fenvibex\DocSearch\Backup？？                         ←？？：日にち(07,11とか)
    ''''      ┣ env　                                          ←動作環境格納フォルダ
    ''''         ┣ userlist.dat　　　　　　　　　　←検索ユーザー情報ファイル
    ''''         ┣ editini.dat　　　　　　　　　　←事前設定ファイル
    ''''   ┗ LibTextFont.dat　                      ←フォントフォルダ
    '''' </summary>
    Public Sub Backup_iniFolder()
        Dim strFromDir As String             '動作環境格納フォルダ
        Dim strToDir As String               '退避先
        Try
            ' System_Ini_Folder holds the RkBackup.ini that Create_Backupini just wrote. The copy
            ' under "\ini" therefore has only the input section. The complete file reaches the top
            ' of the day folder later through RkBackupini_Copy.
            strFromDir = System_Ini_Folder
            strToDir = OT_TopFolder_Path & "\ini"
            CopyDirectory(strFromDir, strToDir)
        Catch ex As Exception
            MessageBox.Show("iniフォルダの退避処理でエラーが発生しました。 　" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "エラー原因を降り除き、再度実行してください。", "Backup_iniFolder", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Backup_iniFolder"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            ' An "NG" here stops ExecClic before the env folder is copied. RkBackup.ini is then
            ' left without an output section, which the next screen open reports as a cancelled
            ' backup.
            Continuflag = "NG"
        End Try
    End Sub

    ''動作環境格納フォルダ　→　バックアップ
    '''' <summary>
    '''' 動作環境格納フォルダ　→　バックアップフォルダ
    '''' Systemctl.iniに記録されている動作環境データフォルダを退避 
    ''''  ↓
    '''' バックアップフォルダのフォルダ構成
    ''''   + ￣\Fenvibex\DocSearch\Backup？？                         ←？？：日にち(07,11とか)         
    ''''      ┗ env　                                          ←動作環境格納フォルダ
    ''''         ┣ userlist.dat　　　　　　　　　　←検索ユーザー情報ファイル
    ''''         ┗ editini.dat　　　　　　　　　　←事前設定ファイル
    '''' </summary>
    Public Sub Backup_EnvFolder()
        Dim strFromDir As String             '動作環境格納フォルダ
        Dim strToDir As String               '退避先
        Try
            strFromDir = System_Env_Folder
            ' Copies the env folder into "Env". The ini step above uses a lowercase "ini"
            ' subfolder.
            strToDir = OT_TopFolder_Path & "\Env"
            CopyDirectory(strFromDir, strToDir)
        Catch ex As Exception
            MessageBox.Show("Envフォルダの退避処理でエラーが発生しました。 　" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "エラー原因を降り除き、再度実行してください。", "Backup_EnvFolder", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Backup_EnvFolder"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            ' Stopping here leaves the data, log, database and storage steps undone.
            Continuflag = "NG"
        End Try
    End Sub

    ''ログフォルダ　→　バックアップ
    '''' <summary>
    '''' ログ格納フォルダ　→　バックアップフォルダ
    '''' Systemctl.iniに記録されているログフォルダを退避 
    ''''  ↓
    '''' バックアップフォルダのフォルダ構成
    ''''   + ￣\Fenvibex\DocSearch\                        
    ''''         ┣ ￣Log　                                          ←ログフォルダ
    '''' </summary>
    Public Sub Backup_LogFolder()
        Dim strFromDir As String             'ログフォルダ
        Dim strToDir As String               '退避先
        Try
            strFromDir = System_Log_Folder
            ' Runs before Put_Log and Put_OpeLog, so the copied log folder does not yet hold this
            ' run's CSV line or operation log entry.
            strToDir = OT_TopFolder_Path & "\Log"
            CopyDirectory(strFromDir, strToDir)
        Catch ex As Exception
            MessageBox.Show("Envフォルダの退避処理でエラーが発生しました。 　" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "エラー原因を降り除き、再度実行してください。", "Backup_LogFolder", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Backup_LogFolder"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"
        End Try
    End Sub


    ''バックアップ情報を書き込む
    '''' <summary>
    '''' バックアップ情報(初期出力)の書き込み
    '''' 動作環境格納フォルダに[退避元ディレクトリ]という情報をもとに、以下のような情報を出力する
    ''''  +--------------------------------------------------
    ''''  | [RkBuckup_Input]
    ''''  |    HostName=DocSearch-Backup;　                ←退避元情報　PC名
    ''''  |    BackupStartTime=21/03/28 08:41:25;          ←退避開始時刻
    ''''  |    BackupRootPath=E:\Backup;                   ←退避先ルートパス
    ''''  |    SystemDataFolde=\\Server\Fenvibex\Backup\Data; ←データフォルダパス
    ''''  |    SysteminiFolder=\\Server\Fenvibex\ini;         ←動作環境フォルダパス
    ''''  |    SystemEnvFolder=\\Server\Fenvibex\Env;         ←動作環境格納フォルダパス
    ''''  |　
    ''''  | [RkBackLink_Output]
    ''''  |    BackupEndTime=21/03/28 08:41:25;            　←退避終了時刻
    ''''  |    Result=0                                    ←退避結果　0:正常終了　1:異常終了
    '''' +--------------------------------------------------
    ''''  バックアップフォルダを格納する退避先のルートパスを動作環境フォルダに出力
    ''''    + ￣\Fenvibex\backup\動作環境格納フォルダ(ini)                                  
    '''' </summary>
    '''' <remarks></remarks>
    Public Sub Create_Backupini()
        ' Written at the start of a run. If a later step stops the run, the file keeps no
        ' BackupEndTime line, and Backup_initial_Proc then shows the cancelled message on the next
        ' open.
        Dim sBuff As String         '行編集用ワーク
        Dim strFilePath As String

        strFilePath = System_Ini_Folder & "\RkBackup.ini"
        Dim oFstream As IO.FileStream
        Dim oSw As IO.StreamWriter = Nothing

        Try
            ' FileMode.Create truncates any existing file, so the previous run's end time and
            ' result are gone from here on.
            oFstream = New IO.FileStream(strFilePath, IO.FileMode.Create)
            oSw = New IO.StreamWriter(oFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(strFilePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください。",
                         "Create_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Setting "NG" makes ExecClic return right away, and Dispose closes the form.
            Continuflag = "NG"
            Me.Dispose()
            Exit Sub
        End Try
        sBuff = ""
        '[BuckupInput]
        sBuff = "[RkBuckup_Input]"
        oSw.WriteLine(sBuff)
        '    HostName=DocSearch - Backup; 　                　　　←退避元情報　PC名
        sBuff = "HostName=" & System.Net.Dns.GetHostName
        oSw.WriteLine(sBuff)
        '    StartTime=21/03/28 08:41:25;                      ←退避開始時刻
        StartTime = System.DateTime.Now.ToString
        Backup_StartTime = StartTime
        sBuff = "BackupStartTime=" & Backup_StartTime
        oSw.WriteLine(sBuff)
        '    StorageRootPath=\\Server\Fenvibex\DocumentRoot                   ←文書格納フォルダパス
        sBuff = "StorageRootPath=" & StorageRootPath
        oSw.WriteLine(sBuff)
        '  検索用データベースのバックアップフォルダ
        sBuff = "dbBackupFolder=" & dbBackupFolder
        oSw.WriteLine(sBuff)
        '    SystemDataFolde=\\Server\Fenvibex\Backup\Data;   　 ←データフォルダパス
        sBuff = "SystemDataFolde=" & System_data_Folder
        oSw.WriteLine(sBuff)
        '    SysteminiFolder=\\Server\Fenvibex\ini;      　        ←動作環境ファイルパス
        sBuff = "SysteminiFolder=" & System_Ini_Folder
        oSw.WriteLine(sBuff)
        '    SystemEnvFolder=\\Server\Fenvibex\backup\Env;         ←動作環境格納フォルダパス
        sBuff = "SystemEnvFolder=" & System_Env_Folder
        oSw.WriteLine(sBuff)
        '    SystemLogFolder=\\Server\Fenvibex\log\Env;         ←ログフォルダパス
        sBuff = "SystemLogFolder=" & System_Log_Folder
        oSw.WriteLine(sBuff)
        '    BackupFolder=\\Server\Fenvibex\backup\Backup07       ←バックアップフォルダ
        sBuff = "BackupFolder=" & BackUpRootPath & "\Backup" & DD
        oSw.WriteLine(sBuff)
        '    StorageSize=987654(MB) 文書格納フォルダサイズ
        sBuff = "StorageSize=" & StorageSize.ToString
        oSw.WriteLine(sBuff)
        '    DateFolderSize=987654(MB) データフォルダサイズ
        sBuff = "DataFolderSize=" & DataFolderSize.ToString
        oSw.WriteLine(sBuff)
        '    iniFolderSize=987654(MB) ini保存フォルダサイズ
        sBuff = "iniFolderSize=" & iniFolderSize.ToString
        oSw.WriteLine(sBuff)
        '    EnvFolderSize=987654(MB) 動作環境フォルダサイズ
        sBuff = "EnvFolderSize=" & EnvFolderSize.ToString
        oSw.WriteLine(sBuff)
        '    LogFolderSize=987654(MB) ログフォルダ格納フォルダサイズ
        sBuff = "LogFolderSize=" & LogFolderSize.ToString
        oSw.WriteLine(sBuff)
        '    TotalSize=987654(MB)     退避総サイズ
        sBuff = "TotalSize=" & TotalSize.ToString
        oSw.WriteLine(sBuff)
        '   文書格納フォルダのファイル数
        sBuff = "DocumentCount=" & StorageFileCount.ToString
        oSw.WriteLine(sBuff)
        '   総ファイル数
        sBuff = "TotalFileCount=" & TotalFileCount.ToString
        oSw.WriteLine(sBuff)

        ' Closing the writer flushes the buffered lines and also closes the underlying FileStream.
        oSw.Close()
        oSw.Dispose()

    End Sub


    ''' <summary>
    ''' バックアップ情報の出力
    ''' </summary>
    ''' <remarks>
    ''' 動作環境格納フォルダに[退避先ルートパス]という情報をもとに、以下のような情報を出力する
    '''  +--------------------------------------------------
    '''  | [RkBuckup_Output]
    '''  |    BackupEndTime=08:41:25                      ←退避終了時刻
    '''  |    Result=0                                    ←退避結果　0:正常終了　1:異常終了
    ''' +--------------------------------------------------
    ''' </remarks>
    Public Sub Result_Backupini()
        ' Adds the output section after the input lines written by Create_Backupini.
        ' Backup_initial_Proc looks for its BackupEndTime and Result lines.
        Dim sBuff As String         '行編集用ワーク
        Dim strFilePath As String

        strFilePath = System_Ini_Folder & "\RkBackup.ini"
        Dim oFstream As IO.FileStream
        Dim oSw As IO.StreamWriter = Nothing
        Try
            ' FileMode.Append creates the file if it is missing, and otherwise positions at its
            ' end.
            oFstream = New IO.FileStream(strFilePath, IO.FileMode.Append)
            oSw = New IO.StreamWriter(oFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(strFilePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください。",
                         "Result_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Continuflag is not changed here. ExecClic does not check it after this call and goes
            ' on to Put_Log.
            Me.Dispose()
            Exit Sub
        End Try

        sBuff = ""
        '[RkBuckup_Output]
        sBuff = "[RkBuckup_Output]"
        oSw.WriteLine(sBuff)
        '   BackupEndTime=08:41:25                           ←退避終了時刻
        Backup_EndTime = System.DateTime.Now
        sBuff = "BackupEndTime=" & Backup_EndTime
        oSw.WriteLine(sBuff)
        'Result=0                                           ←退避結果　0:正常終了　1:異常終了　10:処理中
        BkResult = 0
        sBuff = "Result=" & BkResult.ToString
        oSw.WriteLine(sBuff)
        oSw.Close()
        oSw.Dispose()

    End Sub

    ''' <summary>
    ''' 操作履歴の書き込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Put_Log()
        Dim sBuff As String         '行編集用ワーク
        Dim strFilePath As String

        ' One line is appended per run that reaches the end of ExecClic. The file is created on
        ' the first run.
        strFilePath = System_Log_Folder & "\RkBackuplog.csv"
        Dim oFstream As IO.FileStream
        Dim oSw As IO.StreamWriter = Nothing
        Try
            oFstream = New IO.FileStream(strFilePath, IO.FileMode.Append)
            oSw = New IO.StreamWriter(oFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(strFilePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください。",
                         "Put_Log", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End Try
        sBuff = ""
        ' The fields, in order, are: end time, result, host name, backup folder, storage root,
        ' data folder, storage MB, data MB and total MB, followed by a trailing comma. They are
        ' not quoted.
        sBuff = Backup_EndTime & "," _
                    & BkResult.ToString & "," _
                    & System.Net.Dns.GetHostName & "," _
                    & BackUpRootPath & "\Backup" & DD & "," _
                    & StorageRootPath & "," _
                    & System_data_Folder & "," _
                    & StorageSize.ToString & "," _
                    & DataFolderSize.ToString & "," _
                    & TotalSize.ToString & ","
        oSw.WriteLine(sBuff)
        oSw.Close()
        oSw.Dispose()

    End Sub

    ''' <summary>
    ''' 操作履歴の書き込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Put_OpeLog()
        ' Declared locally, log_UserName and log_DocKind hide the fields of the same names, so two
        ' empty strings are always passed.
        log_OpeAction = "システムの退避"
        Dim log_UserName As String = ""
        Dim log_DocKind As String = ""
        log_OpeParam1 = OT_TopFolder_Path   ' 退避先
        log_OpeParam2 = StartTime             ' 開始時刻
        ' Writes to the log folder with the action text, the user ID given to GetCurrentID, the
        ' target folder and the start time.
        PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_UserName, log_DocKind, log_OpeParam1, log_OpeParam2)

    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Backup_initial_Proc()
        Dim instrFolder As String      'RkBackup.iniの格納フォルダ
        Dim FilePath As String        'RkBackup.ini ファイルパス 
        Dim sBuff As String         '行編集用ワーク
        Dim buffer As String    '読込みバッファ
        Dim strLen As Integer   '文字列長

        '動作環境ちフォルダ\RkBackup.ini の読込み 
        '    スキーマー定義ファイルの格納フォルダとスキーマー定義ファイル名の読込み 
        instrFolder = System_Ini_Folder     ' RkBackup.ini 格納フォルダ
        ' The same file Create_Backupini rewrites. It is read before any new run touches it.
        FilePath = instrFolder & "\RkBackup.ini"
        Dim iFstream As IO.FileStream
        Dim iSr As IO.StreamReader = Nothing
        Try
            ' FileMode.Open throws FileNotFoundException when no backup has run yet. That Catch
            ' must come before the IOException one, because FileNotFoundException derives from
            ' IOException.
            iFstream = New IO.FileStream(FilePath, IO.FileMode.Open)

            iSr = New IO.StreamReader(iFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.FileNotFoundException
            LB_BackupDate.Text = "前回バックアップした履歴はありません"
            Exit Sub
        Catch ex As IO.IOException
            MessageBox.Show(FilePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください。",
                         "Backup_initial_Proc", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any other open failure closes the form after the message.
            Me.Dispose()
            Exit Sub
        End Try

        '    格納フォルダの読込み
        buffer = iSr.ReadLine

        Dim sKey1 As New List(Of String) '読込み内容書き込みリ
        ' Loads every line first, so the file is closed before the labels are worked out.
        Do While Not buffer Is Nothing

            sKey1.Add(buffer)
            buffer = iSr.ReadLine
        Loop
        iSr.Close()
        iSr.Dispose()
        Dim uBuff As String
        Dim vBuff As String
        Dim xBuff As Integer
        LB_BackupDate.Text = ""
        For i As Integer = 0 To sKey1.Count - 1
            uBuff = sKey1(i)
            xBuff = uBuff.Length
            ' "BackupEndTime=" is 14 characters. For "BackupEndTime=X" (length 15), Substring(14,
            ' 1) gives "X". A key with no value is skipped, and a later matching line overwrites
            ' an earlier one.
            If uBuff.StartsWith("BackupEndTime=") Then
                If xBuff - 14 > 0 Then
                    LB_BackupDate.Text = uBuff.Substring(14, xBuff - 14)
                End If
            End If
            ' "Result=" is 7 characters. Any value other than "0" shows the abnormal-end message,
            ' and "0" leaves LB_Result empty.
            If uBuff.StartsWith("Result=") Then
                If xBuff - 7 > 0 Then
                    vBuff = uBuff.Substring(7, xBuff - 7)
                    If vBuff <> "0" Then
                        LB_Result.Text = "前回のバックアップは異常終了"
                    End If
                End If
            End If
            ' Checked after every line, so the cancelled message appears from the first line on. A
            ' later BackupEndTime line replaces it. A file with no end time therefore ends showing
            ' the cancelled message, and an empty file leaves the label blank.
            If LB_BackupDate.Text = "" Then
                LB_BackupDate.Text = "直近のバックアップはキャンセルされています"
            End If
        Next i
    End Sub

    ''' <summary>
    ''' RkBackup.iniコピー
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RkBackupini_Copy()
        ' Runs after Result_Backupini and Put_Log, so the copy at the top of the day folder holds
        ' both sections. The True argument overwrites a copy left there by the same day last
        ' month.
        System.IO.File.Copy(System_Ini_Folder + "\RkBackup.ini", OT_TopFolder_Path + "\RkBackup.ini", True)
    End Sub

    ''' <summary>
    ''' 日付+1した場合のシステム日付をセットする
    ''' </summary>
    ''' <remarks>
    ''' これはGETDATEの値を操作するもので本番運用で入る場合は不要になる処理
    ''' </remarks>
    Public Sub zzDD_Edit()

    End Sub

    ''' <summary>
    ''' 　実行処理→バックアップ実行
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick
        ' Stays DialogResult.None when the shutdown box is unchecked. Neither branch below matches
        ' then, and the click goes on to the backup.
        Dim result As DialogResult
        ' Set by the Shown handler when the connection string or the backup root is missing. It is
        ' also set after a failed run below, so later clicks do nothing until the form is opened
        ' again.
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If
        ' The first of two confirmations when shutdown is checked. ExecClic asks once more before
        ' starting.
        If chk_ShutDown.Checked = True Then
            result = MessageBox.Show("★バックアップ終了後、強制的にシャットダウンします★" & vbCrLf & vbCrLf &
                                "続行してもいいですか？" & vbCrLf &
                                "処理をキャンセルする場合は、「いいえ」をクリックしてください",
                "バックアップの確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
        End If
        If result = DialogResult.Yes Then
        ElseIf result = DialogResult.No Then
            '「いいえ」が押された時の処理
            InfoMsg1.Text = "バックアップ処理をキャンセルしました"
            Exit Sub
        End If
        ErrMsg1.Text = ""
        ' Only a left click runs the backup. A right click does nothing.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left            'クリック
                ExecClic()
                If Continuflag = "NG" Then
                    ErrMsg1.Text = "バックアップはキャンセルされました。"
                    InfoMsg1.Text = ""
                    Exit Sub
                End If
            Case Windows.Forms.MouseButtons.Right
        End Select
    End Sub

    ''' <summary>
    ''' 退避実行クリック処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExecClic()
        ' Reads the shutdown checkbox again, so the power-off decision is made at the time of this
        ' click.
        Dim result As DialogResult
        ' This is cleared so that only a step failing during this run can stop it.
        Continuflag = ""
        ''実行処理の確認
        If BackUpRootPath = "" Then
            ErrMsg1.Text = "バックアップ先のルートパス名が指定されていません"
            Exit Sub
        End If
        If chk_ShutDown.Checked = True Then
            result = MessageBox.Show("★バックアップ終了後に強制的にシャットダウンします。★" & vbCrLf &
                                     "起動中の他のアプリケーションがあれば全て終了してください。" & vbCrLf & vbCrLf &
                                     "バックアップ処理を開始してもいいですか？",
                                     "バックアップの確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
        Else
            result = MessageBox.Show("バックアップ処理を開始してもいいですか？",
                                    "バックアップの確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2)
        End If
        ' Both dialogs are YesNo, so anything other than No means the user chose Yes.
        If result <> DialogResult.No Then
            InfoMsg1.Text = "バックアップ中です しばらく時間がかかります"
            ' Update repaints the label at once, because the steps below run on the UI thread.
            InfoMsg1.Update()

            Threading.Thread.Sleep(1000)

            ' Runs first so that a run stopped by any later step leaves RkBackup.ini with no
            ' output section, which marks it as cancelled on the next open.
            Create_Backupini()                  ',.ini
            If Continuflag = "NG" Then
                Exit Sub
            End If
            ' Small folders are copied first. The document storage copy, usually the largest, runs
            ' last, after the database export.
            Backup_iniFolder()                  'iniフォルダを退避
            If Continuflag = "NG" Then
                Exit Sub
            End If
            Backup_EnvFolder()                  '動作環境格納フォルダを退避
            If Continuflag = "NG" Then
                Exit Sub
            End If
            Backup_Datafolder()                'データフォルダを退避
            If Continuflag = "NG" Then
                Exit Sub
            End If
            Backup_LogFolder()                 　'ログフォルダを退避
            If Continuflag = "NG" Then
                Exit Sub
            End If

            ' Backup_DataBase sets Continuflag when a table read fails; Backup_Storage does not.
            Backup_DataBase()                   '検索用テーブルをtsv形式で退避
            If Continuflag = "NG" Then
                Exit Sub
            End If
            Backup_Storage()                    '文書格納フォルダを退避

            ' This sets Backup_EndTime and BkResult, which Put_Log reads next, so it has to run
            ' before Put_Log. BkResult is set to 0 on every call. The run reaches this point only
            ' when no step above has set Continuflag to "NG".
            Result_Backupini()                  ',.iniの書き込み
            ' Reads Backup_EndTime and BkResult set just before, and BackUpRootPath with DD for
            ' the folder field.
            Put_Log()                           'logの書き込み
            Put_OpeLog()
            ' Copies the finished RkBackup.ini into the top of the day folder next to the copied
            ' subfolders.
            RkBackupini_Copy()                  '.INIファイルをコピー

            ' Forces a full bar, whatever count the last stage left as Maximum.
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 100

            lb_backupfile.Text = ""
            InfoMsg1.Text = "バックアップが正常に終了しました。"
            System.Windows.Forms.Application.DoEvents()
            ' 終了操作開始確認
            If chk_ShutDown.Checked = True Then
                ' Enables the shutdown privilege on this process's token. ExitWindowsEx needs it
                ' enabled to power the machine off.
                AdjustToken()
                ' EWX_FORCE ends running programs without asking them to close, which is why the
                ' confirmation asks the user to close other applications first.
                ExitWindowsEx(ExitWindows.EWX_POWEROFF Or ExitWindows.EWX_FORCE, 0)
            End If

        End If

    End Sub

    Public Shared Sub AdjustToken()
        ' Token privileges are only adjusted on NT-based Windows. On other platforms ExitWindowsEx
        ' is called without this step.
        If System.Environment.OSVersion.Platform = PlatformID.Win32NT Then
            Dim hToken As IntPtr
            ' The token handle comes back in hToken. None of the calls in this method check their
            ' Boolean results.
            OpenProcessToken(GetCurrentProcess(),
                            40,
                            hToken)


            ' One entry whose Luid is filled below. The count of 1 matches the single pair the
            ' structure holds.
            Dim TP As New TOKEN_PRIVILEGES
            TP.Attributes = 2
            TP.PrivilegeCount = 1

            ' vbNullString passes a null system name, so the LUID is looked up on the local
            ' machine.
            LookupPrivilegeValue(vbNullString,
                                "SeShutdownPrivilege",
                                TP.Luid)

            ' False keeps the other privileges as they are and applies only the entry in TP.
            AdjustTokenPrivileges(hToken,
                                False,
                                TP,
                                0,
                                IntPtr.Zero,
                                IntPtr.Zero)
            ' The token handle must be released here because it was opened in this method.
            CloseHandle(hToken)
        End If

    End Sub

    ''' <summary>
    ''' 実行ボタン処理 マウス移動時にハイライト表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        ' Hovering swaps the plain button for the highlighted one. The click handler is attached
        ' to btn_exec_m, so a click only starts the backup once the highlighted version is
        ' showing.
        btn_exec_m.Visible = True
        btn_exec.Visible = False
        btn_exec_e.Visible = False

    End Sub

    ''' <summary>
    ''' 実行ボタンマウスリーブ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        ' Leaving the highlighted button restores the plain one. btn_exec_e stays hidden in both
        ' states.
        btn_exec_m.Visible = False
        btn_exec.Visible = True
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' 戻るボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        ' Only a left click on the highlighted return button closes the screen.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left            'クリック
                RetuenClick()
            Case Windows.Forms.MouseButtons.Right
        End Select
    End Sub

    ''' <summary>
    ''' 戻るボタンクリック処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RetuenClick()
        ' Dispose closes the form directly, with no confirmation, even while labels show a
        ' finished or cancelled run.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 戻るボタン処理 マウスリーブ時にハイライト表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        ' Same hover swap as the execute button. btn_Rtn_m carries the click handler.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    ''' <summary>
    ''' 戻るボタンマウスリーブ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub


    ''' <summary>
    ''' ディレクトリとそのすべてのサブディレクトリに含まれるファイルの総数とサイズを返す
    ''' </summary>
    ''' <param name="dirInfo">調べるディレクトリを表すDirectoryInfo</param>
    ''' <returns>ディレクトリの総サイズ（バイト単位）</returns>
    Public Shared Function GetDirectorySize(
            ByVal dirInfo As System.IO.DirectoryInfo) As Long
        ' Adds this folder's own file lengths, then recurses into each subfolder. Files of 100 and
        ' 200 bytes plus a subfolder holding 50 bytes gives 350.
        Dim size As Long = 0
        'ディレクトリ内のファイルの合計サイズを調べる
        Dim fi As System.IO.FileInfo
        For Each fi In dirInfo.GetFiles()
            size += fi.Length
        Next fi

        'サブディレクトリのファイルの合計サイズを調べる
        Dim diSub As System.IO.DirectoryInfo
        ' Any exception from a subfolder, such as an access error, leaves the whole recursion.
        ' Directory_Size catches it and reports it.
        For Each diSub In dirInfo.GetDirectories()
            'サブディレクトリのサイズを調べ、加算
            size += GetDirectorySize(diSub)

        Next diSub

        Return size
    End Function

    'サブディレクトリも含めてディレクトリをコピーする
    Public Sub CopyDirectory(sourceDirName As String, destDirName As String)
        'コピー先のディレクトリがないときは作る
        If Not System.IO.Directory.Exists(destDirName) Then
            ' Attributes are copied from the source only when the folder is created here. An
            ' existing target folder keeps its own attributes.
            System.IO.Directory.CreateDirectory(destDirName)
            'コピー先のディレクトリに属性をコピーする場合
            System.IO.File.SetAttributes(destDirName,
                System.IO.File.GetAttributes(sourceDirName))
        End If

        'コピー先のディレクトリ名の末尾に"\"をつける
        If destDirName(destDirName.Length - 1) <>
                System.IO.Path.DirectorySeparatorChar Then
            ' With the separator appended, "E:\Backup\Backup07\Data" plus "a.dat" becomes
            ' "E:\Backup\Backup07\Data\a.dat" in the copy below.
            destDirName = destDirName & System.IO.Path.DirectorySeparatorChar
        End If

        'コピー元のディレクトリにあるファイルをコピー
        Dim fileName As String
        ' GetFiles without a search option lists only this folder's files. Subfolders are handled
        ' by the recursive call below.
        For Each fileName In System.IO.Directory.GetFiles(sourceDirName)
            ' Overwrite is True, so a same-day rerun or next month's run replaces same-named
            ' files. Files removed from the source stay in the backup folder.
            System.IO.File.Copy(fileName, destDirName &
                System.IO.Path.GetFileName(fileName), True)
            lb_backupfile.Text = fileName
            ' One step per file, matching the per-file counts from Directory_FileCount.
            ProgressBar1.PerformStep()
            lb_backupfile.Update()
            ProgressBar1.Refresh()
            ' DoEvents after each file keeps the label and bar repainting during a copy that runs
            ' on the UI thread.
            System.Windows.Forms.Application.DoEvents()
        Next fileName

        'コピー元のディレクトリにあるディレクトリについて、再帰的に呼び出す
        Dim dirName As String
        ' Recursing with the subfolder's name under the target rebuilds the same tree. Exceptions
        ' are not caught here and go back to the Backup_* caller.
        For Each dirName In System.IO.Directory.GetDirectories(sourceDirName)
            CopyDirectory(dirName, destDirName &
                System.IO.Path.GetFileName(dirName))
        Next dirName
    End Sub

    ''' <summary>
    ''' ログ出力処理
    ''' </summary>
    ''' <param name="Action"></param>
    ''' <remarks></remarks>
    Public Sub zzPut_OpeLog(ByVal Action)
        ' The account is the Windows user name of the process, not the login ID that Put_OpeLog
        ' passes.
        Dim Account As String = System.Environment.UserName         '利用者
        Dim logFilePath As String
        logFilePath = System_Log_Folder & "\RkOpelog.csv"             'ログファイル名
        Dim logFstream As IO.FileStream
        Dim logSw As IO.StreamWriter = Nothing
        Try
            logFstream = New IO.FileStream(logFilePath, IO.FileMode.Append)
            logSw = New IO.StreamWriter(logFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(logFilePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください。",
                         "Put_OpeLog", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim logbuf As String
        ' One CSV line of action, user, current time, and the backup root, document count and
        ' total size as the labels show them.
        logbuf = Action & "," & Account & "," & Now & "," & lb_BackUpRootPath.Text & "," & LB_DocCount.Text & "," & LB_TotalSize.Text
        logSw.WriteLine(logbuf)
        logSw.Close()
        logSw.Dispose()

    End Sub

    ''検索用データベース格納テーブル　→　バックアップ
    ''' <summary>
    ''' 検索用データベース(tbl_DocRegdb, tbl_UserAccount)をエクスポート処理
    ''' 検索用データベーステーブルデータを、tsv形式に出力(エクスポート)し、
    ''' 出力したファイルを退避する 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Backup_DataBase()

        ' Runs the count before each export, because both exports size their arrays and progress
        ' bars from these counts.
        InfoMsg1.Text = "テーブルのバックアップを開始します。"

        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(1000)


        '' SQLサーバから検索用データベース格納テーブルのレコード数を取得する
        Dim targetTable As String = "tbl_DocRegdb"
        ' DocRegDBCount receives the row count through ByRef. On failure it keeps its earlier
        ' value and Continuflag becomes "NG".
        Get_TableCount(targetTable, DocRegDBCount)
        If Continuflag = "NG" Then
            Exit Sub
        End If

        '' SQLサーバから取得した検索用データベース格納テーブルを、tsvに書き込む
        Export_DocRegDBTable()
        If Continuflag = "NG" Then
            Exit Sub
        End If

        '' SQLサーバから利用者情報テーブルのレコード数を取得する
        targetTable = "tbl_UserAccount"
        ' A failure on this second table stops the run after the first TSV has already been
        ' written.
        Get_TableCount(targetTable, UserAccountCount)
        If Continuflag = "NG" Then
            Exit Sub
        End If

        '' SQLサーバから取得した利用者情報テーブルを、tsvに書き込む
        Export_UserAccountTable()


        ' Export_UserAccountTable can set "NG". ExecClic checks that after this method returns.
        InfoMsg1.Text = "テーブルのバックアップが終了しました。"
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(1000)
    End Sub
    ''' <summary>
    ''' テーブルレコード数を取得する
    ''' </summary>
    ''' <param name="targetTable"></param>
    ''' <param name="TableCount"></param>
    ''' <remarks></remarks>
    Public Sub Get_TableCount(ByVal targetTable, ByRef TableCount)
        ' Used for both tables. The count then sizes the arrays and progress bars in the two
        ' export methods.
        Try
            Using connection As New SqlConnection()
                connection.ConnectionString = ConectionStringText
                Dim command As SqlCommand = connection.CreateCommand()

                ' With an empty connection string, Open throws and the Catch below sets "NG".
                ' Using disposes the connection on every path.
                connection.Open() 'コネクションの生成

                command.CommandTimeout = 120
                ' The name goes in square brackets with each "]" doubled, so it stays one
                ' identifier. "tbl_DocRegdb" becomes "[tbl_DocRegdb]".
                command.CommandText = "SELECT COUNT(*) FROM [" & Replace(CStr(targetTable), "]", "]]") & "]"
                command.ExecuteNonQuery()
                ' COUNT(*) returns an Integer, which reaches the caller's variable through ByRef.
                ' On an error, a message box appears, Continuflag is set to "NG" and the
                ' caller's count keeps its previous value.
                TableCount = command.ExecuteScalar()
            End Using
        Catch ex As Exception
            ' The full exception text is shown, including its stack trace.
            MessageBox.Show(ex.ToString)
            Continuflag = "NG"
        End Try
    End Sub
    Public Sub Export_DocRegDBTable()
        ' Same value the Shown handler built. It is rebuilt here from OT_TopFolder_Path.
        dbBackupFolder = OT_TopFolder_Path + "\DB"
        Dim filePath As String = OT_TopFolder_Path + "\DB\DocRegDB_Backup.tsv"
        Dim strDirectoryPath As String = System.IO.Path.GetDirectoryName(filePath)
        ' CreateDirectory also creates any missing parent folders, including the day folder on a
        ' first run.
        If Not System.IO.Directory.Exists(strDirectoryPath) Then
            System.IO.Directory.CreateDirectory(strDirectoryPath)
        End If

        ' These 1001-element arrays are replaced below by arrays sized from the row count.
        Dim str_tbl_TimeStamp(1000) As String
        Dim str_tbl_DocKind(1000) As String
        Dim str_tbl_RegUserAccount(1000) As String
        Dim str_tbl_アクセス権(1000) As String
        Dim str_tbl_保存期限(1000) As String
        Dim str_tbl_KeyItem1(1000) As String
        Dim str_tbl_KeyItem2(1000) As String
        Dim str_tbl_KeyItem3(1000) As String
        Dim str_tbl_KeyItem4(1000) As String
        Dim str_tbl_KeyItem5(1000) As String
        Dim str_tbl_KeyItem6(1000) As String
        Dim str_tbl_KeyItem7(1000) As String
        Dim str_tbl_KeyItem8(1000) As String
        Dim str_tbl_RegFilePath(1000) As String

        ' VB's array bound is an upper index, so a count of 3 gives indices 0 to 3. That is one
        ' more slot than the rows written.
        str_tbl_TimeStamp = New String(DocRegDBCount) {}
        str_tbl_DocKind = New String(DocRegDBCount) {}
        str_tbl_RegUserAccount = New String(DocRegDBCount) {}
        str_tbl_アクセス権 = New String(DocRegDBCount) {}
        str_tbl_保存期限 = New String(DocRegDBCount) {}
        str_tbl_KeyItem1 = New String(DocRegDBCount) {}
        str_tbl_KeyItem2 = New String(DocRegDBCount) {}
        str_tbl_KeyItem3 = New String(DocRegDBCount) {}
        str_tbl_KeyItem4 = New String(DocRegDBCount) {}
        str_tbl_KeyItem5 = New String(DocRegDBCount) {}
        str_tbl_KeyItem6 = New String(DocRegDBCount) {}
        str_tbl_KeyItem7 = New String(DocRegDBCount) {}
        str_tbl_KeyItem8 = New String(DocRegDBCount) {}
        str_tbl_RegFilePath = New String(DocRegDBCount) {}

        InfoMsg1.Text = "検索用データベースのエクスポートの準備をしています"
        ' One progress step per exported row in the write loop below.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = DocRegDBCount
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0

        System.Windows.Forms.Application.DoEvents()

        Dim strAdapter As SqlDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable

        Try
            Using connection As New SqlConnection()
                connection.ConnectionString = ConectionStringText
                Dim command As SqlCommand = connection.CreateCommand()

                connection.Open() 'コネクションの生成

                Dim selectSQL As String
                ' Reads every row. Columns are then picked by name, so column order in the table
                ' does not matter.
                selectSQL = "SELECT * FROM dbo.tbl_DocRegdb"
                CrtCommand = ""

                command.CommandText = selectSQL
                command.ExecuteNonQuery()
                Dim i As Integer
                command.CommandTimeout = 120

                Dim reader As SqlDataReader = command.ExecuteReader()
                While reader.Read()
                    ' Each field starts as "". A DBNull column's ToString is "", so null values
                    ' stay "" in the TSV.
                    str_tbl_TimeStamp(i) = ""
                    If reader("tbl_TimeStamp").ToString <> "" Then
                        ' CType to String also converts non-string column types, such as dates or
                        ' numbers, using the current culture.
                        str_tbl_TimeStamp(i) = CType(reader("tbl_TimeStamp"), String)
                    End If
                    str_tbl_DocKind(i) = ""
                    If reader("tbl_DocKind").ToString <> "" Then
                        str_tbl_DocKind(i) = CType(reader("tbl_DocKind"), String)
                    End If
                    str_tbl_RegUserAccount(i) = ""
                    If reader("tbl_登録者").ToString <> "" Then
                        str_tbl_RegUserAccount(i) = CType(reader("tbl_登録者"), String)
                    End If
                    str_tbl_アクセス権(i) = ""
                    If reader("tbl_アクセス権").ToString <> "" Then
                        str_tbl_アクセス権(i) = CType(reader("tbl_アクセス権"), String)
                    End If
                    str_tbl_保存期限(i) = ""
                    If reader("tbl_保存期限").ToString <> "" Then
                        str_tbl_保存期限(i) = CType(reader("tbl_保存期限"), String)
                    End If
                    str_tbl_KeyItem1(i) = ""
                    If reader("tbl_KeyItem1").ToString <> "" Then
                        str_tbl_KeyItem1(i) = CType(reader("tbl_KeyItem1"), String)
                    End If
                    str_tbl_KeyItem2(i) = ""
                    If reader("tbl_KeyItem2").ToString <> "" Then
                        str_tbl_KeyItem2(i) = CType(reader("tbl_KeyItem2"), String)
                    End If
                    str_tbl_KeyItem3(i) = ""
                    If reader("tbl_KeyItem3").ToString <> "" Then
                        str_tbl_KeyItem3(i) = CType(reader("tbl_KeyItem3"), String)
                    End If
                    str_tbl_KeyItem4(i) = ""
                    If reader("tbl_KeyItem4").ToString <> "" Then
                        str_tbl_KeyItem4(i) = CType(reader("tbl_KeyItem4"), String)
                    End If
                    str_tbl_KeyItem5(i) = ""
                    If reader("tbl_KeyItem5").ToString <> "" Then
                        str_tbl_KeyItem5(i) = CType(reader("tbl_KeyItem5"), String)
                    End If
                    str_tbl_KeyItem6(i) = ""
                    If reader("tbl_KeyItem6").ToString <> "" Then
                        str_tbl_KeyItem6(i) = CType(reader("tbl_KeyItem6"), String)
                    End If
                    str_tbl_KeyItem7(i) = ""
                    If reader("tbl_KeyItem7").ToString <> "" Then
                        str_tbl_KeyItem7(i) = CType(reader("tbl_KeyItem7"), String)
                    End If
                    str_tbl_KeyItem8(i) = ""
                    If reader("tbl_KeyItem8").ToString <> "" Then
                        str_tbl_KeyItem8(i) = CType(reader("tbl_KeyItem8"), String)
                    End If
                    str_tbl_RegFilePath(i) = ""
                    If reader("tbl_regfilepath").ToString <> "" Then
                        str_tbl_RegFilePath(i) = CType(reader("tbl_regfilepath"), String)
                    End If

                    ' i is the next free slot. It starts at 0 because VB initialises Integer
                    ' locals.
                    i = i + 1
                End While
            End Using
        Catch ex As Exception
            MessageBox.Show("検索用データベーステーブルの格納処理でエラーが発生しました。" & vbCrLf &
                        "エラー内容：" & ex.Message & vbCrLf &
                    "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", " Export_DocRegDBTable", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            Exit Sub
        End Try
        '' SQLサーバから取得した検索用データベース格納テーブルを、tsvに書き込む
        InfoMsg1.Text = "検索用データベースをtsv形式に出力しています"
        System.Windows.Forms.Application.DoEvents()


        Dim writer As System.IO.StreamWriter
        Dim oFstream As IO.FileStream
        Dim oSw As IO.StreamWriter = Nothing
        Try
            ' FileMode.Create overwrites the TSV from an earlier run in the same day folder.
            oFstream = New IO.FileStream(filePath, IO.FileMode.Create)
            oSw = New IO.StreamWriter(oFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(filePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください",
                         "IOException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returns without setting Continuflag, so ExecClic goes on to the next steps.
            Exit Sub
        End Try
        Dim strBuffer As String
        ' Each line holds 14 tab-separated fields, each followed by a tab, so every line ends with
        ' a trailing tab. With a count of 0 the file is created empty.
        For ix As Integer = 0 To DocRegDBCount - 1
            strBuffer = str_tbl_TimeStamp(ix) & vbTab &
                        str_tbl_DocKind(ix) & vbTab &
                        str_tbl_RegUserAccount(ix) & vbTab &
                        str_tbl_アクセス権(ix) & vbTab &
                        str_tbl_保存期限(ix) & vbTab &
                        str_tbl_KeyItem1(ix) & vbTab &
                        str_tbl_KeyItem2(ix) & vbTab &
                        str_tbl_KeyItem3(ix) & vbTab &
                        str_tbl_KeyItem4(ix) & vbTab &
                        str_tbl_KeyItem5(ix) & vbTab &
                        str_tbl_KeyItem6(ix) & vbTab &
                        str_tbl_KeyItem7(ix) & vbTab &
                        str_tbl_KeyItem8(ix) & vbTab &
                        str_tbl_RegFilePath(ix) & vbTab
            oSw.WriteLine(strBuffer)
            ProgressBar1.PerformStep()
            ProgressBar1.Update()
        Next ix
        ' Close flushes the text and closes the FileStream under it.
        oSw.Close()
        InfoMsg1.Text = "検索用データベーステーブルをtsv形式で出力しました"
        ' Guarded because a count of 0 would give -1, which is below Minimum.
        If DocRegDBCount > 0 Then
            ProgressBar1.Value = DocRegDBCount - 1
        End If
        ProgressBar1.Refresh()
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(1000)

    End Sub

    Public Sub Export_UserAccountTable()
        ' Written into the same DB subfolder as the first table's TSV.
        Dim filePath = OT_TopFolder_Path + "\DB\利用者情報テーブルBackup.tsv"
        Dim strDirectoryPath As String = System.IO.Path.GetDirectoryName(filePath)
        If Not System.IO.Directory.Exists(strDirectoryPath) Then
            System.IO.Directory.CreateDirectory(strDirectoryPath)
        End If

        ' Sized directly from UserAccountCount, which gives count + 1 slots for the same reason as
        ' in the first export.
        Dim str_UserID(UserAccountCount) As String        ''　利用者No[10]　',
        Dim str_Password(UserAccountCount) As String    ''　端末上新[20]　PRN1_DeviceName [DevMode60]  ',
        Dim str_UserName(UserAccountCount) As String     ''　PRN1_DevMode1[DevMode220]',
        Dim str_PrivilegeCode(UserAccountCount) As String ' tbl_UserPriviliegeCode 
        Dim str_RegDate(UserAccountCount) As String
        Dim str_LastupDataTime(UserAccountCount) As String
        Dim str_Register(UserAccountCount) As String
        Dim str_DocSearch(UserAccountCount) As String
        Dim str_DocWatch(UserAccountCount) As String
        Dim str_DocUpdate(UserAccountCount) As String
        Dim str_DocMove(UserAccountCount) As String
        Dim str_DocDelete(UserAccountCount) As String
        Dim str_DocSave(UserAccountCount) As String
        Dim str_DocReStore(UserAccountCount) As String
        Dim str_UserAccountMng(UserAccountCount) As String
        ProgressBar1.Minimum = 0
        ' Maximum is one less than the row count, so the last PerformStep is held at Maximum.
        ProgressBar1.Maximum = UserAccountCount - 1
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0

        Dim strAdapter As SqlDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable

        Try
            Using connection As New SqlConnection()
                connection.ConnectionString = ConectionStringText
                Dim command As SqlCommand = connection.CreateCommand()

                connection.Open() 'コネクションの生成

                Dim selectSQL As String
                selectSQL = "SELECT * FROM dbo.tbl_UserAccount"
                CrtCommand = ""

                command.CommandText = selectSQL
                command.ExecuteNonQuery()
                Dim i As Integer
                Dim reader As SqlDataReader = command.ExecuteReader()
                While reader.Read()
                    ' Unlike the first export, fields are not preset to "", so a null column
                    ' leaves Nothing. The & operator writes that as an empty field.
                    If reader("UserID").ToString <> "" Then
                        str_UserID(i) = CType(reader("UserID"), String)
                    End If
                    If reader("Password").ToString <> "" Then
                        str_Password(i) = CType(reader("Password"), String)
                    End If
                    If reader("利用者名").ToString <> "" Then
                        str_UserName(i) = CType(reader("利用者名"), String)
                    End If
                    If reader("利用者資格").ToString <> "" Then
                        str_PrivilegeCode(i) = CType(reader("利用者資格"), String)
                    End If
                    If reader("登録日").ToString <> "" Then
                        str_RegDate(i) = CType(reader("登録日"), String)
                    End If
                    If reader("最終更新日時").ToString <> "" Then
                        str_LastupDataTime(i) = CType(reader("最終更新日時"), String)
                    End If
                    If reader("登録").ToString <> "" Then
                        str_Register(i) = CType(reader("登録"), String)
                    End If
                    If reader("検索").ToString <> "" Then
                        str_DocSearch(i) = CType(reader("検索"), String)
                    End If
                    If reader("閲覧").ToString <> "" Then
                        str_DocWatch(i) = CType(reader("閲覧"), String)
                    End If
                    If reader("修正").ToString <> "" Then
                        str_DocUpdate(i) = CType(reader("修正"), String)
                    End If
                    If reader("移動").ToString <> "" Then
                        str_DocMove(i) = CType(reader("移動"), String)
                    End If
                    If reader("削除").ToString <> "" Then
                        str_DocDelete(i) = CType(reader("削除"), String)
                    End If
                    If reader("退避").ToString <> "" Then
                        str_DocSave(i) = CType(reader("退避"), String)
                    End If
                    If reader("復元").ToString <> "" Then
                        str_DocReStore(i) = CType(reader("復元"), String)
                    End If
                    If reader("管理").ToString <> "" Then
                        str_UserAccountMng(i) = CType(reader("管理"), String)
                    End If
                    ' Rows are stored in read order. The TSV keeps the order the query returned.
                    i = i + 1
                End While
            End Using
        Catch ex As Exception
            MessageBox.Show("利用者情報テーブルの格納処理でエラーが発生しました。" & vbCrLf &
                        "エラー内容：" & ex.Message & vbCrLf & "行番号　：" & ex.StackTrace &
                    vbCrLf & vbCrLf &
                    "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", " Export_UserAccountTable", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            Exit Sub
        End Try

        '' SQLサーバから取得した利用者情報テーブルを、tsvに書き込む
        Dim writer As System.IO.StreamWriter
        Dim oFstream As IO.FileStream
        Dim oSw As IO.StreamWriter = Nothing
        Try
            ' FileMode.Create replaces any earlier TSV of this table in the day folder.
            oFstream = New IO.FileStream(filePath, IO.FileMode.Create)
            oSw = New IO.StreamWriter(oFstream, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(filePath + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                          "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください",
                         "IOException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim strBuffer As String
        ' VB treats Nothing as equal to "", so the loop stops at the first row whose UserID is
        ' null or empty. Rows after it are not written. With 5 rows and an empty ID in the third,
        ' only the first two lines appear.
        For i As Integer = 0 To UserAccountCount - 1
            If str_UserID(i) = "" Then
                Exit For
            End If
            ' Fifteen tab-separated fields in table column order, each followed by a tab, so every
            ' line ends with a tab.
            strBuffer = str_UserID(i) & vbTab &
                        str_Password(i) & vbTab &
                        str_UserName(i) & vbTab &
                        str_PrivilegeCode(i) & vbTab &
                        str_RegDate(i) & vbTab &
                        str_LastupDataTime(i) & vbTab &
                        str_Register(i) & vbTab &
                        str_DocSearch(i) & vbTab &
                        str_DocWatch(i) & vbTab &
                        str_DocUpdate(i) & vbTab &
                        str_DocMove(i) & vbTab &
                        str_DocDelete(i) & vbTab &
                        str_DocSave(i) & vbTab &
                        str_DocReStore(i) & vbTab &
                        str_UserAccountMng(i) & vbTab
            oSw.WriteLine(strBuffer)
            ProgressBar1.PerformStep()
            ProgressBar1.Update()
        Next i
        oSw.Close()
        InfoMsg1.Text = "利用者情報テーブルをtsv形式で出力しました"
        ' Sets the bar to its Maximum, since Maximum was set to the same count minus one.
        ProgressBar1.Value = UserAccountCount - 1
        ProgressBar1.Refresh()
        System.Windows.Forms.Application.DoEvents()
        ' The pause keeps the finish message on screen before Backup_DataBase shows its own
        ' message.
        Threading.Thread.Sleep(1000)

    End Sub

End Class
