' Rewrites the last column of a tab-separated data file. It loads every line through the
' StackMasterlist object, replaces a user-entered substring in the 14th field, and previews the
' before and after values in the grid. After confirmation it writes all lines, changed or not, to
' a second file through PutMasterlist. Get_SystemCommon runs on load and fills System_data_Folder,
' which seeds both default file paths and the open dialog's start folder. Paired normal and hover
' buttons swap visibility, so only the hover copy receives clicks.
Imports JalraLor
Imports StackMasterlist

Public Class frm_PathStrReplace
    Public syscommon As New JalraLor.getcommon
    Public Master As New StackMasterlist.StackMasterlist()
    Public PutMasterlist As New PutMasterlist.PutMasterlist()

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Passed to syscommon.Common during load; it sits under the current user's roaming application
    ''' data folder.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Stays unset until Get_SystemCommon reads syscommon.sysdata after calling Common.
    ''' </summary>
    Dim System_data_Folder As String
    Private Sub frm_PathStrReplace_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '初期化メソッド
        Clerafield()
        Get_SystemCommon()
    End Sub
    Private Sub frm_PathStrReplace_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        Dim sec_height As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim sec_width As Integer = Screen.PrimaryScreen.Bounds.Width

        Dim f_height As Integer = Me.Height
        Dim f_width As Integer = Me.Width
        ' Both return buttons share one spot 115 pixels from the right edge, so swapping their
        ' visibility looks like a single button changing appearance.
        btn_Rtn.Location = New System.Drawing.Point(f_width - 115, 12)
        btn_Rtn_m.Location = New System.Drawing.Point(f_width - 115, 12)

        Me.DataGridView1.Size = New System.Drawing.Size(f_width - 130, f_height - 290)
        ' Each path column takes the form width minus 730 but never drops below its minimum; for
        ' example, a 1200-pixel-wide form gives 470-pixel columns.
        Me.DataGridView1.Columns(0).Width = Math.Max(Me.DataGridView1.Columns(0).MinimumWidth, f_width - 730)
        Me.DataGridView1.Columns(1).Width = Math.Max(Me.DataGridView1.Columns(1).MinimumWidth, f_width - 730)
    End Sub
    Private Sub frm_R3DirRename_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clears the initial focus so no text box or button starts out selected.
        Me.ActiveControl = Nothing
    End Sub

    Public Sub Clerafield()
        Me.InfoMsg1.Text = ""
        Me.Info_TargetCount.Text = ""
        Me.ErrMsg1.Text = ""
        Me.DataGridView1.Rows.Clear()

    End Sub
    Public Sub Get_SystemCommon()
        Call syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata

        ' Both default names end in today's eight-digit year-month-day stamp; the backup name is
        ' the input and the import name is the output.
        txb_Targettsvfile.Text = System_data_Folder + "\検索用データBackup_" + Today.ToString("yyyyMMdd") + ".tsv"
        txb_changedfile.Text = System_data_Folder + "\検索用データImport_" + Today.ToString("yyyyMMdd") + ".tsv"
    End Sub
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                Me.Dispose()
            Case System.Windows.Forms.MouseButtons.Right
        End Select

    End Sub
    ''' <summary>
    ''' Hiding the plain button as soon as the pointer moves over it means clicks always land on
    ''' btn_Rtn_m, the only one with a click handler.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False

    End Sub

    Private Sub btn_Targettsvfile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Targettsvfile.MouseMove
        btn_Targettsvfile.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Targettsvfile_MouseLeave(sender As Object, e As EventArgs) Handles btn_Targettsvfile.MouseLeave
        btn_Targettsvfile.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec_m.Visible = True
        btn_exec.Visible = False
    End Sub
    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True
    End Sub

    Private Sub btn_Targettsvfile_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Targettsvfile.MouseClick
        OpenFileDialog1.InitialDirectory = System_data_Folder
        ' vbCancel has the same value as DialogResult.Cancel, so cancelling keeps the previous
        ' path.
        If vbCancel = OpenFileDialog1.ShowDialog() Then
        Else
            txb_Targettsvfile.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_changedfile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_changedfile.MouseMove
        btn_changedfile.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_changedfile_MouseLeave(sender As Object, e As EventArgs) Handles btn_changedfile.MouseLeave
        btn_changedfile.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_changedfile_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_changedfile.MouseClick
        SaveFileDialog1.ShowDialog()
        ' Only a non-empty file name replaces the output path.
        If SaveFileDialog1.FileName = "" Then
        Else
            txb_changedfile.Text = SaveFileDialog1.FileName
        End If

    End Sub

    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick

        InfoMsg1.Text = ""
        Info_TargetCount.Text = ""
        ErrMsg1.Text = ""

        If System.IO.File.Exists(txb_Targettsvfile.Text) Then
        Else
            ErrMsg1.Text = "置換対象ファイルが存在しません"
            Exit Sub
        End If
        ' String.Replace throws on an empty search string, so this check must stay ahead of the
        ' loop.
        If txb_BEFstr.Text = "" Then
            ErrMsg1.Text = "置換前の文字列が指定されていません"
            Exit Sub
        End If

        ' This local list shadows the Master field, which is why the loader is reached through
        ' Me.Master.
        Dim Master As List(Of String) = New List(Of String)

        Call Me.Master.StackDBlist(txb_Targettsvfile.Text, Master)
        InfoMsg1.Text = "置換対象ファイル件数=" + Master.Count.ToString
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ' Maximum is the line count, and Value is set to i + 1 after each line, so the bar ends
        ' full.
        ProgressBar1.Maximum = CInt(Master.Count)

        Dim mrecord() As String
        Dim ADDRecord(2) As String
        DataGridView1.Rows.Clear()
        Dim ChangeRecords As New List(Of String)

        For i As Integer = 0 To CInt(Master.Count - 1)
            mrecord = Master(i).Split(vbTab)
            ' An early exit here leaves the grid rows and progress from earlier lines in place and
            ' writes nothing.
            If mrecord.Length <> 14 Then
                ErrMsg1.Text = "置換対象ファイルの項目数が14以外　Len=" + mrecord.Length.ToString + " レコード位置s=" + (i + 1).ToString
                Exit Sub
            End If
            ' A length change after removing the search string shows that it occurs. For example,
            ' "C:\old\a.txt" (12 chars) with "old" removed becomes 9 chars, so the line is
            ' rewritten to "C:\new\a.txt" when the replacement is "new".
            If mrecord(13).Length = mrecord(13).Replace(txb_BEFstr.Text, "").Length Then
                ' Unmatched lines are kept unchanged, so the output file is a full copy of the
                ' input rather than only the changed lines.
                ChangeRecords.Add(Master(i))

            Else
                ADDRecord(0) = mrecord(13)
                ADDRecord(1) = mrecord(13).Replace(txb_BEFstr.Text, txb_AFTstr.Text)
                DataGridView1.Rows.Add(ADDRecord)

                Dim DBline As String
                ' Fields 0 to 12 are rejoined with tabs as read; only the 14th field takes the
                ' replaced text.
                DBline = mrecord(0) + vbTab +
                    mrecord(1) + vbTab +
                    mrecord(2) + vbTab +
                    mrecord(3) + vbTab +
                    mrecord(4) + vbTab +
                    mrecord(5) + vbTab +
                    mrecord(6) + vbTab +
                    mrecord(7) + vbTab +
                    mrecord(8) + vbTab +
                    mrecord(9) + vbTab +
                    mrecord(10) + vbTab +
                    mrecord(11) + vbTab +
                    mrecord(12) + vbTab +
                    ADDRecord(1)

                ChangeRecords.Add(DBline)
            End If
            ProgressBar1.Value = i + 1
            ' Lets the form repaint the progress bar and grid while the loop runs on the UI
            ' thread.
            System.Windows.Forms.Application.DoEvents()
        Next
        ' The grid row count doubles as the match count, since a row is added only for changed
        ' lines.
        If DataGridView1.Rows.Count = 0 Then
            ErrMsg1.Text = "置換対象の文字列を含むパスが存在しません"
            Exit Sub
        Else
            Info_TargetCount.Text = "置換対象件数=" + DataGridView1.Rows.Count.ToString + "件"
        End If

        Dim Result As DialogResult
        ' Button2 makes "No" the default, so pressing Enter does not write the file.
        Result = MessageBox.Show("　　=========================　　" + Chr(13) + Chr(10) +
                                  "　　/　　☆☆　登録ファイルパスの置換　☆☆　　/" + Chr(13) + Chr(10) +
                                  "　　=========================　　" + Chr(13) + Chr(10) +
                                  Chr(13) + Chr(10) +
                                  "「はい」を応答すると、置換対象を置換します" + Chr(13) + Chr(10) +
                                  "置換してもよろしいですか？",
                                  "置換の確認",
                                  MessageBoxButtons.YesNo,
                                  MessageBoxIcon.Exclamation,
                                  MessageBoxDefaultButton.Button2)

        If Result = Windows.Forms.DialogResult.Yes Then
            ' Any earlier file at the output path is removed before PutDBlist writes ChangeRecords
            ' to it.
            If System.IO.File.Exists(txb_changedfile.Text) Then
                System.IO.File.Delete(txb_changedfile.Text)
            Else
            End If
            Call Me.PutMasterlist.PutDBlist(txb_changedfile.Text, ChangeRecords)

        ElseIf Result = Windows.Forms.DialogResult.No Then
            InfoMsg1.Text = "置換処理をキャンセルしました"
            Exit Sub
        End If

        ' Reached only after a "Yes" answer, because the "No" branch exits first.
        InfoMsg1.Text = "置換処理が終了しました"
    End Sub
End Class
