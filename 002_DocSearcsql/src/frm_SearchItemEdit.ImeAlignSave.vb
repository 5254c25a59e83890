' Switches the controls of item-definition rows 6 to 8 to match the type chosen for each row (リスト,
' 文字, 数値, 金額 or 日付), and clears the saved notice whenever a row's input mode or alignment
' selection changes. The save button runs check_KeyWordLayout first, and that routine reports
' through the shared continueflag and ErrMsg1. Only when the check passes does the save write the
' item-definition CSV, the document kind, and the list items of every row typed リスト. It then drops
' "- コピー" entries from the document-kind list and deletes the matching copy folders. DocKindAction
' is also shared: the document-kind text handler reads it to pick a message, and a successful save
' resets it.
Imports System.IO
Imports JalraLor.com_variable
Imports JalraLor.jcon
Imports JalraLor.com_Navi
Imports DocSearcsql.SysParam
Imports Ope_DocDB.CmnConfig
Imports Objbin.com_variable
Imports docSearchsql

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

#Region "項目選択なしの場合の編集処理－文字(キー項目 文字名 文字数等の可変)"
    'Tabごとの画面編成による
    Sub edit_文字6()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Text type for row 6: the key is typed freely into txb_KeyItem6, with full-width input
        ' and left alignment as defaults. Only the list type shows the common key combo, and only
        ' the date type shows the date picker and the sample box.
        cbx_Item6.Enabled = False '選択項目は無効
        txb_chr6.Enabled = True '文字数は有効
        lbx_Item6.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode6.Enabled = True '入力モードは有効
        ' Sets a default only; the combo stays enabled, so the user can still pick another input
        ' mode for a text item.
        cbx_SetImode6.Text = "全角（あ）"
        cbx_Setalign6.Enabled = True '並びは有効
        cbx_Setalign6.Text = "左寄せ"
        cbx_KeyItem6.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem6.Visible = True 'キー項目は表示
        ' Alignment is reset explicitly because the numeric and amount layouts set it to Right.
        ' Without this line, switching from 数値 back to 文字 would keep the key text right-aligned.
        txb_KeyItem6.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem6.Visible = False 'キー日付は消す
        txb_Item6S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_数値6()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Numeric type: input mode is fixed to half-width by disabling the combo, and alignment
        ' defaults to right but stays editable.
        cbx_Item6.Enabled = False '選択項目は無効
        txb_chr6.Enabled = True '文字数は有効
        lbx_Item6.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode6.Enabled = False '入力モードは無効
        cbx_SetImode6.Text = "半角(A)"
        cbx_Setalign6.Enabled = True '並びは有効
        cbx_Setalign6.Text = "右寄せ"
        cbx_KeyItem6.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem6.Visible = True 'キー項目は文字と列を合わせて表示
        ' The text box is right-aligned to match the 右寄せ default; edit_文字6 sets it back to Left.
        txb_KeyItem6.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem6.Visible = False 'キー日付は消す
        txb_Item6S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_金額6()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' The amount layout is the same as the numeric layout control for control, so 金額 and 数値
        ' differ only in the type text kept in cbx_SetType6.
        cbx_Item6.Enabled = False '選択項目は無効
        txb_chr6.Enabled = True '文字数は有効
        lbx_Item6.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode6.Enabled = False '入力モードは無効
        cbx_SetImode6.Text = "半角(A)"
        cbx_Setalign6.Enabled = True '並びは有効
        cbx_Setalign6.Text = "右寄せ"
        cbx_KeyItem6.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem6.Visible = True 'キー項目は文字と列を合わせて表示
        txb_KeyItem6.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem6.Visible = False 'キー日付は消す
        txb_Item6S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_日付6()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Date type: the character count, input mode and alignment are all disabled and blanked,
        ' so a date row carries no values for them. The key is entered through dtp_KeyItem6
        ' instead of a text box.
        cbx_Item6.Enabled = False '選択項目は無効
        txb_chr6.Enabled = False '文字数は無効
        lbx_Item6.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode6.Enabled = False '入力モードは無効
        cbx_SetImode6.Text = "" '真っ白入力に
        cbx_Setalign6.Enabled = False '並びは無効
        cbx_Setalign6.Text = ""
        ' Clearing the count matters because check_KeyWordLayout range-checks any non-empty
        ' txb_chr6. A leftover value such as "30" from an earlier type would otherwise fail the
        ' save even though the box is disabled.
        txb_chr6.Text = ""
        cbx_KeyItem6.Visible = False '共通KEYコンボボックスと日付は隠す
        txb_KeyItem6.Visible = False
        txb_Item6S.Visible = True '項目サンプルは出す
        dtp_KeyItem6.Visible = True '日付は出す
    End Sub
