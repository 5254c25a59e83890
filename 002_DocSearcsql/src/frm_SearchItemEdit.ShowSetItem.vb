' Builds the item-settings screen for a chosen document kind from that kind's item-definition CSV
' file. Show_SetItem reads the file through Master.StackDBlist and splits each of its eight
' entries into the form's shared fields for slots 1 to 8: KeyDsp, KeyName, KeyType, KeyWidth,
' imeMode and TextAlign. It then pushes those fields into each slot's text boxes, labels, radio
' buttons and combo boxes. EditTypeText, EditImode and EditAlign turn the one-letter codes from
' the file into the Japanese captions shown in the combo boxes. The remaining methods switch
' between the plain, _m and _e variants of the save and file-name buttons by toggling Visible.
Imports System.IO

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    '【設定内容に従って画面を構成する】
    Public Sub Show_SetItem()

        ' Stack_cbxItem runs before any check on the document kind, so it is called even when the
        ' kind is blank or its definition file is missing.
        Stack_cbxItem()

        ' A blank document kind leaves every slot control as it was, because nothing below runs.
        If cbx_DocKind.Text <> "" Then
            '   ↓のディレクトリ下にある「項目定義_書類名.csv」を各項目に展開するｐ
            '   &H_Env\書類名\項目定義_書類名.csv

            Dim strPath = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"

            ' The save and file-name buttons are made active as soon as the per-kind file exists,
            ' before its contents are checked, so they stay active even when the count or format
            ' check below fails.
            If File.Exists(strPath) = True Then
                lb_DocKindMsg.Text = "項目定義ファイルの内容：" & strPath
                btn_SetSave_Active()
                btn_CreateFileName_Active()
            Else
                strPath = System_Env_Folder & "\項目定義_初期設定.csv"
                lb_DocKindMsg.Text = "新規に項目定義を設定します。"
                ' The method returns right after the message, so no definition is loaded and the
                ' slot controls keep whatever values they already had.
                Exit Sub
            End If

            ' Subr is filled by Master.StackDBlist and read as one entry per slot in file order:
            ' entry 0 drives slot 1 and entry 7 drives slot 8.
            Dim Subr As New List(Of String)
            Master.StackDBlist(strPath, Subr)

            ' Exactly eight entries are required; seven or nine entries both produce only this
            ' message, and none of the Key fields or slot controls are changed.
            If Subr.Count <> 8 Then
                ErrMsg1.Text = "項目定義ファイルの件数が8件でないためプレビューを表示できません"
            Else
                Dim ar As String() '分割後の文字列を格納する配列。
                ' Each entry is split on commas and needs at least seven columns: column 0 is not
                ' read, 1 is the display flag, 2 the item name, 3 the type code, 4 the width, 5
                ' the IME code and 6 the alignment code. For example "x,1,Name,L,10,N,R" gives
                ' flag '1', name Name, type リスト, width 10, IME 全角/半角 and alignment 右寄せ. A comma
                ' inside a value is not treated specially, so it shifts every later column.
                Try
                    ar = Subr.Item(0).Split(","c)
                    ' CChar keeps only the first character of the flag column, so a flag written
                    ' as "10" is read as '1'.
                    KeyDsp1 = CChar(ar(1))
                    KeyName1 = ar(2)
                    KeyType1 = ar(3)
                    KeyWidth1 = ar(4)
                    imeMode1 = ar(5)
                    TextAlign1 = ar(6)

                    ' Entries 1 to 7 use the same column layout as entry 0, one slot each.
                    ar = Subr.Item(1).Split(","c)
                    KeyDsp2 = CChar(ar(1))
                    KeyName2 = ar(2)
                    KeyType2 = ar(3)
                    KeyWidth2 = ar(4)
                    imeMode2 = ar(5)
                    TextAlign2 = ar(6)

                    ar = Subr.Item(2).Split(","c)
                    KeyDsp3 = CChar(ar(1))
                    KeyName3 = ar(2)
                    KeyType3 = ar(3)
                    KeyWidth3 = ar(4)
                    imeMode3 = ar(5)
                    TextAlign3 = ar(6)

                    ar = Subr.Item(3).Split(","c)
                    KeyDsp4 = CChar(ar(1))
                    KeyName4 = ar(2)
                    KeyType4 = ar(3)
                    KeyWidth4 = ar(4)
                    imeMode4 = ar(5)
                    TextAlign4 = ar(6)

                    ar = Subr.Item(4).Split(","c)
                    KeyDsp5 = CChar(ar(1))
                    KeyName5 = ar(2)
                    KeyType5 = ar(3)
                    KeyWidth5 = ar(4)
                    imeMode5 = ar(5)
                    TextAlign5 = ar(6)

                    ar = Subr.Item(5).Split(","c)
                    KeyDsp6 = CChar(ar(1))
                    KeyName6 = ar(2)
                    KeyType6 = ar(3)
                    KeyWidth6 = ar(4)
                    imeMode6 = ar(5)
                    TextAlign6 = ar(6)

                    ar = Subr.Item(6).Split(","c)
                    KeyDsp7 = CChar(ar(1))
                    KeyName7 = ar(2)
                    KeyType7 = ar(3)
                    KeyWidth7 = ar(4)
                    imeMode7 = ar(5)
                    TextAlign7 = ar(6)

                    ar = Subr.Item(7).Split(","c)
                    KeyDsp8 = CChar(ar(1))
                    KeyName8 = ar(2)
                    KeyType8 = ar(3)
                    KeyWidth8 = ar(4)
                    imeMode8 = ar(5)
                    TextAlign8 = ar(6)
                Catch ex As Exception
                    ' Any entry with fewer than seven columns throws inside the Try. Slots
                    ' assigned before the failing entry keep their new field values, but the
                    ' method exits before any control is updated, so the screen still shows the
                    ' previous definition.
                    ErrMsg1.Text = "項目定義ファイルの形式が正しくないためプレビューを表示できません"
                    Exit Sub
                End Try

                ' Each name goes both to the editable text box and to its preview label, so the
                ' two start out identical.
                txb_ItemName1.Text = KeyName1
                lb_ItemName1.Text = KeyName1
                txb_ItemName2.Text = KeyName2
                lb_ItemName2.Text = KeyName2
                txb_ItemName3.Text = KeyName3
                lb_ItemName3.Text = KeyName3
                txb_ItemName4.Text = KeyName4
                lb_ItemName4.Text = KeyName4
                txb_ItemName5.Text = KeyName5
                lb_ItemName5.Text = KeyName5
                txb_ItemName6.Text = KeyName6
                lb_ItemName6.Text = KeyName6
                txb_ItemName7.Text = KeyName7
                lb_ItemName7.Text = KeyName7
                txb_ItemName8.Text = KeyName8
                lb_ItemName8.Text = KeyName8

                ' A flag of "0" checks the off button, disables every editor of the slot,
                ' including its list combo box, and hides its list box.
                If KeyDsp1 = "0" Then
                    rbt_dspoff1.Checked = True
                    txb_ItemName1.Enabled = False
                    cbx_SetType1.Enabled = False
                    cbx_SetImode1.Enabled = False
                    cbx_Setalign1.Enabled = False
                    txb_chr1.Enabled = False
                    cbx_Item1.Enabled = False
                    lbx_Item1.Visible = False
                End If
                If KeyDsp2 = "0" Then
                    rbt_dspoff2.Checked = True
                    txb_ItemName2.Enabled = False
                    cbx_SetType2.Enabled = False
                    cbx_SetImode2.Enabled = False
                    cbx_Setalign2.Enabled = False
                    txb_chr2.Enabled = False
                    cbx_Item2.Enabled = False
                    lbx_Item2.Visible = False
                End If
                If KeyDsp3 = "0" Then
                    rbt_dspoff3.Checked = True
                    txb_ItemName3.Enabled = False
                    cbx_SetType3.Enabled = False
                    cbx_SetImode3.Enabled = False
                    cbx_Setalign3.Enabled = False
                    txb_chr3.Enabled = False
                    cbx_Item3.Enabled = False
                    lbx_Item3.Visible = False
                End If
                If KeyDsp4 = "0" Then
                    rbt_dspoff4.Checked = True
                    txb_ItemName4.Enabled = False
                    cbx_SetType4.Enabled = False
                    cbx_SetImode4.Enabled = False
                    cbx_Setalign4.Enabled = False
                    txb_chr4.Enabled = False
                    cbx_Item4.Enabled = False
                    lbx_Item4.Visible = False
                End If
                If KeyDsp5 = "0" Then
                    rbt_dspoff5.Checked = True
                    txb_ItemName5.Enabled = False
                    cbx_SetType5.Enabled = False
                    cbx_SetImode5.Enabled = False
                    cbx_Setalign5.Enabled = False
                    txb_chr5.Enabled = False
                    cbx_Item5.Enabled = False
                    lbx_Item5.Visible = False
                End If
                If KeyDsp6 = "0" Then
                    rbt_dspoff6.Checked = True
                    txb_ItemName6.Enabled = False
                    cbx_SetType6.Enabled = False
                    cbx_SetImode6.Enabled = False
                    cbx_Setalign6.Enabled = False
                    txb_chr6.Enabled = False
                    cbx_Item6.Enabled = False
                    lbx_Item6.Visible = False
                End If
                If KeyDsp7 = "0" Then
                    rbt_dspoff7.Checked = True
                    txb_ItemName7.Enabled = False
                    cbx_SetType7.Enabled = False
                    cbx_SetImode7.Enabled = False
                    cbx_Setalign7.Enabled = False
                    txb_chr7.Enabled = False
                    cbx_Item7.Enabled = False
                    lbx_Item7.Visible = False
                End If
                If KeyDsp8 = "0" Then
                    rbt_dspoff8.Checked = True
                    txb_ItemName8.Enabled = False
                    cbx_SetType8.Enabled = False
                    cbx_SetImode8.Enabled = False
                    cbx_Setalign8.Enabled = False
                    txb_chr8.Enabled = False
                    cbx_Item8.Enabled = False
                    lbx_Item8.Visible = False
                End If

                ' The "1" pass re-enables the slot's editors. The list combo box and list box are
                ' enabled and shown only for type "L", so a slot that is on but of another type
                ' leaves them in whatever state they already had. A flag other than "0" or "1"
                ' matches neither pass, and the slot's radio buttons and editors are left
                ' untouched.
                If KeyDsp1 = "1" Then
                    rbt_dspon1.Checked = True
                    txb_ItemName1.Enabled = True
                    cbx_SetType1.Enabled = True
                    cbx_SetImode1.Enabled = True
                    cbx_Setalign1.Enabled = True
                    txb_chr1.Enabled = True
                    If KeyType1 = "L" Then
                        cbx_Item1.Enabled = True
                        lbx_Item1.Visible = True
                    End If
                End If

                If KeyDsp2 = "1" Then
                    rbt_dspon2.Checked = True
                    txb_ItemName2.Enabled = True
                    cbx_SetType2.Enabled = True
                    cbx_SetImode2.Enabled = True
                    cbx_Setalign2.Enabled = True
                    txb_chr2.Enabled = True
                    If KeyType2 = "L" Then
                        cbx_Item2.Enabled = True
                        lbx_Item2.Visible = True
                    End If
                End If

                If KeyDsp3 = "1" Then
                    rbt_dspon3.Checked = True
                    txb_ItemName3.Enabled = True
                    cbx_SetType3.Enabled = True
                    cbx_SetImode3.Enabled = True
                    cbx_Setalign3.Enabled = True
                    txb_chr3.Enabled = True
                    If KeyType3 = "L" Then
                        cbx_Item3.Enabled = True
                        lbx_Item3.Visible = True
                    End If
                End If

                If KeyDsp4 = "1" Then
                    rbt_dspon4.Checked = True
                    txb_ItemName4.Enabled = True
                    cbx_SetType4.Enabled = True
                    cbx_SetImode4.Enabled = True
                    cbx_Setalign4.Enabled = True
                    txb_chr4.Enabled = True
                    If KeyType4 = "L" Then
                        cbx_Item4.Enabled = True
                        lbx_Item4.Visible = True
                    End If
                End If

                If KeyDsp5 = "1" Then
                    rbt_dspon5.Checked = True
                    txb_ItemName5.Enabled = True
                    cbx_SetType5.Enabled = True
                    cbx_SetImode5.Enabled = True
                    cbx_Setalign5.Enabled = True
                    txb_chr5.Enabled = True
                    If KeyType5 = "L" Then
                        cbx_Item5.Enabled = True
                        lbx_Item5.Visible = True
                    End If
                End If

                If KeyDsp6 = "1" Then
                    rbt_dspon6.Checked = True
                    txb_ItemName6.Enabled = True
                    cbx_SetType6.Enabled = True
                    cbx_SetImode6.Enabled = True
                    cbx_Setalign6.Enabled = True
                    txb_chr6.Enabled = True
                    If KeyType6 = "L" Then
                        cbx_Item6.Enabled = True
                        lbx_Item6.Visible = True
                    End If
                End If

                If KeyDsp7 = "1" Then
                    rbt_dspon7.Checked = True
                    txb_ItemName7.Enabled = True
                    cbx_SetType7.Enabled = True
                    cbx_SetImode7.Enabled = True
                    cbx_Setalign7.Enabled = True
                    txb_chr7.Enabled = True
                    If KeyType7 = "L" Then
                        cbx_Item7.Enabled = True
                        lbx_Item7.Visible = True
                    End If
                End If

                If KeyDsp8 = "1" Then
                    rbt_dspon8.Checked = True
                    txb_ItemName8.Enabled = True
                    cbx_SetType8.Enabled = True
                    cbx_SetImode8.Enabled = True
                    cbx_Setalign8.Enabled = True
                    txb_chr8.Enabled = True
                    If KeyType8 = "L" Then
                        cbx_Item8.Enabled = True
                        lbx_Item8.Visible = True
                    End If
                End If

                ' Each caption variable starts as an empty string and is overwritten through the
                ' ByRef parameter of EditTypeText. An unknown type code leaves it blank, which
                ' clears the combo box text.
                Dim SetType1 As String
                Dim SetType2 As String
                Dim SetType3 As String
                Dim SetType4 As String
                Dim SetType5 As String
                Dim SetType6 As String
                Dim SetType7 As String
                Dim SetType8 As String
                SetType1 = ""
                SetType2 = ""
                SetType3 = ""
                SetType4 = ""
                SetType5 = ""
                SetType6 = ""
                SetType7 = ""
                SetType8 = ""

                EditTypeText(KeyType1, SetType1)
                EditTypeText(KeyType2, SetType2)
                EditTypeText(KeyType3, SetType3)
                EditTypeText(KeyType4, SetType4)
                EditTypeText(KeyType5, SetType5)
                EditTypeText(KeyType6, SetType6)
                EditTypeText(KeyType7, SetType7)
                EditTypeText(KeyType8, SetType8)
                cbx_SetType1.Text = SetType1
                cbx_SetType2.Text = SetType2
                cbx_SetType3.Text = SetType3
                cbx_SetType4.Text = SetType4
                cbx_SetType5.Text = SetType5
                cbx_SetType6.Text = SetType6
                cbx_SetType7.Text = SetType7
                cbx_SetType8.Text = SetType8

                ' Same pattern for the IME mode: H, D and N map to captions, and any other code
                ' gives an empty combo box text.
                Dim ImodeText1 As String
                Dim ImodeText2 As String
                Dim ImodeText3 As String
                Dim ImodeText4 As String
                Dim ImodeText5 As String
                Dim ImodeText6 As String
                Dim ImodeText7 As String
                Dim ImodeText8 As String
                ImodeText1 = ""
                ImodeText2 = ""
                ImodeText3 = ""
                ImodeText4 = ""
                ImodeText5 = ""
                ImodeText6 = ""
                ImodeText7 = ""
                ImodeText8 = ""

                EditImode(imeMode1, ImodeText1)
                EditImode(imeMode2, ImodeText2)
                EditImode(imeMode3, ImodeText3)
                EditImode(imeMode4, ImodeText4)
                EditImode(imeMode5, ImodeText5)
                EditImode(imeMode6, ImodeText6)
                EditImode(imeMode7, ImodeText7)
                EditImode(imeMode8, ImodeText8)
                cbx_SetImode1.Text = ImodeText1
                cbx_SetImode2.Text = ImodeText2
                cbx_SetImode3.Text = ImodeText3
                cbx_SetImode4.Text = ImodeText4
                cbx_SetImode5.Text = ImodeText5
                cbx_SetImode6.Text = ImodeText6
                cbx_SetImode7.Text = ImodeText7
                cbx_SetImode8.Text = ImodeText8

                ' Alignment codes R and L map to captions; any other value blanks the combo box.
                Dim AlignText1 As String
                Dim AlignText2 As String
                Dim AlignText3 As String
                Dim AlignText4 As String
                Dim AlignText5 As String
                Dim AlignText6 As String
                Dim AlignText7 As String
                Dim AlignText8 As String
                AlignText1 = ""
                AlignText2 = ""
                AlignText3 = ""
                AlignText4 = ""
                AlignText5 = ""
                AlignText6 = ""
                AlignText7 = ""
                AlignText8 = ""

                EditAlign(TextAlign1, AlignText1)
                EditAlign(TextAlign2, AlignText2)
                EditAlign(TextAlign3, AlignText3)
                EditAlign(TextAlign4, AlignText4)
                EditAlign(TextAlign5, AlignText5)
                EditAlign(TextAlign6, AlignText6)
                EditAlign(TextAlign7, AlignText7)
                EditAlign(TextAlign8, AlignText8)
                cbx_Setalign1.Text = AlignText1
                cbx_Setalign2.Text = AlignText2
                cbx_Setalign3.Text = AlignText3
                cbx_Setalign4.Text = AlignText4
                cbx_Setalign5.Text = AlignText5
                cbx_Setalign6.Text = AlignText6
                cbx_Setalign7.Text = AlignText7
                cbx_Setalign8.Text = AlignText8

                ' The width column is copied as raw text and is not checked as a number here.
                txb_chr1.Text = KeyWidth1
                txb_chr2.Text = KeyWidth2
                txb_chr3.Text = KeyWidth3
                txb_chr4.Text = KeyWidth4
                txb_chr5.Text = KeyWidth5
                txb_chr6.Text = KeyWidth6
                txb_chr7.Text = KeyWidth7
                txb_chr8.Text = KeyWidth8

            End If

        End If

    End Sub

    ''' <summary>
    ''' Maps a one-letter type code from the definition file to its caption. TypeText is reset to an
    ''' empty string first, so any code outside L, T, N, K and D yields an empty caption. Both
    ''' parameters are Object; callers that pass String variables ByRef get the caption written back
    ''' into them.
    ''' </summary>
    Public Sub EditTypeText(ByVal KeyType As Object, ByRef TypeText As Object)
        TypeText = ""
        Select Case KeyType
            Case "L"
                TypeText = "リスト"
            Case "T"
                TypeText = "文字"
            Case "N"
                TypeText = "数値"
            Case "K"
                TypeText = "金額"
            Case "D"
                TypeText = "日付"
        End Select
    End Sub

    ''' <summary>
    ''' Each button has three variants: the plain one and ones suffixed _m and _e. The Active
    ''' methods show only the plain one, the GrayOut methods show only the _e one, and none of the
    ''' methods here shows the _m one.
    ''' </summary>
    Public Sub btn_SaveDocKind_Active()
        btn_SaveDocKind.Visible = True
        btn_SaveDocKind_m.Visible = False
        btn_SaveDocKind_e.Visible = False
    End Sub

    ''' <summary>
    ''' Show_SetItem calls this once the per-kind definition file is found, alongside
    ''' btn_SetSave_Active.
    ''' </summary>
    Public Sub btn_CreateFileName_Active()
        btn_CreateFileName.Visible = True
        btn_CreateFileName_m.Visible = False
        btn_CreateFileName_e.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the plain save button and its _m variant, leaving only the _e variant visible.
    ''' </summary>
    Public Sub btn_SaveDocKind_GrayOut()
        btn_SaveDocKind.Visible = False
        btn_SaveDocKind_m.Visible = False
        btn_SaveDocKind_e.Visible = True
    End Sub

    ''' <summary>
    ''' Counterpart of btn_CreateFileName_Active that leaves only the _e variant of the file-name
    ''' button visible.
    ''' </summary>
    Public Sub btn_CreateFileName_GrayOut()
        btn_CreateFileName.Visible = False
        btn_CreateFileName_m.Visible = False
        btn_CreateFileName_e.Visible = True
    End Sub

    ''' <summary>
    ''' Maps the IME code from column 5. H, D and N each get a caption; any other value leaves
    ''' ImodeText empty because it is cleared before the Select Case.
    ''' </summary>
    Public Sub EditImode(ByVal Imode As Object, ByRef ImodeText As Object)
        ImodeText = ""
        Select Case Imode
            Case "H"
                ImodeText = "全角（あ）"
            Case "D"
                ImodeText = "半角(A)"
            Case "N"
                ImodeText = "全角/半角"
        End Select
    End Sub

    ''' <summary>
    ''' Maps the alignment code from column 6, either R or L. Other values leave AlignText empty
    ''' because it is cleared first.
    ''' </summary>
    Public Sub EditAlign(ByVal SetAlign As Object, ByRef AlignText As Object)
        AlignText = ""
        Select Case SetAlign
            Case "R"
                AlignText = "右寄せ"
            Case "L"
                AlignText = "左寄せ"
        End Select
    End Sub

    ''' <summary>
    ''' Sets the same three save buttons in the same way as btn_SaveDocKind_Active. Show_SetItem
    ''' calls this one when the definition file exists.
    ''' </summary>
    Public Sub btn_SetSave_Active()
        btn_SaveDocKind.Visible = True
        btn_SaveDocKind_m.Visible = False
        btn_SaveDocKind_e.Visible = False
    End Sub


End Class
