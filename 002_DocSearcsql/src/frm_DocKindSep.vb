' Splits a tab-separated backup of search data into one file per document kind, using a CSV list
' of at most 20 kinds read from the environment folder. On load the form reads the data and
' environment folders from the common settings and proposes today's backup file; the browse button
' can replace that path. The execute handler routes each record by its second field into a
' numbered bucket, shows the count for each kind plus unmatched records and a total in the grid,
' then writes each non-empty bucket as its own dated TSV in the data folder. The hover handlers
' swap plain and highlighted buttons, and only the highlighted ones take clicks.
Imports JalraLor
Public Class frm_DocKindSep

    '2020.089.10 検索データのデータGrid表示追加

    Public syscommon As New getcommon
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Settings folder under the user's roaming application data; Get_SystemCommon passes it to the
    ''' common loader, which supplies the two folders below.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Both are empty until Get_SystemCommon runs at load, and the browse and execute handlers
    ''' depend on them.
    ''' </summary>
    Dim System_data_Folder, System_Env_Folder As String

    ''' <summary>
    ''' DocKindSoucelist holds the raw CSV lines, and DocKindlist holds their first columns in the
    ''' same order, so kind index j feeds bucket j+1 and output name j.
    ''' </summary>
    Private DocKindSoucelist, DocKindlist As List(Of String)
    Private DocRegBackuplist As List(Of String)

    Private Sub frm_DocKindSep_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Clerafield()
        Call Get_SystemCommon()
    End Sub

    Private Sub frm_DocKindSep_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.ActiveControl = Nothing
    End Sub

    ''' <summary>
    ''' Blanks the message labels so the form opens with no leftover text.
    ''' </summary>
    Sub Clerafield()

        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        Info_DocRegCount.Text = ""

    End Sub

    ''' <summary>
    ''' The common loader must run before sysdata and sysenv are read.
    ''' </summary>
    Sub Get_SystemCommon()

        syscommon.Common(SysComPath)
        System_data_Folder = syscommon.sysdata
        System_Env_Folder = syscommon.sysenv

        ' Default input is the backup file named with today's date as eight digits (year, month,
        ' day) in the data folder, so a backup made on another day has to be picked through the
        ' browse button.
        txb_DocKindSep.Text = System_data_Folder & "\検索用データBackup_" & Today.ToString("yyyyMMdd") & ".tsv"
    End Sub

    ''' <summary>
    ''' Only the highlighted return button handles clicks, so it fires only after the mouse has
    ''' passed over the plain one, which swaps it in. A left click disposes the form.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Me.Dispose()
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

    Private Sub btn_DocKindSep_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DocKindSep.MouseMove
        btn_DocKindSep.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_DocKindSep_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocKindSep.MouseLeave
        btn_DocKindSep.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' Any dialog result except Cancel takes the chosen file name as the input path.
    ''' </summary>
    Private Sub btn_DocKindSep_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_DocKindSep.MouseClick

        OpenFileDialog1.InitialDirectory = System_data_Folder

        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txb_DocKindSep.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_Exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Exec.MouseMove

        btn_Exec_m.Visible = True
        btn_Exec.Visible = False
    End Sub

    Private Sub btn_Exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Exec_m.MouseLeave

        btn_Exec_m.Visible = False
        btn_Exec.Visible = True
    End Sub

    ''' <summary>
    ''' Runs the whole split: it reads the kind list, routes every backup record into a bucket,
    ''' fills the grid, and writes the files, in that order.
    ''' </summary>
    Private Sub btn_Exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Exec_m.MouseClick

        Dim datalen As Integer
        Dim datas(), FileName As String

        Dim DocKind1list, DocKind2list, DocKind3list, DocKind4list, DocKind5list As List(Of String)
        Dim DocKind6list, DocKind7list, DocKind8list, DocKind9list, DocKind10list As List(Of String)
        Dim DocKind11list, DocKind12list, DocKind13list, DocKind14list, DocKind15list As List(Of String)
        Dim DocKind16list, DocKind17list, DocKind18list, DocKind19list, DocKind20list, DocKindNAlist As List(Of String)

        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ProgressBar1.Value = 0

        DataGridView1.Rows.Clear()

        ' Stops before any list is built if the kind CSV is missing; the grid has already been
        ' cleared.
        If System.IO.File.Exists(System_Env_Folder & "\文書の種類.csv") = False Then
            ErrMsg1.Text = "Envフォルダに文書の種類.csvが存在しません"
            Exit Sub
        End If

        DocKindSoucelist = New List(Of String)
        Master.StackDBlist(System_Env_Folder & "\文書の種類.csv", DocKindSoucelist)


        '文書の種類をリスト化
        If DocKindSoucelist.Count > 20 Then
            ErrMsg1.Text = "文書の種類が" & DocKindSoucelist.Count.ToString & "件あり20件を超えるため処理できません"
            Exit Sub
        End If

        DocKindlist = New List(Of String)

        For i As Integer = 0 To DocKindSoucelist.Count - 1

            ' Only the text before the first comma counts as the kind name. A blank CSV line
            ' yields an empty name, which matches records whose kind field is empty.
            datas = DocKindSoucelist(i).Split(",")
            DocKindlist.Add(datas(0))

        Next

        DocKind1list = New List(Of String)
        DocKind2list = New List(Of String)
        DocKind3list = New List(Of String)
        DocKind4list = New List(Of String)
        DocKind5list = New List(Of String)

        DocKind6list = New List(Of String)
        DocKind7list = New List(Of String)
        DocKind8list = New List(Of String)
        DocKind9list = New List(Of String)
        DocKind10list = New List(Of String)

        DocKind11list = New List(Of String)
        DocKind12list = New List(Of String)
        DocKind13list = New List(Of String)
        DocKind14list = New List(Of String)
        DocKind15list = New List(Of String)

        DocKind16list = New List(Of String)
        DocKind17list = New List(Of String)
        DocKind18list = New List(Of String)
        DocKind19list = New List(Of String)
        DocKind20list = New List(Of String)

        DocKindNAlist = New List(Of String)


        DocRegBackuplist = New List(Of String)
        Master.StackDBlist(txb_DocKindSep.Text, DocRegBackuplist)


        Info_DocRegCount.Text = "対象データ件数は" & DocRegBackuplist.Count.ToString & "件"

        ProgressBar1.Minimum = 0
        ' The bar counts one step per record; with an empty input file the maximum is 0 and the
        ' loop is skipped, so the grid shows zeros and no files are written.
        ProgressBar1.Maximum = DocRegBackuplist.Count
        ' Disabled during the loop because DoEvents lets clicks through, and a second click would
        ' re-enter this handler.
        btn_Exec_m.Enabled = False

        For i As Integer = 0 To DocRegBackuplist.Count - 1

            datas = DocRegBackuplist(i).Split(vbTab)
            ' A malformed line aborts the run before any file is written, because writing happens
            ' only after the loop, so no partial output exists. The records routed so far are
            ' discarded.
            If datas.Length <> 14 Then
                ErrMsg1.Text = "分割対象ファイルの項目数が14以外のため処理を中断します。"
                btn_Exec_m.Enabled = True
                Exit Sub
            End If

            ' 99 marks a record whose kind is not in the list. For example, with kinds A,B,C a
            ' record whose second field is B gets 1 and goes to the second bucket, while one with
            ' Z keeps 99.
            datalen = 99
            For j As Integer = 0 To DocKindlist.Count - 1
                ' Exact, case-sensitive comparison, and the first match wins, so if a kind is
                ' listed twice the later entry always counts zero.
                If datas(1) = DocKindlist(j) Then

                    datalen = j
                    Exit For

                End If
            Next

            Select Case datalen
                Case 0
                    DocKind1list.Add(DocRegBackuplist(i))
                Case 1
                    DocKind2list.Add(DocRegBackuplist(i))
                Case 2
                    DocKind3list.Add(DocRegBackuplist(i))
                Case 3
                    DocKind4list.Add(DocRegBackuplist(i))
                Case 4
                    DocKind5list.Add(DocRegBackuplist(i))
                Case 5
                    DocKind6list.Add(DocRegBackuplist(i))
                Case 6
                    DocKind7list.Add(DocRegBackuplist(i))
                Case 7
                    DocKind8list.Add(DocRegBackuplist(i))
                Case 8
                    DocKind9list.Add(DocRegBackuplist(i))
                Case 9
                    DocKind10list.Add(DocRegBackuplist(i))
                Case 10
                    DocKind11list.Add(DocRegBackuplist(i))
                Case 11
                    DocKind12list.Add(DocRegBackuplist(i))
                Case 12
                    DocKind13list.Add(DocRegBackuplist(i))
                Case 13
                    DocKind14list.Add(DocRegBackuplist(i))
                Case 14
                    DocKind15list.Add(DocRegBackuplist(i))
                Case 15
                    DocKind16list.Add(DocRegBackuplist(i))
                Case 16
                    DocKind17list.Add(DocRegBackuplist(i))
                Case 17
                    DocKind18list.Add(DocRegBackuplist(i))
                Case 18
                    DocKind19list.Add(DocRegBackuplist(i))
                Case 19
                    DocKind20list.Add(DocRegBackuplist(i))
                Case 99
                    DocKindNAlist.Add(DocRegBackuplist(i))

            End Select

            ProgressBar1.Value = i + 1
            ' Lets the form repaint the progress bar and messages during a long loop.
            Application.DoEvents()

        Next
        btn_Exec_m.Enabled = True

        'DataGridView設定
        Dim DocCountlist As List(Of String)
        DocCountlist = New List(Of String)
        ' Each count is an Integer stored as a string; entries 0 to 19 line up with the kind
        ' indexes and entry 20 is the unmatched bucket.
        DocCountlist.Add(DocKind1list.Count)
        DocCountlist.Add(DocKind2list.Count)
        DocCountlist.Add(DocKind3list.Count)
        DocCountlist.Add(DocKind4list.Count)
        DocCountlist.Add(DocKind5list.Count)
        DocCountlist.Add(DocKind6list.Count)
        DocCountlist.Add(DocKind7list.Count)
        DocCountlist.Add(DocKind8list.Count)
        DocCountlist.Add(DocKind9list.Count)
        DocCountlist.Add(DocKind10list.Count)
        DocCountlist.Add(DocKind11list.Count)
        DocCountlist.Add(DocKind12list.Count)
        DocCountlist.Add(DocKind13list.Count)
        DocCountlist.Add(DocKind14list.Count)
        DocCountlist.Add(DocKind15list.Count)
        DocCountlist.Add(DocKind16list.Count)
        DocCountlist.Add(DocKind17list.Count)
        DocCountlist.Add(DocKind18list.Count)
        DocCountlist.Add(DocKind19list.Count)
        DocCountlist.Add(DocKind20list.Count)
        DocCountlist.Add(DocKindNAlist.Count)

        Dim SepRowdatas(2) As String

        ' One grid row per listed kind, including kinds with zero records. Because DocKindlist has
        ' at most 20 entries, the unmatched count at index 20 is never reached here.
        For i As Integer = 0 To DocKindlist.Count - 1

            SepRowdatas(0) = DocKindlist(i)
            SepRowdatas(1) = DocCountlist(i).ToString
            DataGridView1.Rows.Add(SepRowdatas)

        Next

        ' The unset row appears only when some record matched no kind.
        If DocKindNAlist.Count > 0 Then

            SepRowdatas(0) = "＊　未設定　＊"
            SepRowdatas(1) = DocKindNAlist.Count.ToString
            DataGridView1.Rows.Add(SepRowdatas)

        End If

        Dim Totalcnt As Integer
        ' The total is summed from the grid's count column before the total row is added, so it
        ' includes the unset row and equals the number of routed records. For example, rows of 3,
        ' 0 and 2 give 5.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            Totalcnt = Totalcnt + Integer.Parse(DataGridView1.Item(1, i).Value)

        Next

        SepRowdatas(0) = "＃＃　合計　＃＃"
        SepRowdatas(1) = Totalcnt.ToString
        DataGridView1.Rows.Add(SepRowdatas)

        ' A file is written only for a non-empty bucket, named with the data folder, the kind name
        ' and today's date. Running again on the same day reuses the same names.
        If DocKind1list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(0) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind1list)

        End If

        If DocKind2list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(1) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind2list)

        End If

        If DocKind3list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(2) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind3list)

        End If

        If DocKind4list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(3) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind4list)

        End If

        If DocKind5list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(4) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind5list)

        End If

        If DocKind6list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(5) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind6list)

        End If

        If DocKind7list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(6) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind7list)

        End If

        If DocKind8list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(7) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind8list)

        End If

        If DocKind9list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(8) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind9list)

        End If

        If DocKind10list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(9) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind10list)

        End If

        If DocKind11list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(10) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind11list)

        End If

        If DocKind12list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(11) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind12list)

        End If

        If DocKind13list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(12) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind13list)

        End If

        If DocKind14list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(13) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind14list)

        End If

        If DocKind15list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(14) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind15list)

        End If

        If DocKind16list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(15) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind16list)

        End If

        If DocKind17list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(16) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind17list)

        End If

        If DocKind18list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(17) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind18list)

        End If

        If DocKind19list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(18) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind19list)

        End If

        If DocKind20list.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_" & DocKindlist(19) & "_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKind20list)

        End If

        ' Unmatched records go to a fixed-name file rather than one named after a kind.
        If DocKindNAlist.Count > 0 Then

            FileName = System_data_Folder & "\検索データ_未設定_" & Today.ToString("yyyyMMdd") & ".tsv"
            Call PutMasterlist.PutDBlist(FileName, DocKindNAlist)

        End If

        ' Shown even when no file was written, for example when the input had no records.
        InfoMsg1.Text = "文書の種類ごとに検索データを" & System_data_Folder & "に出力が終了しました"

    End Sub

End Class
