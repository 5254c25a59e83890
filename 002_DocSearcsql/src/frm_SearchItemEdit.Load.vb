' Prepares the search-item edit form. Load clears the messages, reads the shared folder paths,
' then reads SystemCtl.ini, and skips the rest whenever continueflag is "NG" after either step. It
' then fills the document-kind combo box from a CSV, sets up the storage and key items, locks the
' key layout group and builds the connection string from the host name. The group unlocks only
' when Enter is pressed with a document kind entered. The return and save buttons swap with "_m"
' twins while hovered.
Imports JalraLor.getcommon
Imports StfSystemctl.GetSystemCtlini
Imports System.IO
Imports StackMasterlist.StackMasterlist
Imports stfEditConectStr.EditConectStr

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form


    Private Sub frm_SearchItemEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clear_MsgText()
        '初期処理
        Get_SystemCommon()
        If continueflag = "NG" Then
            Exit Sub
        End If
        Get_SystemCtl_ini()
        If continueflag = "NG" Then
            Exit Sub
        End If
        Stack_DocKind()
        Stack_StorageItem()
        Erasure_AllKeyItem()

        ' Stays locked until ProcessDialogKey handles Enter with a non-empty document kind.
        Grp_KeyLayout.Enabled = False

        ' Must run after Get_SystemCtl_ini, which sets SQLServerHostName.
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)


    End Sub
    Public Sub clear_MsgText()

        lb_DocKindMsg.Text = "入力を確定するにはEnterキーを押下します"

        SavedMsg2.Text = ""
        ErrMsg1.Text = ""
        InfoMsg1.Text = ""
        lb_IniFolder.Text = ""

        DocKindAction = ""
    End Sub

    Sub Get_SystemCommon()

        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog

        ' Always sets "OK", which clears any earlier "NG" so Load can carry on to the ini check.
        continueflag = "OK"

    End Sub
    Sub Get_SystemCtl_ini()

        ErrMsg1.Text = ""

        ' SystemCtl.ini確認

        If System.IO.File.Exists(SysComPath & "\SystemCtl.ini") = False Then
            ErrMsg1.Text = "「環境設定」ボタンから動作環境の設定を行ってください"
            continueflag = "NG"
            Exit Sub
        End If

        ' SystemCtl.iniを読込
        ctlini.SystemCtl(SysComPath)

        ' ctliniの格納内容に沿ってグローバル変数に格納
        Try
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath

        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Get_SystemCtl_ini", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

            continueflag = "NG"
        End Try


    End Sub

    Sub Stack_DocKind()

        cbx_DocKind.Items.Clear()
        DocKindlist = New List(Of String)

        DocKindfile = System_Env_Folder & "\文書の種類.csv"

        Try
            Master.StackDBlist(DocKindfile, DocKindlist)
            For Each EnvItem As String In DocKindlist
                Dim stArrayData As String()

                ' Only the first comma-separated field of each line is shown, so a line "A,B" adds
                ' "A".
                stArrayData = EnvItem.Split(","c)
                cbx_DocKind.Items.Add(stArrayData(0))
            Next
        Catch ex As Exception
            MessageBox.Show("文書の種類.csvの読込処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message,
                            "Stack_DocKind", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Dim msg As String

        msg = "設定内容を変更した場合は、「設定内容を保存」をクリックしないと反映されません" & vbCrLf & vbCrLf & "設定内容を保存しましたか？"
        If MessageBox.Show(msg, "保存の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Closes the form without saving anything here. Answering No keeps the form open so the
        ' user can save first.
        Me.Dispose()
    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove

        ' Hover shows the "_m" twin, and its MouseLeave swaps back, so only one of the pair is
        ' visible at a time.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_SaveDocKind_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_SaveDocKind.MouseMove

        btn_SaveDocKind.Visible = False
        btn_SaveDocKind_m.Visible = True
        btn_SaveDocKind_e.Visible = False


    End Sub

    Private Sub btn_SaveDocKind_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_SaveDocKind_m.MouseLeave
        btn_SaveDocKind.Visible = True
        btn_SaveDocKind_m.Visible = False
        btn_SaveDocKind_e.Visible = False

    End Sub

    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean

        ' In "Copy" mode, Enter pressed while cbx_DocKind has focus is ignored. The group then
        ' unlocks only from another control.
        Dim ctrlName As String = Me.ActiveControl.Name

        Select Case keyData
            Case Keys.Enter

                If cbx_DocKind.Text <> "" Then
                    If DocKindAction <> "Copy" Then
                        Grp_KeyLayout.Enabled = True
                        Add_cbxItems()

                    Else
                        If ctrlName <> "cbx_DocKind" Then
                            Grp_KeyLayout.Enabled = True

                            Add_cbxItems()
                        End If

                    End If

                End If

            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select
        ' Enter is always consumed here, even with empty text, so it never reaches the default
        ' dialog-key handling.
        Return True
    End Function


End Class
