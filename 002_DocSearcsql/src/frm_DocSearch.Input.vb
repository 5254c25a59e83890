' Validates and normalizes what the user types into the document search form, and resets the
' form's inputs, buttons, result grid and result tables. Date boxes are normalized in two ways: on
' Enter through CDate, and on leaving the box through cvtdate.ConvertDate. Amount-type keyword
' boxes get thousands separators through Editcomma. A search runs through execfind, which clears
' the table and save area and runs check_Keyitem; it calls save_KeyItem and Exec_SqldbSearch only
' if ErrMsg1 is still empty, so that label doubles as the validation flag. Form-level fields such
' as ADdate, result, KeyItem and KeyType carry values between these helpers and the routines they
' call, so each helper clears them before use.
Imports System.Data.SqlClient

Imports JalraLor
Imports StfSystemctl
Imports stfEditConectStr
Imports stfPutErrlog
Imports stfPutOpelog
Imports getcurrentloginID
Imports StackMasterlist
Imports stfkinsokustr
Imports stfeditlistitem
Imports stfgetKeyitem
Imports Stfkinsokustr2
Imports stfEditFname
Imports licenseencr
Imports licensedecr
Imports stfKeyPreview
Imports stfnewfname
Imports cvtADdate
Imports Rk2KinsokuStr
Imports SameNameReplace
Imports tempSystemctl
Imports stfputfilelist
Imports pswencr
Imports pswdecr
Imports versioncheck
Imports docsearchsqlinitial
Imports stfdelsavedef
Imports stfcreateadmin
Imports stfstrencr
Imports strdecr

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Pressing Enter in this box parses its text as a date at once; the Leave handler further down
    ''' runs the cvtdate check when focus moves on.
    ''' </summary>
    Private Sub txb_Item4E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item4E.KeyDown
        Convert_Date(e, txb_Item4E.Text)
    End Sub

    Private Sub txb_Item5S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item5S.KeyDown
        Convert_Date(e, txb_Item5S.Text)

    End Sub
    Private Sub txb_Item5E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item5E.KeyDown
        Convert_Date(e, txb_Item5E.Text)

    End Sub
    Private Sub txb_Item6S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item6S.KeyDown
        Convert_Date(e, txb_Item6S.Text)

    End Sub
    Private Sub txb_Item6E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item6E.KeyDown
        Convert_Date(e, txb_Item6E.Text)

    End Sub
    Private Sub txb_Item7S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item7S.KeyDown
        Convert_Date(e, txb_Item7S.Text)

    End Sub
    Private Sub txb_Item7E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item7E.KeyDown
        Convert_Date(e, txb_Item7E.Text)

    End Sub
    Private Sub txb_Item8S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item8S.KeyDown
        Convert_Date(e, txb_Item8S.Text)
    End Sub
    Private Sub txb_Item8E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item8E.KeyDown
        Convert_Date(e, txb_Item8E.Text)
    End Sub
    '***************************************************************************
    Public Sub Convert_Date(ByVal e As Object, ByRef TartgetDate As Object)
        ' e arrives as Object, so KeyCode is read by late binding. The text box's Text property is
        ' passed ByRef, and VB copies the final value of TartgetDate back into it after the call,
        ' which is how the converted date reaches the screen. Any CDate failure lands in the empty
        ' Catch, so the text stays as typed and no message appears.
        Try
            If e.KeyCode = Keys.Enter Then
                If TartgetDate <> "" Then
                    Dim c_Date As Date = CDate(TartgetDate)
                    ' Assigning the Date to the Object parameter and copying it back to a String
                    ' property renders it in the current culture's date format, so inputs typed in
                    ' different ways end up in one form.
                    TartgetDate = c_Date
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A non-empty entry goes through cvtdate.ConvertDate, which reports success with result "0"
    ''' and puts the normalized date in ADdate. ADdate and result are form-level fields shared with
    ''' Check_Date.
    ''' </summary>
    Private Sub txb_DocRegDateS_Leave(sender As Object, e As EventArgs) Handles txb_DocRegDateS.Leave
        If txb_DocRegDateS.Text <> "" Then
            ' The error label is cleared only when there is text, so leaving an empty box keeps
            ' any earlier message.
            ErrMsg1.Text = ""
            cvtdate.ConvertDate(txb_DocRegDateS.Text, ADdate, result)
            If result = "0" Then
                txb_DocRegDateS.Text = ADdate
            Else
                ' On failure the typed text stays in the box so the user can correct it.
                ErrMsg1.Text = "登録日（開始）が日付の形式ではありません"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the start box, with its own message naming the end date.
    ''' </summary>
    Private Sub txb_DocRegDateE_Leave(sender As Object, e As EventArgs) Handles txb_DocRegDateE.Leave
        If txb_DocRegDateE.Text <> "" Then
            ErrMsg1.Text = ""
            cvtdate.ConvertDate(txb_DocRegDateE.Text, ADdate, result)
            If result = "0" Then
                txb_DocRegDateE.Text = ADdate
            Else
                ErrMsg1.Text = "登録日（終了）が日付の形式ではありません"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each range box from Item1S to Item8E checks its date on leaving through Check_Date. The Text
    ''' property is passed ByRef, so a normalized date is written straight back into the box.
    ''' </summary>
    Private Sub txb_Item1S_Leave(sender As Object, e As EventArgs) Handles txb_Item1S.Leave
        Check_Date(txb_Item1S.Text)
    End Sub
    Private Sub txb_Item1E_Leave(sender As Object, e As EventArgs) Handles txb_Item1E.Leave
        Check_Date(txb_Item1E.Text)

    End Sub

    Private Sub txb_Item2S_Leave(sender As Object, e As EventArgs) Handles txb_Item2S.Leave
        Check_Date(txb_Item2S.Text)

    End Sub
    Private Sub txb_Item2E_Leave(sender As Object, e As EventArgs) Handles txb_Item2E.Leave
        Check_Date(txb_Item2E.Text)

    End Sub

    Private Sub txb_Item3S_Leave(sender As Object, e As EventArgs) Handles txb_Item3S.Leave
        Check_Date(txb_Item3S.Text)

    End Sub
    Private Sub txb_Item3E_Leave(sender As Object, e As EventArgs) Handles txb_Item3E.Leave
        Check_Date(txb_Item3E.Text)

    End Sub
    Private Sub txb_Item4S_Leave(sender As Object, e As EventArgs) Handles txb_Item4S.Leave
        Check_Date(txb_Item4S.Text)

    End Sub
    Private Sub txb_Item4E_Leave(sender As Object, e As EventArgs) Handles txb_Item4E.Leave
        Check_Date(txb_Item4E.Text)

    End Sub
    Private Sub txb_Item5S_Leave(sender As Object, e As EventArgs) Handles txb_Item5S.Leave
        Check_Date(txb_Item5S.Text)

    End Sub
    Private Sub txb_Item5E_Leave(sender As Object, e As EventArgs) Handles txb_Item5E.Leave
        Check_Date(txb_Item5E.Text)

    End Sub
    Private Sub txb_Item6S_Leave(sender As Object, e As EventArgs) Handles txb_Item6S.Leave
        Check_Date(txb_Item6S.Text)

    End Sub
    Private Sub txb_Item6E_Leave(sender As Object, e As EventArgs) Handles txb_Item6E.Leave
        Check_Date(txb_Item6E.Text)

    End Sub
    Private Sub txb_Item7S_Leave(sender As Object, e As EventArgs) Handles txb_Item7S.Leave
        Check_Date(txb_Item7S.Text)

    End Sub
    Private Sub txb_Item7E_Leave(sender As Object, e As EventArgs) Handles txb_Item7E.Leave
        Check_Date(txb_Item7E.Text)

    End Sub
    Private Sub txb_Item8S_Leave(sender As Object, e As EventArgs) Handles txb_Item8S.Leave
        Check_Date(txb_Item8S.Text)

    End Sub
    Private Sub txb_Item8E_Leave(sender As Object, e As EventArgs) Handles txb_Item8E.Leave
        Check_Date(txb_Item8E.Text)

    End Sub

    '*****************************************************************************************************
    Public Sub Check_Date(ByRef targetdate As Object)
        ' Empty input is accepted without a check, so an unused side of a range stays blank. VB
        ' copies targetdate back into the caller's Text property after the call, so on failure the
        ' original text is copied back unchanged and only ErrMsg1 shows the problem.
        If targetdate <> "" Then
            ErrMsg1.Text = ""
            cvtdate.ConvertDate(targetdate, ADdate, result)
            If result = "0" Then
                targetdate = ADdate
            Else
                ErrMsg1.Text = "日付の形式ではありません"
            End If
        End If

    End Sub
    '*****************************************************************************************************
    Public Sub input_Field_Clear()
        ' Returns the form to its starting state: the message, count and time stamp labels, the
        ' grid rows with placeholder headers, and then both input areas.
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        ErrMsg1.Text = ""
        lb_dgvcount.Text = ""
        lb_TimeStamp.Text = ""

        DataGridView1.Rows.Clear()
        HeaderText_initialSet()

        Clear_NonKeyWordArea()
        Clera_KeyWordField()
        ' Only the first-page search button and the _e variant of the bind-open button stay
        ' visible; the save buttons are hidden.
        btn_Search.Visible = True
        btn_Search_m.Visible = False
        btn_BindOpen.Visible = False
        btn_BindOpen_m.Visible = False
        btn_BindOpen_e.Visible = True
        btn_Savefile.Visible = False
        btn_Savefile_m.Visible = False

        ' CtlButton_Glayout then shows the _e variants of the permitted move, update and delete
        ' buttons. Focus goes to the document kind, so entry starts there.
        CtlButton_Glayout()
        cbx_DocKind.Focus()
    End Sub
    '****************************************************************************************************
    Public Sub CtlButton_Erase()

        ' Hides all three variants of move, update and delete regardless of the permission flags.
        ' The two methods below, by contrast, touch an action only when its flag is "1".
        btn_move.Visible = False
        btn_move_m.Visible = False
        btn_move_e.Visible = False
        btn_UPdate.Visible = False
        btn_UPdate_m.Visible = False
        btn_UPdate_e.Visible = False
        btn_delete.Visible = False
        btn_delete_m.Visible = False
        btn_delete_e.Visible = False
    End Sub
    Public Sub CtlButton_Glayout()
        ' A flag other than "1" leaves that action's buttons as they were; this method neither
        ' shows nor hides them.
        If 移動 = "1" Then
            btn_move.Visible = False
            btn_move_m.Visible = False
            btn_move_e.Visible = True

        End If
        If 修正 = "1" Then
            btn_UPdate.Visible = False
            btn_UPdate_m.Visible = False
            btn_UPdate_e.Visible = True

        End If
        If 削除 = "1" Then
            btn_delete.Visible = False
            btn_delete_m.Visible = False
            btn_delete_e.Visible = True

        End If

    End Sub

    Public Sub CtlButton_Active()

        ' For each permitted action, shows the plain variant and hides _m and _e. This is the
        ' counterpart of CtlButton_Glayout, which shows the _e variant instead.
        If 移動 = "1" Then
            btn_move.Visible = True
            btn_move_m.Visible = False
            btn_move_e.Visible = False

        End If

        If 修正 = "1" Then

            btn_UPdate.Visible = True
            btn_UPdate_m.Visible = False
            btn_UPdate_e.Visible = False

        End If

        If 削除 = "1" Then
            btn_delete.Visible = True
            btn_delete_m.Visible = False
            btn_delete_e.Visible = False

        End If

    End Sub


    '****************************************************************************************************
    Public Sub Clear_NonKeyWordArea()
        txb_DocName.Text = ""
        lb_DocExtension.Text = ""
        ' Clearing Text alone does not drop a selected item, so SelectedIndex is also reset to -1.
        cbx_DocKind.Text = ""
        cbx_DocKind.SelectedIndex = -1

        txb_DocRegDateS.Text = ""
        txb_DocRegDateE.Text = ""
    End Sub
    'キーワード入力エリア　クリア
    Public Sub Clera_KeyWordField()
        ' Empties all eight keyword groups: the item combo, the value box, both date pickers and
        ' both range text boxes. Visibility is left unchanged; AllKeyItem_Hide handles that.
        cbx_KeyItem1.Text = ""
        txb_KeyItem1.Text = ""
        dtp_KeyItem1S.Text = ""
        dtp_KeyItem1E.Text = ""
        txb_Item1S.Text = ""
        txb_Item1E.Text = ""

        cbx_KeyItem2.Text = ""
        txb_KeyItem2.Text = ""
        dtp_KeyItem2S.Text = ""
        dtp_KeyItem2E.Text = ""
        txb_Item2S.Text = ""
        txb_Item2E.Text = ""

        cbx_KeyItem3.Text = ""
        txb_KeyItem3.Text = ""
        dtp_KeyItem3S.Text = ""
        dtp_KeyItem3E.Text = ""
        txb_Item3S.Text = ""
        txb_Item3E.Text = ""

        cbx_KeyItem4.Text = ""
        txb_KeyItem4.Text = ""
        dtp_KeyItem4S.Text = ""
        dtp_KeyItem4E.Text = ""
        txb_Item4S.Text = ""
        txb_Item4E.Text = ""

        cbx_KeyItem5.Text = ""
        txb_KeyItem5.Text = ""
        dtp_KeyItem5S.Text = ""
        dtp_KeyItem5E.Text = ""
        txb_Item5S.Text = ""
        txb_Item5E.Text = ""

        cbx_KeyItem6.Text = ""
        txb_KeyItem6.Text = ""
        dtp_KeyItem6S.Text = ""
        dtp_KeyItem6E.Text = ""
        txb_Item6S.Text = ""
        txb_Item6E.Text = ""

        cbx_KeyItem7.Text = ""
        txb_KeyItem7.Text = ""
        dtp_KeyItem7S.Text = ""
        dtp_KeyItem7E.Text = ""
        txb_Item7S.Text = ""
        txb_Item7E.Text = ""

        cbx_KeyItem8.Text = ""
        txb_KeyItem8.Text = ""
        dtp_KeyItem8S.Text = ""
        dtp_KeyItem8E.Text = ""
        txb_Item8S.Text = ""
        txb_Item8E.Text = ""


    End Sub
    'キーワード項目　セーブエリア　クリア ****************************************************
    Public Sub Clear_SaveArea()

        ' Clears the saved keyword values and their start and end values, which save_KeyItem fills
        ' before a search. Because execfind calls this before save_KeyItem, each search starts
        ' without values left over from the previous one.
        KeyItem1 = ""
        KeyItem2 = ""
        KeyItem3 = ""
        KeyItem4 = ""
        KeyItem5 = ""
        KeyItem6 = ""
        KeyItem7 = ""
        KeyItem8 = ""

        KeyItem1S = ""
        KeyItem2S = ""
        KeyItem3S = ""
        KeyItem4S = ""
        KeyItem5S = ""
        KeyItem6S = ""
        KeyItem7S = ""
        KeyItem8S = ""
        KeyItem1E = ""
        KeyItem2E = ""
        KeyItem3E = ""
        KeyItem4E = ""
        KeyItem5E = ""
        KeyItem6E = ""
        KeyItem7E = ""
        KeyItem8E = ""

    End Sub
    'キーワード関連フィールド　非表示*********************************************************************************
    Public Sub AllKeyItem_Hide()
        ' Hides every control of all eight keyword groups, including the labels and separator
        ' labels. Values stay as they are.
        lb_KeyItem1.Visible = False
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = False
        dtp_KeyItem1S.Visible = False
        lb_SE1.Visible = False
        dtp_KeyItem1E.Visible = False
        txb_Item1S.Visible = False
        txb_Item1E.Visible = False

        lb_KeyItem2.Visible = False
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = False
        dtp_KeyItem2S.Visible = False
        lb_SE2.Visible = False
        dtp_KeyItem2E.Visible = False
        txb_Item2S.Visible = False
        txb_Item2E.Visible = False

        lb_KeyItem3.Visible = False
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = False
        dtp_KeyItem3S.Visible = False
        lb_SE3.Visible = False
        dtp_KeyItem3E.Visible = False
        txb_Item3S.Visible = False
        txb_Item3E.Visible = False

        lb_KeyItem4.Visible = False
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = False
        dtp_KeyItem4S.Visible = False
        lb_SE4.Visible = False
        dtp_KeyItem4E.Visible = False
        txb_Item4S.Visible = False
        txb_Item4E.Visible = False

        lb_KeyItem5.Visible = False
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = False
        dtp_KeyItem5S.Visible = False
        lb_SE5.Visible = False
        dtp_KeyItem5E.Visible = False
        txb_Item5S.Visible = False
        txb_Item5E.Visible = False

        lb_KeyItem6.Visible = False
        cbx_KeyItem6.Visible = False
        txb_KeyItem6.Visible = False
        dtp_KeyItem6S.Visible = False
        lb_SE6.Visible = False
        dtp_KeyItem6E.Visible = False
        txb_Item6S.Visible = False
        txb_Item6E.Visible = False

        lb_KeyItem7.Visible = False
        cbx_KeyItem7.Visible = False
        txb_KeyItem7.Visible = False
        dtp_KeyItem7S.Visible = False
        lb_SE7.Visible = False
        dtp_KeyItem7E.Visible = False
        txb_Item7S.Visible = False
        txb_Item7E.Visible = False

        lb_KeyItem8.Visible = False
        cbx_KeyItem8.Visible = False
        txb_KeyItem8.Visible = False
        dtp_KeyItem8S.Visible = False
        lb_SE8.Visible = False
        dtp_KeyItem8E.Visible = False
        txb_Item8S.Visible = False
        txb_Item8E.Visible = False

    End Sub '************************************************************************
    Private Sub txb_KeyItem1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_KeyItem1.Leave
        ' Each Leave handler puts its field name in the shared KeyItem and lets Editcomma reformat
        ' the text. The box is rewritten only when Editcomma returns a non-empty string, so
        ' non-amount fields and rejected numbers keep the typed text.
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem1"
        Editcomma(KeyItem, txb_KeyItem1.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem1.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem2_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem2.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem2"
        Editcomma(KeyItem, txb_KeyItem2.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem2.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem3_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem3.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem3"
        Editcomma(KeyItem, txb_KeyItem3.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem3.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem4_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem4.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem4"
        Editcomma(KeyItem, txb_KeyItem4.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem4.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem5_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem5.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem5"
        Editcomma(KeyItem, txb_KeyItem5.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem5.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem6_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem6.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem6"
        Editcomma(KeyItem, txb_KeyItem6.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem6.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem7_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem7.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem7"
        Editcomma(KeyItem, txb_KeyItem7.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem7.Text = ChangeStr

    End Sub

    Private Sub txb_KeyItem8_Leave(sender As Object, e As EventArgs) Handles txb_KeyItem8.Leave
        Dim ChangeStr As String = ""
        KeyItem = "KeyItem8"
        Editcomma(KeyItem, txb_KeyItem8.Text, ChangeStr)
        If ChangeStr <> "" Then txb_KeyItem8.Text = ChangeStr
    End Sub

    '***************************************************************************************************************
    Public Sub Editcomma(ByVal KeyItem As String, ByVal targetStr As String, ByRef ChangeStr As String)
        '選択された金額をカンマ区切りに変換する

        If targetStr <> "" Then


            ' The item definition file is chosen by the current document kind, so the same KeyItem
            ' name can be an amount for one kind and plain text for another.
            Dim targetfilepath As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目定義_" & cbx_DocKind.Text & ".csv"

            Dim DecimalDesimalvalue As Integer
            ' Clear_KeyArea empties the shared key fields, including the form-level KeyItem. The
            ' ByVal parameter of the same name shadows that field here, so StackKeyWordLayout
            ' still receives the field name. Clearing first also means the KeyType read below
            ' cannot be left over from an earlier field.
            Clear_KeyArea()
            showpreview.StackKeyWordLayout(targetfilepath, KeyItem, KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode, KeyAlign)

            Try
                ' Only items of type "K" are reformatted; every other type leaves ChangeStr empty.
                If KeyType = "K" Then

                    If IsNumeric(targetStr) Then
                        ' The text is converted to Integer and formatted with "#,0", so "1234567"
                        ' becomes "1,234,567". A fraction is rounded away, so "12.6" becomes "13".
                        ' A value beyond the Integer range raises an overflow that the empty Catch
                        ' swallows, leaving ChangeStr empty and the box unchanged.
                        DecimalDesimalvalue = CType(targetStr, Integer)
                        ChangeStr = DecimalDesimalvalue.ToString("#,0")
                    End If

                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    '****************************************************************
    ' キーワード情報エリアクリア
    '*****************************************************************
    Public Sub Clear_KeyArea()

        ' Resets the layout fields that StackKeyWordLayout fills, so values looked up for one
        ' keyword field cannot carry into the next lookup.
        KeyItem = ""
        KeyDsp = ""
        KeyName = ""
        KeyType = ""
        KeyChr = ""
        KeyimeMode = ""
        KeyAlign = ""


    End Sub
    '次文書があります
    Private Sub btn_Search_m_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Search_m.MouseClick

        ' Only the left button runs the follow-on search; any other button falls through the
        ' Select with no action.
        Select Case e.Button
            Case MouseButtons.Left
                ' 左ボタンがクリックされた場合の処理
                InfoMsg1.Text = "指定された条件でデータベースを検索しています"
                ' DoEvents lets the label repaint before execfind blocks the UI thread with the
                ' database search; the second DoEvents repaints the cleared label.
                Application.DoEvents()

                ' 続きのレコードから表示させる

                execfind()
                InfoMsg1.Text = ""
                Application.DoEvents()

        End Select
    End Sub
    '該当文書結果表示
    Private Sub btn_Search_Click(sender As Object, e As EventArgs) Handles btn_Search.Click
        ' Same sequence as the follow-on button, started by a normal click.
        InfoMsg1.Text = "指定された条件でデータベースを検索しています"
        Application.DoEvents()

        execfind()
        InfoMsg1.Text = ""
        Application.DoEvents()

    End Sub
    Private Sub cbx_FolderName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_FolderName.SelectedIndexChanged
        '非キー項目　クリア
        Clear_NonKeyArea()

    End Sub
    Public Sub execfind()
        ' Messages are cleared first, so ErrMsg1 reflects only what check_Keyitem reports in this
        ' run.
        ErrMsg1.Text = ""
        InfoMsg2.Text = ""
        lb_dgvcount.Text = ""
        Application.DoEvents()

        '表エリアクリア
        clear_Table()
        'キー項目リストエリアクリア
        Clear_SaveArea()

        'キー項目条件チェック
        check_Keyitem()

        ' An empty ErrMsg1 is the only success signal from check_Keyitem. Any text there stops the
        ' search before save_KeyItem, and the grid stays empty from clear_Table.
        If ErrMsg1.Text = "" Then
            'キー項目の開始から終了値取得
            save_KeyItem()
            'データベース　キー項目情報検索
            Exec_SqldbSearch()
        End If
    End Sub

    Public Sub clear_Table()

        ' Empties the grid and every result table, puts the search buttons back in their
        ' first-page state, and sets FindRecCount to 0.
        ErrMsg1.Text = ""

        DataGridView1.Rows.Clear()
        HeaderText_initialSet()

        btn_Search.Visible = True
        btn_Search_m.Visible = False


        FindRecCount = 0

        ' The loop runs from 0 to 1000 inclusive, which is 1001 slots. Every TBL_ array must
        ' therefore have an upper bound of at least 1000, or this throws IndexOutOfRangeException.
        ' The arrays share one index.
        For Loopcount As Integer = 0 To 1000
            TBL_TimeStamp(Loopcount) = ""

            TBL_DocKind(Loopcount) = ""

            TBL_登録者(Loopcount) = ""
            TBL_アクセス権(Loopcount) = ""

            TBL_保存期限(Loopcount) = ""

            TBL_KeyItem1(Loopcount) = ""
            TBL_KeyItem2(Loopcount) = ""
            TBL_KeyItem3(Loopcount) = ""
            TBL_KeyItem4(Loopcount) = ""
            TBL_KeyItem5(Loopcount) = ""
            TBL_KeyItem6(Loopcount) = ""
            TBL_KeyItem7(Loopcount) = ""
            TBL_KeyItem8(Loopcount) = ""
            TBL_regfilepath(Loopcount) = ""

        Next
    End Sub
    Public Sub HeaderText_initialSet()
        ' Needs at least 14 columns. Columns 6 to 13 get the placeholder headers K1 to K8 and a
        ' width of 10, column 0 is hidden, and columns 1 and 5 get fixed widths. This runs before
        ' every search and on a full clear.
        DataGridView1.Columns(6).HeaderText = "K1"
        DataGridView1.Columns(7).HeaderText = "K2"
        DataGridView1.Columns(8).HeaderText = "K3"
        DataGridView1.Columns(9).HeaderText = "K4"
        DataGridView1.Columns(10).HeaderText = "K5"
        DataGridView1.Columns(11).HeaderText = "K6"
        DataGridView1.Columns(12).HeaderText = "K7"
        DataGridView1.Columns(13).HeaderText = "K8"

        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 80

        DataGridView1.Columns(5).Width = 300


        DataGridView1.Columns(6).Width = 10
        DataGridView1.Columns(7).Width = 10
        DataGridView1.Columns(8).Width = 10
        DataGridView1.Columns(9).Width = 10
        DataGridView1.Columns(10).Width = 10
        DataGridView1.Columns(11).Width = 10
        DataGridView1.Columns(12).Width = 10
        DataGridView1.Columns(13).Width = 10

    End Sub

End Class
