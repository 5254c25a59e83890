' Manages the storage folder tree and a few settings on the form. Create and delete build a path
' under StorageRootPath from up to four combo boxes (storage, syoko, cabinet, folder), skipping
' blank levels. Results go to lb_CreateFolder and errors to lb_RegPathErr. The 保守開始日 date can be
' picked, typed and normalised, and is kept in an ini file under System_Env_Folder as a single
' "StartDate=" line. Get_保守開始日 loads that line into the shared 保守開始日 field, and Put_保守開始日 compares
' against that field to skip unchanged writes, so the load should run before the save.
Imports System.IO

Partial Public Class frm_EvtSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each level is appended only when non-blank, and a cabinet needs a syoko while a folder needs
    ''' both parents. For example, storage "A", syoko "B" and cabinet "C" give
    ''' StorageRootPath\A\B\C. The first failed check sets lb_RegPathErr and returns before anything
    ''' is created.
    ''' </summary>
    Private Sub btn_FolderCreate_Click(sender As Object, e As EventArgs) Handles btn_FolderCreate.Click
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""
        If Me.cbx_StorageName.Text = "" Then
            lb_RegPathErr.Text = "ストレージフォルダが指定されていません"
            Exit Sub
        End If
        Dim ChkKinsoku As Boolean
        Dim Kinsokuchr As String = ""
        Dim NewFolder As String
        ' ChkKinsoku is read back after the call, and False means the name is rejected. The same
        ' check repeats for every non-blank level.
        KinsokuStr.stfkinsokustr(cbx_StorageName.Text, Kinsokuchr, ChkKinsoku)
        If Not ChkKinsoku Then
            lb_RegPathErr.Text = "ストレージ名に禁則文字が含まれています"
            Exit Sub
        End If
        NewFolder = StorageRootPath
        NewFolder += "\" + cbx_StorageName.Text
        If Not cbx_SyokoName.Text = "" Then
            KinsokuStr.stfkinsokustr(cbx_SyokoName.Text, Kinsokuchr, ChkKinsoku)
            If Not ChkKinsoku Then
                lb_RegPathErr.Text = "書庫名に禁則文字が含まれています"
                Exit Sub
            End If
            NewFolder += "\" + cbx_SyokoName.Text
        End If
        If Not cbx_CabinetName.Text = "" Then
            ' 書庫の下にしかキャビネットは作れないためここで書庫名=空白チェック
            If cbx_SyokoName.Text = "" Then
                lb_RegPathErr.Text = "書庫名が指定されていません"
                Exit Sub
            End If
            KinsokuStr.stfkinsokustr(cbx_CabinetName.Text, Kinsokuchr, ChkKinsoku)
            If Not ChkKinsoku Then
                lb_RegPathErr.Text = "キャビネット名に禁則文字が含まれています"
                Exit Sub
            End If
            NewFolder += "\" + cbx_CabinetName.Text
        End If
        If Not cbx_FolderName.Text = "" Then
            ' キャビネットの下にしかフォルダは作れないためここでキャビネット名=空白チェック
            If cbx_SyokoName.Text = "" Then
                lb_RegPathErr.Text = "書庫名が指定されていません"
                Exit Sub
            End If
            If cbx_CabinetName.Text = "" Then
                lb_RegPathErr.Text = "キャビネット名が指定されていません"
                Exit Sub
            End If
            KinsokuStr.stfkinsokustr(cbx_FolderName.Text, Kinsokuchr, ChkKinsoku)
            If Not ChkKinsoku Then
                lb_RegPathErr.Text = "フォルダ名に禁則文字が含まれています"
                Exit Sub
            End If
            NewFolder += "\" + cbx_FolderName.Text
        End If
        ' If the directory already exists, nothing is created and neither label gets a message.
        If Not Directory.Exists(NewFolder) Then
            Directory.CreateDirectory(NewFolder)
            lb_CreateFolder.Text = "フォルダを作成しました"
        End If
    End Sub

    Private Sub btn_FolderDelete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_FolderDelete.MouseMove
        ' Darker colour while the pointer is over the button. The MouseLeave handler restores the
        ' lighter one.
        btn_FolderDelete.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub

    Private Sub btn_FolderDelete_MouseLeave(sender As Object, e As EventArgs) Handles btn_FolderDelete.MouseLeave
        btn_FolderDelete.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))

    End Sub

    Private Sub btn_FolderDelete_Click(sender As Object, e As EventArgs) Handles btn_FolderDelete.Click
        lb_RegPathErr.Text = ""
        lb_CreateFolder.Text = ""
        ' With no storage name the click does nothing. Otherwise the path joins the non-blank
        ' levels in order, with no parent checks.
        If Not Me.cbx_StorageName.Text() = "" Then
            Dim TargetPath As String = ""
            If Not Me.cbx_StorageName.Text = "" Then
                TargetPath = StorageRootPath + "\" + cbx_StorageName.Text
            End If
            If Not Me.cbx_SyokoName.Text = "" Then
                TargetPath += "\" + cbx_SyokoName.Text
            End If
            If Not Me.cbx_CabinetName.Text = "" Then
                TargetPath += "\" + cbx_CabinetName.Text
            End If
            If Not Me.cbx_FolderName.Text = "" Then
                TargetPath += "\" + cbx_FolderName.Text
            End If
            Try
                ' Only files directly in the target are counted here. The next check refuses any
                ' subdirectory, so only an empty directory reaches Directory.Delete.
                If Directory.GetFiles(TargetPath).Length > 0 Then
                    lb_RegPathErr.Text = "文書が登録済のフォルダは削除できません"
                    Exit Sub
                End If
                If Directory.GetDirectories(TargetPath, "*", System.IO.SearchOption.AllDirectories).Length > 0 Then
                    lb_RegPathErr.Text = "空でないフォルダは削除できません"
                    Exit Sub
                End If
                Directory.Delete(TargetPath)
                lb_CreateFolder.Text = "フォルダを削除しました"
            Catch ex As Exception
                ' Also covers a path that does not exist, because GetFiles throws in that case.
                lb_RegPathErr.Text = "フォルダを削除できませんでした：" + ex.Message
            End Try
        End If
    End Sub

    Private Sub cbx_Storage_TextChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.TextChanged
        ' Clears the success message once any path level changes, so it never refers to a
        ' different path. The three handlers below do the same.
        lb_CreateFolder.Text = ""
    End Sub

    Private Sub cbx_SyokoName_TextChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.TextChanged
        lb_CreateFolder.Text = ""
    End Sub

    Private Sub cbx_CabinetName_TextChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.TextChanged
        lb_CreateFolder.Text = ""
    End Sub

    Private Sub cbx_FolderName_TextChanged(sender As Object, e As EventArgs) Handles cbx_FolderName.TextChanged
        lb_CreateFolder.Text = ""
    End Sub

    Private Sub chk_NewVersion_CheckedChanged(sender As Object, e As EventArgs) Handles chk_NewVersion.CheckedChanged
        If chk_NewVersion.Checked = True Then
            ' Stored as the string "1" or "0", not as a Boolean.
            CheckNewVersion = "1"
        Else
            CheckNewVersion = "0"
        End If
    End Sub

    Private Sub lk_EmptyDayNum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_EmptyDayNum.LinkClicked
        Process.Start("https://www.vendor-site.example/products/docsearch/subscription/")
    End Sub

    Private Sub btn_Restore_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Restore_m.MouseClick
        ' ShowDialog blocks until the restore form closes. Hiding this form first leaves only the
        ' dialog visible, and Show brings this form back afterwards.
        Me.Hide()
        Frm_Restore.ShowDialog()
        Me.Show()
    End Sub

    Private Sub frm_EvtSet_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        ' A left click on the form background while standalone is selected forces the host back to
        ' localhost.
        If e.Button = MouseButtons.Left Then
            If rbt_Standalone.Checked = True Then
                txb_SQLServerHostName.Text = "localhost"
            End If
        End If
    End Sub

    Private Sub rbt_NetWork_MouseClick(sender As Object, e As MouseEventArgs) Handles rbt_NetWork.MouseClick
        If e.Button = MouseButtons.Left Then
            If rbt_NetWork.Checked = True Then
                ' Only the localhost default is cleared, so a host the user typed is kept when
                ' switching to network.
                If txb_SQLServerHostName.Text = "localhost" Then
                    txb_SQLServerHostName.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub dtp_保守開始日_CloseUp(sender As Object, e As EventArgs) Handles dtp_保守開始日.CloseUp
        ' The text box is hidden while the calendar is open and shown again here. The Date is
        ' turned into a string by implicit conversion.
        txb_保守開始日.Visible = True
        Dim wk0 As DateTime = dtp_保守開始日.Value
        txb_保守開始日.Text = wk0.Date
    End Sub

    Private Sub dtp_保守開始日_DropDown(sender As Object, e As EventArgs) Handles dtp_保守開始日.DropDown
        txb_保守開始日.Visible = False
    End Sub

    Private Sub txb_保守開始日_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_保守開始日.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_保守開始日.Text = "" Then
                        Exit Sub
                    End If
                    ' CDate throws on unparseable text. The empty Catch then leaves the text as
                    ' typed, and the Leave handler reports it.
                    Dim dt As DateTime = CDate(txb_保守開始日.Text)
                    txb_保守開始日.Text = dt
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_保守開始日_Leave(sender As Object, e As EventArgs) Handles txb_保守開始日.Leave
        Dim Outdate As String = ""
        Dim ReturnCode As Decimal
        Try
            If txb_保守開始日.Text = "" Then
                Exit Sub
            End If
            ErrMsg1.Text = ""
            ' A ReturnCode of 0 means Outdate holds the normalised date, which replaces the text.
            ' Any other code leaves the text and shows the error in ErrMsg1.
            cvtdate.ConvertDate(txb_保守開始日.Text, Outdate, ReturnCode)
            If ReturnCode = 0 Then
                txb_保守開始日.Text = Outdate
            Else
                ErrMsg1.Text = "登録日（開始）が日付の形式ではありません"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the first line is used, with its "StartDate=" prefix removed. If parsing fails, both
    ''' the 保守開始日 field and the text box keep their old values.
    ''' </summary>
    Public Sub Get_保守開始日()
        Dim DBListPath As String = System_Env_Folder + "\保守開始日.ini"
        Dim Masterlist As New List(Of String)
        If File.Exists(DBListPath) Then
            ' DBList読込
            Master.StackDBlist(DBListPath, Masterlist)
            If Not Masterlist.Count = 0 Then
                Try
                    保守開始日 = Date.Parse(Masterlist(0).Replace("StartDate=", ""))
                    txb_保守開始日.Text = 保守開始日.ToString("yyyy/MM/dd")
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    Public Sub Put_保守開始日()
        Dim DBListPath As String = System_Env_Folder + "\保守開始日.ini"
        Dim Masterlist As New List(Of String)

        Try
            ' A blank date removes the file. If there is no file, execution carries on to
            ' CDate(""), which throws and is swallowed, so nothing is written.
            If txb_保守開始日.Text = "" Then
                If File.Exists(DBListPath) Then
                    ' DBListファイルの削除
                    File.Delete(DBListPath)
                    Exit Sub
                End If
            End If
            ' Skips writing when the typed date equals the value loaded by Get_保守開始日. Invalid text
            ' throws here, and the empty Catch swallows it.
            If 保守開始日 = CDate(txb_保守開始日.Text) Then
                Exit Sub
            End If
            ' DBList書込
            Masterlist.Add("StartDate=" + txb_保守開始日.Text)
            ' Writes the single line in the same format Get_保守開始日 parses.
            PutMasterlist.PutDBlist(DBListPath, Masterlist)
        Catch ex As Exception
        End Try
    End Sub
End Class
