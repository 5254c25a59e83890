' First step of a setup wizard: it picks the folder that will hold the working environment and
' saves it to a settings file under the user's roaming application data. On load, values saved
' earlier are read from that file into the form's fields. On Next, the chosen folder is created if
' needed and every field is written back as key=value lines. The form then hides and shows the
' second step modally. Closing the window by hand asks for confirmation before the setup is
' abandoned.
Imports System.IO
Imports tempSystemctl
Imports PutMasterlist
Imports StackMasterlist
Public Class frm_envstep1
    Public GetTempctlini As New GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Dim copyright As String = "copyright SAMPLE WORKS"
    Dim CtlMode As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim System_Data_Folder As String
    Dim StorageRootPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    ''' <summary>
    ''' Settings file shared by the load path (Get_TempSystemCtl_ini) and the save path
    ''' (Put_TempSystemCtl).
    ''' </summary>
    Dim TempSystemctlfile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini\TempSystemctl.ini"
    Dim TempSystemctllist As List(Of String)

    Private Sub frm_envstep1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
        ' Makes sure the settings folder exists so the later save can write into it;
        ' CreateDirectory does nothing if it is already there.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini")
        txb_envfolder.Text = "C:\Fenvibex\DocSearchsqldb\env"
        ' Falls back to a folder under the user profile when drive C: is absent.
        If Not Directory.Exists("C:\") Then txb_envfolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Fenvibex\DocSearchsqldb\env"
        ' Without a saved file the fields stay Nothing; VB compares Nothing equal to "", so
        ' Put_TempSystemCtl later skips those keys.
        If File.Exists(TempSystemctlfile) = True Then Get_TempSystemCtl_ini()
    End Sub
    Sub Get_TempSystemCtl_ini()
        'システムコントロールテーブルへ書き込む為のパラメータを取得
        GetTempctlini.SystemCtl(TempSystemctlfile)
        ' An exception here stops the reading at that point, and it is swallowed; fields not yet
        ' reached keep their earlier values.
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Removes the double quotes that Put_TempSystemCtl wraps around paths, so "C:\x" is
            ' read back as C:\x.
            System_Env_Folder = System_Env_Folder.Replace(Chr(34), "")
            ' A saved folder replaces the default only when it is non-empty.
            If System_Env_Folder <> "" Then txb_envfolder.Text = System_Env_Folder
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace(Chr(34), "")
            System_Data_Folder = GetTempctlini.SystemDataFolder
            System_Data_Folder = System_Data_Folder.Replace(Chr(34), "")
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace(Chr(34), "")
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace(Chr(34), "")
            ' CtlMode and ScanPop are saved without quotes, so no stripping is needed for them.
            ScanPop = GetTempctlini.ScanPop
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frm_envstep1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only closes started by the user are confirmed; other close reasons pass straight
        ' through.
        If e.CloseReason = CloseReason.UserClosing AndAlso Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini") = True Then
            Dim result = MessageBox.Show("①動作環境セットアップを中断します" + vbCrLf +
                                             "動作環境の設定を中断しますか？" + vbCrLf + vbCrLf +
                                             "「はい」を応答すると、これまでの設定は保存されません。" + vbCrLf +
                                             "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。", "確認",
                                             MessageBoxButtons.YesNo,
                                             MessageBoxIcon.Exclamation,
                                             MessageBoxDefaultButton.Button2)
            ' Yes disposes the form without saving; No cancels the close and keeps the wizard
            ' open.
            If result = DialogResult.Yes Then
                Me.Dispose()
            ElseIf result = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btn_Envfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Envfolder.MouseMove
        ' Hover colour; MouseLeave restores the normal colour.
        btn_Envfolder.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Envfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_Envfolder.MouseLeave
        btn_Envfolder.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_Envfolder_Click(sender As Object, e As EventArgs) Handles btn_Envfolder.Click
        FolderBrowserDialog1.ShowDialog()
        ' An empty selection leaves the current folder text unchanged.
        If FolderBrowserDialog1.SelectedPath <> "" Then txb_envfolder.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btn_Next_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Next.MouseMove
        btn_Next.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Next_MouseLeave(sender As Object, e As EventArgs) Handles btn_Next.MouseLeave
        btn_Next.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        ErrMsg1.Text = ""
        If txb_envfolder.Text = "" Then
            ErrMsg1.Text = "動作環境格納フォルダが指定されていません"
        Else
            Try
                ' A failure to create the folder or to save is shown at the message box below, and
                ' the user stays on this step.
                If System.IO.Directory.Exists(txb_envfolder.Text) = False Then
                    System.IO.Directory.CreateDirectory(txb_envfolder.Text)
                End If
                ' Only the environment folder comes from this form; the other fields carry the
                ' values loaded from the file.
                System_Env_Folder = txb_envfolder.Text
                Put_TempSystemCtl()
                ' ShowDialog blocks until step 2 closes, while this form stays hidden.
                Me.Hide()
                Frm_envstep2.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list of settings lines on each call, so every value the form holds is
    ''' written out again.
    ''' </summary>
    Sub Put_TempSystemCtl()
        ErrMsg1.Text = ""
        TempSystemctllist = New List(Of String)
        ' Optional keys are left out when empty, but SystemEnvFolder is always written. For
        ' example, CtlMode=A with only the default folder gives two lines: CtlMode=A and
        ' SystemEnvFolder="C:\Fenvibex\DocSearchsqldb\env".
        If CtlMode <> "" Then        'SYSTEM Control 項目の構築
            TempSystemctllist.Add("CtlMode=" + CtlMode)
        End If
        TempSystemctllist.Add("SystemEnvFolder=" + Chr(34) + System_Env_Folder + Chr(34))
        If System_Log_Folder <> "" Then
            TempSystemctllist.Add("SystemLogFolder=" + Chr(34) + System_Log_Folder + Chr(34))
        End If
        If System_Data_Folder <> "" Then
            TempSystemctllist.Add("SystemDataFolder=" + Chr(34) + System_Data_Folder + Chr(34))
        End If
        If StorageRootPath <> "" Then
            TempSystemctllist.Add("StorageRootPath=" + Chr(34) + StorageRootPath + Chr(34))
        End If
        If ScanFolderPath <> "" Then
            TempSystemctllist.Add("ScanFolderPath=" + Chr(34) + ScanFolderPath + Chr(34))
        End If
        If ScanPop <> "" Then
            TempSystemctllist.Add("ScanPop=" + ScanPop)
        End If

        ' Hands the settings file path and the built lines to PutDBlist.
        PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)
    End Sub

End Class
