' Saves what is edited on this form to files under System_Env_Folder. Put_KeyWordLayout reads the
' controls for eight search items and turns them into eight comma-separated layout records. It
' appends them to the caller's list and passes the list to PutMasterlist.PutDBlist. Put_DocKind
' merges the kind typed in cbx_DocKind into DocKindlist and saves the list to 文書の種類.csv. The
' Put_cbxItem methods write the entries of the first three item combo boxes to per-kind Shift_JIS
' files whose paths come from cbx_DocKind.Text. Of these methods, only Put_KeyWordLayout creates
' the kind's folder, and if the folder is missing when an item file is opened, a message box is
' shown instead.
Imports System.IO
Imports System.Text
Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form


    '**************************************
    '***      検  索  項  目  名        ***
    '**************************************
    Public Sub Put_KeyWordLayout(ByVal KeyLayoutfile As String, ByVal PutReclist As List(Of String))

        ' Names are copied exactly as typed, empty text included. The KeyName, KeyDsp, KeyType,
        ' KeyWidth, imeMode and TextAlign values are not declared here, so they keep their values
        ' after this call ends.
        KeyName1 = txb_ItemName1.Text
        KeyName2 = txb_ItemName2.Text
        KeyName3 = txb_ItemName3.Text
        KeyName4 = txb_ItemName4.Text
        KeyName5 = txb_ItemName5.Text
        KeyName6 = txb_ItemName6.Text
        KeyName7 = txb_ItemName7.Text
        KeyName8 = txb_ItemName8.Text

        ' Checked is a Boolean, so comparing it with 0 is True when the button is off. The two
        ' passes together set each flag to "0" for off and "1" for on.
        If rbt_dspon1.Checked = 0 Then KeyDsp1 = "0"
        If rbt_dspon2.Checked = 0 Then KeyDsp2 = "0"
        If rbt_dspon3.Checked = 0 Then KeyDsp3 = "0"
        If rbt_dspon4.Checked = 0 Then KeyDsp4 = "0"
        If rbt_dspon5.Checked = 0 Then KeyDsp5 = "0"
        If rbt_dspon6.Checked = 0 Then KeyDsp6 = "0"
        If rbt_dspon7.Checked = 0 Then KeyDsp7 = "0"
        If rbt_dspon8.Checked = 0 Then KeyDsp8 = "0"
        If rbt_dspon1.Checked Then KeyDsp1 = "1"
        If rbt_dspon2.Checked Then KeyDsp2 = "1"
        If rbt_dspon3.Checked Then KeyDsp3 = "1"
        If rbt_dspon4.Checked Then KeyDsp4 = "1"
        If rbt_dspon5.Checked Then KeyDsp5 = "1"
        If rbt_dspon6.Checked Then KeyDsp6 = "1"
        If rbt_dspon7.Checked Then KeyDsp7 = "1"
        If rbt_dspon8.Checked Then KeyDsp8 = "1"


        '**************************************
        '***      項目種別                  ***
        '**************************************
        If cbx_SetType1.Text = "リスト" Then
            ' The type labels map to L (リスト, list), T (文字, text), N (数値, number), K (金額, amount)
            ' and D (日付, date). KeyTypeN is not cleared first, unlike imeMode and TextAlign below,
            ' so combo text matching none of the five labels leaves its earlier value in place.
            KeyType1 = "L"
        End If
        If cbx_SetType1.Text = "文字" Then
            KeyType1 = "T"
        End If
        If cbx_SetType1.Text = "数値" Then
            KeyType1 = "N"
        End If

        If cbx_SetType1.Text = "金額" Then
            KeyType1 = "K"
        End If

        If cbx_SetType1.Text = "日付" Then
            KeyType1 = "D"
        End If

        If cbx_SetType2.Text = "リスト" Then
            KeyType2 = "L"
        End If
        If cbx_SetType2.Text = "文字" Then
            KeyType2 = "T"
        End If
        If cbx_SetType2.Text = "数値" Then
            KeyType2 = "N"
        End If

        If cbx_SetType2.Text = "金額" Then
            KeyType2 = "K"
        End If

        If cbx_SetType2.Text = "日付" Then
            KeyType2 = "D"
        End If

        If cbx_SetType3.Text = "リスト" Then
            KeyType3 = "L"
        End If
        If cbx_SetType3.Text = "文字" Then
            KeyType3 = "T"
        End If
        If cbx_SetType3.Text = "数値" Then
            KeyType3 = "N"
        End If

        If cbx_SetType3.Text = "金額" Then
            KeyType3 = "K"
        End If

        If cbx_SetType3.Text = "日付" Then
            KeyType3 = "D"
        End If

        If cbx_SetType4.Text = "リスト" Then
            KeyType4 = "L"
        End If
        If cbx_SetType4.Text = "文字" Then
            KeyType4 = "T"
        End If
        If cbx_SetType4.Text = "数値" Then
            KeyType4 = "N"
        End If
        If cbx_SetType4.Text = "金額" Then
            KeyType4 = "K"
        End If
        If cbx_SetType4.Text = "日付" Then
            KeyType4 = "D"
        End If

        If cbx_SetType5.Text = "リスト" Then
            KeyType5 = "L"
        End If
        If cbx_SetType5.Text = "文字" Then
            KeyType5 = "T"
        End If
        If cbx_SetType5.Text = "数値" Then
            KeyType5 = "N"
        End If
        If cbx_SetType5.Text = "金額" Then
            KeyType5 = "K"
        End If
        If cbx_SetType5.Text = "日付" Then
            KeyType5 = "D"
        End If

        If cbx_SetType6.Text = "リスト" Then
            KeyType6 = "L"
        End If

        If cbx_SetType6.Text = "文字" Then
            KeyType6 = "T"
        End If

        If cbx_SetType6.Text = "数値" Then
            KeyType6 = "N"
        End If

        If cbx_SetType6.Text = "金額" Then
            KeyType6 = "K"
        End If

        If cbx_SetType6.Text = "日付" Then
            KeyType6 = "D"
        End If

        If cbx_SetType7.Text = "リスト" Then
            KeyType7 = "L"
        End If

        If cbx_SetType7.Text = "文字" Then
            KeyType7 = "T"
        End If

        If cbx_SetType7.Text = "数値" Then
            KeyType7 = "N"
        End If

        If cbx_SetType7.Text = "金額" Then
            KeyType7 = "K"
        End If

        If cbx_SetType7.Text = "日付" Then
            KeyType7 = "D"
        End If

        If cbx_SetType8.Text = "リスト" Then
            KeyType8 = "L"
        End If

        If cbx_SetType8.Text = "文字" Then
            KeyType8 = "T"
        End If

        If cbx_SetType8.Text = "数値" Then
            KeyType8 = "N"
        End If

        If cbx_SetType8.Text = "金額" Then
            KeyType8 = "K"
        End If
        If cbx_SetType8.Text = "日付" Then
            KeyType8 = "D"
        End If


        ' Blank widths get a default that depends on the type just mapped, so this step must
        ' follow the type mapping. Item 1 numbers default to 6 and other numbers to 4, while text
        ' and list items default to 10. K and D items keep an empty width. The default is written
        ' back into the text box, so the form shows what gets saved.
        If Me.txb_chr1.Text = "" Then
            If KeyType1 = "N" Then txb_chr1.Text = 6
            If KeyType1 = "T" Or KeyType1 = "L" Then txb_chr1.Text = 10
        End If

        If Me.txb_chr2.Text = "" Then
            If KeyType2 = "N" Then txb_chr2.Text = 4
            If KeyType2 = "T" Or KeyType2 = "L" Then txb_chr2.Text = 10
        End If

        If Me.txb_chr3.Text = "" Then
            If KeyType3 = "N" Then txb_chr3.Text = 4
            If KeyType3 = "T" Or KeyType3 = "L" Then txb_chr3.Text = 10
        End If

        If Me.txb_chr4.Text = "" Then
            If KeyType4 = "N" Then txb_chr4.Text = 4
            If KeyType4 = "T" Or KeyType4 = "L" Then txb_chr4.Text = 10
        End If

        If Me.txb_chr5.Text = "" Then
            If KeyType5 = "N" Then txb_chr5.Text = 4
            If KeyType5 = "T" Or KeyType5 = "L" Then txb_chr5.Text = 10
        End If

        If Me.txb_chr6.Text = "" Then
            If KeyType6 = "N" Then txb_chr6.Text = 4
            If KeyType6 = "T" Or KeyType6 = "L" Then txb_chr6.Text = 10
        End If

        If Me.txb_chr7.Text = "" Then
            If KeyType7 = "N" Then txb_chr7.Text = 4
            If KeyType7 = "T" Or KeyType7 = "L" Then txb_chr7.Text = 10
        End If

        If Me.txb_chr8.Text = "" Then
            If KeyType8 = "N" Then txb_chr8.Text = 4
            If KeyType8 = "T" Or KeyType8 = "L" Then txb_chr8.Text = 10
        End If


        '**************************************
        '***        項目幅                 ***
        '**************************************
        KeyWidth1 = Me.txb_chr1.Text
        ' Width text, whether defaulted above or typed, is stored as is, with no numeric check.
        KeyWidth2 = Me.txb_chr2.Text
        KeyWidth3 = Me.txb_chr3.Text
        KeyWidth4 = Me.txb_chr4.Text
        KeyWidth5 = Me.txb_chr5.Text
        KeyWidth6 = Me.txb_chr6.Text
        KeyWidth7 = Me.txb_chr7.Text
        KeyWidth8 = Me.txb_chr8.Text


        '**************************************
        '***        入力モード             ***
        '**************************************
        imeMode1 = ""
        ' Each mode is reset to empty first, so a combo box holding none of the three labels saves
        ' an empty field rather than an earlier value. Matching is exact, including the full-width
        ' parentheses in the first label and the half-width ones in the second.
        If cbx_SetImode1.Text = "全角（あ）" Then imeMode1 = "H"
        If cbx_SetImode1.Text = "半角(A)" Then imeMode1 = "D"
        If cbx_SetImode1.Text = "全角/半角" Then imeMode1 = "N"
        imeMode2 = ""
        If cbx_SetImode2.Text = "全角（あ）" Then imeMode2 = "H"
        If cbx_SetImode2.Text = "半角(A)" Then imeMode2 = "D"
        If cbx_SetImode2.Text = "全角/半角" Then imeMode2 = "N"
        imeMode3 = ""
        If cbx_SetImode3.Text = "全角（あ）" Then imeMode3 = "H"
        If cbx_SetImode3.Text = "半角(A)" Then imeMode3 = "D"
        If cbx_SetImode3.Text = "全角/半角" Then imeMode3 = "N"
        imeMode4 = ""
        If cbx_SetImode4.Text = "全角（あ）" Then imeMode4 = "H"
        If cbx_SetImode4.Text = "半角(A)" Then imeMode4 = "D"
        If cbx_SetImode4.Text = "全角/半角" Then imeMode4 = "N"
        imeMode5 = ""
        If cbx_SetImode5.Text = "全角（あ）" Then imeMode5 = "H"
        If cbx_SetImode5.Text = "半角(A)" Then imeMode5 = "D"
        If cbx_SetImode5.Text = "全角/半角" Then imeMode5 = "N"
        imeMode6 = ""
        If cbx_SetImode6.Text = "全角（あ）" Then imeMode6 = "H"
        If cbx_SetImode6.Text = "半角(A)" Then imeMode6 = "D"
        If cbx_SetImode6.Text = "全角/半角" Then imeMode6 = "N"
        imeMode7 = ""
        If cbx_SetImode7.Text = "全角（あ）" Then imeMode7 = "H"
        If cbx_SetImode7.Text = "半角(A)" Then imeMode7 = "D"
        If cbx_SetImode7.Text = "全角/半角" Then imeMode7 = "N"
        imeMode8 = ""
        If cbx_SetImode8.Text = "全角（あ）" Then imeMode8 = "H"
        If cbx_SetImode8.Text = "半角(A)" Then imeMode8 = "D"
        If cbx_SetImode8.Text = "全角/半角" Then imeMode8 = "N"


        '**************************************
        '***        寄せ方                 ***
        '**************************************
        TextAlign1 = ""
        ' Alignment follows the same reset-then-map pattern: 右寄せ (right) gives R, 左寄せ (left) gives
        ' L, and anything else gives an empty field.
        If cbx_Setalign1.Text = "右寄せ" Then TextAlign1 = "R"
        If cbx_Setalign1.Text = "左寄せ" Then TextAlign1 = "L"
        TextAlign2 = ""
        If cbx_Setalign2.Text = "右寄せ" Then TextAlign2 = "R"
        If cbx_Setalign2.Text = "左寄せ" Then TextAlign2 = "L"
        TextAlign3 = ""
        If cbx_Setalign3.Text = "右寄せ" Then TextAlign3 = "R"
        If cbx_Setalign3.Text = "左寄せ" Then TextAlign3 = "L"
        TextAlign4 = ""
        If cbx_Setalign4.Text = "右寄せ" Then TextAlign4 = "R"
        If cbx_Setalign4.Text = "左寄せ" Then TextAlign4 = "L"
        TextAlign5 = ""
        If cbx_Setalign5.Text = "右寄せ" Then TextAlign5 = "R"
        If cbx_Setalign5.Text = "左寄せ" Then TextAlign5 = "L"
        TextAlign6 = ""
        If cbx_Setalign6.Text = "右寄せ" Then TextAlign6 = "R"
        If cbx_Setalign6.Text = "左寄せ" Then TextAlign6 = "L"
        TextAlign7 = ""
        If cbx_Setalign7.Text = "右寄せ" Then TextAlign7 = "R"
        If cbx_Setalign7.Text = "左寄せ" Then TextAlign7 = "L"
        TextAlign8 = ""
        If cbx_Setalign8.Text = "右寄せ" Then TextAlign8 = "R"
        If cbx_Setalign8.Text = "左寄せ" Then TextAlign8 = "L"

        ' The kind's folder is created here if it is missing. Any failure is swallowed, so the
        ' records are still built and handed over even when the folder could not be made.
        Dim CsvFolderpath As String = System_Env_Folder & "\" & cbx_DocKind.Text
        Try
            If Not IO.Directory.Exists(CsvFolderpath) Then
                IO.Directory.CreateDirectory(CsvFolderpath)
            End If
        Catch ex As Exception

        End Try

        Dim Vstr As String = ""

        ' Each record has seven columns: a fixed KeyItemN tag, then the display flag, name, type,
        ' width, IME mode and alignment. Example: item 2 shown, named Price, type 数値 with a blank
        ' width, 半角(A) input and 右寄せ gives KeyItem2,1,Price,N,4,D,R. Values are joined without
        ' quoting.
        Vstr = "KeyItem1" & "," & KeyDsp1 & "," & KeyName1 & "," & KeyType1 & "," & KeyWidth1 & "," & imeMode1 & "," & TextAlign1
        ' Records are appended, so anything already in PutReclist stays ahead of the eight records
        ' in what is saved.
        PutReclist.Add(Vstr)
        Vstr = "KeyItem2" & "," & KeyDsp2 & "," & KeyName2 & "," & KeyType2 & "," & KeyWidth2 & "," & imeMode2 & "," & TextAlign2
        PutReclist.Add(Vstr)
        Vstr = "KeyItem3" & "," & KeyDsp3 & "," & KeyName3 & "," & KeyType3 & "," & KeyWidth3 & "," & imeMode3 & "," & TextAlign3
        PutReclist.Add(Vstr)
        Vstr = "KeyItem4" & "," & KeyDsp4 & "," & KeyName4 & "," & KeyType4 & "," & KeyWidth4 & "," & imeMode4 & "," & TextAlign4
        PutReclist.Add(Vstr)
        Vstr = "KeyItem5" & "," & KeyDsp5 & "," & KeyName5 & "," & KeyType5 & "," & KeyWidth5 & "," & imeMode5 & "," & TextAlign5
        PutReclist.Add(Vstr)
        Vstr = "KeyItem6" & "," & KeyDsp6 & "," & KeyName6 & "," & KeyType6 & "," & KeyWidth6 & "," & imeMode6 & "," & TextAlign6
        PutReclist.Add(Vstr)
        Vstr = "KeyItem7" & "," & KeyDsp7 & "," & KeyName7 & "," & KeyType7 & "," & KeyWidth7 & "," & imeMode7 & "," & TextAlign7
        PutReclist.Add(Vstr)
        Vstr = "KeyItem8" & "," & KeyDsp8 & "," & KeyName8 & "," & KeyType8 & "," & KeyWidth8 & "," & imeMode8 & "," & TextAlign8
        PutReclist.Add(Vstr)

        ' The path and the whole list go to PutMasterlist.PutDBlist. KeyLayoutfile is used as
        ' given and is not built from the kind folder created above.
        PutMasterlist.PutDBlist(KeyLayoutfile, PutReclist)

    End Sub


    ''' <summary>
    ''' Adds or renames the document kind shown in cbx_DocKind within DocKindlist and writes the
    ''' whole list to 文書の種類.csv under System_Env_Folder. Stack_DocKind is called first, and
    ''' DocKindlist is read after it.
    ''' </summary>
    Public Sub Put_DocKind()


        Stack_DocKind()

        ' A line with no comma splits into one element and gets a comma appended, so every line
        ' has at least two columns. A line that already has a comma is left unchanged. Example:
        ' "Invoice" becomes "Invoice,".
        For i = 0 To DocKindlist.Count - 1
            Dim lec() = DocKindlist(i).Split(",")
            If lec.Count = 1 Then DocKindlist(i) = DocKindlist(i) & ","
        Next

        ' Chk becomes True once the typed kind matches a first column or the copy line is renamed.
        ' Only when it stays False is a new line added.
        Dim Chk As Boolean = False
        For i = 0 To DocKindlist.Count - 1
            Dim lec() = DocKindlist(i).Split(",")
            If lec.Count > 0 Then
                ' In Copy mode, the "<kind> - コピー" line that Copy_DocKind added is rewritten under
                ' the typed name; no new line is added. A kind picked from the list instead keeps its
                ' own line, as the typed name of a copy is never in the list. Replace swaps every
                ' occurrence of the copy's name in that line, not only the first column. The Copy
                ' test runs before the name test on each line, so it takes precedence.
                If lec(0) = DocKindCopyName AndAlso DocKindAction = "Copy" AndAlso cbx_DocKind.FindStringExact(cbx_DocKind.Text) = -1 Then
                    DocKindlist(i) = DocKindlist(i).Replace(DocKindCopyName, cbx_DocKind.Text)
                    Chk = True
                    Exit For
                End If

                ' An exact match on the first column leaves that line and the rest of the list as
                ' they are.
                If cbx_DocKind.Text = lec(0) Then
                    Chk = True
                    Exit For
                End If

            End If
        Next
        ' A new kind goes at the end with a trailing comma, the same form the first loop gives
        ' existing lines.
        If Not Chk Then DocKindlist.Add(cbx_DocKind.Text & ",")


        ' The list is written to this fixed file on every call, whether or not anything changed.
        Dim Putfilepath As String = System_Env_Folder & "\" & "文書の種類.csv"
        PutMasterlist.PutDBlist(Putfilepath, DocKindlist)


        Exit Sub

    End Sub


    '
    '  cbxitem1の内容をファイルに書く
    '


    Public Sub Put_cbxItem1()

        ' Entries are copied in combo-box order, so the file lists them in the order they appear
        ' in the drop-down.
        Dim PutList As New List(Of String)

        For i = 0 To cbx_Item1.Items.Count - 1
            PutList.Add(cbx_Item1.Items.Item(i))
        Next

        ' With no kind selected, nothing is written. Put_cbxItem2 and Put_cbxItem3 have no such
        ' check and build their paths from the empty text.
        If cbx_DocKind.Text <> "" Then

            Dim Putfilepath As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名１_" & cbx_DocKind.Text & ".csv"
            Dim fs As IO.FileStream
            Dim sw As StreamWriter = Nothing

            '
            ' ファイルのOpen
            '
            Try
                ' FileMode.Create replaces any existing file, so the file holds exactly the
                ' current entries, and an empty combo box leaves an empty file. Only IOException
                ' is caught here, which includes a missing kind folder. The message names the
                ' path, and the method ends without writing anything.
                fs = New System.IO.FileStream(Putfilepath, IO.FileMode.Create)
                ' Entries are encoded as Shift_JIS, one per line.
                sw = New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ioex As IO.IOException
                MessageBox.Show(Putfilepath & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ioex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Put_cbxitem1", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            '項目名１
            Dim wkstr As String = ""

            For i = 0 To PutList.Count - 1
                wkstr = PutList(i)
                sw.WriteLine(wkstr)
            Next
            ' Closing the writer flushes it and also closes the FileStream it wraps.
            sw.Close()
            sw.Dispose()

        End If

    End Sub


    ''' <summary>
    ''' Does the same as Put_cbxItem1, but for cbx_Item2, writing 項目名２_&lt;kind&gt;.csv in the
    ''' kind's folder.
    ''' </summary>
    Public Sub Put_cbxItem2()

        Dim PutList As New List(Of String)

        For i = 0 To cbx_Item2.Items.Count - 1
            PutList.Add(cbx_Item2.Items.Item(i))
        Next

        ' With no empty-kind check here, an empty cbx_DocKind.Text gives the file name 項目名２_.csv
        ' and an empty folder segment in the path.
        Dim Putfilepath As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名２_" & cbx_DocKind.Text & ".csv"
        Dim fs As IO.FileStream
        Dim sw As StreamWriter = Nothing

        '
        ' ファイルのOpen
        '
        Try
            ' The existing file is replaced; an IOException shows the path in a message box and
            ' ends the method with nothing written.
            fs = New System.IO.FileStream(Putfilepath, IO.FileMode.Create)
            sw = New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioex As IO.IOException
            MessageBox.Show(Putfilepath & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ioex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Put_cbxitem2", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '項目名２
        Dim wkstr As String = ""

        For i = 0 To PutList.Count - 1
            wkstr = PutList(i)
            sw.WriteLine(wkstr)
        Next
        ' Closing the writer also closes the underlying FileStream, and it is only reached once
        ' every entry has been written.
        sw.Close()
        sw.Dispose()

    End Sub


    ''' <summary>
    ''' Does the same as Put_cbxItem2, but for cbx_Item3, writing 項目名３_&lt;kind&gt;.csv, again
    ''' without checking for an empty kind.
    ''' </summary>
    Public Sub Put_cbxItem3()

        '
        '  項目名３の内容をファイルに書く
        '
        Dim PutList As New List(Of String)

        For i = 0 To cbx_Item3.Items.Count - 1
            PutList.Add(cbx_Item3.Items.Item(i))
        Next

        Dim Putfilepath As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名３_" & cbx_DocKind.Text & ".csv"
        Dim fs As IO.FileStream
        Dim sw As StreamWriter = Nothing

        '
        ' ファイルのOpen
        '
        Try
            ' As in the other two methods, FileMode.Create replaces any previous file, so entries
            ' that were removed from the combo box do not survive a save.
            fs = New System.IO.FileStream(Putfilepath, IO.FileMode.Create)
            sw = New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioex As IO.IOException
            MessageBox.Show(Putfilepath & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ioex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください", "Put_cbxitem3", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '項目名３
        Dim wkstr As String = ""

        For i = 0 To PutList.Count - 1
            wkstr = PutList(i)
            sw.WriteLine(wkstr)
        Next
        ' Closing the writer flushes the buffered lines and releases the file for the next save.
        sw.Close()
        sw.Dispose()

    End Sub


End Class
