Partial Public Class frm_DocReg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each step reads a value set by the step before it: the folder paths and control settings are
    ''' loaded first, then the user account and connection string, and the storage and kind lists
    ''' last because they need StorageRootPath and System_Env_Folder.
    ''' </summary>
    Private Sub frm_DocReg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
        AllKeyItem_Hide()
        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        ctlini.SystemCtl(SysComPath)
        CtlMode = ctlini.CtlMode
        SQLServerHostName = ctlini.SQLServerHostName
        StorageRootPath = ctlini.StorageRootPath
        ScanFolderPath = ctlini.ScanFolderPath
        GetCurrentID.GetCurrentID(SysComPath, log_UserAccount)
        lb_登録者名.Text = log_UserAccount
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
        '-- ストレージ一覧（DUSTBOXは除く）、文書の種類一覧
        Stack_SubFolder(StorageRootPath, StorageRootPath, cbx_StorageName)
        ' Only the list entry is dropped; the folder itself stays on disk, and nothing happens if
        ' no such entry exists.
        cbx_StorageName.Items.Remove("DUSTBOX")
        ' A single storage is picked automatically, which raises
        ' cbx_StorageName_SelectedIndexChanged and fills the archive list without a user pick.
        If cbx_StorageName.Items.Count = 1 Then cbx_StorageName.SelectedIndex = 0
        DocKindlist = New List(Of String)
        Master.StackDBlist(System_Env_Folder & "\文書の種類.csv", DocKindlist)
        For Each item As String In DocKindlist
            ' Only the first comma field of each row is shown; a row without a comma is shown
            ' whole.
            cbx_DocKind.Items.Add(item.Split(","c)(0))
        Next
        btn_DocReg_Active()
    End Sub

    Private Sub frm_DocReg_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on both resize and splitter move, so the return button stays 116 px from Panel2's right
    ''' edge; with Panel2 900 wide it sits at x=784, and the hover twin follows it.
    ''' </summary>
    Private Sub frm_DocReg_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged, SplitContainer1.SplitterMoved
        btn_Rtn.Location = New Point(SplitContainer1.Panel2.Width - 116, 12)
        btn_Rtn_m.Location = btn_Rtn.Location
    End Sub

    Private Sub cbx_DocKind_TextChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.TextChanged, cbx_DocKind.SelectionChangeCommitted
        AllKeyItem_Hide()
        ' An empty kind leaves every key slot hidden, so clearing the kind also hides its fields.
        If cbx_DocKind.Text = "" Then Exit Sub
        Show_KeyPreview()
        Stack_cbxItem()
        view_BlankNG()
        '-- 文書の種類の初期登録先フォルダ
        stfgetKeyitem.GetiniFolder(System_Env_Folder, cbx_DocKind.Text, DocKindlist, result)
        ' The initial folder is applied only when the kind defines one; otherwise the current
        ' folder selection stays.
        If stfgetKeyitem.SetIniFolder <> "" Then SetIniFolder(stfgetKeyitem.SetIniFolder)
    End Sub

    ''' <summary>
    ''' Hides every key item and required mark, and empties the key entries.
    ''' </summary>
    Public Sub AllKeyItem_Hide()
        For i As Integer = 1 To 8
            For Each ctlName As String In {"lb_KeyItem" & i, "txb_KeyItem" & i, "cbx_KeyItem" & i, "dtp_KeyItem" & i, "txb_Item" & i & "S", "lb_BlankNG" & i}
                ' Find searches child containers too; if any of the 48 names is missing, indexing
                ' (0) throws.
                Dim ctl As Control = Controls.Find(ctlName, True)(0)
                ctl.Visible = False
                ' Labels and date pickers keep their text; only text boxes and combo boxes are
                ' emptied.
                If Not ctlName.StartsWith("lb_") AndAlso Not ctlName.StartsWith("dtp_") Then ctl.Text = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Lists the folders under ParentFolder in ChildCbx; empties ChildCbx first, which empties the
    ''' levels below it through their SelectedIndexChanged.
    ''' </summary>
    Sub Stack_SubFolder(ByVal ParentName As String, ByVal ParentFolder As String, ByVal ChildCbx As ComboBox)
        ChildCbx.Text = ""
        ChildCbx.Items.Clear()
        ' An empty name or a missing folder leaves the list empty instead of letting
        ' GetDirectories throw.
        If ParentName = "" OrElse Not System.IO.Directory.Exists(ParentFolder) Then Exit Sub
        For Each folderPath As String In System.IO.Directory.GetDirectories(ParentFolder)
            ' Only the last path segment is listed; for root\A\B this is B.
            ChildCbx.Items.Add(System.IO.Path.GetFileName(folderPath))
        Next
    End Sub

    Private Sub cbx_StorageName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        ' The levels run storage, archive, cabinet, folder; each path is built from every level
        ' above it, for example root\S1 for storage S1.
        Stack_SubFolder(cbx_StorageName.Text, StorageRootPath & "\" & cbx_StorageName.Text, Cbx_SyokoName)
    End Sub

    Private Sub Cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbx_SyokoName.SelectedIndexChanged
        ' For storage S1 and archive L1 this lists root\S1\L1.
        Stack_SubFolder(Cbx_SyokoName.Text, StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text, cbx_CabinetName)
    End Sub

    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged
        ' Emptying the folder list here ends the chain, since the folder level has no handler.
        Stack_SubFolder(cbx_CabinetName.Text, StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text, cbx_FolderName)
    End Sub

    Sub btn_DocReg_Active()
        btn_DocReg.Visible = True
        ' Resets the register button to its plain image, hiding both the hover and _e images.
        btn_DocReg_m.Visible = False
        btn_DocReg_e.Visible = False
    End Sub

    '--参照
    Private Sub btn_inputfile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_inputfile.MouseMove
        ' The hover twin covers the same spot; clicks are taken on the twin, which is the one
        ' under the pointer.
        btn_inputfile.Visible = False
        btn_inputfile_m.Visible = True
    End Sub
    Private Sub btn_inputfile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_inputfile_m.MouseLeave
        btn_inputfile.Visible = True
        btn_inputfile_m.Visible = False
    End Sub
    Private Sub btn_inputfile_m_Click(sender As Object, e As EventArgs) Handles btn_inputfile_m.Click
        ErrMsg1.Text = ""
        OpenFileDialog1.InitialDirectory = ScanFolderPath
        ' A cancelled dialog leaves the path as it was.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txb_ScanFilePath.Text = OpenFileDialog1.FileName
    End Sub

    '--クリア
    Private Sub btn_Clear_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Clear.MouseMove
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub
    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clear_m.MouseLeave
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub
    Private Sub btn_Clear_m_Click(sender As Object, e As EventArgs) Handles btn_Clear_m.Click
        ErrMsg1.Text = ""
        Infomsg1.Text = ""
        txb_ScanFilePath.Text = ""
        txb_DocName.Text = ""
        ' Emptying the text raises cbx_DocKind_TextChanged, which hides and empties all key slots.
        cbx_DocKind.Text = ""
        ' Text alone does not drop the selection; -1 clears it too.
        cbx_DocKind.SelectedIndex = -1
        btn_DocReg_Active()
    End Sub

    '--戻る
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn_m.Visible = True
        btn_Rtn.Visible = False
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn_m.Visible = False
        btn_Rtn.Visible = True
    End Sub
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        ' Dispose closes the form, and nothing on it may be used after this.
        Me.Dispose()
    End Sub

    '--入力パネルの開閉
    Private Sub Pic_Panel1Close_Click(sender As Object, e As EventArgs) Handles Pic_Panel1Close.Click
        ' PanelStatus must match which toggle picture is visible.
        PanelStatus = "Panel1Closed"
        ' 25 leaves a narrow strip so the open picture can still be clicked.
        SplitContainer1.SplitterDistance = 25
        Pic_Panel1Close.Visible = False
        Pic_Panel1Open.Visible = True
    End Sub
    Private Sub Pic_Panel1Open_Click(sender As Object, e As EventArgs) Handles Pic_Panel1Open.Click
        PanelStatus = "Panel1Open"
        ' 467 is the width the input panel needs when open.
        SplitContainer1.SplitterDistance = 467
        Pic_Panel1Close.Visible = True
        Pic_Panel1Open.Visible = False
    End Sub

End Class
