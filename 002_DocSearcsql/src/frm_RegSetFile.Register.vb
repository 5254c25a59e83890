' Registers the documents listed in DataGridView1 into the SQL Server table tbl_DocRegdb, checks
' whether a file path is already registered, and switches the form's buttons between active and
' grayed-out looks. A left click on the register button runs DocReg_fileReg, which walks every
' grid row, copies that row's cells into the class-level KeyItem1 to KeyItem8 fields and calls
' Insert_DocRegDB, which reads those fields to build its parameters. Insert_DocRegDB reports
' failure through its ByRef flag, and the loop stops at the first failed row. Search_RegDB and the
' comma checks report their results only through ByRef arguments.
Imports System.Data.SqlClient

Partial Public Class frm_RegSetFile
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------
    '検索クエリ

    Sub Search_RegDB(ByVal DgvfilePath, ByRef RegStatus)

        ' RegStatus becomes True when at least one row has this path and False when none does; if
        ' an exception is caught, RegStatus is left exactly as the caller passed it.
        Try
            Using SurchSqlconnection As New SqlConnection
                SurchSqlconnection.ConnectionString = ConectionStringText
                Dim Surchcommand As SqlCommand = SurchSqlconnection.CreateCommand()
                SurchSqlconnection.Open()
                Dim strsql As String = "SELECT * FROM dbo.tbl_DocRegdb " _
            & " WHERE tbl_regfilepath=@regfilepath" _
                & " ORDER BY tbl_TimeStamp ASC"

                Surchcommand.CommandText = strsql
                ' Prefixing with an empty string makes the parameter a String even when the cell
                ' value is Nothing or a non-string object, since "" & Nothing gives "".
                Surchcommand.Parameters.AddWithValue("@regfilepath", "" & DgvfilePath)
                Surchcommand.ExecuteNonQuery()
                ' The timeout is assigned after the first execution, so it governs only the
                ' ExecuteReader call below.
                Surchcommand.CommandTimeout = 60           'タイムアウト秒数指定
                Dim datareader_factory_r As SqlDataReader = Surchcommand.ExecuteReader()
                Dim Count As Integer = 0
                ' Rows are read only to be counted; for example, a path registered twice gives
                ' Count 2 and so RegStatus True.
                Do While datareader_factory_r.Read

                    Count = Count + 1
                Loop

                datareader_factory_r.Close()

                SurchSqlconnection.Close()

                If Count = 0 Then
                    RegStatus = False
                Else
                    RegStatus = True
                End If

            End Using
        Catch ex As Exception
            MessageBox.Show("登録済かどうかのチェック処理でエラーが発生しました。" & vbCrLf _
                    & "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf _
                    & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Search_RegDB", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    '------------------------------------------------------------------
    '登録ボタンクリック
    Private Sub btn_DocReg_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_DocReg_m.MouseClick

        ' Only a left click registers; the right-button case is empty, so it does nothing.
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left

                Call DocReg_fileReg()

                '履歴ボタンをグレーアウト
                Call btn_DocReg_grayout()

            Case System.Windows.Forms.MouseButtons.Right

        End Select

    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    Sub DocReg_fileReg()


        InfoMsg1.Text = ""
        Errmsg1.Text = ""


        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ' Inside the loop Value is set to the row index, so with 5 rows it moves through 0 to 4
        ' and is then set to 5 once the loop ends.
        ProgressBar1.Maximum = DataGridView1.RowCount

        Try

            Dim TimeStamp As DateTime = Now '現在日時を取得　登録日時
            Dim TimeStampFormart As String '登録処理開始日時　登録日時　フォーマット後

            Dim regfilepath As String
            Dim DocKind As String

            Dim Isreturn As Boolean


            '件数分繰り返す

            For Rowindex = 0 To DataGridView1.Rows.Count - 1

                '注意 [Col,row]のやり方だとValueが反映されないので、DataGridView[Col,row].Value（）と実行している。

                '登録処理をするためにはタイムスタンプが一意である必要　登録処理は高速に動作するため
                'フォルダー単位で追加されると高速のためにタイムスタンプが重複する。
                '連続して登録する場合は現在日時の1秒追加を繰り返す。
                'DateTime.AddSeconds値を秒数分追加します。
                TimeStamp = TimeStamp.AddSeconds(1)

                ' Each row gets the start time plus its position in seconds; a run starting at
                ' 10:15:30 gives the first row a value ending -101531 and the second one ending
                ' -101532.
                TimeStampFormart = TimeStamp.ToString("yyyy-MMdd-HHmmss")
                DocKind = DataGridView1.Item(0, Rowindex).Value

                ' Insert_DocRegDB reads these class fields rather than taking them as arguments,
                ' so they must be set for this row before the call below. Columns 4 to 11 hold key
                ' items 1 to 8, column 0 the document kind and column 12 the path.
                KeyItem1 = DataGridView1.Item(4, Rowindex).Value
                KeyItem2 = DataGridView1.Item(5, Rowindex).Value
                KeyItem3 = DataGridView1.Item(6, Rowindex).Value
                KeyItem4 = DataGridView1.Item(7, Rowindex).Value
                KeyItem5 = DataGridView1.Item(8, Rowindex).Value
                KeyItem6 = DataGridView1.Item(9, Rowindex).Value
                KeyItem7 = DataGridView1.Item(10, Rowindex).Value
                KeyItem8 = DataGridView1.Item(11, Rowindex).Value

                regfilepath = DataGridView1.Item(12, Rowindex).Value

                'tbl_DocRegdb　フォルダー単位のファイル文書を追加
                Call Insert_DocRegDB(TimeStampFormart, DocKind, regfilepath, Isreturn)

                ' Rows inserted before the failure stay in the table, because each insert runs on
                ' its own connection with no transaction; the success message is not shown and the
                ' progress bar keeps its last value.
                If Isreturn = False Then
                    Exit Sub
                End If


                ProgressBar1.Value = Rowindex
                ProgressBar1.Refresh()
                ' Lets the form repaint the progress bar and handle waiting messages while the
                ' loop is still running.
                Application.DoEvents()
            Next

            ProgressBar1.Value = DataGridView1.RowCount


            InfoMsg1.Text = "検索用データベースに追加しました"
        Catch ex As Exception
            MessageBox.Show("データベースへの登録処理でエラーが発生しました。" & vbCrLf _
                    & "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf _
                    & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "DocReg_fileReg", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------------

    Sub Insert_DocRegDB(TimeStamp, DocKind, regfilepath, ByRef Isreturn)

        ' Starts as True; only the Catch block below sets it to False.
        Isreturn = True
        Dim strsql As String

        Try
            Using Insertsqlconnection As New SqlConnection

                Insertsqlconnection.ConnectionString = ConectionStringText
                Dim regcommand As SqlCommand = Insertsqlconnection.CreateCommand()

                Insertsqlconnection.Open()

                ' One empty value fills the three columns between tbl_DocKind and tbl_KeyItem1,
                ' because the SQL text names @Target in all three places.
                Dim Target As String = ""

                strsql = "INSERT INTO tbl_DocRegdb(tbl_TimeStamp,tbl_DocKind,tbl_登録者,tbl_アクセス権,tbl_保存期限,tbl_KeyItem1,tbl_KeyItem2,tbl_KeyItem3,tbl_KeyItem4,tbl_KeyItem5,tbl_KeyItem6,tbl_KeyItem7,tbl_KeyItem8,tbl_regfilepath) " _
      & " VALUES(@TimeStamp," _
      & "@DocKind," _
      & "@Target," _
      & "@Target," _
      & "@Target," _
      & "@KeyItem1," _
      & "@KeyItem2," _
      & "@KeyItem3," _
      & "@KeyItem4," _
      & "@KeyItem5," _
      & "@KeyItem6," _
      & "@KeyItem7," _
      & "@KeyItem8," _
      & "@regfilepath)"

                regcommand.CommandText = strsql
                ' TimeStamp is already the formatted text built by DocReg_fileReg, so this column
                ' receives a string such as the -101531 value above and not a DateTime.
                regcommand.Parameters.AddWithValue("@TimeStamp", "" & TimeStamp)
                regcommand.Parameters.AddWithValue("@DocKind", "" & DocKind)
                regcommand.Parameters.AddWithValue("@Target", Target)
                ' The KeyItem values come from class fields, not arguments, so they are whatever
                ' the caller last assigned before this call.
                regcommand.Parameters.AddWithValue("@KeyItem1", "" & KeyItem1)
                regcommand.Parameters.AddWithValue("@KeyItem2", "" & KeyItem2)
                regcommand.Parameters.AddWithValue("@KeyItem3", "" & KeyItem3)
                regcommand.Parameters.AddWithValue("@KeyItem4", "" & KeyItem4)
                regcommand.Parameters.AddWithValue("@KeyItem5", "" & KeyItem5)
                regcommand.Parameters.AddWithValue("@KeyItem6", "" & KeyItem6)
                regcommand.Parameters.AddWithValue("@KeyItem7", "" & KeyItem7)
                regcommand.Parameters.AddWithValue("@KeyItem8", "" & KeyItem8)
                regcommand.Parameters.AddWithValue("@regfilepath", "" & regfilepath)
                regcommand.ExecuteNonQuery()

            End Using
        Catch ex As Exception
            MessageBox.Show("tbl_DocRegdb への追加でエラーが発生しました。" & vbCrLf _
            & "エラー内容：" & ex.Message & vbCrLf _
            & "エラーの対処を行ってから再度実行してください", "AddException", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' The failure is reported twice: through the ByRef flag that DocReg_fileReg tests, and
            ' through the class field Continuflag set to "NG".
            Isreturn = False
            Continuflag = "NG"

        End Try

    End Sub


    '----------------------------------------------------------------------------------------------------------------------

    Sub btn_DocReg_Active()

        ' After this call only btn_DocReg is visible; btn_DocReg_grayout leaves only btn_DocReg_e
        ' visible, and btn_DocReg_m is hidden by both.
        btn_DocReg.Visible = True
        btn_DocReg_m.Visible = False
        btn_DocReg_e.Visible = False

    End Sub
    Sub btn_DocReg_grayout()

        btn_DocReg.Visible = False
        btn_DocReg_m.Visible = False
        btn_DocReg_e.Visible = True


    End Sub

    '----------------------------------------------------------------------------------------------------------------------

    Sub btn_fileAppend_active()


        ' Each _active method enables its button with the blue-grey back colour and white text,
        ' and each _grayout method disables it with grey colours; the four pairs differ only in
        ' the button they change.
        btn_fileAppend.Enabled = True
        btn_fileAppend.BackColor = Color.FromArgb(150, 172, 206)
        btn_fileAppend.ForeColor = Color.FromArgb(255, 255, 255)

    End Sub
    Sub btn_fileAppend_grayout()

        btn_fileAppend.Enabled = False
        btn_fileAppend.BackColor = Color.FromArgb(192, 192, 192)
        btn_fileAppend.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub

    '----------------------------------------------------------------------------------------------------------------------

    Sub btn_fileDelete_active()


        btn_fileDelete.Enabled = True
        btn_fileDelete.BackColor = Color.FromArgb(150, 172, 206)
        btn_fileDelete.ForeColor = Color.FromArgb(255, 255, 255)

    End Sub
    Sub btn_fileDelete_grayout()

        btn_fileDelete.Enabled = False
        btn_fileDelete.BackColor = Color.FromArgb(192, 192, 192)
        btn_fileDelete.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub

    '----------------------------------------------------------------------------------------------------------------------

    Sub btn_allSelect_active()

        btn_allSelect.Enabled = True
        btn_allSelect.BackColor = Color.FromArgb(150, 172, 206)
        btn_allSelect.ForeColor = Color.FromArgb(255, 255, 255)

    End Sub
    Sub btn_allSelect_grayout()

        btn_allSelect.Enabled = False
        btn_allSelect.BackColor = Color.FromArgb(192, 192, 192)
        btn_allSelect.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub

    '----------------------------------------------------------------------------------------------------------------------

    Sub btn_ClearSelected_active()

        btn_ClearSelected.Enabled = True
        btn_ClearSelected.BackColor = Color.FromArgb(150, 172, 206)
        btn_ClearSelected.ForeColor = Color.FromArgb(255, 255, 255)

    End Sub
    Sub btn_ClearSelected_grayout()

        btn_ClearSelected.Enabled = False
        btn_ClearSelected.BackColor = Color.FromArgb(192, 192, 192)
        btn_ClearSelected.ForeColor = Color.FromArgb(128, 128, 128)
    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    Sub zzChek_Comma(ByRef ErrflagCom)

        ' Checks cbx_DocKind.Text and the current KeyItem fields; ErrflagCom is only ever set to
        ' "Err" and never reset, so the caller must clear it first, and a single comma in any of
        ' the nine values marks the whole set.
        Dim Chektxt As Object

        '文書種別
        Chektxt = cbx_DocKind.Text
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目1
        Chektxt = KeyItem1
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目2
        Chektxt = KeyItem2
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目3
        Chektxt = KeyItem3
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目4
        Chektxt = KeyItem4
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目5
        Chektxt = KeyItem5
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目6
        Chektxt = KeyItem6
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目7
        Chektxt = KeyItem7
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック
        'キー項目8
        Chektxt = KeyItem8
        Call Search_Comma(Chektxt, ErrflagCom) 'カンマチェック

    End Sub
    Sub Search_Comma(ByVal Chektxt, ByRef ErrflagCom) '文字列内のコンマチェック
        Dim str As String

        ' A Nothing value leaves str as Nothing, so str.Length below raises a
        ' NullReferenceException that this method does not catch.
        str = Chektxt
        'str.Lengthはカンマの置き換え前の文字列の長さ
        'str.Replace(",", "").Lengthは、カンマを削除した文字列の長さ
        If str.Length <> str.Replace(",", "").Length Then
            ErrflagCom = "Err"
        End If

    End Sub

End Class
