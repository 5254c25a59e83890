Imports System.IO
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports stfPutErrlog
Imports stfgetKeyitem
Imports cvtADdate
Partial Public Class frm_DocReg
    Inherits System.Windows.Forms.Form

    'エラーログ書込み用パラメータ

    Public Sub 必須入力チェック(ByRef ErrString)
        ' The loop below reads ItemDeflist right after this call and uses entry i-1 for slot i, so
        ' the list must hold an entry for every visible slot up to the highest one.
        DocKindlist = New List(Of String)

        stfgetKeyitem.StackKeyitem(System_Env_Folder, cbx_DocKind.Text, DocKindlist, ItemDeflist, result)

        ' Cleared first so that a value from an earlier call never survives. After this it is only
        ' ever set to "Err", and every blank required field sets it again instead of stopping at
        ' the first one.
        ErrString = ""
        '入力域の内容のチェックを行う
        Dim lb_BlankNG As String
        Dim tx4FileType As String
        '必ずアクティブのコントロールのみを操作対象とする

        For i = 1 To 8
            ' Slot i is required only when a label with this name exists somewhere on the form and
            ' is visible. The label's Visible state is what switches the check on.
            lb_BlankNG = "lb_BlankNG" & i
            ' GetAllControls walks the whole control tree, so controls nested in panels or group
            ' boxes are still found by name.
            For Each ct As Control In GetAllControls(Me)
                If ct.Name = lb_BlankNG Then
                    If ct.Visible Then
                        '17.検索キーの入力内容に不備や不足がある場合
                        If ItemDeflist.Count = 0 Then Exit Sub
                        ' The fourth comma-separated field chooses which control holds the value.
                        ' For example, a definition "a,b,c,D" for slot 1 yields "D", so txb_Item1S
                        ' is checked.
                        tx4FileType = ItemDeflist(i - 1).Split(",")(3)
                        If tx4FileType = "T" Or tx4FileType = "N" Or tx4FileType = "K" Then
                            ' The T, N and K types all use the same text box, txb_KeyItem plus the
                            ' slot number.
                            lb_BlankNG = "txb_KeyItem" & i
                            For Each ct2 As Control In GetAllControls(Me)
                                If ct2.Name = lb_BlankNG Then
                                    If ct2.Text = "" Then
                                        ErrString = "Err"
                                    End If

                                End If
                            Next ct2
                        ElseIf tx4FileType = "D" Then
                            ' The D type uses the date box txb_Item{i}S. The KeyDown and
                            ' MouseLeave handlers below reformat that box.
                            lb_BlankNG = "txb_Item" & i.ToString & "S"
                            For Each ct3 As Control In GetAllControls(Me)
                                If ct3.Name = lb_BlankNG Then
                                    If ct3.Text = "" Then
                                        ErrString = "Err"
                                    End If
                                End If
                            Next ct3
                        ElseIf tx4FileType = "L" Then
                            ' The L type uses the combo box. An empty Text means nothing was
                            ' chosen or typed.
                            lb_BlankNG = "cbx_KeyItem" & i
                            For Each ct4 As Control In GetAllControls(Me)
                                If ct4.Name = lb_BlankNG Then
                                    If ct4.Text = "" Then
                                        ErrString = "Err"
                                    End If
                                End If
                            Next ct4
                        End If

                    End If
                End If
            Next ct
        Next i
    End Sub

    ''' <summary>
    ''' Adds one registration row. On success RetCode is left untouched, so the caller's value
    ''' stands. A failure sets RetCode to 9 and Continuflag to "NG".
    ''' </summary>
    Public Sub Insert_DocRegDB(ByVal TimeStamp, ByVal regfilepath, ByRef RetCode)
        Try
            Using cn As New SqlConnection
                cn.ConnectionString = ConectionStringText
                Dim cmd As SqlCommand = cn.CreateCommand()
                cn.Open()
                Dim KeyString As String = ""
                ' Fourteen columns are filled. The access-right column gets a literal empty string
                ' in the SQL itself, and every other value is bound as a parameter, so user text
                ' never becomes part of the statement.
                Dim strSql As String = "INSERT INTO tbl_DocRegdb(tbl_TimeStamp,tbl_DocKind,tbl_登録者,tbl_アクセス権,tbl_保存期限,tbl_KeyItem1,tbl_KeyItem2,tbl_KeyItem3,tbl_KeyItem4,tbl_KeyItem5,tbl_KeyItem6,tbl_KeyItem7,tbl_KeyItem8,tbl_regfilepath) " & " VALUES(" & "@TimeStamp," & "@DocKind," & "@Registrant," & "''," & "@KeepLimit," & "@KeyItem1," & "@KeyItem2," & "@KeyItem3," & "@KeyItem4," & "@KeyItem5," & "@KeyItem6," & "@KeyItem7," & "@KeyItem8," & "@regfilepath)"
                cmd.CommandText = strSql
                ' Convert.ToString turns Nothing into an empty string, and the timestamp is stored
                ' in its string form.
                cmd.Parameters.AddWithValue("@TimeStamp", Convert.ToString(TimeStamp))
                cmd.Parameters.AddWithValue("@DocKind", cbx_DocKind.Text)
                cmd.Parameters.AddWithValue("@Registrant", lb_登録者名.Text)
                ' KeyString is not assigned after its declaration, so the keep-limit column always
                ' receives an empty string.
                cmd.Parameters.AddWithValue("@KeepLimit", KeyString)
                ' Concatenating "" turns a Nothing key value into an empty string. The form-level
                ' KeyItem fields, not the text boxes, supply the stored values.
                cmd.Parameters.AddWithValue("@KeyItem1", KeyItem1 & "")
                cmd.Parameters.AddWithValue("@KeyItem2", KeyItem2 & "")
                cmd.Parameters.AddWithValue("@KeyItem3", KeyItem3 & "")
                cmd.Parameters.AddWithValue("@KeyItem4", KeyItem4 & "")
                cmd.Parameters.AddWithValue("@KeyItem5", KeyItem5 & "")
                cmd.Parameters.AddWithValue("@KeyItem6", KeyItem6 & "")
                cmd.Parameters.AddWithValue("@KeyItem7", KeyItem7 & "")
                cmd.Parameters.AddWithValue("@KeyItem8", KeyItem8 & "")
                cmd.Parameters.AddWithValue("@regfilepath", Convert.ToString(regfilepath))
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' The connection is disposed by Using before this handler runs, so nothing is left
            ' open on failure.
            MessageBox.Show("tbl_DocRegdb への追加でエラーが発生しました。" & ControlChars.CrLf & "エラー内容：" & ex.Message & ControlChars.CrLf & "エラーの対処を行ってから再度実行してください", "AddException", MessageBoxButtons.OK, MessageBoxIcon.Error)
            RetCode = 9     '侵入テーブル登録処理失敗
            Continuflag = "NG"    'Main処理中断

            ' These shared error fields are overwritten on each failure, and PutErrlog receives
            ' the method name, the message and the stack trace.
            ErrAction = "Insert_DocRegDB"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sets RegStatus to True when at least one row has this exact regfilepath, and to False when
    ''' none has. On an exception RegStatus is not assigned, so the caller keeps whatever value it
    ''' passed in.
    ''' </summary>
    Public Sub Search_RegDB(ByVal DgvfilePath, ByRef RegStatus)
        Try
            Using cn As New SqlConnection


                cn.ConnectionString = ConectionStringText
                Dim cmd As SqlCommand = cn.CreateCommand()

                cn.Open()
                ' ORDER BY does not change the row count, which is the only thing this method
                ' derives.
                Dim strSql As String = "SELECT * FROM dbo.tbl_DocRegdb " & " WHERE tbl_regfilepath=@regfilepath " & "ORDER BY tbl_TimeStamp ASC"
                cmd.CommandText = strSql
                cmd.Parameters.AddWithValue("@regfilepath", Convert.ToString(DgvfilePath))
                ' This runs the SELECT once and throws its result away. The rows are read again
                ' through ExecuteReader below.
                cmd.ExecuteNonQuery()

                ' Set after the first execution, so the 60-second limit applies only to the
                ' ExecuteReader call.
                cmd.CommandTimeout = 60

                Dim dr As System.Data.SqlClient.SqlDataReader
                dr = cmd.ExecuteReader()
                ' genki counts the matching rows. For example, two stored registrations of the
                ' same path give 2, and RegStatus becomes True.
                Dim genki As Integer = 0
                While (dr.Read())
                    genki = genki + 1
                End While
                dr.Close()
                cn.Close()

                'レコード数をチェック
                If genki = 0 Then
                    RegStatus = False
                Else
                    RegStatus = True
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show("登録済かどうかのチェック処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Search_RegDB", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ErrAction = "Search_RegDB"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Accepts a drag only as a copy, and only when every dropped path is an existing file.
    ''' </summary>
    Private Sub frm_DocReg_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim fileNames As String() = e.Data.GetData(DataFormats.FileDrop)
            For Each fileName As String In fileNames
                ' Each name is written before its existence check. After a drop of several files
                ' the box holds the last name examined, which can be the missing one that ended
                ' the loop.
                txb_ScanFilePath.Text = fileName
                If Not File.Exists((fileName)) Then
                    Exit Sub
                End If
            Next
            ' This line is reached only when the loop finishes without exiting. Otherwise Effect
            ' is not set here.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    '2.5.3. 5検索キーの入力値は次のチェックをする。
    '5.3.1. キーの入力値をチェックして、入力されていないとき、エラーメッセージを表示する
    '＜エラーメッセージ文＞　(入力されていないとき）
    '変数;
    '検索キー項目（項目名）
    '【パラメータ】（変数）
    '検索キー項目１：
    '検索キー項目２：
    '検索キー項目３：
    '検索キー項目４：
    '検索キー項目５：
    '検索キー項目６：
    '検索キー項目７：：
    '検索キー項目８：：
    'エラーメッセージ
    Private Sub txb_Item1S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1S.KeyDown
        ' On Enter, rewrites slot 1's date box through a Date conversion. The handlers for slots 2
        ' to 8 below do the same for their own boxes.
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item1S.Text = "" Then Exit Sub
                    ' The implicit String-to-Date conversion uses the current culture. Text it
                    ' cannot parse throws, the empty Catch swallows the error, and the box keeps
                    ' the user's text.
                    dt = txb_Item1S.Text
                    ' The box receives the Date's string form, so any accepted input is shown in
                    ' one consistent layout.
                    txb_Item1S.Text = dt
            End Select

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Slot 2's copy of the Enter-key date rewrite, with the same handling of empty and unparseable
    ''' text.
    ''' </summary>
    Private Sub txb_Item2S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item2S.Text = "" Then Exit Sub
                    dt = txb_Item2S.Text
                    txb_Item2S.Text = dt
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_Item3S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item3S.Text = "" Then Exit Sub
                    dt = txb_Item3S.Text
                    txb_Item3S.Text = dt

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_Item4S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item4S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item4S.Text = "" Then Exit Sub
                    dt = txb_Item4S.Text
                    txb_Item4S.Text = dt

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_Item5S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item5S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item5S.Text = "" Then Exit Sub
                    dt = txb_Item5S.Text
                    txb_Item5S.Text = dt

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_Item6S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item6S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item6S.Text = "" Then Exit Sub
                    dt = txb_Item6S.Text
                    txb_Item6S.Text = dt

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_Item7S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item7S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item7S.Text = "" Then Exit Sub
                    dt = txb_Item7S.Text
                    txb_Item7S.Text = dt

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txb_Item8S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item8S.KeyDown
        Dim dt As Date
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item8S.Text = "" Then Exit Sub
                    dt = txb_Item8S.Text
                    txb_Item8S.Text = dt

            End Select
        Catch ex As Exception

        End Try
    End Sub
    '2.5.4　入力フォーマットをYYYYMMDD　にする
    Private Sub txb_Item1S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item1S.MouseLeave
        ' MouseLeave fires when the pointer leaves the box, not when focus moves. An empty box
        ' returns early and leaves ErrMsg1 unchanged.
        If txb_Item1S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        ' A result of 0 means ConvertDate succeeded and ADdate holds the converted text. ADdate
        ' and result are fields shared with the other handlers and with 必須入力チェック.
        cvtdate.ConvertDate(txb_Item1S.Text, ADdate, result)
        If result = 0 Then
            txb_Item1S.Text = ADdate
        Else
            ' All eight handlers share ErrMsg1, so a later successful conversion in any box clears
            ' a message raised for another box.
            ErrMsg1.Text = "検索キー項目１が日付の形式ではありません"
        End If
    End Sub
    ''' <summary>
    ''' Same conversion for slot 2. Only the box and the slot number in the message differ.
    ''' </summary>
    Private Sub txb_Item2S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item2S.MouseLeave
        If txb_Item2S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item2S.Text, ADdate, result)
        If result = 0 Then
            txb_Item2S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目２が日付の形式ではありません"

        End If
    End Sub
    Private Sub txb_Item3S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item3S.MouseLeave
        If txb_Item3S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item3S.Text, ADdate, result)
        If result = 0 Then
            txb_Item3S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目３が日付の形式ではありません"
        End If
    End Sub
    Private Sub txb_Item4S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item4S.MouseLeave
        If txb_Item4S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item4S.Text, ADdate, result)
        If result = 0 Then
            txb_Item4S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目４が日付の形式ではありません"
        End If
    End Sub
    Private Sub txb_Item5S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item5S.MouseLeave
        If txb_Item5S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item5S.Text, ADdate, result)
        If result = 0 Then
            txb_Item5S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目５が日付の形式ではありません"
        End If
    End Sub
    Private Sub txb_Item6S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item6S.MouseLeave
        If txb_Item6S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item6S.Text, ADdate, result)
        If result = 0 Then
            txb_Item6S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目６が日付の形式ではありません"
        End If
    End Sub
    Private Sub txb_Item7S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item7S.MouseLeave
        If txb_Item7S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item7S.Text, ADdate, result)
        If result = 0 Then
            txb_Item7S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目７が日付の形式ではありません"
        End If
    End Sub
    ''' <summary>
    ''' Slot 8 follows the same pattern: skip empty text, clear ErrMsg1, convert, then write the
    ''' result back or show the message.
    ''' </summary>
    Private Sub txb_Item8S_MouseLeave(sender As Object, e As EventArgs) Handles txb_Item8S.MouseLeave
        If txb_Item8S.Text = "" Then Exit Sub
        ErrMsg1.Text = ""
        cvtdate.ConvertDate(txb_Item8S.Text, ADdate, result)
        If result = 0 Then
            txb_Item8S.Text = ADdate
        Else
            ErrMsg1.Text = "検索キー項目８が日付の形式ではありません"
        End If

    End Sub

    ''' <summary>
    ''' Returns every descendant of top in depth-first pre-order, with each control followed by its
    ''' children. top itself is not included. A control with no children contributes an empty array,
    ''' which ends the recursion.
    ''' </summary>
    Public Function GetAllControls(ByVal top As Control) As Control()
        Dim cons As New ArrayList

        For Each con As Control In top.Controls
            cons.Add(con)
            cons.AddRange(GetAllControls(con))
        Next

        ' ArrayList.ToArray with a Type argument builds a typed Control array, so DirectCast only
        ' changes the static type.
        Return DirectCast(cons.ToArray(GetType(System.Windows.Forms.Control)), Control())
    End Function

    ''' <summary>
    ''' When focus leaves key box 1, the shared KeyItem field is set to this slot's name and passed
    ''' with the text to Editcomma. Boxes 2 to 8 below follow the same pattern with their own names.
    ''' </summary>
    Private Sub txb_KeyItem1_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem1.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem1"
        Editcomma(KeyItem, txb_KeyItem1.Text, ErrMsg)
        ' A non-empty message replaces the user's entry. The box is then no longer empty, so
        ' 必須入力チェック does not report it as blank.
        If ErrMsg <> "" Then txb_KeyItem1.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem2_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem2.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem2"
        Editcomma(KeyItem, txb_KeyItem2.Text, ErrMsg)
        If ErrMsg <> "" Then txb_KeyItem2.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem3_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem3.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem3"
        Editcomma(KeyItem, txb_KeyItem3.Text, ErrMsg)
        If ErrMsg <> "" Then txb_KeyItem3.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem4_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem4.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem4"
        Editcomma(KeyItem, txb_KeyItem4.Text, ErrMsg)
        If ErrMsg <> "" Then txb_KeyItem4.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem5_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem5.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem5"
        Editcomma(KeyItem, txb_KeyItem5.Text, ErrMsg)
        If ErrMsg <> "" Then txb_KeyItem5.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem6_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem6.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem6"
        Editcomma(KeyItem, txb_KeyItem6.Text, ErrMsg)
        If ErrMsg <> "" Then txb_KeyItem6.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem7_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem7.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem7"
        Editcomma(KeyItem, txb_KeyItem7.Text, ErrMsg)
        If ErrMsg <> "" Then txb_KeyItem7.Text = ErrMsg
    End Sub
    Private Sub txb_KeyItem8_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem8.Leave
        Dim ErrMsg As String = ""
        KeyItem = "KeyItem8"
        Editcomma(KeyItem, txb_KeyItem8.Text, ErrMsg)
        ' This is the last slot. Each of the eight boxes has its own handler that sets KeyItem
        ' just before its call.
        If ErrMsg <> "" Then txb_KeyItem8.Text = ErrMsg
    End Sub
End Class
