' Shows the operation log in a grid and lets the user filter it. On load it reads the common
' folders and the control ini settings, builds the SQL Server connection string, and fills the
' login ID drop-down from the user account table. The execute button rereads the CSV log from the
' log folder into Opeloglist. Search_Opelog then narrows it into Selectedlist by date, operation
' kind and login ID in turn, and Show_DataGridview writes what remains into DataGridView1.
' Continuflag carries a stop signal between the load steps, and each plain button has a hover twin
' that is swapped in on mouse movement.
Option Explicit On

Imports System
Imports System.Windows.Forms

Public Class frm_Opelog
    ''' <summary>
    ''' Used only by Get_SystemCommon, which calls Common with SysComPath and then reads sysenv and
    ''' syslog from it.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon      'フォルダ取得サブルーチン呼込み

    ''' <summary>
    ''' Filled by SystemCtl(SysComPath) in Get_SystemCtl_ini, after which its properties are copied
    ''' into the fields below.
    ''' </summary>
    Public ctlini As New StfSystemctl.GetSystemCtlini      'docsearchsqlctl.ini取得

    Public Master As New StackMasterlist.StackMasterlist       'M各種マスター一覧取得

    Public EditConectionString As New stfEditConectStr.EditConectStr     '接続文字列の編集


    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' Per-user application data path, passed to both the common reader and the ctl ini reader and
    ''' kept as the ini folder.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    Dim ConectionStringText As String
    ''' <summary>
    ''' Only Get_SystemCtl_ini sets "NG", when copying its settings fails. Get_SystemCommon sets
    ''' "OK" when the ini folder is non-empty, and Load checks only for "NG".
    ''' </summary>
    Dim Continuflag As String = ""

    Dim System_Ini_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String

    Dim CtlMode As String
    Dim SQLServerHostName As String

    Dim StorageRootPath As String
    Dim ScanFolderPath As String

    Dim TargetTable As String

    Dim UserAccountCount As Integer
    ''' <summary>
    ''' Indexed by row position in the user account table; rows with an empty UserID leave a Nothing
    ''' slot.
    ''' </summary>
    Dim TBL_UserID() As String

    Dim OpelogFilePath As String

    ''' <summary>
    ''' Holds every non-empty line of the log file, replaced on each execute by StackOpeloglist.
    ''' </summary>
    Dim Opeloglist As New List(Of String)
    ''' <summary>
    ''' The filtered subset that is shown in the grid; Clear_Field resets it to a new empty list.
    ''' </summary>
    Dim Selectedlist As List(Of String)

    Private Sub frm_Opelog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        '列ヘッダーの高さを変更不可にする
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        '列ヘッダーの高さを変更する
        DataGridView1.ColumnHeadersHeight = 24

        '初期化
        Call Clear_Field()

        '共通情報の取得
        Call Get_SystemCommon()
        If Continuflag = "NG" Then Exit Sub


        'docsearchsqlctl.iniファイルからの情報の取得
        Call Get_SystemCtl_ini()
        If Continuflag = "NG" Then Exit Sub

        '接続文字列の編集
        Call EditConectionString.ContctionStrings(SQLServerHostName, ConectionStringText)

        ' Fills cbx_LoginID once per load; the list is not refreshed afterwards.
        Call Stack_LoginID()

    End Sub

    Private Sub frm_Opelog_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        Dim scrH = Screen.PrimaryScreen.Bounds.Height
        Dim scrW = Screen.PrimaryScreen.Bounds.Width
        Dim frmH = Me.Height
        Dim frmW = Me.Width

        ' Buttons are anchored by hand to the right edge: each sits a fixed distance from the
        ' current form width, and the plain and hover twins share one position.
        btn_Rtn.Location = New Point(frmW - 110, 12)
        btn_Rtn_m.Location = New Point(frmW - 110, 12)
        btn_exec.Location = New Point(frmW - 119, 57)
        btn_exec_m.Location = New Point(frmW - 119, 57)
        btn_exec_e.Location = New Point(frmW - 119, 57)
        DataGridView1.Size = New Size(frmW - 40, frmH - 187)
        ' Columns 7 and 8 grow with the form but never shrink below their minimum. For example, a
        ' width of 1280 gives each of them 300.
        DataGridView1.Columns(7).Width = Math.Max(DataGridView1.Columns(7).MinimumWidth, frmW - 980)
        DataGridView1.Columns(8).Width = Math.Max(DataGridView1.Columns(8).MinimumWidth, frmW - 980)
    End Sub

    Public Sub Clear_Field()

        ' Resets every search criterion and the results, but leaves Opeloglist, the login ID items
        ' and the loaded settings as they are.
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        DataGridView1.Rows.Clear()

        Selectedlist = New List(Of String)

        txb_DocRegDateS.Text = ""
        txb_DocRegDateE.Text = ""
        cbx_OpeKind.Text = ""
        cbx_LoginID.Text = ""

    End Sub

    Public Sub Get_SystemCommon()

        Call syscommon.Common(SysComPath)

        ' The ini folder is SysComPath itself, so it is never empty here and the flag becomes
        ' "OK".
        System_Ini_Folder = SysComPath
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog

        If System_Ini_Folder <> "" Then Continuflag = "OK"

    End Sub

    Public Sub Get_SystemCtl_ini()

        Call ctlini.SystemCtl(SysComPath)

        Try

            ' Only these property reads are inside the Try; a failure shows the error box and sets
            ' the flag that stops Load before the connection is built.
            CtlMode = ctlini.CtlMode
            SQLServerHostName = ctlini.SQLServerHostName
            StorageRootPath = ctlini.StorageRootPath
            ScanFolderPath = ctlini.ScanFolderPath


        Catch ex As Exception
            MessageBox.Show("mfpscanctl.iniの格納処理でエラーが発生しました。" & vbCrLf _
                & "エラー内容：" & ex.Message + vbCrLf _
                & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_MFPScanCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try

    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        ' The plain button hides on hover and its twin appears; the twin's MouseLeave restores
        ' them, and clicks are handled on the twin.
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    Private Sub btn_Rtn_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Rtn_m.MouseClick

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

                ' Closes the form on a left click only; other mouse buttons are ignored.
                Me.Dispose()

        End Select
    End Sub
    Private Sub btn_Clear_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Clear.MouseMove
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub

    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clear_m.MouseLeave
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub

    Private Sub btn_Clear_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Clear_m.MouseClick

        Call Clear_Field()

    End Sub

    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec_m.Visible = True
        btn_exec.Visible = False
    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True
    End Sub

    Private Sub dtp_DocRegDateS_CloseUp(sender As Object, e As EventArgs) Handles dtp_DocRegDateS.CloseUp
        Dim Sel_date As Date = dtp_DocRegDateS.Value
        ' Keeps only the date part of the picked value so the box holds a day without a time.
        txb_DocRegDateS.Text = Sel_date.Date
    End Sub

    Private Sub dtp_DocRegDateE_CloseUp(sender As Object, e As EventArgs) Handles dtp_DocRegDateE.CloseUp
        Dim Sel_date As Date = dtp_DocRegDateE.Value
        txb_DocRegDateE.Text = Sel_date.Date
    End Sub

    Private Sub txb_DocRegDateS_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_DocRegDateS.KeyDown
        Select Case e.KeyCode'エンターキーが押された時
            Case Keys.Enter

                ' Enter on an empty box does nothing, while Leave always calls the edit routine,
                ' which itself skips empty text.
                If txb_DocRegDateS.Text <> "" Then

                    Call Edit_DocRegDateS()

                End If

        End Select
    End Sub

    Private Sub txb_DocRegDateS_Leave(sender As Object, e As EventArgs) Handles txb_DocRegDateS.Leave
        Call Edit_DocRegDateS()
    End Sub

    Public Sub Edit_DocRegDateS()

        ' Cleared first so that a corrected entry removes an earlier error. Both date boxes share
        ' this one label, so either edit clears the other's message.
        ErrMsg1.Text = ""

        If txb_DocRegDateS.Text <> "" Then

            Try

                ' The implicit String-to-Date conversion throws on text it cannot read, which
                ' leads to the error message. On success the text is rewritten in standard date
                ' form, which later DateTime.Parse calls in Search_Opelog can read back.
                Dim ChkDate As Date = txb_DocRegDateS.Text

                txb_DocRegDateS.Text = ChkDate

            Catch ex As Exception
                ErrMsg1.Text = "日付の指定が正しくありません"
            End Try

        End If

    End Sub

    Private Sub txb_DocRegDateE_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_DocRegDateE.KeyDown
        Select Case e.KeyCode'エンターキーが押された時
            Case Keys.Enter

                If txb_DocRegDateE.Text <> "" Then

                    Call Edit_DocRegDateE()

                End If

        End Select
    End Sub

    Private Sub txb_DocRegDateE_Leave(sender As Object, e As EventArgs) Handles txb_DocRegDateE.Leave
        Call Edit_DocRegDateE()
    End Sub

    Public Sub Edit_DocRegDateE()

        ErrMsg1.Text = ""

        If txb_DocRegDateE.Text <> "" Then

            Try

                Dim ChkDate As Date = txb_DocRegDateE.Text

                txb_DocRegDateE.Text = ChkDate

            Catch ex As Exception
                ErrMsg1.Text = "日付の指定が正しくありません"
            End Try

        End If

    End Sub

    Public Sub Stack_LoginID()

        TargetTable = "tbl_UserAccount"

        ' The count goes through ByRef into UserAccountCount and sets both the array size and the
        ' loop bound below.
        Call Get_TableCount(TargetTable, UserAccountCount)

        Call Stack_UserAccountTable()

        Dim i As Integer
        ' Only the first UserAccountCount slots are read, and Nothing slots from blank UserIDs are
        ' skipped.
        For i = 0 To UserAccountCount - 1

            If TBL_UserID(i) IsNot Nothing Then cbx_LoginID.Items.Add(TBL_UserID(i))

        Next

    End Sub

    Public Sub Get_TableCount(targetTable, ByRef TableCount)

        Try

            Using cn As New SqlClient.SqlConnection

                cn.ConnectionString = ConectionStringText

                Dim CMD As SqlClient.SqlCommand = cn.CreateCommand

                cn.Open()
                CMD.CommandText = "SELECT COUNT(*) FROM " & targetTable

                Dim rowcount As Integer = CMD.ExecuteNonQuery


                ' ExecuteScalar returns the single COUNT value, which is assigned back to the
                ' caller's variable.
                TableCount = CMD.ExecuteScalar

            End Using


        Catch ex As Exception
            ' On error the count is left unchanged, so on a first load it stays 0 and the
            ' drop-down stays empty.
            MessageBox.Show(ex.ToString)
            Exit Sub
        End Try

    End Sub

    Public Sub Stack_UserAccountTable()
        ' ReDim takes an upper bound, so this creates UserAccountCount + 1 slots.
        ReDim TBL_UserID(UserAccountCount)
        Try

            Using cn As New SqlClient.SqlConnection

                cn.ConnectionString = ConectionStringText

                Dim CMD As SqlClient.SqlCommand = cn.CreateCommand

                Dim dr As SqlClient.SqlDataReader

                cn.Open()
                Dim strSQL As String = "SELECT * FROM dbo.tbl_UserAccount"
                CMD.CommandText = strSQL


                CMD.ExecuteNonQuery()


                dr = CMD.ExecuteReader()

                Dim i As Integer

                While dr.Read


                    If dr("UserID").ToString <> "" Then

                        TBL_UserID(i) = dr("UserID")

                    End If

                    ' Advances for every row read, blank UserID or not, so an ID's index matches
                    ' its row's position in the reader.
                    i += 1

                End While

            End Using


        Catch ex As Exception
            MessageBox.Show("利用者情報テーブルの格納処理でエラーが発生しました。" & vbCrLf _
                & "エラー内容：" & ex.Message + vbCrLf _
                & "行番号　：" & ex.StackTrace + vbCrLf + vbCrLf _
                & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", " Export_UserAccountTable", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cbx_OpeKind_DropDownClosed(sender As Object, e As EventArgs) Handles cbx_OpeKind.DropDownClosed

        ' Clearing the grid when a criterion changes keeps results from an earlier search from
        ' showing next to the new choice.
        DataGridView1.Rows.Clear()

    End Sub

    Private Sub cbx_LoginID_DropDownClosed(sender As Object, e As EventArgs) Handles cbx_LoginID.DropDownClosed

        DataGridView1.Rows.Clear()

    End Sub

    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick

        DataGridView1.Rows.Clear()

        ' The log is reread from disk on every execute, so lines written since the last search are
        ' included.
        OpelogFilePath = System_Log_Folder & "\RkOpelog.csv"

        Call StackOpeloglist(OpelogFilePath, Opeloglist)

        Call Search_Opelog()

        Call Show_DataGridview()

    End Sub

    Public Sub Search_Opelog()

        InfoMsg1.Text = "指定された条件で操作ログを検索しています。"
        Application.DoEvents()

        ' This shares the same list object. Each filter below builds a new list and reassigns
        ' Selectedlist, so Opeloglist itself is never altered and the next search starts from the
        ' full log.
        Selectedlist = Opeloglist

        '_________________________________________
        '######期間の指定がある時
        If txb_DocRegDateS.Text <> "" And txb_DocRegDateE.Text = "" Then

            '開始期間指定
            Dim SelectedOpelist As New List(Of String)
            Dim opelogyear As Date

            For i = 0 To Selectedlist.Count - 1

                Try

                    ' The date key is the first CSV field up to its first space, that is, the date
                    ' of a date-and-time stamp. Lines whose key cannot be parsed are dropped by
                    ' the empty Catch.
                    opelogyear = DateTime.Parse(Selectedlist(i).Split(",")(0).Split(" ")(0))

                    ' With only a start date, the test is equality, so only lines from that one
                    ' day are kept.
                    If DateTime.Compare(opelogyear, DateTime.Parse(txb_DocRegDateS.Text)) = 0 Then

                        SelectedOpelist.Add(Selectedlist(i))

                    End If
                Catch ex As Exception

                End Try

            Next

            '指定された文書登録日の行のみ取り込んだリスト
            Selectedlist = SelectedOpelist

        End If
        '_________________________________________
        '######期間の指定がある時
        If txb_DocRegDateS.Text <> "" And txb_DocRegDateE.Text <> "" Then

            '開始期間指定
            Dim SelectedOpelist As New List(Of String)
            Dim opelogyear As Date

            For i = 0 To Selectedlist.Count - 1

                Try

                    opelogyear = DateTime.Parse(Selectedlist(i).Split(",")(0).Split(" ")(0))

                    ' With both dates, the range is inclusive at both ends. Both sides are parsed
                    ' without a time, so lines from the end day still pass.
                    If DateTime.Compare(opelogyear, DateTime.Parse(txb_DocRegDateS.Text)) >= 0 And
                DateTime.Compare(opelogyear, DateTime.Parse(txb_DocRegDateE.Text)) <= 0 Then

                        SelectedOpelist.Add(Selectedlist(i))

                    End If
                Catch ex As Exception

                End Try

            Next

            '指定された文書登録日の行のみ取り込んだリスト
            Selectedlist = SelectedOpelist

        End If
        '_________________________________________
        '######期間の指定がある時
        If txb_DocRegDateS.Text = "" And txb_DocRegDateE.Text <> "" Then

            '終了期間のみの指定
            Dim SelectedOpelist As New List(Of String)
            Dim opelogyear As Date

            For i = 0 To Selectedlist.Count - 1

                Try

                    opelogyear = DateTime.Parse(Selectedlist(i).Split(",")(0).Split(" ")(0))

                    ' With only an end date, a fixed lower bound written in the code takes the
                    ' start's place, and the end stays inclusive.
                    If DateTime.Compare(opelogyear, DateTime.Parse("2017/03/23")) >= 0 And
                DateTime.Compare(opelogyear, DateTime.Parse(txb_DocRegDateE.Text)) <= 0 Then

                        SelectedOpelist.Add(Selectedlist(i))

                    End If
                Catch ex As Exception

                End Try

            Next

            '指定された文書登録日の行のみ取り込んだリスト
            Selectedlist = SelectedOpelist

        End If
        '_________________________________________
        '######操作種別の指定がある時
        If cbx_OpeKind.Text <> "" Then

            '操作種別での指定
            Dim SelectedOpelist As New List(Of String)
            Dim OpeKindText As String

            For i = 0 To Selectedlist.Count - 1
                OpeKindText = Selectedlist(i)
                ' The operation kind is CSV field 1 and must equal the combo text exactly.
                If OpeKindText.Split(",")(1) = cbx_OpeKind.Text Then

                    SelectedOpelist.Add(Selectedlist(i))

                End If
            Next

            Selectedlist = SelectedOpelist

        End If
        '_________________________________________
        '######ログインIDの指定がある時
        If cbx_LoginID.Text <> "" Then

            'ログインIDでの指定
            Dim SelectedOpelist As New List(Of String)
            Dim LoginIDText As String

            For i = 0 To Selectedlist.Count - 1
                LoginIDText = Selectedlist(i)
                ' The login ID is CSV field 4 and must equal the selected or typed ID exactly.
                If LoginIDText.Split(",")(4) = cbx_LoginID.Text Then

                    SelectedOpelist.Add(Selectedlist(i))

                End If
            Next

            Selectedlist = SelectedOpelist

        End If

    End Sub

    Public Sub Show_DataGridview()

        Dim row(8) As String
        Dim Fm_row() As String

        For j As Integer = 0 To Selectedlist.Count - 1

            Try

                '' ","で分割し、 配列rowに設定
                row = Selectedlist(j).Split(",")
                '' １レコード追加
                DataGridView1.Rows.Add(row)

                ' Splitting on the double quote recovers the quoted fields. For example, a,b,"x,y"
                ' gives three pieces, and the middle one, x,y, goes to column 7. Two quoted fields
                ' give five pieces, with pieces 1 and 3 going to columns 7 and 8.
                Fm_row = Selectedlist(j).Split(Chr(34))

                Select Case Fm_row.Length

                    Case 3
                        DataGridView1.Item(7, j).Value = Fm_row(1)
                        DataGridView1.Item(8, j).Value = ""

                    Case 5
                        DataGridView1.Item(7, j).Value = Fm_row(1)
                        DataGridView1.Item(8, j).Value = Fm_row(3)

                End Select

            Catch ex As Exception

            End Try

        Next

        ' The count is taken from the grid rows, so lines rejected by the empty Catch are not
        ' counted.
        InfoMsg1.Text = "条件に合致した件数は " & DataGridView1.Rows.Count.ToString() & "件です。"

    End Sub

    Public Sub StackOpeloglist(OpelogFilePath, ByRef Opeloglist)

        Dim sr As System.IO.StreamReader
        Dim fs As System.IO.FileStream
        Dim retryCount As Integer

        ' If the file does not exist, Opeloglist keeps its earlier content, which is empty before
        ' the first successful read.
        If System.IO.File.Exists(OpelogFilePath) Then

            sr = Nothing
            Dim buff As String

            Do
                Const FILE_LOCK_ERR_NO = 100
                Try
                    ' The file is opened read-only while still allowing other readers; a failure
                    ' to open is retried rather than reported at once.
                    fs = New System.IO.FileStream(
                        OpelogFilePath,
                        IO.FileMode.Open,
                        IO.FileAccess.Read,
                        IO.FileShare.Read)
                    sr = New System.IO.StreamReader(
                        fs,
                        System.Text.Encoding.GetEncoding("shift_jis")
                        )

                Catch ex As Exception
                    retryCount += 1
                    ' Up to 60 failed attempts with a 3-second pause after each, so the form waits
                    ' about three minutes before the error box appears.
                    If retryCount > 60 Then
                        MessageBox.Show(OpelogFilePath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                         & "エラー内容：" & ex.Message + vbCrLf _
                         & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "StackOpenlist", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    Threading.Thread.Sleep(3000)

                    Continue Do

                End Try

                Exit Do

            Loop

            If retryCount > 0 Then

                retryCount = 0

            End If

            ' Lines are decoded as Shift_JIS, the encoding the reader was created with.
            buff = sr.ReadLine()

            ' A new list replaces the caller's list through ByRef, so lines from earlier runs do
            ' not pile up.
            Opeloglist = New List(Of String)

            Do While Not buff Is Nothing

                ' Empty lines are skipped, so later field splits never see a blank record.
                If buff.Length > 0 Then

                    Opeloglist.Add(buff)

                End If

                buff = sr.ReadLine()

            Loop
            '-----------------------------------------------
            sr.Close()
            sr.Dispose()
            '-----------------------------------------------
        End If

    End Sub


    Private Sub Pic_Panel1Close_MouseClick(sender As Object, e As MouseEventArgs) Handles Pic_Panel1Close.MouseClick
        Pic_Panel1Close.Visible = False
        Pic_Panel1Open.Visible = True

        ' In the compact view, column 1 stays fixed while scrolling, columns 2 to 4 are hidden,
        ' and the text columns get the freed width.
        DataGridView1.Columns(1).Frozen = True '選択列の固定


        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False

        DataGridView1.Columns(5).Width = 70
        DataGridView1.Columns(6).Width = 70
        DataGridView1.Columns(7).Width = 460
        DataGridView1.Columns(8).Width = 460
    End Sub

    Private Sub Pic_Panel1Open_MouseClick(sender As Object, e As MouseEventArgs) Handles Pic_Panel1Open.MouseClick
        ' Restores the full view by showing columns 2 to 4 and resetting the widths set by the
        ' compact view.
        Pic_Panel1Close.Visible = True
        Pic_Panel1Open.Visible = False
        DataGridView1.Columns(2).Visible = True
        DataGridView1.Columns(3).Visible = True
        DataGridView1.Columns(4).Visible = True
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(6).Width = 100
        DataGridView1.Columns(7).Width = 300
        DataGridView1.Columns(8).Width = 200
    End Sub
End Class
