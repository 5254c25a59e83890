' Second step of a setup wizard, where the user picks the folder for operation logs. On load, if
' the temporary control ini exists, Get_TempSystemCtl_ini copies its values into the form's fields
' and pre-fills the log folder box. Next creates the chosen folder and stores it in
' System_Log_Folder. It then calls Put_TempSystemCtl, which rebuilds the ini lines from every
' field, so values set in other steps survive only because load read them first. Back and Next
' hide this form and show the neighbouring step modally.
Imports System.IO
Imports StfSystemctl
Imports tempSystemctl
Imports PutMasterlist

Public Class Frm_envstep2
    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Dim copyright As String = "copyright Sample Works"

    Dim CtlMode As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim System_Data_Folder As String
    Dim StorageRootPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    ''' <summary>
    ''' The ini path this step shares with the other steps; whether the file exists decides if load
    ''' pre-fills anything.
    ''' </summary>
    Dim TempSystemctlfile As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini" + "\TempSystemctl.ini"
    Dim TempSystemctllist As List(Of String)

    Private Sub frm_envstep2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
        txb_logfolder.Text = "C:\Fenvibex\DocSearchsqldb\log"
        ' The default log path moves under the user profile when the C: drive root is missing.
        If Not Directory.Exists("C:\") Then txb_logfolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Fenvibex\DocSearchsqldb\log"

        If File.Exists(TempSystemctlfile) Then
            Call Get_TempSystemCtl_ini()
        End If

    End Sub

    ''' <summary>
    ''' Quotes are stripped because Put_TempSystemCtl writes path values wrapped in double quotes.
    ''' If any value is Nothing, Replace throws, the empty Catch swallows it, and fields assigned
    ''' before that point keep their values.
    ''' </summary>
    Public Sub Get_TempSystemCtl_ini()
        GetTempctlini.SystemCtl(TempSystemctlfile)
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            System_Env_Folder = System_Env_Folder.Replace("""", "")
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace("""", "")
            ' Only a non-empty stored log folder replaces the default set in Load.
            If Not System_Log_Folder = "" Then
                txb_logfolder.Text = System_Log_Folder
            End If
            System_Data_Folder = GetTempctlini.SystemDataFolder
            System_Data_Folder = System_Data_Folder.Replace("""", "")
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace("""", "")
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace("""", "")
            ScanPop = GetTempctlini.ScanPop

        Catch ex As Exception

        End Try

    End Sub

    Private Sub frm_envstep2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dim strpath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"
        ' The prompt appears only for user-initiated closes while the ini directory exists; the
        ' Application.Exit call below raises a different close reason, so it does not prompt
        ' again.
        If e.CloseReason = CloseReason.UserClosing AndAlso System.IO.Directory.Exists(strpath) Then

            Dim result = MessageBox.Show("②動作環境セットアップを中断します" & vbCrLf & "動作環境の設定を中断しますか？" & vbCrLf & vbCrLf & "「はい」を応答すると、これまでの設定は保存されません。" & vbCrLf & "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            ' Answering Yes ends the whole application without writing the ini.
            If result = DialogResult.Yes Then
                'フォームを閉じる
                Me.Dispose()
                Application.Exit()
            End If
            If result = DialogResult.No Then
                'フォームが閉じるのをキャンセル
                e.Cancel = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Hover colours; the same pair is used for btn_Next.
    ''' </summary>
    Private Sub btn_logfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_logfolder.MouseMove
        btn_logfolder.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_logfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_logfolder.MouseLeave
        btn_logfolder.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_logfolder_Click(sender As Object, e As EventArgs) Handles btn_logfolder.Click
        FolderBrowserDialog1.ShowDialog()
        ' The empty check keeps the current text when no folder has been selected.
        If Not FolderBrowserDialog1.SelectedPath = "" Then
            txb_logfolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_Next_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Next.MouseMove
        btn_Next.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Next_MouseLeave(sender As Object, e As EventArgs) Handles btn_Next.MouseLeave
        btn_Next.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    ''' <summary>
    ''' Failures from directory creation or saving are shown in ErrMsg1, and the wizard stays on
    ''' this step.
    ''' </summary>
    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        ErrMsg1.Text = ""
        If txb_logfolder.Text = "" Then
            ErrMsg1.Text = "操作履歴格納フォルダが指定されていません"
            Exit Sub
        End If
        Try
            If Not Directory.Exists(txb_logfolder.Text) Then
                Directory.CreateDirectory(txb_logfolder.Text)
            End If
            System_Log_Folder = txb_logfolder.Text
            Call Put_TempSystemCtl()

            Me.Hide()
            ' ShowDialog blocks here until step three closes.
            Frm_envstep3.ShowDialog()
        Catch ex As Exception
            ErrMsg1.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' In VB, Nothing = "" is True, so unset fields and empty fields are both left out.
    ''' SystemLogFolder is always written. Paths are quoted and CtlMode/ScanPop are not; a log
    ''' folder of C:\logs becomes SystemLogFolder="C:\logs".
    ''' </summary>
    Public Sub Put_TempSystemCtl()
        ErrMsg1.Text = ""

        TempSystemctllist = New List(Of String)
        If Not CtlMode = "" Then
            TempSystemctllist.Add("CtlMode=" & CtlMode)
        End If
        If Not System_Env_Folder = "" Then
            TempSystemctllist.Add("SystemEnvFolder=""" & System_Env_Folder + """")
        End If

        TempSystemctllist.Add("SystemLogFolder=""" & System_Log_Folder + """")
        If Not System_Data_Folder = "" Then
            TempSystemctllist.Add("SystemDataFolder=""" & System_Data_Folder + """")
        End If

        If Not StorageRootPath = "" Then
            TempSystemctllist.Add("StorageRootPath=""" & StorageRootPath + """")
        End If

        If Not ScanFolderPath = "" Then
            TempSystemctllist.Add("ScanFolderPath=""" & ScanFolderPath + """")
        End If
        If Not ScanPop = "" Then
            TempSystemctllist.Add("ScanPop=" & ScanPop)
        End If

        ' The ini is rebuilt from the list on each call, so any key left out above is not carried
        ' over from the old file.
        PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)
    End Sub

    ''' <summary>
    ''' Going back leaves this form hidden with its values intact, and step one is shown modally.
    ''' </summary>
    Private Sub btn_Returen_Click(sender As Object, e As EventArgs) Handles btn_Returen.Click
        Me.Hide()
        Frm_envstep1.ShowDialog()

    End Sub
End Class