#End Region

#Region "タイプ選択による項目編成－集約"
    ''' <summary>
    ''' Row 7 type selector: the saved notice is cleared first, so any change of type marks the
    ''' definition as unsaved. The row's controls are then rebuilt by the matching edit_ routine.
    ''' </summary>
    Private Sub cbx_SetType7_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType7.TextChanged
        SavedMsg2.Text = ""
        ' Matching is on the exact text, and TextChanged fires on every change. Partial or unknown
        ' text such as "リス" or "" reaches Case Else and leaves the row's controls as they were.
        Select Case cbx_SetType7.Text
            Case "リスト"
                edit_リスト7()
            Case "文字"
                edit_文字7()
            Case "数値"
                edit_数値7()
            Case "金額"
                edit_金額7()
            Case "日付"
                edit_日付7()
            Case Else
        End Select
    End Sub
#End Region

#Region "タイプ選択による項目編成－各処理に集約 - リスト"
    'Tabごとの画面編成による
    Sub edit_リスト7()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' List type: the selection combo and its list box are shown and enabled, and the common
        ' key combo replaces the key text box. Alignment is disabled but still set to 左寄せ, so the
        ' row keeps an alignment value.
        cbx_Item7.Enabled = True '選択項目は有効
        txb_chr7.Enabled = True '文字数は有効
        lbx_Item7.Visible = True 'リスト項目に入る選択項目は表示
        cbx_SetImode7.Enabled = True '入力モードは有効
        ' List items may be either width, so the mode is set to the mixed option and left
        ' editable.
        cbx_SetImode7.Text = "全角/半角"
        cbx_Setalign7.Enabled = False '並びは無効
        cbx_Setalign7.Text = "左寄せ"
        cbx_KeyItem7.Visible = True '共通KEYコンボボックスは表示
        txb_KeyItem7.Visible = False 'キー項目は消す
        dtp_KeyItem7.Visible = False 'キー日付は消す
        txb_Item7S.Visible = False '項目サンプルは消す
    End Sub
#End Region

#Region "タイプ選択による項目編成－各処理に集約 - 文字(キー項目 文字名 文字数等の可変)"
    'Tabごとの画面編成による
    Sub edit_文字7()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Same text-type layout as edit_文字6, applied to the row 7 controls.
        cbx_Item7.Enabled = False '選択項目は無効
        txb_chr7.Enabled = True '文字数は有効
        lbx_Item7.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode7.Enabled = True '入力モードは有効
        cbx_SetImode7.Text = "全角（あ）"
        cbx_Setalign7.Enabled = True '並びは有効
        cbx_Setalign7.Text = "左寄せ"
        cbx_KeyItem7.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem7.Visible = True 'キー項目は表示
        ' Resets the Right alignment that edit_数値7 or edit_金額7 may have left.
        txb_KeyItem7.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem7.Visible = False 'キー日付は消す
        txb_Item7S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_数値7()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Numeric layout for row 7: half-width input locked, right alignment as the editable
        ' default.
        cbx_Item7.Enabled = False '選択項目は無効
        txb_chr7.Enabled = True '文字数は有効
        lbx_Item7.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode7.Enabled = False '入力モードは無効
        cbx_SetImode7.Text = "半角(A)"
        cbx_Setalign7.Enabled = True '並びは有効
        cbx_Setalign7.Text = "右寄せ"
        cbx_KeyItem7.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem7.Visible = True 'キー項目は文字と列を合わせて表示
        txb_KeyItem7.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem7.Visible = False 'キー日付は消す
        txb_Item7S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_金額7()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Amount layout for row 7, identical in control state to edit_数値7.
        cbx_Item7.Enabled = False '選択項目は無効
        txb_chr7.Enabled = True '文字数は有効
        lbx_Item7.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode7.Enabled = False '入力モードは無効
        cbx_SetImode7.Text = "半角(A)"
        cbx_Setalign7.Enabled = True '並びは有効
        cbx_Setalign7.Text = "右寄せ"
        cbx_KeyItem7.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem7.Visible = True 'キー項目は文字と列を合わせて表示
        txb_KeyItem7.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem7.Visible = False 'キー日付は消す
        txb_Item7S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_日付7()
        'コントロール      
        ErrMsg1.Text = "" '一応クリア
        ' Date layout for row 7: the count, input mode and alignment are disabled and blanked, and
        ' the date picker and sample box are shown.
        cbx_Item7.Enabled = False '選択項目は無効
        txb_chr7.Enabled = False '文字数は無効
        lbx_Item7.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode7.Enabled = False '入力モードは無効
        cbx_SetImode7.Text = "" '真っ白入力に
        cbx_Setalign7.Enabled = False '並びは無効
        cbx_Setalign7.Text = ""
        ' Blanked so that check_KeyWordLayout, which skips an empty count, does not validate a
        ' stale number for a date row.
        txb_chr7.Text = ""
        cbx_KeyItem7.Visible = False '共通KEYコンボボックスと日付は隠す
        txb_KeyItem7.Visible = False
        txb_Item7S.Visible = True '項目サンプルは出す
        dtp_KeyItem7.Visible = True '日付は出す
    End Sub
