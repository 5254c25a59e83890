' A Windows form that walks a chosen storage root, shows its folders and files as a tree, writes a
' sorted list of relative file paths to a text file, writes a CSV of the PDFs with their size and
' page count, and then loads that CSV into a grid. At load, the default paths come from two ini
' readers pointed at SysComPath. A click on the execute button runs Show_Treeview,
' Put_filelistTXT, Put_filelistCSV and Show_Datagridview in that order. The field filepathlist
' carries relative paths from the text step to the CSV step, and is then refilled with CSV lines
' for the grid.
Imports JalraLor.getcommon
Imports StfSystemctl.GetSystemCtlini
Imports PutMasterlist.PutMasterlist
Imports stfputfilelist.stfputfilelist
Imports StackMasterlist.StackMasterlist
Imports iTextSharp.text.pdf
Imports System.IO

Public Class frm_filelist
    Public syscommon As New JalraLor.getcommon
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public Putfilelist As New stfputfilelist.stfputfilelist
    Public Master As New StackMasterlist.StackMasterlist

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' A fixed ini folder under the user's roaming application-data folder, passed to both ini
    ''' readers in Get_SystemCommon and Get_SystemCtl_ini.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"

    Dim System_data_Folder As String
    Dim StorageRootPath As String
    ''' <summary>
    ''' An empty string means the next step may run, and "NG" stops the chain in the execute click
    ''' handler. The handler resets it to "" before each run, so an "NG" left over from load does
    ''' not block a later run.
    ''' </summary>
    Dim Continuflag As String = ""
    ''' <summary>
    ''' Holds paths relative to StorageRootPath after Put_filelistTXT, and is the precondition for
    ''' Put_filelistCSV. Show_Datagridview later replaces it with the CSV lines.
    ''' </summary>
    Dim filepathlist As List(Of String)

    Private Sub frm_filelist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '水平スクロールバーを表示させない
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        '縦スクロールバーを表示させない
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        'ヘッダー行の高さを設定する
        DataGridView1.ColumnHeadersHeight = 24
        '初期処理
        Clerafield()
        'ctlini取得
        Get_SystemCommon()
        ' Runs after Get_SystemCommon, which has already filled the default list path from
        ' sysdata; this call then fills the storage root box.
        Get_SystemCtl_ini()
        'ボタン配置決定
        btn_exec_Active()
    End Sub

    Private Sub frm_filelist_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.ActiveControl = Nothing
    End Sub

    Private Sub frm_filelist_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing inside FormClosing releases the form's controls and the dialogs it owns
        ' together with the form.
        Dispose()
    End Sub

    Private Sub frm_filelist_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Dim maxheight As Integer
        Dim maxWidth As Integer
        Dim formheight As Integer
        Dim formWidth As Integer

        maxheight = Screen.PrimaryScreen.Bounds.Height
        maxWidth = Screen.PrimaryScreen.Bounds.Width
        formheight = Me.Height
        formWidth = Me.Width

        'btn_Rtn
        Me.btn_Rtn.Location = New Point(formWidth - 115, 12)
        Me.btn_Rtn_m.Location = New Point(formWidth - 115, 12)

        'DataGridView1の大きさを設定
        Me.DataGridView1.Size = New System.Drawing.Size(formWidth - 499, formheight - 230)
        ' Column 0 takes the spare width but never drops below its MinimumWidth, so a 1200-pixel
        ' form gives 1200 - 740 = 460 pixels when that is above the minimum.
        Me.DataGridView1.Columns(0).Width = Math.Max(Me.DataGridView1.Columns(0).MinimumWidth, formWidth - 740)

        'Treeview
        Me.TreeView1.Size = New System.Drawing.Size(400, formheight - 230)


    End Sub

    Public Sub Clerafield()
        Info_Treeview.Text = ""
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        TreeView1.Nodes.Clear()
        ' Rows.Clear only works here because the grid is filled by Rows.Add in Show_Datagridview
        ' rather than through a data source.
        DataGridView1.Rows.Clear()
    End Sub

    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        ' Sets the default CSV path. Put_filelistTXT later derives the text list path from this
        ' box by swapping the extension.
        txb_filelistpath.Text = System_data_Folder + "\ファイル一覧リスト.csv"
    End Sub

    Public Sub Get_SystemCtl_ini()
        ctlini.SystemCtl(SysComPath)
        Try
            StorageRootPath = ctlini.StorageRootPath
            txb_StorageRootPath.Text = StorageRootPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" + vbCrLf +
                             "エラー内容：" + ex.Message + vbCrLf +
                             "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                             "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            ' The message box has already told the user about the error. Continuflag stays "NG"
            ' and the storage root box keeps whatever text it had.
            Exit Sub
        End Try
    End Sub

    Public Sub btn_exec_Active()
        btn_exec.Visible = True
        ' The plain and hover versions of a button share one location and swap Visible on mouse
        ' events. Only the hover version btn_exec_m carries the click handler, so a run starts
        ' only from the button shown while the pointer is over it.
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub

    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Dispose()
        End Select
    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec_m.Visible = True
        btn_exec.Visible = False
    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True
    End Sub

    Private Sub btn_StorageRootPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_StorageRootPath.MouseMove
        btn_StorageRootPath.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_StorageRootPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_StorageRootPath.MouseLeave
        btn_StorageRootPath.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_filelistpath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_filelistpath.MouseMove
        btn_filelistpath.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_filelistpath_MouseLeave(sender As Object, e As EventArgs) Handles btn_filelistpath.MouseLeave
        btn_filelistpath.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_StorageRootPath_Click(sender As Object, e As EventArgs) Handles btn_StorageRootPath.Click
        ' The dialog opens at the stored StorageRootPath, not at the text box value. Because the
        ' dialog result is ignored, Cancel leaves SelectedPath at that preset and it is written
        ' back to the box.
        FolderBrowserDialog1.SelectedPath = StorageRootPath
        FolderBrowserDialog1.ShowDialog()

        If FolderBrowserDialog1.SelectedPath <> "" Then
            txb_StorageRootPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_filelistpath_Click(sender As Object, e As EventArgs) Handles btn_filelistpath.Click
        ' The dialog result is ignored here too, so Cancel keeps the previous FileName. The box
        ' changes only when that name is non-empty.
        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName <> "" Then
            txb_filelistpath.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick
        Clerafield()
        Continuflag = ""
        ' The tree walk reads the same root folder first, so a missing or unreadable root raises
        ' its error here. Continuflag then stops the click before Put_filelistTXT, which has no
        ' Try block of its own.
        Show_Treeview()
        If Continuflag <> "" Then Exit Sub
        Put_filelistTXT()
        ' ErrMsg1 and Continuflag gate the next steps. Declining the overwrite of the text list
        ' leaves ErrMsg1 empty, so the CSV is still written and shown.
        If ErrMsg1.Text = "" Then
            Put_filelistCSV()
            If Continuflag = "" Then Show_Datagridview()
        End If
    End Sub

    Public Sub Show_Treeview()
        Info_Treeview.Text = "DocumentRoot配下のファイルを取得しています しばらくお待ちください"
        Me.Cursor = Cursors.WaitCursor
        ' Lets the form repaint the wait message before the recursive folder walk blocks the UI
        ' thread.
        Application.DoEvents()
        Try
            '指定されたフォルダパスのフォルダのツリードを取得
            Dim tNode As TreeNode = Show_Foldertree(txb_StorageRootPath.Text, txb_StorageRootPath.Text)
            ' TreeViewにフォルダツリーに追加
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add(tNode)

            '全ノードを開く
            TreeView1.BeginUpdate()
            TreeView1.ExpandAll()
            TreeView1.Nodes(0).EnsureVisible()
            TreeView1.EndUpdate()

            Info_Treeview.Text = "Treeviewを表示しました"
            Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show("ＰＤＦ出力前のフォルダ階層をツリービューに表示処理でエラーが発生しました。" + vbCrLf +
                            "エラー内容：" + ex.Message + vbCrLf +
                            "プログラムの問題が考えられます。開発元へお問い合わせください。",
                            "Show_Treeview", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
            Continuflag = "NG"
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the tree depth-first. At each level the subfolders are added as recursive nodes first
    ''' and the files as leaf nodes after them, so every folder's subfolders are listed above its
    ''' files.
    ''' </summary>
    Private Function Show_Foldertree(ByVal folderPath As String, ByVal name As String) As TreeNode
        Dim treeNode As New TreeNode(name)

        For Each d As String In Directory.GetDirectories(folderPath)
            ' InStrRev returns the 1-based position of the last backslash, which equals the
            ' 0-based start of the name after it. For "C:\a\bb" it returns 5, giving Substring(5,
            ' 2) = "bb".
            treeNode.Nodes.Add(Show_Foldertree(d, d.Substring(InStrRev(d, "\"), d.Length - InStrRev(d, "\"))))
        Next

        For Each f As String In Directory.GetFiles(folderPath)
            treeNode.Nodes.Add(Path.GetFileName(f))
        Next

        Return treeNode
    End Function

    Public Sub Put_filelistTXT()
        Dim filelistpath_txt As String
        Dim flielistarray() As String

        '読込対象ファイル取得
        ErrMsg1.Text = ""
        InfoMsg1.Text = "DocumentRoot配下のファイルを取得しています しばらくお待ちください"

        ' Trailing backslashes are removed so that the Substring below cuts exactly the root plus
        ' one separator. With root "D:\Docs\", the file "D:\Docs\a\b.pdf" becomes "a\b.pdf".
        StorageRootPath = txb_StorageRootPath.Text.TrimEnd("\"c)
        flielistarray = Directory.GetFiles(txb_StorageRootPath.Text, "*", SearchOption.AllDirectories)
        If flielistarray.Length = 0 Then
            InfoMsg1.Text = ""
            ErrMsg1.Text = "指定されたDocumentRoot配下は空です"
            ' An empty ErrMsg1 is what lets the click handler go on, so setting it here stops the
            ' CSV and grid steps.
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        filepathlist = New List(Of String)
        For i As Integer = 0 To flielistarray.Length - 1
            filepathlist.Add(flielistarray(i).Substring(StorageRootPath.Length + 1))
        Next
        filepathlist.Sort()

        ' The text list sits beside the chosen CSV path with the same base name and a .txt
        ' extension.
        filelistpath_txt = Path.ChangeExtension(txb_filelistpath.Text, "txt")

        ' 既に同名のファイルが存在するか否かを判別する
        '真の場合のみ、上書きの問い合わせを行う
        If System.IO.File.Exists(filelistpath_txt) Then
            Dim result As DialogResult = MessageBox.Show("ファイル一覧リストが既に存在します" + vbCrLf +
                                                         "上書きしてもよろしいですか？", "上書きの確認", MessageBoxButtons.YesNo,
                                                         MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            If result = DialogResult.Yes Then
                '「はい」が選択された時の処理
            ElseIf result = DialogResult.No Then
                '「いいえ」が選択された時の処理
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        PutMasterlist.PutDBlist(filelistpath_txt, filepathlist)
        InfoMsg1.Text = "ファイル一覧リスト.txtを出力しました"
        Me.Cursor = Cursors.Default
        Application.DoEvents()

    End Sub

    Public Sub Put_filelistCSV()
        Dim retry As Integer
        Dim DRIFilePath As String = ""
        Dim pagecount As Integer

        ' リスト格納用
        Dim PDFlistlist As New List(Of String)
        ProgressBar1.Minimum = 0
        ' The bar's maximum counts every listed file, but the bar advances only for .pdf entries.
        ProgressBar1.Maximum = filepathlist.Count
        ProgressBar1.Value = 0

        InfoMsg1.Text = "ファイル一覧リストを出力しています"
        Me.Cursor = Cursors.WaitCursor

        Try
            For i As Integer = 0 To filepathlist.Count - 1
                DRIFilePath = StorageRootPath + "\" + filepathlist(i)
                ' ゴミ箱は対象外
                If DRIFilePath.Length = DRIFilePath.Replace("DUSTBOX", "").Length Then
                    'ファイルサイズ取得
                    Dim DRIFile As New IO.FileInfo(DRIFilePath)
                    Dim filesize As Double = DRIFile.Length
                    ' The size is in bytes divided by 1000. Math.Round uses round-half-to-even, so
                    ' 1500 bytes gives 2 and 2500 bytes gives 2.
                    filesize = Math.Round(filesize / 1000)
                    ' The extension test is case-sensitive, so only files ending in lower-case
                    ' ".pdf" are opened and listed.
                    If System.IO.Path.GetExtension(DRIFilePath) = ".pdf" Then
                        Dim objPDF = New PdfReader(DRIFilePath)
                        ' PDF全体のページ数
                        pagecount = objPDF.NumberOfPages
                        objPDF.Dispose()
                        ' A PDF that reports zero pages adds no CSV line.
                        If retry = 0 Then
                            If pagecount > 0 Then
                                'csv作成用配列にデータ追加
                                PDFlistlist.Add(filepathlist(i) + "," + filesize.ToString + "," + CStr(pagecount))
                            End If
                        Else
                            PDFlistlist.Add(filepathlist(i) + "," + filesize.ToString + "," + "")
                        End If
                        '進捗バーセット
                        ProgressBar1.Value = i + 1
                        '進捗バーのみ再描画
                        Application.DoEvents()
                    End If
                End If
            Next

            '書き込み先をオープンできないとき、リトライを尋ねる
            Do
                ' retry is sent in and read back from Putfilelist. A returned 10 is handled as the
                ' CSV being held open by another process, and any other value ends the loop.
                retry = 400
                Putfilelist.Putfilelist(txb_filelistpath.Text, PDFlistlist, retry)

                Select Case retry
                    Case 10
                        'リトライ
                        Dim result As DialogResult = MessageBox.Show("ファイル一覧リスト.csvが他のプロセスでオープンされたままとなっています" + vbCrLf +
                                                                     "ファイルを閉じてから、続行する場合は「はい」を応答します" + vbCrLf +
                                                                     "処理を続行しますか？", "リトライの確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk,
                                                                     MessageBoxDefaultButton.Button1)
                        If result = DialogResult.No Then
                            '「いいえ」は処理を抜ける
                            Me.Cursor = Cursors.Default
                            Continuflag = "NG"
                            ' Leaving with "NG" stops the click handler before Show_Datagridview.
                            Exit Sub
                        End If

                    Case Else
                        Exit Do

                End Select
            Loop While (retry = 10)

            Me.Cursor = Cursors.Default
            InfoMsg1.Text = "一覧のファイル出力が終了しました"

        Catch ex As Exception
            MessageBox.Show("ファイル一覧リストの出力処理でエラーが発生しました。" + vbCrLf +
                            "エラー内容：" + ex.Message + vbCrLf +
                            "対象ファイルパス：" + DRIFilePath + vbCrLf +
                            "プログラムの問題が考えられます。開発元へお問い合わせください。",
                            "Put_filelistCSV", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' DRIFilePath still holds the file being processed when the error was raised, which is
            ' why the message above includes it.
            Continuflag = "NG"
            Exit Sub
        End Try


    End Sub

    Public Sub Show_Datagridview()
        '戻り用リスト作成
        filepathlist = New List(Of String)

        Dim flielistpath_TXT As String = txb_filelistpath.Text
        ' Reads back the file at the CSV path, not the text list. It is called only after the
        ' write has finished.
        Master.StackDBlist(flielistpath_TXT, filepathlist)

        Dim flielistcsv(2) As String
        For i As Integer = 0 To filepathlist.Count - 1
            ' Split returns a new array that replaces the declared one. Each line yields its
            ' relative path, size and page count in that order, and each array element becomes one
            ' cell of the new row.
            flielistcsv = filepathlist(i).Split(","c)
            DataGridView1.Rows.Add(flielistcsv)
        Next

        ' The count comes from the grid's row collection after all the Rows.Add calls.
        InfoMsg1.Text = "一覧表を表示しました 件数=" + DataGridView1.Rows.Count.ToString + "件"


    End Sub

    Private Sub DataGridView1_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles DataGridView1.SortCompare
        Try
            If e.Column.Index = 1 Or 2 Then
                '数値として比較する
                e.SortResult = CInt(e.CellValue1) - CInt(e.CellValue2)

                ' ソート結果を設定する
                e.Handled = True

            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
