' Handles opening documents listed in DataGridView1, whose rows carry a timestamp in column 0, a
' document kind in column 1, keyword values in columns 6 to 13 and a storage-relative file path in
' column 14. Exec_DocOpen validates the selection and then writes the chosen rows, comma-joined
' and Shift_JIS encoded, to DocContinulist.ini under SysComPath. In continuous mode every selected
' row is written and Frm_DocViewer is shown modally. Otherwise a single row is written and
' RegDocOpen starts the file itself. Cell clicks fill the detail and keyword controls from the
' current row, and a double click runs the same open path.
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for opening. It stops silently when 閲覧 is "0" or the grid is empty, and reports
    ''' problems through ErrMsg1 rather than exceptions.
    ''' </summary>
    Public Sub Exec_DocOpen()
        ErrMsg1.Text = ""
        If 閲覧 = "0" Then
            Exit Sub
        End If
        Dim DataRowcnt As Integer = DataGridView1.RowCount
        If DataRowcnt = 0 Then
            Exit Sub
        End If

        ' With exactly one row, no explicit selection is needed; that row is used as is.
        If DataRowcnt > 1 Then
            If DataGridView1.SelectedRows.Count = 0 Then
                ErrMsg1.Text = "一覧から開く文書を選択してください。"
                Exit Sub
            End If
        End If

        ' Continuous mode needs whole rows selected, because Put_DocContinuShow reads only
        ' SelectedRows and ignores selected cells.
        If DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 AndAlso chk_Continu.Checked = True Then
            ErrMsg1.Text = "連続表示するデータを一覧表から行ヘッダをクリックして選択してください"
            Exit Sub
        End If

        ' Both branches write this same list file, overwriting it each time.
        Dim DocPathlist As String = SysComPath & "\" & "DocContinulist.ini"

        If chk_Continu.Checked = True Then
            Put_DocContinuShow(DocPathlist)
            ' Put_DocContinuShow sets ErrMsg1 when no rows are selected, so the viewer is opened
            ' only after that check has passed.
            If ErrMsg1.Text <> "" Then
                Exit Sub
            End If
            Frm_DocViewer.ShowDialog()
        Else
            Put_DocSelectedShow(DocPathlist)
            RegDocOpen()
        End If

    End Sub

    ''' <summary>
    ''' Writes one line per selected row to DocPathlist, in the order DataGridView1.SelectedRows
    ''' enumerates them. It repeats the caller's selection check so it can also be called on its
    ''' own. On a write failure it sets Continuflag to "NG" and records the error.
    ''' </summary>
    Public Sub Put_DocContinuShow(DocPathlist)
        ErrMsg1.Text = ""
        If DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 AndAlso chk_Continu.Checked = True Then
            ErrMsg1.Text = "連続表示するデータを一覧表から行ヘッダをクリックして選択してください"
            Exit Sub
        End If

        Dim FS As FileStream
        Dim SW As StreamWriter = Nothing
        Try
            ' FileMode.Create truncates any earlier list, so the file holds only the current
            ' selection.
            FS = New FileStream(DocPathlist, FileMode.Create)
            SW = New StreamWriter(FS, Encoding.GetEncoding("shift_jis"))
        Catch ex2 As IOException
            MessageBox.Show(DocPathlist + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex2.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Put_DocContinuShow", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Try
            ' Row indexes are stored as strings and converted back to Integer when read below.
            Dim stSelectedRow As New List(Of String)

            For Each R As DataGridViewRow In DataGridView1.SelectedRows
                stSelectedRow.Add(R.Index)
            Next
            Dim OutRec As String
            Dim DocRecIndex As Integer
            For i As Integer = 0 To stSelectedRow.Count - 1
                DocRecIndex = stSelectedRow(i)
                ' Each line holds all fifteen cells, columns 0 to 14, joined by commas without
                ' quoting. A cell value that itself contains a comma would therefore add a field
                ' to the line.
                OutRec = DataGridView1(0, DocRecIndex).Value & "," & DataGridView1(1, DocRecIndex).Value & "," _
                    & DataGridView1(2, DocRecIndex).Value & "," & DataGridView1(3, DocRecIndex).Value & "," _
                    & DataGridView1(4, DocRecIndex).Value & "," & DataGridView1(5, DocRecIndex).Value & "," _
                    & DataGridView1(6, DocRecIndex).Value & "," & DataGridView1(7, DocRecIndex).Value & "," _
                    & DataGridView1(8, DocRecIndex).Value & "," & DataGridView1(9, DocRecIndex).Value & "," _
                    & DataGridView1(10, DocRecIndex).Value & "," & DataGridView1(11, DocRecIndex).Value & "," _
                    & DataGridView1(12, DocRecIndex).Value & "," & DataGridView1(13, DocRecIndex).Value & "," _
                    & DataGridView1(14, DocRecIndex).Value

                SW.WriteLine(OutRec)
            Next
            SW.Close()
            SW.Dispose()
        Catch ex As Exception
            MessageBox.Show("連続表示用ファイル出力処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Put_DocContinuShow",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The action name, message and stack trace are passed to PutErrlog.PutErrlog along
            ' with System_Log_Folder.
            ErrAction = "Put_DocContinuShow"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)

            Continuflag = "NG"
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Writes a single-row list in the same fifteen-field format as Put_DocContinuShow, to the path
    ''' the caller passes in.
    ''' </summary>
    Public Sub Put_DocSelectedShow(FaxPathlist)
        ' If nothing is selected, RecordIndex stays 0 and the first row is written.
        Dim RecordIndex As Integer
        ' The last selected cell sets the row first. A fully selected row then takes precedence,
        ' because the loop below overwrites it.
        For Each m As DataGridViewCell In DataGridView1.SelectedCells
            RecordIndex = m.RowIndex
        Next
        For Each R As DataGridViewRow In DataGridView1.SelectedRows
            RecordIndex = R.Index
        Next

        Dim FS As FileStream
        Dim SW As StreamWriter = Nothing
        Try
            ' As with the continuous list, the file is recreated and holds exactly one line
            ' afterward.
            FS = New FileStream(FaxPathlist, FileMode.Create)
            SW = New StreamWriter(FS, Encoding.GetEncoding("shift_jis"))
        Catch ex2 As IOException
            MessageBox.Show(FaxPathlist + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex2.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Put_DocContinuShow", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Try
            Dim OutRec As String
            OutRec = DataGridView1(0, RecordIndex).Value & "," & DataGridView1(1, RecordIndex).Value & "," _
                & DataGridView1(2, RecordIndex).Value & "," & DataGridView1(3, RecordIndex).Value & "," _
                & DataGridView1(4, RecordIndex).Value & "," & DataGridView1(5, RecordIndex).Value & "," _
                & DataGridView1(6, RecordIndex).Value & "," & DataGridView1(7, RecordIndex).Value & "," _
                & DataGridView1(8, RecordIndex).Value & "," & DataGridView1(9, RecordIndex).Value & "," _
                & DataGridView1(10, RecordIndex).Value & "," & DataGridView1(11, RecordIndex).Value & "," _
                & DataGridView1(12, RecordIndex).Value & "," & DataGridView1(13, RecordIndex).Value & "," _
                & DataGridView1(14, RecordIndex).Value
            SW.WriteLine(OutRec)
            SW.Close()
            SW.Dispose()
        Catch ex As Exception
            MessageBox.Show("表示用の出力処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Put_DocSelectedShow",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Put_DocSelectedShow"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)

            Continuflag = "NG"
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Opens the document for the current cell's row. It does not read the list file, so it depends
    ''' on CurrentCell pointing at the same row that was just written.
    ''' </summary>
    Public Sub RegDocOpen()

        ErrMsg1.Text = ""
        Dim RecordIndex As Integer = DataGridView1.CurrentCell.RowIndex

        ' An empty path in column 14 means no file is attached, so the user sees the row's
        ' timestamp and kind instead.
        If DataGridView1(14, RecordIndex).Value = "" Then
            MessageBox.Show("文書は登録されていません" & vbCrLf _
                            & vbCrLf _
                            & ("登録日時：" + DataGridView1(0, RecordIndex).Value) & vbCrLf _
                            & "文書の種類：" & DataGridView1(1, RecordIndex).Value,
                            "文書の閲覧",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Column 14 is relative; for example, with StorageRootPath "R" and column 14
        ' "S\W\C\F\doc.pdf", the file checked is "R\S\W\C\F\doc.pdf".
        Dim selecteditem = StorageRootPath & "\" & DataGridView1(14, RecordIndex).Value
        If File.Exists(selecteditem) = False Then
            ErrMsg1.Text = "指定された文書が存在しません"
            MessageBox.Show("指定された文書が存在しません" & vbCrLf _
                            & vbCrLf _
                            & ("登録日時：" + DataGridView1(0, RecordIndex).Value) & vbCrLf _
                            & ("文書の種類：" + DataGridView1(1, RecordIndex).Value) & vbCrLf _
                            & "チェックリストでエラーがあるか確認してみてください",
                            "文書の閲覧",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Only the file name is set on StartInfo, so the file itself is what gets started. Any
        ' failure shows the full path in a message and writes no operation log.
        Dim p As New Process()
        Try
            p.StartInfo.FileName = selecteditem
            p.Start()

            log_OpeAction = "文書閲覧"
            ' The log gets the action label, the user account, the kind shown in cbx_DocKind, the
            ' bare file name and the relative path from column 14.
            Dim log_OpeParam0 = cbx_DocKind.Text
            Dim log_OpeParam01 As String = System.IO.Path.GetFileName(DataGridView1(14, RecordIndex).Value)
            log_OpeParam1 = DataGridView1(14, RecordIndex).Value
            log_OpeParam2 = ""

            PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_OpeParam0, log_OpeParam01, log_OpeParam1, log_OpeParam2)
        Catch ex As Exception
            MessageBox.Show("文書のオープン処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "ファイルパス：" & selecteditem, "eDocOpen",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the detail area on each click. When several rows are selected, it clears the
    ''' detail and keyword areas instead, since no single row applies.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ErrMsg1.Text = ""
        If DataGridView1.RowCount <= 0 Then
            Exit Sub
        End If
        ' The buttons are enabled whenever the grid has rows, even if the click then clears the
        ' detail area.
        Call CtlButton_Active()
        btn_Savefile.Visible = True

        If DataGridView1.SelectedRows.Count > 1 Then
            Call Clear_NonKeyWordArea()
            Call Clera_KeyWordField()
            Exit Sub
        Else
            ' Any exception while filling details is swallowed, leaving the controls partly
            ' filled.
            Try
                Dim CellIndex As Integer
                CellIndex = DataGridView1.CurrentCell.RowIndex
                Call Show_Detail(CellIndex)
                Call Show_KeyEdit()
                Call Show_Keyword()
                Call Edit_Money()
            Catch ex As Exception
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the double-clicked row directly.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ErrMsg1.Text = ""
        Dim IDX As Integer = DataGridView1.CurrentCell.RowIndex
        ' Selecting the row first satisfies the selection checks in Exec_DocOpen when the grid
        ' holds more than one row.
        DataGridView1.Rows(IDX).Selected = True
        Call Show_Detail(IDX)

        Call Exec_DocOpen()
    End Sub

    ''' <summary>
    ''' Sorts by document kind, column 1, in descending order, then moves the current cell to column
    ''' 2 of the new top row.
    ''' </summary>
    Private Sub btn_Sort_Click(sender As Object, e As EventArgs)
        ' An empty grid has no CurrentCell, and reading cell (1, 0) would fail.
        If DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Try
            Dim sortcolum As DataGridViewColumn = DataGridView1(1, 0).OwningColumn
            Dim sortDir As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Descending
            DataGridView1.Sort(sortcolum, sortDir)
            DataGridView1.CurrentCell = DataGridView1(2, 0)
        Catch ex As Exception
            MessageBox.Show("登録済文書の並び替え処理でエラーが発生しました。" & vbCrLf _
                          & "エラー内容：" & ex.Message & vbCrLf _
                          & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                          "btn_Sort_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            ErrAction = "btn_Sort_Click"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Fills the detail controls from one row: timestamp, kind, registration date and the storage
    ''' path levels. Errors set Continuflag to "NG" and are logged like the other handlers.
    ''' </summary>
    Public Sub Show_Detail(Row)
        Try
            Call clear_EndDate()
            lb_TimeStamp.Text = DataGridView1(0, Row).Value
            cbx_DocKind.Text = DataGridView1(1, Row).Value

            ' The timestamp is expected to look like "YYYY-MMDD..."; splitting on "-" gives "YYYY"
            ' and "MMDD...", which is rebuilt as "YYYY/MM/DD" for parsing.
            Dim DocRegDate() As String = DataGridView1(0, Row).Value.Split("-")
            Dim DocRegDateStr As String = DocRegDate(0) & "/" & DocRegDate(1).Substring(0, 2) & "/" & DocRegDate(1).Substring(2, 2)
            Dim Workdate As Date = DateTime.Parse(DocRegDateStr)
            ' This value is replaced below by the plain "YYYY/MM/DD" text when the timestamp is 16
            ' characters long.
            txb_DocRegDateS.Text = Workdate.ToString()

            Dim DocPath As String = DataGridView1(14, Row).Value
            ' Forward slashes are turned into backslashes so the split handles both separators;
            ' for example, "S/W/C/F/doc.pdf" gives the directory levels S, W, C and F.
            Dim Workstorage As String = System.IO.Path.GetDirectoryName(DocPath).Replace("/", "\")
            Dim StrgDirAry As String() = Workstorage.Split("\"c)
            ' Each level is assigned only if present, so a shallower path leaves the deeper combo
            ' boxes with their previous text.
            If StrgDirAry.Length >= 1 Then
                cbx_StorageName.Text = StrgDirAry(0)
            End If
            If StrgDirAry.Length >= 2 Then
                Cbx_SyokoName.Text = StrgDirAry(1)
            End If
            If StrgDirAry.Length >= 3 Then
                cbx_CabinetName.Text = StrgDirAry(2)
            End If
            If StrgDirAry.Length >= 4 Then
                cbx_FolderName.Text = StrgDirAry(3)
            End If
            txb_DocName.Text = Path.GetFileNameWithoutExtension(DocPath)
            ' SaveDocName keeps the name as displayed, before the user can edit it.
            SaveDocName = txb_DocName.Text

            lb_DocExtension.Text = Path.GetExtension(DocPath)

            lb_TimeStamp.Text = DataGridView1(0, Row).Value
            Try
                ' In the 16-character form, index 4 is the "-", so characters 5 to 6 are the month
                ' and 7 to 8 are the day. Failures here are ignored so the rest of the detail
                ' still shows.
                If lb_TimeStamp.Text.Length = 16 Then
                    txb_DocRegDateS.Text = lb_TimeStamp.Text.Substring(0, 4) & "/" & lb_TimeStamp.Text.Substring(5, 2) & "/" & lb_TimeStamp.Text.Substring(7, 2)
                End If
            Catch ex As Exception

            End Try
            cbx_DocKind.Text = DataGridView1(1, Row).Value

        Catch ex As Exception
            MessageBox.Show("明細行の表示処理でエラーが発生しました。" & vbCrLf _
                    & "エラー内容：" & ex.Message & vbCrLf _
                    & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Show_Detail",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            ErrAction = "Show_Detail"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try

    End Sub



    ''' <summary>
    ''' Empties and hides all eight range-end text boxes, their separator labels and their end date
    ''' pickers, so a newly shown row starts with no range-end fields visible.
    ''' </summary>
    Public Sub clear_EndDate()
        txb_Item1E.Text = ""
        txb_Item2E.Text = ""
        txb_Item3E.Text = ""
        txb_Item4E.Text = ""
        txb_Item5E.Text = ""
        txb_Item6E.Text = ""
        txb_Item7E.Text = ""
        txb_Item8E.Text = ""
        txb_Item1E.Visible = False
        txb_Item2E.Visible = False
        txb_Item3E.Visible = False
        txb_Item4E.Visible = False
        txb_Item5E.Visible = False
        txb_Item6E.Visible = False
        txb_Item7E.Visible = False
        txb_Item8E.Visible = False
        lb_SE1.Visible = False
        lb_SE2.Visible = False
        lb_SE3.Visible = False
        lb_SE4.Visible = False
        lb_SE5.Visible = False
        lb_SE6.Visible = False
        lb_SE7.Visible = False
        lb_SE8.Visible = False
        dtp_KeyItem1E.Visible = False
        dtp_KeyItem2E.Visible = False
        dtp_KeyItem3E.Visible = False
        dtp_KeyItem4E.Visible = False
        dtp_KeyItem5E.Visible = False
        dtp_KeyItem6E.Visible = False
        dtp_KeyItem7E.Visible = False
        dtp_KeyItem8E.Visible = False
    End Sub

    ''' <summary>
    ''' Copies keyword columns 6 to 13 into the eight keyword slots. Each value goes to three
    ''' controls: the start text box, the key text box and the key combo box.
    ''' </summary>
    Public Sub Show_Keyword()
        If DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If
        Dim RowIndex As Integer = DataGridView1.CurrentCell.RowIndex
        ' Column 14, the relative document path, is shown as is.
        lb_regdbpath.Text = DataGridView1(14, RowIndex).Value
        txb_Item1S.Text = DataGridView1(6, RowIndex).Value
        txb_KeyItem1.Text = DataGridView1(6, RowIndex).Value
        cbx_KeyItem1.Text = DataGridView1(6, RowIndex).Value

        txb_Item2S.Text = DataGridView1(7, RowIndex).Value
        txb_KeyItem2.Text = DataGridView1(7, RowIndex).Value
        cbx_KeyItem2.Text = DataGridView1(7, RowIndex).Value

        txb_Item3S.Text = DataGridView1(8, RowIndex).Value
        txb_KeyItem3.Text = DataGridView1(8, RowIndex).Value
        cbx_KeyItem3.Text = DataGridView1(8, RowIndex).Value

        txb_Item4S.Text = DataGridView1(9, RowIndex).Value
        txb_KeyItem4.Text = DataGridView1(9, RowIndex).Value
        cbx_KeyItem4.Text = DataGridView1(9, RowIndex).Value

        txb_Item5S.Text = DataGridView1(10, RowIndex).Value
        txb_KeyItem5.Text = DataGridView1(10, RowIndex).Value
        cbx_KeyItem5.Text = DataGridView1(10, RowIndex).Value

        txb_Item6S.Text = DataGridView1(11, RowIndex).Value
        txb_KeyItem6.Text = DataGridView1(11, RowIndex).Value
        cbx_KeyItem6.Text = DataGridView1(11, RowIndex).Value

        txb_Item7S.Text = DataGridView1(12, RowIndex).Value
        txb_KeyItem7.Text = DataGridView1(12, RowIndex).Value
        cbx_KeyItem7.Text = DataGridView1(12, RowIndex).Value

        txb_Item8S.Text = DataGridView1(13, RowIndex).Value
        txb_KeyItem8.Text = DataGridView1(13, RowIndex).Value
        cbx_KeyItem8.Text = DataGridView1(13, RowIndex).Value
    End Sub

End Class