#End Region

#Region "タイプ選択による項目編成－各処理に集約 - リスト"
    ''' <summary>
    ''' Row 8 type selector, working as for row 7: the saved notice is cleared, then an exact match
    ''' on the type text picks the edit_ routine, and other text changes nothing.
    ''' </summary>
    Private Sub cbx_SetType8_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType8.TextChanged
        SavedMsg2.Text = ""
        Select Case cbx_SetType8.Text
            Case "リスト"
                edit_リスト8()
            Case "文字"
                edit_文字8()
            Case "数値"
                edit_数値8()
            Case "金額"
                edit_金額8()
            Case "日付"
                edit_日付8()
            Case Else
        End Select
    End Sub
    'Tabごとの画面編成による
    Sub edit_リスト8()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        cbx_Item8.Enabled = True '選択項目は有効
        txb_chr8.Enabled = True '文字数は有効
        lbx_Item8.Visible = True 'リスト項目に入る選択項目は表示
        cbx_SetImode8.Enabled = True '入力モードは有効
        cbx_SetImode8.Text = "全角/半角"
        cbx_Setalign8.Enabled = False '並びは無効
        cbx_Setalign8.Text = "左寄せ"
        ' VB identifiers are case-insensitive, so Cbx_KeyItem8 names the same control as the
        ' lower-case spelling used in other rows.
        Cbx_KeyItem8.Visible = True '項目定義が固定の場合の共通KEYコンボボックスは有効
        txb_KeyItem8.Visible = False 'キー項目は消す
        dtp_KeyItem8.Visible = False 'キー日付は消す
        txb_Item8S.Visible = False '項目サンプルは消す
    End Sub
#End Region

