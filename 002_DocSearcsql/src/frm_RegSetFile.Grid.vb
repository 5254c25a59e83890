' Manages the batch-registration grid of a document registration form. Candidate file names sit in
' lbx_RegFileName, the tab-separated records behind them sit in dgvdatalist, and the rows chosen
' for registration sit in DataGridView1. Adding moves selected names from the list box into grid
' rows built from matching dgvdatalist records; removing writes grid rows back into dgvdatalist
' and returns their names to the list box. After each change Check_dgvall recolours the rows and
' sets Errmsg1, and an empty Errmsg1 plus a non-empty grid is what enables registration. Clicking
' a row copies its kind and eight keyword columns into the edit controls, and Stack_cbxItem fills
' the eight keyword combo boxes from per-kind CSV files.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Public Class frm_RegSetFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the choices of the eight keyword combo boxes for the kind now in cbx_DocKind. Each
    ''' box is cleared first, so a kind with no file for a slot leaves that box empty instead of
    ''' keeping the previous kind's entries. Paramlist is a shared field replaced with a new list
    ''' before each read, so afterwards it holds only the lines of the latest file read.
    ''' </summary>
    Sub Stack_cbxItem()
        cbx_KeyItem1.Items.Clear()
        ' The file names use full-width digits １ to ８; with System_Env_Folder C:\env and kind X,
        ' slot 1 reads C:\env\X\項目名１_X.csv.
        Dim LookupList1 As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名１_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            ' StackDBlist fills the passed list from the file, and the loop adds the entries to
            ' the box in the order the list holds them.
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem1.Items.Add(dataline)
            Next
        End If
        cbx_KeyItem2.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名２_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem2.Items.Add(dataline)
            Next
        End If
        cbx_KeyItem3.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名３_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem3.Items.Add(dataline)
            Next
        End If
        cbx_KeyItem4.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名４_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem4.Items.Add(dataline)
            Next
        End If
        cbx_KeyItem5.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名５_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem5.Items.Add(dataline)
            Next
        End If
        cbx_KeyItem6.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名６_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem6.Items.Add(dataline)
            Next
        End If
        cbx_KeyItem7.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名７_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                cbx_KeyItem7.Items.Add(dataline)
            Next
        End If
        Cbx_KeyItem8.Items.Clear()
        LookupList1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名８_" & cbx_DocKind.Text & ".csv"
        'ファイルの存在を確認する
        If System.IO.File.Exists(LookupList1) = True Then
            Paramlist = New List(Of String)()
            Master.StackDBlist(LookupList1, Paramlist)
            '読み込んだファイルを末尾から１行ずつコンボボックスに追加
            For Each dataline As String In Paramlist
                Cbx_KeyItem8.Items.Add(dataline)
            Next
        End If
    End Sub

    ''' <summary>
    ''' While the calendar is open the matching text box is hidden; CloseUp shows it again with the
    ''' picked date.
    ''' </summary>
    Private Sub dtp_KeyItem1_DropDown(sender As Object, e As EventArgs)
        txb_Item1S.Visible = False
    End Sub

    ''' <summary>
    ''' Only the date part is written back: w1.Date has a midnight time, and VB's Date-to-String
    ''' conversion omits a midnight time, so the box gets just the date in the current culture's
    ''' format.
    ''' </summary>
    Private Sub dtp_KeyItem1_CloseUp(sender As Object, e As EventArgs)
        txb_Item1S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem1.Value
        txb_Item1S.Text = CType(w1.Date, String)
    End Sub

    ''' <summary>
    ''' Pickers 2 to 8 repeat the same hide-on-open and write-date-on-close behaviour for their own
    ''' picker and text box.
    ''' </summary>
    Private Sub dtp_KeyItem2_DropDown(sender As Object, e As EventArgs)
        txb_Item2S.Visible = False
    End Sub

    Private Sub dtp_KeyItem2_CloseUp(sender As Object, e As EventArgs)
        txb_Item2S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem2.Value
        txb_Item2S.Text = CType(w1.Date, String)
    End Sub

    Private Sub dtp_KeyItem3_DropDown(sender As Object, e As EventArgs)
        txb_Item3S.Visible = False
    End Sub

    Private Sub dtp_KeyItem3_CloseUp(sender As Object, e As EventArgs)
        txb_Item3S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem3.Value
        txb_Item3S.Text = CType(w1.Date, String)
    End Sub

    Private Sub dtp_KeyItem4_DropDown(sender As Object, e As EventArgs)
        txb_Item4S.Visible = False
    End Sub

    Private Sub dtp_KeyItem4_CloseUp(sender As Object, e As EventArgs)
        txb_Item4S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem4.Value
        txb_Item4S.Text = CType(w1.Date, String)
    End Sub

    Private Sub dtp_KeyItem5_DropDown(sender As Object, e As EventArgs)
        txb_Item5S.Visible = False
    End Sub

    Private Sub dtp_KeyItem5_CloseUp(sender As Object, e As EventArgs)
        txb_Item5S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem5.Value
        txb_Item5S.Text = CType(w1.Date, String)
    End Sub

    Private Sub dtp_KeyItem6_DropDown(sender As Object, e As EventArgs)
        txb_Item6S.Visible = False
    End Sub

    Private Sub dtp_KeyItem6_CloseUp(sender As Object, e As EventArgs)
        txb_Item6S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem6.Value
        txb_Item6S.Text = CType(w1.Date, String)
    End Sub

    Private Sub dtp_KeyItem7_DropDown(sender As Object, e As EventArgs)
        txb_Item7S.Visible = False
    End Sub

    Private Sub dtp_KeyItem7_CloseUp(sender As Object, e As EventArgs)
        txb_Item7S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem7.Value
        txb_Item7S.Text = CType(w1.Date, String)
    End Sub

    Private Sub dtp_KeyItem8_DropDown(sender As Object, e As EventArgs)
        txb_Item8S.Visible = False
    End Sub

    Private Sub dtp_KeyItem8_CloseUp(sender As Object, e As EventArgs)
        txb_Item8S.Visible = True
        Dim w1 As DateTime = dtp_KeyItem8.Value
        txb_Item8S.Text = CType(w1.Date, String)
    End Sub

    '項目の日付型をスティックアイコンでカレンダーの表示/非表示をコントロールする サブルーチン ここまで

    'マウスイベントによる色変化
    Private Sub btn_fileDelete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_fileDelete.MouseMove
        ' While the pointer is over a button it takes the darker RGB(60,117,170), and MouseLeave
        ' restores RGB(150,172,206); the other four buttons below use the same two colours.
        btn_fileDelete.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_fileDelete_MouseLeave(sender As Object, e As EventArgs) Handles btn_fileDelete.MouseLeave
        btn_fileDelete.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_fileAppend_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_fileAppend.MouseMove
        btn_fileAppend.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_fileAppend_MouseLeave(sender As Object, e As EventArgs) Handles btn_fileAppend.MouseLeave
        btn_fileAppend.BackColor = Color.FromArgb(150, 172, 206)
    End Sub
    Private Sub btn_allSelect_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_allSelect.MouseMove
        btn_allSelect.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_allSelect_MouseLeave(sender As Object, e As EventArgs) Handles btn_allSelect.MouseLeave
        btn_allSelect.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_ClearSelected_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ClearSelected.MouseMove
        btn_ClearSelected.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_ClearSelected_MouseLeave(sender As Object, e As EventArgs) Handles btn_ClearSelected.MouseLeave
        btn_ClearSelected.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_RegSaveFile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_RegSaveFile.MouseMove
        btn_RegSaveFile.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_RegSaveFile_MouseLeave(sender As Object, e As EventArgs) Handles btn_RegSaveFile.MouseLeave
        btn_RegSaveFile.BackColor = Color.FromArgb(150, 172, 206)
    End Sub
    '全て選択処理
    Private Sub btn_allSelect_Click(sender As Object, e As EventArgs) Handles btn_allSelect.Click
        Try
            ' ItemCount is the last index, so an empty list gives -1 and the loop runs zero times.
            Dim ItemCount As Integer = lbx_RegFileName.Items.Count - 1

            For rowCount As Integer = 0 To ItemCount
                lbx_RegFileName.SetSelected(rowCount, True)
            Next rowCount
            ' With no items the method returns before showing the hint and enabling the
            ' clear-selection button.
            If lbx_RegFileName.Items.Count = 0 Then
                Exit Sub
            End If
            InfoMsg1.Text = "「一覧に追加」で登録対象文書の一覧に追加します"
            btn_ClearSelected_active()
        Catch ex As Exception
            MessageBox.Show("全て選択処理でエラーが発生しました。" & vbCrLf &
                                              "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                              "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                                              "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                              "btn_allSelect_MouseClick",
                                              MessageBoxButtons.OK,
                                              MessageBoxIcon.Error)
        End Try
    End Sub


    '選択解除ボタンクリック
    Private Sub btn_ClearSelected_Click(sender As Object, e As EventArgs) Handles btn_ClearSelected.Click
        lbx_RegFileName.ClearSelected()
    End Sub

    '一覧に追加ボタンのクリック処理
    Private Sub btn_fileAppend_Click(sender As Object, e As EventArgs) Handles btn_fileAppend.Click

        ' Both guards leave their reason in Errmsg1 and return without touching the grid or the
        ' list box.
        Errmsg1.Text = ""
        If cbx_DocKind.Text = "" Then
            Errmsg1.Text = "文書の種類が指定されていません"
            Exit Sub
        End If
        If lbx_RegFileName.SelectedItems.Count = 0 Then
            Errmsg1.Text = "登録対象文書がリストから選択されていません"
            Exit Sub
        End If
        Try
            ' Selected indices are copied up front because the list box is cleared and rebuilt
            ' later in this method, which drops its selection.
            Dim selectedIndices As New List(Of String)
            For scrCount As Integer = 0 To lbx_RegFileName.SelectedIndices.Count - 1
                selectedIndices.Add(CStr(lbx_RegFileName.SelectedIndices(scrCount)))
            Next scrCount
            ' One 43-slot buffer is reused for every row. Slots 0, 1 and 4 to 12 are overwritten
            ' on each match, so no values carry over between rows. Slots 2 and 3 are never
            ' written, so those grid cells stay empty.
            Dim AddItem(42) As String
            Dim int_filename As Integer
            For AddCount As Integer = 0 To selectedIndices.Count - 1
                int_filename = CType(selectedIndices(AddCount), Integer)
                ' Each dgvdatalist entry is a tab-separated record of at least 13 fields with the
                ' stored path in field 12. The first record whose file name equals the selected
                ' list item supplies the row, and a name with no matching record adds nothing.
                For scrCount As Integer = 0 To dgvdatalist.Count - 1
                    Dim GetFData() As String = dgvdatalist(scrCount).Split(CType(vbTab, Char))
                    ' Path.GetFileName drops the folder part, so list item a.pdf matches a record
                    ' whose field 12 is sub\a.pdf.
                    If lbx_RegFileName.Items(int_filename) = Path.GetFileName(GetFData(12)) Then
                        AddItem(0) = GetFData(0)
                        AddItem(1) = "一括登録"                         'コンボボックスを選択できないため
                        AddItem(4) = GetFData(4)
                        AddItem(5) = GetFData(5)
                        AddItem(6) = GetFData(6)
                        AddItem(7) = GetFData(7)
                        AddItem(8) = GetFData(8)
                        AddItem(9) = GetFData(9)
                        AddItem(10) = GetFData(10)
                        AddItem(11) = GetFData(11)
                        AddItem(12) = GetFData(12)
                        DataGridView1.Rows.Add(AddItem)
                        Exit For
                    End If
                Next scrCount
            Next AddCount
            ' Check_dgvall recolours every row and resets Errmsg1, so the message is current when
            ' the buttons are decided below.
            Check_dgvall()

            ' The list box is rebuilt rather than edited in place. Each name that matches the file
            ' name in any grid row's column 12 is blanked, and only non-blank names are added
            ' back, which also drops names already in the grid before this click. Example: items
            ' a.pdf, b.pdf and c.pdf with a.pdf and c.pdf selected leave only b.pdf.
            Dim HeadList As New List(Of String)
            For scrCount As Integer = 0 To lbx_RegFileName.Items.Count - 1
                HeadList.Add(CStr(lbx_RegFileName.Items(scrCount)))
            Next scrCount
            For LstCount As Integer = 0 To HeadList.Count - 1
                For DGCount As Integer = 0 To DataGridView1.Rows.Count - 1
                    If HeadList(LstCount) = Path.GetFileName(CType(DataGridView1(12, DGCount).Value, String)) Then
                        HeadList(LstCount) = ""
                    End If
                Next DGCount
            Next LstCount
            lbx_RegFileName.Items.Clear()
            For LstCount As Integer = 0 To HeadList.Count - 1
                If HeadList(LstCount) <> "" Then
                    lbx_RegFileName.Items.Add(HeadList(LstCount))
                End If
            Next LstCount
            ' Both counters are refreshed after the rebuild and the check, so they show the final
            ' numbers.
            lb_RegFileName_Count.Text = "表示されているファイル個数 " & lbx_RegFileName.Items.Count.ToString & " 個"
            lb_dgvrow_Count.Text = "登録対象のファイル個数 " & DataGridView1.Rows.Count.ToString & " 個"

            ' An empty list leaves nothing to add, select or clear, so all three buttons are
            ' greyed out; otherwise only the add button is re-enabled here.
            If lbx_RegFileName.Items.Count = 0 Then
                btn_fileAppend_grayout()
                btn_allSelect_grayout()
                btn_ClearSelected_grayout()
            Else
                btn_fileAppend_active()
            End If
            If DataGridView1.Rows.Count = 0 Then
                btn_fileDelete_grayout()
            Else
                btn_fileDelete_active()
            End If
            ' Registration is enabled only when Check_dgvall left no message and the grid has at
            ' least one row.
            If Errmsg1.Text <> "" OrElse DataGridView1.Rows.Count = 0 Then
                btn_DocReg_grayout()
            Else
                btn_DocReg_Active()
            End If

        Catch ex As Exception
            MessageBox.Show("登録対象文書の一覧追加処理でエラーが発生しました。" & vbCrLf &
                                              "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                              "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                                              "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                              "一覧に追加",
                                              MessageBoxButtons.OK,
                                              MessageBoxIcon.Error)
        End Try
    End Sub

    '退避領域のクリア
    Sub Clear_SaveArea()
        ' Resets the eight KeyItem save fields to empty strings; DataGridView1_selected calls this
        ' before loading a row.
        KeyItem1 = ""
        KeyItem2 = ""
        KeyItem3 = ""
        KeyItem4 = ""
        KeyItem5 = ""
        KeyItem6 = ""
        KeyItem7 = ""
        KeyItem8 = ""
    End Sub

    '一覧から除外ボタンのクリック処理
    Private Sub btn_fileDelete_Click(sender As Object, e As EventArgs) Handles btn_fileDelete.Click

        ' With an empty grid the click does nothing.
        If DataGridView1.Rows.Count <> 0 Then
            Try
                ' Row indices are captured before any removal because removing a row renumbers the
                ' rows below it.
                Dim selectedIndices As New List(Of String)
                For Each CellDataSelect As DataGridViewRow In DataGridView1.SelectedRows
                    selectedIndices.Add(CType(CellDataSelect.Index, String))
                Next

                Dim int_DgvRow As Integer
                For rowCount As Integer = 0 To selectedIndices.Count - 1
                    int_DgvRow = CType(selectedIndices(rowCount), Integer)
                    ' Each removed row goes back into dgvdatalist as 13 tab-separated fields in
                    ' column order, the layout btn_fileAppend_Click splits, so the file can be
                    ' added again. Empty cells such as columns 2 and 3 become empty fields because
                    ' & treats Nothing as an empty string. The file name also returns to the list
                    ' box.
                    dgvdatalist.Add(DataGridView1(0, int_DgvRow).Value & vbTab &
                                DataGridView1(1, int_DgvRow).Value & vbTab &
                                DataGridView1(2, int_DgvRow).Value & vbTab &
                                DataGridView1(3, int_DgvRow).Value & vbTab &
                                DataGridView1(4, int_DgvRow).Value & vbTab &
                                DataGridView1(5, int_DgvRow).Value & vbTab &
                                DataGridView1(6, int_DgvRow).Value & vbTab &
                                DataGridView1(7, int_DgvRow).Value & vbTab &
                                DataGridView1(8, int_DgvRow).Value & vbTab &
                                DataGridView1(9, int_DgvRow).Value & vbTab &
                                DataGridView1(10, int_DgvRow).Value & vbTab &
                                DataGridView1(11, int_DgvRow).Value & vbTab &
                                DataGridView1(12, int_DgvRow).Value
                                )
                    lbx_RegFileName.Items.Add(Path.GetFileName(CType(DataGridView1(12, int_DgvRow).Value, String)))
                Next rowCount

                '後ろの行から削除して行番号のずれを防ぐ
                Dim removeRows As New List(Of Integer)
                For rowCount As Integer = 0 To selectedIndices.Count - 1
                    removeRows.Add(CType(selectedIndices(rowCount), Integer))
                Next rowCount
                ' Sort then Reverse gives descending order whatever order SelectedRows returned.
                ' For selected rows 3 and 1 the removals run at 3 and then 1, so row 1 is still
                ' the intended row when it is removed.
                removeRows.Sort()
                removeRows.Reverse()
                For rowCount As Integer = 0 To removeRows.Count - 1
                    DataGridView1.Rows.RemoveAt(removeRows(rowCount))
                Next rowCount
                Check_dgvall()
                lb_RegFileName_Count.Text = "表示されているファイル個数 " & lbx_RegFileName.Items.Count.ToString & " 個"
                lb_dgvrow_Count.Text = "登録対象のファイル個数 " & DataGridView1.Rows.Count.ToString & " 個"

                ' Any name returned to the list box makes the add and select-all buttons available
                ' again.
                If lbx_RegFileName.Items.Count = 0 Then
                    btn_fileAppend_grayout()
                Else
                    btn_fileAppend_active()
                    btn_allSelect_active()
                End If
                ' When Check_dgvall reported a problem the method stops here, and the registration
                ' and remove buttons keep their current state.
                If Errmsg1.Text <> "" Then
                    Exit Sub
                End If
                If DataGridView1.Rows.Count = 0 Then
                    btn_DocReg_grayout()
                    btn_fileDelete_grayout()
                Else
                    btn_DocReg_Active()
                    btn_fileDelete_active()
                End If
            Catch ex As Exception
                MessageBox.Show("一覧からの除外処理でエラーが発生しました。" & vbCrLf &
                                              "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                              "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                                              "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                              "一覧から除外",
                                              MessageBoxButtons.OK,
                                              MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' DGVRow is set from the current cell here and set again to the same row by Value_Keyword.
        DGVRow = DataGridView1.CurrentCell.RowIndex
        DataGridView1_selected()
    End Sub

    ''' <summary>
    ''' Column 0 fills the kind and columns 4 to 11 the eight keyword fields, and each value goes to
    ''' its text box, entry box and combo box.
    ''' </summary>
    Sub Value_Keyword()
        ' The row comes from CurrentCell rather than the event arguments, so a current cell must
        ' exist. Cell values go straight into the Text properties with no conversion.
        Dim MyRow As Integer = DataGridView1.CurrentCell.RowIndex
        cbx_DocKind.Text = DataGridView1(0, MyRow).Value
        txb_Item1S.Text = DataGridView1(4, MyRow).Value
        txb_KeyItem1.Text = DataGridView1(4, MyRow).Value
        cbx_KeyItem1.Text = DataGridView1(4, MyRow).Value
        txb_Item2S.Text = DataGridView1(5, MyRow).Value
        txb_KeyItem2.Text = DataGridView1(5, MyRow).Value
        cbx_KeyItem2.Text = DataGridView1(5, MyRow).Value
        txb_Item3S.Text = DataGridView1(6, MyRow).Value
        txb_KeyItem3.Text = DataGridView1(6, MyRow).Value
        cbx_KeyItem3.Text = DataGridView1(6, MyRow).Value
        txb_Item4S.Text = DataGridView1(7, MyRow).Value
        txb_KeyItem4.Text = DataGridView1(7, MyRow).Value
        cbx_KeyItem4.Text = DataGridView1(7, MyRow).Value
        txb_Item5S.Text = DataGridView1(8, MyRow).Value
        txb_KeyItem5.Text = DataGridView1(8, MyRow).Value
        cbx_KeyItem5.Text = DataGridView1(8, MyRow).Value
        txb_Item6S.Text = DataGridView1(9, MyRow).Value
        txb_KeyItem6.Text = DataGridView1(9, MyRow).Value
        cbx_KeyItem6.Text = DataGridView1(9, MyRow).Value
        txb_Item7S.Text = DataGridView1(10, MyRow).Value
        txb_KeyItem7.Text = DataGridView1(10, MyRow).Value
        cbx_KeyItem7.Text = DataGridView1(10, MyRow).Value
        txb_Item8S.Text = DataGridView1(11, MyRow).Value
        txb_KeyItem8.Text = DataGridView1(11, MyRow).Value
        Cbx_KeyItem8.Text = DataGridView1(11, MyRow).Value
        DGVRow = MyRow
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' カレントのRowIndexを保存
        DGVRow = DataGridView1.CurrentCell.RowIndex
        DataGridView1_selected()
    End Sub

    Sub DataGridView1_selected()

        ' With no rows nothing is loaded. Otherwise the KeyItem save area is cleared first so
        ' values from an earlier row do not remain, then the row fills the editors and removal is
        ' enabled.
        If DataGridView1.RowCount > 0 Then
            Clear_SaveArea()
            Try
                Value_Keyword()
                btn_fileDelete.Enabled = True
            Catch ex As Exception
                MessageBox.Show("一覧表選択処理でエラーが発生しました。" & vbCrLf &
                                      "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                                      "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                                      "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                      "DataGridView1_selected",
                                      MessageBoxButtons.OK,
                                      MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Appends grid rows from DocRegFilelist, whose records have 10 tab-separated fields rather
    ''' than the 13 of dgvdatalist. Field 0 is the kind, fields 1 to 8 are the eight keywords and
    ''' field 9 is the stored path, placed in columns 0, 4 to 11 and 12. Rows already in the grid
    ''' stay.
    ''' </summary>
    Sub Show_Datagridview()

        Dim AddItem(42) As String

        Try
            For scrCount As Integer = 0 To DocRegFilelist.Count - 1
                Dim DGVList() As String = DocRegFilelist(scrCount).Split(CType(vbTab, Char))

                ' Example: a record K, w1 to w8, sub\a.pdf puts K in column 0, w1 to w8 in columns
                ' 4 to 11, and sub\a.pdf in column 12.
                AddItem(0) = DGVList(0)
                AddItem(1) = "一括登録"                         'コンボボックスを選択できないため
                AddItem(4) = DGVList(1)
                AddItem(5) = DGVList(2)
                AddItem(6) = DGVList(3)
                AddItem(7) = DGVList(4)
                AddItem(8) = DGVList(5)
                AddItem(9) = DGVList(6)
                AddItem(10) = DGVList(7)
                AddItem(11) = DGVList(8)
                AddItem(12) = DGVList(9)
                DataGridView1.Rows.Add(AddItem)
            Next scrCount
            Check_dgvall()
            lb_dgvrow_Count.Text = "登録対象のファイル個数 " & DataGridView1.Rows.Count.ToString & " 個"
            btn_fileDelete_active()
            ' Registration is enabled only if Check_dgvall left Errmsg1 empty and the grid has
            ' rows; otherwise its state is left unchanged.
            If Errmsg1.Text <> "" Then
                Exit Sub
            End If
            If DataGridView1.Rows.Count = 0 Then
                Exit Sub
            Else
                btn_DocReg_Active()
            End If
        Catch ex As Exception
            MessageBox.Show("既存のファイルから一覧表への格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Show_Datagridview",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Validates every grid row in two passes and reports through Errmsg1 and row colours. The
    ''' first pass colours rows tomato when the stored file is missing; if any is missing the method
    ''' returns, so the database pass runs only when every file exists. Callers read a non-empty
    ''' Errmsg1 afterwards as the signal to keep registration disabled.
    ''' </summary>
    Sub Check_dgvall()
        Errmsg1.Text = ""
        Dim RegJudge As Boolean
        Try
            For scrCount As Integer = 0 To DataGridView1.RowCount - 1
                ' Column 12 is joined to StorageRootPath with a backslash: root C:\store and
                ' column sub\a.pdf check C:\store\sub\a.pdf.
                If System.IO.File.Exists(StorageRootPath & "\" & DataGridView1(12, scrCount).Value) = False Then
                    Errmsg1.Text = "文書の格納パスに指定された文書は存在しません"
                    DataGridView1.Rows(scrCount).DefaultCellStyle.BackColor = Color.Tomato
                Else
                    DataGridView1.Rows(scrCount).DefaultCellStyle.BackColor = Color.White
                End If
            Next scrCount
            If Errmsg1.Text <> "" Then
                Exit Sub
            End If

            ' Second pass: RegJudge is read after each Search_RegDB call. Rows reported as already
            ' registered turn RGB(255,51,85) and set the message, and every other row is reset to
            ' white, so no first-pass colour survives.
            For scrCount As Integer = 0 To DataGridView1.RowCount - 1
                Search_RegDB(DataGridView1(12, scrCount).Value, RegJudge)
                If RegJudge = True Then
                    Errmsg1.Text = "一覧中の赤色は既に登録済の文書です"
                    DataGridView1.Rows(scrCount).DefaultCellStyle.BackColor = Color.FromArgb(255, 51, 85)
                Else
                    DataGridView1.Rows(scrCount).DefaultCellStyle.BackColor = Color.White
                End If
            Next scrCount

        Catch ex As Exception
            MessageBox.Show("一覧に表示されているデータのチェック処理でエラーが発生しました。" & vbCrLf &
                              "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                              "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                              "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                              "Check_dgvall",
                              MessageBoxButtons.OK,
                              MessageBoxIcon.Error)
        End Try

    End Sub

End Class
