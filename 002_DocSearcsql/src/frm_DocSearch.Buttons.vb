' Runs the document search form's interactive chrome: it swaps each button for its hover twin,
' collapses or expands the left split panel and re-lays out the grid and buttons, and copies
' date-picker choices into their text boxes. It also drives a cascade of location combo boxes
' (storage, Syoko, cabinet, folder), where choosing one level clears the levels below it and
' refills the next from the subdirectory names under StorageRootPath. Stack_cbxItem refills the
' key item lists from CSV files under System_Env_Folder through the shared Paramlist field. Date
' text boxes are normalised when Enter is pressed.
Imports System.Drawing.Printing
Imports System.Security
Imports System.Security.AccessControl
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills the eight key item lists for the selected document kind. Each list is cleared first,
    ''' so a missing CSV leaves that slot empty instead of keeping the previous kind's items. The
    ''' folder and the file suffix both come from the kind's Text.
    ''' </summary>
    Sub Stack_cbxItem()
        ' The one path variable is rebuilt for each of the eight slots; only the digit in the file
        ' name prefix changes between blocks.
        Dim FileName As String = ""
        cbx_KeyItem1.Items.Clear()
        '>>>>>>>項目名1更新処理
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名１_" & cbx_DocKind.Text & ".csv"
        ' When the file is absent the block is skipped, and the combo box stays empty because it
        ' was cleared just above.
        If File.Exists(FileName) Then
            ' Paramlist is a form-level field, not a local, so it gets a fresh list here. Without
            ' that, items from the previous slot would be appended again. Afterwards the field
            ' holds the last slot read.
            Paramlist = New List(Of String)
            ' The items added below are whatever Master.StackDBlist leaves in Paramlist for this
            ' file.
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem1.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名2更新処理
        cbx_KeyItem2.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名２_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem2.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名3更新処理
        cbx_KeyItem3.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名３_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem3.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名4更新処理
        cbx_KeyItem4.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名４_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem4.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名5更新処理
        cbx_KeyItem5.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名５_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem5.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名6更新処理
        cbx_KeyItem6.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名６_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem6.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名7更新処理
        cbx_KeyItem7.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名７_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem7.Items.Add(ParamList_item)
            Next
        End If
        '>>>>>>>項目名8更新処理
        cbx_KeyItem8.Items.Clear()
        FileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名８_" & cbx_DocKind.Text & ".csv"
        If File.Exists(FileName) Then
            Paramlist = New List(Of String)
            Call Master.StackDBlist(FileName, Paramlist)
            For Each ParamList_item As String In Paramlist
                cbx_KeyItem8.Items.Add(ParamList_item)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Collapses Panel1 and widens the grid into the freed space. Each button and its hover twin
    ''' "_m" are moved together, so swapping visibility on hover never makes a button jump.
    ''' </summary>
    Private Sub Pic_Panel1Close_Click(sender As Object, e As EventArgs) Handles Pic_Panel1Close.Click
        ' PanelStatus records which of the two layouts is active as a plain string, either
        ' "Panel1Closed" or "Panel1Open".
        PanelStatus = "Panel1Closed"
        ' A SplitterDistance of 0 gives all width to Panel2; the layout below is then computed
        ' from the form size, not the splitter.
        SplitContainer1.SplitterDistance = 0 'splitdis'gridview列幅調整
        Pic_Panel1Close.Visible = False
        Pic_Panel1Open.Visible = True
        Dim Maxheigtht As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height 'splitdis'ボタン列幅調整
        Dim Maxwidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width 'splitdis'grideview列幅調整
        Dim ActiveHeight As Integer = Me.Height 'splitdis'ボタン列幅調整
        Dim ActiveWidth As Integer = Me.Width   'splitdis'grideview列幅調整

        ' Offsets are fixed pixel margins from the form's current width. With a width of 1400 the
        ' return button lands at x = 1260.
        btn_Rtn.Location = New System.Drawing.Point(ActiveWidth - 140, 7)
        btn_Rtn_m.Location = New System.Drawing.Point(ActiveWidth - 140, 7)

        ' With a form of 1400 x 900 the grid becomes 1300 x 788. Column index 14 needs the grid to
        ' have at least 15 columns, otherwise the indexer throws.
        DataGridView1.Size = New System.Drawing.Size(ActiveWidth - 100, ActiveHeight - 112)
        ' The column width uses the same formula in both layouts (1400 wide gives 1000), so only
        ' the grid's own width changes between them.
        DataGridView1.Columns(14).Width = ActiveWidth - 400  'FileId見出し列

        ' This is the only placement here read from Panel2, which is now nearly the full width
        ' after the collapse. The Open handler uses the form width instead.
        btn_Savefile.Location = New Point(SplitContainer1.Panel2.Size.Width - 180, ActiveHeight - 140)
        btn_Savefile_m.Location = New Point(SplitContainer1.Panel2.Size.Width - 180, ActiveHeight - 140)

    End Sub

    ''' <summary>
    ''' Restores the split at 467 pixels and shrinks the grid to match, undoing
    ''' Pic_Panel1Close_Click. The two picture boxes swap visibility so only the applicable toggle
    ''' is shown.
    ''' </summary>
    Private Sub Pic_Panel1Open_Click(sender As Object, e As EventArgs) Handles Pic_Panel1Open.Click
        PanelStatus = "Panel1Open"
        SplitContainer1.SplitterDistance = 467 'splitdis'gridview列幅調整
        Pic_Panel1Close.Visible = True
        Pic_Panel1Open.Visible = False
        Dim Maxheigtht As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height 'splitdis'ボタン列幅調整
        Dim Maxwidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width 'splitdis'grideview列幅調整
        Dim ActiveHeight As Integer = Me.Height 'splitdis'ボタン列幅調整
        Dim ActiveWidth As Integer = Me.Width   'splitdis'grideview列幅調整
        ' With a form width of 1400: return buttons at x 817, grid width 886, save buttons at x
        ' 755. With a height of 900 the save buttons sit at y 760.
        btn_Rtn.Location = New Point(ActiveWidth - 583, 7)
        btn_Rtn_m.Location = New Point(ActiveWidth - 583, 7)
        DataGridView1.Size = New System.Drawing.Size(ActiveWidth - 514, ActiveHeight - 112)
        DataGridView1.Columns(14).Width = ActiveWidth - 400  'FileId見出し列
        btn_Savefile.Location = New Point(ActiveWidth - 645, ActiveHeight - 140)
        btn_Savefile_m.Location = New Point(ActiveWidth - 645, ActiveHeight - 140)


    End Sub


    ''' <summary>
    ''' Hover pattern used throughout: moving over the plain button hides it and shows its "_m" twin
    ''' in the same spot. Leaving the twin swaps them back, so the click handlers are attached to
    ''' the "_m" controls, which are the ones under the pointer.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn_m.Visible = True
        btn_Rtn.Visible = False

    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn_m.Visible = False
        btn_Rtn.Visible = True

    End Sub

    ''' <summary>
    ''' Messages are blanked before Dispose, which closes the form and releases its controls;
    ''' nothing in this handler runs after that.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click

        ErrMsg1.Text = ""
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        Me.Dispose()

    End Sub

    Private Sub btn_FolderClear_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_FolderClear.MouseMove
        btn_FolderClear.Visible = False
        btn_FolderClear_m.Visible = True
    End Sub
    Private Sub btn_FolderClear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_FolderClear_m.MouseLeave
        btn_FolderClear.Visible = True
        btn_FolderClear_m.Visible = False
    End Sub
    ''' <summary>
    ''' Clears all four location combo texts and then the input and save areas. Unlike
    ''' btn_Clear_m_Click, this also resets where the search points.
    ''' </summary>
    Private Sub btn_FolderClear_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_FolderClear_m.MouseClick
        cbx_StorageName.Text = ""
        Cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Call input_Field_Clear()
        Clear_SaveArea()
    End Sub

    Private Sub btn_Search_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Search.MouseMove
        btn_Search.Visible = False
        btn_Search_m.Visible = True
    End Sub
    Private Sub btn_Search_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Search_m.MouseLeave
        btn_Search.Visible = True
        btn_Search_m.Visible = False
    End Sub

    Private Sub btn_Clear_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Clear.MouseMove
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub
    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clear_m.MouseLeave
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub


    ''' <summary>
    ''' This button has a third variant "_e", which is hidden in both hover states, so hovering
    ''' never shows it.
    ''' </summary>
    Private Sub btn_BindOpen_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_BindOpen.MouseMove
        btn_BindOpen_m.Visible = True
        btn_BindOpen_e.Visible = False
        btn_BindOpen.Visible = False
    End Sub
    Private Sub btn_BindOpen_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_BindOpen_m.MouseLeave
        btn_BindOpen_m.Visible = False
        btn_BindOpen_e.Visible = False
        btn_BindOpen.Visible = True
    End Sub

    ''' <summary>
    ''' Each DropDown/CloseUp pair hides the paired text box while the calendar is open and shows it
    ''' again afterwards. The same pattern repeats for start ("S") and end ("E") of all eight key
    ''' items.
    ''' </summary>
    Private Sub dtp_KeyItem1S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1S.DropDown
        txb_Item1S.Visible = False
    End Sub

    Private Sub btn_PdfEdit_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_PdfEdit.MouseMove
        btn_PdfEdit.Visible = False
        btn_PdfEdit_m.Visible = True
        btn_PdfEdit_e.Visible = False
    End Sub
    Private Sub btn_PdfEdit_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_PdfEdit_m.MouseLeave
        btn_PdfEdit.Visible = True
        btn_PdfEdit_m.Visible = False
        btn_PdfEdit_e.Visible = False
    End Sub

    Private Sub dtp_KeyItem1E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1E.DropDown
        txb_Item1E.Visible = False
    End Sub

    Private Sub dtp_KeyItem2S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2S.DropDown
        txb_Item2S.Visible = False
    End Sub

    Private Sub dtp_KeyItem2E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2E.DropDown
        txb_Item2E.Visible = False

    End Sub

    Private Sub dtp_KeyItem3S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3S.DropDown
        txb_Item3S.Visible = False
    End Sub

    Private Sub dtp_KeyItem3E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3E.DropDown
        txb_Item3E.Visible = False

    End Sub

    Private Sub dtp_KeyItem4S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4S.DropDown
        txb_Item4S.Visible = False
    End Sub

    Private Sub dtp_KeyItem4E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4E.DropDown
        txb_Item4E.Visible = False

    End Sub

    Private Sub dtp_KeyItem5S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5S.DropDown
        txb_Item5S.Visible = False
    End Sub

    Private Sub dtp_KeyItem5E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5E.DropDown
        txb_Item5E.Visible = False

    End Sub

    Private Sub dtp_KeyItem6S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6S.DropDown
        txb_Item6S.Visible = False
    End Sub

    Private Sub dtp_KeyItem6E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6E.DropDown
        txb_Item6E.Visible = False

    End Sub

    Private Sub dtp_KeyItem7S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7S.DropDown
        txb_Item7S.Visible = False
    End Sub

    Private Sub dtp_KeyItem7E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7E.DropDown
        txb_Item7E.Visible = False

    End Sub

    Private Sub dtp_KeyItem8S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8S.DropDown
        txb_Item8S.Visible = False
    End Sub

    Private Sub dtp_KeyItem8E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8E.DropDown
        txb_Item8E.Visible = False
    End Sub


    ''' <summary>
    ''' CloseUp fires whenever the calendar closes, so the text box is overwritten with the picker's
    ''' current Value even if the user dismissed it without choosing.
    ''' </summary>
    Private Sub dtp_KeyItem1S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1S.CloseUp

        txb_Item1S.Visible = True

        ' Value.Date drops the time part. The implicit Date-to-String conversion then renders just
        ' the date in the current culture's short format, because VB omits a midnight time.
        txb_Item1S.Text = dtp_KeyItem1S.Value.Date
    End Sub

    Private Sub dtp_KeyItem1E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1E.CloseUp

        txb_Item1E.Visible = True
        txb_Item1E.Text = dtp_KeyItem1E.Value.Date
    End Sub

    Private Sub dtp_KeyItem2S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2S.CloseUp
        txb_Item2S.Visible = True

        txb_Item2S.Text = dtp_KeyItem2S.Value.Date
    End Sub

    Private Sub dtp_KeyItem2E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2E.CloseUp
        txb_Item2E.Visible = True

        txb_Item2E.Text = dtp_KeyItem2E.Value.Date
    End Sub

    Private Sub dtp_KeyItem3S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3S.CloseUp
        txb_Item3S.Visible = True

        txb_Item3S.Text = dtp_KeyItem3S.Value.Date
    End Sub

    Private Sub dtp_KeyItem3E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3E.CloseUp
        txb_Item3E.Visible = True

        txb_Item3E.Text = dtp_KeyItem3E.Value.Date
    End Sub

    Private Sub dtp_KeyItem4S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4S.CloseUp
        txb_Item4S.Visible = True

        txb_Item4S.Text = dtp_KeyItem4S.Value.Date
    End Sub

    Private Sub dtp_KeyItem4E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4E.CloseUp
        txb_Item4E.Visible = True

        txb_Item4E.Text = dtp_KeyItem4E.Value.Date
    End Sub

    Private Sub dtp_KeyItem5S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5S.CloseUp
        txb_Item5S.Visible = True

        txb_Item5S.Text = dtp_KeyItem5S.Value.Date
    End Sub

    Private Sub dtp_KeyItem5E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5E.CloseUp
        txb_Item5E.Visible = True

        txb_Item5E.Text = dtp_KeyItem5E.Value.Date
    End Sub

    Private Sub dtp_KeyItem6S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6S.CloseUp
        txb_Item6S.Visible = True

        txb_Item6S.Text = dtp_KeyItem6S.Value.Date
    End Sub

    Private Sub dtp_KeyItem6E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6E.CloseUp
        txb_Item6E.Visible = True

        txb_Item6E.Text = dtp_KeyItem6E.Value.Date
    End Sub

    Private Sub dtp_KeyItem7S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7S.CloseUp
        txb_Item7S.Visible = True

        txb_Item7S.Text = dtp_KeyItem7S.Value.Date
    End Sub

    Private Sub dtp_KeyItem7E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7E.CloseUp
        txb_Item7E.Visible = True

        txb_Item7E.Text = dtp_KeyItem7E.Value.Date
    End Sub

    Private Sub dtp_KeyItem8S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8S.CloseUp
        txb_Item8S.Visible = True

        txb_Item8S.Text = dtp_KeyItem8S.Value.Date
    End Sub


    Private Sub dtp_KeyItem8E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8E.CloseUp
        txb_Item8E.Visible = True

        txb_Item8E.Text = dtp_KeyItem8E.Value.Date
    End Sub

    ''' <summary>
    ''' The registration date range uses the same hide-while-open, fill-on-close pattern as the key
    ''' item pickers.
    ''' </summary>
    Private Sub dtp_DocRegDateS_DropDown(sender As Object, e As EventArgs) Handles dtp_DocRegDateS.DropDown
        txb_DocRegDateS.Visible = False
    End Sub

    Private Sub dtp_DocRegDateS_CloseUp(sender As Object, e As EventArgs) Handles dtp_DocRegDateS.CloseUp
        txb_DocRegDateS.Visible = True

        txb_DocRegDateS.Text = dtp_DocRegDateS.Value.Date
    End Sub

    Private Sub dtp_DocRegDateE_DropDown(sender As Object, e As EventArgs) Handles dtp_DocRegDateE.DropDown
        txb_DocRegDateE.Visible = False
    End Sub

    Private Sub dtp_DocRegDateE_CloseUp(sender As Object, e As EventArgs) Handles dtp_DocRegDateE.CloseUp
        txb_DocRegDateE.Visible = True

        txb_DocRegDateE.Text = dtp_DocRegDateE.Value.Date
    End Sub

    Private Sub btn_delete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_delete.MouseMove
        btn_delete_m.Visible = True

        btn_delete.Visible = False
    End Sub

    Private Sub btn_delete_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_delete_m.MouseLeave
        btn_delete_m.Visible = False

        btn_delete.Visible = True
    End Sub

    ''' <summary>
    ''' Besides the hover swap, each MouseMove over the plain update button also runs
    ''' btn_AutoFname_Click. Because the plain button is hidden at once, this normally happens once
    ''' per pointer entry.
    ''' </summary>
    Private Sub btn_UPdate_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_UPdate.MouseMove

        btn_UPdate_m.Visible = True
        btn_UPdate.Visible = False
        btn_UPdate_e.Visible = False
        Call btn_AutoFname_Click()

    End Sub

    Private Sub btn_UPdate_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_UPdate_m.MouseLeave

        btn_UPdate_m.Visible = False
        btn_UPdate.Visible = True
        btn_UPdate_e.Visible = False

    End Sub

    Private Sub btn_move_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_move.MouseMove

        btn_move_m.Visible = True
        btn_move.Visible = False
        btn_move_e.Visible = False

    End Sub

    Private Sub btn_move_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_move_m.MouseLeave
        btn_move.Visible = True
        btn_move_e.Visible = False
        btn_move_m.Visible = False

    End Sub

    Private Sub btn_Savefile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Savefile.MouseMove
        btn_Savefile.Visible = False
        btn_Savefile_m.Visible = True
    End Sub

    Private Sub btn_Savefile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Savefile_m.MouseLeave
        btn_Savefile.Visible = True
        btn_Savefile_m.Visible = False
    End Sub

    ''' <summary>
    ''' First level of the location cascade. An empty selection does nothing; otherwise the lower
    ''' three levels and the non-key fields are blanked before the Syoko list is rebuilt, so no
    ''' stale deeper choice survives.
    ''' </summary>
    Private Sub cbx_Storage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        If cbx_StorageName.Text <> "" Then
            ErrMsg1.Text = ""
            Cbx_SyokoName.Text = ""
            cbx_CabinetName.Text = ""
            cbx_FolderName.Text = ""
            Call Clear_NonKeyArea()

            Call Stack_SyokoItem()

        End If
    End Sub

    ''' <summary>
    ''' Setting cbx_DocKind.Text to "" raises its TextChanged event when the text was not already
    ''' empty, which in turn runs the key field reset in cbx_DocKind_TextChanged.
    ''' </summary>
    Sub Clear_NonKeyArea()
        InfoMsg2.Text = ""
        txb_DocName.Text = ""
        txb_DocRegDateS.Text = ""
        txb_DocRegDateE.Text = ""
        cbx_DocKind.Text = ""

    End Sub

    Private Sub zzcbx_StorageName_DropDown(sender As Object, e As EventArgs)
        Call input_Field_Clear()
        Call Clear_SaveArea()
    End Sub

    ''' <summary>
    ''' Lists the immediate subdirectory names of StorageRootPath\&lt;storage&gt; as the Syoko
    ''' choices. If that folder does not exist, Directory.GetDirectories throws, and nothing here
    ''' catches it.
    ''' </summary>
    Sub Stack_SyokoItem()
        Dim StorageFolder As String = ""

        Cbx_SyokoName.Items.Clear()
        '..........書庫フォルダーが存在する場合書庫名一覧を更新する
        If cbx_StorageName.Text <> "" Then
            ' For example, root "D:\Store" and storage "S1" gives D:\Store\S1. A subfolder
            ' D:\Store\S1\Main becomes the item "Main", because GetFileName returns the last path
            ' segment.
            StorageFolder = StorageRootPath & "\" & cbx_StorageName.Text
            Dim preFiles As String() = System.IO.Directory.GetDirectories(StorageFolder)
            For Each preFile As String In preFiles
                Cbx_SyokoName.Items.Add(System.IO.Path.GetFileName(preFile))
            Next

            ' With no subfolders, it shows a message and returns without moving focus.
            If Cbx_SyokoName.Items.Count = 0 Then
                InfoMsg1.Text = "書庫フォルダは作成されていません"
                Exit Sub
            ElseIf Cbx_SyokoName.Items.Count = 1 Then
                ' With exactly one subfolder it is selected automatically. That raises
                ' SelectedIndexChanged, so the cabinet list fills without further user action.
                Cbx_SyokoName.SelectedIndex = 0
            End If
            Cbx_SyokoName.Focus()
        End If

    End Sub

    Private Sub Cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbx_SyokoName.SelectedIndexChanged

        ErrMsg1.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Call Clear_NonKeyArea()
        Call Stack_CabinetName()

    End Sub

    Private Sub zzCbx_SyokoName_DropDown(sender As Object, e As EventArgs)
        Call input_Field_Clear()
        Call Clear_SaveArea()
    End Sub

    ''' <summary>
    ''' Requires a storage; it clears both the cabinet and folder item lists before listing the
    ''' cabinets. Unlike the Syoko level, a single cabinet is not auto-selected.
    ''' </summary>
    Sub Stack_CabinetName()
        Dim Cabinetfolder As String = ""
        InfoMsg1.Text = ""
        '...........ストレージが指定されていない場合
        If cbx_StorageName.Text = "" Then
            InfoMsg1.Text = "ストレージが指定されていません"

            Exit Sub
        End If

        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()
        '...........書庫名が指定されている場合キャンネット一覧を更新する
        If Cbx_SyokoName.Text <> "" Then
            ' The path adds one level per cascade step: root\storage\Syoko. A missing folder makes
            ' GetDirectories throw to the caller.
            Cabinetfolder = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text
            Dim preFiles As String() = System.IO.Directory.GetDirectories(Cabinetfolder)
            For Each preFile As String In preFiles
                cbx_CabinetName.Items.Add(System.IO.Path.GetFileName(preFile))
            Next
            If cbx_CabinetName.Items.Count = 0 Then
                InfoMsg1.Text = "キャビネットは作成されていません"
                Exit Sub
            End If
            cbx_CabinetName.Focus()

        End If

    End Sub


    ''' <summary>
    ''' Picking a cabinet blanks the folder text and the non-key fields, then lists the folders
    ''' below the chosen cabinet.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_FolderName.Text = ""
        Call Clear_NonKeyArea()
        Call Stack_FolderName()

    End Sub

    Private Sub zzcbx_CabinetName_DropDown(sender As Object, e As EventArgs)
        Call input_Field_Clear()
        Call Clear_SaveArea()

    End Sub

    Private Sub zzcbx_FolderName_DropDown(sender As Object, e As EventArgs)
        Call input_Field_Clear()
        Call Clear_SaveArea()

    End Sub

    ''' <summary>
    ''' Only the Syoko selection is checked here; an empty storage name would still be put into the
    ''' path below.
    ''' </summary>
    Sub Stack_FolderName()
        InfoMsg1.Text = ""
        '...............書庫名が指定されていない場合
        If Cbx_SyokoName.Text = "" Then
            InfoMsg1.Text = "書庫名が指定されていません"
            Exit Sub
        End If
        Dim Cabinetfolder As String = ""

        cbx_FolderName.Items.Clear()
        '...........キャンネット名が指定されている場合キャンネット直下のフォルダー一覧を更新する
        If cbx_CabinetName.Text <> "" Then
            ' Deepest level: root\storage\Syoko\cabinet, whose immediate subfolders become the
            ' folder choices.
            Cabinetfolder = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
            Dim preFiles As String() = System.IO.Directory.GetDirectories(Cabinetfolder)
            For Each preFile As String In preFiles
                cbx_FolderName.Items.Add(System.IO.Path.GetFileName(preFile))
            Next
            If cbx_FolderName.Items.Count = 0 Then
                InfoMsg1.Text = "キャビネット直下のフォルダは作成されていません"

                Exit Sub
            End If
            cbx_FolderName.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Clears the input fields and the save area but leaves the four location combos as they are,
    ''' so a new search can start in the same folder.
    ''' </summary>
    Private Sub btn_Clear_m_Click(sender As Object, e As EventArgs) Handles btn_Clear_m.Click
        Call input_Field_Clear()
        Call Clear_SaveArea()

    End Sub

    Private Sub zzcbx_DocKind_DropDown(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Wired to both TextChanged and SelectionChangeCommitted, so a single pick from the list can
    ''' run this sequence twice. Each call hides every key item before showing the set for the
    ''' current kind, and does the same for the BlankNG markers.
    ''' </summary>
    Private Sub cbx_DocKind_TextChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.TextChanged, cbx_DocKind.SelectionChangeCommitted
        Call Clera_KeyWordField()
        Call AllKeyItem_Hide()
        Call Show_KeyEdit()
        Call BlankNG_AllHide() 'BlankNG
        Call view_BlankNG() 'BlankNG

    End Sub

    ''' <summary>
    ''' On Enter, non-empty text is parsed as a Date with the current culture and written back in
    ''' that culture's standard form. If parsing fails, CType throws InvalidCastException, which is
    ''' swallowed, so text such as "abc" stays as typed.
    ''' </summary>
    Private Sub txb_DocRegDateS_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_DocRegDateS.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_DocRegDateS.Text <> "" Then
                        Dim d As Date = CType(txb_DocRegDateS.Text, Date)
                        txb_DocRegDateS.Text = d
                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_DocRegDateE_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_DocRegDateE.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_DocRegDateE.Text <> "" Then
                        Dim d As Date = CType(txb_DocRegDateE.Text, Date)
                        txb_DocRegDateE.Text = d
                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each key item text box passes its key event and current text to Convert_Date rather than
    ''' parsing the date inline as the registration date boxes do.
    ''' </summary>
    Private Sub txb_Item1S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1S.KeyDown
        Call Convert_Date(e, txb_Item1S.Text)
    End Sub
    Private Sub txb_Item1E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1E.KeyDown
        Call Convert_Date(e, txb_Item1E.Text)
    End Sub
    Private Sub txb_Item2S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2S.KeyDown
        Call Convert_Date(e, txb_Item2S.Text)
    End Sub
    Private Sub txb_Item2E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2E.KeyDown
        Call Convert_Date(e, txb_Item2E.Text)
    End Sub
    Private Sub txb_Item3S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3S.KeyDown
        Call Convert_Date(e, txb_Item3S.Text)
    End Sub
    Private Sub txb_Item3E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3E.KeyDown
        Call Convert_Date(e, txb_Item3E.Text)
    End Sub
    Private Sub txb_Item4S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item4S.KeyDown
        Call Convert_Date(e, txb_Item4S.Text)
    End Sub

End Class