#Region "タイプ選択による項目編成－各処理に集約 - 文字(キー項目 文字名 文字数等の可変)"
    'Tabごとの画面編成による
    Sub edit_文字8()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Text layout for row 8: left-aligned free key entry with full-width input as the default.
        cbx_Item8.Enabled = False '選択項目は無効
        txb_chr8.Enabled = True '文字数は有効
        lbx_Item8.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode8.Enabled = True '入力モードは有効
        cbx_SetImode8.Text = "全角（あ）"
        cbx_Setalign8.Enabled = True '並びは有効
        cbx_Setalign8.Text = "左寄せ"
        Cbx_KeyItem8.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem8.Visible = True 'キー項目は表示
        ' Undoes the Right alignment set by the numeric and amount layouts for row 8.
        txb_KeyItem8.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem8.Visible = False 'キー日付は消す
        txb_Item8S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_数値8()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Numeric layout for row 8: the input mode is locked to half-width and the alignment
        ' defaults to right.
        cbx_Item8.Enabled = False '選択項目は無効
        txb_chr8.Enabled = True '文字数は有効
        lbx_Item8.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode8.Enabled = False '入力モードは無効
        cbx_SetImode8.Text = "半角(A)"
        cbx_Setalign8.Enabled = True '並びは有効
        cbx_Setalign8.Text = "右寄せ"
        Cbx_KeyItem8.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem8.Visible = True 'キー項目は文字と列を合わせて表示
        txb_KeyItem8.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem8.Visible = False 'キー日付は消す
        txb_Item8S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_金額8()
        'コントロール 
        ErrMsg1.Text = "" '一応クリア
        ' Amount layout for row 8, the same control state as edit_数値8.
        cbx_Item8.Enabled = False '選択項目は無効
        txb_chr8.Enabled = True '文字数は有効
        lbx_Item8.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode8.Enabled = False '入力モードは無効
        cbx_SetImode8.Text = "半角(A)"
        cbx_Setalign8.Enabled = True '並びは有効
        cbx_Setalign8.Text = "右寄せ"
        Cbx_KeyItem8.Visible = False '共通KEYコンボボックスは隠す
        txb_KeyItem8.Visible = True 'キー項目は文字と列を合わせて表示
        txb_KeyItem8.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem8.Visible = False 'キー日付は消す
        txb_Item8S.Visible = False '項目サンプルは消す
    End Sub
    'Tabごとの画面編成による
    Sub edit_日付8()
        'コントロール        
        ErrMsg1.Text = "" '一応クリア
        ' Date layout for row 8: the count, input mode and alignment are disabled and emptied, and
        ' the picker and sample box are shown.
        cbx_Item8.Enabled = False '選択項目は無効
        txb_chr8.Enabled = False '文字数は無効
        lbx_Item8.Visible = False 'リスト項目に入る選択項目のリストは消す
        cbx_SetImode8.Enabled = False '入力モードは無効
        cbx_SetImode8.Text = "" '真っ白入力に
        cbx_Setalign8.Enabled = False '並びは無効
        cbx_Setalign8.Text = ""
        ' The count is blanked so the save check, which only range-checks a non-empty value,
        ' ignores it for a date row.
        txb_chr8.Text = ""
        Cbx_KeyItem8.Visible = False '共通KEYコンボボックスと日付は隠す
        txb_KeyItem8.Visible = False
        txb_Item8S.Visible = True '項目サンプルは出す
        dtp_KeyItem8.Visible = True '日付は出す
    End Sub
#End Region
#Region "（共通）項目定義ファイルの入力モード・並びの設定有無のチェック 入力モードのクリア"
    ''' <summary>
    ''' Each of these eight handlers does only one thing: a change of selected input mode clears the
    ''' saved notice, telling the user the definition now differs from what was saved.
    ''' </summary>
    Private Sub cbx_SetImode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode1.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode2.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode3.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode4.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode5.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode6.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode7.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_SetImode8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetImode8.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
#End Region

#Region "（共通）項目定義ファイルの並び"
    ''' <summary>
    ''' Same pattern for the alignment combos of rows 1 to 8: any change of selected entry clears
    ''' the saved notice and nothing else.
    ''' </summary>
    Private Sub cbx_Setalign1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign1.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign2.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign3.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign4.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign5.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign6.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign7.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
    Private Sub cbx_Setalign8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Setalign8.SelectedIndexChanged
        SavedMsg2.Text = ""
    End Sub
#End Region


#Region "3-8 書類種別の入力から　キー項目の入力（可変と固定）まで"

#Region "3-8-1 "
    ''' <summary>
    ''' Raised as the user edits the document-kind text. After BlankNG_AllHide, a message warns that
    ''' naming rules and the storage folder must be checked again.
    ''' </summary>
    Private Sub cbx_DocKind_TextUpdate(sender As Object, e As EventArgs) Handles cbx_DocKind.TextUpdate

        BlankNG_AllHide()

        ' Only the exact value "Copy" selects the check-required message. Any other value,
        ' including the "" left by a successful save, selects the reset-required message.
        If DocKindAction = "Copy" Then
            lb_DocKindMsg.Text = "命名規則と格納先フォルダの確認が必要です"
        Else
            lb_DocKindMsg.Text = "命名規則と格納先フォルダの初期値は再設定が必要です"
        End If

    End Sub
#End Region

