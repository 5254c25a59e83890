' Builds a parameterised WHERE clause for the document register table from the search form's
' inputs, runs the query, and shows the hits in the grid. Each condition builder appends one
' condition to the caller's CrtCommand string, starting it with WHERE or joining with AND. Each
' value goes into SearchParameters under a generated @p name, so the clause text and that list
' must be used together. Exec_sql_DocSearch then runs the SELECT, filling the form-level TBL_
' arrays and FindRecCount. Show_DocSearch_DataGridview reads those arrays into DataGridView1.
Imports System.Collections.Generic
Imports System.Data.SqlClient

Partial Public Class frm_DocSearch
    Inherits Form

    Private SearchParameters As New List(Of SqlParameter)

    ''' <summary>
    ''' キー検索のSQL用コマンド作成 無条件も含む
    ''' </summary>
    ''' <param name="KeyItemName"></param>
    ''' <param name="KeyItemValue"></param>
    ''' <param name="KeyType"></param>
    ''' <param name="CrtCommand"></param>
    Sub createsqlcmdKeyword(KeyItemName, KeyItemValue, KeyType, ByRef CrtCommand)
        ' Every branch follows one pattern: an empty CrtCommand gets "WHERE ", otherwise "AND " is
        ' added, and then one condition follows. An unknown KeyType leaves CrtCommand unchanged.
        Select Case KeyType
            Case "T" '入力タイプ 
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "And "
                End If
                ' Contains match: a value abc becomes the parameter %abc%. This is the same
                ' condition that "C" produces.
                CrtCommand = CrtCommand & " " & KeyItemName & " Like " & SearchParam("%" & KeyItemValue & "%") & " "
            Case "L" '入力リストタイプ
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' Exact match. Appending "" turns a Nothing value into an empty string first.
                CrtCommand = CrtCommand & " " & KeyItemName & "=" & SearchParam(KeyItemValue & "") & " "
            Case "N", "K"    '数値、金額（金額は「,」を除いて比較）
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' For "K" every comma is removed before the equality test, so 1,200 is sent as
                ' 1200. For "N" the value is sent as typed.
                CrtCommand = CrtCommand & " " & KeyItemName & "=" & SearchParam(If(KeyType = "K", Replace(KeyItemValue, ",", ""), KeyItemValue & "")) & " "
            Case "F"    '先頭一致 Firstの頭文字
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' Prefix match: abc becomes abc%.
                CrtCommand = CrtCommand & " " & KeyItemName & " LIKE " & SearchParam(KeyItemValue & "%") & " "
            Case "R"    '後尾一致 Rearの頭文字
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' Suffix match: abc becomes %abc.
                CrtCommand = CrtCommand & " " & KeyItemName & " LIKE " & SearchParam("%" & KeyItemValue) & " "
            Case "C"    '中央一致 Centerの頭文字
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                CrtCommand = CrtCommand & " " & KeyItemName & " LIKE " & SearchParam("%" & KeyItemValue & "%") & " "
            Case "A"    '入力リストタイプ
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' Builds the same exact-match condition as "L".
                CrtCommand = CrtCommand & " " & KeyItemName & "=" & SearchParam(KeyItemValue & "") & " "
        End Select
    End Sub

    Private Function SearchParam(value As String) As String
        ' Turns Nothing into an empty string, so every parameter carries a string value.
        If value Is Nothing Then
            value = ""
        End If
        ' The returned name is spliced into the SQL text, and the value itself never enters the
        ' text.
        Dim name As String = "@p" & SearchParameters.Count.ToString()
        SearchParameters.Add(New SqlParameter(name, value))
        Return name
    End Function

    ''' <summary>
    ''' 登録日(yyyy/mm/ddで入力し yyyy-mmddに変換する)のSQL用コマンド作成
    ''' </summary>
    ''' <param name="KeyItemName"></param>
    ''' <param name="DatevalueS"></param>
    ''' <param name="DatevalueE"></param>
    ''' <param name="CrtCommand"></param>
    Sub CreateSqlCmdRegDate(KeyItemName, DatevalueS, DatevalueE, ByRef CrtCommand)
        ' With only a start date, the builder matches that whole registration day. With both dates
        ' it builds an inclusive range. With only an end date, or no dates, nothing is added.
        Dim i() As String

        '期間指定起点を指定した場合
        If DatevalueS <> "" And DatevalueE = "" Then
            targetdate = DatevalueS
            ' The conversion works through the form-level targetdate, ADdate and result members. A
            ' non-zero result is reported by ErrEdit, and CrtCommand is left unchanged.
            cvtdate.ConvertDate(targetdate,
                              ADdate,
                              result)
            If result <> 0 Then
                ErrEdit(result)
                Exit Sub
            End If
            '日付をトークン分割しADdateを生成し WHERE条件に追加
            i = Split(ADdate, "/")
            If i.Length <> 3 Then
                Exit Sub
            End If
            ' A converted yyyy/mm/dd becomes yyyy-mmdd, which is the leading part of the stored
            ' timestamp text.
            ADdate = i(0) + "-" + i(1) + i(2)
            If CrtCommand = "" Then
                CrtCommand = "WHERE "
            Else
                CrtCommand = CrtCommand & "AND "
            End If
            ' A prefix LIKE such as yyyy-mmdd% matches every timestamp of that day, whatever its
            ' time part.
            CrtCommand = CrtCommand & " " & KeyItemName & " LIKE " & SearchParam(ADdate & "%") & " "
        End If

        '期間指定が起点と終端双方を指定した場合
        If DatevalueS <> "" And DatevalueE <> "" Then
            Dim datetext As String
            Dim dateS As String
            Dim dateE As String
            Dim date1 As Date
            Dim date2 As Date
            ' The start and end are converted and reshaped one after the other. A failure on
            ' either exits before anything is appended, so a half-built range is never added.
            targetdate = DatevalueS
            datetext = ""
            cvtdate.ConvertDate(targetdate,
                             datetext,
                             result)
            If result <> 0 Then
                ErrEdit(result)
                Exit Sub
            End If
            i = Split(datetext, "/")
            '日付をトークン分割しADdateを生成し WHERE条件に追加
            If i.Length = 3 Then
                dateS = i(0) + "-" + i(1) + i(2)
            Else
                Exit Sub
            End If
            targetdate = DatevalueE
            datetext = ""
            cvtdate.ConvertDate(targetdate,
                             datetext,
                             result)
            If result <> 0 Then
                ErrEdit(result)
                Exit Sub
            End If
            i = Split(datetext, "/")
            '日付をトークン分割しADdateを生成し WHERE条件に追加
            If i.Length = 3 Then
                dateE = i(0) + "-" + i(1) + i(2)
            Else
                Exit Sub
            End If
            ' The order check parses the raw entries rather than the converted text. An entry that
            ' Date.Parse cannot read raises FormatException to the caller.
            date1 = Date.Parse(DatevalueS)
            date2 = Date.Parse(DatevalueE)
            ' DateDiff by day is end minus start. A negative value means the end is earlier, and
            ' an equal day gives 0, which is accepted here.
            Dim diff As Integer = DateDiff(DateInterval.Day, date1, date2)
            If diff < 0 Then
                ' The message goes to the form and no condition is appended.
                ErrMsg1.Text = "終了日は開始日以降を指定してください"
                Exit Sub
            Else
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' Both bounds are inclusive: stamps are "yyyy-mmdd-hhmmss", so the end day runs to
                ' its last second.
                CrtCommand = CrtCommand & " " & KeyItemName & " >=" & SearchParam(dateS) & "  AND " & KeyItemName & " <= " & SearchParam(dateE & "-235959") & " "
            End If
        End If
    End Sub

    ''' <summary>
    ''' 期間内検索のSQL用コマンド 作成
    ''' </summary>
    ''' <param name="KeyItemName"></param>
    ''' <param name="DatevalueS"></param>
    ''' <param name="DatevalueE"></param>
    ''' <param name="CrtCommand"></param>
    Sub CreateSqlCmdTypeD(KeyItemName, DatevalueS, DatevalueE, ByRef CrtCommand)
        ' Works like the registration-date builder, but it uses the converted text exactly as
        ' ConvertDate returns it, with no yyyy-mmdd reshaping.
        If DatevalueS <> "" And DatevalueE = "" Then
            targetdate = DatevalueS
            cvtdate.ConvertDate(targetdate,
                              ADdate,
                              result)
            If result <> 0 Then
                ErrEdit(result)
                Exit Sub
            End If
            If CrtCommand = "" Then
                CrtCommand = "WHERE "
            Else
                CrtCommand = CrtCommand & "AND "
            End If
            ' With only a start date, the test is an exact equality on the converted text rather
            ' than a prefix match.
            CrtCommand = CrtCommand & " " & KeyItemName & "=" & SearchParam(ADdate) & " "
        End If

        '期間指定が起点と終端双方を指定した場合
        If DatevalueS <> "" And DatevalueE <> "" Then

            Dim dateS As String
            Dim dateE As String
            ' Each bound is converted into its own local variable, and both must convert before
            ' the range is checked.
            targetdate = DatevalueS
            dateS = ""
            cvtdate.ConvertDate(targetdate,
                             dateS,
                             result)
            If result <> 0 Then
                ErrEdit(result)
                Exit Sub
            End If

            targetdate = DatevalueE
            dateE = ""
            cvtdate.ConvertDate(targetdate,
                             dateE,
                             result)
            If result <> 0 Then
                ErrEdit(result)
                Exit Sub
            End If

            Dim date1 As Date
            Dim date2 As Date
            date1 = Date.Parse(DatevalueS)
            date2 = Date.Parse(DatevalueE)

            Dim diff As Integer = DateDiff(DateInterval.Day, date1, date2)
            ' Unlike the registration-date builder, the same start and end day is rejected here.
            If diff <= 0 Then
                ErrMsg1.Text = "終了日は開始日以降を指定してください"
                Exit Sub
            Else
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand = CrtCommand & "AND "
                End If
                ' The range is inclusive on both ends and has no time suffix. The column's stored
                ' text is compared with the converted strings.
                CrtCommand = CrtCommand & " " & KeyItemName & " >=" & SearchParam(dateS) &
                                "  AND " & KeyItemName & " <= " & SearchParam(dateE) & " "
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the search with the WHERE text built by the condition builders. It resets the form's
    ''' error text, Continuflag and FindRecCount first, so the result reflects only this run.
    ''' Callers can read Continuflag = "NG" to learn that the result limit was hit.
    ''' </summary>
    Sub Exec_sql_DocSearch(ByRef CrtCommand)
        ErrMsg1.Text = ""
        Continuflag = ""      'NG時（表示件数が1000を超過場合）にNG設定
        FindRecCount = 0
        Try
            ' The Using block disposes the connection even when the method leaves early through
            ' Exit Sub or an exception.
            Using SqlClient As New SqlConnection
                SqlClient.ConnectionString = ConectionStringText
                Dim cmd As SqlCommand
                cmd = SqlClient.CreateCommand
                SqlClient.Open()
                Dim SQLCmdStr As String
                'WHERE句をCrtCommandに追加してSQLコマンド生成
                SQLCmdStr = "SELECT * FROM dbo.tbl_DocRegdb " & CrtCommand & " ORDER BY tbl_TimeStamp ASC"
                cmd.CommandText = SQLCmdStr
                ' Only the names and values are copied into fresh parameters. A SqlParameter
                ' object cannot belong to more than one command's collection, so the stored
                ' objects are not added directly.
                For Each p As SqlParameter In SearchParameters
                    cmd.Parameters.AddWithValue(p.ParameterName, p.Value)
                Next
                cmd.ExecuteNonQuery()
                cmd.CommandTimeout = 60
                Dim reader As SqlDataReader
                reader = cmd.ExecuteReader()
                Dim i As Integer
                i = 0
                While reader.Read
                    ' A NULL column gives "" from ToString, so NULL and empty values are both
                    ' stored as "" in the parallel arrays. All arrays share the row index i.
                    If reader.Item("tbl_TimeStamp").ToString() = "" Then
                        TBL_TimeStamp(i) = ""
                    Else
                        TBL_TimeStamp(i) = reader.Item("tbl_TimeStamp")
                    End If
                    If reader.Item("tbl_DocKind").ToString() = "" Then
                        TBL_DocKind(i) = ""
                    Else
                        TBL_DocKind(i) = reader.Item("tbl_DocKind")
                    End If
                    If reader.Item("tbl_登録者").ToString() = "" Then
                        TBL_登録者(i) = ""
                    Else
                        TBL_登録者(i) = reader.Item("tbl_登録者")
                    End If
                    If reader.Item("tbl_アクセス権").ToString() = "" Then
                        TBL_アクセス権(i) = ""
                    Else
                        TBL_アクセス権(i) = reader.Item("tbl_アクセス権")
                    End If
                    If reader.Item("tbl_保存期限").ToString() = "" Then
                        TBL_保存期限(i) = ""
                    Else
                        TBL_保存期限(i) = reader.Item("tbl_保存期限")
                    End If
                    If reader.Item("tbl_KeyItem1").ToString() = "" Then
                        TBL_KeyItem1(i) = ""
                    Else
                        TBL_KeyItem1(i) = reader.Item("tbl_KeyItem1")
                    End If
                    If reader.Item("tbl_KeyItem2").ToString() = "" Then
                        TBL_KeyItem2(i) = ""
                    Else
                        TBL_KeyItem2(i) = reader.Item("tbl_KeyItem2")
                    End If
                    If reader.Item("tbl_KeyItem3").ToString() = "" Then
                        TBL_KeyItem3(i) = ""
                    Else
                        TBL_KeyItem3(i) = reader.Item("tbl_KeyItem3")
                    End If
                    If reader.Item("tbl_KeyItem4").ToString() = "" Then
                        TBL_KeyItem4(i) = ""
                    Else
                        TBL_KeyItem4(i) = reader.Item("tbl_KeyItem4")
                    End If
                    If reader.Item("tbl_KeyItem5").ToString() = "" Then
                        TBL_KeyItem5(i) = ""
                    Else
                        TBL_KeyItem5(i) = reader.Item("tbl_KeyItem5")
                    End If
                    If reader.Item("tbl_KeyItem6").ToString() = "" Then
                        TBL_KeyItem6(i) = ""
                    Else
                        TBL_KeyItem6(i) = reader.Item("tbl_KeyItem6")
                    End If
                    If reader.Item("tbl_KeyItem7").ToString() = "" Then
                        TBL_KeyItem7(i) = ""
                    Else
                        TBL_KeyItem7(i) = reader.Item("tbl_KeyItem7")
                    End If
                    If reader.Item("tbl_KeyItem8").ToString() = "" Then
                        TBL_KeyItem8(i) = ""
                    Else
                        TBL_KeyItem8(i) = reader.Item("tbl_KeyItem8")
                    End If
                    If reader.Item("tbl_regfilepath").ToString() = "" Then
                        TBL_regfilepath(i) = ""
                    Else
                        TBL_regfilepath(i) = reader.Item("tbl_regfilepath")
                    End If
                    ' The check runs after the current row has been stored. After 1,000 rows i is
                    ' 1000, so the 1,001st row is written at index 1000 and then the limit fires.
                    ' FindRecCount stays at 1000.
                    If i >= 1000 Then
                        MessageBox.Show("検索結果が1,000件を超えています。" + vbCrLf + "検索結果の上限を超えているため、検索条件を追加してください", "検索時エラー",
                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Continuflag = "NG"      '（表示件数が1000を超過場合）にNG設定
                        Exit Sub
                    End If
                    i = i + 1
                    FindRecCount = FindRecCount + 1
                End While
                reader.Close()
                SqlClient.Close()
            End Using
        Catch ex As Exception
            ' An exception raised after the count has reached 1,000 gets the same limit message,
            ' and any other exception shows its own message. Neither path sets Continuflag.
            If FindRecCount >= 1000 Then
                MessageBox.Show("検索結果が1,000件を超えています。" + vbCrLf + "検索結果の上限を超えているため、検索条件を追加してください", "検索時エラー",
                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends one grid row per hit from the TBL_ arrays, then updates the status labels and shows
    ''' the open and edit buttons allowed by the user's rights.
    ''' </summary>
    Sub Show_DocSearch_DataGridview()
        ' The array has 25 slots but only indexes 0 to 14 are filled, and the rest stay Nothing
        ' when the row is added.
        Dim oneline(24) As String
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        lb_dgvcount.Text = ""
        InfoMsg2.Text = "一覧表を作成しています。暫くお待ちください。"
        ' Lets the wait message paint before the loop, which can be long.
        Application.DoEvents()
        Try
            For i As Integer = 0 To FindRecCount - 1
                ' Stops at the first row with an empty timestamp. Because NULL stamps were stored
                ' as "", a row without a stamp ends the listing early.
                If TBL_TimeStamp(i) = "" Then
                    Exit For
                End If
                oneline(0) = TBL_TimeStamp(i)
                oneline(1) = TBL_DocKind(i)
                oneline(2) = TBL_登録者(i)
                oneline(3) = TBL_アクセス権(i)
                oneline(4) = TBL_保存期限(i)
                ' Column 5 shows only the file name without its extension. Column 14 keeps the
                ' full path.
                oneline(5) = System.IO.Path.GetFileNameWithoutExtension(TBL_regfilepath(i))
                oneline(6) = TBL_KeyItem1(i)
                oneline(7) = TBL_KeyItem2(i)
                oneline(8) = TBL_KeyItem3(i)
                oneline(9) = TBL_KeyItem4(i)
                oneline(10) = TBL_KeyItem5(i)
                oneline(11) = TBL_KeyItem6(i)
                oneline(12) = TBL_KeyItem7(i)
                oneline(13) = TBL_KeyItem8(i)
                oneline(14) = TBL_regfilepath(i)

                ' Rows are appended to whatever the grid already holds, and nothing is cleared
                ' here.
                DataGridView1.Rows.Add(oneline)
            Next
900:
            InfoMsg2.Text = "一覧表を作成しました"
            If DataGridView1.Rows.Count >= 1 Then
                DataGridView1.ClearSelection()
            End If

            If DataGridView1.Rows.Count = 0 Then
                InfoMsg2.Text = "条件に合致したレコードはありません"
            Else
                ' The count comes from the grid, so it includes any rows that were already
                ' present.
                lb_dgvcount.Text = "検索結果：" & DataGridView1.RowCount.ToString & "件"
            End If

            If DataGridView1.Rows.Count >= 1 Then
                ' When 閲覧 is "1", the plain open button is shown and its _m and _e variants are
                ' hidden. 修正 does the same for the PDF edit buttons.
                If 閲覧 = "1" Then
                    btn_BindOpen.Visible = True
                    btn_BindOpen_m.Visible = False
                    btn_BindOpen_e.Visible = False
                End If
                If 修正 = "1" Then
                    btn_PdfEdit.Visible = True
                    btn_PdfEdit_m.Visible = False
                    btn_PdfEdit_e.Visible = False
                End If
            End If
        Catch ex As Exception
            ' The error is shown with its stack trace and then written to the log folder through
            ' PutErrlog, using the form-level ErrAction and ErrParam fields.
            MessageBox.Show("検索結果の一覧表示処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + vbCrLf + "行番号　：" + ex.StackTrace + vbCrLf + vbCrLf + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Show_DocSearch_DataGridview", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Show_DocSearch_DataGridview"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try
    End Sub

    Private Sub btn_BindOpen_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_BindOpen_m.MouseClick
        ' Only a left click opens the document, and other mouse buttons are ignored.
        Select Case e.Button
            Case MouseButtons.Left
                Exec_DocOpen()
        End Select
    End Sub
End Class
