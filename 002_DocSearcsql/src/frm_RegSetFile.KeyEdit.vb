' Reads the key definition file for the document kind chosen in cbx_DocKind and reshapes the
' form's eight search-key rows to match it. Show_KeyEdit builds the file path, lets
' Master.StackDBlist fill the class-level Paramlist, demands exactly eight entries, and splits
' each entry into the shared KeyItem, KeyDsp, KeyName, KeyType and KeyWidth fields for keys 1 to
' 8. Those fields then drive, in a fixed order, the label texts, the input widths, which input
' control each key shows, and the hiding of keys with narrowing of their grid columns, before
' Stack_cbxItem runs. A wrong entry count is reported in Errmsg1, while any exception during
' parsing or layout is shown in a message box and sets Continuflag to "NG".
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frm_RegSetFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only through side effects and returns nothing: it overwrites Paramlist and the forty
    ''' Key* fields it assigns and changes controls on this form, so a caller learns of a failure
    ''' only through Continuflag or Errmsg1.
    ''' </summary>
    Public Sub Show_KeyEdit()

        ' An empty document kind skips everything, with no message and no change to any control,
        ' field or flag.
        If cbx_DocKind.Text <> "" Then

            'get file contents
            Dim targetFile As String
            ' The definition file sits in a subfolder named after the kind and also carries the
            ' kind in its file name, so for kind "A" the path is System_Env_Folder\A\項目定義_A.csv;
            ' both parts come from the combo text.
            targetFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"

            ' A new list on each call keeps entries read for a previously selected kind from
            ' piling up ahead of the current file's lines.
            Paramlist = New List(Of String)
            ' Paramlist is checked right after this call and then indexed 0 to 7, so this call is
            ' what fills it; each entry is then treated as one comma-separated definition line, in
            ' key order.
            Master.StackDBlist(targetFile, Paramlist)

            ' Exactly eight entries are required because the code below reads Paramlist(0) through
            ' Paramlist(7), one per key row; with seven or nine entries the method stops here
            ' before any Key* field or input control is changed.
            If Paramlist.Count <> 8 Then

                ' InfoMsg1 is cleared so only the error shows; this path neither touches
                ' Continuflag nor shows a message box, unlike the Catch below.
                InfoMsg1.Text = ""
                Errmsg1.Text = "項目定義ファイルの件数が8件でないためプレビューを表示できません"
                Exit Sub
            End If

            ' Everything from here on runs under one Try, so a bad field in any line, such as a
            ' short line or a non-numeric width, aborts at that point and leaves the fields and
            ' controls already set by earlier steps as they are.
            Try
                Dim buf1 As String
                Dim ary As String()

                'キー１
                buf1 = Paramlist(0)
                ' Each line is split on every comma with no quoting, so no field may contain a
                ' comma. Field 0 goes to KeyItem, field 1 to KeyDsp, field 2 to the label text
                ' KeyName, field 3 to the type code KeyType and field 4 to the width KeyWidth;
                ' fields past index 4 are ignored, and a line with fewer than five fields throws
                ' IndexOutOfRangeException into the Catch.
                ary = buf1.Split(","c)
                KeyItem1 = ary(0)
                ' CChar keeps only the first character of the display field, so "1" and "10" both
                ' count as shown, because the later tests compare that one character with "1" and
                ' "0".
                KeyDsp1 = CChar(ary(1))
                KeyName1 = ary(2)
                KeyType1 = ary(3)
                ' The width stays a string so that a blank field can be detected with <> "" before
                ' any parsing is tried.
                KeyWidth1 = ary(4)

                'キー２
                buf1 = Paramlist(1)
                ' Keys 2 to 8 repeat the key 1 parse unchanged, each reading its own Paramlist
                ' index, so the entry order in Paramlist fixes which row a definition lands on.
                ary = buf1.Split(","c)
                KeyItem2 = ary(0)
                KeyDsp2 = CChar(ary(1))
                KeyName2 = ary(2)
                KeyType2 = ary(3)
                KeyWidth2 = ary(4)

                'キー３
                buf1 = Paramlist(2)
                ary = buf1.Split(","c)
                KeyItem3 = ary(0)
                KeyDsp3 = CChar(ary(1))
                KeyName3 = ary(2)
                KeyType3 = ary(3)
                KeyWidth3 = ary(4)

                'キー４
                buf1 = Paramlist(3)
                ary = buf1.Split(","c)
                KeyItem4 = ary(0)
                KeyDsp4 = CChar(ary(1))
                KeyName4 = ary(2)
                KeyType4 = ary(3)
                KeyWidth4 = ary(4)

                'キー５
                buf1 = Paramlist(4)
                ary = buf1.Split(","c)
                KeyItem5 = ary(0)
                KeyDsp5 = CChar(ary(1))
                KeyName5 = ary(2)
                KeyType5 = ary(3)
                KeyWidth5 = ary(4)

                'キー６
                buf1 = Paramlist(5)
                ary = buf1.Split(","c)
                KeyItem6 = ary(0)
                KeyDsp6 = CChar(ary(1))
                KeyName6 = ary(2)
                KeyType6 = ary(3)
                KeyWidth6 = ary(4)

                'キー７
                buf1 = Paramlist(6)
                ary = buf1.Split(","c)
                KeyItem7 = ary(0)
                KeyDsp7 = CChar(ary(1))
                KeyName7 = ary(2)
                KeyType7 = ary(3)
                KeyWidth7 = ary(4)

                'キー８
                buf1 = Paramlist(7)
                ary = buf1.Split(","c)
                KeyItem8 = ary(0)
                KeyDsp8 = CChar(ary(1))
                KeyName8 = ary(2)
                KeyType8 = ary(3)
                KeyWidth8 = ary(4)

                ' Label texts are set for all eight keys before any visibility is decided, so a
                ' key hidden below still carries its name in its label.
                lb_KeyItem1.Text = KeyName1
                lb_KeyItem2.Text = KeyName2
                lb_KeyItem3.Text = KeyName3
                lb_KeyItem4.Text = KeyName4
                lb_KeyItem5.Text = KeyName5
                lb_KeyItem6.Text = KeyName6
                lb_KeyItem7.Text = KeyName7
                lb_KeyItem8.Text = KeyName8

                ' オブジェクトの種類ごとに幅を設定する
                txb_KeyItem1.Width = 150
                ' Widths are first reset to 150 for text boxes and 176 for combo boxes, so a key
                ' with a blank width field gets these defaults instead of keeping a width set by
                ' an earlier call; 150 equals the computed width for 12 half-width characters,
                ' while 176 is 4 less than the 180 the +30 rule below would give.
                cbx_KeyItem1.Width = 176

                txb_KeyItem2.Width = 150
                cbx_KeyItem2.Width = 176

                txb_KeyItem3.Width = 150
                cbx_KeyItem3.Width = 176

                txb_KeyItem4.Width = 150
                cbx_KeyItem4.Width = 176

                txb_KeyItem5.Width = 150
                cbx_KeyItem5.Width = 176

                txb_KeyItem6.Width = 150
                cbx_KeyItem6.Width = 176

                txb_KeyItem7.Width = 150
                cbx_KeyItem7.Width = 176

                txb_KeyItem8.Width = 150
                Cbx_KeyItem8.Width = 176

                ' One scratch variable serves all eight keys; each block overwrites it before use,
                ' so no value carries from one key to the next.
                Dim converterWidth1 As Integer
                '文字数の指定ありの場合幅を設定する  ※項目定義の幅はcsvにて半角で指定する
                ' 半角１文字を全角２文字に読み替える
                ' テキストボックスの幅：ImeMode.Onの場合は全角。ImeMode.Offの場合は半角。cbxは全角で表示。
                '半角各文字を全角各文字にする（全角と半角で幅が倍異なる）ため、全角サイズ12で計算。cbxは＋３０
                If KeyWidth1 <> "" Then
                    ' Integer.Parse throws FormatException for text such as "abc", which ends the
                    ' method in the Catch with the widths of earlier keys already changed.
                    converterWidth1 = Integer.Parse(KeyWidth1)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    ' The first character costs 18 pixels and each further one 12, so a width of
                    ' 10 gives 9 * 12 + 18 = 126, a width of 1 gives 18 and a width of 0 gives 6.
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem1.Width = converterWidth1
                    ' The combo box gets 30 pixels more than the text box for the same width, so a
                    ' width of 10 gives 126 for the text box and 156 for the combo box.
                    cbx_KeyItem1.Width = converterWidth1 + 30
                End If

                ' Keys 2 to 8 apply the same formula to their own controls; each key with a blank
                ' width keeps the 150 and 176 defaults set above.
                If KeyWidth2 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth2)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem2.Width = converterWidth1
                    cbx_KeyItem2.Width = converterWidth1 + 30
                End If

                If KeyWidth3 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth3)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem3.Width = converterWidth1
                    cbx_KeyItem3.Width = converterWidth1 + 30
                End If

                If KeyWidth4 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth4)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem4.Width = converterWidth1
                    cbx_KeyItem4.Width = converterWidth1 + 30
                End If

                If KeyWidth5 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth5)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem5.Width = converterWidth1
                    cbx_KeyItem5.Width = converterWidth1 + 30
                End If

                If KeyWidth6 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth6)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem6.Width = converterWidth1
                    cbx_KeyItem6.Width = converterWidth1 + 30
                End If


                If KeyWidth7 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth7)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem7.Width = converterWidth1
                    cbx_KeyItem7.Width = converterWidth1 + 30
                End If

                If KeyWidth8 <> "" Then
                    converterWidth1 = Integer.Parse(KeyWidth8)  ' 数値に変換   ' フォント文字ポイント12の半角一文字あたり
                    converterWidth1 = (converterWidth1 - 1) * 12 + 18   ' 全角１文字で計算
                    txb_KeyItem8.Width = converterWidth1
                    Cbx_KeyItem8.Width = converterWidth1 + 30

                End If

                ' The type code picks which single input control represents the key: "L" the combo
                ' box, "T" and "N" the text box, "D" the txb_Item1S box. No branch shows
                ' dtp_KeyItem1, so the date picker stays hidden for every recognised type.
                Select Case KeyType1
                    ' The "L" and "D" branches set only visibility, so the text box keeps whatever
                    ' IME mode and alignment a previous "T" or "N" setup gave it.
                    Case "L"
                        cbx_KeyItem1.Visible = True
                        txb_KeyItem1.Visible = False
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = False
                    ' "T" and "N" share the text box but differ in input setup: "T" turns the IME
                    ' on and aligns left, "N" turns it off and aligns right.
                    Case "T"
                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = True
                        txb_KeyItem1.ImeMode = ImeMode.On
                        txb_KeyItem1.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = False
                    Case "N"
                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = True
                        txb_KeyItem1.ImeMode = ImeMode.Off
                        txb_KeyItem1.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = False
                    Case "D"
                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = False
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = True
                    ' Any other code, including a blank field, falls through here and leaves all
                    ' four controls with whatever visibility, IME mode and alignment they already
                    ' had.
                    Case Else
                End Select

                ' Keys 2 to 8 use the same type mapping as key 1, each on its own set of four
                ' controls.
                Select Case KeyType2
                    Case "L"
                        cbx_KeyItem2.Visible = True
                        txb_KeyItem2.Visible = False
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = False
                    Case "T"
                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = True
                        txb_KeyItem2.ImeMode = ImeMode.On
                        txb_KeyItem2.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = False
                    Case "N"
                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = True
                        txb_KeyItem2.ImeMode = ImeMode.Off
                        txb_KeyItem2.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = False
                    Case "D"
                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = False
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = True
                    Case Else
                End Select

                Select Case KeyType3
                    Case "L"
                        cbx_KeyItem3.Visible = True
                        txb_KeyItem3.Visible = False
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = False
                    Case "T"
                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = True
                        txb_KeyItem3.ImeMode = ImeMode.On
                        txb_KeyItem3.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = False
                    Case "N"
                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = True
                        txb_KeyItem3.ImeMode = ImeMode.Off
                        txb_KeyItem3.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = False
                    Case "D"
                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = False
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = True
                    Case Else
                End Select

                Select Case KeyType4
                    Case "L"
                        cbx_KeyItem4.Visible = True
                        txb_KeyItem4.Visible = False
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = False
                    Case "T"
                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = True
                        txb_KeyItem4.ImeMode = ImeMode.On
                        txb_KeyItem4.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = False
                    Case "N"
                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = True
                        txb_KeyItem4.ImeMode = ImeMode.Off
                        txb_KeyItem4.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = False
                    Case "D"
                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = False
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = True
                    Case Else
                End Select

                Select Case KeyType5
                    Case "L"
                        cbx_KeyItem5.Visible = True
                        txb_KeyItem5.Visible = False
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = False
                    Case "T"
                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = True
                        txb_KeyItem5.ImeMode = ImeMode.On
                        txb_KeyItem5.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = False
                    Case "N"
                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = True
                        txb_KeyItem5.ImeMode = ImeMode.Off
                        txb_KeyItem5.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = False
                    Case "D"
                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = False
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = True
                    Case Else
                End Select


                Select Case KeyType6
                    Case "L"
                        cbx_KeyItem6.Visible = True
                        txb_KeyItem6.Visible = False
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = False
                    Case "T"
                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = True
                        txb_KeyItem6.ImeMode = ImeMode.On
                        txb_KeyItem6.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = False
                    Case "N"
                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = True
                        txb_KeyItem6.ImeMode = ImeMode.Off
                        txb_KeyItem6.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = False
                    Case "D"
                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = False
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = True
                    Case Else
                End Select

                Select Case KeyType7
                    Case "L"
                        cbx_KeyItem7.Visible = True
                        txb_KeyItem7.Visible = False
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = False
                    Case "T"
                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = True
                        txb_KeyItem7.ImeMode = ImeMode.On
                        txb_KeyItem7.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = False
                    Case "N"
                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = True
                        txb_KeyItem7.ImeMode = ImeMode.Off
                        txb_KeyItem7.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = False
                    Case "D"
                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = False
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = True
                    Case Else
                End Select


                Select Case KeyType8
                    Case "L"
                        Cbx_KeyItem8.Visible = True
                        txb_KeyItem8.Visible = False
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = False
                    Case "T"
                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = True
                        txb_KeyItem8.ImeMode = ImeMode.On
                        txb_KeyItem8.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = False
                    Case "N"
                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = True
                        txb_KeyItem8.ImeMode = ImeMode.Off
                        txb_KeyItem8.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = False
                    Case "D"
                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = False
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = True
                    Case Else
                End Select

                '項目定義がDispが0の場合Visibleをfalseにする
                '項目定義がDispが1の場合Visibleをtrueにする


                If KeyDsp1 = "1" Then
                    ' A "1" flag only makes the label visible; the input controls keep the
                    ' visibility chosen by the type code above, and a flag other than "1" or "0"
                    ' leaves the label as it was.
                    lb_KeyItem1.Visible = True
                End If
                If KeyDsp2 = "1" Then
                    lb_KeyItem2.Visible = True
                End If
                If KeyDsp3 = "1" Then
                    lb_KeyItem3.Visible = True
                End If
                If KeyDsp4 = "1" Then
                    lb_KeyItem4.Visible = True
                End If
                If KeyDsp5 = "1" Then
                    lb_KeyItem5.Visible = True
                End If
                If KeyDsp6 = "1" Then
                    lb_KeyItem6.Visible = True
                End If
                If KeyDsp7 = "1" Then
                    lb_KeyItem7.Visible = True
                End If
                If KeyDsp8 = "1" Then
                    lb_KeyItem8.Visible = True
                End If

                ' A "0" flag hides the label and all four input controls, overriding the type
                ' branches, which is why these blocks must stay after the Select Case blocks;
                ' placed earlier, the type code would show the control again.
                If KeyDsp1 = "0" Then
                    lb_KeyItem1.Visible = False
                    cbx_KeyItem1.Visible = False
                    txb_KeyItem1.Visible = False
                    dtp_KeyItem1.Visible = False
                    txb_Item1S.Visible = False

                    ' Key k narrows grid column k + 3, so keys 1 to 8 map to columns 4 to 11, and
                    ' whenever a key is hidden DataGridView1 must already have at least 12
                    ' columns; columns of shown keys are not widened here, so a column narrowed by
                    ' an earlier call stays at 10 pixels.
                    DataGridView1.Columns(4).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp2 = "0" Then
                    lb_KeyItem2.Visible = False
                    cbx_KeyItem2.Visible = False
                    txb_KeyItem2.Visible = False
                    dtp_KeyItem2.Visible = False
                    txb_Item2S.Visible = False

                    DataGridView1.Columns(5).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp3 = "0" Then
                    lb_KeyItem3.Visible = False
                    cbx_KeyItem3.Visible = False
                    txb_KeyItem3.Visible = False
                    dtp_KeyItem3.Visible = False
                    txb_Item3S.Visible = False

                    DataGridView1.Columns(6).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp4 = "0" Then
                    lb_KeyItem4.Visible = False
                    cbx_KeyItem4.Visible = False
                    txb_KeyItem4.Visible = False
                    dtp_KeyItem4.Visible = False
                    txb_Item4S.Visible = False

                    DataGridView1.Columns(7).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp5 = "0" Then
                    lb_KeyItem5.Visible = False
                    cbx_KeyItem5.Visible = False
                    txb_KeyItem5.Visible = False
                    dtp_KeyItem5.Visible = False
                    txb_Item5S.Visible = False
                    DataGridView1.Columns(8).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp6 = "0" Then
                    lb_KeyItem6.Visible = False
                    cbx_KeyItem6.Visible = False
                    txb_KeyItem6.Visible = False
                    dtp_KeyItem6.Visible = False
                    txb_Item6S.Visible = False
                    DataGridView1.Columns(9).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp7 = "0" Then
                    lb_KeyItem7.Visible = False
                    cbx_KeyItem7.Visible = False
                    txb_KeyItem7.Visible = False
                    dtp_KeyItem7.Visible = False
                    txb_Item7S.Visible = False
                    DataGridView1.Columns(10).Width = 10   'データグリッドを狭くする
                End If
                If KeyDsp8 = "0" Then
                    lb_KeyItem8.Visible = False
                    Cbx_KeyItem8.Visible = False
                    txb_KeyItem8.Visible = False
                    dtp_KeyItem8.Visible = False
                    txb_Item8S.Visible = False
                    DataGridView1.Columns(11).Width = 10   'データグリッドを狭くする
                End If

                'コンボボックスにアイテムを設定
                Call Stack_cbxItem()

                ' Control.Focus succeeds only for a control that can take focus, so calling it on
                ' the three key 1 controls in this order, after Stack_cbxItem, leaves focus on the
                ' last visible one: the combo box for "L", the text box for "T" or "N", and
                ' txb_Item1S for "D".
                txb_Item1S.Focus()
                txb_KeyItem1.Focus()
                cbx_KeyItem1.Focus()

            Catch ex As Exception
                ' The message shows ex.Message under the title "Show_KeyEdit"; no control or field
                ' is rolled back, so the form stays partly updated after a failure.
                MessageBox.Show("文書の種類ごとの検索キーワード表示処理でエラーが発生しました。" &
                "" & vbCrLf & "エラー内容：" & ex.Message & "" & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                    "Show_KeyEdit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' This is the only place the method writes Continuflag; the count check above
                ' reports through Errmsg1 instead, and a successful run leaves the flag at
                ' whatever value it already held.
                Continuflag = "NG"
                Exit Sub

            End Try

        End If

    End Sub

End Class