#Region "3-8-2 「保存ボタン」による項目定義ファイルの保存処理 btn_SaveDocKind_m_Click"
    ''' <summary>
    ''' The order of steps matters: validation first, then the layout CSV, the document kind and the
    ''' per-row list items. After that the document-kind list is rewritten without copy entries and
    ''' the copy folders are deleted. The buttons are toggled last.
    ''' </summary>
    Private Sub btn_SaveDocKind_m_Click(sender As Object, e As EventArgs) Handles btn_SaveDocKind_m.Click

        InfoMsg1.Text = "" '一応
        SavedMsg2.Text = ""


        'チェック　キーワードレイアウト用 character(12NG)、文字数Num～(24NG)
        check_KeyWordLayout()
        ' check_KeyWordLayout leaves continueflag at "NG" with the reason in ErrMsg1 whenever any
        ' row fails. Jumping to endhandl then skips every write, so nothing is saved.
        If continueflag = "NG" Then
            GoTo endhandl
        End If


        'キーワードレイアウトファイルの書き込み
        Dim FnameKeyLayout As String
        ' The file sits in a folder named after the document kind. For example, kind "請求書" gives
        ' <System_Env_Folder>\請求書\項目定義_請求書.csv.
        FnameKeyLayout = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"
        Dim preErrList As New List(Of String)
        Put_KeyWordLayout(FnameKeyLayout, preErrList)

        '文書分類を書き込む Put_DocKind()
        Put_DocKind()

        '項目定義エリアのTypeの判断により、入力リストに選択項目のリストの保存
        If cbx_SetType1.Text = "リスト" Then
            ' List items are written only for rows whose type is exactly "リスト"; for rows of any
            ' other type no Put_cbxItem call is made.
            Put_cbxItem1()
        End If
        If cbx_SetType2.Text = "リスト" Then
            Put_cbxItem2()
        End If
        If cbx_SetType3.Text = "リスト" Then
            Put_cbxItem3()
        End If
        If cbx_SetType4.Text = "リスト" Then
            Put_cbxItem4()
        End If
        If cbx_SetType5.Text = "リスト" Then
            Put_cbxItem5()
        End If
        If cbx_SetType6.Text = "リスト" Then
            Put_cbxItem6()
        End If

        If cbx_SetType7.Text = "リスト" Then
            Put_cbxItem7()
        End If
        If cbx_SetType8.Text = "リスト" Then
            Put_cbxItem8()
        End If

        '-コピー　の項目定義ファイルが含まれないように文書分類リストの保存

        Dim tmplst As New List(Of String)
        ' lfg collects the document-kind entries to keep: every line of tmplst whose first
        ' comma-separated field does not contain "- コピー".
        Dim lfg As New List(Of String)
        Master.StackDBlist(DocKindfile, tmplst)
        Dim llw() As String
        For Ii As Integer = 0 To tmplst.Count - 1
            llw = tmplst(Ii).Split(CChar(","))
            ' Replace removes every occurrence, so equal lengths mean the marker is absent. For
            ' example, "見積書 - コピー" is 9 characters and drops to 4 after the replace, so it is
            ' excluded. A line with no comma is tested as a whole, because its split result has a
            ' single element.
            If llw(0).Length = llw(0).Replace("- コピー", "").Length Then
                lfg.Add(tmplst(Ii))
            End If
        Next
        ' The filtered list is written back under the same DocKindfile name that supplied tmplst.
        Me.PutMasterlist.PutDBlist(DocKindfile, lfg)


        'フォルダ内の「- コピー」を消す　もしかしたらイベント開放されるまで消せない可能性あり、その場合 Paste時消せないことになる
        Stack_DocKind()

        'フォルダ
        Dim rtn() As String = Directory.GetDirectories(System_Env_Folder, "*- コピー", SearchOption.TopDirectoryOnly)

        ' The pattern "*- コピー" matches only top-level folders whose names end with the marker, and
        ' each is deleted with its contents. An exception is swallowed, so a folder that cannot be
        ' deleted stays and the loop moves on to the next one.
        For Ii As Integer = 0 To rtn.Length - 1
            Try
                Directory.Delete(rtn(Ii), True)
            Catch ex As Exception

            End Try
        Next


        ' Reached only after every write step has run. The notice is cleared again by any later
        ' change of type, input mode or alignment.
        SavedMsg2.Text = "設定内容を項目定義ファイルに保存しました。"
        btn_SaveDocKind_GrayOut()
        btn_CreateFileName_Active()

        ' Clearing DocKindAction means a later edit of the document kind shows the reset-required
        ' message instead of the copy message.
        DocKindAction = ""
        InfoMsg1.Text = "文書の種類を追加する場合は、一旦戻ってから再度設定してください"

endhandl:
    End Sub

    ''' <summary>
    ''' Starts pessimistic with continueflag at "NG". Each failed check writes one message to
    ''' ErrMsg1 and exits at once, so only the first problem is reported. Rows 1 to 8 are checked in
    ''' order, and the flag is cleared only if the end is reached with ErrMsg1 empty.
    ''' </summary>
    Sub check_KeyWordLayout()

        ErrMsg1.Text = ""

        continueflag = "NG"

        'チェック　キーワードレイアウト用 character(12NG)、文字数Num～(24NG)
        If cbx_DocKind.Text = "" Then
            ErrMsg1.Text = "文書の種類が指定されていません"
            cbx_DocKind.Focus()
            Exit Sub
        End If

        ' A row is checked only while its display radio button is on. Then the name must be
        ' non-empty and equal to lb_KeyItem1, the count must be empty or an integer from 1 to 24,
        ' and a list type needs at least one item.
        If rbt_dspon1.Checked = True Then
            If txb_ItemName1.Text = "" Then
                ErrMsg1.Text = "項目名１が指定されていません"
                Exit Sub
            End If
            ' The label holds the name confirmed with Enter, so a name edited but not confirmed
            ' differs from the label and blocks the save.
            If txb_ItemName1.Text <> lb_KeyItem1.Text Then
                ErrMsg1.Text = "項目名１のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr1.Text <> "" Then
                ' An empty count skips these checks entirely. "abc" fails TryParse, "0" fails the
                ' lower bound and "25" fails the upper bound, while "24" passes.
                If Not Integer.TryParse(txb_chr1.Text, Nothing) Then
                    ErrMsg1.Text = "項目名１の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr1.Text) <= 0 Then
                        ErrMsg1.Text = "項目名１の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr1.Text) > 24 Then
                        ErrMsg1.Text = "項目名１の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            ' Items are counted in cbx_Item1, so a list row with an empty selection combo cannot
            ' be saved.
            If cbx_SetType1.Text = "リスト" Then
                If cbx_Item1.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名１のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 2 follows exactly the same rules as row 1, with its own controls and messages.
        If rbt_dspon2.Checked = True Then
            If txb_ItemName2.Text = "" Then
                ErrMsg1.Text = "項目名２が指定されていません"
                Exit Sub
            End If
            If txb_ItemName2.Text <> lb_KeyItem2.Text Then
                ErrMsg1.Text = "項目名２のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr2.Text <> "" Then
                If Not Integer.TryParse(txb_chr2.Text, Nothing) Then
                    ErrMsg1.Text = "項目名２の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr2.Text) <= 0 Then
                        ErrMsg1.Text = "項目名２の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr2.Text) > 24 Then
                        ErrMsg1.Text = "項目名２の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType2.Text = "リスト" Then
                If cbx_Item2.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名２のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 3 follows the same rules; a hidden row, with its radio button off, is never checked,
        ' whatever its contents.
        If rbt_dspon3.Checked = True Then
            If txb_ItemName3.Text = "" Then
                ErrMsg1.Text = "項目名３が指定されていません"
                Exit Sub
            End If
            If txb_ItemName3.Text <> lb_KeyItem3.Text Then
                ErrMsg1.Text = "項目名３のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr3.Text <> "" Then
                If Not Integer.TryParse(txb_chr3.Text, Nothing) Then
                    ErrMsg1.Text = "項目名３の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr3.Text) <= 0 Then
                        ErrMsg1.Text = "項目名３の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr3.Text) > 24 Then
                        ErrMsg1.Text = "項目名３の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType3.Text = "リスト" Then
                If cbx_Item3.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名３のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 4 follows the same rules as the rows above it.
        If rbt_dspon4.Checked = True Then
            If txb_ItemName4.Text = "" Then
                ErrMsg1.Text = "項目名４が指定されていません"
                Exit Sub
            End If
            If txb_ItemName4.Text <> lb_KeyItem4.Text Then
                ErrMsg1.Text = "項目名４のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr4.Text <> "" Then
                If Not Integer.TryParse(txb_chr4.Text, Nothing) Then
                    ErrMsg1.Text = "項目名４の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr4.Text) <= 0 Then
                        ErrMsg1.Text = "項目名４の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr4.Text) > 24 Then
                        ErrMsg1.Text = "項目名４の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType4.Text = "リスト" Then
                If cbx_Item4.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名４のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 5 follows the same rules as the rows above it.
        If rbt_dspon5.Checked = True Then
            If txb_ItemName5.Text = "" Then
                ErrMsg1.Text = "項目名５が指定されていません"
                Exit Sub
            End If
            If txb_ItemName5.Text <> lb_KeyItem5.Text Then
                ErrMsg1.Text = "項目名５のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr5.Text <> "" Then
                If Not Integer.TryParse(txb_chr5.Text, Nothing) Then
                    ErrMsg1.Text = "項目名５の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr5.Text) <= 0 Then
                        ErrMsg1.Text = "項目名５の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr5.Text) > 24 Then
                        ErrMsg1.Text = "項目名５の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType5.Text = "リスト" Then
                If cbx_Item5.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名５のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 6 is checked with the same rules. For a date row the count was blanked by edit_日付6,
        ' so the range check is skipped.
        If rbt_dspon6.Checked = True Then
            If txb_ItemName6.Text = "" Then
                ErrMsg1.Text = "項目名６が指定されていません"
                Exit Sub
            End If
            If txb_ItemName6.Text <> lb_KeyItem6.Text Then
                ErrMsg1.Text = "項目名６のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr6.Text <> "" Then
                If Not Integer.TryParse(txb_chr6.Text, Nothing) Then
                    ErrMsg1.Text = "項目名６の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr6.Text) <= 0 Then
                        ErrMsg1.Text = "項目名６の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr6.Text) > 24 Then
                        ErrMsg1.Text = "項目名６の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType6.Text = "リスト" Then
                If cbx_Item6.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名６のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 7 follows the same rules; its type text comes from cbx_SetType7, whose handler sets
        ' up the list controls checked here.
        If rbt_dspon7.Checked = True Then
            If txb_ItemName7.Text = "" Then
                ErrMsg1.Text = "項目名７が指定されていません"
                Exit Sub
            End If
            If txb_ItemName7.Text <> lb_KeyItem7.Text Then
                ErrMsg1.Text = "項目名７のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr7.Text <> "" Then
                If Not Integer.TryParse(txb_chr7.Text, Nothing) Then
                    ErrMsg1.Text = "項目名７の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr7.Text) <= 0 Then
                        ErrMsg1.Text = "項目名７の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr7.Text) > 24 Then
                        ErrMsg1.Text = "項目名７の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType7.Text = "リスト" Then
                If cbx_Item7.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名７のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If

        ' Row 8 is the last row checked; passing it with no message set lets the final test clear
        ' the flag.
        If rbt_dspon8.Checked = True Then
            If txb_ItemName8.Text = "" Then
                ErrMsg1.Text = "項目名８が指定されていません"
                Exit Sub
            End If
            If txb_ItemName8.Text <> lb_KeyItem8.Text Then
                ErrMsg1.Text = "項目名８のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If txb_chr8.Text <> "" Then
                If Not Integer.TryParse(txb_chr8.Text, Nothing) Then
                    ErrMsg1.Text = "項目名８の文字数が数値ではありません"
                    Exit Sub
                Else
                    If Integer.Parse(txb_chr8.Text) <= 0 Then
                        ErrMsg1.Text = "項目名８の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                    If Integer.Parse(txb_chr8.Text) > 24 Then
                        ErrMsg1.Text = "項目名８の文字数は半角で1～24の値を入力してください"
                        Exit Sub
                    End If
                End If
            End If
            If cbx_SetType8.Text = "リスト" Then
                If cbx_Item8.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名８のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        ' Every failure exits early, so reaching this line with ErrMsg1 empty means all shown rows
        ' passed. Clearing continueflag then lets the save go ahead.
        If ErrMsg1.Text = "" Then
            continueflag = ""
        End If
    End Sub

#End Region
#End Region

End Class
