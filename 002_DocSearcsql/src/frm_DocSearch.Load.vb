' Sets up a document search form on load: it prepares the grid, hides and clears input controls,
' reads common system folders and the control settings, and stops when Continuflag is "NG". It
' then resolves the current login and reads that user's record, fills the storage list from
' folders under the storage root, and fills the document kinds from a CSV file. It also builds the
' connection string. Methods share form-level fields such as SysComPath, StorageRootPath,
' System_Env_Folder and Continuflag. Get_SystemCommon must therefore run before Stack_DocKind
' builds its path, and Get_SystemCtl_ini must run before Stack_StorageItem reads the root. The
' resize handler repositions buttons and the grid according to PanelStatus.
Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    Private Sub frm_DocSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.ColumnHeadersHeight = 24
        IntitialProc()
        CtlButton_Erase()
        input_Field_Clear()
        AllKeyItem_Hide()
        ' Get_SystemCommon always sets Continuflag to "OK", so only a failure in Get_SystemCtl_ini
        ' can stop the load at this point.
        Get_SystemCommon()
        If Continuflag = "NG" Then
            Exit Sub
        End If
        Get_SystemCtl_ini()
        If Continuflag = "NG" Then
            Exit Sub
        End If
        ' currentlogin.ini sits in the SysComPath folder, and ctl_buttonini reads it through
        ' CurrentIDfile, so the path must be set before that call.
        GetCurrentID.GetCurrentID(SysComPath, log_UserAccount)
        CurrentIDfile = SysComPath & "\currentlogin.ini"
        ctl_buttonini()
        ' The two list loads and the connection string share one handler. Any exception shows the
        ' error, sets Continuflag to "NG" and leaves btn_Search hidden, so the search button
        ' appears only when all three succeed.
        Try
            Stack_StorageItem()
            Stack_DocKind()
            EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
            btn_Search.Visible = True
            btn_Search_m.Visible = False
            btn_Search_e.Visible = False
        Catch ex As Exception
            ErrMsg1.Text = "サーバへのアクセスでエラーが発生しました。"
            MessageBox.Show("サーバへのアクセスでエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "サーバかネットワーク接続の問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                             "DocReg_Load",
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Every position is a fixed pixel offset from the form or Panel2 size. A PanelStatus value
    ''' other than the two handled leaves the layout unchanged.
    ''' </summary>
    Private Sub frm_DocSearch_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Dim ScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim currentFormHeight As Integer = Me.Height
        Dim currentFormWidth As Integer = Me.Width
        ' With Panel1 open, positions are measured from the whole form. For example, a form 1600
        ' wide puts btn_Rtn at x=1017 and makes the grid 1086 wide.
        If PanelStatus = "Panel1Open" Then
            btn_Rtn.Location = New Point(currentFormWidth - 583, 7)
            btn_Rtn_m.Location = New Point(currentFormWidth - 583, 7)
            DataGridView1.Size = New Size(currentFormWidth - 514, currentFormHeight - 112)
            btn_PdfEdit.Location = New Point(35, currentFormHeight - 201)
            btn_PdfEdit_m.Location = New Point(35, currentFormHeight - 201)
            btn_PdfEdit_e.Location = New Point(35, currentFormHeight - 201)
            btn_Savefile.Location = New Point(currentFormWidth - 645, currentFormHeight - 140)
            btn_Savefile_m.Location = New Point(currentFormWidth - 645, currentFormHeight - 140)
        End If
        If PanelStatus = "Panel1Closed" Then
            ' With Panel1 closed, positions are measured from Panel2, so the grid fills Panel2
            ' less 60 pixels.
            btn_Rtn.Location = New Point(SplitContainer1.Panel2.Size.Width - 94, 7)
            btn_Rtn_m.Location = New Point(SplitContainer1.Panel2.Size.Width - 94, 7)
            DataGridView1.Size = New Size(SplitContainer1.Panel2.Size.Width - 60, currentFormHeight - 112)
            ' Column 14 takes the remaining width but never drops below its MinimumWidth. A Panel2
            ' width of 1000 gives 600, while a width of 450 gives 50, which is raised to the
            ' minimum. The grid needs at least 15 columns here.
            DataGridView1.Columns(14).Width = Math.Max(DataGridView1.Columns(14).MinimumWidth, SplitContainer1.Panel2.Size.Width - 400)
            btn_PdfEdit.Location = New Point(35, SplitContainer1.Panel2.Size.Height - 160)
            btn_PdfEdit_m.Location = New Point(35, SplitContainer1.Panel2.Size.Height - 160)
            btn_PdfEdit_e.Location = New Point(35, SplitContainer1.Panel2.Size.Height - 160)
            btn_Savefile.Location = New Point(SplitContainer1.Panel2.Size.Width - 180, currentFormHeight - 140)
            btn_Savefile_m.Location = New Point(SplitContainer1.Panel2.Size.Width - 180, currentFormHeight - 140)
        End If

    End Sub
    Public Sub IntitialProc()
        ' Making the grid the parent makes these buttons' Locations relative to the grid, not the
        ' form.
        btn_PdfEdit.Parent = DataGridView1
        btn_PdfEdit_m.Parent = DataGridView1
        btn_PdfEdit_e.Parent = DataGridView1
        btn_Search.Visible = False
        btn_Search_m.Visible = False
        btn_Search_e.Visible = True
        btn_BindOpen_e.Visible = True
        btn_BindOpen.Visible = False
        btn_BindOpen_m.Visible = False
        btn_PdfEdit_e.Visible = True
        btn_PdfEdit.Visible = False
        btn_PdfEdit_m.Visible = False
        lb_TimeStamp.Text = ""
        lb_regdbpath.Text = ""
        cbx_StorageName.Text = ""
        Cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
    End Sub
    ''' <summary>
    ''' The data, environment and log folders come from syscommon after it reads SysComPath.
    ''' </summary>
    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        Continuflag = "OK"
    End Sub
    Public Sub Get_SystemCtl_ini()
        ctlini.SystemCtl(SysComPath)
        Try
            CtlMode = ctlini.CtlMode
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
            PdfEditPgmPath = ctlini.PdfEditPgmPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                             "Get_SystemCtl_ini",
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' "NG" makes the Load handler stop before any storage or server access.
            Continuflag = "NG"
            Exit Sub
        End Try

    End Sub
    Public Sub ctl_buttonini()

        Dim datalist As New List(Of String)
        ' Only the first record is used. An empty file, or a record with fewer than 12
        ' comma-separated fields, leaves the account fields and the button layout untouched.
        Master.StackDBlist(CurrentIDfile, datalist)
        If datalist.Count = 0 Then
            Exit Sub
        End If

        Dim recordItem() As String = datalist(0).Split(","c)
        If recordItem.Length < 12 Then
            Exit Sub
        End If
        log_UserAccount = recordItem(0)
        log_UserName = recordItem(1)
        閲覧 = recordItem(5)
        修正 = recordItem(6)
        移動 = recordItem(7)
        削除 = recordItem(8)
        If 閲覧.ToString = "1" Then
            btn_BindOpen.Visible = False
            btn_BindOpen_m.Visible = False
            btn_BindOpen_e.Visible = True
        Else
            btn_BindOpen.Visible = False
            btn_BindOpen_m.Visible = False
            btn_BindOpen_e.Visible = True
        End If
        ' CtlButton_Glayout runs only after a complete record has been read.
        CtlButton_Glayout()
    End Sub
    Public Sub Stack_StorageItem()
        ErrMsg1.Text = ""
        Dim StorageSelected As String = ""
        cbx_StorageName.Items.Clear() '項目クリア
        StorageSelected = StorageRootPath

        Dim directory As String = ""
        ' Every subfolder of StorageRootPath except DUSTBOX becomes a storage choice. If the root
        ' cannot be read, the exception reaches the Load handler's message.
        For Each folderPath As String In System.IO.Directory.GetDirectories(StorageSelected)
            directory = System.IO.Path.GetFileName(folderPath)
            If directory <> "DUSTBOX" Then
                cbx_StorageName.Items.Add(directory)
            End If
        Next
        ' With no folders, an error text is shown and focus is not moved. With exactly one folder
        ' it is preselected; with several, the user must choose.
        If cbx_StorageName.Items.Count = 0 Then
            ErrMsg1.Text = "ストレージフォルダが存在しません "
            Exit Sub
        End If
        If cbx_StorageName.Items.Count = 1 Then
            cbx_StorageName.SelectedIndex = 0
        End If
        Cbx_SyokoName.Focus()
    End Sub
    Public Sub Stack_DocKind()
        Dim docks() As String
        cbx_DocKind.Items.Clear()
        DocKindlist = New List(Of String)
        DocKindfile = System_Env_Folder & "\文書の種類.csv"
        Try
            Master.StackDBlist(DocKindfile, DocKindlist)
            ' Only the first comma-separated field of each line is shown, while DocKindlist keeps
            ' the full lines. Read errors are shown but not rethrown, so loading continues.
            For Each item As String In DocKindlist
                docks = item.Split(","c)
                cbx_DocKind.Items.Add(docks(0))
            Next
        Catch ex As Exception
            MessageBox.Show("文書の種類.csvの読込処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message,
                            "Stack_DocKind", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
