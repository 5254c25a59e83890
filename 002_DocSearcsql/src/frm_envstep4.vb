' One step of a setup sequence, where the user picks the root folder for stored documents and the
' choice goes to a per-user ini file. On load, the text box gets a default path, and if the ini
' exists, its settings are read through GetTempctlini into private fields with their quotes
' removed. Next creates the folder, builds the settings list in Put_TempSystemCtl, gives it to
' PutMasterlist.PutDBlist, and then opens the next step modally. The fields are shared state:
' loading them first lets earlier steps' values go back into the ini.
Imports tempSystemctl
Imports PutMasterlist

Public Class frm_envstep4
    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Private CtlMode As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    Private System_Data_Folder As String
    Private StorageRootPath As String
    Private ScanFolderPath As String
    Private ScanPop As String

    ' 2021/01/07 add start
    Private TempSystemctlfile As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini\TempSystemctl.ini"
    ' 2021/01/07 add end

    ' 2021/01/07 add start
    Private TempSystemctllist As List(Of String)
    ' 2021/01/07 add end

    Private Sub frm_envstep3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
        txb_StorageRootPath.Text = "C:\Fenvibex\DocSearchsqldb\DocumentRoot"
        ' Falls back to the user profile folder when the C:\ drive is missing.
        If Not System.IO.Directory.Exists("C:\") Then txb_StorageRootPath.Text = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Fenvibex\DocSearchsqldb\DocumentRoot"

        ' With no ini, the fields stay Nothing, and VB treats Nothing = "" as True, so
        ' Put_TempSystemCtl later skips those keys.
        If Not System.IO.File.Exists(TempSystemctlfile) Then Exit Sub

        Call Get_TempSystemCtl_ini()

    End Sub

    Public Sub Get_TempSystemCtl_ini()

        ' SystemCtl must parse the file before its properties are read below.
        Call GetTempctlini.SystemCtl(TempSystemctlfile)


        ' A property that returns Nothing makes Replace throw, and the Catch exits silently, so
        ' any fields after it keep their old values.
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Quotes are stripped here because Put_TempSystemCtl writes path values wrapped in
            ' quotes, which keeps a read and write round trip from doubling them.
            System_Env_Folder = System_Env_Folder.Replace(Chr(&H22), "")
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace(Chr(&H22), "")
            System_Data_Folder = GetTempctlini.SystemDataFolder
            System_Data_Folder = System_Data_Folder.Replace(Chr(&H22), "")
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace(Chr(&H22), "")

            ' An empty stored value keeps the default path set during load.
            If Not StorageRootPath = "" Then
                txb_StorageRootPath.Text = StorageRootPath
            End If

            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace(Chr(&H22), "")


            ' ScanPop and CtlMode are left unquoted, which matches how Put_TempSystemCtl writes
            ' them.
            ScanPop = GetTempctlini.ScanPop



        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub frm_envstep3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'アプリケーション終了処理

        If e.CloseReason <> CloseReason.UserClosing OrElse Not System.IO.Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini") Then
            Return
        End If

        Dim result As DialogResult = MessageBox.Show(
            "③動作環境セットアップを中断します" & vbCrLf &
            "動作環境の設定を中断しますか？" & vbCrLf & vbCrLf &
            "「はい」を応答すると、これまでの設定は保存されません。" & vbCrLf &
            "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。",
            "確認",
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Exclamation,
            MessageBoxDefaultButton.Button2)

        ' Yes ends the whole application, not just this form; No cancels the close.
        If result = DialogResult.Yes Then
            Me.Dispose()
            Application.Exit()
        End If

        If result = DialogResult.No Then
            e.Cancel = True

        End If

    End Sub

    Private Sub btn_StoragePath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_StoragePath.MouseMove
        btn_StoragePath.BackColor = Color.FromArgb(60, 117, 170)

    End Sub

    Private Sub btn_StoragePath_MouseLeave(sender As Object, e As EventArgs) Handles btn_StoragePath.MouseLeave
        btn_StoragePath.BackColor = Color.FromArgb(147, 169, 203)

    End Sub

    Private Sub btn_StoragePath_Click(sender As Object, e As EventArgs) Handles btn_StoragePath.Click
        FolderBrowserDialog1.ShowDialog()

        ' An empty selection leaves the current path unchanged.
        If Not FolderBrowserDialog1.SelectedPath = "" Then
            txb_StorageRootPath.Text = FolderBrowserDialog1.SelectedPath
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

        ' Only emptiness is checked here, since a missing folder is created below.
        If txb_StorageRootPath.Text = "" Then
            ErrMsg1.Text = "文書の格納先Rootフォルダが存在していません"
            Exit Sub
        End If


        ' A failure creating the folder, or an exception from the ini write, shows the message and
        ' keeps this form open.
        Try
            If Not System.IO.Directory.Exists(txb_StorageRootPath.Text) Then
                System.IO.Directory.CreateDirectory(txb_StorageRootPath.Text)
            End If
            ' The field is updated only after the folder exists, so the ini gets that path.
            StorageRootPath = txb_StorageRootPath.Text
            ' 2021/01/07 add start
            Call Put_TempSystemCtl()
            ' 2021/01/07 add end


            Me.Hide()
            ' ShowDialog blocks here until the next step closes.
            Frm_envstep5.ShowDialog()


        Catch ex As Exception
            ErrMsg1.Text = ex.Message
        End Try


    End Sub
    ' 2021/01/07 add start
    Public Sub Put_TempSystemCtl()
        ErrMsg1.Text = ""
        TempSystemctllist = New List(Of String)

        If Not CtlMode = "" Then
            TempSystemctllist.Add("CtlMode=" & CtlMode)
        End If
        If Not System_Env_Folder = "" Then
            TempSystemctllist.Add("SystemEnvFolder=" & Chr(&H22) & System_Env_Folder & Chr(&H22))
        End If
        If Not System_Log_Folder = "" Then
            TempSystemctllist.Add("SystemLogFolder=" & Chr(&H22) & System_Log_Folder & Chr(&H22))
        End If

        If Not System_Data_Folder = "" Then
            TempSystemctllist.Add("SystemDataFolder=" & Chr(&H22) & System_Data_Folder & Chr(&H22))
        End If
        ' StorageRootPath is added even when empty, while the other keys are left out when empty;
        ' for example, C:\X gives StorageRootPath="C:\X" and ScanPop 1 gives ScanPop=1.
        TempSystemctllist.Add("StorageRootPath=" & Chr(&H22) & StorageRootPath & Chr(&H22))

        If Not ScanFolderPath = "" Then
            TempSystemctllist.Add("ScanFolderPath=" & Chr(&H22) & ScanFolderPath & Chr(&H22))
        End If

        If Not ScanPop = "" Then
            TempSystemctllist.Add("ScanPop=" & ScanPop)
        End If

        Call PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)

    End Sub
    ' 2021/01/07 add end

    Private Sub btn_Returen_Click(sender As Object, e As EventArgs) Handles btn_Returen.Click
        Me.Hide()
        ' This form is hidden rather than closed, so the previous step can reopen it later.
        frm_envstep3.ShowDialog()

    End Sub
End Class
