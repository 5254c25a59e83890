' Final step of a setup wizard: the form takes a scan folder, a backup folder and a SQL Server
' host name, prefilled with defaults. If a temporary control ini under the roaming application
' data folder exists, Load restores the values saved there into private fields. The set button
' checks the inputs, creates any missing folders, and writes three ini files through
' PutMasterlist.PutDBlist from those fields and the text boxes. The end button deletes the
' temporary ini and restarts the application. A user close asks for confirmation first.
Imports System.IO
Public Class Frm_envstep5
    ''' <summary>
    ''' Get_TempSystemCtl_ini calls SystemCtl with the file path before it reads any of this
    ''' object's properties.
    ''' </summary>
    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' These fields stay Nothing unless Get_TempSystemCtl_ini ran. Every ini writer below reads
    ''' them.
    ''' </summary>
    Dim CtlMode As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim System_Data_Folder As String
    Dim StorageRootPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    ''' <summary>
    ''' The same temporary ini is read in Load, rewritten by Put_TempSystemCtl and deleted by the
    ''' end button.
    ''' </summary>
    Dim TempSystemctlfile As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini\TempSystemctl.ini"
    ''' <summary>
    ''' Put_TempSystemCtl replaces this list with a new one on every save, so lines never pile up
    ''' across repeated saves.
    ''' </summary>
    Dim TempSystemctllist As List(Of String)
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frm_envstep5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Infomsg1.Text = "Scanフォルダを指定後、「設定内容を保存」をクリックします"
        Infomsg2.Text = ""
        ErrMsg1.Text = ""
        ' This default is overwritten only when the temporary ini supplies a non-empty
        ' ScanFolderPath.
        txb_Scanfolder.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\Scan"
        txb_BackUpRootPath.Text = "C:\Fenvibex\DocSearchsqldb\Backup"
        ' If there is no C: drive, the backup default moves under the user profile.
        If Not Directory.Exists("C:\") Then txb_BackUpRootPath.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Fenvibex\DocSearchsqldb\Backup"
        txb_SQLServerHostName.Text = "localhost"
        ' The file exists only when an earlier run or step saved one, so a first setup keeps the
        ' defaults.
        If System.IO.File.Exists(TempSystemctlfile) Then
            Get_TempSystemCtl_ini()
        End If
    End Sub
    ''' <summary>
    ''' TempSystemCtl読込
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Get_TempSystemCtl_ini()
        ' This call sits outside the Try, so only the property reads below fall under the empty
        ' Catch.
        GetTempctlini.SystemCtl(TempSystemctlfile)
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Quotes are stripped because Put_TempSystemCtl wraps paths in them, so "C:\Data" is
            ' held as C:\Data. If a property is Nothing, Replace throws and the Catch leaves every
            ' later field unset.
            System_Env_Folder = System_Env_Folder.Replace("""", "")
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace("""", "")
            System_Data_Folder = GetTempctlini.SystemDataFolder
            System_Data_Folder = System_Data_Folder.Replace("""", "")
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace("""", "")
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace("""", "")
            ' An empty value leaves the text box at its default or previous value.
            If ScanFolderPath <> "" Then
                txb_Scanfolder.Text = ScanFolderPath
            End If
            ' ScanPop is kept exactly as read, with no quote stripping, and it is written back
            ' unquoted.
            ScanPop = GetTempctlini.ScanPop
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frm_envstep5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only for a user close while the ini folder exists. Other close
        ' reasons, and closes before that folder exists, pass straight through.
        If e.CloseReason = CloseReason.UserClosing AndAlso System.IO.Directory.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini") = True Then
            Dim r As DialogResult = MessageBox.Show("⑤動作環境セットアップを中断します" _
                                    & vbCrLf & "動作環境の設定を中断しますか？" _
                                    & vbCrLf _
                                    & vbCrLf & "「はい」を応答すると、これまでの設定は保存されません。" _
                                    & vbCrLf & "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。" _
                                    , "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            ' Yes ends the application without writing anything from this form.
            If r = DialogResult.Yes Then
                '「はい」が選択された時
                Me.Dispose()
                Application.Exit()
            End If
            ' No cancels the close, so the wizard stays open on this step.
            If r = DialogResult.No Then
                '「いいえ」が選択された時
                e.Cancel = True
            End If
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' 参照ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_Scanfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Scanfolder.MouseMove
        ' While hovering, the button shows the darker shade. MouseLeave restores the lighter one.
        btn_Scanfolder.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Scanfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_Scanfolder.MouseLeave
        btn_Scanfolder.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_Scanfolder_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Scanfolder.MouseClick
        If e.Button = MouseButtons.Left Then
            ' The dialog is shared with the backup button. SelectedPath therefore starts from
            ' whatever either button last chose, even if this dialog is cancelled.
            FolderBrowserDialog1.ShowDialog()
            If FolderBrowserDialog1.SelectedPath <> "" Then
                txb_Scanfolder.Text = FolderBrowserDialog1.SelectedPath
            End If
        End If
    End Sub
    ''' <summary>
    ''' バックアップ先設定の参照ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_BackUpRootPath_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_BackUpRootPath.MouseClick
        If e.Button = MouseButtons.Left Then
            FolderBrowserDialog1.ShowDialog()
            If FolderBrowserDialog1.SelectedPath <> "" Then
                txb_BackUpRootPath.Text = FolderBrowserDialog1.SelectedPath
            End If
        End If
    End Sub

    Private Sub btn_BackUpRootPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_BackUpRootPath.MouseMove
        btn_BackUpRootPath.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_BackUpRootPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_BackUpRootPath.MouseLeave
        btn_BackUpRootPath.BackColor = Color.FromArgb(147, 169, 203)
    End Sub
    ''' <summary>
    ''' TempSystemCtl生成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Put_TempSystemCtl()
        ' The error label is cleared so that no message from an earlier attempt stays on screen.
        ErrMsg1.Text = ""
        TempSystemctllist = New List(Of String)
        ' A VB string comparison treats Nothing as "", so unset fields are omitted. For example,
        ' with only ScanFolderPath set, the file gets that single line.
        If CtlMode <> "" Then TempSystemctllist.Add("CtlMode=" & CtlMode)
        ' Paths are wrapped in quotes, matching the quote stripping in Get_TempSystemCtl_ini.
        If System_Env_Folder <> "" Then TempSystemctllist.Add("SystemEnvFolder=""" & System_Env_Folder & """")
        If System_Log_Folder <> "" Then TempSystemctllist.Add("SystemLogFolder=""" & System_Log_Folder & """")
        If System_Data_Folder <> "" Then TempSystemctllist.Add("SystemDataFolder=""" & System_Data_Folder & """")
        If StorageRootPath <> "" Then TempSystemctllist.Add("StorageRootPath=""" & StorageRootPath & """")
        If ScanFolderPath <> "" Then TempSystemctllist.Add("ScanFolderPath=""" & ScanFolderPath & """")
        If ScanPop <> "" Then TempSystemctllist.Add("ScanPop=" & ScanPop)
        '
        PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)
    End Sub

    Private Sub btn_Returen_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Returen.MouseClick
        If e.Button = MouseButtons.Left Then
            ' This form is hidden before step 4 opens, and ShowDialog blocks this handler until
            ' step 4 closes.
            Me.Hide()
            ' This handler stays here until step 4's dialog closes.
            frm_envstep4.ShowDialog()
        End If
    End Sub

    Private Sub btn_Set_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Set.MouseMove
        ' The two buttons swap on hover. Only btn_Set_m handles clicks, so saving needs the
        ' pointer to pass over btn_Set first.
        btn_Set.Visible = False
        btn_Set_m.Visible = True
    End Sub

    Private Sub btn_Set_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Set_m.MouseLeave
        btn_Set.Visible = True
        btn_Set_m.Visible = False
    End Sub

    Private Sub btn_Set_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Set_m.MouseClick
        If e.Button = MouseButtons.Left Then
            ErrMsg1.Text = ""
            Infomsg1.Text = ""
            Infomsg2.Text = ""
            ' The checks run in order and stop at the first empty field, so only one error is
            ' shown at a time.
            If txb_Scanfolder.Text = "" Then
                ErrMsg1.Text = "Scanフォルダが指定されていません"
                Exit Sub
            End If
            If txb_BackUpRootPath.Text = "" Then
                ErrMsg1.Text = "バックアップ先フォルダが指定されていません"
                Exit Sub
            End If
            If txb_SQLServerHostName.Text = "" Then
                ErrMsg1.Text = "SQLServerのが指定されていません"
                Exit Sub
            End If
            ' Folders are created before any ini is written. A CreateDirectory failure reaches the
            ' Catch with no file written yet.
            Try
                If Directory.Exists(txb_Scanfolder.Text) = False Then
                    Directory.CreateDirectory(txb_Scanfolder.Text)
                End If

                If Directory.Exists(txb_BackUpRootPath.Text) = False Then
                    Directory.CreateDirectory(txb_BackUpRootPath.Text)
                End If
                '
                ScanFolderPath = txb_Scanfolder.Text
                'TempSystemCtl生成
                Put_TempSystemCtl()
                'SystemCommon生成
                Put_syscommon()
                'SystemCtl生成
                Put_SystemCtl()
                lb_msg1.Text = ""
                lb_msg2.Text = ""
                Infomsg1.Text = "動作環境の設定が完了しました。"
                Infomsg2.Text = "製品版としてご利用される場合は、環境設定からライセンス情報を入力してください"
                lb_Complte.Text = "　完　了　"
                ' DoEvents lets the completion labels repaint before the buttons change.
                Application.DoEvents()
                ' Both set buttons are hidden, so the files cannot be written again from this
                ' screen. Only the end button is left.
                btn_Set.Visible = False
                btn_Set_m.Visible = False
                btn_End_m.Visible = True
            Catch ex As Exception
                ' Files written before the failing step stay on disk. The exception message is
                ' shown instead of the completion text.
                ErrMsg1.Text = ex.Message

            End Try
        End If
    End Sub
    ''' <summary>
    ''' SystemCommon生成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Put_syscommon()
        ' This file is fully overwritten each time, under a fixed section header.
        Dim syscommonfile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini\SystemCommon.ini"
        Dim syscommonList As New List(Of String)
        syscommonList.Add("[RkSystemCommon_Input]")
        ' These come only from the temporary ini. If it was never loaded, each key is written as
        ' an empty quoted value.
        syscommonList.Add("SystemEnvFolder=""" & System_Env_Folder & """")
        syscommonList.Add("SystemLogFolder=""" & System_Log_Folder & """")
        syscommonList.Add("SystemDataFolder=""" & System_Data_Folder & """")
        PutMasterlist.PutDBlist(syscommonfile, syscommonList)
    End Sub
    ''' <summary>
    ''' SystemCtl生成
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Put_SystemCtl()
        Dim Systemctlfile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini\SystemCtl.ini"
        Dim SystemctlList As New List(Of String)
        SystemctlList.Add("[DocSearchCtl_Input]")
        ' CtlMode is always Exec here, unlike the temporary ini, which keeps the loaded mode.
        SystemctlList.Add("CtlMode=Exec")
        ' The host name is written unquoted, while the path values are quoted.
        SystemctlList.Add("SQLServerHostName=" & txb_SQLServerHostName.Text)
        SystemctlList.Add("StorageRootPath=""" & StorageRootPath & """")
        SystemctlList.Add("BackUpRootPath=""" & txb_BackUpRootPath.Text & """")
        SystemctlList.Add("ScanFolderPath=""" & ScanFolderPath & """")
        ' SaveLogDate and ScanPop are fixed constants here. The ScanPop read from the temporary
        ' ini is not used in this file.
        SystemctlList.Add("SaveLogDate=60")
        SystemctlList.Add("ScanPop=0")
        PutMasterlist.PutDBlist(Systemctlfile, SystemctlList)
    End Sub

    Private Sub btn_End_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_End_m.MouseClick
        If e.Button = MouseButtons.Left Then
            MessageBox.Show("動作環境セットアップを完了しました。" _
                            & vbCrLf & "プログラムを再起動することでご利用いただけます。" _
                            & vbCrLf _
                            & vbCrLf & "製品版としてお使いいただくには、[環境設定]からライセンス情報を登録してください" _
                            & vbCrLf & "ライセンス情報を登録しない場合は「試供版」としてご利用いただけます。" _
                            , "完了の確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Try
                ' The temporary ini is deleted so that this form's Load finds no saved values next
                ' time.
                If System.IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini\TempSystemctl.ini") Then
                    System.IO.File.Delete(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini\TempSystemctl.ini")
                End If
                ' Any exception from the delete or the restart is swallowed by the empty Catch.
                Application.Restart()
                ' Under Mono the hidden steps stay in their dialogs' loops after Restart's Exit: this
                ' process ends here, once the new one is started.
                End
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
