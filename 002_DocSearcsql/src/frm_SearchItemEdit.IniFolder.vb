' Edits document-type settings on the search-item form. It fills the storage, archive (Syoko),
' cabinet and folder combo boxes from subdirectories under StorageRootPath, and saves or clears
' the chosen path as the type's initial folder. It shows the numbered key-item labels that the
' type's file-name pattern refers to, and it copies, deletes, renames or reorders document types.
' Types are comma-separated lines in DocKindlist, written to DocKindfile through
' PutMasterlist.PutDBlist, and each type has a definition folder under System_Env_Folder. The
' initial folder is saved relative to StorageRootPath, which lets SetIniFolder split it back into
' the four combos.
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the cabinet combo with the names of the immediate subdirectories of
    ''' StorageRootPath\storage\archive. Both the cabinet and folder lists are cleared before the
    ''' archive check, so an empty archive leaves both lists empty without a message.
    ''' </summary>
    Public Sub Stack_CabinetName()
        InfoMsg1.Text = ""
        'ストレージの指定
        If cbx_StorageName.Text = "" Then
            InfoMsg1.Text = "ストレージが指定されていません"
            Exit Sub
        End If
        'キャビネットを表示
        Dim CabinetPath As String = ""
        ' Clearing the folder list here keeps it from showing folders of a previously selected
        ' cabinet.
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()

        '書庫の指定
        If Cbx_SyokoName.Text = "" Then
            Exit Sub
        End If
        CabinetPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text
        Dim CabinetDirs As String() = System.IO.Directory.GetDirectories(CabinetPath)
        For Each CabinetDir In CabinetDirs
            cbx_CabinetName.Items.Add(System.IO.Path.GetFileName(CabinetDir))
        Next
        If cbx_CabinetName.Items.Count = 0 Then
            InfoMsg1.Text = "キャビネットは作成されていません"
            Exit Sub
        End If
        cbx_CabinetName.Focus()
    End Sub

    ''' <summary>
    ''' Picking a cabinet clears the folder text before reloading, so a folder name from the old
    ''' cabinet cannot stay combined with the new one.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_FolderName.Text = ""
        Stack_FolderName()
    End Sub
    ''' <summary>
    ''' Lists the subfolders directly under the chosen cabinet. With no cabinet selected the folder
    ''' list is only cleared, and no message is shown.
    ''' </summary>
    Public Sub Stack_FolderName()
        InfoMsg1.Text = ""

        '書庫の指定
        If Cbx_SyokoName.Text = "" Then
            InfoMsg1.Text = "書庫名が指定されていません"
            Exit Sub
        End If
        Dim FolderPath As String = ""
        cbx_FolderName.Items.Clear()
        'キャビネットの指定
        If cbx_CabinetName.Text = "" Then

        Else
            FolderPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
            Dim FolderDirs As String() = System.IO.Directory.GetDirectories(FolderPath)
            For Each FolderDir In FolderDirs
                cbx_FolderName.Items.Add(System.IO.Path.GetFileName(FolderDir))
            Next   '検知したフォルダーの一覧を取得する
            If cbx_FolderName.Items.Count = 0 Then
                InfoMsg1.Text = "キャビネット直下のフォルダは作成されていません"
            Else
                cbx_FolderName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A document type must be chosen first. After the file-name form is opened, the required-item
    ''' markers are refreshed from the type's current file-name pattern.
    ''' </summary>
    Private Sub btn_CreateFileName_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_CreateFileName_m.MouseClick
        ErrMsg1.Text = ""
        If cbx_DocKind.Text = "" Then
            ErrMsg1.Text = "文書の種類が指定されていません"
            Exit Sub
        End If

        Dim frm_CrtFileName As New frm_CrtFileName
        Dim DocKind As String = cbx_DocKind.Text
        frm_CrtFileName.Show(Me, DocKind)

        Call view_BlankNG()

    End Sub


    ''' <summary>
    ''' Hovering swaps the normal button for its _m variant. Only the _m variant has the Click
    ''' handler, so clicks reach btn_iniFolder_m_Click.
    ''' </summary>
    Private Sub btn_iniFolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_iniFolder.MouseMove
        btn_iniFolder.Visible = False
        btn_iniFolder_m.Visible = True
        btn_iniFolder_e.Visible = False
    End Sub

    Private Sub btn_iniFolder_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_iniFolder_m.MouseLeave
        Call btn_iniFolder_Active()
    End Sub

    ''' <summary>
    ''' Restores the resting state, where only the plain button is visible.
    ''' </summary>
    Public Sub btn_iniFolder_Active()
        btn_iniFolder.Visible = True
        btn_iniFolder_m.Visible = False
        btn_iniFolder_e.Visible = False
    End Sub
    ''' <summary>
    ''' Saves the deepest selected level as the type's initial folder. If all four combos are empty
    ''' and the type already has an initial folder, it instead offers to clear it (the default
    ''' button is No).
    ''' </summary>
    Private Sub btn_iniFolder_m_Click(sender As Object, e As EventArgs) Handles btn_iniFolder_m.Click
        Dim ErrNum As Integer
        Dim SelectedDir As String
        Dim Operation As String
        ErrMsg1.Text = ""
        lb_IniFolder.Text = ""
        SelectedDir = ""
        Operation = ""
        If cbx_StorageName.Text = "" Then
            If Cbx_SyokoName.Text = "" Then
                If cbx_CabinetName.Text = "" Then
                    If cbx_FolderName.Text = "" Then
                        ' Reads the stored initial folder for the current type into
                        ' stfgetKeyitem.SetIniFolder. If none is stored, control falls through to
                        ' the storage check below, which reports the missing storage.
                        Call stfgetKeyitem.GetiniFolder(System_Env_Folder, cbx_DocKind.Text, DocKindlist, ErrNum)
                        If stfgetKeyitem.SetIniFolder = "" Then

                        Else
                            Dim dlgresult As DialogResult = MessageBox.Show("/// 初期フォルダを解除します ///" & vbCrLf &
                                       "解除してもよろしいですか？",
                                        vbCrLf & "初期フォルダ解除の確認",
                                        MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Information,
                                        MessageBoxDefaultButton.Button2)

                            If dlgresult = DialogResult.Yes Then
                                SelectedDir = ""
                                Operation = "Reset"
                                lb_IniFolder.Text = "初期フォルダを解除しました"
                                ' The jump skips the path checks and writes an empty SelectedDir.
                                ' Operation="Reset" keeps the "set" message from replacing the
                                ' "cleared" message.
                                GoTo Label_Reset
                            ElseIf dlgresult = DialogResult.No Then
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'ストレージの指定
        If cbx_StorageName.Text = "" Then
            ErrMsg1.Text = "ストレージフォルダが指定されていません"
            Exit Sub
        End If

        '書庫の指定
        If Cbx_SyokoName.Text = "" Then
            ' A missing archive only produces an info message and processing continues. The path
            ' then ends in a separator, and its existence is still checked below.
            InfoMsg1.Text = "書庫フォルダが指定されていません"
        End If
        SelectedDir = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text
        If Not System.IO.Directory.Exists(SelectedDir) Then
            ErrMsg1.Text = "指定されているフォルダが存在しません"
            Exit Sub
        End If

        'キャビネットの指定
        If cbx_CabinetName.Text = "" Then
        Else
            ' Each deeper level that is filled in replaces SelectedDir, so the deepest non-empty
            ' combo decides the saved path. Each level must exist on disk.
            SelectedDir = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
            If Not System.IO.Directory.Exists(SelectedDir) Then
                ErrMsg1.Text = "指定されているフォルダが存在しません"
                Exit Sub
            End If
        End If

        'キャビネット直下のフォルダの指定
        If cbx_FolderName.Text = "" Then
        Else
            SelectedDir = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
            If Not System.IO.Directory.Exists(SelectedDir) Then
                ErrMsg1.Text = "指定されているフォルダが存在しません"
                Exit Sub
            End If
        End If
        ' Makes the path relative. For example, root R with storage S, archive K and cabinet C
        ' gives R\S\K\C, which is saved as S\K\C.
        SelectedDir = SelectedDir.Replace(StorageRootPath & "\", "")

Label_Reset:
        Call stfgetKeyitem.PutDocKind_iniFolder(System_Env_Folder, cbx_DocKind.Text, DocKindlist, SelectedDir, ErrNum)
        ' A nonzero ErrNum from the save stops processing before any success message is shown.
        If ErrNum <> 0 Then
            ErrMsg1.Text = "文書の種類.csvの保存でエラーが発生しました Result" & ErrNum
            Exit Sub
        End If

        If Operation = "" Then
            lb_IniFolder.Text = "初期フォルダを設定しました。"
        End If

    End Sub


    ''' <summary>
    ''' Hides the labels lb_BlankNG1 to lb_BlankNG8 by name, wherever they sit in nested containers.
    ''' Labels numbered above 8 are not hidden here.
    ''' </summary>
    Public Sub BlankNG_AllHide()
        Dim lb_BlankNG As String
        Dim FocusCtrl As Control
        Dim AllCtrls As Control()
        AllCtrls = GetAllControls(Me)
        For i = 1 To 8
            lb_BlankNG = "lb_BlankNG" & i.ToString
            For Each FocusCtrl In AllCtrls
                If FocusCtrl.Name = lb_BlankNG Then
                    FocusCtrl.Visible = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, adding each child before its own descendants. It returns
    ''' every descendant of top as a flat array; top itself is not included.
    ''' </summary>
    Function GetAllControls(top As Control) As Control()

        Dim ctrlList As ArrayList
        ctrlList = New ArrayList()

        Dim ctrl As Control
        For Each ctrl In top.Controls
            ctrlList.Add(ctrl)
            ctrlList.AddRange(GetAllControls(ctrl))
        Next

        '配列に変換して返す
        Return DirectCast(ctrlList.ToArray(GetType(Control)), Control())
    End Function

    ''' <summary>
    ''' Shows the markers for the key items used in the file-name pattern. All markers are hidden
    ''' first, so markers for items the pattern no longer uses disappear.
    ''' </summary>
    Public Sub view_BlankNG()
        Dim BlankNGlist As List(Of String)
        Dim i As Integer
        Dim KeyItem As String
        Dim SplitKeyitem As String()
        Dim ctrlName As String
        Dim FocusCtrl As Control
        Dim AllCtrls As Control()

        BlankNG_AllHide()

        BlankNGlist = New List(Of String)
        stfgetKeyitem.StackKeyitem(System_Env_Folder, cbx_DocKind.Text, DocKindlist, BlankNGlist, i)

        stfgetKeyitem.GetSetFileName(cbx_DocKind.Text, DocKindlist, i)
        ' The pattern is split on "&". Only parts that start with "%" refer to numbered key items.
        SplitKeyitem = stfgetKeyitem.SetFileName.Split("&")
        For i = 0 To SplitKeyitem.Length - 1
            If SplitKeyitem(i).StartsWith("%") Then
                KeyItem = SplitKeyitem(i).Replace("%", "")
                KeyItem = KeyItem.Replace("項目", "")
                KeyItem = KeyItem.Replace("の値", "")
                ' The marker words are stripped and full-width digits are converted to half-width.
                ' For example, "%項目３の値" becomes "３" and then "3", which shows lb_BlankNG3. A
                ' non-numeric remainder shows nothing.
                KeyItem = StrConv(KeyItem, vbNarrow)
                If IsNumeric(KeyItem) Then
                    AllCtrls = GetAllControls(Me)
                    ctrlName = "lb_BlankNG" & KeyItem
                    For Each FocusCtrl In AllCtrls
                        If FocusCtrl.Name = ctrlName Then
                            FocusCtrl.Visible = True
                        End If
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' The success message depends on Copy_DocKind leaving ErrMsg1 empty. Copy_DocKind clears
    ''' ErrMsg1 at its start and sets it on every failure.
    ''' </summary>
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        lb_DocKindMsg.Text = ""
        DocKindAction = "Copy"
        Copy_DocKind()
        If ErrMsg1.Text = "" Then
            lb_DocKindMsg.Text = cbx_DocKind.Text & "を作成しました"
        End If
    End Sub
    ''' <summary>
    ''' Creates "&lt;type&gt; - コピー" as a new type. Its line is inserted right after the source
    ''' line, with the source's second and third fields copied. The source's definition files are
    ''' then copied into a new folder.
    ''' </summary>
    Public Sub Copy_DocKind()
        ErrMsg1.Text = ""
        Dim Fstring As String
        Dim DocKindVal As String()
        Dim DocKind_doclist As List(Of String)
        Dim DocKind_copy As String
        DocKind_doclist = New List(Of String)
        DocKind_copy = cbx_DocKind.Text & " - コピー"
        DocKindCopyName = DocKind_copy
        For i = 0 To DocKindlist.Count - 1
            DocKind_doclist.Add(DocKindlist(i))
            DocKindVal = DocKindlist(i).Split(",")
            ' The copy name is checked on every line while the new list is built. If the copy
            ' already exists, the method stops before anything is written.
            If DocKindVal(0) = DocKind_copy Then
                ErrMsg1.Text = "文書の種類 " & DocKind_copy & " は既に存在します"
                Exit Sub
            End If
            If DocKindVal(0) = cbx_DocKind.Text Then
                ' Only lines with one to three fields are copied. For example, "A,x,y" becomes "A
                ' - コピー,x,y" and "A" becomes "A - コピー,". A line with four or more fields aborts
                ' the copy without saving.
                Select Case DocKindVal.Length
                    Case 1
                        Fstring = DocKind_copy & ","
                    Case 2
                        Fstring = DocKind_copy & "," & DocKindVal(1)
                    Case 3
                        Fstring = DocKind_copy & "," & DocKindVal(1) & "," & DocKindVal(2)
                    Case Else
                        ErrMsg1.Text = "文書の種類 " & cbx_DocKind.Text & "の設定項目数に誤りがあります Length=" & DocKindVal.Length.ToString
                        Exit Sub
                End Select
                DocKind_doclist.Add(Fstring)
            End If
        Next
        ' The list file is saved and the combo reloaded before the files are copied. If copying
        ' then fails, the new type stays in the list and the exception text is shown.
        Call PutMasterlist.PutDBlist(DocKindfile, DocKind_doclist)
        Call Stack_DocKind()
        Try
            '定型定義フォルダをコピーする
            Dim SourceFolder As String
            Dim CopyFolder As String
            Dim CopyFiles As String()
            Dim CopyFileName As String
            Dim ErrNum As Integer
            SourceFolder = System_Env_Folder & "\" & cbx_DocKind.Text
            CopyFolder = System_Env_Folder & "\" & DocKind_copy
            If Not System.IO.Directory.Exists(CopyFolder) Then
                System.IO.Directory.CreateDirectory(CopyFolder)
            End If
            CopyFiles = System.IO.Directory.GetFiles(SourceFolder, "*", IO.SearchOption.TopDirectoryOnly)
            For i = 0 To CopyFiles.Length - 1
                CopyFileName = IO.Path.GetFileName(CopyFiles(i))
                ' Occurrences of the source type name inside file names are renamed. For example,
                ' A_def.csv becomes A - コピー_def.csv, and existing files are overwritten.
                CopyFileName = CopyFileName.Replace(cbx_DocKind.Text, DocKind_copy)
                System.IO.File.Copy(CopyFiles(i), CopyFolder & "\" & CopyFileName, True)
            Next
            ' ErrNum is reused as a combo index here. FindString matches by prefix and selects the
            ' first entry starting with the copy name.
            ErrNum = cbx_DocKind.FindString(DocKind_copy)
            cbx_DocKind.SelectedIndex = ErrNum
        Catch ex As Exception
            ErrMsg1.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The type cannot be deleted while tbl_DocRegdb has rows for it. A negative count means the
    ''' query failed, and its message has already been shown.
    ''' </summary>
    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        lb_DocKindMsg.Text = ""
        DocKindAction = "Delete"
        Dim SelectedCount As Integer
        Call Search_DocKind(cbx_DocKind.Text, SelectedCount)
        If SelectedCount < 0 Then
            Exit Sub
        End If
        If SelectedCount > 0 Then
            ErrMsg1.Text = "文書の種類が " & cbx_DocKind.Text & " の検索データが既に" & SelectedCount.ToString & "件存在するため削除できません"
            Exit Sub
        End If
        Call Delete_DocKind()
        If ErrMsg1.Text = "" Then
            lb_DocKindMsg.Text = cbx_DocKind.Text & "を削除しました"
        End If

        ' After deletion the combo is reloaded and its text cleared, and the save and file-name
        ' buttons are put into their grayed-out state.
        Call Stack_DocKind()
        cbx_DocKind.Text = ""

        Call btn_SaveDocKind_GrayOut()

        Call btn_CreateFileName_GrayOut()
    End Sub
    ''' <summary>
    ''' Counts matching rows one by one and adds them to SelectedCount. On a query failure the
    ''' message is shown and SelectedCount is set to -1.
    ''' </summary>
    Public Sub Search_DocKind(DocKind, ByRef SelectedCount)
        ' The filter value comes from cbx_DocKind.Text. Callers pass a freshly declared Integer,
        ' so the count starts at 0.
        Try
            Using cn As New SqlConnection()
                cn.ConnectionString = ConectionStringText
                Dim Fstring As String
                Dim command As SqlCommand = cn.CreateCommand()
                cn.Open()
                Fstring = "SELECT * FROM dbo.tbl_DocRegdb " &
                            "WHERE tbl_DocKind=@DocKind"
                command.CommandText = Fstring
                command.Parameters.AddWithValue("@DocKind", cbx_DocKind.Text)
                command.ExecuteNonQuery()
                command.CommandTimeout = 60
                Dim reader As SqlDataReader = command.ExecuteReader()
                Dim counter As Integer
                counter = 0
                While reader.Read()
                    counter = counter + 1
                    SelectedCount = SelectedCount + 1
                End While
                reader.Close()
                cn.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            SelectedCount = -1
        End Try
    End Sub
    ''' <summary>
    ''' Removes the selected type's line from the list file, then deletes the files in its
    ''' definition folder and the folder itself.
    ''' </summary>
    Public Sub Delete_DocKind()
        ErrMsg1.Text = ""
        If cbx_DocKind.Text = "" Then
            ErrMsg1.Text = "削除する文書の種類が指定されていません"
            Exit Sub
        End If
        Dim SelectedIDX As Integer
        ' The index of the combo entry named by the combo's text is used as the DocKindlist index,
        ' so the combo must list types in the same order as DocKindlist.
        SelectedIDX = cbx_DocKind.FindStringExact(cbx_DocKind.Text)

        Dim DocKind_doclist As List(Of String)
        DocKind_doclist = New List(Of String)
        For i = 0 To DocKindlist.Count - 1
            ' If the combo text matches no entry, FindStringExact returns -1, no index is skipped,
            ' and the list is written back unchanged.
            If Not i = SelectedIDX Then
                DocKind_doclist.Add(DocKindlist(i))
            End If
        Next
        Call PutMasterlist.PutDBlist(DocKindfile, DocKind_doclist)

        Call Stack_DocKind()

        '定型定義ファイルを削除する
        Dim DefFolder As String
        Dim DefFiles As String()
        DefFolder = System_Env_Folder & "\" & cbx_DocKind.Text
        Try
            DefFiles = System.IO.Directory.GetFiles(DefFolder, "*", IO.SearchOption.TopDirectoryOnly)
            For i = 0 To DefFiles.Length - 1
                System.IO.File.Delete(DefFiles(i))
            Next
            ' Re-reading the folder confirms that it is empty before Directory.Delete is called.
            ' Directory.Delete without the recursive flag fails on a folder that still has files.
            DefFiles = System.IO.Directory.GetFiles(DefFolder, "*", IO.SearchOption.TopDirectoryOnly)
            If DefFiles.Length > 0 Then
                ErrMsg1.Text = "項目定義ファイルの削除に失敗しました。再度、実行してください"
                Exit Sub
            End If
            System.IO.Directory.Delete(System_Env_Folder & "\" & cbx_DocKind.Text)

        Catch ex As Exception
            ErrMsg1.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Renaming is guarded by the same database count as deletion. The current name is passed to
    ''' the rename dialog through its label, and the list is reloaded after the modal dialog closes.
    ''' </summary>
    Private Sub 名前の変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 名前の変更ToolStripMenuItem.Click
        DocKindAction = "Rename"
        Dim SelectedCount As Integer
        Call Search_DocKind(cbx_DocKind.Text, SelectedCount)
        If SelectedCount < 0 Then
            Exit Sub
        End If
        If SelectedCount > 0 Then
            ErrMsg1.Text = "文書の種類が " & cbx_DocKind.Text & " の検索データが既に" & SelectedCount.ToString & "件存在するため変更できません"
            Exit Sub
        End If
        frm_DocKindRename.lb_CurrentDocKindName.Text = cbx_DocKind.Text
        frm_DocKindRename.ShowDialog()

        Call Stack_DocKind()

    End Sub

    ''' <summary>
    ''' The order is changed in a modal dialog, and the combo is reloaded afterwards so that it
    ''' shows the new order.
    ''' </summary>
    Private Sub 並び替えToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 並び替えToolStripMenuItem1.Click
        lb_DocKindMsg.Text = ""
        DocKindAction = "Sort"
        frm_DocKindSEQChange.ShowDialog()

        Call Stack_DocKind()
    End Sub

    ''' <summary>
    ''' Loads the stored relative initial folder for the current type and spreads it across the four
    ''' combos.
    ''' </summary>
    Public Sub View_InitialDir()
        Dim ErrNum As Integer
        Call stfgetKeyitem.GetiniFolder(System_Env_Folder, cbx_DocKind.Text, DocKindlist, ErrNum)
        SetIniFolder(stfgetKeyitem.SetIniFolder)
    End Sub
    ''' <summary>
    ''' All four combos are cleared first, then filled from the parts of the path split on "\". For
    ''' example, "S\K\C" sets storage S, archive K and cabinet C, and leaves the folder empty. An
    ''' empty path sets storage to "".
    ''' </summary>
    Public Sub SetIniFolder(IniFolderPath As String)
        cbx_StorageName.Text = ""
        Cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Dim FolderList() As String
        FolderList = IniFolderPath.Split("\")
        If FolderList.Length > 0 Then
            cbx_StorageName.Text = FolderList(0)
        End If
        If FolderList.Length > 1 Then
            Cbx_SyokoName.Text = FolderList(1)
        End If
        If FolderList.Length > 2 Then
            cbx_CabinetName.Text = FolderList(2)
        End If
        If FolderList.Length > 3 Then
            cbx_FolderName.Text = FolderList(3)
        End If
    End Sub

End Class
