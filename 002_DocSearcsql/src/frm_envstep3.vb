' This wizard step lets the user pick the data storage folder and carries the other setup values
' forward in a shared temporary ini file. On load it proposes a default folder, then, if the ini
' exists, reloads earlier values into the form's fields through GetTempctlini. Next creates the
' chosen folder, rebuilds the ini lines from those fields through PutMasterlist, and opens the
' following step modally. Values only survive this step if the load-time read ran first, because
' blank fields are left out when writing.
Imports System.IO

Public Class frm_envstep3

    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist

    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Dim CtlMode As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim System_Data_Folder As String
    Dim StorageRootPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    ''' <summary>
    ''' The ini sits under the current user's roaming application data folder, so each Windows user
    ''' gets separate wizard state.
    ''' </summary>
    Dim TempSystemctlfile As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini\TempSystemctl.ini"
    Dim TempSystemctllist As List(Of String)

    Private Sub frm_envstep4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
        txb_Datafolder.Text = "C:\Fenvibex\DocSearchsqldb\Data"
        ' Without a C: drive the default moves to the user profile, e.g.
        ' C:\Users\name\Fenvibex\DocSearchsqldb\Data.
        If Not Directory.Exists("C:\") Then txb_Datafolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Fenvibex\DocSearchsqldb\Data"

        ' When the file is absent every field stays Nothing, and Put_TempSystemCtl then writes
        ' only SystemDataFolder.
        If (File.Exists(TempSystemctlfile)) Then
            Get_TempSystemCtl_ini()
        End If

    End Sub
    Public Sub Get_TempSystemCtl_ini()

        GetTempctlini.SystemCtl(TempSystemctlfile)

        Try
            CtlMode = GetTempctlini.CtlMode

            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Put_TempSystemCtl wraps path values in double quotes, so stripping them here lets a
            ' value go from "C:\Data" to C:\Data and back to "C:\Data" instead of gaining extra
            ' quotes.
            System_Env_Folder = System_Env_Folder.Replace(ControlChars.Quote, "")

            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace(ControlChars.Quote, "")

            System_Data_Folder = GetTempctlini.SystemDataFolder
            System_Data_Folder = System_Data_Folder.Replace(ControlChars.Quote, "")
            ' A blank stored data folder keeps the default set during Load.
            If (System_Data_Folder <> "") Then
                txb_Datafolder.Text = System_Data_Folder
            End If

            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace(ControlChars.Quote, "")
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace(ControlChars.Quote, "")
            ' CtlMode and ScanPop are written without quotes, so they are taken as read.
            ScanPop = GetTempctlini.ScanPop


        Catch ex As Exception

        End Try

    End Sub

    Private Sub frm_envstep4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The prompt appears only for a user-initiated close while the ini folder exists; other
        ' closes go ahead silently. Yes disposes the form and exits the whole application, and No
        ' cancels the close.
        If e.CloseReason = CloseReason.UserClosing AndAlso (Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini")) Then
            Dim result As DialogResult = MessageBox.Show("④動作環境セットアップを中断します" &
                                                                      vbCrLf & "動作環境の設定を中断しますか？" &
                                                                      vbCrLf &
                                                                      vbCrLf & "「はい」を応答すると、これまでの設定は保存されません。" &
                                                                      vbCrLf & "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。",
                                                                      "確認",
                                                                      MessageBoxButtons.YesNo,
                                                                      MessageBoxIcon.Exclamation,
                                                                      MessageBoxDefaultButton.Button2)
            If result = DialogResult.Yes Then
                Me.Dispose()
                Application.Exit()
            End If

            If result = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btn_DBfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DBfolder.MouseMove
        btn_DBfolder.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_DBfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_DBfolder.MouseLeave
        btn_DBfolder.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_DBfolder_Click(sender As Object, e As EventArgs) Handles btn_DBfolder.Click
        FolderBrowserDialog1.ShowDialog()
        ' An empty SelectedPath leaves the text box as it was.
        If (FolderBrowserDialog1.SelectedPath <> "") Then
            txb_Datafolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_Next_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Next.MouseMove
        btn_Next.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Next_MouseLeave(sender As Object, e As EventArgs) Handles btn_Next.MouseLeave
        btn_Next.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        ErrMsg1.Text = ""

        ' Only blank text is rejected here; a bad path makes CreateDirectory throw, and the catch
        ' shows its message.
        If (txb_Datafolder.Text = "") Then
            ErrMsg1.Text = "データ格納フォルダが存在していません"
            Exit Sub
        End If
        Try
            If Not Directory.Exists(txb_Datafolder.Text) Then
                Directory.CreateDirectory(txb_Datafolder.Text)
            End If

            ' The text box value is copied just before writing, so the ini always records the
            ' folder the user confirmed.
            System_Data_Folder = txb_Datafolder.Text
            Put_TempSystemCtl()

            ' ShowDialog blocks here until the next step closes, while this form stays hidden.
            Me.Hide()
            frm_envstep4.ShowDialog()

        Catch ex As Exception
            ErrMsg1.Text = ex.Message
        End Try
    End Sub
    Public Sub Put_TempSystemCtl()

        ErrMsg1.Text = ""
        ' A new list on each call keeps repeated Next clicks from adding duplicate lines.
        TempSystemctllist = New List(Of String)

        If (CtlMode <> "") Then
            TempSystemctllist.Add("CtlMode=" & CtlMode)
        End If

        If (System_Env_Folder <> "") Then
            TempSystemctllist.Add("SystemEnvFolder=" & ControlChars.Quote & System_Env_Folder & ControlChars.Quote)
        End If

        If (System_Log_Folder <> "") Then
            TempSystemctllist.Add("SystemLogFolder=" & ControlChars.Quote & System_Log_Folder & ControlChars.Quote)
        End If

        ' SystemDataFolder is the one key written unconditionally, even when blank.
        TempSystemctllist.Add("SystemDataFolder=" & ControlChars.Quote & System_Data_Folder & ControlChars.Quote)


        If (StorageRootPath <> "") Then
            TempSystemctllist.Add("StorageRootPath=" & ControlChars.Quote & StorageRootPath & ControlChars.Quote)
        End If

        If (ScanFolderPath <> "") Then
            TempSystemctllist.Add("ScanFolderPath=" & ControlChars.Quote & ScanFolderPath & ControlChars.Quote)
        End If

        If (ScanPop <> "") Then
            TempSystemctllist.Add("ScanPop=" & ScanPop)
        End If

        ' The target path and all built lines go to PutDBlist in one call.
        PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)

    End Sub

    ''' <summary>
    ''' Back writes nothing, so a change to the folder here is not saved.
    ''' </summary>
    Private Sub btn_Returen_Click(sender As Object, e As EventArgs) Handles btn_Returen.Click
        Me.Hide()
        Frm_envstep2.ShowDialog()
    End Sub
End Class
