''' <summary>
''' Moves a document subtree, chosen as storage, 書庫, cabinet and folder levels under
''' StorageRootPath, to another set of levels, renaming the files on disk and rewriting
''' tbl_regfilepath in dbo.tbl_DocRegdb to match. Load reads the ini values and lists the storage
''' folders, and the combo handlers on the source and destination sides each list the next level
''' from disk. The exec click validates both sides and selects the matching rows. It loads them into
''' the index-aligned TBL_ arrays sized by FindRecCount, shows them and asks for confirmation. It
''' then moves each file, updates its row, removes empty folders and reselects under the new path.
''' ErrMsg1 and ErrMsg2 double as stop flags between steps.
''' </summary>
Public Class frm_ChangeFolder

    ''' <summary>
    ''' Reader for the system ini: Get_SystemCtl_ini calls SystemCtl with SysComPath, then reads
    ''' SQLServerHostName and StorageRootPath from its properties.
    ''' </summary>
    Public ctlini As New StfSystemctl.GetSystemCtlini
    ''' <summary>
    ''' Check_NewParam passes each destination level name to stfkinsokustr and treats a False
    ''' ResStatus as a rejected name.
    ''' </summary>
    Public KinsokuStr As New stfkinsokustr.Stfkinsokustr
    ''' <summary>
    ''' Load passes SQLServerHostName and ConectionStringText to ContctionStrings; no other line in
    ''' the form assigns ConectionStringText, which all three database methods use.
    ''' </summary>
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Folder under the user's roaming ApplicationData that holds the system ini; it is handed to
    ''' ctlini.SystemCtl when the form loads.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"

    ''' <summary>
    ''' Connection string shared by GetSelectedCount, Stack_tblDocreg and Exec_dbUpdate; each of
    ''' them opens its own connection with it.
    ''' </summary>
    Dim ConectionStringText As String
    Dim Continuflag As String = ""
    Dim SQLServerHostName As String
    ''' <summary>
    ''' Root of every disk path built in the form. Stored tbl_regfilepath values are relative to it,
    ''' so a full path is StorageRootPath, a backslash and the stored value.
    ''' </summary>
    Dim StorageRootPath As String
    ''' <summary>
    ''' Holds the SELECT text built by Create_CurrentSELECT_Command or Create_NewSELECT_Command. The
    ''' exec click passes it first to GetSelectedCount and then to Stack_tblDocreg, so both run the
    ''' same query.
    ''' </summary>
    Dim SqlCommand As String
    ''' <summary>
    ''' Row count from GetSelectedCount. It sizes the TBL_ arrays, bounds the grid and update loops,
    ''' and sets the progress bar maximum.
    ''' </summary>
    Dim FindRecCount As Integer
    ''' <summary>
    ''' The seven TBL_ arrays are parallel: index i in each holds one column of the same selected
    ''' row, in the order the grid shows them.
    ''' </summary>
    Dim TBL_TimeStamp() As String
    Dim TBL_DocKind() As String
    Dim TBL_登録者() As String
    Dim TBL_KeyItem1() As String
    Dim TBL_KeyItem2() As String
    Dim TBL_KeyItem3() As String
    Dim TBL_regfilepath() As String
    ''' <summary>
    ''' Result flag from stfkinsokustr, reused for each name that Check_NewParam checks.
    ''' </summary>
    Dim ResStatus As Boolean

    ''' <summary>
    ''' Clears the message labels, then reads the ini before listing the storage folders, because
    ''' Stack_Storage needs StorageRootPath. The connection call comes last and uses the host name
    ''' read from the ini.
    ''' </summary>
    Private Sub frm_ChangeFolder_Load(sender As Object, e As EventArgs) Handles Me.Load

        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        ErrMsg1.Text = ""
        ErrMsg2.Text = ""
        Info_FromDir.Text = ""
        Info_ToDir.Text = ""

        Get_SystemCtl_ini()

        'ストレージフォルダ一覧を取得する
        Stack_Storage()

        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
    End Sub

    ''' <summary>
    ''' Pins the return button 110 pixels in from the form's right edge and stretches the grid with
    ''' the form, leaving 40 pixels of width and 318 of height for the other controls; a 1000 by 700
    ''' form gives a 960 by 382 grid.
    ''' </summary>
    Private Sub frm_ChangeFolder_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        Dim DispHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim DispWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim DgvY As Integer = Me.Height
        Dim DgvX As Integer = Me.Width

        'ボタン画像を右へ
        btn_Rtn.Location = New Point(DgvX - 110, 12)
        ' The hover image goes to the same spot, since only one of the pair is visible at a time.
        btn_Rtn_m.Location = New Point(DgvX - 110, 12)

        '一覧の大きさを再設定
        DataGridView1.Size = New Size(DgvX - 40, DgvY - 318)

    End Sub

    ''' <summary>
    ''' Loads SQLServerHostName and StorageRootPath from the ini at SysComPath. An exception while
    ''' reading the two properties is shown in a message box, and the method ends with the fields
    ''' set as far as they got.
    ''' </summary>
    Sub Get_SystemCtl_ini()

        ctlini.SystemCtl(SysComPath)
        Try
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills both storage combos with the names of the folders directly under StorageRootPath. When
    ''' StorageRootPath is empty or Nothing the method does nothing, because a Nothing string
    ''' compares equal to "" in Visual Basic. An unreachable root is caught and shown with a hint
    ''' about network paths.
    ''' </summary>
    Sub Stack_Storage()

        If StorageRootPath <> "" Then

            Try

                'ストレージフォルダとファイルの件数を調べる

                ErrMsg1.Text = ""
                Dim StorageFolderName As String = ""
                Dim RegFolderName As String = ""

                ' Both lists are cleared before listing, so they hold only the folders found by
                ' this call.
                cbx_StorageName.Items.Clear()
                cbx_NewStorageName.Items.Clear()

                StorageFolderName = StorageRootPath
                RegFolderName = ""

                Dim dirs() As String
                dirs = System.IO.Directory.GetDirectories(StorageFolderName)
                For Each d As String In dirs
                    '取得したフルパスから余分な文字を削除する
                    RegFolderName = IO.Path.GetFileName(d)
                    ' DUSTBOX is left out of both lists, so it can be chosen neither as a source
                    ' nor as a destination.
                    If RegFolderName = "DUSTBOX" Then
                    Else
                        cbx_StorageName.Items.Add(RegFolderName)
                        cbx_NewStorageName.Items.Add(RegFolderName)
                    End If
                Next

                ' An empty root is reported in ErrMsg1, the source side's message label.
                If cbx_StorageName.Items.Count = 0 Then
                    ErrMsg1.Text = "ストレージフォルダが存在しません "
                    Exit Sub
                End If

                cbx_SyokoName.Focus()
                Exit Sub

            Catch ex As Exception
                MessageBox.Show("ストレージルートパスの参照でエラーが発生しました。" & vbCrLf &
                                "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "「ネットワークパスが見つかりません」と表示された時は、表示されているネットワークアドレスに接続できているか確認をしてください",
                                "Stack_Storage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Continuflag = "NG"
                Exit Sub
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Hover swap: moving over the normal image hides it and shows the _m image, which carries the
    ''' click handler; leaving the _m image swaps them back.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove

        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave

        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' Only a left click closes the form, by disposing it; each other mouse button falls into an
    ''' empty case and is ignored.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Me.Dispose()
            Case Windows.Forms.MouseButtons.None
            Case Windows.Forms.MouseButtons.Middle
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.XButton1
            Case Windows.Forms.MouseButtons.XButton2
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Source side, first level. Any change clears the three lower combos and their text, so no
    ''' lower selection from another storage survives. The reserved name "楽２移行" is refused;
    ''' otherwise the folders under the chosen storage become the 書庫 choices.
    ''' </summary>
    Private Sub cbx_StorageName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged

        ErrMsg1.Text = ""
        cbx_SyokoName.Items.Clear()
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""

        If cbx_StorageName.Text = "" Then
            Exit Sub
        End If

        If cbx_StorageName.Text = "楽２移行" Then
            ErrMsg1.Text = "楽２移行は選択できません"
            Exit Sub
        End If


        Dim RegStorageFolderPath As String = ""
        Dim SyokoFolderPath As String = ""
        RegStorageFolderPath = StorageRootPath & "\" & cbx_StorageName.Text

        Dim dirs() As String
        dirs = System.IO.Directory.GetDirectories(RegStorageFolderPath)
        For Each d As String In dirs
            '取得したフルパスから余分な文字を削除する
            SyokoFolderPath = IO.Path.GetFileName(d)
            cbx_SyokoName.Items.Add(SyokoFolderPath)
        Next

        ' An empty 書庫 list is reported in ErrMsg1 and focus stays on the storage combo; with
        ' entries, focus moves to the 書庫 combo.
        If cbx_SyokoName.Items.Count = 0 Then
            ErrMsg1.Text = "書庫が存在しません "
            Exit Sub
        End If


        cbx_SyokoName.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Clears cabinet and folder, then lists the cabinets under storage\書庫. An empty 書庫 text stops
    ''' right after the clearing.
    ''' </summary>
    Private Sub cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.SelectedIndexChanged

        ErrMsg1.Text = ""
        Dim RegSyokoFolderPath As String = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()

        If cbx_SyokoName.Text = "" Then
            Exit Sub
        End If

        RegSyokoFolderPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text

        Dim dirs() As String
        dirs = System.IO.Directory.GetDirectories(RegSyokoFolderPath)
        For Each d As String In dirs
            '取得したフルパスから余分な文字を削除する
            Dim FolderName As String = IO.Path.GetFileName(d)
            cbx_CabinetName.Items.Add(FolderName)
        Next

        If cbx_CabinetName.Items.Count = 0 Then
            ErrMsg1.Text = "キャビネットが存在しません "
            Exit Sub
        End If


        cbx_CabinetName.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Lists the subfolders of the chosen cabinet. Having none is not an error, because the cabinet
    ''' itself can be the source level, so the note goes to Info_FromDir instead of ErrMsg1 and
    ''' focus still moves on.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged

        Info_FromDir.Text = ""

        Dim RegCabinetNameFolderPath As String = ""
        cbx_FolderName.Items.Clear()
        cbx_FolderName.Text = ""

        If cbx_CabinetName.Text = "" Then
            Exit Sub
        End If

        RegCabinetNameFolderPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text

        Dim dirs() As String
        dirs = System.IO.Directory.GetDirectories(RegCabinetNameFolderPath)
        For Each d As String In dirs
            '取得したフルパスから余分な文字を削除する
            Dim FolderName As String = IO.Path.GetFileName(d)
            cbx_FolderName.Items.Add(FolderName)
        Next

        If cbx_FolderName.Items.Count = 0 Then
            Info_FromDir.Text = cbx_CabinetName.Text & "直下のフォルダは存在しません "
        End If

        cbx_FolderName.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Destination side, first level. It follows the source handler but reports in ErrMsg2. The
    ''' listing is guarded by Directory.Exists, because GetDirectories throws
    ''' DirectoryNotFoundException for a missing path; a name with no folder behind it leaves the 書庫
    ''' list empty and shows the 書庫 message.
    ''' </summary>
    Private Sub cbx_NewStorageName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_NewStorageName.SelectedIndexChanged

        ErrMsg2.Text = ""
        cbx_NewSyokoName.Items.Clear()
        cbx_NewCabinetName.Items.Clear()
        cbx_NewFolderName.Items.Clear()
        cbx_NewSyokoName.Text = ""
        cbx_NewCabinetName.Text = ""
        cbx_NewFolderName.Text = ""

        If cbx_NewStorageName.Text = "" Then
            Exit Sub
        End If

        If cbx_NewStorageName.Text = "楽２移行" Then
            ErrMsg2.Text = "楽２移行は選択できません"
            Exit Sub
        End If

        Dim RegStorageFolderPath As String = ""
        Dim SyokoFolderPath As String = ""
        RegStorageFolderPath = StorageRootPath & "\" & cbx_NewStorageName.Text

        If IO.Directory.Exists(RegStorageFolderPath) = True Then
            Dim dirs() As String
            dirs = System.IO.Directory.GetDirectories(RegStorageFolderPath)
            For Each d As String In dirs
                '取得したフルパスから余分な文字を削除する
                SyokoFolderPath = IO.Path.GetFileName(d)
                cbx_NewSyokoName.Items.Add(SyokoFolderPath)
            Next
        End If

        If cbx_NewSyokoName.Items.Count = 0 Then
            ErrMsg2.Text = "書庫が存在しません "
            Exit Sub
        End If

        cbx_NewSyokoName.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Repeats the destination storage listing when focus leaves the combo, so the 書庫 list follows
    ''' the text as it stands at that moment, however it was set. Unlike the index handler, it
    ''' neither reports an empty list nor moves focus.
    ''' </summary>
    Private Sub cbx_NewStorageName_Leave(sender As Object, e As EventArgs) Handles cbx_NewStorageName.Leave
        ErrMsg2.Text = ""
        cbx_NewSyokoName.Items.Clear()
        cbx_NewCabinetName.Items.Clear()
        cbx_NewFolderName.Items.Clear()
        cbx_NewSyokoName.Text = ""
        cbx_NewCabinetName.Text = ""
        cbx_NewFolderName.Text = ""

        If cbx_NewStorageName.Text = "" Then
            Exit Sub
        End If

        If cbx_NewStorageName.Text = "楽２移行" Then
            ErrMsg2.Text = "楽２移行は選択できません"
            Exit Sub
        End If

        Dim RegStorageFolderPath As String = ""
        Dim SyokoFolderPath As String = ""
        RegStorageFolderPath = StorageRootPath & "\" & cbx_NewStorageName.Text

        If IO.Directory.Exists(RegStorageFolderPath) = True Then
            Dim dirs() As String
            dirs = System.IO.Directory.GetDirectories(RegStorageFolderPath)
            For Each d As String In dirs
                '取得したフルパスから余分な文字を削除する
                SyokoFolderPath = IO.Path.GetFileName(d)
                cbx_NewSyokoName.Items.Add(SyokoFolderPath)
            Next
        End If

    End Sub


    ''' <summary>
    ''' Lists the cabinets under the destination storage and 書庫, clearing cabinet and folder first.
    ''' A missing 書庫 folder gives an empty list and the cabinet message in ErrMsg2.
    ''' </summary>
    Private Sub cbx_NewSyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_NewSyokoName.SelectedIndexChanged
        ErrMsg2.Text = ""
        Dim RegSyokoFolderPath As String = ""
        cbx_NewCabinetName.Text = ""
        cbx_NewFolderName.Text = ""
        cbx_NewCabinetName.Items.Clear()
        cbx_NewFolderName.Items.Clear()

        If cbx_NewSyokoName.Text = "" Then
            Exit Sub
        End If

        RegSyokoFolderPath = StorageRootPath & "\" & cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text

        If IO.Directory.Exists(RegSyokoFolderPath) = True Then
            Dim dirs() As String
            dirs = System.IO.Directory.GetDirectories(RegSyokoFolderPath)
            For Each d As String In dirs
                '取得したフルパスから余分な文字を削除する
                Dim FolderName As String = IO.Path.GetFileName(d)
                cbx_NewCabinetName.Items.Add(FolderName)
            Next
        End If

        If cbx_NewCabinetName.Items.Count = 0 Then
            ErrMsg2.Text = "キャビネットが存在しません "
            Exit Sub
        End If
        cbx_NewCabinetName.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Leave counterpart of the destination 書庫 handler: the same clearing and listing, without the
    ''' empty-list message or the focus change.
    ''' </summary>
    Private Sub cbx_NewSyokoName_Leave(sender As Object, e As EventArgs) Handles cbx_NewSyokoName.Leave

        ErrMsg2.Text = ""
        Dim RegSyokoFolderPath As String = ""
        cbx_NewCabinetName.Text = ""
        cbx_NewFolderName.Text = ""
        cbx_NewCabinetName.Items.Clear()
        cbx_NewFolderName.Items.Clear()

        If cbx_NewSyokoName.Text = "" Then
            Exit Sub
        End If

        RegSyokoFolderPath = StorageRootPath & "\" & cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text

        If IO.Directory.Exists(RegSyokoFolderPath) = True Then
            Dim dirs() As String
            dirs = System.IO.Directory.GetDirectories(RegSyokoFolderPath)
            For Each d As String In dirs
                '取得したフルパスから余分な文字を削除する
                Dim FolderName As String = IO.Path.GetFileName(d)
                cbx_NewCabinetName.Items.Add(FolderName)
            Next
        End If

        Exit Sub

    End Sub


    ''' <summary>
    ''' Lists the folders under the destination cabinet. Having none is only a note in Info_ToDir,
    ''' since the cabinet itself can be the destination level.
    ''' </summary>
    Private Sub cbx_NewCabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_NewCabinetName.SelectedIndexChanged

        Info_ToDir.Text = ""

        Dim RegCabinetNameFolderPath As String = ""
        cbx_NewFolderName.Items.Clear()
        cbx_NewFolderName.Text = ""

        If cbx_NewCabinetName.Text = "" Then
            Exit Sub
        End If

        RegCabinetNameFolderPath = StorageRootPath & "\" & cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text & "\" & cbx_NewCabinetName.Text
        '件名フォルダの下層にフォルダがある場合、フォルダ名をセットする

        If IO.Directory.Exists(RegCabinetNameFolderPath) = True Then
            Dim dirs() As String
            dirs = System.IO.Directory.GetDirectories(RegCabinetNameFolderPath)
            For Each d As String In dirs
                '取得したフルパスから余分な文字を削除する
                Dim FolderName As String = IO.Path.GetFileName(d)
                cbx_NewFolderName.Items.Add(FolderName)
            Next
        End If

        If cbx_NewFolderName.Items.Count = 0 Then
            Info_ToDir.Text = cbx_NewCabinetName.Text & "直下のフォルダは存在しません "
        End If

        cbx_NewFolderName.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Leave counterpart of the destination cabinet handler. It clears ErrMsg2 and relists the
    ''' folders without touching Info_ToDir or focus.
    ''' </summary>
    Private Sub cbx_NewCabinetName_Leave(sender As Object, e As EventArgs) Handles cbx_NewCabinetName.Leave

        ErrMsg2.Text = ""

        Dim RegCabinetNameFolderPath As String = ""
        cbx_NewFolderName.Items.Clear()
        cbx_NewFolderName.Text = ""

        If cbx_NewCabinetName.Text = "" Then
            Exit Sub
        End If

        RegCabinetNameFolderPath = StorageRootPath & "\" & cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text & "\" & cbx_NewCabinetName.Text
        '件名フォルダの下層にフォルダがある場合、フォルダ名をセットする

        If IO.Directory.Exists(RegCabinetNameFolderPath) = True Then
            Dim dirs() As String
            dirs = System.IO.Directory.GetDirectories(RegCabinetNameFolderPath)
            For Each d As String In dirs
                '取得したフルパスから余分な文字を削除する
                Dim FolderName As String = IO.Path.GetFileName(d)
                cbx_NewFolderName.Items.Add(FolderName)
            Next
        End If

    End Sub

    ''' <summary>
    ''' The exec button is three overlapping images: normal, hover and grayed. These two subs set
    ''' which one shows, and only the normal image's MouseMove leads to the clickable hover image.
    ''' </summary>
    Sub zzbtn_exec_Active()
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub

    Sub zzbtn_exec_GrayOut()
        btn_exec.Visible = False
        btn_exec_m.Visible = False
        btn_exec_e.Visible = True
    End Sub

    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec.Visible = False
        btn_exec_m.Visible = True
        btn_exec_e.Visible = False
    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' Runs the whole change. Each step leaves its text in ErrMsg1 or ErrMsg2, and a non-empty
    ''' label ends the click. The order is validate, select and load, show, confirm, update, then
    ''' reload from the new path for the result view.
    ''' </summary>
    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick

        ' The grid is cleared first, so a failed check leaves no rows from an earlier run on
        ' screen.
        DataGridView1.Rows.Clear()

        Check_CurrentParam()
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        Check_NewParam()
        If ErrMsg2.Text <> "" Then
            Exit Sub
        End If

        '検索用テーブルから変更前格納先パスを起点とした変更対象レコードを取得する
        SqlCommand = ""
        ' Builds a LIKE query for the rows whose stored path lies under the chosen source levels.
        Create_CurrentSELECT_Command(SqlCommand)
        If SqlCommand = "" Then
            ErrMsg1.Text = "SQLコマンドが生成できませんでした"
            Exit Sub
        End If

        'レコード数を取得する
        GetSelectedCount(SqlCommand, FindRecCount)
        InfoMsg1.Text = "変更対象レコード件数 " & FindRecCount.ToString & "件"

        StackTableInt(FindRecCount)
        Stack_tblDocreg(SqlCommand)

        ' Stack_tblDocreg clears ErrMsg2 and sets it again only when more rows arrive than were
        ' counted, so this stops the click on a count mismatch.
        If ErrMsg2.Text <> "" Then
            Exit Sub
        End If

        '検索結果一覧を表示する
        Show_DocSearch_DataGridview()
        DataGridView1.ClearSelection()


        ' Button2 (No) is the default, so pressing Enter cancels; only an explicit Yes falls
        ' through to Case Else and continues.
        Dim SelectButton As DialogResult = MessageBox.Show("　　=============================　　" & vbCrLf &
                                                           "　　/　　☆☆　登録先フォルダ名の変更　☆☆　　/" & vbCrLf &
                                                           "　　=============================　　" & vbCrLf & vbCrLf &
                                                           "一覧に表示されている全ての格納先フォルダ名を変更します" & vbCrLf &
                                                           "対象レコード件数は、" & FindRecCount.ToString & "件です" & vbCrLf & vbCrLf &
                                                           "フォルダ名を変更すると、変更前のフォルダは削除されます" & vbCrLf &
                                                           "続行してもよろしいですか？", "実行の確認",
                                                            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation,
                                                            MessageBoxDefaultButton.Button2)
        Select Case SelectButton
            Case vbNo
                'ボタンが「いいえ」の時の処理
                ErrMsg2.Text = "フォルダ名の変更処理をキャンセルしました"
                Exit Sub

            Case Else

        End Select

        'データベースのテキストデータを更新する
        Update_tblDocreg()

        '検索用テーブルから変更後格納先パスを起点とした変更対象レコードを再度取得する
        SqlCommand = ""
        ' After the update, the stored paths begin with the destination levels. The same count,
        ' size and load sequence is rerun with the new prefix to show where the rows ended up.
        Create_NewSELECT_Command(SqlCommand)
        If SqlCommand = "" Then
            ErrMsg1.Text = "SQLコマンドが生成できませんでした"
            Exit Sub
        End If

        'レコード数を取得する
        GetSelectedCount(SqlCommand, FindRecCount)
        InfoMsg1.Text = "変更対象レコード件数 " & FindRecCount.ToString & "件"

        StackTableInt(FindRecCount)
        Stack_tblDocreg(SqlCommand)

        If ErrMsg2.Text <> "" Then
            Exit Sub
        End If

        '検索結果一覧を表示する
        Show_DocSearch_DataGridview()

        InfoMsg1.Text = "フォルダ名の変更処理が終了しました。"


    End Sub

    ''' <summary>
    ''' Source checks write to ErrMsg1: the storage must be given, must not be the reserved name,
    ''' and must exist under the root; each lower level that has text must exist as a folder along
    ''' the chosen path. The tail writes to ErrMsg2: the destination storage must be given, and each
    ''' filled source level needs a filled destination level.
    ''' </summary>
    Sub Check_CurrentParam()

        ErrMsg1.Text = ""


        If cbx_StorageName.Text = "" Then
            ErrMsg1.Text = "ストレージフォルダが指定されていません"
            Exit Sub
        End If

        If cbx_StorageName.Text = "楽２移行" Then
            ErrMsg1.Text = "楽２移行は選択できません"
            Exit Sub
        End If

        If System.IO.Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text) = False Then
            ErrMsg1.Text = "ストレージフォルダが存在しません"
            Exit Sub
        End If

        If cbx_SyokoName.Text <> "" Then
            If System.IO.Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text) = False Then
                ErrMsg1.Text = "書庫フォルダが存在しません"
                Exit Sub
            End If
        End If

        If cbx_CabinetName.Text <> "" Then
            If System.IO.Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text) = False Then
                ErrMsg1.Text = "キャビネットフォルダが存在しません"
                Exit Sub
            End If
        End If

        If cbx_FolderName.Text <> "" Then
            If System.IO.Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text) = False Then
                ErrMsg1.Text = "フォルダ名が存在しません"
                Exit Sub
            End If
        End If

        ' ErrMsg2 is cleared only after the source checks pass, so a destination message appears
        ' only for a valid source.
        ErrMsg2.Text = ""

        If cbx_NewStorageName.Text = "" Then
            ErrMsg2.Text = "ストレージフォルダが指定されていません"
            Exit Sub
        End If

        If cbx_SyokoName.Text <> "" AndAlso cbx_NewSyokoName.Text = "" Then
            ErrMsg2.Text = "変更後の書庫名が指定されていません"
            Exit Sub
        End If

        If cbx_CabinetName.Text <> "" AndAlso cbx_NewCabinetName.Text = "" Then
            ErrMsg2.Text = "変更後のキャビネット名が指定されていません"
            Exit Sub
        End If

        ' The last check sets its message without Exit Sub, which ends the method the same way.
        If cbx_FolderName.Text <> "" AndAlso cbx_NewFolderName.Text = "" Then
            ErrMsg2.Text = "変更後のフォルダ名が指定されていません"
        End If

    End Sub

    ''' <summary>
    ''' Builds a SELECT for the rows whose tbl_regfilepath starts with the deepest filled source
    ''' level and a backslash. Each later If overwrites SqlWhere, so the deepest non-empty combo
    ''' wins. Example: storage A, 書庫 B_1 and nothing below give A\B_1, escaped to A\B!_1, and the
    ''' command ends LIKE'A\B!_1\%' ESCAPE '!'.
    ''' </summary>
    Sub Create_CurrentSELECT_Command(ByRef SqlCommand)

        Dim SqlSelect As String
        SqlSelect = "SELECT * FROM dbo.tbl_DocRegdb" & " WHERE tbl_regfilepath" & " LIKE'"
        Dim SqlWhere As String = ""
        Dim SqlLike As String = "\%' ESCAPE '!'"

        If cbx_StorageName.Text <> "" Then
            SqlWhere = cbx_StorageName.Text
        End If

        If cbx_SyokoName.Text <> "" Then
            SqlWhere = cbx_StorageName.Text & "\" & cbx_SyokoName.Text
        End If

        If cbx_CabinetName.Text <> "" Then
            SqlWhere = cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
        End If

        If cbx_FolderName.Text <> "" Then
            SqlWhere = cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
        End If

        ' Single quotes are doubled because the names are concatenated into the SQL text, and
        ' LIKE's own characters in the names are escaped with !. The pattern ends with the
        ' separator, so it matches the stored paths under this folder and not a sibling folder
        ' whose name begins with the same text.
        SqlCommand = SqlSelect & SqlWhere.Replace("'", "''").Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "![") & SqlLike

    End Sub

    ''' <summary>
    ''' Counts the rows the query returns by reading them one by one. The untyped parameters are
    ''' Object; FindRecCount is ByRef, so the caller's Integer receives the count. A connection or
    ''' query error is shown in a message box, and the count keeps the value it had reached, 0 if
    ''' nothing was read.
    ''' </summary>
    Public Sub GetSelectedCount(ByVal SqlCommand, ByRef FindRecCount)

        FindRecCount = 0

        Try
            Using cn As New SqlClient.SqlConnection
                cn.ConnectionString = ConectionStringText

                Dim cmd As SqlClient.SqlCommand = cn.CreateCommand
                Dim dr As SqlClient.SqlDataReader

                cn.Open()

                cmd.CommandText = SqlCommand
                cmd.ExecuteNonQuery()

                cmd.CommandTimeout = 60
                dr = cmd.ExecuteReader

                Do While dr.Read()
                    'データを元に処理する
                    FindRecCount = FindRecCount + 1
                Loop

                dr.Close()
                cn.Close()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Exit Sub

    End Sub

    ''' <summary>
    ''' Destination checks, all reporting in ErrMsg2: the storage is given and is not the reserved
    ''' name, source and destination are not identical, each destination name passes stfkinsokustr,
    ''' and each filled source level has a destination level. InfoMsg1 is cleared so no count from
    ''' an earlier run stays on screen.
    ''' </summary>
    Sub Check_NewParam()

        InfoMsg1.Text = ""
        ErrMsg2.Text = ""

        If cbx_NewStorageName.Text = "" Then
            ErrMsg2.Text = "ストレージフォルダが指定されていません"
            Exit Sub
        End If

        If cbx_NewStorageName.Text = "楽２移行" Then
            ErrMsg2.Text = "楽２移行は選択できません"
            Exit Sub
        End If

        ' The identical-paths message needs all four levels to match; a difference at any one
        ' level passes. This check does not exit, so its message stands unless a later check
        ' replaces it, and either way the caller stops.
        If cbx_StorageName.Text = cbx_NewStorageName.Text Then
            If cbx_SyokoName.Text = cbx_NewSyokoName.Text Then
                If cbx_CabinetName.Text = cbx_NewCabinetName.Text Then
                    If cbx_FolderName.Text = cbx_NewFolderName.Text Then
                        ErrMsg2.Text = "変更前と後のフォルダ名が同じです"
                    End If
                End If
            End If
        End If

        '入力値チェック　ストレージフォルダ名称
        Dim ErrorString As String = ""
        KinsokuStr.stfkinsokustr(cbx_NewStorageName.Text, ErrorString, ResStatus)

        If ResStatus = False Then
            ErrMsg2.Text = "ストレージ名に禁則文字が含まれています"
            Exit Sub
        End If

        If cbx_SyokoName.Text <> "" And cbx_NewSyokoName.Text = "" Then
            ErrMsg2.Text = "書庫名が指定されていません"
            Exit Sub
        End If

        '入力値チェック　書庫名称
        KinsokuStr.stfkinsokustr(cbx_NewSyokoName.Text, ErrorString, ResStatus)

        If ResStatus = False Then
            ErrMsg2.Text = "書庫名に禁則文字が含まれています"
            Exit Sub
        End If

        If cbx_CabinetName.Text <> "" And cbx_NewCabinetName.Text = "" Then
            ErrMsg2.Text = "キャビネット名が指定されていません"
            Exit Sub
        End If

        '入力値チェック　キャビネット名称
        KinsokuStr.stfkinsokustr(cbx_NewCabinetName.Text, ErrorString, ResStatus)

        If ResStatus = False Then
            ErrMsg2.Text = "キャビネット名に禁則文字が含まれています"
            Exit Sub
        End If

        If cbx_FolderName.Text <> "" And cbx_NewFolderName.Text = "" Then
            ErrMsg2.Text = "フォルダ名が指定されていません"
            Exit Sub
        End If

        '入力値チェック フォルダ名称
        KinsokuStr.stfkinsokustr(cbx_NewFolderName.Text, ErrorString, ResStatus)

        If ResStatus = False Then
            ErrMsg2.Text = "フォルダ名に禁則文字が含まれています"
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Resizes the seven arrays and discards their earlier contents. ReDim takes the upper bound,
    ''' so each array gets FindRecCount + 1 slots: a count of 3 gives indexes 0 to 3, and a count of
    ''' 0 still leaves one slot.
    ''' </summary>
    Sub StackTableInt(ByVal FindRecCount)

        '空の配列を宣言する
        'tbl_TimeStamp,tbl_DocKind,tbl_登録者,tbl_KeyItem1,tbl_KeyItem2,tbl_KeyItem3,tbl_regfilepath

        ReDim TBL_TimeStamp(FindRecCount)

        ReDim TBL_DocKind(FindRecCount)

        ReDim TBL_登録者(FindRecCount)

        ReDim TBL_KeyItem1(FindRecCount)

        ReDim TBL_KeyItem2(FindRecCount)

        ReDim TBL_KeyItem3(FindRecCount)

        ReDim TBL_regfilepath(FindRecCount)

    End Sub

    ''' <summary>
    ''' Reads each row of SqlCommand into the TBL_ arrays at the same index. A column whose text is
    ''' empty, including a DBNull, whose ToString is empty, is stored as "" rather than assigning
    ''' the DBNull to a String. After each row the index is checked against FindRecCount: with a
    ''' count of 3, a fourth row still fits in spare slot 3, then the index becomes 4 and the
    ''' mismatch message stops the read.
    ''' </summary>
    Public Sub Stack_tblDocreg(ByVal SqlCommand)

        '検索されたレコードを配列に格納する
        Try
            ErrMsg2.Text = ""
            Using cn As New SqlClient.SqlConnection
                cn.ConnectionString = ConectionStringText

                Dim cmd As SqlClient.SqlCommand = cn.CreateCommand
                Dim dr As SqlClient.SqlDataReader
                cn.Open()

                cmd.CommandText = SqlCommand
                cmd.ExecuteNonQuery()

                cmd.CommandTimeout = 60
                dr = cmd.ExecuteReader

                Dim Identifer As Integer = 0

                Do While dr.Read()

                    If dr("tbl_TimeStamp").ToString = "" Then
                        TBL_TimeStamp(Identifer) = ""
                    Else
                        TBL_TimeStamp(Identifer) = dr("tbl_TimeStamp")
                    End If

                    If dr("tbl_DocKind").ToString = "" Then
                        TBL_DocKind(Identifer) = ""
                    Else
                        TBL_DocKind(Identifer) = dr("tbl_DocKind")
                    End If

                    If dr("tbl_登録者").ToString = "" Then
                        TBL_登録者(Identifer) = ""
                    Else
                        TBL_登録者(Identifer) = dr("tbl_登録者")
                    End If

                    If dr("tbl_KeyItem1").ToString = "" Then
                        TBL_KeyItem1(Identifer) = ""
                    Else
                        TBL_KeyItem1(Identifer) = dr("tbl_KeyItem1")
                    End If

                    If dr("tbl_KeyItem2").ToString = "" Then
                        TBL_KeyItem2(Identifer) = ""
                    Else
                        TBL_KeyItem2(Identifer) = dr("tbl_KeyItem2")
                    End If

                    If dr("tbl_KeyItem3").ToString = "" Then
                        TBL_KeyItem3(Identifer) = ""
                    Else
                        TBL_KeyItem3(Identifer) = dr("tbl_KeyItem3")
                    End If

                    If dr("tbl_regfilepath").ToString = "" Then
                        TBL_regfilepath(Identifer) = ""
                    Else
                        TBL_regfilepath(Identifer) = dr("tbl_regfilepath")
                        '登録文書パス
                    End If

                    Identifer += 1

                    If Identifer > FindRecCount Then
                        ErrMsg2.Text = "事前に取得した件数と検索結果の件数が一致しません"
                        Exit Sub
                    End If

                Loop

                dr.Close()
                cn.Close()

            End Using

        Catch ex As Exception
            ' Read errors are shown in a message box and leave the rows read so far in the arrays.
            MsgBox(ex.Message)
        End Try
        Exit Sub

    End Sub

    ''' <summary>
    ''' Copies rows 0 to FindRecCount - 1 of the TBL_ arrays into the grid as seven columns in array
    ''' order. With a count of 0 the loop body never runs and the grid stays empty. DoEvents lets
    ''' the in-progress label paint before the loop and the total after it.
    ''' </summary>
    Sub Show_DocSearch_DataGridview()

        DataGridView1.Rows.Clear()

        Dim ColString(6) As String

        InfoMsg2.Text = "変更対象データの一覧を作成中です"
        Application.DoEvents()

        Try
            ' StackIndex is the last filled index, so the spare slot at FindRecCount is never
            ' shown.
            Dim StackIndex As Integer = FindRecCount - 1
            Dim i As Integer = 0

            For i = 0 To StackIndex

                ColString(0) = TBL_TimeStamp(i)
                ColString(1) = TBL_DocKind(i)
                ColString(2) = TBL_登録者(i)
                ColString(3) = TBL_KeyItem1(i)
                ColString(4) = TBL_KeyItem2(i)
                ColString(5) = TBL_KeyItem3(i)
                ColString(6) = TBL_regfilepath(i)

                DataGridView1.Rows.Add(ColString)

            Next

            '一覧表件数を表示
            InfoMsg2.Text = "変更対象データ " & DataGridView1.Rows.Count.ToString & "件"

            Application.DoEvents()


        Catch ex As Exception
            MessageBox.Show("検索結果の一覧表示処理でエラーが発生しました。" & vbCrLf &
               "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
               "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
               "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
               "Show_DocSearch_DataGridview", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' For each loaded row, in this order: remember the old relative path, swap the source prefix
    ''' for the destination prefix, check the source file and make the target folder, move the file,
    ''' then write the path by tbl_TimeStamp. Example: source A\B, destination C\D, stored
    ''' A\B\X\doc.pdf; Substring(3) keeps \X\doc.pdf, giving C\D\X\doc.pdf.
    ''' </summary>
    Sub Update_tblDocreg()

        '更新件数を取得する
        ProgressBar1.Minimum = 0
        ' The bar runs from 0 to the row count and steps once per row, reaching the maximum on the
        ' last row.
        ProgressBar1.Maximum = FindRecCount
        ProgressBar1.Value = 0

        '変更前の格納先文字列を取得する
        Dim SaveCurrentPathString As String = ""
        Dim SaveUpdatePathString As String = ""
        Dim SaveCurrentDocPath As String = ""

        ' The loaded paths were selected by their leading levels, and the prefix is cut from each
        ' of them by its length alone, without comparing the text.
        edit_CurrentPathString(SaveCurrentPathString)
        If SaveCurrentPathString = "" Then
            ErrMsg1.Text = "現在の格納先文字列をセットできませんでした"
            Exit Sub
        End If

        edit_UpdatePathString(SaveUpdatePathString)
        If SaveUpdatePathString = "" Then
            ErrMsg2.Text = "変更後の格納先文字列をセットできませんでした"
            Exit Sub
        End If

        Try
            Dim i As Integer = 0
            ' Check_ExistsDocument runs before Move_ExistsDocument because it creates the
            ' destination folder that File.Move needs. The array element goes to
            ' Move_ExistsDocument ByRef, so whatever path it leaves there is what Exec_dbUpdate
            ' writes.
            For i = 0 To FindRecCount - 1

                '現在の格納文書パスを変数に格納しておく
                SaveCurrentDocPath = TBL_regfilepath(i)

                'テーブルのパス情報を置き換える
                TBL_regfilepath(i) = SaveUpdatePathString & TBL_regfilepath(i).Substring(SaveCurrentPathString.Length)

                '変更元に文書ファイルが存在するかチェックする
                Check_ExistsDocument(SaveCurrentDocPath, TBL_regfilepath(i))

                'ファイルを移動（名前の変更）する
                Move_ExistsDocument(SaveCurrentDocPath, TBL_regfilepath(i))

                'tblDocregを更新する
                Exec_dbUpdate(TBL_TimeStamp(i), TBL_regfilepath(i))

                ProgressBar1.Value = i + 1
                Application.DoEvents()
            Next

            ' Runs once after every row is done, while the source combos still hold the levels it
            ' searches from.
            Delete_EmptyFolder()

        Catch ex As Exception
            MessageBox.Show("フォｆルダ名の変更処理でエラーが発生しました。" & vbCrLf &
               "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
               "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
               "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
               "Update_tblDocreg", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Joins the filled source levels into the relative prefix. Each level counts only when all the
    ''' levels above it are filled, so storage A and 書庫 B with no cabinet give A\B. The result
    ''' returns through the untyped ByRef parameter and is empty when no storage is chosen.
    ''' </summary>
    Sub edit_CurrentPathString(ByRef CurrentPathString)

        CurrentPathString = ""
        If cbx_StorageName.Text <> "" Then
            CurrentPathString = cbx_StorageName.Text
        End If

        If cbx_StorageName.Text <> "" And cbx_SyokoName.Text <> "" Then
            CurrentPathString = cbx_StorageName.Text & "\" & cbx_SyokoName.Text
        End If

        If cbx_StorageName.Text <> "" And cbx_SyokoName.Text <> "" And cbx_CabinetName.Text <> "" Then
            CurrentPathString = cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
        End If

        If cbx_StorageName.Text <> "" And cbx_SyokoName.Text <> "" And cbx_CabinetName.Text <> "" And cbx_FolderName.Text <> "" Then
            CurrentPathString = cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
        End If

    End Sub

    ''' <summary>
    ''' Same construction for the destination levels; its result replaces the source prefix at the
    ''' start of each stored path.
    ''' </summary>
    Sub edit_UpdatePathString(ByRef UpdatePathString)

        UpdatePathString = ""

        If cbx_NewStorageName.Text <> "" Then
            UpdatePathString = cbx_NewStorageName.Text
        End If

        If cbx_NewStorageName.Text <> "" And cbx_NewSyokoName.Text <> "" Then
            UpdatePathString = cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text
        End If

        If cbx_NewStorageName.Text <> "" And cbx_NewSyokoName.Text <> "" And cbx_NewCabinetName.Text <> "" Then
            UpdatePathString = cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text & "\" & cbx_NewCabinetName.Text
        End If

        If cbx_NewStorageName.Text <> "" And cbx_NewSyokoName.Text <> "" And cbx_NewCabinetName.Text <> "" And cbx_NewFolderName.Text <> "" Then
            UpdatePathString = cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text & "\" & cbx_NewCabinetName.Text & "\" & cbx_NewFolderName.Text
        End If

    End Sub

    ''' <summary>
    ''' Sets tbl_regfilepath on the rows whose tbl_TimeStamp equals the given value, passing both
    ''' values as parameters so the path text needs no quoting. It opens one connection per call,
    ''' which is one per row in the update loop. A failure is shown in a message box, and the method
    ''' returns normally so the caller's loop continues.
    ''' </summary>
    Sub Exec_dbUpdate(ByVal TimeStamp, ByVal TranRegFilePath)

        Try
            Using cn As New SqlClient.SqlConnection
                cn.ConnectionString = ConectionStringText

                Dim cmd As SqlClient.SqlCommand = cn.CreateCommand
                cn.Open()

                Dim UpdateString As String =
                 "UPDATE dbo.tbl_DocRegdb SET tbl_regfilepath=@regfilepath" &
                 " WHERE tbl_TimeStamp=@TimeStamp"

                cmd.CommandText = UpdateString
                cmd.Parameters.AddWithValue("@regfilepath", TranRegFilePath)
                cmd.Parameters.AddWithValue("@TimeStamp", TimeStamp)
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MessageBox.Show("検索用データベースの更新処理でエラーが発生しました。" & vbCrLf &
               "エラー内容：" & ex.Message & vbCrLf &
               "エラーの対処を行ってから再度実行してください。",
               "Exec_dbUpdate", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each move. It reports a missing source file in ErrMsg1; otherwise it creates the
    ''' destination folder chain (CreateDirectory makes every missing level) and reports an existing
    ''' target file in ErrMsg2. Both incoming paths are relative and are joined to StorageRootPath
    ''' here.
    ''' </summary>
    Sub Check_ExistsDocument(ByVal SaveCurrentDocPath, ByVal NewDocPath)

        '変更前の格納パス
        Dim SaveCurrentPath As String = StorageRootPath & "\" & SaveCurrentDocPath

        If System.IO.File.Exists(SaveCurrentPath) = False Then
            '変更前の格納パスにファイルが存在しない場合はエラー
            ErrMsg1.Text = "文書が存在しません" & SaveCurrentDocPath
            Exit Sub
        End If

        '移動先にフォルダが無い場合は、フォルダを作成
        Dim CopyToFolder As String
        CopyToFolder = System.IO.Path.GetDirectoryName(StorageRootPath & "\" & NewDocPath)
        If Not System.IO.Directory.Exists(CopyToFolder) Then
            System.IO.Directory.CreateDirectory(CopyToFolder)
        End If

        '移動先に既に同じファイルが存在する時はエラー
        If System.IO.File.Exists(StorageRootPath & "\" & NewDocPath) = True Then
            ErrMsg2.Text = "移行先に同一ファイルが存在します" & SaveCurrentDocPath
        End If

    End Sub

    ''' <summary>
    ''' Joins both relative paths to StorageRootPath and moves the file with a single File.Move.
    ''' </summary>
    Sub Move_ExistsDocument(ByVal SaveCurrentDocPath, ByRef NewDocPath)

        Dim CurrentFullPath As String
        Dim NewFullPath As String

        CurrentFullPath = StorageRootPath & "\" & SaveCurrentDocPath
        NewFullPath = StorageRootPath & "\" & NewDocPath

        Try
            ' File.Move fails when the target already exists or the source is missing. The error
            ' is shown and NewDocPath goes back to the current path, so the caller's update keeps
            ' the row on the file that did not move.
            System.IO.File.Move(CurrentFullPath, NewFullPath)
        Catch ex As Exception
            MsgBox(ex.Message)
            NewDocPath = SaveCurrentDocPath
        End Try

    End Sub

    ''' <summary>
    ''' Removes folders left empty by the moves. When the source levels are filled from storage
    ''' down, the search starts at the source storage folder and walks all its subfolders. Each
    ''' subfolder that still exists and holds no file anywhere beneath it is deleted together with
    ''' its empty subfolders. The Exists check is needed because a folder already deleted with its
    ''' parent can still be in the list.
    ''' </summary>
    Sub Delete_EmptyFolder()

        Dim FolderName() As String = Nothing
        Dim SearchFolder As String = ""

        Try


            If cbx_StorageName.Text <> "" And cbx_SyokoName.Text = "" And cbx_CabinetName.Text = "" And cbx_FolderName.Text = "" Then
                SearchFolder = StorageRootPath & "\" & cbx_StorageName.Text
                FolderName = System.IO.Directory.GetDirectories(SearchFolder, "*", System.IO.SearchOption.AllDirectories)
            End If

            If cbx_StorageName.Text <> "" And cbx_SyokoName.Text <> "" And cbx_CabinetName.Text = "" And cbx_FolderName.Text = "" Then
                SearchFolder = StorageRootPath & "\" & cbx_StorageName.Text
                FolderName = System.IO.Directory.GetDirectories(SearchFolder, "*", System.IO.SearchOption.AllDirectories)
            End If

            If cbx_StorageName.Text <> "" And cbx_SyokoName.Text <> "" And cbx_CabinetName.Text <> "" And cbx_FolderName.Text = "" Then
                SearchFolder = StorageRootPath & "\" & cbx_StorageName.Text
                FolderName = System.IO.Directory.GetDirectories(SearchFolder, "*", System.IO.SearchOption.AllDirectories)
            End If

            If cbx_StorageName.Text <> "" And cbx_SyokoName.Text <> "" And cbx_CabinetName.Text <> "" And cbx_FolderName.Text <> "" Then
                SearchFolder = StorageRootPath & "\" & cbx_StorageName.Text
                FolderName = System.IO.Directory.GetDirectories(SearchFolder, "*", System.IO.SearchOption.AllDirectories)
            End If

            Dim i As Integer = 0
            For i = 0 To FolderName.Length - 1
                If System.IO.Directory.Exists(FolderName(i)) Then
                    If System.IO.Directory.GetFiles(FolderName(i), "*", System.IO.SearchOption.AllDirectories).Length = 0 Then
                        System.IO.Directory.Delete(FolderName(i), True)
                    End If
                End If
            Next
            ' The storage folder is deleted only when no file remains anywhere beneath it, so a
            ' source storage that still holds other documents stays.
            If System.IO.Directory.Exists(SearchFolder) Then
                If System.IO.Directory.GetFiles(SearchFolder, "*", System.IO.SearchOption.AllDirectories).Length = 0 Then
                    System.IO.Directory.Delete(SearchFolder, True)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Destination twin of Create_CurrentSELECT_Command, used after the update to reselect the rows
    ''' now stored under the destination levels; the escaping and the trailing backslash work the
    ''' same way.
    ''' </summary>
    Sub Create_NewSELECT_Command(ByRef SqlCommand)

        Dim SqlSelect As String
        SqlSelect = "SELECT * FROM dbo.tbl_DocRegdb" & " WHERE tbl_regfilepath" & " LIKE'"
        Dim SqlWhere As String = ""
        Dim SqlLike As String = "\%' ESCAPE '!'"

        If cbx_NewStorageName.Text <> "" Then
            SqlWhere = cbx_NewStorageName.Text
        End If

        If cbx_NewSyokoName.Text <> "" Then
            SqlWhere = cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text
        End If

        If cbx_NewCabinetName.Text <> "" Then
            SqlWhere = cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text & "\" & cbx_NewCabinetName.Text
        End If

        If cbx_NewFolderName.Text <> "" Then
            SqlWhere = cbx_NewStorageName.Text & "\" & cbx_NewSyokoName.Text & "\" & cbx_NewCabinetName.Text & "\" & cbx_NewFolderName.Text
        End If

        SqlCommand = SqlSelect & SqlWhere.Replace("'", "''").Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("[", "![") & SqlLike

    End Sub

End Class
