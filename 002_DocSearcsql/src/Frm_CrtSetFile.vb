' Builds a tab-separated bulk-registration file for documents kept under the configured storage
' root. Load reads the folder settings, the document-kind list and the connection string. The user
' then picks a folder under the root: a lowest-level folder lists its own files in the list box so
' chosen ones can be moved into the grid, while any other folder loads every file beneath it
' straight into the grid. Each grid row holds a document kind in column 0 and a root-relative path
' in column 9, and is colored when its file is missing or its path is already in dbo.tbl_DocRegdb.
' Writing the file needs an output name, a kind on every row and no forbidden characters in any
' path, checked in that order; it then saves a header line built from the kind's item definition
' plus one line per row.
Option Explicit On
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Data.SqlClient

Public Class Frm_CrtSetFile
    ''' <summary>
    ''' Helper objects used through the calls below: folder settings (sysdata, sysenv, syslog),
    ''' control settings (host name, storage root), a list reader and writer for text files, an
    ''' error logger, a forbidden-character checker and the connection-string builder.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Public PutErrlog As New stfPutErrlog.PutErrlog
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public KinsokuStr As New stfkinsokustr.Stfkinsokustr
    Public EditConectionString As New stfEditConectStr.EditConectStr

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Settings folder under the user's roaming application data; both settings readers and the
    ''' initial value of System_Ini_Folder come from it.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    Dim ConectionStringText As String
    ''' <summary>
    ''' Load stops when a settings step leaves "NG" here; Get_SystemCommon sets "OK" and a
    ''' successful Get_SystemCtl_ini sets "", so either lets Load go on.
    ''' </summary>
    Dim Continuflag As String = ""

    Dim Paramlist As List(Of String)
    Dim System_Ini_Folder As String = SysComPath
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim System_data_Folder As String
    Dim DocKindfile As String = ""
    Dim DocKindlist As List(Of String)

    Dim StorageRootPath As String
    Dim SQLServerHostName As String

    Dim ErrAction As String
    Dim ErrParam1 As String
    Dim ErrParam2 As String
    ''' <summary>
    ''' Gets one tab-joined copy of each row removed from the grid, columns 0 to 9; it is recreated
    ''' every time a folder is picked.
    ''' </summary>
    Private dgvdatalist As List(Of String)
    ''' <summary>
    ''' True only after the recursive folder load finishes without registered or missing files; it
    ''' lets a kind selection show the create-file button.
    ''' </summary>
    Private AllRegStatus As Boolean
    ''' <summary>
    ''' Runs in a fixed order: clear the screen, read the folder settings, read the control
    ''' settings, fill the kind combo, then build the connection string from the SQL Server host
    ''' name.
    ''' </summary>
    Private Sub frm_CrtSetFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 24

        initialProc()

        Call Get_SystemCommon()
        If Continuflag = "NG" Then
            Exit Sub
        End If

        Call Get_SystemCtl_ini()
        If Continuflag = "NG" Then
            Exit Sub
        End If

        Call Stack_DocKind()

        ' ConectionStringText is passed here, and Search_RegDB later opens its connections with
        ' it.
        Call EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)

    End Sub

    ''' <summary>
    ''' Keeps the return buttons 110 px from the right edge and stretches the grid with the form;
    ''' for example, a 1600 x 900 form gives a 1082 x 640 grid.
    ''' </summary>
    Private Sub Frm_CrtSetFile_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        Dim WH As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim WW As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim WindowsHeight As Integer = Me.Height
        Dim WindowsWidth As Integer = Me.Width

        btn_Rtn.Location = New Point(WindowsWidth - 110, 12)
        btn_Rtn_m.Location = New Point(WindowsWidth - 110, 12)

        DataGridView1.Size = New Size(WindowsWidth - 518, WindowsHeight - 260)
        ' Column 9 holds the root-relative document path, the longest value in a row.
        DataGridView1.Columns(9).Width = 800

    End Sub

    ''' <summary>
    ''' Resets messages, counts, list box, grid and kind combo, grays out the list and create-file
    ''' buttons, and clears AllRegStatus; every new folder pick starts here.
    ''' </summary>
    Sub initialProc()

        ErrMsg1.Text = ""
        InfoMsg1.Text = ""
        info_Dockind.Text = ""
        info_listbox.Text = ""
        info_RegSaveFile.Text = ""

        cbx_DocKind.Text = ""
        cbx_DocKind.SelectedIndex = -1
        lb_RegFileName_Count.Text = ""
        lb_RegSaveFile_Count.Text = ""
        lb_dgvrow_Count.Text = ""

        lbx_RegFileName.Items.Clear()

        DataGridView1.Rows.Clear()

        btn_RegDocFolder.Focus()
        Call btn_allSelect_grayout()
        Call btn_ClearSelected_grayout()

        Call btn_fileAppend_grayout()

        Call btn_fileDelete_grayout()


        Call btn_PutSetFile_grayout()

        ' A folder pick must complete again before a kind selection can show the create-file
        ' button.
        AllRegStatus = False

    End Sub

    ''' <summary>
    ''' Takes the data, environment and log folder paths from the common settings in SysComPath;
    ''' later file paths are built from these three.
    ''' </summary>
    Sub Get_SystemCommon()

        Call syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog

        Continuflag = "OK"

    End Sub

    ''' <summary>
    ''' Loads the SQL Server host name and the storage root; every relative path in the grid is
    ''' resolved against StorageRootPath.
    ''' </summary>
    Sub Get_SystemCtl_ini()

        Continuflag = "NG"

        ' Only the property reads below are inside the Try; an exception raised by SystemCtl
        ' itself leaves Load without setting the flag back.
        Call ctlini.SystemCtl(SysComPath)
        Try
            SQLServerHostName = ctlini.SQLServerHostName

            StorageRootPath = ctlini.StorageRootPath

            Continuflag = ""
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            ErrAction = "Get_SystemCtl_ini"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Continuflag = "NG"
        End Try

    End Sub

    ''' <summary>
    ''' Fills the kind combo from 文書の種類.csv in the environment folder; an error is shown but not
    ''' logged, and Load still goes on.
    ''' </summary>
    Sub Stack_DocKind()

        cbx_DocKind.Items.Clear()

        DocKindlist = New List(Of String)
        DocKindfile = System_Env_Folder & "\文書の種類.csv"
        Try
            Call Master.StackDBlist(DocKindfile, DocKindlist)
            Dim Params() As String
            For Each Paramitems In DocKindlist
                Params = Paramitems.Split(",")
                ' Only the first comma field of each line becomes a combo entry.
                cbx_DocKind.Items.Add(Params(0))
            Next
        Catch ex As Exception
            MessageBox.Show("文書の種類をコンボボックスに格納する処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Stack_DocKind",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The hover copy of the return button is the one that takes the click; closing the form
    ''' disposes it.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The two return buttons swap visibility on hover, so the mouse-over look is a separate
    ''' control.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    '---↓↓　文書格納フォルダ参照処理（着手）　↓↓---　

    Private Sub btn_RegDocFolder_Click(sender As Object, e As EventArgs) Handles btn_RegDocFolder.Click
        ' Checks that the chosen folder lies under the storage root and is at most four levels
        ' deep, shows its storage, book, cabinet and folder names for confirmation, then loads
        ' either the folder's own files into the list box or every file beneath it into the grid.
        Try
            Call initialProc()

            dgvdatalist = New List(Of String)
            ' The dialog opens at the storage root, so browsing starts from the top of the
            ' document tree.
            FolderBrowserDialog1.SelectedPath = StorageRootPath

            FolderBrowserDialog1.ShowDialog()

            If FolderBrowserDialog1.SelectedPath = "" Then
                'フォルダ指定がキャンセルされた場合
                Exit Sub
            End If

            ' Forward slashes are turned into backslashes on both the chosen path and the root
            ' before they are compared.
            Dim Editstring As String = FolderBrowserDialog1.SelectedPath.Replace("/", "\")
            Dim DocumentPaths() As String
            Dim StorageName As String = "-----"
            Dim BookName As String = "-----"
            Dim CabinetName As String = "-----"
            Dim FolderName As String = "-----"

            ' Removing the root text leaves the length unchanged only when the root does not
            ' appear in the path; Replace removes every occurrence of the root, not just a leading
            ' one.
            If Editstring.Length = Editstring.Replace(StorageRootPath.Replace("/", "\"), "").Length Then
                'DocumentRoot配下でなければエラーメッセージを表示する
                ErrMsg1.Text = "指定された文書格納フォルダがDocumentRoot配下ではありません"
                Exit Sub
            Else
                txb_RegDocFolder.Text = FolderBrowserDialog1.SelectedPath
                ' Worked example: root D:\Root and chosen D:\Root\S1\B1 leave \S1\B1, which splits
                ' into "", "S1", "B1"; element 0 is always the empty part before the leading
                ' backslash.
                DocumentPaths = Editstring.Replace(StorageRootPath.Replace("/", "\"), "").Split("\")
                ' Choosing the root itself leaves an empty string, which splits into one element;
                ' more than five elements means more than four levels below the root.
                If DocumentPaths.Length = 1 Then
                    'DocumentRoot直下はエラー
                    ErrMsg1.Text = "文書の格納先はDocumentRoot直下を指定する事はできません"
                    Exit Sub
                ElseIf DocumentPaths.Length > 5 Then
                    'キャビネットの下にフォルダを作成した以降の階層を検出した場合
                    ErrMsg1.Text = "DocumentRoot配下の階層が４階層を超えています"
                    Exit Sub
                Else
                    ' Missing levels keep the "-----" placeholder in the confirmation text; with
                    ' three elements only storage and book are filled.
                    Select Case DocumentPaths.Length
                        Case 5
                            StorageName = DocumentPaths(1)
                            BookName = DocumentPaths(2)
                            CabinetName = DocumentPaths(3)
                            FolderName = DocumentPaths(4)
                        Case 4
                            StorageName = DocumentPaths(1)
                            BookName = DocumentPaths(2)
                            CabinetName = DocumentPaths(3)
                        Case 3
                            StorageName = DocumentPaths(1)
                            BookName = DocumentPaths(2)
                        Case 2
                            StorageName = DocumentPaths(1)
                    End Select
                End If
            End If

            '登録先の確認
            Dim msgresult As DialogResult
            msgresult = MessageBox.Show("　　=============================　　" & vbCrLf &
                                        "　　/　　☆☆　文書格納フォルダの確認　☆☆　　/" & vbCrLf &
                                        "　　=============================　　" & vbCrLf & vbCrLf &
                                        "ストレージ：" & vbTab & StorageName & vbCrLf &
                                        "書庫名：" & vbTab & vbTab & BookName & vbCrLf &
                                        "キャビネット名：" & vbTab & CabinetName & vbCrLf &
                                        "フォルダ名：" & vbTab & FolderName & vbCrLf & vbCrLf &
                                        "指定されたフォルダは最下位ですか？" & vbCrLf &
                                        "★最下層でないフォルダの場合は「いいえ」をクリックします★", "登録先の確認",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            ' Yes means the folder is the lowest level, so flow drops through to listing only the
            ' files directly inside it.
            If msgresult = DialogResult.Yes Then
                'System.Windows.Forms.DialogResult.Yesが選択された時
            ElseIf msgresult = DialogResult.No Then
                'System.Windows.Forms.DialogResult.Noが選択された時
                msgresult = MessageBox.Show("　　=============================　　" & vbCrLf &
                                        "　　/　　★★　文書格納フォルダの確認　★★　　/" & vbCrLf &
                                        "　　=============================　　" & vbCrLf & vbCrLf &
                                        "ストレージ：" & vbTab & StorageName & vbCrLf &
                                        "書庫名/キャビネット/フォルダは現在の文書格納先に合わせて登録します。" & vbCrLf & vbCrLf &
                                        "処理を続行してよろしいですか？", "登録先の確認",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Confirming a non-lowest folder loads every file below it into the grid and ends
                ' the click here, bypassing the list box.
                If msgresult = DialogResult.Yes Then
                    '--------------------------------------------------------------
                    '★指定されたフォルダ配下のファイルをスタックする処理を呼び出す
                    '--------------------------------------------------------------
                    info_RegDocFolder.Text = "指定されたフォルダ配下の情報を取得しています"
                    Cursor = Cursors.WaitCursor
                    Application.DoEvents()

                    ' DoEvents before and after lets the wait cursor and status text appear while
                    ' the possibly long recursive scan and database checks run.
                    Call Stack_AllStorageFile()

                    info_RegDocFolder.Text = "指定されたフォルダ配下の情報を取得しました"
                    Cursor = Cursors.Default
                    Application.DoEvents()

                    Exit Sub

                ElseIf msgresult = DialogResult.No Then
                    ErrMsg1.Text = "処理をキャンセルしました"
                    Exit Sub
                End If
            End If

            '--------------------------------------------------------------------------
            ' ★指定されたフォルダ内のファイル名をリストにスタックする処理を呼び出す
            '--------------------------------------------------------------------------
            Call get_RegDocfilepath()

            ' An empty list means no files directly in the folder, so the kind combo stays
            ' disabled and nothing further can be done with it.
            If lbx_RegFileName.Items.Count = 0 Then
                ErrMsg1.Text = "指定されたフォルダ内にファイルが存在しません"
                Exit Sub
            Else
                info_Dockind.Text = "登録する文書の種類を選択してください"
                info_RegDocFolder.Text = ""
                ActiveControl = Nothing
                cbx_DocKind.Enabled = True
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show("文書格納フォルダ参照処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "btn_RegDocFolder_Click",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Lists the file names directly inside the chosen folder into the list box, without
    ''' subfolders, and updates the visible count.
    ''' </summary>
    Sub get_RegDocfilepath()
        Try
            '文書格納フォルダの指定が正しければ
            If System.IO.Directory.Exists(txb_RegDocFolder.Text) = True Then
                lbx_RegFileName.Items.Clear()
                ' 指定したフォルダ内のすべてのファイルパス取得
                System.IO.Directory.GetFiles(txb_RegDocFolder.Text, "*")
                '指定したフォルダ内のファイルパス取得（サブディレクトリ含まない）
                Dim filelist As String() = System.IO.Directory.GetFiles(txb_RegDocFolder.Text)
                For Each itemfilelist In filelist
                    ' パス文字列を分離 
                    Dim stritemfilelist As String = System.IO.Path.GetFileName(itemfilelist)
                    lbx_RegFileName.Items.Add(stritemfilelist)
                Next
            Else
                ' A folder that does not exist leaves the list and its count unchanged.
                Exit Sub
            End If

            lb_RegFileName_Count.Text = "表示されているファイル個数 " & lbx_RegFileName.Items.Count.ToString & " 個"

        Catch ex As Exception
            MessageBox.Show("リストビュー表示処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "get_RegDocfilepath",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Every action button uses the same hover scheme: dark blue (60,117,170) while the mouse is
    ''' over it, light blue (150,172,206) when it leaves.
    ''' </summary>
    Private Sub btn_RegDocFolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_RegDocFolder.MouseMove
        btn_RegDocFolder.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_RegDocFolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_RegDocFolder.MouseLeave
        btn_RegDocFolder.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_RegSaveFile_MouseMove_1(sender As Object, e As MouseEventArgs) Handles btn_RegSaveFile.MouseMove
        btn_RegSaveFile.BackColor = Color.FromArgb(60, 117, 170)
    End Sub
    Private Sub btn_RegSaveFile_MouseLeave_1(sender As Object, e As EventArgs) Handles btn_RegSaveFile.MouseLeave
        btn_RegSaveFile.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_RegSaveFile_MouseMove(sender As Object, e As MouseEventArgs)
    End Sub

    Private Sub btn_RegSaveFile_MouseLeave(sender As Object, e As EventArgs)
    End Sub

    Private Sub btn_allSelect_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_allSelect.MouseMove
        btn_allSelect.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_allSelect_MouseLeave(sender As Object, e As EventArgs) Handles btn_allSelect.MouseLeave
        btn_allSelect.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_fileAppend_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_fileAppend.MouseMove
        btn_fileAppend.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_fileAppend_MouseLeave(sender As Object, e As EventArgs) Handles btn_fileAppend.MouseLeave
        btn_fileAppend.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_ClearSelected_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ClearSelected.MouseMove
        btn_ClearSelected.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_ClearSelected_MouseLeave(sender As Object, e As EventArgs) Handles btn_ClearSelected.MouseLeave
        btn_ClearSelected.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_fileDelete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_fileDelete.MouseMove
        btn_fileDelete.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_fileDelete_MouseLeave(sender As Object, e As EventArgs) Handles btn_fileDelete.MouseLeave
        btn_fileDelete.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' Choosing a kind either enables the list buttons when the grid is still empty, or writes the
    ''' kind into column 0 of every selected grid row.
    ''' </summary>
    Private Sub cbx_DocKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.SelectedIndexChanged
        ErrMsg1.Text = ""
        Try
            If cbx_DocKind.Text = "" Then
                Exit Sub
            ElseIf DataGridView1.Rows.Count = 0 AndAlso lbx_RegFileName.Items.Count > 0 Then
                btn_fileAppend_active()
                btn_allSelect_active()
                Exit Sub
            ElseIf DataGridView1.Rows.Count = 0 Then
                ErrMsg1.Text = "登録対象フォルダ内にファイルが存在していません"
                Exit Sub
            ElseIf DataGridView1.SelectedRows.Count = 0 Then
                info_Dockind.Text = ""
                ErrMsg1.Text = "一覧から登録対象文書を選択（複数選択可）してください"

                Exit Sub
            Else
                '★★選択された文書の種類を反映する起点★★

                Dim SelectListItems As New List(Of String)()
                ' Row indexes are collected first and then used to address column 0 of each
                ' selected row.
                For Each item As DataGridViewRow In DataGridView1.SelectedRows
                    SelectListItems.Add(item.Index)
                Next
                Dim SelectDgvrowIndex As Integer
                For i As Integer = 0 To SelectListItems.Count - 1
                    SelectDgvrowIndex = SelectListItems(i)
                    ' Overwrites any kind the row already had, so picking another kind on the same
                    ' rows replaces it.
                    DataGridView1.Item(0, SelectDgvrowIndex).Value = cbx_DocKind.Text
                Next

                btn_allSelect.Enabled = True
                btn_allSelect.BackColor = Color.FromArgb(150, 172, 206)
                btn_allSelect.ForeColor = Color.FromArgb(255, 255, 255)
                btn_fileAppend.Enabled = True
                btn_fileAppend.BackColor = Color.FromArgb(150, 172, 206)
                btn_fileAppend.ForeColor = Color.FromArgb(255, 255, 255)

                ' Only a clean recursive load shows the create-file button here; after list-box
                ' appends the button is enabled through the save-file selection instead.
                If AllRegStatus = True Then
                    '指定されたフォルダ配下の処理だった
                    '（一括登録用ファイル作成ボタンは作成ボタンを表示させて良し）
                    btn_PutSetFile.Visible = True
                    btn_PutSetFile_m.Visible = False
                    btn_PutSetFile_e.Visible = False
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("文書の種類選択処理でエラーが発生しました。" & vbCrLf &
                       "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                       "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                       "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "cbx_DocKind_TextChanged",
                       MessageBoxButtons.OK,
                       MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Selects every list-box entry so a single "add to list" moves them all into the grid.
    ''' </summary>
    Private Sub btn_allSelect_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_allSelect.MouseClick

        Try

            For i As Integer = 0 To lbx_RegFileName.Items.Count - 1
                lbx_RegFileName.SetSelected(i, True)
            Next

            ' The clear-selection button is enabled only when there was something to select.
            If lbx_RegFileName.Items.Count = 0 Then
                Exit Sub
            Else
                info_listbox.Text = "「一覧に追加」で登録対象文書の一覧に追加します"
                btn_ClearSelected_active()

            End If

        Catch ex As Exception
            MessageBox.Show("全て選択処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "btn_allSelect_MouseClick",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Removes only the list-box selection; grid rows are left alone.
    ''' </summary>
    Private Sub btn_ClearSelected_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_ClearSelected.MouseClick
        lbx_RegFileName.ClearSelected()
    End Sub

    ''' <summary>
    ''' Moves the selected list-box files into the grid with the current kind, checks the whole grid
    ''' again, then removes from the list box every name that is now in the grid.
    ''' </summary>
    Private Sub btn_fileAppend_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_fileAppend.MouseClick
        ErrMsg1.Text = ""
        If cbx_DocKind.Text = "" Then
            ErrMsg1.Text = "文書の種類が指定されていません"
            Exit Sub
        ElseIf lbx_RegFileName.SelectedItems.Count = 0 Then
            ErrMsg1.Text = "登録対象文書がリストから選択されていません"
            Exit Sub
        Else
            info_listbox.Text = ""
        End If

        Try
            '選択された文書のファイル名をリストにセレクトされた順で格納
            Dim ListItems As New List(Of String)()
            ' Indices are read in SelectedIndices order, which sets the order of the new rows.
            For i As Integer = 0 To lbx_RegFileName.SelectedIndices.Count - 1
                ListItems.Add(lbx_RegFileName.SelectedIndices(i))
            Next

            '選択された数だけ登録対象の文書一覧にアペンド
            'グリッドビューで指定されたインデックスの一覧が変わっても順番で格納可
            Dim datarecode(42) As String

            ' Each new row has 43 values: kind in 0, blanks in 1 to 8, path in 9, and nothing set
            ' in 10 to 42.
            For i As Integer = 0 To ListItems.Count - 1
                datarecode(0) = cbx_DocKind.Text
                datarecode(1) = ""
                datarecode(2) = ""
                datarecode(3) = ""
                datarecode(4) = ""
                datarecode(5) = ""
                datarecode(6) = ""
                datarecode(7) = ""
                datarecode(8) = ""
                '文書の格納パスに値をセット
                datarecode(9) = txb_RegDocFolder.Text.Replace("/", "\").Replace(StorageRootPath.Replace("/", "\") & "\", "") & "\" & lbx_RegFileName.Items(ListItems(i))

                ' Column 9 value, worked example: folder D:\Root\S1\B1, root D:\Root and file
                ' a.pdf give S1\B1\a.pdf, the form Check_dgvall and Search_RegDB expect.
                DataGridView1.Rows.Add(datarecode)

            Next

            ' Check_dgvall clears ErrMsg1 and then sets it again for missing or already registered
            ' files; the create-file button is grayed out further down based on that.
            Call Check_dgvall()

            '★セットした文書の格納パスをリストボックスの一覧から除外
            '一覧をコピーしてからクリア後、コピーした一覧との差から抽出（追加済データの除外処理）
            Dim copylist As New List(Of String)
            Dim viewlist As New List(Of String)
            For i As Integer = 0 To lbx_RegFileName.Items.Count - 1
                copylist.Add(CStr((lbx_RegFileName.Items(i))))
            Next


            ' Matching is by file name only, so a list entry is also dropped when a row from
            ' another folder already in the grid has the same name.
            For I As Integer = 0 To copylist.Count - 1
                For J As Integer = 0 To DataGridView1.Rows.Count - 1
                    If copylist(I) = System.IO.Path.GetFileName((DataGridView1(9, J).Value)) Then
                        copylist(I) = ""
                    End If
                Next
            Next

            ' The list box is rebuilt from the entries left non-empty, keeping their original
            ' order.
            lbx_RegFileName.Items.Clear()
            For i As Integer = 0 To copylist.Count - 1
                If copylist(i) <> "" Then
                    lbx_RegFileName.Items.Add(copylist(i))
                End If
            Next

            'リストボックスの一覧数によってアペンドボタンのアクティブを切り替える
            If lbx_RegFileName.Items.Count = 0 Then
                btn_fileAppend_grayout()
            End If

            ' Both counts are refreshed here because the list box shrank and the grid grew.
            lb_RegFileName_Count.Text = "表示されているファイル個数 " & lbx_RegFileName.Items.Count.ToString & " 個"
            lb_dgvrow_Count.Text = "登録対象のファイル個数 " & DataGridView1.Rows.Count.ToString & " 個"

            '一覧からの除外ボタンを有効化
            btn_fileDelete_active()

            '一括登録作成用ファイルの案内
            info_RegSaveFile.Text = "一括登録作成用ファイルのファイル名を[作成]ボタンから指定してください"

            'ここでgrayoutを指定するとエラー発生時にコーションメッセージが消されるので止め
            If ErrMsg1.Text <> "" Then
                '一括登録用ファイル作成をグレー表示する
                Call btn_PutSetFile_grayout()
            End If

        Catch ex As Exception
            MessageBox.Show("登録対象文書の一覧追加処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "一覧に追加",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the selected grid rows back into the list box, saves a tab-joined copy of each in
    ''' dgvdatalist, checks the rest of the grid again and resets the button states.
    ''' </summary>
    Private Sub btn_fileDelete_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_fileDelete.MouseClick

        If DataGridView1.Rows.Count <> 0 Then
            Try
                Dim SelectListItems As New List(Of Integer)()
                For Each item As DataGridViewRow In DataGridView1.SelectedRows
                    SelectListItems.Add(item.Index)
                Next
                '後ろの行から削除して行番号のずれを防ぐ
                SelectListItems.Sort()
                SelectListItems.Reverse()

                Dim SelectDgvrowIndex As Integer
                For i As Integer = 0 To SelectListItems.Count - 1
                    ' Column 9 holds the relative path, but only the file name part goes back into
                    ' the list box, matching what get_RegDocfilepath lists.
                    SelectDgvrowIndex = SelectListItems(i)

                    '文書の種類から格納パスまでリスト格納
                    dgvdatalist.Add(DataGridView1(0, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(1, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(2, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(3, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(4, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(5, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(6, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(7, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(8, SelectDgvrowIndex).Value & vbTab &
                                    DataGridView1(9, SelectDgvrowIndex).Value)

                    'リストにパスの取り出しで登録処理中のファイル一覧に追加
                    'ここは選択された物をカレントの次に追記でもOK
                    lbx_RegFileName.Items.Add(System.IO.Path.GetFileName(DataGridView1(9, SelectDgvrowIndex).Value))

                Next

                For i As Integer = 0 To SelectListItems.Count - 1
                    DataGridView1.Rows.RemoveAt(SelectListItems(i))
                Next

                ' The grid is checked again because ErrMsg1 and the row colors depend on the rows
                ' that are still there.
                Call Check_dgvall()

                lb_RegFileName_Count.Text = "表示されているファイル個数 " & lbx_RegFileName.Items.Count.ToString & " 個"
                lb_dgvrow_Count.Text = "登録対象のファイル個数 " & DataGridView1.Rows.Count.ToString & " 個"

                If lbx_RegFileName.Items.Count = 0 Then
                    btn_fileAppend_grayout()
                Else
                    btn_fileAppend_active()
                    btn_allSelect_active()
                End If


                ' With any message still showing, the create-file and remove buttons keep their
                ' current state.
                If ErrMsg1.Text = "" Then
                    If DataGridView1.Rows.Count = 0 Then
                        '一括登録ファイル書出ボタンを無効化
                        btn_PutSetFile_grayout()

                        '一覧からの除外ボタンを無効化
                        btn_fileDelete_grayout()
                    Else
                        '一括登録ファイル書出ボタンを有効化
                        btn_PutSetFile_Active()

                        '一覧からの除外ボタンを有効化
                        btn_fileDelete_active()
                    End If
                End If


            Catch ex As Exception
                MessageBox.Show("一覧からの除外処理でエラーが発生しました。" & vbCrLf &
                                "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "一覧から除外",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Colors grid rows in two passes: Tomato for rows whose file is missing under the storage
    ''' root, then, only if every file exists, red (255,51,85) for rows already registered in the
    ''' database.
    ''' </summary>
    Sub Check_dgvall()
        ErrMsg1.Text = ""
        Try
            'データグリッドビュー内でファイルが存在しないものを色分けする
            Dim dgvfilepath As String
            ' Each path is root plus "\" plus the column 9 value, e.g. D:\Root\S1\B1\a.pdf.
            For i As Integer = 0 To DataGridView1.RowCount - 1
                dgvfilepath = StorageRootPath & "\" & DataGridView1(9, i).Value
                If File.Exists(dgvfilepath) = False Then
                    ErrMsg1.Text = "文書の格納パスに指定された文書は存在しません"
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.Tomato
                Else
                    DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White
                End If
            Next

            'データグリッドビュー内で既に登録されているものを色分けする
            If ErrMsg1.Text = "" Then
                ' The database pass is skipped while any file is missing, so missing rows keep
                ' their Tomato color and registration is not looked up.
                Dim RegStatus As Boolean
                For i As Integer = 0 To DataGridView1.RowCount - 1
                    Call Search_RegDB(DataGridView1(9, i).Value, RegStatus)
                    If RegStatus = True Then
                        ErrMsg1.Text = "一覧中の赤色は既に登録済の文書です"
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(255, 51, 85)
                    Else
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("一覧に表示されているデータのチェック処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Check_dgvall",
                             MessageBoxButtons.OK,
                             MessageBoxIcon.Error)
        End Try
    End Sub

    Sub zzcheeck_filepath(dgvfilepath As Object, ByRef isreturen As Object)
        isreturen = True
        Dim checkfilepath As String = StorageRootPath & dgvfilepath
        If File.Exists(checkfilepath) = True Then
            '''存在する
        Else
            '''存在しない
            isreturen = False
        End If
    End Sub

    ''' <summary>
    ''' Sets RegStatus True when dbo.tbl_DocRegdb has at least one row whose tbl_regfilepath equals
    ''' the given relative path, and False when there is none.
    ''' </summary>
    Sub Search_RegDB(DgvfilePath As Object, ByRef RegStatus As Object)
        Try
            Using conn As New SqlConnection
                conn.ConnectionString = ConectionStringText
                Dim command As SqlCommand

                command = conn.CreateCommand()
                conn.Open()

                ' The path is compared exactly as stored in column 9, without the storage root.
                Dim sql As String =
                            "SELECT * FROM dbo.tbl_DocRegdb " &
                            " WHERE tbl_regfilepath=@regfilepath" & " ORDER BY tbl_TimeStamp ASC"

                command.CommandText = sql
                ' The value goes in as a parameter; appending "" turns a Nothing cell into an
                ' empty string.
                command.Parameters.AddWithValue("@regfilepath", CStr(DgvfilePath & ""))
                command.ExecuteNonQuery()
                command.CommandTimeout = 60

                Dim dr As SqlDataReader = command.ExecuteReader()

                Dim readcount As Integer = 0
                Do While dr.Read() = True
                    readcount = readcount + 1
                Loop

                dr.Close()
                conn.Close()

                ' Only the row count matters; the row contents and their timestamp order are not
                ' used.
                If readcount = 0 Then
                    RegStatus = False
                Else
                    RegStatus = True

                End If

            End Using

        Catch ex As Exception

            MessageBox.Show("登録済かどうかのチェック処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Search_RegDB",
                             MessageBoxButtons.OK,
                             MessageBoxIcon.Error)

        End Try
    End Sub

    '一括登録用ファイル作成処理へ

    Private Sub btn_PutSetFile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_PutSetFile.MouseMove
        ' The create-file button has three copies: normal, hover (_m, the one that takes the
        ' click) and grayed (_e); showing one hides the other two.
        btn_PutSetFile.Visible = False
        btn_PutSetFile_m.Visible = True
        btn_PutSetFile_e.Visible = False

    End Sub

    Private Sub btn_PutSetFile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_PutSetFile_m.MouseLeave
        btn_PutSetFile.Visible = True
        btn_PutSetFile_m.Visible = False
        btn_PutSetFile_e.Visible = False
    End Sub

    ''' <summary>
    ''' A left click asks for the output file and shows the create-file button only when a file name
    ''' was chosen without an error.
    ''' </summary>
    Private Sub btn_RegSaveFile_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_RegSaveFile.MouseClick
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                info_RegSaveFile.Text = ""
                Call select_PutFilePath()
                ' Leaving here keeps the create-file button in whatever state it was.
                If ErrMsg1.Text <> "" OrElse txb_RegSaveFile.Text = "" Then
                    Exit Sub
                End If
        End Select

        ' Reached after a good left click, or directly for any other mouse button.
        Call btn_PutSetFile_Active()

    End Sub

    ''' <summary>
    ''' Asks for the output file name, starting in the data folder; a folder must have been picked
    ''' first.
    ''' </summary>
    Sub select_PutFilePath()
        Try
            ErrMsg1.Text = ""
            If txb_RegDocFolder.Text = "" Then
                ErrMsg1.Text = "文書が格納されているフォルダを指定してください"
                Exit Sub
            End If

            SaveFileDialog1.InitialDirectory = System_data_Folder
            ' A filter with an empty description shows only .tsv files.
            SaveFileDialog1.Filter = "|*.tsv"
            SaveFileDialog1.ShowDialog()
            ' The chosen name goes into the text box; exec_PutSetFile later writes to
            ' SaveFileDialog1.FileName itself.
            If SaveFileDialog1.FileName = "" Then
                Exit Sub
            Else
                txb_RegSaveFile.Text = SaveFileDialog1.FileName
                ActiveControl = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("一括登録用ファイル参照処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "btn_RegSaveFile_Click",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Validation runs in this order, and each failure stops before anything is written: output
    ''' name set, kind on every row, no forbidden characters in any path.
    ''' </summary>
    Private Sub btn_PutSetFile_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_PutSetFile_m.MouseClick
        ErrMsg1.Text = ""
        If txb_RegSaveFile.Text = "" Then
            ErrMsg1.Text = "一括登録用ファイルの出力先ファイル名が指定されていません"
            Exit Sub
        Else
            ' Both checks report only through ErrMsg1, which is why it is checked after each call.
            Call Check_DocKind()
            If ErrMsg1.Text <> "" Then
                Exit Sub
            End If
            Call Check_PutSetFile()

            If ErrMsg1.Text <> "" Then
                Exit Sub
            End If
        End If

        'データグリッドビュー一覧をファイル出力する
        Call exec_PutSetFile()
    End Sub
    ''' <summary>
    ''' Fails on an empty grid or on the first row with no kind in column 0.
    ''' </summary>
    Sub Check_DocKind()

        ErrMsg1.Text = ""
        If DataGridView1.Rows.Count = 0 Then
            ErrMsg1.Text = "登録対象文書が指定されていません"
            Exit Sub
        Else
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' In VB a Nothing cell also compares equal to "", so a never-set kind counts as
                ' missing too.
                If DataGridView1(0, i).Value = "" Then
                    ErrMsg1.Text = "文書の種類が指定されていない文書が存在します"
                    Exit Sub
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Runs each folder part and the file name of every row's path through the forbidden-character
    ''' checker, colors failing rows magenta (255,51,255) and saves their paths to a text file in
    ''' the data folder.
    ''' </summary>
    Sub Check_PutSetFile()
        'ファイルパスを解析する
        Dim pathmap() As String
        Dim filename As String
        Dim isViolation As Boolean
        Dim strviolation As String = ""
        Dim isreturen As Boolean
        Dim strerror As String
        Dim errlist As New List(Of String)
        ErrMsg1.Text = ""

        Dim strsave As String
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            strerror = ""
            ' Example: S1\B1\a.pdf gives the folder parts S1 and B1; the file name a is checked
            ' below without its extension.
            pathmap = System.IO.Path.GetDirectoryName(DataGridView1(9, i).Value).Split("\"c, System.IO.Path.DirectorySeparatorChar)

            '｜｜パスの禁則チェック
            For j As Integer = 0 To pathmap.Length - 1
                ' isreturen False from the checker marks the row as failing; strviolation is not
                ' used here.
                Call KinsokuStr.stfkinsokustr(CStr(pathmap(j)), strviolation, isreturen)
                If isreturen = False Then
                    strerror = "Err"

                End If
            Next

            '｜｜ファイル名の禁則チェック
            filename = System.IO.Path.GetFileNameWithoutExtension(DataGridView1(9, i).Value)
            Call KinsokuStr.stfkinsokustr(filename, strviolation, isreturen)
            If isreturen = False Then
                strerror = "Err"
            End If

            If strerror = "Err" Then
                ' A failing row is added once, even when several of its parts fail.
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(255, 51, 255)
                errlist.Add(DataGridView1(9, i).Value)

            End If

        Next

        ' The list file is written only when at least one row fails, and that also grays out the
        ' create-file button.
        strsave = System_data_Folder & "\禁則文字が含まれるパスリスト.txt"
        If errlist.Count > 0 Then
            '禁則文字が含まれていたデータをリストにして保存
            'ファイル保存
            Call PutMasterlist.PutDBlist(strsave, errlist)

            ErrMsg1.Text = "禁則文字が含まれるパスリストが" & errlist.Count.ToString & "件あります"
            btn_PutSetFile_grayout()

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Writes the grid to the chosen .tsv file: a header built from the kind's item definition,
    ''' then one line per row, and grays out the create-file button on success.
    ''' </summary>
    Sub exec_PutSetFile()

        '処理終了時点でここに余計なメッセージが残っていると変なので一旦クリア
        InfoMsg1.Text = ""

        '★作成する一括登録用ファイルの項目一覧をメモリに保持（項目定義のアイテム数は固定とする）
        '一行目に項目名を保持する一覧けセット
        DataGridView1.ClearSelection()

        '処理が終わった段階で選択を解除しておく

        Dim itemnamestring As String = ""
        Dim itemnameParam As New List(Of String)

        '先頭の項目は必ず「文書の種類」
        Call get_itemname(cbx_DocKind.Text, itemnamestring)

        ' The header uses the item definition of the kind currently in the combo box, not each
        ' row's column 0. get_itemname reports problems only through ErrMsg1, and then no file is
        ' written.
        If ErrMsg1.Text <> "" Then Exit Sub
        itemnameParam.Add(itemnamestring)

        Try
            info_RegSaveFile.Text = ""

            '残りの項目は登録された項目定義分スタック
            '２行目以降、各項目毎に値をセットする
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Each data line has exactly ten tab-separated values, columns 0 to 9, with no
                ' trailing tab.
                itemnamestring = DataGridView1(0, i).Value & vbTab &
                                DataGridView1(1, i).Value & vbTab &
                                DataGridView1(2, i).Value & vbTab &
                                DataGridView1(3, i).Value & vbTab &
                                DataGridView1(4, i).Value & vbTab &
                                DataGridView1(5, i).Value & vbTab &
                                DataGridView1(6, i).Value & vbTab &
                                DataGridView1(7, i).Value & vbTab &
                                DataGridView1(8, i).Value & vbTab &
                                DataGridView1(9, i).Value

                itemnameParam.Add(itemnamestring)

            Next

            ' The whole list, header first, goes to the dialog's file name in a single call.
            Call PutMasterlist.PutDBlist(SaveFileDialog1.FileName, itemnameParam)

            InfoMsg1.Text = "一括登録用ファイルを作成しました"

            ' Creating the file again needs a new output file selection.
            Call btn_PutSetFile_grayout()

        Catch ex As Exception
            MessageBox.Show("一括登録用ファイル出力処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "exec_PutSetFile",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the header line: kind, then the third comma field of each line in the kind's
    ''' item-definition file, then the path label, each followed by a tab.
    ''' </summary>
    Sub get_itemname(DocKind As Object, ByRef PutString As Object)
        ErrMsg1.Text = ""
        ' The definition file is the kind's folder in the environment folder plus 項目定義_ and the
        ' kind and .csv; the path uses the combo text, not the DocKind argument.
        Dim strdocitemfile As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"

        If File.Exists(strdocitemfile) = False Then
            ErrMsg1.Text = "項目定義が行われていません"
            Exit Sub
        End If

        Paramlist = New List(Of String)
        Call Master.StackDBlist(strdocitemfile, Paramlist)
        PutString = DocKind & vbTab
        Dim Params() As String

        For i As Integer = 0 To Paramlist.Count - 1
            Params = Paramlist(i).Split(",")
            ' Every definition line must split into exactly 7 comma fields; the first bad line
            ' stops the build and no file is written.
            If Params.Length <> 7 Then
                ErrMsg1.Text = "項目定義ファイルの形式が正しくありません"
                Exit Sub
            Else
                ' Example: 8 valid definition lines give 10 header names (kind, 8 items, path
                ' label), the same count as the ten values of each data line.
                PutString = PutString & Params(2) & vbTab
            End If
        Next
        ' The header ends with a tab after the path label, unlike the data lines.
        PutString = PutString & "文書の格納パス" & vbTab
    End Sub

    ''' <summary>
    ''' Shows the normal create-file button; the hover copy appears from its MouseMove.
    ''' </summary>
    Sub btn_PutSetFile_Active()
        btn_PutSetFile.Visible = True
        btn_PutSetFile_m.Visible = False
        btn_PutSetFile_e.Visible = False

    End Sub
    ''' <summary>
    ''' The grayed copy takes no click handler here, so the file cannot be created while it shows.
    ''' </summary>
    Sub btn_PutSetFile_grayout()
        btn_PutSetFile.Visible = False
        btn_PutSetFile_m.Visible = False
        btn_PutSetFile_e.Visible = True
    End Sub


    ''' <summary>
    ''' Active buttons are enabled with a light blue background and white text; grayed ones are
    ''' disabled with gray (192,192,192) and dark gray text.
    ''' </summary>
    Sub btn_fileAppend_active()
        btn_fileAppend.Enabled = True
        btn_fileAppend.BackColor = Color.FromArgb(150, 172, 206)
        btn_fileAppend.ForeColor = Color.FromArgb(255, 255, 255)
    End Sub

    Sub btn_fileAppend_grayout()
        btn_fileAppend.Enabled = False
        btn_fileAppend.BackColor = Color.FromArgb(192, 192, 192)
        btn_fileAppend.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub

    Sub btn_fileDelete_active()
        btn_fileDelete.Enabled = True
        btn_fileDelete.BackColor = Color.FromArgb(150, 172, 206)
        btn_fileDelete.ForeColor = Color.FromArgb(255, 255, 255)
    End Sub

    Sub btn_fileDelete_grayout()
        btn_fileDelete.Enabled = False
        btn_fileDelete.BackColor = Color.FromArgb(192, 192, 192)
        btn_fileDelete.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub

    Sub btn_allSelect_active()
        btn_allSelect.Enabled = True
        btn_allSelect.BackColor = Color.FromArgb(150, 172, 206)
        btn_allSelect.ForeColor = Color.FromArgb(255, 255, 255)
    End Sub

    Sub btn_allSelect_grayout()
        btn_allSelect.Enabled = False
        btn_allSelect.BackColor = Color.FromArgb(192, 192, 192)
        btn_allSelect.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub
    Sub btn_ClearSelected_active()
        btn_ClearSelected.Enabled = True
        btn_ClearSelected.BackColor = Color.FromArgb(150, 172, 206)
        btn_ClearSelected.ForeColor = Color.FromArgb(255, 255, 255)
    End Sub

    Sub btn_ClearSelected_grayout()
        btn_ClearSelected.Enabled = False
        btn_ClearSelected.BackColor = Color.FromArgb(192, 192, 192)
        btn_ClearSelected.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub

    ''' <summary>
    ''' Loads every file below the chosen folder, including subfolders, into the grid, checks
    ''' registration and then existence, and only with no problems enables the kind combo and sets
    ''' AllRegStatus.
    ''' </summary>
    Sub Stack_AllStorageFile()
        '指定されたフォルダ配下の登録対象ファイル一覧をデータグリッドビューに書き出す
        'パス一覧を取得
        info_Dockind.Text = ""
        info_listbox.Text = ""
        Dim Allfilesx() As String
        ' AllDirectories makes the scan cover every level under the chosen folder.
        Allfilesx = System.IO.Directory.GetFiles(txb_RegDocFolder.Text, "*", SearchOption.AllDirectories)
        '文書階層配下のファイル一覧をデータグリッドビューに書き出す
        Dim AllStoragefiles() As String
        ReDim AllStoragefiles(42)
        For i As Integer = 0 To Allfilesx.Length - 1
            ' initialProc cleared the combo at the start of the folder click, so column 0 starts
            ' blank here; kinds are filled in later for selected rows through the combo.
            AllStoragefiles(0) = cbx_DocKind.Text
            AllStoragefiles(1) = ""
            AllStoragefiles(2) = ""
            AllStoragefiles(3) = ""
            AllStoragefiles(4) = ""
            AllStoragefiles(5) = ""
            AllStoragefiles(6) = ""
            AllStoragefiles(7) = ""
            AllStoragefiles(8) = ""
            ' The same root-removal as in btn_fileAppend, e.g. D:\Root\S1\B1\C1\a.pdf gives
            ' S1\B1\C1\a.pdf.
            AllStoragefiles(9) = Allfilesx(i).Replace("/", "\").Replace(StorageRootPath.Replace("/", "\") & "\", "")
            DataGridView1.Rows.Add(AllStoragefiles)
        Next

        DataGridView1.ClearSelection()

        '全階層のファイルから登録済のものを色分け
        '一覧を一通り完成させてから一覧をチェックして登録済み数を確定する
        Dim cnt As Integer
        Dim RegStatus As Boolean
        ' Registration is checked after the full list is built so the total of registered rows can
        ' be reported.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Call Search_RegDB(DataGridView1(9, i).Value, RegStatus)
            If RegStatus = True Then
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(255, 51, 85)
                cnt = cnt + 1
            Else
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.White
            End If
        Next
        ' Any registered file stops here, leaving the combo disabled and AllRegStatus False, so no
        ' file can be built from this load.
        If cnt > 0 Then
            ErrMsg1.Text = "既に登録済の文書が " & cnt.ToString & "件存在します"
            Exit Sub
        End If

        '全階層のファイルから実体が存在しないものを色分け
        cnt = 0
        ' Missing files get the same red as registered ones and also stop the load before the
        ' combo is enabled.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If File.Exists(StorageRootPath & "\" & DataGridView1(9, i).Value) = False Then
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(255, 51, 85)
                cnt = cnt + 1
            End If
        Next
        If cnt > 0 Then
            ErrMsg1.Text = "格納先に文書が存在しないものが " & cnt.ToString & "件"
            Exit Sub
        End If

        'ファイル件数を表示
        lb_dgvrow_Count.Text = "登録対象のファイル個数 " & DataGridView1.Rows.Count() & " 個"

        'データグリッドの選択を指示する　情報を色々更新する
        Dim Cnt1 As Integer
        ' Blinks the hint three times, about 1.5 seconds in all (200 ms blank plus 300 ms text per
        ' round), with DoEvents so each change is drawn.
        For J As Integer = 0 To 2
            info_Dockind.Text = ""
            Application.DoEvents()
            Threading.Thread.Sleep(200)
            info_Dockind.Text = "一覧から登録する文書を選択（複数選択可）後、文書の種類を選択してください"
            Application.DoEvents()
            Threading.Thread.Sleep(300)
        Next

        ''文書選択がON
        cbx_DocKind.Enabled = True

        '一括登録用ファイル作成は文書の種類が選択されてから表示 
        AllRegStatus = True

    End Sub

End Class
