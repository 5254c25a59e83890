' Sets the enabled state, visibility and default settings of the controls on a search-item editing
' form with eight item rows, and converts a character count into an input box width. Each row has
' an on/off radio pair. Its handlers enable or disable that row's name, type, input-mode,
' alignment and length controls. Each row also has a type combo whose handler matches the chosen
' type text and calls a per-row edit routine. That routine decides which key-entry control is
' visible (a combo, a text box, or a date picker plus a second box) and presets input mode and
' alignment. All rows share SavedMsg2 and ErrMsg1, and row changes clear them.
Imports System.Data.SqlClient
Imports DocSearcsql.TssRegistry
Imports DocSearcsql.Strings
Imports DocSearcsql.TssRegOpe
Imports DocSearcsql.stfkinsokustr
Imports DocSearcsql.Rk2KinsokuStr

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the width through the ByRef second argument, not a return value, so the caller's
    ''' variable is overwritten in place. Neither parameter has an As clause, so both are Object.
    ''' From 16 upward each extra character adds 14 pixels: 16 gives 216, 17 gives 230, 18 gives 244
    ''' and 19 gives 258.
    ''' </summary>
    Public Sub SettxbWidth(txblength, ByRef txbWidth)   ''2023/04/08 ADD
        ''桁数から入力枠の長さを設定
        Select Case txblength
            ' Only an exact 0 reaches this case, and it gives 146, the narrowest width in the
            ' table.
            Case 0
                txbWidth = 146   ''18    2020/03/16
            Case 16
                txbWidth = 216    '''230  2020/03/16
            Case 17
                txbWidth = 230    '''244  2020/03/16
            Case 18
                txbWidth = 244    '''258  2020/03/16
            Case 19
                txbWidth = 258   '''272  2020/03/16
            ' Every count not listed above falls here, including 1 through 15 and anything over
            ' 19. So a length of 10 and a length of 25 both give 272.
            Case Else
                txbWidth = 272   ''286  2020/03/16
        End Select
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when this button becomes checked and again when it becomes unchecked.
    ''' The Checked test limits the work to the moment row 1 is switched on.
    ''' </summary>
    Private Sub rbt_dspon1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon1.CheckedChanged
        If rbt_dspon1.Checked = True Then
            SavedMsg2.Text = ""
            ' Re-enables the five controls the off handler disabled and shows the key label and
            ' key text box. The row's type is not consulted, and txb_Item1S is not shown again
            ' here, although the off handler hides it.
            txb_ItemName1.Enabled = True
            cbx_SetType1.Enabled = True
            cbx_SetImode1.Enabled = True
            cbx_Setalign1.Enabled = True
            txb_chr1.Enabled = True
            lb_KeyItem1.Visible = True
            txb_KeyItem1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Switching row 1 off disables the same five edit controls the on handler enables. It hides
    ''' the key label, key text box and txb_Item1S, but leaves cbx_KeyItem1 and dtp_KeyItem1 in
    ''' their current visibility.
    ''' </summary>
    Private Sub rbt_dspoff1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff1.CheckedChanged
        If rbt_dspoff1.Checked = True Then
            ' SavedMsg2 is one label shared by every row, so switching any row on or off removes
            ' the message currently shown there.
            SavedMsg2.Text = ""
            txb_ItemName1.Enabled = False
            cbx_SetType1.Enabled = False
            cbx_SetImode1.Enabled = False
            cbx_Setalign1.Enabled = False
            txb_chr1.Enabled = False
            lb_KeyItem1.Visible = False
            txb_KeyItem1.Visible = False
            txb_Item1S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 2 version of the on handler. Each row's handlers touch only controls ending in that
    ''' row's digit, so a copied block must have every digit changed.
    ''' </summary>
    Private Sub rbt_dspon2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon2.CheckedChanged
        If rbt_dspon2.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName2.Enabled = True
            cbx_SetType2.Enabled = True
            cbx_SetImode2.Enabled = True
            cbx_Setalign2.Enabled = True
            txb_chr2.Enabled = True
            lb_KeyItem2.Visible = True
            txb_KeyItem2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 2 off path. It hides txb_Item2S along with the key text box so that a date row's second
    ''' box does not stay visible on a disabled row.
    ''' </summary>
    Private Sub rbt_dspoff2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff2.CheckedChanged
        If rbt_dspoff2.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName2.Enabled = False
            cbx_SetType2.Enabled = False
            cbx_SetImode2.Enabled = False
            cbx_Setalign2.Enabled = False
            txb_chr2.Enabled = False
            lb_KeyItem2.Visible = False
            txb_KeyItem2.Visible = False
            txb_Item2S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 3 on path, with the same Checked guard so that only the newly selected button of the
    ''' pair acts.
    ''' </summary>
    Private Sub rbt_dspon3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon3.CheckedChanged
        If rbt_dspon3.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName3.Enabled = True
            cbx_SetType3.Enabled = True
            cbx_SetImode3.Enabled = True
            cbx_Setalign3.Enabled = True
            txb_chr3.Enabled = True
            lb_KeyItem3.Visible = True
            txb_KeyItem3.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 3 off path. The controls are disabled rather than hidden, so their values stay on screen
    ''' but cannot be edited while the row is off.
    ''' </summary>
    Private Sub rbt_dspoff3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff3.CheckedChanged
        If rbt_dspoff3.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName3.Enabled = False
            cbx_SetType3.Enabled = False
            cbx_SetImode3.Enabled = False
            cbx_Setalign3.Enabled = False
            txb_chr3.Enabled = False
            lb_KeyItem3.Visible = False
            txb_KeyItem3.Visible = False
            txb_Item3S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 4 on path. Like the other rows, it leaves the date picker and key combo untouched.
    ''' </summary>
    Private Sub rbt_dspon4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon4.CheckedChanged
        If rbt_dspon4.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName4.Enabled = True
            cbx_SetType4.Enabled = True
            cbx_SetImode4.Enabled = True
            cbx_Setalign4.Enabled = True
            txb_chr4.Enabled = True
            lb_KeyItem4.Visible = True
            txb_KeyItem4.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 4 off path, which mirrors the row 4 on path except for the extra hiding of txb_Item4S.
    ''' </summary>
    Private Sub rbt_dspoff4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff4.CheckedChanged
        If rbt_dspoff4.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName4.Enabled = False
            cbx_SetType4.Enabled = False
            cbx_SetImode4.Enabled = False
            cbx_Setalign4.Enabled = False
            txb_chr4.Enabled = False
            lb_KeyItem4.Visible = False
            txb_KeyItem4.Visible = False
            txb_Item4S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 5 on path. It enables the name, type, mode, alignment and length controls in the same
    ''' order as the other rows.
    ''' </summary>
    Private Sub rbt_dspon5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon5.CheckedChanged
        If rbt_dspon5.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName5.Enabled = True
            cbx_SetType5.Enabled = True
            cbx_SetImode5.Enabled = True
            cbx_Setalign5.Enabled = True
            txb_chr5.Enabled = True
            lb_KeyItem5.Visible = True
            txb_KeyItem5.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 5 off path, which also clears the shared SavedMsg2 label.
    ''' </summary>
    Private Sub rbt_dspoff5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff5.CheckedChanged
        If rbt_dspoff5.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName5.Enabled = False
            cbx_SetType5.Enabled = False
            cbx_SetImode5.Enabled = False
            cbx_Setalign5.Enabled = False
            txb_chr5.Enabled = False
            lb_KeyItem5.Visible = False
            txb_KeyItem5.Visible = False
            txb_Item5S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 6 on path, acting only on controls ending in 6.
    ''' </summary>
    Private Sub rbt_dspon6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon6.CheckedChanged
        If rbt_dspon6.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName6.Enabled = True
            cbx_SetType6.Enabled = True
            cbx_SetImode6.Enabled = True
            cbx_Setalign6.Enabled = True
            txb_chr6.Enabled = True
            lb_KeyItem6.Visible = True
            txb_KeyItem6.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 6 off path. It hides the key label and key text box along with txb_Item6S.
    ''' </summary>
    Private Sub rbt_dspoff6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff6.CheckedChanged
        If rbt_dspoff6.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName6.Enabled = False
            cbx_SetType6.Enabled = False
            cbx_SetImode6.Enabled = False
            cbx_Setalign6.Enabled = False
            txb_chr6.Enabled = False
            lb_KeyItem6.Visible = False
            txb_KeyItem6.Visible = False
            txb_Item6S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 7 on path. It has no type dispatch of its own; it only restores the enabled state and
    ''' the key text box.
    ''' </summary>
    Private Sub rbt_dspon7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon7.CheckedChanged
        If rbt_dspon7.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName7.Enabled = True
            cbx_SetType7.Enabled = True
            cbx_SetImode7.Enabled = True
            cbx_Setalign7.Enabled = True
            txb_chr7.Enabled = True
            lb_KeyItem7.Visible = True
            txb_KeyItem7.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 7 off path, with the same control set and order as the other off handlers.
    ''' </summary>
    Private Sub rbt_dspoff7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff7.CheckedChanged
        If rbt_dspoff7.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName7.Enabled = False
            cbx_SetType7.Enabled = False
            cbx_SetImode7.Enabled = False
            cbx_Setalign7.Enabled = False
            txb_chr7.Enabled = False
            lb_KeyItem7.Visible = False
            txb_KeyItem7.Visible = False
            txb_Item7S.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Row 8 on path, the last of the eight radio pairs.
    ''' </summary>
    Private Sub rbt_dspon8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon8.CheckedChanged
        If rbt_dspon8.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName8.Enabled = True
            cbx_SetType8.Enabled = True
            cbx_SetImode8.Enabled = True
            cbx_Setalign8.Enabled = True
            txb_chr8.Enabled = True
            lb_KeyItem8.Visible = True
            txb_KeyItem8.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 8 off path. It disables row 8's edit controls and hides its key label, key text box and
    ''' txb_Item8S.
    ''' </summary>
    Private Sub rbt_dspoff8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff8.CheckedChanged
        If rbt_dspoff8.Checked = True Then
            SavedMsg2.Text = ""
            txb_ItemName8.Enabled = False
            cbx_SetType8.Enabled = False
            cbx_SetImode8.Enabled = False
            cbx_Setalign8.Enabled = False
            txb_chr8.Enabled = False
            lb_KeyItem8.Visible = False
            txb_KeyItem8.Visible = False
            txb_Item8S.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Row 1 handles SelectedIndexChanged, whereas rows 2 onward handle TextChanged. Row 1
    ''' therefore reacts only when a different list entry is selected, while the others also react
    ''' when their Text is typed or set from code. The text must match one of the five type names
    ''' exactly; anything else, an empty string included, leaves the row unchanged apart from the
    ''' cleared message.
    ''' </summary>
    Private Sub cbx_SetType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SetType1.SelectedIndexChanged
        SavedMsg2.Text = ""
        Dim ItemType As String = cbx_SetType1.Text

        Select Case ItemType
            Case "リスト"
                edit_リスト1()
                Exit Sub
            Case "文字"
                edit_文字1()
                Exit Sub
            Case "数値"
                edit_数値1()
                Exit Sub
            Case "金額"
                edit_金額1()
                Exit Sub
            Case "日付"
                edit_日付1()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' List layout. The item combo and list box become usable, and input mode is preset to the
    ''' full/half-width setting but stays editable. Alignment is forced to left and locked, since a
    ''' disabled combo keeps the preset text.
    ''' </summary>
    Public Sub edit_リスト1()
        ' ErrMsg1 is a single label for the whole form, so changing the type of any row also
        ' clears an error shown for a different row.
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = True
        txb_chr1.Enabled = True
        lbx_Item1.Visible = True
        cbx_SetImode1.Enabled = True
        cbx_SetImode1.Text = "全角/半角"
        cbx_Setalign1.Enabled = False
        cbx_Setalign1.Text = "左寄せ"
        ' After any edit routine, exactly one of the three key-entry controls is visible. For
        ' lists it is the combo; the text box and date picker are hidden.
        cbx_KeyItem1.Visible = True
        txb_KeyItem1.Visible = False
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
    End Sub
    ''' <summary>
    ''' Text layout. Input mode defaults to full-width and alignment to left, and both stay
    ''' editable. The key text box is aligned left to match that default.
    ''' </summary>
    Public Sub edit_文字1()
        ErrMsg1.Text = ""
        ' The item combo and list box belong to the list type only, so every non-list type
        ' disables the combo and hides the list box.
        cbx_Item1.Enabled = False
        txb_chr1.Enabled = True
        lbx_Item1.Visible = False
        cbx_SetImode1.Enabled = True
        cbx_SetImode1.Text = "全角（あ）"
        cbx_Setalign1.Enabled = True
        cbx_Setalign1.Text = "左寄せ"
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = True
        txb_KeyItem1.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
    End Sub
    ''' <summary>
    ''' Number layout. Input mode is preset to half-width and then locked by disabling the combo.
    ''' Alignment defaults to right but stays editable, and the key text box is right-aligned to
    ''' match.
    ''' </summary>
    Public Sub edit_数値1()
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = False
        txb_chr1.Enabled = True
        lbx_Item1.Visible = False
        cbx_SetImode1.Enabled = False
        cbx_SetImode1.Text = "半角(A)"
        cbx_Setalign1.Enabled = True
        cbx_Setalign1.Text = "右寄せ"
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = True
        txb_KeyItem1.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
    End Sub
    ''' <summary>
    ''' Applies exactly the same settings as edit_数値1, so numbers and amounts look identical on this
    ''' screen. A change to one routine needs the same change in the other to keep them alike.
    ''' </summary>
    Public Sub edit_金額1()
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = False
        txb_chr1.Enabled = True
        lbx_Item1.Visible = False
        cbx_SetImode1.Enabled = False
        cbx_SetImode1.Text = "半角(A)"
        cbx_Setalign1.Enabled = True
        cbx_Setalign1.Text = "右寄せ"
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = True
        txb_KeyItem1.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
    End Sub
    ''' <summary>
    ''' Date layout. Every edit setting is locked, and mode and alignment are emptied rather than
    ''' preset. Date is the only type that shows txb_Item1S, which appears together with the date
    ''' picker. TextAlign is left alone because the key text box is hidden.
    ''' </summary>
    Public Sub edit_日付1()
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = False
        txb_chr1.Enabled = False
        lbx_Item1.Visible = False
        cbx_SetImode1.Enabled = False
        cbx_SetImode1.Text = ""
        cbx_Setalign1.Enabled = False
        cbx_Setalign1.Text = ""
        ' Only the date path clears the length text. If a row switches from 日付 back to 文字, the
        ' length box starts empty, while switches between the other types keep the typed length.
        txb_chr1.Text = ""
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = False
        txb_Item1S.Visible = True
        dtp_KeyItem1.Visible = True
    End Sub

    ''' <summary>
    ''' Because this handler is tied to TextChanged, it runs on every change of the combo's text,
    ''' not only when a list entry is picked. Text that matches none of the five names does nothing
    ''' beyond clearing SavedMsg2.
    ''' </summary>
    Private Sub cbx_SetType2_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType2.TextChanged
        SavedMsg2.Text = ""
        Dim ItemType As String = cbx_SetType2.Text

        Select Case ItemType
            Case "リスト"
                edit_リスト2()
                Exit Sub
            Case "文字"
                edit_文字2()
                Exit Sub
            Case "数値"
                edit_数値2()
                Exit Sub
            Case "金額"
                edit_金額2()
                Exit Sub
            Case "日付"
                edit_日付2()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Row 2 list layout. Afterwards cbx_KeyItem2 is the only visible key control, and alignment is
    ''' locked at 左寄せ.
    ''' </summary>
    Public Sub edit_リスト2()
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = True
        txb_chr2.Enabled = True
        lbx_Item2.Visible = True
        cbx_SetImode2.Enabled = True
        cbx_SetImode2.Text = "全角/半角"
        cbx_Setalign2.Enabled = False
        cbx_Setalign2.Text = "左寄せ"
        cbx_KeyItem2.Visible = True
        txb_KeyItem2.Visible = False
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 2 text layout. It is the only type where both input mode and alignment remain editable.
    ''' </summary>
    Public Sub edit_文字2()
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False
        txb_chr2.Enabled = True
        lbx_Item2.Visible = False
        cbx_SetImode2.Enabled = True
        cbx_SetImode2.Text = "全角（あ）"
        cbx_Setalign2.Enabled = True
        cbx_Setalign2.Text = "左寄せ"
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = True
        txb_KeyItem2.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 2 number layout. For example, switching 文字 to 数値 changes mode from 全角（あ） to 半角(A) and
    ''' locks it, and flips alignment from 左寄せ to 右寄せ along with the key box's TextAlign.
    ''' </summary>
    Public Sub edit_数値2()
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False
        txb_chr2.Enabled = True
        lbx_Item2.Visible = False
        cbx_SetImode2.Enabled = False
        cbx_SetImode2.Text = "半角(A)"
        cbx_Setalign2.Enabled = True
        cbx_Setalign2.Text = "右寄せ"
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = True
        txb_KeyItem2.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 2 amount layout. It matches edit_数値2 setting for setting.
    ''' </summary>
    Public Sub edit_金額2()
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False
        txb_chr2.Enabled = True
        lbx_Item2.Visible = False
        cbx_SetImode2.Enabled = False
        cbx_SetImode2.Text = "半角(A)"
        cbx_Setalign2.Enabled = True
        cbx_Setalign2.Text = "右寄せ"
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = True
        txb_KeyItem2.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 2 date layout. Switching from 数値 to 日付 empties the mode, alignment and length texts,
    ''' hides txb_KeyItem2, and shows dtp_KeyItem2 plus txb_Item2S.
    ''' </summary>
    Public Sub edit_日付2()
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False
        txb_chr2.Enabled = False
        lbx_Item2.Visible = False
        cbx_SetImode2.Enabled = False
        cbx_SetImode2.Text = ""
        cbx_Setalign2.Enabled = False
        cbx_Setalign2.Text = ""
        txb_chr2.Text = ""
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = False
        txb_Item2S.Visible = True
        dtp_KeyItem2.Visible = True
    End Sub

    ''' <summary>
    ''' Row 3 type dispatch. It reads cbx_SetType3.Text once and calls the matching row 3 routine.
    ''' </summary>
    Private Sub cbx_SetType3_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType3.TextChanged
        SavedMsg2.Text = ""
        Dim ItemType As String = cbx_SetType3.Text

        Select Case ItemType
            Case "リスト"
                edit_リスト3()
                Exit Sub
            Case "文字"
                edit_文字3()
                Exit Sub
            Case "数値"
                edit_数値3()
                Exit Sub
            Case "金額"
                edit_金額3()
                Exit Sub
            Case "日付"
                edit_日付3()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Row 3 list layout. The mode combo stays enabled, but the alignment combo is disabled after
    ''' being set to left.
    ''' </summary>
    Public Sub edit_リスト3()
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = True
        txb_chr3.Enabled = True
        lbx_Item3.Visible = True
        cbx_SetImode3.Enabled = True
        cbx_SetImode3.Text = "全角/半角"
        cbx_Setalign3.Enabled = False
        cbx_Setalign3.Text = "左寄せ"
        cbx_KeyItem3.Visible = True
        txb_KeyItem3.Visible = False
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 3 text layout. txb_KeyItem3 is shown and left-aligned, and the combo and date picker are
    ''' hidden.
    ''' </summary>
    Public Sub edit_文字3()
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False
        txb_chr3.Enabled = True
        lbx_Item3.Visible = False
        cbx_SetImode3.Enabled = True
        cbx_SetImode3.Text = "全角（あ）"
        cbx_Setalign3.Enabled = True
        cbx_Setalign3.Text = "左寄せ"
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = True
        txb_KeyItem3.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 3 number layout. The length box stays enabled, so a digit count can still be entered for
    ''' numbers.
    ''' </summary>
    Public Sub edit_数値3()
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False
        txb_chr3.Enabled = True
        lbx_Item3.Visible = False
        cbx_SetImode3.Enabled = False
        cbx_SetImode3.Text = "半角(A)"
        cbx_Setalign3.Enabled = True
        cbx_Setalign3.Text = "右寄せ"
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = True
        txb_KeyItem3.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 3 amount layout. It is identical to the number layout for row 3.
    ''' </summary>
    Public Sub edit_金額3()
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False
        txb_chr3.Enabled = True
        lbx_Item3.Visible = False
        cbx_SetImode3.Enabled = False
        cbx_SetImode3.Text = "半角(A)"
        cbx_Setalign3.Enabled = True
        cbx_Setalign3.Text = "右寄せ"
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = True
        txb_KeyItem3.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 3 date layout. The length box is both disabled and cleared, so a date row carries no
    ''' length value.
    ''' </summary>
    Public Sub edit_日付3()
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False
        txb_chr3.Enabled = False
        lbx_Item3.Visible = False
        cbx_SetImode3.Enabled = False
        cbx_SetImode3.Text = ""
        cbx_Setalign3.Enabled = False
        cbx_Setalign3.Text = ""
        txb_chr3.Text = ""
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = False
        txb_Item3S.Visible = True
        dtp_KeyItem3.Visible = True
    End Sub

    ''' <summary>
    ''' Row 4 type dispatch. It uses the same exact-match rule on the five type names as the other
    ''' rows.
    ''' </summary>
    Private Sub cbx_SetType4_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType4.TextChanged
        SavedMsg2.Text = ""
        Dim ItemType As String = cbx_SetType4.Text

        Select Case ItemType
            Case "リスト"
                edit_リスト4()
                Exit Sub
            Case "文字"
                edit_文字4()
                Exit Sub
            Case "数値"
                edit_数値4()
                Exit Sub
            Case "金額"
                edit_金額4()
                Exit Sub
            Case "日付"
                edit_日付4()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Row 4 list layout. cbx_Item4 is enabled and lbx_Item4 is shown, which happens only for this
    ''' type.
    ''' </summary>
    Public Sub edit_リスト4()
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = True
        txb_chr4.Enabled = True
        lbx_Item4.Visible = True
        cbx_SetImode4.Enabled = True
        cbx_SetImode4.Text = "全角/半角"
        cbx_Setalign4.Enabled = False
        cbx_Setalign4.Text = "左寄せ"
        cbx_KeyItem4.Visible = True
        txb_KeyItem4.Visible = False
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 4 text layout, with full-width input and left alignment as editable defaults.
    ''' </summary>
    Public Sub edit_文字4()
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False
        txb_chr4.Enabled = True
        lbx_Item4.Visible = False
        cbx_SetImode4.Enabled = True
        cbx_SetImode4.Text = "全角（あ）"
        cbx_Setalign4.Enabled = True
        cbx_Setalign4.Text = "左寄せ"
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = True
        txb_KeyItem4.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 4 number layout. The input mode is fixed at 半角(A) and cannot be changed by the user.
    ''' </summary>
    Public Sub edit_数値4()
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False
        txb_chr4.Enabled = True
        lbx_Item4.Visible = False
        cbx_SetImode4.Enabled = False
        cbx_SetImode4.Text = "半角(A)"
        cbx_Setalign4.Enabled = True
        cbx_Setalign4.Text = "右寄せ"
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = True
        txb_KeyItem4.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 4 amount layout, with the same right-aligned, half-width setup as numbers.
    ''' </summary>
    Public Sub edit_金額4()
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False
        txb_chr4.Enabled = True
        lbx_Item4.Visible = False
        cbx_SetImode4.Enabled = False
        cbx_SetImode4.Text = "半角(A)"
        cbx_Setalign4.Enabled = True
        cbx_Setalign4.Text = "右寄せ"
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = True
        txb_KeyItem4.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 4 date layout. txb_Item4S and dtp_KeyItem4 become visible together, and the three other
    ''' key-related controls stay hidden.
    ''' </summary>
    Public Sub edit_日付4()
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False
        txb_chr4.Enabled = False
        lbx_Item4.Visible = False
        cbx_SetImode4.Enabled = False
        cbx_SetImode4.Text = ""
        cbx_Setalign4.Enabled = False
        cbx_Setalign4.Text = ""
        txb_chr4.Text = ""
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = False
        txb_Item4S.Visible = True
        dtp_KeyItem4.Visible = True
    End Sub

    ''' <summary>
    ''' Row 5 type dispatch. Each case ends the handler right after its routine runs, so only one
    ''' layout is applied per change.
    ''' </summary>
    Private Sub cbx_SetType5_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType5.TextChanged
        SavedMsg2.Text = ""
        Dim ItemType As String = cbx_SetType5.Text

        Select Case ItemType
            Case "リスト"
                edit_リスト5()
                Exit Sub
            Case "文字"
                edit_文字5()
                Exit Sub
            Case "数値"
                edit_数値5()
                Exit Sub
            Case "金額"
                edit_金額5()
                Exit Sub
            Case "日付"
                edit_日付5()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Row 5 list layout. The mode combo keeps the 全角/半角 preset but can still be changed.
    ''' </summary>
    Public Sub edit_リスト5()
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = True
        txb_chr5.Enabled = True
        lbx_Item5.Visible = True
        cbx_SetImode5.Enabled = True
        cbx_SetImode5.Text = "全角/半角"
        cbx_Setalign5.Enabled = False
        cbx_Setalign5.Text = "左寄せ"
        cbx_KeyItem5.Visible = True
        txb_KeyItem5.Visible = False
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 5 text layout. It left-aligns txb_KeyItem5 in step with the 左寄せ default.
    ''' </summary>
    Public Sub edit_文字5()
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False
        txb_chr5.Enabled = True
        lbx_Item5.Visible = False
        cbx_SetImode5.Enabled = True
        cbx_SetImode5.Text = "全角（あ）"
        cbx_Setalign5.Enabled = True
        cbx_Setalign5.Text = "左寄せ"
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = True
        txb_KeyItem5.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 5 number layout. It right-aligns txb_KeyItem5 in step with the 右寄せ default.
    ''' </summary>
    Public Sub edit_数値5()
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False
        txb_chr5.Enabled = True
        lbx_Item5.Visible = False
        cbx_SetImode5.Enabled = False
        cbx_SetImode5.Text = "半角(A)"
        cbx_Setalign5.Enabled = True
        cbx_Setalign5.Text = "右寄せ"
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = True
        txb_KeyItem5.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 5 amount layout. It repeats the number settings for row 5.
    ''' </summary>
    Public Sub edit_金額5()
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False
        txb_chr5.Enabled = True
        lbx_Item5.Visible = False
        cbx_SetImode5.Enabled = False
        cbx_SetImode5.Text = "半角(A)"
        cbx_Setalign5.Enabled = True
        cbx_Setalign5.Text = "右寄せ"
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = True
        txb_KeyItem5.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
    End Sub
    ''' <summary>
    ''' Row 5 date layout. It locks mode and alignment with empty text and switches the key entry to
    ''' dtp_KeyItem5.
    ''' </summary>
    Public Sub edit_日付5()
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False
        txb_chr5.Enabled = False
        lbx_Item5.Visible = False
        cbx_SetImode5.Enabled = False
        cbx_SetImode5.Text = ""
        cbx_Setalign5.Enabled = False
        cbx_Setalign5.Text = ""
        txb_chr5.Text = ""
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = False
        txb_Item5S.Visible = True
        dtp_KeyItem5.Visible = True
    End Sub

    ''' <summary>
    ''' Row 6 type dispatch. It clears SavedMsg2 before deciding on the layout, so the message is
    ''' cleared even when no type matches.
    ''' </summary>
    Private Sub cbx_SetType6_TextChanged(sender As Object, e As EventArgs) Handles cbx_SetType6.TextChanged
        SavedMsg2.Text = ""
        Dim ItemType As String = cbx_SetType6.Text

        Select Case ItemType
            Case "リスト"
                edit_リスト6()
                Exit Sub
            Case "文字"
                edit_文字6()
                Exit Sub
            Case "数値"
                edit_数値6()
                Exit Sub
            Case "金額"
                edit_金額6()
                Exit Sub
            Case "日付"
                edit_日付6()
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Row 6 list layout. Afterwards the only visible key control for the row is the combo, and
    ''' txb_Item6S is hidden.
    ''' </summary>
    Public Sub edit_リスト6()
        ErrMsg1.Text = ""
        cbx_Item6.Enabled = True
        txb_chr6.Enabled = True
        lbx_Item6.Visible = True
        cbx_SetImode6.Enabled = True
        cbx_SetImode6.Text = "全角/半角"
        cbx_Setalign6.Enabled = False
        cbx_Setalign6.Text = "左寄せ"
        cbx_KeyItem6.Visible = True
        txb_KeyItem6.Visible = False
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False
    End Sub

End Class
