' Builds the search query for the document search form as a single SQL WHERE string and runs it.
' save_KeyItem copies each of the eight key-item inputs into form fields, according to each slot's
' type. Check_inputEmpty and Create_KeyItem_AND_SQLCommand read those fields, so save_KeyItem has
' to run first for the current input to count. Exec_SqldbSearch passes one string ByRef through
' the path builder and then the key-item builders, each of which appends a condition. ErrMsg1.Text
' and Continuflag act as shared stop signals between these steps.
Option Explicit On

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Each of the eight slots is handled the same way: its KeyTypeN picks the source control. A
    ''' type outside T, L, N, K and D leaves that slot's fields holding whatever they had before.
    ''' </summary>
    Sub save_KeyItem()
        '入力項目の内容を変数にする

        Select Case KeyType1
            Case "T"
                KeyItem1 = txb_KeyItem1.Text
            ' Type L reads the combo box, and types T, N and K read the text box.
            Case "L"
                KeyItem1 = cbx_KeyItem1.Text
            Case "N", "K"
                KeyItem1 = txb_KeyItem1.Text
            ' Type D stores a start/end pair in KeyItemNS/KeyItemNE and leaves KeyItemN as it was;
            ' the builder turns the pair into a range condition.
            Case "D"
                KeyItem1S = txb_Item1S.Text
                KeyItem1E = txb_Item1E.Text
        End Select

        Select Case KeyType2
            Case "T"
                KeyItem2 = txb_KeyItem2.Text
            Case "L"
                KeyItem2 = cbx_KeyItem2.Text
            Case "N", "K"
                KeyItem2 = txb_KeyItem2.Text
            Case "D"
                KeyItem2S = txb_Item2S.Text
                KeyItem2E = txb_Item2E.Text
        End Select

        Select Case KeyType3
            Case "T"
                KeyItem3 = txb_KeyItem3.Text
            Case "L"
                KeyItem3 = cbx_KeyItem3.Text
            Case "N", "K"
                KeyItem3 = txb_KeyItem3.Text
            Case "D"
                KeyItem3S = txb_Item3S.Text
                KeyItem3E = txb_Item3E.Text
        End Select

        Select Case KeyType4
            Case "T"
                KeyItem4 = txb_KeyItem4.Text
            Case "L"
                KeyItem4 = cbx_KeyItem4.Text
            Case "N", "K"
                KeyItem4 = txb_KeyItem4.Text
            Case "D"
                KeyItem4S = txb_Item4S.Text
                KeyItem4E = txb_Item4E.Text
        End Select

        Select Case KeyType5
            Case "T"
                KeyItem5 = txb_KeyItem5.Text
            Case "L"
                KeyItem5 = cbx_KeyItem5.Text
            Case "N", "K"
                KeyItem5 = txb_KeyItem5.Text
            Case "D"
                KeyItem5S = txb_Item5S.Text
                KeyItem5E = txb_Item5E.Text
        End Select

        Select Case KeyType6
            Case "T"
                KeyItem6 = txb_KeyItem6.Text
            Case "L"
                KeyItem6 = cbx_KeyItem6.Text
            Case "N", "K"
                KeyItem6 = txb_KeyItem6.Text
            Case "D"
                KeyItem6S = txb_Item6S.Text
                KeyItem6E = txb_Item6E.Text
        End Select

        Select Case KeyType7
            Case "T"
                KeyItem7 = txb_KeyItem7.Text
            Case "L"
                KeyItem7 = cbx_KeyItem7.Text
            Case "N", "K"
                KeyItem7 = txb_KeyItem7.Text
            Case "D"
                KeyItem7S = txb_Item7S.Text
                KeyItem7E = txb_Item7E.Text
        End Select

        Select Case KeyType8
            Case "T"
                KeyItem8 = txb_KeyItem8.Text
            Case "L"
                KeyItem8 = cbx_KeyItem8.Text
            Case "N", "K"
                KeyItem8 = txb_KeyItem8.Text
            Case "D"
                KeyItem8S = txb_Item8S.Text
                KeyItem8E = txb_Item8E.Text
        End Select

    End Sub

    Sub check_Keyitem()

        ErrMsg1.Text = ""


    End Sub


    '全文検索と検索条件で検索を行うサブルーチン
    Sub Exec_SqldbSearch()

        Try

            ' An empty string tells each builder that no condition exists yet, so the first
            ' builder to add one writes "WHERE " and later ones write "AND ".
            Dim strCommand_All As String = ""
            ' Cleared at the start of every search so that no parameters carry over from the
            ' previous one.
            SearchParameters.Clear()


            Call Create_Treepath_SQLCommand(strCommand_All)
            ' When CHK_AND is unchecked, only the storage-path filter from the previous line is
            ' applied.
            If CHK_AND.Checked Then
                Call Create_KeyItem_AND_SQLCommand(strCommand_All)

            End If


            ' A non-empty ErrMsg1 stops the search before anything runs. Createsql町名 and
            ' Createsql字名 set ErrMsg1 to "" while building, so any message set before they run is
            ' no longer visible at this check.
            If ErrMsg1.Text <> "" Then Exit Sub

            Call Exec_sql_DocSearch(strCommand_All)

            '全文検索実行
            If Continuflag = "NG" Then
                '全文検索結果が０である場合
                Exit Sub
            End If

            '検索結果のデータをグリッドビューに表示する（全文検索）
            Call Show_DocSearch_DataGridview()

        Catch ex As Exception
            ' The exception is logged with the routine name, message and stack trace and is not
            ' rethrown, so the caller returns normally with no grid update.
            ErrAction = "Exec_SqldbSearch"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try


    End Sub

    ''' <summary>
    ''' Both flags are reset first so that an "NG" from an earlier check does not block this one.
    ''' The KeyItem fields reflect the last save_KeyItem call.
    ''' </summary>
    Sub Check_inputEmpty()

        ErrMsg1.Text = ""
        Continuflag = ""

        Dim str As String
        ' The concatenation is empty only when every path box, name, kind, date and key-item value
        ' is empty; a single character anywhere lets the search proceed.
        str = cbx_StorageName.Text & Cbx_SyokoName.Text & cbx_CabinetName.Text & cbx_FolderName.Text &
              txb_DocName.Text &
              cbx_DocKind.Text &
              txb_DocRegDateS.Text &
              txb_DocRegDateE.Text &
              KeyItem1 & KeyItem2 & KeyItem3 & KeyItem4 & KeyItem5 & KeyItem6 & KeyItem7 & KeyItem8 &
              KeyItem1S & KeyItem2S & KeyItem3S & KeyItem4S & KeyItem5S & KeyItem6S & KeyItem7S & KeyItem8S &
              KeyItem1E & KeyItem2E & KeyItem3E & KeyItem4E & KeyItem5E & KeyItem6E & KeyItem7E & KeyItem8E

        If str = "" Then
            MessageBox.Show("検索条件が指定されていません。" & vbCrLf & "検索条件を指定して検索してください", "文書検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Both Continuflag and ErrMsg1 are set, so a caller can test either one.
            Continuflag = "NG"
            ErrMsg1.Text = "検索条件が何も指定されていません"
        End If

    End Sub


    ''' <summary>
    ''' CrtCommand is untyped and passed ByRef. Nothing is added unless a storage name is given; a
    ''' shelf, cabinet or folder chosen without a storage name adds no condition.
    ''' </summary>
    Sub Create_Treepath_SQLCommand(ByRef CrtCommand)
        '格納場所からSQLコマンドを作成する　AND実行版

        If cbx_StorageName.Text <> "" Then

            ' The most specific level given decides the prefix, and all levels above it are always
            ' included even when empty. Storage "S1", shelf "B", cabinet "C" and no folder gives
            ' LIKE 'S1\B\C\%'. The closing separator keeps out a sibling whose name begins with the
            ' same text.
            If cbx_FolderName.Text <> "" Then


                ' Writes WHERE or AND depending on whether a condition already exists; the same
                ' pattern repeats for each depth.
                If CrtCommand = "" Then
                    CrtCommand = "WHERE "
                Else
                    CrtCommand &= "AND "
                End If

                ' Single quotes are doubled to stay inside the SQL literal. A % or _ in a name is
                ' not escaped, so it acts as a LIKE wildcard.
                CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & cbx_StorageName.Text.Replace("'", "''") & "\" & Cbx_SyokoName.Text.Replace("'", "''") & "\" & cbx_CabinetName.Text.Replace("'", "''") & "\" & cbx_FolderName.Text.Replace("'", "''") & "\%' "


            Else
                'フォルダー名なし

                If cbx_CabinetName.Text <> "" Then

                    If CrtCommand = "" Then
                        CrtCommand = "WHERE "
                    Else
                        CrtCommand &= "AND "
                    End If

                    CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & cbx_StorageName.Text.Replace("'", "''") & "\" & Cbx_SyokoName.Text.Replace("'", "''") & "\" & cbx_CabinetName.Text.Replace("'", "''") & "\%' "

                Else
                    'キャビネット名とフォルダー名なし

                    If Cbx_SyokoName.Text <> "" Then

                        If CrtCommand = "" Then
                            CrtCommand = "WHERE "
                        Else
                            CrtCommand &= "AND "
                        End If

                        CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & cbx_StorageName.Text.Replace("'", "''") & "\" & Cbx_SyokoName.Text.Replace("'", "''") & "\%' "

                    Else

                        ' Always true here, because the enclosing branch already requires a
                        ' storage name.
                        If cbx_StorageName.Text <> "" Then

                            If CrtCommand = "" Then
                                CrtCommand = "WHERE "
                            Else
                                CrtCommand &= "AND "
                            End If

                            CrtCommand = CrtCommand & "tbl_regfilepath LIKE '" & cbx_StorageName.Text.Replace("'", "''") & "\%' "
                        End If

                    End If
                End If

            End If
        End If

    End Sub


    ''' <summary>
    ''' Conditions are appended in a fixed order: name, kind, registration date, then key items, all
    ''' joined by AND.
    ''' </summary>
    Sub Create_KeyItem_AND_SQLCommand(ByRef CrtCommand)
        'AND条件で、検索項目の中で指定された項目のSQLコマンドを作成する

        If txb_DocName.Text <> "" Then

            Call Createsql文書名(txb_DocName.Text, CrtCommand)

        End If


        If cbx_DocKind.Text <> "" Then

            ' The document kind is passed with type "L", the same type a combo-box key item uses.
            Call createsqlcmdKeyword("tbl_DocKind", cbx_DocKind.Text, "L", CrtCommand)

        End If

        ' Either date bound on its own is enough to add a range condition on tbl_TimeStamp.
        If (txb_DocRegDateS.Text <> "") Or (txb_DocRegDateE.Text <> "") Then

            Call CreateSqlCmdRegDate("tbl_TimeStamp", txb_DocRegDateS.Text, txb_DocRegDateE.Text, CrtCommand)

        End If


        ' For these two kinds, slots 1 and 2 are matched word by word through Createsql町名 and
        ' Createsql字名. Slots 3 to 8 and every type-D range are ignored.
        If cbx_DocKind.Text = "地籍簿" Or cbx_DocKind.Text = "面積計算書" Then

            If KeyItem1 <> "" Then

                Call Createsql町名(KeyItem1, CrtCommand)

            End If

            If KeyItem2 <> "" Then

                Call Createsql字名(KeyItem2, CrtCommand)

            End If


        Else


            If KeyItem1 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem1", KeyItem1, KeyType1, CrtCommand)

            End If

            ' A range is added only when its start is given; an end entered without a start adds
            ' nothing.
            If KeyItem1S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem1", KeyItem1S, KeyItem1E, CrtCommand)
            End If


            If KeyItem2 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem2", KeyItem2, KeyType2, CrtCommand)

            End If

            If KeyItem2S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem2", KeyItem2S, KeyItem2E, CrtCommand)
            End If


            If KeyItem3 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem3", KeyItem3, KeyType3, CrtCommand)

            End If

            If KeyItem3S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem3", KeyItem3S, KeyItem3E, CrtCommand)
            End If

            If KeyItem4 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem4", KeyItem4, KeyType4, CrtCommand)

            End If

            If KeyItem4S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem4", KeyItem4S, KeyItem4E, CrtCommand)
            End If


            If KeyItem5 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem5", KeyItem5, KeyType5, CrtCommand)

            End If

            If KeyItem5S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem5", KeyItem5S, KeyItem5E, CrtCommand)
            End If

            If KeyItem6 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem6", KeyItem6, KeyType6, CrtCommand)

            End If

            If KeyItem6S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem6", KeyItem6S, KeyItem6E, CrtCommand)
            End If


            If KeyItem7 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem7", KeyItem7, KeyType7, CrtCommand)

            End If

            If KeyItem7S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem7", KeyItem7S, KeyItem7E, CrtCommand)
            End If


            If KeyItem8 <> "" Then

                Call createsqlcmdKeyword("tbl_KeyItem8", KeyItem8, KeyType8, CrtCommand)

            End If

            If KeyItem8S <> "" Then
                Call CreateSqlCmdTypeD("tbl_KeyItem8", KeyItem8S, KeyItem8E, CrtCommand)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Maps a date-check result code to a message. 0 leaves ErrMsg1 empty, 1 to 3 have fixed texts,
    ''' and any other code is shown with its number.
    ''' </summary>
    Sub ErrEdit(result)
        ErrMsg1.Text = ""
        Select Case result
            Case 0

            Case 1
                ErrMsg1.Text = "日付にNullが指定されています"
            Case 2
                ErrMsg1.Text = "日付の指定が正しくありません"

            Case 3
                ErrMsg1.Text = "日付の変換処理でエラーが発生しました"

            Case Else
                ErrMsg1.Text = "日付の指定が正しくありません Result=" & result.ToString

        End Select

    End Sub

    ''' <summary>
    ''' Full-width spaces become half-width before splitting, and empty entries are dropped, so
    ''' input of only spaces adds no condition at all.
    ''' </summary>
    Sub Createsql文書名(ByVal 文書名 As String, ByRef CrtCommand As String)
        '文書名を空白(半角)で分離
        文書名 = 文書名.Replace("　", " ")
        Dim searchWord() As String = 文書名.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        ' Returns before any WHERE or AND is written, so no dangling keyword is left behind.
        If searchWord.Length = 0 Then Exit Sub

        '文書名をひとつのキーワードとして検索する
        If CrtCommand = "" Then
            CrtCommand = "WHERE "

        Else
            CrtCommand &= "AND "


        End If

        If searchWord.Length = 1 Then
            ' Note the leading space, which leaves two spaces after WHERE or AND; SQL ignores
            ' this.
            CrtCommand = CrtCommand & " tbl_regfilepath LIKE '%" & searchWord(0).Replace("'", "''") & "%' "

        ElseIf searchWord.Length > 1 Then

            '複数キーワード検索の場合
            CrtCommand &= "  ( "
            For i As Integer = 0 To searchWord.Length - 1
                CrtCommand &= "tbl_regfilepath LIKE '%" & searchWord(i).Replace("'", "''") & "%' OR "
            Next

            CrtCommand &= ")"
            ' Strips the OR left after the last word. Continuing the example, "...'%B%' OR )"
            ' becomes "...'%B%')".
            CrtCommand = CrtCommand.Replace("' OR )", "')")

        End If

    End Sub

    ''' <summary>
    ''' Unlike Createsql文書名, this always writes " AND" and never "WHERE", so it relies on an earlier
    ''' condition already being in CrtCommand.
    ''' </summary>
    Sub Createsql町名(ByVal 町名 As String, ByRef CrtCommand As String)
        '町名を空白(半角)で分離

        'SQLコマンドを作成する
        'アンド条件で結ばれている前提でコマンドを作成するので、
        '最初の条件発生時にANDを発生させる

        ErrMsg1.Text = ""

        ' Both operands test the same thing, so this is simply an empty check. Whitespace-only
        ' input passes it, splits into zero words and then matches neither branch, so nothing is
        ' added.
        If 町名 = "" And 町名 = "" Then
        Else
            町名 = 町名.Replace("　", " ")
            Dim searchWord() As String = 町名.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

            'キーワード検索をひとつのANDとしてコマンドを追加する

            If searchWord.Length = 1 Then
                '単一キーワード検索の場合

                CrtCommand = CrtCommand & " AND tbl_KeyItem1 LIKE '%" & searchWord(0).Replace("'", "''") & "%' "

            ElseIf searchWord.Length > 1 Then
                '複数キーワード検索の場合
                CrtCommand = CrtCommand & " AND ( "
                ' Same OR-join and trailing-OR removal as in Createsql文書名, applied to
                ' tbl_KeyItem1.
                For i As Integer = 0 To searchWord.Length - 1
                    CrtCommand &= "tbl_KeyItem1 LIKE '%" & searchWord(i).Replace("'", "''") & "%' OR "
                Next
                CrtCommand &= ")"
                CrtCommand = CrtCommand.Replace("' OR )", "')")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Identical to Createsql町名 except that it targets tbl_KeyItem2, the second key slot.
    ''' </summary>
    Sub Createsql字名(ByVal 字名 As String, ByRef CrtCommand As String)
        '字名を空白(半角)で分離

        'SQLコマンドを作成する
        'アンド条件で結ばれている前提でコマンドを作成するので、
        '最初の条件発生時にANDを発生させる

        ErrMsg1.Text = ""

        ' Equivalent to 字名 = "". Whitespace-only input adds nothing, because the split yields no
        ' words.
        If 字名 = "" And 字名 = "" Then
        Else
            字名 = 字名.Replace("　", " ")
            Dim searchWord() As String = 字名.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

            'キーワード検索をひとつのANDとしてコマンドを追加する

            If searchWord.Length = 1 Then
                '単一キーワード検索の場合

                CrtCommand = CrtCommand & " AND tbl_KeyItem2 LIKE '%" & searchWord(0).Replace("'", "''") & "%' "

            ElseIf searchWord.Length > 1 Then
                '複数キーワード検索の場合
                CrtCommand = CrtCommand & " AND ( "
                For i As Integer = 0 To searchWord.Length - 1
                    CrtCommand &= "tbl_KeyItem2 LIKE '%" & searchWord(i).Replace("'", "''") & "%' OR "
                Next
                CrtCommand &= ")"
                ' Removes the final OR, leaving one parenthesised group that the rest of the query
                ' ANDs with.
                CrtCommand = CrtCommand.Replace("' OR )", "')")
            End If

        End If
    End Sub


End Class
