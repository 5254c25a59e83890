' Handles item entry on the search-item edit form for eight parallel item slots. Each slot has an
' item combo, a key-item combo, a list box, a name text box with two name labels, and a
' character-count text box. Add_cbxItems acts on whichever control has focus: it copies typed
' values into that slot's lists or labels, or moves focus from name to count to the next slot's
' name. Picking an entry in any item combo records it in the shared field DeleteString, and
' pressing Delete in a slot's combo removes that string from the slot's three lists. Count boxes
' check for a 1 to 24 count, size the slot's key text box and combo from it, and store the text in
' that slot's KeyWidth field.
Imports System.Data.SqlClient
Imports System.Data.ConnectionState

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Branches on the Name of Me.ActiveControl, so what a call does depends entirely on which
    ''' control has focus at that moment. A focused control not listed below, such as txb_chr8,
    ''' makes the call do nothing. Because name boxes pass focus to count boxes and count boxes pass
    ''' it to the next name box, repeated calls walk through slots 1 to 8 in order.
    ''' </summary>
    Public Sub Add_cbxItems()
        Dim WstrStr As String        '一時的な文字列保管場所

        Select Case Me.ActiveControl.Name
            ' Listed but empty, so a call made while the storage combo has focus changes nothing.
            Case "cbx_Storage"

            Case "cbx_DocKind"
                '　文書種類
                If cbx_DocKind.Text <> "" Then
                    ' FindStringExact returns -1 when no item matches the text exactly (ignoring
                    ' case), so a document kind already in the list is not added a second time.
                    If cbx_DocKind.FindStringExact(cbx_DocKind.Text) = -1 Then
                        ' The text is saved in WstrStr before the box is cleared and focus moves
                        ' to txb_ItemName1, then written back. The combo therefore ends up showing
                        ' the value just added while focus has already left it.
                        WstrStr = cbx_DocKind.Text
                        cbx_DocKind.Items.Add(cbx_DocKind.Text)
                        cbx_DocKind.Text = ""
                        txb_ItemName1.Focus()
                        cbx_DocKind.Text = WstrStr
                    End If
                End If
            ' Unlike the document kind case, there is no duplicate check here. Entering the same
            ' text twice adds it twice to cbx_Item1, cbx_KeyItem1 and lbx_Item1, while empty text
            ' adds nothing.
            Case "cbx_Item1"
                If cbx_Item1.Text <> "" Then
                    cbx_Item1.Items.Add(cbx_Item1.Text)
                    cbx_KeyItem1.Items.Add(cbx_Item1.Text)
                    lbx_Item1.Items.Add(cbx_Item1.Text)
                    ' Clearing the text leaves focus in the same combo, ready for the next value
                    ' of this slot.
                    cbx_Item1.Text = ""
                End If
            Case "cbx_Item2"
                If cbx_Item2.Text <> "" Then
                    cbx_Item2.Items.Add(cbx_Item2.Text)
                    cbx_KeyItem2.Items.Add(cbx_Item2.Text)
                    lbx_Item2.Items.Add(cbx_Item2.Text)
                    cbx_Item2.Text = ""
                End If
            Case "cbx_Item3"
                If cbx_Item3.Text <> "" Then
                    cbx_Item3.Items.Add(cbx_Item3.Text)
                    cbx_KeyItem3.Items.Add(cbx_Item3.Text)
                    lbx_Item3.Items.Add(cbx_Item3.Text)
                    cbx_Item3.Text = ""
                End If
            Case "cbx_Item4"
                If cbx_Item4.Text <> "" Then
                    cbx_Item4.Items.Add(cbx_Item4.Text)
                    cbx_KeyItem4.Items.Add(cbx_Item4.Text)
                    lbx_Item4.Items.Add(cbx_Item4.Text)
                    cbx_Item4.Text = ""
                End If
            Case "cbx_Item5"
                If cbx_Item5.Text <> "" Then
                    cbx_Item5.Items.Add(cbx_Item5.Text)
                    cbx_KeyItem5.Items.Add(cbx_Item5.Text)
                    lbx_Item5.Items.Add(cbx_Item5.Text)
                    cbx_Item5.Text = ""
                End If
            Case "cbx_Item6"
                If cbx_Item6.Text <> "" Then
                    cbx_Item6.Items.Add(cbx_Item6.Text)
                    cbx_KeyItem6.Items.Add(cbx_Item6.Text)
                    lbx_Item6.Items.Add(cbx_Item6.Text)
                    cbx_Item6.Text = ""
                End If
            Case "cbx_Item7"
                If cbx_Item7.Text <> "" Then
                    cbx_Item7.Items.Add(cbx_Item7.Text)
                    cbx_KeyItem7.Items.Add(cbx_Item7.Text)
                    lbx_Item7.Items.Add(cbx_Item7.Text)
                    cbx_Item7.Text = ""
                End If
            Case "cbx_Item8"
                If cbx_Item8.Text <> "" Then
                    cbx_Item8.Items.Add(cbx_Item8.Text)
                    ' Cbx_KeyItem8 differs only in letter case; Visual Basic identifiers ignore
                    ' case, so the capital C makes no difference to the compiler.
                    Cbx_KeyItem8.Items.Add(cbx_Item8.Text)
                    lbx_Item8.Items.Add(cbx_Item8.Text)
                    cbx_Item8.Text = ""
                End If

            '---------------------------------
            '　「項目名」
            '---------------------------------

            Case "txb_ItemName1"
                ' The name is copied to both labels even when it is empty, unlike
                ' txb_ItemName1_TextChanged, which skips empty text. Focus then moves on to this
                ' slot's count box.
                lb_ItemName1.Text = txb_ItemName1.Text
                lb_KeyItem1.Text = txb_ItemName1.Text
                txb_chr1.Focus()

            Case "txb_ItemName2"
                lb_ItemName2.Text = txb_ItemName2.Text
                lb_KeyItem2.Text = txb_ItemName2.Text
                txb_chr2.Focus()

            Case "txb_ItemName3"
                lb_ItemName3.Text = txb_ItemName3.Text
                lb_KeyItem3.Text = txb_ItemName3.Text
                txb_chr3.Focus()

            Case "txb_ItemName4"
                lb_ItemName4.Text = txb_ItemName4.Text
                lb_KeyItem4.Text = txb_ItemName4.Text
                txb_chr4.Focus()

            Case "txb_ItemName5"
                lb_ItemName5.Text = txb_ItemName5.Text
                lb_KeyItem5.Text = txb_ItemName5.Text
                txb_chr5.Focus()

            Case "txb_ItemName6"
                lb_ItemName6.Text = txb_ItemName6.Text
                lb_KeyItem6.Text = txb_ItemName6.Text
                txb_chr6.Focus()

            Case "txb_ItemName7"
                lb_ItemName7.Text = txb_ItemName7.Text
                lb_KeyItem7.Text = txb_ItemName7.Text
                txb_chr7.Focus()

            Case "txb_ItemName8"
                lb_ItemName8.Text = txb_ItemName8.Text
                lb_KeyItem8.Text = txb_ItemName8.Text
                txb_chr8.Focus()

            '---------------------------------
            '　「項目入力サイズ」
            '---------------------------------
            Case "txb_chr1"
                ' Each count box passes focus to the next slot's name box; txb_chr8 has no case,
                ' so after slot 8 focus stays where it is.
                txb_ItemName2.Focus()

            Case "txb_chr2"
                txb_ItemName3.Focus()

            Case "txb_chr3"
                txb_ItemName4.Focus()

            Case "txb_chr4"
                txb_ItemName5.Focus()

            Case "txb_chr5"
                txb_ItemName6.Focus()

            Case "txb_chr6"
                txb_ItemName7.Focus()

            Case "txb_chr7"
                txb_ItemName8.Focus()

        End Select

    End Sub
    ''' <summary>
    ''' Records the picked item in DeleteString, a field written by all eight item-combo handlers,
    ''' so it holds the item most recently selected in whichever combo changed last.
    ''' </summary>
    Private Sub cbx_Item1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item1.SelectedIndexChanged

        ' SelectedItem is Nothing when the combo's selection is cleared, and DeleteString then
        ' takes that value.
        DeleteString = cbx_Item1.SelectedItem

    End Sub

    Private Sub cbx_Item2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item2.SelectedIndexChanged

        DeleteString = cbx_Item2.SelectedItem

    End Sub

    Private Sub cbx_Item3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item3.SelectedIndexChanged

        DeleteString = cbx_Item3.SelectedItem

    End Sub

    Private Sub cbx_Item4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item4.SelectedIndexChanged

        DeleteString = cbx_Item4.SelectedItem

    End Sub

    Private Sub cbx_Item5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item5.SelectedIndexChanged

        DeleteString = cbx_Item5.SelectedItem
    End Sub

    Private Sub cbx_Item6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item6.SelectedIndexChanged

        DeleteString = cbx_Item6.SelectedItem
    End Sub

    Private Sub cbx_Item7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item7.SelectedIndexChanged

        DeleteString = cbx_Item7.SelectedItem
    End Sub

    Private Sub cbx_Item8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_Item8.SelectedIndexChanged

        DeleteString = cbx_Item8.SelectedItem
    End Sub

    ''' <summary>
    ''' Delete removes DeleteString from this slot's three lists. Because DeleteString is shared, it
    ''' may be an item picked in another slot. Items.Remove ignores an object that is not in the
    ''' list, so in that case this slot stays unchanged.
    ''' </summary>
    Private Sub cbx_Item1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' DeleteString is not reset after removal, so pressing Delete again tries to remove
            ' the same string.
            cbx_Item1.Items.Remove(DeleteString)
            cbx_KeyItem1.Items.Remove(DeleteString)
            lbx_Item1.Items.Remove(DeleteString)
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 1 for slot 2's lists; the string removed is whatever DeleteString last held,
    ''' from any slot.
    ''' </summary>
    Private Sub cbx_Item2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item2.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item2.Items.Remove(DeleteString)
            cbx_KeyItem2.Items.Remove(DeleteString)
            lbx_Item2.Items.Remove(DeleteString)
        End If
    End Sub

    Private Sub cbx_Item3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item3.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item3.Items.Remove(DeleteString)
            cbx_KeyItem3.Items.Remove(DeleteString)
            lbx_Item3.Items.Remove(DeleteString)
        End If
    End Sub

    Private Sub cbx_Item4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item4.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item4.Items.Remove(DeleteString)
            cbx_KeyItem4.Items.Remove(DeleteString)
            lbx_Item4.Items.Remove(DeleteString)
        End If
    End Sub

    Private Sub cbx_Item5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item5.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item5.Items.Remove(DeleteString)
            cbx_KeyItem5.Items.Remove(DeleteString)
            lbx_Item5.Items.Remove(DeleteString)
        End If
    End Sub

    Private Sub cbx_Item6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item6.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item6.Items.Remove(DeleteString)
            cbx_KeyItem6.Items.Remove(DeleteString)
            lbx_Item6.Items.Remove(DeleteString)
        End If
    End Sub

    Private Sub cbx_Item7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item7.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item7.Items.Remove(DeleteString)
            cbx_KeyItem7.Items.Remove(DeleteString)
            lbx_Item7.Items.Remove(DeleteString)
        End If
    End Sub

    ''' <summary>
    ''' Same removal for slot 8, whose key combo is referenced as Cbx_KeyItem8.
    ''' </summary>
    Private Sub cbx_Item8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_Item8.KeyDown
        If e.KeyCode = Keys.Delete Then
            cbx_Item8.Items.Remove(DeleteString)
            Cbx_KeyItem8.Items.Remove(DeleteString)
            lbx_Item8.Items.Remove(DeleteString)
        End If
    End Sub

    ''' <summary>
    ''' Keeps lb_KeyItem1 in step with the name as it is typed. Emptying the box leaves the label
    ''' showing the last non-empty name, and lb_ItemName1 is updated only through Add_cbxItems.
    ''' </summary>
    Private Sub txb_ItemName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName1.TextChanged
        If txb_ItemName1.Text <> "" Then
            lb_KeyItem1.Text = txb_ItemName1.Text
        End If
    End Sub

    Private Sub txb_ItemName2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName2.TextChanged
        If txb_ItemName2.Text <> "" Then
            lb_KeyItem2.Text = txb_ItemName2.Text
        End If
    End Sub

    Private Sub txb_ItemName3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName3.TextChanged
        If txb_ItemName3.Text <> "" Then
            lb_KeyItem3.Text = txb_ItemName3.Text
        End If
    End Sub

    Private Sub txb_ItemName4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName4.TextChanged
        If txb_ItemName4.Text <> "" Then
            lb_KeyItem4.Text = txb_ItemName4.Text
        End If
    End Sub
    Private Sub txb_ItemName5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName5.TextChanged
        If txb_ItemName5.Text <> "" Then
            lb_KeyItem5.Text = txb_ItemName5.Text
        End If
    End Sub
    Private Sub txb_ItemName6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName6.TextChanged
        If txb_ItemName6.Text <> "" Then
            lb_KeyItem6.Text = txb_ItemName6.Text
        End If
    End Sub
    Private Sub txb_ItemName7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName7.TextChanged
        If txb_ItemName7.Text <> "" Then
            lb_KeyItem7.Text = txb_ItemName7.Text
        End If
    End Sub
    Private Sub txb_ItemName8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_ItemName8.TextChanged
        If txb_ItemName8.Text <> "" Then
            lb_KeyItem8.Text = txb_ItemName8.Text
        End If
    End Sub

    ''' <summary>
    ''' Sizes slot 1's key text box and combo from the character count typed in txb_chr1. Empty text
    ''' sets both widths to 146. A count from 1 to 15 uses the formula below, and 16 to 24 is handed
    ''' to SettxbWidth. Any other value, or text that Int32.Parse rejects, shows the error and
    ''' leaves the widths and KeyWidth1 as they were.
    ''' </summary>
    Private Sub txb_chr1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr1.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        ' InfoMsg1 and ErrMsg1 are shared by all eight count boxes, so editing any of them clears
        ' a message left by another slot.
        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        ' This path exits before KeyWidth1 is set, so KeyWidth1 keeps its last valid value. The
        ' combo also gets 146 here, rather than the text box width plus 14.
        If txb_chr1.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem1.Width = 146
            cbx_KeyItem1.Width = 146
            Exit Sub
        End If
        Try
            ' Int32.Parse throws on non-numeric text or on a value outside the Int32 range, and
            ' the Catch below turns either into the same range message. Surrounding spaces and a
            ' leading sign are accepted, so " +5" parses as 5.
            stxb = System.Int32.Parse(txb_chr1.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If

            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If

            ' After the two checks above, stxb is between 1 and 24. Each character adds 14 pixels
            ' to a base of 20: a count of 1 gives 20, 3 gives 48, and 15 gives 216.
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                ' For counts 16 to 24, the width comes from SettxbWidth, which receives wInt as
                ' its second argument; wInt starts at 0.
                SettxbWidth(stxb, wInt)
            End If

        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try

        ' The combo is made 14 pixels wider than the text box, so a count of 3 gives widths of 48
        ' and 62.
        txb_KeyItem1.Width = wInt
        cbx_KeyItem1.Width = wInt + 14

        ' Stores the text as typed, not the parsed number, and only once it has passed the checks.
        ' A value such as " 5" is therefore kept with its space.
        KeyWidth1 = txb_chr1.Text
        ' Moves the text box to the top of the z-order among its siblings, so it is drawn over the
        ' combo wherever the two overlap.
        txb_KeyItem1.BringToFront()

    End Sub

    ''' <summary>
    ''' Applies the same rules as txb_chr1_TextChanged to slot 2: checks for 1 to 24, sizes
    ''' txb_KeyItem2 and cbx_KeyItem2, and stores KeyWidth2.
    ''' </summary>
    Private Sub txb_chr2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr2.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr2.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem2.Width = 146
            cbx_KeyItem2.Width = 146
            Exit Sub
        End If
        Try
            stxb = System.Int32.Parse(txb_chr2.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If

            ' A count of 2 gives (2-1)*14+20 = 34 for the text box and 48 for the combo.
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If

        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try

        txb_KeyItem2.Width = wInt
        cbx_KeyItem2.Width = wInt + 14

        KeyWidth2 = txb_chr2.Text

        txb_KeyItem2.BringToFront()

    End Sub

    ''' <summary>
    ''' Slot 3 version of the count handler; an error leaves txb_KeyItem3, cbx_KeyItem3 and
    ''' KeyWidth3 unchanged.
    ''' </summary>
    Private Sub txb_chr3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr3.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr3.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem3.Width = 146
            cbx_KeyItem3.Width = 146
            Exit Sub
        End If
        Try
            stxb = System.Int32.Parse(txb_chr3.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If

            ' A count of 10 gives 9*14+20 = 146 here, the same width the empty case uses.
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If

        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try

        txb_KeyItem3.Width = wInt
        cbx_KeyItem3.Width = wInt + 14

        KeyWidth3 = txb_chr3.Text

        txb_KeyItem3.BringToFront()
    End Sub


    ''' <summary>
    ''' Slot 4 version of the count handler, with the same 146 default, 1 to 24 range and 14-pixel
    ''' steps.
    ''' </summary>
    Private Sub txb_chr4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr4.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr4.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem4.Width = 146
            cbx_KeyItem4.Width = 146
            Exit Sub
        End If
        Try
            stxb = System.Int32.Parse(txb_chr4.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If

            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If

        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try

        txb_KeyItem4.Width = wInt
        cbx_KeyItem4.Width = wInt + 14

        KeyWidth4 = txb_chr4.Text

        txb_KeyItem4.BringToFront()

    End Sub

    ''' <summary>
    ''' Slot 5 version; an out-of-range value such as 30 shows the error without touching
    ''' txb_KeyItem5 or KeyWidth5.
    ''' </summary>
    Private Sub txb_chr5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr5.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr5.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem5.Width = 146
            cbx_KeyItem5.Width = 146
            Exit Sub
        End If


        Try
            stxb = System.Int32.Parse(txb_chr5.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            ' A count of 5 gives 4*14+20 = 76 for the text box and 90 for the combo.
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If
        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try


        txb_KeyItem5.Width = wInt
        cbx_KeyItem5.Width = wInt + 14

        KeyWidth5 = txb_chr5.Text

        txb_KeyItem5.BringToFront()

    End Sub

    ''' <summary>
    ''' Slot 6 version; zero or a negative count is rejected by the first check, before any width is
    ''' computed.
    ''' </summary>
    Private Sub txb_chr6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr6.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr6.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem6.Width = 146
            cbx_KeyItem6.Width = 146
            Exit Sub
        End If


        Try
            stxb = System.Int32.Parse(txb_chr6.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If

        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try

        txb_KeyItem6.Width = wInt
        cbx_KeyItem6.Width = wInt + 14

        KeyWidth6 = txb_chr6.Text

        txb_KeyItem6.BringToFront()
    End Sub

    ''' <summary>
    ''' Slot 7 version; the widths for counts from 16 to 24 come from SettxbWidth, as in the other
    ''' slots.
    ''' </summary>
    Private Sub txb_chr7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr7.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr7.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem7.Width = 146
            cbx_KeyItem7.Width = 146
            Exit Sub
        End If


        Try
            stxb = System.Int32.Parse(txb_chr7.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If
        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try

        txb_KeyItem7.Width = wInt
        cbx_KeyItem7.Width = wInt + 14

        KeyWidth7 = txb_chr7.Text

        txb_KeyItem7.BringToFront()

    End Sub

    ''' <summary>
    ''' Slot 8 version, using Cbx_KeyItem8 for the combo in both the empty case and the normal case.
    ''' </summary>
    Private Sub txb_chr8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_chr8.TextChanged
        Dim stxb As Integer
        Dim wInt As Integer

        InfoMsg1.Text = ""     'ｴﾗｰの表示をクリア
        ErrMsg1.Text = ""

        If txb_chr8.Text = "" Then '空白の場合、MAX幅にする とりあえず
            txb_KeyItem8.Width = 146
            Cbx_KeyItem8.Width = 146
            Exit Sub
        End If

        Try
            stxb = System.Int32.Parse(txb_chr8.Text)  '項目の1番目の桁数を変換　①
            If stxb <= 0 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 24 Then
                ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
                Exit Sub
            End If
            If stxb > 0 And stxb < 16 Then
                wInt = (stxb - 1) * 14 + 20
            Else
                SettxbWidth(stxb, wInt)
            End If
        Catch ex As System.Exception
            ErrMsg1.Text = ("文字数は半角で1～24の値を入力してください")
            Exit Sub
        End Try


        ' A count of 15 gives 216 for txb_KeyItem8 and 230 for Cbx_KeyItem8.
        txb_KeyItem8.Width = wInt

        Cbx_KeyItem8.Width = wInt + 14

        KeyWidth8 = txb_chr8.Text

        txb_KeyItem8.BringToFront()
    End Sub

End Class
