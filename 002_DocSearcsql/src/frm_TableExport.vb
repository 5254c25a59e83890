' Exports two SQL Server tables, the document search table tbl_DocRegdb and the account table
' tbl_UserAccount, to tab-separated Shift_JIS files. On load the form reads the SQL Server host
' name from SystemCtl.ini and, when the file exists, shared folder paths from SystemCommon.ini,
' both under SysComPath. It then hands the host name and ConectionStringText to
' EditConectionString, and every query in the class uses ConectionStringText. Ticking a table's
' checkbox counts that table's rows and enables its path box and browse button, and the browse
' button stores the chosen save path and shows the run button. Running exports each ticked table
' in turn: its rows go into parallel string arrays sized from the earlier count, then one line per
' row is written while a progress bar advances.
Imports System.Data.SqlClient
Imports StfSystemctl
Imports stfEditConectStr
Imports System.IO
Imports System.Runtime.InteropServices
Public Class frm_TableExport
    ''' <summary>
    ''' Filled by Common(SysComPath) in Get_SystemCommon, then only read for its sysdata, sysenv and
    ''' syslog folder values.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon
    ''' <summary>
    ''' Loaded by SystemCtl(SysComPath) in Get_SystemCtl_ini; this class reads only its
    ''' SQLServerHostName.
    ''' </summary>
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public EditConectionString As New EditConectStr
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Both SystemCtl.ini and SystemCommon.ini are looked up in this folder, which sits under the
    ''' current user's roaming application data folder.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Passed to ContctionStrings at load, then used as the connection string by Get_TableCount and
    ''' both export methods; no other line of this class assigns it.
    ''' </summary>
    Dim ConectionStringText As String
    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    ''' <summary>
    ''' Set to "NG" only when reading SQLServerHostName throws; the load handler tests it right
    ''' after Get_SystemCtl_ini returns.
    ''' </summary>
    Dim ContinueFlg As String = ""
    Dim SQLServerHostName As String
    Dim TargetTable As String
    ''' <summary>
    ''' Set by Get_TableCount when chk_DocRegDB changes and used to size the export arrays and
    ''' progress bar; the export then replaces it with the number of rows actually read.
    ''' </summary>
    Dim DocRegDBCount As Integer
    ''' <summary>
    ''' Same life cycle as DocRegDBCount, for tbl_UserAccount and chk_UserAccount.
    ''' </summary>
    Dim UserAccountCount As Integer
    Dim CrtCommand As String = ""

    ''' <summary>
    ''' Full path chosen in SaveFileDialog1. It stays Nothing until a file is picked, and because
    ''' Nothing = "" is True in VB, Export_DocRegDBTable returns at once in that case.
    ''' </summary>
    Dim ExportDocRegDB As String
    ''' <summary>
    ''' Full path chosen in SaveFileDialog2; Export_UserAccountTable uses the same Nothing = "" test
    ''' on it.
    ''' </summary>
    Dim ExportUserAccount As String

    ''' <summary>
    ''' Order matters: the host name from SystemCtl.ini must be in place before the connection
    ''' string is built, so a failed read ends the handler before the last step.
    ''' </summary>
    Private Sub frm_TableExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clear_msgarea()
        Get_SystemCtl_ini()
        ' On "NG" the form stays open, but ConectionStringText is never handed to
        ' ContctionStrings, so later count and export queries run with it unset.
        If ContinueFlg = "NG" Then
            Exit Sub
        End If
        ' A missing SystemCommon.ini is not treated as an error; the folder fields and the first
        ' save dialog's start folder keep their defaults.
        If System.IO.File.Exists(SysComPath & "\SystemCommon.ini") Then
            Get_SystemCommon()
        End If
        ' Runs whether or not SystemCommon.ini exists; only the SystemCtl.ini check above stops
        ' the load.
        EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)
    End Sub
    ''' <summary>
    ''' Blanks the four status labels and both message labels; the load handler is its only caller.
    ''' </summary>
    Public Sub clear_msgarea()
        lb_DocRegDBCount.Text = ""
        lb_DocRegDB.Text = ""
        lb_UserAccount.Text = ""
        lb_UserAccountCount.Text = ""
        ErrMsg1.Text = ""
        InfoMsg1.Text = ""
    End Sub
    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        ' 主にシステムのshare配下のパスの取得
        System_data_Folder = syscommon.sysdata

        ' Only SaveFileDialog1, used for the document table, gets this start folder;
        ' SaveFileDialog2 is left as it is.
        SaveFileDialog1.InitialDirectory = System_data_Folder

        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
    End Sub

    Sub Get_SystemCtl_ini()
        ' The Try below covers only the read of SQLServerHostName that follows this call.
        ctlini.SystemCtl(SysComPath)
        Try
            SQLServerHostName = ctlini.SQLServerHostName
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                           "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ContinueFlg = "NG"
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Hover swap: btn_Rtn hides and btn_Rtn_m appears in its place, and leaving btn_Rtn_m swaps
    ''' them back, so the click is taken by btn_Rtn_m.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                ' Disposing the form closes it; the Select lets only a left click through.
                Me.Dispose()
        End Select
    End Sub
    ''' <summary>
    ''' Runs on both tick and untick, and the count query runs in either case before the checked
    ''' state is tested.
    ''' </summary>
    Private Sub chk_DocRegDB_CheckedChanged(sender As Object, e As EventArgs) Handles chk_DocRegDB.CheckedChanged
        Try
            lb_DocRegDBCount.Text = "現在のデータベース登録済件数を取得しています　しばらくお待ちください！"
            ' Lets the form repaint the waiting text before the count query blocks the UI thread.
            Application.DoEvents()
            TargetTable = "tbl_DocRegdb"
            ' Get_TableCount writes COUNT(*) back into DocRegDBCount; if the query fails it shows
            ' its own message and the field keeps its earlier value, 0 before any success.
            Get_TableCount(TargetTable, DocRegDBCount)
            If chk_DocRegDB.Checked = True Then
                txb_DocRegDB.Enabled = True
                btn_DocRegDB.Enabled = True
                ProgressBar1.Enabled = True
                lb_DocRegDBCount.Text = "現在のデータベース登録済件数　" & DocRegDBCount.ToString & "件"
            Else
                btn_DocRegDB.Enabled = False
                txb_DocRegDB.Enabled = False
                ProgressBar1.Enabled = False
                lb_DocRegDBCount.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as chk_DocRegDB_CheckedChanged, applied to tbl_UserAccount, UserAccountCount and
    ''' the second row of controls.
    ''' </summary>
    Private Sub chk_UserAccount_CheckedChanged(sender As Object, e As EventArgs) Handles chk_UserAccount.CheckedChanged
        Try
            lb_UserAccountCount.Text = "現在のデータベース登録済件数を取得しています　しばらくお待ちください！"
            TargetTable = "tbl_UserAccount"
            Get_TableCount(TargetTable, UserAccountCount)
            If chk_UserAccount.Checked = True Then
                txb_UserAccount.Enabled = True
                btn_UserAccount.Enabled = True
                ProgressBar2.Enabled = True
                lb_UserAccountCount.Text = "現在のデータベース登録済件数　" & UserAccountCount.ToString & "件"
            Else
                btn_UserAccount.Enabled = False
                txb_UserAccount.Enabled = False
                ProgressBar2.Enabled = False
                lb_UserAccountCount.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lighter blue while the pointer is over the button, restored on leave; btn_UserAccount uses
    ''' the same pair of colours.
    ''' </summary>
    Private Sub btn_DocRegDB_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DocRegDB.MouseMove
        btn_DocRegDB.BackColor = Color.FromArgb(0, 176, 240)
    End Sub

    Private Sub btn_DocRegDB_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocRegDB.MouseLeave
        btn_DocRegDB.BackColor = Color.FromArgb(91, 155, 213)
    End Sub
    Private Sub btn_UserAccount_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_UserAccount.MouseMove
        btn_UserAccount.BackColor = Color.FromArgb(0, 176, 240)
    End Sub

    Private Sub btn_UserAccount_MouseLeave(sender As Object, e As EventArgs) Handles btn_UserAccount.MouseLeave
        btn_UserAccount.BackColor = Color.FromArgb(91, 155, 213)
    End Sub
    Private Sub btn_DocRegDB_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_DocRegDB.MouseClick

        ' The filter pair has an empty description and the pattern *.tsv, so the dialog lists only
        ' .tsv files.
        SaveFileDialog1.Filter = "|*.tsv"
        Dim DR As Windows.Forms.DialogResult
        DR = SaveFileDialog1.ShowDialog()
        If DR = DialogResult.OK Then
            If SaveFileDialog1.FileName = "" Then
                Exit Sub
            Else
                ExportDocRegDB = SaveFileDialog1.FileName
                ' The full path is kept in ExportDocRegDB while the dialog's FileName is cut to
                ' the bare name, so reopening the dialog proposes that name again.
                SaveFileDialog1.FileName = IO.Path.GetFileName(SaveFileDialog1.FileName)
                txb_DocRegDB.Text = ExportDocRegDB
            End If
        End If
        ' Also reached after Cancel, so the run button appears even when nothing was picked; only
        ' OK with an empty name returns before this point.
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' Handles Click rather than MouseClick, so keyboard activation opens the dialog too; otherwise
    ''' it mirrors the document-table browse handler using SaveFileDialog2 and ExportUserAccount.
    ''' </summary>
    Private Sub btn_UserAccount_Click(sender As Object, e As EventArgs) Handles btn_UserAccount.Click
        SaveFileDialog2.Filter = "|*.tsv"
        Dim DR As Windows.Forms.DialogResult
        DR = SaveFileDialog2.ShowDialog()
        If DR = DialogResult.OK Then
            If SaveFileDialog2.FileName = "" Then
                Exit Sub
            Else
                ExportUserAccount = SaveFileDialog2.FileName
                SaveFileDialog2.FileName = IO.Path.GetFileName(SaveFileDialog2.FileName)
                txb_UserAccount.Text = ExportUserAccount
            End If
        End If
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub
    ''' <summary>
    ''' btn_exec is the idle face and btn_exec_m the hover face that takes the click; every one of
    ''' these handlers leaves btn_exec_e hidden.
    ''' </summary>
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
    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                ' Only a left click on the hover face starts the export.
                Exec_Click()
        End Select
    End Sub
    ''' <summary>
    ''' Exports the document table first, then the account table. A ticked table with an empty path
    ''' box shows the error and returns at once, so with both ticked and the first box empty,
    ''' neither table is exported. The box only gates the run: the file written is the path stored
    ''' from the save dialog.
    ''' </summary>
    Public Sub Exec_Click()
        If chk_DocRegDB.Checked = True Then
            If txb_DocRegDB.Text = "" Then
                ErrMsg1.Text = "保存先のファイル名が指定されていません"
                Exit Sub
            Else
                Export_DocRegDBTable()
            End If
        End If
        If chk_UserAccount.Checked = True Then
            If txb_UserAccount.Text = "" Then
                ErrMsg1.Text = "保存先のファイル名が指定されていません"
                Exit Sub
            Else
                Export_UserAccountTable()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads every row of tbl_DocRegdb into fourteen parallel arrays, one per exported column, then
    ''' writes one tab-separated line per row. tbl_ID and tbl_xxxflag are never read, so each line
    ''' holds the other fourteen columns in the listed order.
    ''' </summary>
    Public Sub Export_DocRegDBTable()
        '取得するコラム
        '       0:tbl_ID
        '       1:tbl_TimeStamp
        '       2:tbl_DocKind
        '       3:tbl_登録者
        '       4:tbl_アクセス権
        '       5:tbl_保存期限
        '       6:tbl_KeyItem1
        '       7:tbl_KeyItem2
        '       8:tbl_KeyItem3
        '       9:tbl_KeyItem4
        '      10:tbl_KeyItem5
        '      11:tbl_KeyItem6
        '      12:tbl_KeyItem7
        '      13:tbl_KeyItem8
        '      14:tbl_xxxflag　このコラムはエクスポート時は不要なコラム
        '      15:tbl_regfilepath
        Dim Backup_TimeStamp(1000) As String
        Dim Backup_DocKind(1000) As String
        Dim Backup_Regsya(1000) As String
        Dim Backup_access(1000) As String
        Dim Backup_HozonKigen(1000) As String
        Dim Backup_kwd1(1000) As String
        Dim Backup_kwd2(1000) As String
        Dim Backup_kwd3(1000) As String
        Dim Backup_kwd4(1000) As String
        Dim Backup_kwd5(1000) As String
        Dim Backup_kwd6(1000) As String
        Dim Backup_kwd7(1000) As String
        Dim Backup_kwd8(1000) As String
        Dim Backup_regfilepath(1000) As String
        Dim cnt As Integer
        ' Returns before any query when no path was chosen, because an unset field compares equal
        ' to "".
        If ExportDocRegDB = "" Then
            Exit Sub
        End If
        ' Each array gets DocRegDBCount + 1 slots (indexes 0 to N), sized from the count read when
        ' the checkbox changed. The read loop uses one slot per row and grows the arrays if the
        ' table has grown since then.
        ReDim Backup_TimeStamp(DocRegDBCount)
        ReDim Backup_DocKind(DocRegDBCount)
        ReDim Backup_Regsya(DocRegDBCount)
        ReDim Backup_access(DocRegDBCount)
        ReDim Backup_HozonKigen(DocRegDBCount)
        ReDim Backup_kwd1(DocRegDBCount)
        ReDim Backup_kwd2(DocRegDBCount)
        ReDim Backup_kwd3(DocRegDBCount)
        ReDim Backup_kwd4(DocRegDBCount)
        ReDim Backup_kwd5(DocRegDBCount)
        ReDim Backup_kwd6(DocRegDBCount)
        ReDim Backup_kwd7(DocRegDBCount)
        ReDim Backup_kwd8(DocRegDBCount)
        ReDim Backup_regfilepath(DocRegDBCount)
        lb_DocRegDB.Text = "検索用データテーブルのエクスポートの準備をしています"
        ProgressBar1.Minimum = 0
        ' Maximum matches the expected row count, so one PerformStep per written line fills the
        ' bar; for example 250 rows give Maximum 250 and 250 steps.
        ProgressBar1.Maximum = DocRegDBCount
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0
        Application.DoEvents()
        Try
            ' The reader is not closed by itself; End Using disposes the connection it was opened
            ' on.
            Using connection As New SqlConnection()
                connection.ConnectionString = ConectionStringText
                Dim command As SqlCommand = connection.CreateCommand()
                Dim sql As String
                connection.Open()
                sql = "SELECT * FROM dbo.tbl_DocRegdb"
                Dim rdr As SqlDataReader
                CrtCommand = ""
                command.CommandText = sql
                ' The SELECT runs once here and its rows are discarded; the rows that are kept
                ' come from ExecuteReader below.
                command.ExecuteNonQuery()
                ' Set after the first execution, so the 60-second timeout applies only to
                ' ExecuteReader.
                command.CommandTimeout = (60)
                Dim i As Integer
                rdr = command.ExecuteReader()
                i = 0
                While rdr.Read
                    ' Grows all fourteen arrays together so one index still means one row in each;
                    ' for example a count of 2 gives slots 0 to 2, and a fourth row (i = 3)
                    ' resizes each to 3 with Preserve.
                    If i > UBound(Backup_TimeStamp) Then
                        ReDim Preserve Backup_TimeStamp(i)
                        ReDim Preserve Backup_DocKind(i)
                        ReDim Preserve Backup_Regsya(i)
                        ReDim Preserve Backup_access(i)
                        ReDim Preserve Backup_HozonKigen(i)
                        ReDim Preserve Backup_kwd1(i)
                        ReDim Preserve Backup_kwd2(i)
                        ReDim Preserve Backup_kwd3(i)
                        ReDim Preserve Backup_kwd4(i)
                        ReDim Preserve Backup_kwd5(i)
                        ReDim Preserve Backup_kwd6(i)
                        ReDim Preserve Backup_kwd7(i)
                        ReDim Preserve Backup_kwd8(i)
                        ReDim Preserve Backup_regfilepath(i)
                    End If
                    ' Each slot is cleared to "" first. A DBNull column gives "" from ToString and
                    ' leaves that, and any other value is stored through VB's implicit conversion
                    ' to String.
                    Backup_TimeStamp(i) = ""
                    If rdr("tbl_TimeStamp").ToString = "" Then

                    Else
                        Backup_TimeStamp(i) = rdr("tbl_TimeStamp")
                    End If
                    Backup_DocKind(i) = ""
                    If rdr("tbl_DocKind").ToString = "" Then

                    Else
                        Backup_DocKind(i) = rdr("tbl_DocKind")
                    End If
                    Backup_Regsya(i) = ""
                    If rdr("tbl_登録者").ToString = "" Then

                    Else
                        Backup_Regsya(i) = rdr("tbl_登録者")
                    End If
                    Backup_access(i) = ""
                    If rdr("tbl_アクセス権").ToString = "" Then

                    Else
                        Backup_access(i) = rdr("tbl_アクセス権")
                    End If
                    Backup_HozonKigen(i) = ""
                    If rdr("tbl_保存期限").ToString = "" Then

                    Else
                        Backup_HozonKigen(i) = rdr("tbl_保存期限")
                    End If
                    Backup_kwd1(i) = ""
                    If rdr("tbl_KeyItem1").ToString = "" Then

                    Else
                        Backup_kwd1(i) = rdr("tbl_KeyItem1")
                    End If
                    Backup_kwd2(i) = ""
                    If rdr("tbl_KeyItem2").ToString = "" Then

                    Else
                        Backup_kwd2(i) = rdr("tbl_KeyItem2")
                    End If
                    Backup_kwd3(i) = ""
                    If rdr("tbl_KeyItem3").ToString = "" Then

                    Else
                        Backup_kwd3(i) = rdr("tbl_KeyItem3")
                    End If
                    Backup_kwd4(i) = ""
                    If rdr("tbl_KeyItem4").ToString = "" Then

                    Else
                        Backup_kwd4(i) = rdr("tbl_KeyItem4")
                    End If
                    Backup_kwd5(i) = ""
                    If rdr("tbl_KeyItem5").ToString = "" Then

                    Else
                        Backup_kwd5(i) = rdr("tbl_KeyItem5")
                    End If
                    Backup_kwd6(i) = ""
                    If rdr("tbl_KeyItem6").ToString = "" Then

                    Else
                        Backup_kwd6(i) = rdr("tbl_KeyItem6")
                    End If
                    Backup_kwd7(i) = ""
                    If rdr("tbl_KeyItem7").ToString = "" Then

                    Else
                        Backup_kwd7(i) = rdr("tbl_KeyItem7")
                    End If
                    Backup_kwd8(i) = ""
                    If rdr("tbl_KeyItem8").ToString = "" Then

                    Else
                        Backup_kwd8(i) = rdr("tbl_KeyItem8")
                    End If
                    Backup_regfilepath(i) = ""
                    If rdr("tbl_regfilepath").ToString = "" Then

                    Else
                        Backup_regfilepath(i) = rdr("tbl_regfilepath")
                    End If
                    i = i + 1
                End While
                ' Replaces the earlier count with the rows actually read, so the write loop covers
                ' exactly the filled slots.
                DocRegDBCount = i
                ProgressBar1.Maximum = DocRegDBCount
            End Using
        Catch ex As Exception
            ' A read failure returns before the output file is opened, so an existing file at that
            ' path is left unchanged.
            MessageBox.Show("検索用データベーステーブルの格納処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                           " Export_DocRegDBTable", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        'テーブルをtsvファイルにエクスポートする
        lb_DocRegDB.Text = "患者テーブルをtsv形式に出力しています"
        Application.DoEvents()

        Dim fs1 As FileStream = Nothing
        Dim sw1 As StreamWriter = Nothing
        Try
            ' FileMode.Create replaces an existing file of that name or makes a new one.
            fs1 = New FileStream(ExportDocRegDB, FileMode.Create)
            sw1 = New StreamWriter(fs1, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioex As Exception
            ' Only the stream can exist at this point, since the writer is created after it.
            If fs1 IsNot Nothing Then fs1.Close()
            MessageBox.Show(txb_DocRegDB.Text & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ioex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                           "IOException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim sWT1 As String
        ' Writes exactly DocRegDBCount lines, which is set to the rows actually read. For example,
        ' a count of 3 writes slots 0 to 2.
        Try
        For cnt = 0 To DocRegDBCount - 1
            ' Fields are joined in array order with 13 tabs per line and written as they are,
            ' without quoting.
            sWT1 = Backup_TimeStamp(cnt) & vbTab &
                   Backup_DocKind(cnt) & vbTab & Backup_Regsya(cnt) & vbTab &
                   Backup_access(cnt) & vbTab &
                   Backup_HozonKigen(cnt) & vbTab & Backup_kwd1(cnt) & vbTab & Backup_kwd2(cnt) & vbTab _
                    & Backup_kwd3(cnt) & vbTab & Backup_kwd4(cnt) & vbTab & Backup_kwd5(cnt) & vbTab _
                    & Backup_kwd6(cnt) & vbTab & Backup_kwd7(cnt) & vbTab & Backup_kwd8(cnt) & vbTab _
                    & Backup_regfilepath(cnt)
            sw1.WriteLine(sWT1)
            ' The bar advances one step per line; with Maximum equal to the row count it ends
            ' full.
            ProgressBar1.PerformStep()
            ProgressBar1.Update()
        Next
        sw1.Close()
        Catch ex As Exception
            Try
                ' Any error from this Close is ignored so that the message box below still
                ' appears.
                sw1.Close()
            Catch
            End Try
            MessageBox.Show(txb_DocRegDB.Text & "　の出力処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                           " Export_DocRegDBTable", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Reached only when every line was written and the writer closed without error.
        lb_DocRegDB.Text = "検索用データベースをtsv形式で出力しました"

    End Sub

    ''' <summary>
    ''' Reads every row of tbl_UserAccount into fifteen parallel arrays and writes them
    ''' tab-separated, with the same read-then-write shape as Export_DocRegDBTable. It differs there
    ''' in three ways: slots are not cleared per row, the progress range ends one lower, and writing
    ''' stops at the first row with no UserID.
    ''' </summary>
    Public Sub Export_UserAccountTable()
        '        0:tblUSERACCOUNTID()
        '        1:tblPASSWORD()
        '        2:tblUSER()
        '        3:tblUSERSIGE()
        '        4:tblTOUROKUBI()
        '        5:tblLASTTOUROKUBI()
        '        6:tblDOCREGO()
        '        7:tblSEARCHO()
        '        8:tblLOOKO()
        '        9:tblIDOO()
        '       10:tblFIXO()
        '       11:tblDELETO()
        '       12:tblTAIHIO()
        '       13:tblFUKUGENO()
        '       14:tblADMINO()
        Dim tUserID() As String
        Dim tPassword() As String
        Dim tUser() As String
        Dim tUserSige() As String
        Dim tTourokubi() As String
        Dim tLastTourokubi() As String
        Dim tDocRego() As String
        Dim tSearcho() As String
        Dim tLooko() As String
        Dim tIdoo() As String
        Dim tFixo() As String
        Dim tDeleto() As String
        Dim tTaihio() As String
        Dim tFukugeno() As String
        Dim tAdmino() As String
        Dim cnt As Integer
        ' As in the document export, an unset path compares equal to "" and ends the method before
        ' any query.
        If ExportUserAccount = "" Then
            Exit Sub
        End If
        ReDim tUserID(UserAccountCount)
        ReDim tPassword(UserAccountCount)
        ReDim tUser(UserAccountCount)
        ReDim tUserSige(UserAccountCount)
        ReDim tTourokubi(UserAccountCount)
        ReDim tLastTourokubi(UserAccountCount)
        ReDim tDocRego(UserAccountCount)
        ReDim tSearcho(UserAccountCount)
        ReDim tLooko(UserAccountCount)
        ReDim tIdoo(UserAccountCount)
        ReDim tFixo(UserAccountCount)
        ReDim tDeleto(UserAccountCount)
        ReDim tTaihio(UserAccountCount)
        ReDim tFukugeno(UserAccountCount)
        ReDim tAdmino(UserAccountCount)
        ProgressBar2.Minimum = 0
        ' Maximum is one below the count, clamped at 0; for example 3 accounts give Maximum 2, and
        ' the third PerformStep stays at 2 because a ProgressBar does not pass its Maximum.
        ProgressBar2.Maximum = Math.Max(0, UserAccountCount - 1)
        ProgressBar2.Step = 1
        ProgressBar2.Value = 0
        Try
            Using connection As New SqlConnection()
                connection.ConnectionString = ConectionStringText
                Dim command As SqlCommand = connection.CreateCommand()
                Dim sql As String
                connection.Open()
                sql = "SELECT * FROM dbo.tbl_UserAccount"
                Dim rdr As SqlDataReader
                CrtCommand = ""
                command.CommandText = sql
                ' As in the document export, the SELECT runs here once with its rows discarded; no
                ' CommandTimeout is set, so the reader uses the command's default.
                command.ExecuteNonQuery()
                rdr = command.ExecuteReader()
                Dim i As Integer
                i = 0
                While rdr.Read
                    ' Grows all fifteen arrays together by one slot when more rows arrive than
                    ' were counted.
                    If i > UBound(tUserID) Then
                        ReDim Preserve tUserID(i)
                        ReDim Preserve tPassword(i)
                        ReDim Preserve tUser(i)
                        ReDim Preserve tUserSige(i)
                        ReDim Preserve tTourokubi(i)
                        ReDim Preserve tLastTourokubi(i)
                        ReDim Preserve tDocRego(i)
                        ReDim Preserve tSearcho(i)
                        ReDim Preserve tLooko(i)
                        ReDim Preserve tIdoo(i)
                        ReDim Preserve tFixo(i)
                        ReDim Preserve tDeleto(i)
                        ReDim Preserve tTaihio(i)
                        ReDim Preserve tFukugeno(i)
                        ReDim Preserve tAdmino(i)
                    End If
                    ' Slots are not cleared first, so a DBNull or empty column leaves the slot
                    ' Nothing, which the & operator later turns into "".
                    If rdr("UserID").ToString = "" Then

                    Else
                        tUserID(i) = rdr("UserID")
                    End If
                    If rdr("Password").ToString = "" Then

                    Else
                        tPassword(i) = rdr("Password")
                    End If
                    If rdr("利用者名").ToString = "" Then

                    Else
                        tUser(i) = rdr("利用者名")
                    End If

                    If rdr("利用者資格").ToString = "" Then

                    Else
                        tUserSige(i) = rdr("利用者資格")
                    End If
                    If rdr("登録日").ToString = "" Then

                    Else
                        tTourokubi(i) = rdr("登録日")
                    End If
                    If rdr("最終更新日時").ToString = "" Then

                    Else
                        tLastTourokubi(i) = rdr("最終更新日時")
                    End If
                    If rdr("登録").ToString = "" Then

                    Else
                        tDocRego(i) = rdr("登録")
                    End If
                    If rdr("検索").ToString = "" Then

                    Else
                        tSearcho(i) = rdr("検索")
                    End If
                    If rdr("閲覧").ToString = "" Then

                    Else
                        tLooko(i) = rdr("閲覧")
                    End If
                    ' 修正 goes into tFixo and 移動 into tIdoo; the write below puts tFixo before
                    ' tIdoo, so the file order differs from the numbered list above.
                    If rdr("修正").ToString = "" Then

                    Else
                        tFixo(i) = rdr("修正")
                    End If
                    If rdr("移動").ToString = "" Then

                    Else
                        tIdoo(i) = rdr("移動")
                    End If
                    If rdr("削除").ToString = "" Then

                    Else
                        tDeleto(i) = rdr("削除")
                    End If
                    If rdr("退避").ToString = "" Then

                    Else
                        tTaihio(i) = rdr("退避")
                    End If
                    If rdr("復元").ToString = "" Then

                    Else
                        tFukugeno(i) = rdr("復元")
                    End If
                    If rdr("管理").ToString = "" Then

                    Else
                        tAdmino(i) = rdr("管理")
                    End If
                    i = i + 1
                End While
                ' Replaces the earlier count with the rows read, and the progress maximum is
                ' recomputed from it.
                UserAccountCount = i
                ProgressBar2.Maximum = Math.Max(0, UserAccountCount - 1)
            End Using
        Catch ex As Exception
            ' This message also carries the stack trace, and the method returns before the output
            ' file is opened.
            MessageBox.Show("利用者情報テーブルの格納処理でエラーが発生しました。" & vbCrLf _
                               & "エラー内容：" & ex.Message & vbCrLf _
                               & "行番号　：" & ex.StackTrace & vbCrLf _
                               & vbCrLf &
                               "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                           " Export_UserAccountTable", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim sWT1 As String
        Dim fs2 As FileStream = Nothing
        Dim sw2 As StreamWriter = Nothing
        Try
            ' FileMode.Create replaces an existing file or makes a new one.
            fs2 = New FileStream(ExportUserAccount, FileMode.Create)
            sw2 = New StreamWriter(fs2, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioex As Exception
            If fs2 IsNot Nothing Then fs2.Close()
            MessageBox.Show(txb_UserAccount.Text & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ioex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                           "IOException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Stops at the first row whose UserID is empty or DBNull, so later rows are not written;
        ' for example with UserIDs "a", "", "c" only one line is output.
        For cnt = 0 To UserAccountCount - 1
            If tUserID(cnt) = "" Then
                Exit For
            End If
            ' Fifteen fields, each followed by a tab, so every line ends with a trailing tab.
            sWT1 = tUserID(cnt) & vbTab & tPassword(cnt) & vbTab & tUser(cnt) & vbTab &
                        tUserSige(cnt) & vbTab &
                        tTourokubi(cnt) & vbTab & tLastTourokubi(cnt) & vbTab & tDocRego(cnt) & vbTab _
                        & tSearcho(cnt) & vbTab & tLooko(cnt) & vbTab & tFixo(cnt) & vbTab _
                        & tIdoo(cnt) & vbTab & tDeleto(cnt) & vbTab & tTaihio(cnt) & vbTab & tFukugeno(cnt) & vbTab _
                        & tAdmino(cnt) & vbTab
            sw2.WriteLine(sWT1)
            ProgressBar2.PerformStep()
            ProgressBar2.Update()
        Next
        sw2.Close()
        ' Sets the bar to its end even when the loop stopped early at an empty UserID.
        ProgressBar2.Value = Math.Max(0, UserAccountCount - 1)
        lb_UserAccount.Text = "利用者情報テーブルをtsv形式で出力しました"
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs SELECT COUNT(*) on the named table and hands the result back through TableCount. The
    ''' callers pass only the fixed names tbl_DocRegdb and tbl_UserAccount.
    ''' </summary>
    Public Sub Get_TableCount(ByVal targetTable As Object, ByRef TableCount As Object)
        Try
            Using connection As New SqlConnection()
                connection.ConnectionString = ConectionStringText
                Dim command As SqlCommand = connection.CreateCommand()

                connection.Open()
                command.CommandText = "SELECT COUNT(*) FROM " & targetTable
                ' The count query runs twice: here with the result discarded, then through
                ' ExecuteScalar, which returns the first column of the first row.
                command.ExecuteNonQuery()
                ' COUNT(*) comes back as an Integer boxed in Object; the caller's Integer field,
                ' passed ByRef to an Object parameter, is converted and copied back when the
                ' method returns.
                TableCount = command.ExecuteScalar()
            End Using
        Catch ex As Exception
            ' Shows the full exception text and returns normally, so the caller goes on with its
            ' count field unchanged.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
