
''' <summary>
''' Lets the user build a file-naming rule for one document kind and save it. The rule is an ordered
''' list of parts: document kind, key-item values, up to four fixed strings, a counter and a
''' registration date. Load finds the settings folder, refreshes the available-parts CSV from the
''' shared Env copy or generates it, and fills the left list; Shown loads the kind's key-item
''' definitions and, when ErrMsg1 is still empty, parses any stored rule back into the controls.
''' Moving parts between the lists, picking a sample or typing in the fixed-string or date boxes
''' rebuilds two strings: the stored format, with parts joined by &amp; and marked by {}, #, [], %
''' or @, and a readable preview. Every check reports failure only by writing ErrMsg1, and callers
''' test that label, so it is cleared before each new pass. Show opens the form modally and returns
''' the ReceiveForm, or Nothing when the return button closed it.
''' </summary>
Public Class frm_CrtFileName

    ''' <summary>
    ''' Helper objects created once per form instance; the methods below call them to read and write
    ''' the CSV lists, the key-item definitions and the naming-rule files, and to test the
    ''' fixed-string boxes.
    ''' </summary>
    Public syscommon As New JalraLor.getcommon
    Public stfeditlistitem As New stfeditlistitem.stfeditlistitem
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Public stfgetKeyitem As New stfgetKeyitem.stfgetKeyitem
    Public KinsokuStr As New stfkinsokustr.Stfkinsokustr
    Public KinsokuStr2 As New Stfkinsokustr2.Stfkinsokustr2
    Public stfEditFname As New stfEditFname.stfEditFname

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Settings root under the user's roaming application-data folder; Load passes it to
    ''' syscommon.Common to find System_Env_Folder, and also derives the shared Env folder from it
    ''' by swapping the trailing ini segment for Env.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) &
                                            "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Folder returned by syscommon.sysenv in Load; the available-parts CSV and the key-item and
    ''' naming-rule helper calls all use it.
    ''' </summary>
    Dim System_Env_Folder As String
    ''' <summary>
    ''' Records read by StackKeyitem; View_命名規則 treats a record containing a comma as kind,format,
    ''' and the whole list is handed back to PutDocKind_FnameDefine when saving.
    ''' </summary>
    Dim DocKindlist As List(Of String)
    ''' <summary>
    ''' Key-item definitions for the current kind, filled by StackKeyitem and passed to each
    ''' GetKeyitemDef lookup that turns an item number into its display name.
    ''' </summary>
    Dim ItemDefinelist As List(Of String)
    Dim listItemFilePath As String
    ''' <summary>
    ''' Raw lines of the available-parts CSV, kept so that additem can put a returned part back in
    ''' its place in the order.
    ''' </summary>
    Dim listItemlist As List(Of String)
    ''' <summary>
    ''' Part names shown in the left list, produced by cnvertarray in Load and by additem after each
    ''' &lt;&lt; move.
    ''' </summary>
    Dim listItemarray() As String
    Dim ItemDeflist As List(Of String)
    ''' <summary>
    ''' Stored-format string shared between handlers; Edit_FileName resets it to empty and rebuilds
    ''' it, and the result is what txb_FileName shows and what gets saved.
    ''' </summary>
    Dim CreateFileName As String
    ''' <summary>
    ''' Status code written by the helpers; 0 means success and is tested after each call.
    ''' Stack_文書の種類と項目定義 leaves it set for btn_Setup_m_MouseClick, which treats 13 separately.
    ''' </summary>
    Dim Result As Integer
    ''' <summary>
    ''' Created by Show and read in Load for the document kind; the return button sets it to Nothing
    ''' so that Show returns Nothing on that path.
    ''' </summary>
    Dim RecivedText As ReceiveForm = Nothing
    ''相対パスによる呼び出し用 ↓DocSearchMainから
    ''frm_CrtFileName.Show()
    ''僅かな可能性ですが、複数のインスタンスを生成する場合は
    ''Dim CB As New frm_CrtFileName
    Public Overloads Function Show(Optional avOwner As System.Windows.Forms.IWin32Window = Nothing, Optional avEditText As String = Nothing) As ReceiveForm
        ' A fresh holder for every call, so a Nothing left by an earlier return-button close does
        ' not carry over.
        RecivedText = New ReceiveForm
        RecivedText.Text = avEditText
        ' Blocks until the form closes; Load and Shown run inside this call and read RecivedText.
        Me.ShowDialog()
        ' Text is not changed anywhere on this form, so a normal close hands back the kind that
        ' was passed in; after the return button this is Nothing.
        Return RecivedText   ''ReceiveFormの変数Textの値が戻される
    End Function

    ''命名規則編集画面を開く
    Private Sub frm_CrtFileName_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The kind passed to Show becomes the key for the lookups and the save below.
        txb_DocKind.Text = RecivedText.Text

        ''画面の初期値を設定する
        clearField()

        ''ファイルパスの取り出し
        syscommon.Common(SysComPath)
        ' sysenv is read only after Common has run with the settings path.
        System_Env_Folder = syscommon.sysenv

        ''設定可能な項目一覧をコンボボックスにセット
        ''設定可能な項目一覧　ファイルパス
        listItemFilePath = System_Env_Folder & "\" & "設定可能な項目.csv"

        '' 共通システムファイルのディレクトリパスVer.0.0.3から優先格納先はEnvフォルダ
        Dim Common_dirPath As String = SysComPath.Replace("ini", "Env")

        ''設定可能な項目.csv　ファイル名を変更する場合はEnvフォルダの修正も必要
        Dim FileName_listItemFile As String = "設定可能な項目.csv"

        ''Ver.0.0.3　共通システムファイル設定可能な項目.csvを優先的に保持する

        If Not System.IO.File.Exists(Common_dirPath & "\" & FileName_listItemFile) Then
            設定可能な項目自動生成(listItemFilePath)

        Else

            ''Ver.0.0.3　現在の設定可能な項目.csvが共通システムファイルより古い場合は
            ''共通システムファイルから複写

            Dim SourceFilePath_listItemFile As String = Common_dirPath & "\" & FileName_listItemFile
            ' Source is the shared Env copy and the destination is the local list. With no local
            ' file the shared one is copied; otherwise only a newer shared copy replaces it. When
            ' no shared copy exists at all, the default list is generated locally instead.
            Dim DestFilePath_listItemFile As String = listItemFilePath

            ''ファイルがない場合はコピー
            If Not System.IO.File.Exists(listItemFilePath) Then
                '' 共通システムファイルからシステムファイルへコピー
                System.IO.File.Copy(SourceFilePath_listItemFile, DestFilePath_listItemFile, True)

                ''ファイルが存在するとき日付比較
            Else

                ''共通システムファイルの更新日時を調べる
                Dim Common_dbFile_WriteTime As DateTime = System.IO.File.GetLastWriteTime(SourceFilePath_listItemFile)

                ''ローカルファイルの更新日時を調べる
                Dim Local_dbFile_WriteTime As DateTime = System.IO.File.GetLastWriteTime(DestFilePath_listItemFile)

                ' Strictly later only: equal write times keep the local file, as does a local file
                ' written after the shared one.
                If (Common_dbFile_WriteTime > Local_dbFile_WriteTime) Then
                    '' 共通システムファイルからシステムファイルへコピー
                    System.IO.File.Copy(SourceFilePath_listItemFile, DestFilePath_listItemFile, True)
                End If
            End If

        End If


        ''検索対象項目をスタックリストにセット
        Call stfeditlistitem.Stack(listItemFilePath, listItemlist)

        ''検索対象項目リストを配列化
        stfeditlistitem.cnvertarray(listItemlist, listItemarray)

        ''配列化した検索対象項目からリストボックスの値をセット
        For Each strItem As String In listItemarray
            ' Blank entries from the converted array are skipped so the list shows no empty rows.
            If strItem <> "" Then
                lbx_ItemList.Items.Add(strItem)
            End If
        Next

        ''カウンタ、日付フォーマット、カウンタ初期値のデフォルト値を設定
        DefalutSet()


    End Sub

    ''' <summary>
    ''' Shown fires after Load, once the form first appears, so the definitions are loaded and any
    ''' error dialog appears with the form already visible.
    ''' </summary>
    Private Sub frm_CrtFileName_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ''＞＞ボタンの活性化/背景色設定
        btn_ItemIN_Active()

        ''＜＜ボタンの非活性化
        btn_ItemOut_GrayOut()

        ''文書の種類と項目定義をスタック
        Stack_文書の種類と項目定義() '''エラー時にボタンのグレー表示

        ''登録済みの命名規則の初期値設定
        If ErrMsg1.Text = "" Then
            ' A non-zero Result from the stack step shows a dialog and grays the save button but
            ' does not write ErrMsg1, so this restore still runs after such a failure.
            View_命名規則()
        End If


    End Sub

    ' ---------------------------------------------------
    ' 設定可能項目名の配列を設定する
    ' ---------------------------------------------------
    Sub zzStack_設定可能項目名(ByRef listItemarray As String())
        ' ReDim(5) gives six slots, indexes 0 to 5; only 0 to 4 are filled, so index 5 stays
        ' Nothing.
        ReDim listItemarray(5)

        listItemarray(0) = "件名"
        listItemarray(1) = "取引先"
        listItemarray(2) = "見積番号"
        listItemarray(3) = "見積日"
        listItemarray(4) = "型名"
    End Sub


    ''設定可能な項目一覧自動生成
    Sub 設定可能な項目自動生成(listItemFilePat)

        ' Default list: fourteen number,name lines covering four fixed strings, the counter, the
        ' registration date and eight item values. It has no 文書の種類 entry, so with this list that
        ' part reaches the selected list only through a sample or a restored rule.
        Dim listItemFile As New List(Of String)

        Dim strline As String

        strline = "1,固定文字列１"
        listItemFile.Add(strline)
        strline = "2,固定文字列２"
        listItemFile.Add(strline)
        strline = "3,固定文字列３"
        listItemFile.Add(strline)
        strline = "4,固定文字列４"
        listItemFile.Add(strline)
        strline = "5,カウンタ"
        listItemFile.Add(strline)
        strline = "6,登録日時"
        listItemFile.Add(strline)
        strline = "7,項目１の値"
        listItemFile.Add(strline)
        strline = "8,項目２の値"
        listItemFile.Add(strline)
        strline = "9,項目３の値"
        listItemFile.Add(strline)
        strline = "10,項目４の値"
        listItemFile.Add(strline)
        strline = "11,項目５の値"
        listItemFile.Add(strline)
        strline = "12,項目６の値"
        listItemFile.Add(strline)
        strline = "13,項目７の値"
        listItemFile.Add(strline)
        strline = "14,項目８の値"
        listItemFile.Add(strline)

        ' The parameter is untyped, so it arrives as Object; Load passes the local list path.
        Call PutMasterlist.PutDBlist(listItemFilePat, listItemFile)


    End Sub

    ''文書の種類の項目定義をスタック
    Sub Stack_文書の種類と項目定義()

        ''文書の種類と項目定義を文書の種類別項目定義ファイルからスタックする
        Call stfgetKeyitem.StackKeyitem(System_Env_Folder, txb_DocKind.Text,
                                        DocKindlist, ItemDefinelist, Result)

        ' Any non-zero Result grays the save button. Result stays set, and btn_Setup_m_MouseClick
        ' inspects it again after this returns.
        If Result <> 0 Then

            ' The numeric Result appears in the dialog; when called from the save button, that
            ' handler adds its own dialog or error text for the same failure.
            MessageBox.Show("文書の種類「" & txb_DocKind.Text & "」が、検索キーワード項目名の設定で保存されていません" & vbCrLf & vbCrLf &
                            "Resulu=" & CStr(Result) & vbCrLf &
                            "命名規則の設定を保存するには、検索キーワード項目名の設定画面に戻り「設定内容を保存」を行なってください。", "保存の確認１", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ''命名規約設定ボタンをグレー表示する
            btn_Setup_GrayOut()

            Exit Sub
        End If


    End Sub

    ''登録されている命名規則を読み込んで格納、編集画面に表示する
    Sub View_命名規則()

        ' Img collects the readable preview while the stored format is parsed; it is written to
        ' lb_SetFileName after each part.
        Dim Img As String = ""

        ''文書の種類別命名規則ファイルが存在する時
        If DocKindlist.Count <> 0 AndAlso ItemDefinelist.Count <> 0 Then

            ''命名規則ファイル内容を文書の種類毎にスタックして格納する
            Dim Fname As String = ""
            Dim listimg As String = ""
            ' Fname receives the stored format for this kind; when it is empty no rule has been
            ' saved and the parse below is skipped.
            Call stfEditFname.Getfnamepath(System_Env_Folder, txb_DocKind.Text, Fname, listimg, Result)

            txb_FileName.Text = Fname
            Dim FnameArray() As String
            ''文書の種類の命名規則コードを取得

            Dim i As Integer
            ' Looks for the record whose first comma field equals the kind; records without a
            ' comma are passed over.
            For i = 0 To DocKindlist.Count - 1
                FnameArray = DocKindlist(i).Split(",")

                ''サイズが2="文書の種類,ファイル名フォーマットのレコードが対象
                If FnameArray.Length > 1 Then

                    If FnameArray(0) = txb_DocKind.Text Then
                        Exit For
                    End If

                End If

            Next


            ' Rebuilds the controls from the stored format. Example:
            ' %項目１の値%&@_@&{yyyy-mmdd-HHMMSS} splits into three tokens and yields the list 項目１の値,
            ' 固定文字列１, 登録日時, with txb_String1 set to _ and the date box to yyyy-mmdd-HHMMSS.
            If txb_FileName.Text <> "" Then

                ''CSV内容から配列FnameArray()にフォーマット内容を再セット
                FnameArray = txb_FileName.Text.Split("&")

                Dim strItem As String = ""

                ''設定済の情報を格納するstrlist配列を初期化して再生成
                Dim strlist As New List(Of String)

                ''画面に表示する設定済項目情報をクリア
                lbx_SelectedItem.Items.Clear()

                ''  [文書の種類]&区切り文字&%項目1の値%&区切り文字&{年月日}&区切り文字&#0001#

                Dim strKeyItem As String = ""

                Dim k As Integer
                ' The first character of each token picks its kind: { date, # counter, [ document
                ' kind, % key item, @ fixed string. A token starting with none of these adds an
                ' empty entry to the list.
                For k = 0 To FnameArray.Length - 1

                    strItem = ""

                    ''日付フォーマット
                    If FnameArray(k).StartsWith("{") Then
                        ' Both braces are removed, leaving the format text itself; {yyyymmdd}
                        ' becomes yyyymmdd.
                        strItem = FnameArray(k).Replace("{", "")
                        strItem = strItem.Replace("}", "")

                        ''日付フォーマットの表示
                        cbx_DateFormat.Text = strItem

                        Img = Img & strItem

                        strItem = "登録日時"

                    End If

                    ''カウンタ
                    If FnameArray(k).StartsWith("#") Then

                        ' The digits between the # signs give both values: #0005# sets the digit
                        ' count to 4 and the initial value to 0005. The initial value is written
                        ' after the digit count, so it wins even if the digit-count handler fires
                        ' and resets it to 0001.
                        strItem = FnameArray(k).Replace("#", "")

                        Img = Img & strItem

                        ''カウンタ桁数
                        cbx_Countercolum.Text = strItem.Length.ToString

                        ''カウンタ初期値
                        cbx_CounterDefalut.Text = strItem

                        strItem = "カウンタ"

                    End If


                    ''文書の種類
                    If FnameArray(k).StartsWith("[") Then


                        ' The token holds the kind in brackets, but the preview uses the current
                        ' txb_DocKind text.
                        strItem = "文書の種類"

                        Img = Img & txb_DocKind.Text

                    End If


                    ''項目x項目名の取得 %
                    ''項目名の取得　その他　項目１の値　、　項目２の値  などの連番による定義
                    If FnameArray(k).StartsWith("%") Then

                        ''項目の値を保存する変数
                        strItem = FnameArray(k).Replace("%", "")

                        ' Resolves 項目１の値 to its key name; on failure the name stays empty and
                        ' ErrMsg1 is set, so the preview just lacks that part.
                        Call Get_KeyItemName(strItem, strKeyItem)

                        Img = Img & strKeyItem

                    End If


                    ''固定文字列 @
                    If FnameArray(k).StartsWith("@") Then

                        ' Fixed strings fill slots by order of appearance, not by their original
                        ' slot: the first @ token goes to txb_String1, the second to txb_String2,
                        ' and so on.
                        strItem = FnameArray(k).Replace("@", "")

                        Img = Img & strItem

                        strlist.Add(strItem)

                        Select Case strlist.Count
                            Case 1
                                strItem = "固定文字列１"
                                txb_String1.Text = strlist(0)
                            Case 2
                                strItem = "固定文字列２"
                                txb_String2.Text = strlist(1)
                            Case 3
                                strItem = "固定文字列３"
                                txb_String3.Text = strlist(2)
                            Case 4
                                strItem = "固定文字列４"
                                txb_String4.Text = strlist(3)

                        End Select

                    End If

                    ''項目名称の取得
                    lbx_SelectedItem.Items.Add(strItem)

                    ''命名規則フォーマットのセット
                    lb_SetFileName.Text = Img

                Next

                ''フォーマット編集後の項目を取得
                ''ファイルフォーマット内容からイメージ、設定内容欄に表示する内容を取得
                Call stfEditFname.Getfnamepath(System_Env_Folder, txb_DocKind.Text, Fname, listimg, Result)

                ' Assigning the date, counter and fixed-string boxes during the loop fires their
                ' change handlers, which rebuild txb_FileName from the partly filled list;
                ' re-reading the stored format and writing it back restores the saved value.
                txb_FileName.Text = Fname

            End If

        End If

    End Sub

    '''文書の種類ごと、保存した登録ファイル名の項目共通情報をスタックする
    Sub ADD_FixedStrlist(ItemText As String, ByRef FixedStrlist As List(Of String))

        Dim i As Integer
        ' Linear scan with exact comparison; a match leaves before the Add, so the list never gets
        ' a second copy of the same text.
        For i = 0 To FixedStrlist.Count - 1
            If FixedStrlist(i) = ItemText Then

                Exit Sub

            End If
        Next

        '重複なければ配列に追加
        FixedStrlist.Add(ItemText)

    End Sub

    '''''項目名からキー項目定義に存在するキー名を取得する
    Sub Get_KeyItemName(listviewItem, ByRef KeyItemName)
        ' Cleared first so that each early exit leaves the caller an empty name.
        KeyItemName = ""
        ''項目の設定がある時項目マスターリストから名称を取得する
        If listviewItem <> "" Then

            Dim strItemx As String = listviewItem

            ' 項目１の値 becomes １, then StrConv Narrow turns the full-width digit into 1, which
            ' IsNumeric accepts; any other text fails IsNumeric and the name stays empty.
            strItemx = strItemx.Replace("項目", "")
            strItemx = strItemx.Replace("の値", "")
            strItemx = StrConv(strItemx, VbStrConv.Narrow)

            ''項目マスタからキー定義順を条件として該当するキー名を取得
            If IsNumeric(strItemx) Then

                ' Looks up the definition by item number in ItemDefinelist for this kind; the name
                ' is then read from stfgetKeyitem.KeyName.
                Call stfgetKeyitem.GetKeyitemDef(
                    txb_DocKind.Text, ItemDefinelist,
                    strItemx, Result)

                If Result <> 0 Then

                    ErrMsg1.Text = "項目名の変換処理でエラーが発生しました Result=" & Result.ToString
                    Exit Sub

                End If

                ''キー名を変数にセット
                KeyItemName = stfgetKeyitem.KeyName

            End If

        End If

    End Sub

    ''' <summary>
    ''' Hover effect made by swapping two buttons: moving over btn_Rtn hides it and shows btn_Rtn_m,
    ''' and leaving btn_Rtn_m swaps them back. Only btn_Rtn_m handles the click.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove

        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True

    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click

        ' Clearing RecivedText makes Show return Nothing for this close; closing the window any
        ' other way returns the holder with its Text.
        RecivedText = Nothing

        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The same two-button hover swap for the save button; btn_Setup_m carries the click that
    ''' saves.
    ''' </summary>
    Private Sub btn_Setup_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Setup.MouseMove

        btn_Setup.Visible = False
        btn_Setup_m.Visible = True

    End Sub

    Private Sub btn_Setup_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Setup_m.MouseLeave

        btn_Setup.Visible = True
        btn_Setup_m.Visible = False

    End Sub

    Private Sub cbx_Countercolum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_Countercolum.SelectedIndexChanged

        ''桁数がセットされた時　カウンタ初期値を自動セット
        If IsNumeric(cbx_Countercolum.Text) Then

            ' Only a digit count of 1 to 6 sets an initial value: 4 gives "1" padded to 0001.
            ' Other values leave the initial-value box as it is.
            Dim c As Integer = Integer.Parse(cbx_Countercolum.Text)

            If c >= 1 And c <= 6 Then

                cbx_CounterDefalut.Text = "1".PadLeft(c, "0")

            End If

        End If


    End Sub

    ''' <summary>
    ''' Each recognised sample replaces the selected list, the boxes and the stored format
    ''' wholesale. Any other text leaves them alone, but the preview and the list pruning below
    ''' still run.
    ''' </summary>
    Private Sub cbx_FileNameSample_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_FileNameSample.SelectedIndexChanged

        ''「項目１の値_登録日時」が選択された時
        If cbx_FileNameSample.Text = "項目１の値_登録日時" Then

            Call Edit_Sample1()

        End If

        ''「登録日時_項目１の値」が選択された時
        If cbx_FileNameSample.Text = "登録日時_項目１の値" Then

            Call Edit_Sample2()

        End If

        ''「項目１の値_0001」が選択された時
        If cbx_FileNameSample.Text = "項目１の値_0001" Then

            Call Edit_Sample3()

        End If

        ''「文書の種類_項目１の値_項目２の値_項目３の値」が選択された時
        If cbx_FileNameSample.Text = "文書の種類_項目１の値_項目２の値_項目３の値" Then

            Call Edit_Sample4()

        End If


        If cbx_FileNameSample.Text = "【見積書】項目１の値_登録日時" Then

            Call Edit_Sample5()

        End If

        ''命名規則ファイル、ファイル名フォーマットを作成する
        Call View_FileName()

        ''設定可能な項目リストから設定済リストへの重複を排除する
        Call Remove_lbxItem_SelectedItem()

    End Sub

    ''' <summary>
    ''' Sample: item 1 value, underscore, registration date. Each sample sets txb_FileName last,
    ''' because every box assignment fires a handler that rebuilds txb_FileName from the list; the
    ''' final literal overwrites that result.
    ''' </summary>
    Sub Edit_Sample1()

        ''変数クリア
        clearField()

        ''設定済リストに項目の追加
        lbx_SelectedItem.Items.Add("項目１の値")
        lbx_SelectedItem.Items.Add("固定文字列１")
        lbx_SelectedItem.Items.Add("登録日時")

        ''日付フォーマットの設定
        cbx_DateFormat.Text = "yyyy-mmdd-HHMMSS"

        ''固定文字の設定
        txb_String1.Text = "_"

        ''ファイル名フォーマットの設定
        txb_FileName.Text = "%項目１の値%&@_@&{yyyy-mmdd-HHMMSS}"

    End Sub

    Sub Edit_Sample2()

        ''変数クリア
        clearField()

        ''設定済リストに項目の追加
        lbx_SelectedItem.Items.Add("登録日時")
        lbx_SelectedItem.Items.Add("固定文字列１")
        lbx_SelectedItem.Items.Add("項目１の値")

        ''日付フォーマットの設定
        cbx_DateFormat.Text = "yyyy-mmdd-HHMMSS"

        ''固定文字列の設定
        txb_String1.Text = "_"

        ''ファイル名フォーマットの設定
        txb_FileName.Text = "{yyyy-mmdd-HHMMSS}&@_@&%項目１の値%"
    End Sub

    ''' <summary>
    ''' Counter sample: the underscore fixed string sits directly before カウンタ, the order
    ''' Check_Counter requires.
    ''' </summary>
    Sub Edit_Sample3()

        ''変数クリア
        clearField()

        ''設定済リストに項目の追加
        lbx_SelectedItem.Items.Add("項目１の値")
        lbx_SelectedItem.Items.Add("固定文字列１")
        lbx_SelectedItem.Items.Add("カウンタ")

        ''カウンタの桁数
        cbx_Countercolum.Text = "4"

        ''カウンタ初期値
        cbx_CounterDefalut.Text = "0001"

        ''固定文字列
        txb_String1.Text = "_"

        ''ファイル名フォーマットの設定
        txb_FileName.Text = "%項目１の値%&@_@&#0001#"
    End Sub

    ''' <summary>
    ''' Uses three separate fixed-string slots, all underscores, one before each item value.
    ''' </summary>
    Sub Edit_Sample4()

        ''変数クリア
        clearField()

        ''設定済リストに項目の追加
        lbx_SelectedItem.Items.Add("文書の種類")
        lbx_SelectedItem.Items.Add("固定文字列１")
        lbx_SelectedItem.Items.Add("項目１の値")
        lbx_SelectedItem.Items.Add("固定文字列２")
        lbx_SelectedItem.Items.Add("項目２の値")
        lbx_SelectedItem.Items.Add("固定文字列３")
        lbx_SelectedItem.Items.Add("項目３の値")

        ''固定文字列の設定
        txb_String1.Text = "_"
        txb_String2.Text = "_"
        txb_String3.Text = "_"

        ''ファイル名フォーマットの設定
        txb_FileName.Text = "[文書の種類]&@_@&%項目１の値%&@_@&%項目２の値%&@_@&%項目３の値%"
    End Sub

    ''' <summary>
    ''' Starts with a fixed string, so the stored format begins with @ and has no leading &amp;.
    ''' </summary>
    Sub Edit_Sample5()

        ''変数クリア
        clearField()

        ''設定済リストに項目の追加
        lbx_SelectedItem.Items.Add("固定文字列１")
        lbx_SelectedItem.Items.Add("項目１の値")
        lbx_SelectedItem.Items.Add("固定文字列２")
        lbx_SelectedItem.Items.Add("登録日時")

        ''日付フォーマットと固定文字列の設定
        cbx_DateFormat.Text = "yyyymmdd"
        txb_String1.Text = "【見積書】"
        txb_String2.Text = "_"

        ''ファイル名のセット
        txb_FileName.Text = "@【見積書】@&%項目１の値%&@_@&{yyyymmdd}"


    End Sub

    ''設定可能な項目リストから設定済リストへの重複を排除する
    Sub Remove_lbxItem_SelectedItem()


        ''設定済みリストに追加された項目を利用可能項目リストから削除する
        Dim strArray() As String = CType(ArrayList.Adapter(lbx_SelectedItem.Items).ToArray(GetType(System.String)), String())

        ' Removes each selected name from the available list. ListBox Remove drops the first equal
        ' entry and ignores names that are absent. Unlike the >> button, fixed-string names are
        ' removed here too.
        For Each item As String In strArray

            lbx_ItemList.Items.Remove(item)

        Next


    End Sub

    ''' <summary>
    ''' Resets every editable control and the selected list. Each text change here fires its
    ''' handler, which rebuilds from whatever is left. The available list is not touched.
    ''' </summary>
    Sub clearField()

        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        lb_SetFileName.Text = ""
        lbx_SelectedItem.Items.Clear()
        cbx_Countercolum.Text = ""
        cbx_CounterDefalut.Text = ""
        cbx_DateFormat.Text = ""
        txb_String1.Text = ""
        txb_String2.Text = ""
        txb_String3.Text = ""
        txb_String4.Text = ""
        txb_FileName.Text = ""
        InfoMsg1.Text = ""

    End Sub

    ''' <summary>
    ''' These defaults fit Check_Counter: with 4 digits, 0001 lies inside the 1 to 9999 range.
    ''' </summary>
    Sub DefalutSet()

        ''ファイル名の連番桁数の初期値4桁
        cbx_Countercolum.Text = "4"

        ''ファイル名の連番の設定値、初期値0001
        cbx_CounterDefalut.Text = "0001"

        ''登録日付フォーマット
        cbx_DateFormat.Text = "yyyy-mmdd-HHMMSS"

    End Sub

    Sub CheckSelectedItem()

        ' Checks the part about to be added against the selected list as it stands before the add;
        ' each check reports only through ErrMsg1.
        Dim SelectedItemName As String = lbx_ItemList.SelectedItem

        Select Case SelectedItemName

            ''設定可能項目を選択　設定可能項目の条件を検証する
            ''[登録日時]を選択した時

            Case "登録日時"

                ''登録日時の形式をチェックする
                ''設定可能項目のチェック
                Call Check_DateTimeFormat()

            Case "カウンタ"

                ''カウンタの設定をチェックする
                ''設定可能項目のチェック
                Call Check_Counter()


            Case "文書の種類"

                ''要素文書の種類のチェック
                Call Check_DocKind()

            ' Item values are rejected only when their definition is marked hidden.
            Case "項目１の値", "項目２の値", "項目３の値", "項目４の値", "項目５の値",
                 "項目６の値", "項目７の値", "項目８の値"

                Call Check_KeyItem(SelectedItemName)

            Case "固定文字列１", "固定文字列２", "固定文字列３", "固定文字列４"

                Call Check_FixedStr(SelectedItemName)

        End Select

    End Sub

    ''' <summary>
    ''' The length test detects the substring: Replace removes 固定文字列, so 固定文字列２ shrinks from 6
    ''' characters to 1 while 登録日時 stays at 4. Only names without it are removed, which keeps fixed
    ''' strings available for reuse.
    ''' </summary>
    Sub zzDelete_ItemList()

        ''設定可能な項目リストを取得
        Dim strItem As String = lbx_ItemList.SelectedItem

        ''"固定文字列"が含まれていない場合は、設定可能リストから削除する
        If strItem.Length = strItem.Replace("固定文字列", "").Length Then

            lbx_ItemList.Items.RemoveAt(lbx_ItemList.SelectedIndex)

        End If

    End Sub

    ''＞＞ボタン背景色＠＠MouseMove
    Private Sub btn_ItemIN_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ItemIN.MouseMove

        ''ボタン背景色（mouseenter)
        btn_ItemIN.BackColor = Color.FromArgb(60, 117, 170)

    End Sub

    ''＞＞ボタン背景色＠＠MouseLeave
    Private Sub btn_ItemIN_MouseLeave(sender As Object, e As EventArgs) Handles btn_ItemIN.MouseLeave

        ''ボタン背景色（mouseleave)
        btn_ItemIN.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    ''＜＜ボタン背景色＠＠MouseMove
    Private Sub btn_ItemOut_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ItemOut.MouseMove

        ''ボタン非活性の時は背景色変化しない
        If lbx_SelectedItem.Items.Count = 0 Then
            ' With nothing in the selected list, << stays gray and keeps its disabled colours
            ' instead of taking the hover colour.
            btn_ItemOut_GrayOut()
            Exit Sub
        End If

        ''ボタン背景色（mouseenter)
        btn_ItemOut.BackColor = Color.FromArgb(60, 117, 170)

    End Sub

    ''＜＜ボタン背景色＠＠MouseLeave
    Private Sub btn_ItemOut_MouseLeave(sender As Object, e As EventArgs) Handles btn_ItemOut.MouseLeave

        ''ボタン非活性の時は背景色変化しない
        If lbx_SelectedItem.Items.Count = 0 Then
            btn_ItemOut_GrayOut()
            Exit Sub
        End If

        ''ボタン背景色（mouseleave)
        btn_ItemOut.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    ''＞＞ボタンを活性化する
    Sub btn_ItemIN_Active()
        ''ボタンを活性化
        btn_ItemIN.Enabled = True

        ''ボタン背景色（mouseleave)
        btn_ItemIN.BackColor = Color.FromArgb(150, 172, 206)
        ''ボタン文字色
        btn_ItemIN.ForeColor = Color.White

    End Sub

    ''＞＞ボタンを非活性にする
    Sub btn_ItemIN_GrayOut()

        ''ボタンを非活性
        btn_ItemIN.Enabled = False

        ''ボタン背景色（mouseleave)
        btn_ItemIN.BackColor = Color.Gray
        ''ボタン文字色
        btn_ItemIN.ForeColor = Color.DarkGray

    End Sub


    ''＜＜ボタンを活性化する
    Sub btn_ItemOut_Active()

        ''ボタンを活性化
        btn_ItemOut.Enabled = True

        ''ボタン背景色（mouseleave)
        btn_ItemOut.BackColor = Color.FromArgb(150, 172, 206)
        ''ボタン文字色
        btn_ItemOut.ForeColor = Color.White

    End Sub

    ''＜＜ボタンを非活性にする
    Sub btn_ItemOut_GrayOut()

        ''ボタンを非活性
        btn_ItemOut.Enabled = False

        ''ボタン背景色（mouseleave)
        btn_ItemOut.BackColor = Color.Gray
        ''ボタン文字色
        btn_ItemOut.ForeColor = Color.DarkGray

    End Sub

    ''＞＞ボタンクリックイベント
    Private Sub btn_ItemIN_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_ItemIN.MouseClick
        ' Cleared first, because the checks and Edit_FileName below signal failure only by writing
        ' it.
        ErrMsg1.Text = ""

        ''設定可能な項目を選択しているか確認
        If lbx_ItemList.SelectedItems.Count = 0 Then

            ErrMsg1.Text = "設定可能な項目が選択されていません"

        Else

            ErrMsg1.Text = ""

            ''選択された項目の条件を検証する
            Call CheckSelectedItem()

            ''問題なければ
            If ErrMsg1.Text = "" Then

                ''選択された項目を設定済リストに追加
                lbx_SelectedItem.Items.Add(lbx_ItemList.SelectedItem)

                ''SelectedItemの文字列に"固定文字列"が含まれていない場合は、設定可能リストから削除する
                If lbx_ItemList.SelectedItem.ToString.Length = lbx_ItemList.SelectedItem.ToString.Replace("固定文字列", "").Length Then
                    ' Fixed-string names stay in the available list so the same slot can be picked
                    ' again; every other part is removed once used.
                    lbx_ItemList.Items.RemoveAt(lbx_ItemList.SelectedIndex)
                End If

                ' Rebuilds the stored format and the preview from the whole selected list. When a
                ' counter was just added, its check runs again here with the counter last, which
                ' grays >>.
                Edit_FileName(CreateFileName)

                ''項目が1つでもある場合は、＜＜ボタンを活性化
                If lbx_SelectedItem.Items.Count > 0 Then
                    btn_ItemOut_Active()

                End If

            End If

        End If

    End Sub

    ''＜＜ボタンクリックイベント 設定済み-->設定可能項目
    Private Sub btn_ItemOut_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_ItemOut.MouseClick
        ' Cleared first for the same reason as in the >> handler.
        ErrMsg1.Text = ""

        ''設定済み項目を選択しているか確認
        If lbx_SelectedItem.SelectedItems.Count = 0 Then

            ErrMsg1.Text = "設定済項目が選択されていません"

        Else

            ''＞＞ボタンを活性化/背景色設定
            btn_ItemIN_Active()

            ''listboxに格納されている項目一覧を配列に変換する
            Dim strArray() As String = CType(ArrayList.Adapter(lbx_ItemList.Items).ToArray(GetType(System.String)), String())

            ''設定済項目を元の位置に戻す
            Dim backItem As String = lbx_SelectedItem.SelectedItem

            ''現在表示されている設定可能項目に更新した項目を組み込み、昇順に再配置する
            Call stfeditlistitem.additem(listItemlist, strArray, backItem, listItemarray)

            ''ソート済みの項目名をセットする
            lbx_ItemList.Items.Clear()
            ' additem merges backItem into the current available names using listItemlist; the
            ' list box is refilled from that result.
            For Each strItem As String In listItemarray
                lbx_ItemList.Items.Add(strItem)
            Next

            ''項目を設定可能項目に戻す

            lbx_SelectedItem.Items.Remove(lbx_SelectedItem.SelectedItem)

            ' Rebuilds the stored format and the preview from the remaining parts; << grays out
            ' below once nothing is left.
            Edit_FileName(CreateFileName)

            If lbx_SelectedItem.Items.Count = 0 Then
                btn_ItemOut_GrayOut()

            End If


        End If

    End Sub

    Sub Edit_FileName(ByRef CreateFileName)


        Dim SetFileName As String = ""

        ErrMsg1.Text = ""

        ' CreateFileName is the ByRef argument, normally the form field; clearing it makes every
        ' call a full rebuild.
        CreateFileName = ""

        ''  [文書の種類]&区切り文字&%項目1の値%&区切り文字&{年月日}&区切り文字&#0001#
        ''設定済項目リストから内容を取得してファイル名をセット
        SetFileName = ""
        Dim strArray() As String = CType(ArrayList.Adapter(lbx_SelectedItem.Items).ToArray(GetType(System.String)), String())

        For i As Integer = 0 To strArray.Length - 1

            ''識別子に基づいて編集内容を分別する

            ''日付の場合　即ち　strArray.equals("登録日時")の時
            Select Case strArray(i)

                ''設定可能項目を選択　設定可能項目の条件を検証する
                ''[登録日時]を選択した時

                Case "登録日時"

                    ''登録日時の形式をチェックする
                    ''設定可能項目のチェック
                    Call Check_DateTimeFormat()

                    If ErrMsg1.Text = "" Then

                        ''日付の設定を追加
                        Edit_DateTime(CreateFileName, SetFileName)

                    End If

                ''カウンタの場合　即ち　strArray.equals("カウンタ")の時
                Case "カウンタ"

                    ''連番の編集
                    ''設定可能項目のチェック
                    Call Check_Counter()

                    If ErrMsg1.Text = "" Then

                        ''連番の設定を追加
                        Edit_Counter(CreateFileName, SetFileName)
                    End If

                ''文書の種類の場合　即ち　strArray.equals("[文書の種類]")の時
                Case "文書の種類"

                    Call Check_DocKind()

                    If ErrMsg1.Text = "" Then

                        ''文書の種類をファイル名にセット
                        Edit_DocKind(CreateFileName, SetFileName)

                    End If

                ' Item values get no check here; only the name lookup in Edit_KeyItemName can
                ' fail.
                Case "項目１の値", "項目２の値", "項目３の値", "項目４の値", "項目５の値",
                      "項目６の値", "項目７の値", "項目８の値"

                    ''%項目名%をファイル名にセット
                    Edit_KeyItem(strArray(i), CreateFileName)

                    ''ファイル名に項目名をセット
                    Edit_KeyItemName(strArray(i), SetFileName)

                Case "固定文字列１", "固定文字列２", "固定文字列３", "固定文字列４"

                    Call Check_FixedStr(strArray(i))

                    If ErrMsg1.Text = "" Then

                        ''@@でくくった固定文字列を追加　登録時限定文字列
                        ''セットファイル名に固定文字列を追加　画面設定内容表示用
                        Edit_FixedStr(strArray(i), CreateFileName, SetFileName)

                    End If

            End Select

            ' The first failing part stops the walk, and its message stays in ErrMsg1.
            If ErrMsg1.Text <> "" Then
                Exit For
            End If

        Next

        ' After a failure neither box is updated, so txb_FileName and lb_SetFileName keep the last
        ' good result and the save button is not re-enabled here.
        If ErrMsg1.Text = "" Then

            ''設定内容に作成されたファイル名の内容をセットする
            txb_FileName.Text = CreateFileName

            ''設定されたファイル名のイメージ欄にセットファイル名をセットする
            lb_SetFileName.Text = SetFileName

            ''命名規約設定ボタンをアクティブにする
            btn_Setup_Active()

        End If


    End Sub

    ''' <summary>
    ''' Only the three listed format strings pass, compared exactly; an empty box gets its own
    ''' message.
    ''' </summary>
    Sub Check_DateTimeFormat()

        ''登録日付フォーマットが未入力の場合
        If cbx_DateFormat.Text = "" Then
            ErrMsg1.Text = "日付フォーマットを指定してください"

            Exit Sub

        End If

        ''登録日付フォーマットが構文エラーの場合　一覧の書式のみを許可
        Select Case cbx_DateFormat.Text

            Case "yyyy-mmdd-HHMMSS", "yyyymmdd", "yyyy-mmdd"

            Case Else

                ErrMsg1.Text = "日付フォーマットが正しくありません"

        End Select

    End Sub


    ''' <summary>
    ''' Adds the format in braces to the stored string and bare to the preview; yyyymmdd becomes
    ''' {yyyymmdd}. The &amp; goes in only when text is already present, so neither string starts
    ''' with &amp;.
    ''' </summary>
    Sub Edit_DateTime(ByRef CreateFileName, ByRef SetFileName)

        ''引数CreateFileName 　この値を元にファイル名変数を作成
        ''%項目1の値%&区切り文字&{年月日}&区切り文字&#0001#
        ''引数SetFileName 　この値を元に設定内容に表示する画面表示を作成

        If CreateFileName <> "" Then
            CreateFileName = CreateFileName & "&"
        End If
        CreateFileName = CreateFileName & "{" & cbx_DateFormat.Text & "}"

        If SetFileName <> "" Then
            SetFileName = SetFileName & "&"
        End If
        SetFileName = SetFileName & cbx_DateFormat.Text

    End Sub

    ''' <summary>
    ''' A counter must follow a fixed string. The check runs before &gt;&gt; adds the counter, so
    ''' the last entry is the part in front of it, and again during rebuilds, when the counter is
    ''' already last. An empty list fails, so &gt;&gt; can never place a counter first.
    ''' </summary>
    Sub Check_Counter()

        ''要求　連番の直前に区切り文字として固定文字列を指定すること


        If lbx_SelectedItem.Items.Count = 0 Then
            ''エラーメッセージの設定
            ErrMsg1.Text = "カウンタを選択するには、区切り文字として直前に固定文字列を指定します"
            Exit Sub
        End If

        Dim LastItemNo As Integer = lbx_SelectedItem.Items.Count
        Dim LastItemName As String

        ''選択項目リスト数が1の場合
        If LastItemNo = 1 Then

            ''1つ目の項目が固定文字列である事
            LastItemName = lbx_SelectedItem.Items.Item(0)
            ' An unchanged length after removing 固定文字列 means the single entry is not a fixed
            ' string.
            If LastItemName.Length = LastItemName.Replace("固定文字列", "").Length Then

                ErrMsg1.Text = "カウンタを選択するには、区切り文字として直前に固定文字列を指定します"
                Exit Sub
            End If

        End If

        If LastItemNo > 1 Then

            ''２つ目以降
            If lbx_SelectedItem.Items.Item(LastItemNo - 1) = "カウンタ" Then
                ''カウンタの連続指定はあり得ないので
                ''カウンタ指定したら追加ボタンは非活性にする

                btn_ItemIN_GrayOut()

                ' The counter itself is last, so only >> is disabled here and its digit count and
                ' initial value are still checked below.
                GoTo CheckDigits
            End If

            ' The part in front of the new counter: a list ending 項目１の値, 固定文字列１ passes because the
            ' last entry contains 固定文字列, while a list ending in 項目１の値 fails.
            LastItemName = lbx_SelectedItem.Items.Item(LastItemNo - 1)
            ''直前の項目が固定文字列で無い場合
            If LastItemName.Length = LastItemName.Replace("固定文字列", "").Length Then

                ErrMsg1.Text = "カウンタを選択するには、区切り文字として直前に固定文字列を指定します"
                Exit Sub
            End If

        End If

' Both boxes must hold integers, the digit count must be 1 to 6, and the initial value must be at
' least 1 and fit in that many digits.
CheckDigits:
        ''桁数が未入力の場合
        If cbx_Countercolum.Text = "" Then
            ErrMsg1.Text = "桁数が指定されていません"
            Exit Sub
        End If

        ''初期値が未入力の場合
        If cbx_CounterDefalut.Text = "" Then
            ErrMsg1.Text = "初期値が指定されていません"
            Exit Sub
        End If

        ''桁数が数値で無い場合
        If Not Integer.TryParse(cbx_Countercolum.Text, Nothing) Then

            ErrMsg1.Text = "桁数が数値ではありません"
            Exit Sub
        End If

        ''初期値が数値で無い場合
        If Not Integer.TryParse(cbx_CounterDefalut.Text, Nothing) Then

            ErrMsg1.Text = "初期値が数値ではありません"
            Exit Sub
        End If

        ''桁数の数値が正しくない場合
        Dim c As Integer = Integer.Parse(cbx_Countercolum.Text)

        If c < 1 Or c > 6 Then

            ErrMsg1.Text = "桁数は1～6の範囲で指定してください"
            Exit Sub

        End If

        ''初期値の数値が正しくない場合
        Dim c2 As Integer = Integer.Parse(cbx_CounterDefalut.Text)

        ' The upper bound is all nines for the digit count: 4 digits allow 1 to 9999. Zero fails
        ' at every width.
        Select Case c

            Case 1

                If c2 < 1 Or c2 > 9 Then

                    ErrMsg1.Text = "初期値は1～9の範囲で指定してください"
                    Exit Sub

                End If

            Case 2

                If c2 < 1 Or c2 > 99 Then

                    ErrMsg1.Text = "初期値は1～99の範囲で指定してください"
                    Exit Sub

                End If

            Case 3

                If c2 < 1 Or c2 > 999 Then

                    ErrMsg1.Text = "初期値は1～999の範囲で指定してください"
                    Exit Sub

                End If

            Case 4

                If c2 < 1 Or c2 > 9999 Then

                    ErrMsg1.Text = "初期値は1～9999の範囲で指定してください"
                    Exit Sub

                End If

            Case 5

                If c2 < 1 Or c2 > 99999 Then

                    ErrMsg1.Text = "初期値は1～99999の範囲で指定してください"
                    Exit Sub

                End If

            Case 6

                If c2 < 1 Or c2 > 999999 Then

                    ErrMsg1.Text = "初期値は1～999999の範囲で指定してください"
                    Exit Sub

                End If
        End Select


    End Sub

    ''引数CreateFileName 　この値を元にファイル名変数を作成
    ''%項目1の値%&区切り文字&{年月日}&区切り文字&#0001#
    ''引数SetFileName 　この値を元に設定内容に表示する画面表示を作成

    Sub Edit_Counter(ByRef CreateFileName, ByRef SetFileName)


        ' The stored form is the initial value padded to the digit count between # signs: 4 digits
        ' and initial value 1 give #0001#. PadLeft never shortens longer text.
        If CreateFileName <> "" Then
            CreateFileName = CreateFileName & "&"
        End If

        ''カウンタをコントロール上のカウンタの桁数と初期値から作成する

        ''桁数
        Dim c As Integer = Integer.Parse(cbx_Countercolum.Text)

        ''初期値をコントロール内容と桁数から計算して設定する

        CreateFileName = CreateFileName _
                       & "#" & cbx_CounterDefalut.Text.PadLeft(c, "0") & "#"

        If SetFileName <> "" Then
            SetFileName = SetFileName & "&"
        End If

        ' The preview gets the same padded value without the # markers.
        c = Integer.Parse(cbx_Countercolum.Text)
        SetFileName = SetFileName & cbx_CounterDefalut.Text.PadLeft(c, "0")

    End Sub

    ''' <summary>
    ''' Passes for any non-empty kind.
    ''' </summary>
    Sub Check_DocKind()

        ''文書の種類が未入力の場合
        If txb_DocKind.Text = "" Then
            ErrMsg1.Text = "文書の種類が指定されていません"
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Wraps the current kind in brackets for the stored string and adds it bare to the preview.
    ''' When View_FileName calls this, the first argument is the form-level CreateFileName, which
    ''' Edit_FileName clears at its start.
    ''' </summary>
    Sub Edit_DocKind(ByRef CreateFileName, ByRef SetFileName)

        If CreateFileName <> "" Then
            CreateFileName = CreateFileName & "&"
        End If

        CreateFileName = CreateFileName & "[" & txb_DocKind.Text & "]"

        If SetFileName <> "" Then
            SetFileName = SetFileName & "&"
        End If

        SetFileName = SetFileName & txb_DocKind.Text

    End Sub

    ''引数KeyItemName 定義済リストでの項目名称 項目１の値 項目２の値などが入る
    Sub Edit_KeyItem(KeyItemName As String, ByRef CreateFileName As String)

        ''編集中のFileNameの値を確認して、左端のFileNameなら&区切り文字　をセットしない
        If CreateFileName <> "" Then
            CreateFileName = CreateFileName & "&"
        End If

        ' Strips 項目 and の値 and puts them back around the number, so 項目２の値 yields %項目２の値%. The
        ' digit keeps its original width, since no StrConv is applied here.
        Dim strItem As String = KeyItemName

        strItem = strItem.Replace("項目", "")
        strItem = strItem.Replace("の値", "")


        CreateFileName = CreateFileName & "%項目" & strItem & "の値%"

    End Sub

    ''引数ListItem 定義済リストでの項目名称 項目１の値 項目２の値などが入る
    Sub Edit_KeyItemName(ListItem, ByRef SetFileName)

        ' Both parameters are untyped, so they arrive as Object. No & goes before the name.
        ' Non-numeric text appends nothing, and a lookup error appends nothing but sets ErrMsg1,
        ' which stops the caller's loop.
        Dim strItem As String = ListItem

        strItem = strItem.Replace("項目", "")
        strItem = strItem.Replace("の値", "")
        strItem = StrConv(strItem, VbStrConv.Narrow)
        ''strItemの数字の値から表示項目名を求める

        If IsNumeric(strItem) Then

            ''項目マスタからキー定義順を条件として該当するキー名を取得
            Call stfgetKeyitem.GetKeyitemDef(
                            txb_DocKind.Text, ItemDefinelist,
                            strItem, Result)

            If Result <> 0 Then

                ErrMsg1.Text = "項目名の変換処理でエラーが発生しました Result=" & Result.ToString

            Else

                SetFileName = SetFileName & stfgetKeyitem.KeyName

            End If

        End If

    End Sub

    ''' <summary>
    ''' Clears ErrMsg1 itself, then fails only when the looked-up definition has KeyDsp equal to
    ''' "0"; the lookup's Result plays no part in the decision.
    ''' </summary>
    Sub Check_KeyItem(SelectedItem)

        ErrMsg1.Text = ""

        Dim strItem As String = SelectedItem
        strItem = strItem.Replace("項目", "")
        strItem = strItem.Replace("の値", "")

        strItem = StrConv(strItem, VbStrConv.Narrow)

        ''項目マスタに設定されていて非表示になっている項目を指定したらアラート表示
        Call stfgetKeyitem.GetKeyitemDef(
                        txb_DocKind.Text, ItemDefinelist,
                        strItem, Result)

        If stfgetKeyitem.KeyDsp = "0" Then

            ''項目１の値等の非表示項目を設定しようとしたら警告
            ErrMsg1.Text = "非表示項目を指定することはできません"

        End If

    End Sub

    ''' <summary>
    ''' The empty check covers only the slot in use, but the character checks below run on all four
    ''' boxes, so a rejected character in any box blocks every fixed-string part. KinsokuStr checks
    ''' boxes 1 to 4, then KinsokuStr2 checks them again, and the first rejection ends the method.
    ''' </summary>
    Sub Check_FixedStr(FixedItem As String)

        ''固定文字列が未入力の場合

        Select Case FixedItem

            Case "固定文字列１"
                If txb_String1.Text = "" Then
                    ErrMsg1.Text = "固定文字列１が空欄です"
                    Exit Sub
                End If

            Case "固定文字列２"
                If txb_String2.Text = "" Then
                    ErrMsg1.Text = "固定文字列２が空欄です"
                    Exit Sub
                End If

            Case "固定文字列３"
                If txb_String3.Text = "" Then
                    ErrMsg1.Text = "固定文字列３が空欄です"
                    Exit Sub
                End If

            Case "固定文字列４"
                If txb_String4.Text = "" Then
                    ErrMsg1.Text = "固定文字列４が空欄です"
                    Exit Sub
                End If

        End Select


        ''禁則文字があったらアラート表示　フォルダ名に使用できない文字
        Dim strKinsoku As String = ""
        Dim Kinsokuflg As Boolean = False


        ''文字列１

        KinsokuStr.stfkinsokustr(txb_String1.Text, strKinsoku, Kinsokuflg)

        ' False from the helper means rejection; True moves on to the next box.
        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列１に禁則文字が含まれています"
            Exit Sub

        End If

        ''文字列２

        KinsokuStr.stfkinsokustr(txb_String2.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列２に禁則文字が含まれています"
            Exit Sub

        End If

        ''文字列３

        KinsokuStr.stfkinsokustr(txb_String3.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列３に禁則文字が含まれています"
            Exit Sub

        End If

        ''文字列４

        KinsokuStr.stfkinsokustr(txb_String4.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列４に禁則文字が含まれています"
            Exit Sub

        End If


        ' Second helper, in the same box order and with the same meaning of Kinsokuflg.
        KinsokuStr2.stfkinsokustr2(txb_String1.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列１に禁則文字が含まれています"
            Exit Sub

        End If

        KinsokuStr2.stfkinsokustr2(txb_String2.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列２に禁則文字が含まれています"
            Exit Sub

        End If

        ''文字列３

        KinsokuStr2.stfkinsokustr2(txb_String3.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列３に禁則文字が含まれています"
            Exit Sub

        End If


        KinsokuStr2.stfkinsokustr2(txb_String4.Text, strKinsoku, Kinsokuflg)

        If Kinsokuflg = False Then

            ErrMsg1.Text = "固定文字列４に禁則文字が含まれています"
            Exit Sub

        End If

    End Sub


    Sub Edit_FixedStr(FixedItem As String,
                      ByRef CreateFileName As String,
                      ByRef SetFileName As String)

        ''CreateFileNameに固定文字列を@@でくくった文字列　登録文字列
        If CreateFileName <> "" Then
            CreateFileName = CreateFileName & "&"
        End If

        Select Case FixedItem

            Case "固定文字列１"
                CreateFileName = CreateFileName & "@" & txb_String1.Text & "@"
            Case "固定文字列２"
                CreateFileName = CreateFileName & "@" & txb_String2.Text & "@"
            Case "固定文字列３"
                CreateFileName = CreateFileName & "@" & txb_String3.Text & "@"
            Case "固定文字列４"
                CreateFileName = CreateFileName & "@" & txb_String4.Text & "@"
        End Select


        If SetFileName <> "" Then
            SetFileName = SetFileName & "&"
        End If

        Select Case FixedItem

            Case "固定文字列１"
                SetFileName = SetFileName & txb_String1.Text
            Case "固定文字列２"
                SetFileName = SetFileName & txb_String2.Text
            Case "固定文字列３"
                SetFileName = SetFileName & txb_String3.Text
            Case "固定文字列４"
                SetFileName = SetFileName & txb_String4.Text

        End Select

    End Sub

    Private Sub btn_Setup_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Setup_m.MouseClick

        ''文書の種類と項目定義をスタック
        Stack_文書の種類と項目定義()

        ' Any non-zero code has already produced a dialog inside Stack_文書の種類と項目定義. Code 13 adds a
        ' second dialog and grays the button, and other codes go to ErrMsg1 instead.
        If Result <> 0 Then

            If Result = 13 Then

                MessageBox.Show("文書の種類「" & txb_DocKind.Text & "」が、検索キーワード項目名の設定で保存されていません" & vbCrLf & vbCrLf &
                                "命名規則の設定を保存するには、検索キーワード項目名の設定画面に戻り「設定内容を保存」を行なってください。", "保存の確認２", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ''命名規約設定ボタンをグレー表示する
                btn_Setup_GrayOut()

            Else
                ErrMsg1.Text = "文書の種類と項目定義の格納処理でエラーが発生しました Result=" & Result.ToString
            End If

            Exit Sub
        End If

        ''文書の種類別命名規則ファイルに内容を更新する

        Call stfgetKeyitem.PutDocKind_FnameDefine(
           System_Env_Folder, txb_DocKind.Text, DocKindlist, txb_FileName.Text, Result)


        ' Set once PutDocKind_FnameDefine has been called with the current txb_FileName and the
        ' DocKindlist loaded just above.
        InfoMsg1.Text = "命名規則を保存しました"

    End Sub

    ''命名規約設定実行後にボタンを変更
    Sub btn_Setup_Active()
        ' Only one of the three save-button variants is visible at a time: the normal btn_Setup,
        ' whose hover swaps in btn_Setup_m, or btn_Setup_e when saving is blocked.
        btn_Setup.Visible = True
        btn_Setup_m.Visible = False
        btn_Setup_e.Visible = False

    End Sub

    ''命名規約設定の実行が出来ない時ボタンを変更
    Sub btn_Setup_GrayOut()
        ' Shows only btn_Setup_e; btn_Setup_m, which holds the save click, cannot be reached
        ' because the hover swap starts from btn_Setup.
        btn_Setup.Visible = False
        btn_Setup_m.Visible = False
        btn_Setup_e.Visible = True

    End Sub

    Private Sub lbx_SelectedItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_SelectedItem.SelectedIndexChanged

        ''設定済項目が選択されていれば
        ''btn_ItemOutを活性化
        If lbx_SelectedItem.SelectedItems.Count > 0 Then

            ' Selecting any entry re-enables <<; it is grayed again by the click or hover handlers
            ' once the list is empty.
            btn_ItemOut_Active()

        End If


    End Sub

    ''ファイル名フォーマットから項目欄に表示する命名規則を編集する
    Sub View_FileName()


        ' Builds only the preview, joining parts directly with no & except before the document
        ' kind, which goes through Edit_DocKind. Example: 項目１の値, 固定文字列１ (_), 登録日時 gives
        ' K_yyyy-mmdd-HHMMSS. Handlers that call Edit_FileName right after this overwrite it with
        ' the &-joined preview.
        Dim SetFileName As String = ""

        ErrMsg1.Text = ""

        ''  [文書の種類]&区切り文字&%項目1の値%&区切り文字&{年月日}&区切り文字&#0001#
        ''設定済項目リストから内容を取得してファイル名をセット
        SetFileName = ""
        Dim strArray() As String = CType(ArrayList.Adapter(lbx_SelectedItem.Items).ToArray(GetType(System.String)), String())

        For i As Integer = 0 To strArray.Length - 1

            ''識別子に基づいて編集内容を分別する

            ''日付の場合　即ち　strArray.equals("登録日時")の時
            Select Case strArray(i)


                ''挿入の位置は選択されている項目の最後部の位置SetFileNameに追記していく

                ''設定可能項目を選択　設定可能項目の条件を検証する
                ''[登録日時]を選択した時

                Case "登録日時"

                    ''登録日時の形式をチェックする
                    ''設定可能項目のチェック
                    Call Check_DateTimeFormat()

                    If ErrMsg1.Text = "" Then
                        SetFileName = SetFileName & cbx_DateFormat.Text
                    End If

                ''カウンタの場合　即ち　strArray.equals("カウンタ")の時
                Case "カウンタ"

                    ''連番の編集
                    ''設定可能項目のチェック
                    Call Check_Counter()

                    If ErrMsg1.Text = "" Then

                        ' Appends only the padded counter; 4 digits and initial value 1 give 0001.
                        Edit_FileNameImg_Counter(SetFileName)
                    End If

                ''文書の種類の場合　即ち　strArray.equals("[文書の種類]")の時
                Case "文書の種類"

                    Call Check_DocKind()

                    ' This path also appends [kind] to the form-level CreateFileName;
                    ' Edit_FileName clears that field before its own rebuild.
                    If ErrMsg1.Text = "" Then

                        ''要注意　CreateFileNameのファイル名に文書の種類をセット
                        ''　SetFileNameに文書の種類を追記
                        Call Edit_DocKind(CreateFileName, SetFileName)

                    End If

                Case "項目１の値", "項目２の値", "項目３の値", "項目４の値", "項目５の値",
                      "項目６の値", "項目７の値", "項目８の値"

                    Call Edit_KeyItemName(strArray(i), SetFileName)


                Case "固定文字列１", "固定文字列２", "固定文字列３", "固定文字列４"

                    Call Check_FixedStr(strArray(i))

                    If ErrMsg1.Text = "" Then
                        ''選択された順に表示されないイメージを修正する。
                        Edit_FileNameImg_FixedStr(strArray(i), SetFileName)

                    End If

            End Select

            If ErrMsg1.Text <> "" Then
                Exit For
            End If

        Next

        ''設定されたファイル名のイメージ欄にセットファイル名をセットする
        If ErrMsg1.Text = "" Then

            ' Written only when every part passed; otherwise the previous preview stays.
            lb_SetFileName.Text = SetFileName

            ''命名規約設定ボタンをアクティブにする
            btn_Setup_Active()

        End If

    End Sub

    Sub Edit_FileNameImg_Counter(ByRef SetFileName)

        ''カウンタをコントロール上のカウンタの桁数と初期値から作成する

        ''桁数
        Dim c As Integer = Integer.Parse(cbx_Countercolum.Text)

        ''初期値をコントロール内容と桁数から計算して設定する
        SetFileName = SetFileName _
                       & cbx_CounterDefalut.Text.PadLeft(c, "0")


    End Sub

    ''' <summary>
    ''' Appends the box text with no separator, matching View_FileName's direct joining.
    ''' </summary>
    Sub Edit_FileNameImg_FixedStr(FixedItem As String, ByRef SetFileName As String)


        Select Case FixedItem

            Case "固定文字列１"
                SetFileName = SetFileName & txb_String1.Text
            Case "固定文字列２"
                SetFileName = SetFileName & txb_String2.Text
            Case "固定文字列３"
                SetFileName = SetFileName & txb_String3.Text
            Case "固定文字列４"
                SetFileName = SetFileName & txb_String4.Text

        End Select
    End Sub

    ''' <summary>
    ''' A selection only re-enables saving here; the same change also raises TextChanged, which does
    ''' the rebuild.
    ''' </summary>
    Private Sub cbx_DateFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_DateFormat.SelectedIndexChanged
        ''命名規約設定ボタンをアクティブにする
        btn_Setup_Active()

    End Sub

    ''' <summary>
    ''' Each keystroke in a fixed-string box reruns both builders. Edit_FileName runs second, so its
    ''' &amp;-joined preview is the one left on screen when both succeed.
    ''' </summary>
    Private Sub txb_String1_TextChanged(sender As Object, e As EventArgs) Handles txb_String1.TextChanged

        ''命名規則ファイル、ファイル名フォーマットを作成する
        Call View_FileName()
        Call Edit_FileName(CreateFileName)

    End Sub


    Private Sub txb_String2_TextChanged(sender As Object, e As EventArgs) Handles txb_String2.TextChanged

        ''命名規則ファイル、ファイル名フォーマットを作成する
        Call View_FileName()
        Call Edit_FileName(CreateFileName)


    End Sub

    Private Sub txb_String3_TextChanged(sender As Object, e As EventArgs) Handles txb_String3.TextChanged

        ''命名規則ファイル、ファイル名フォーマットを作成する
        Call View_FileName()
        Call Edit_FileName(CreateFileName)

    End Sub

    Private Sub txb_String4_TextChanged(sender As Object, e As EventArgs) Handles txb_String4.TextChanged

        ''命名規則ファイル、ファイル名フォーマットを作成する
        Call View_FileName()
        Call Edit_FileName(CreateFileName)

    End Sub


    ''' <summary>
    ''' Typing a date format also rebuilds; an unlisted format fails Check_DateTimeFormat only when
    ''' 登録日時 is among the selected parts.
    ''' </summary>
    Private Sub cbx_DateFormat_TextChanged(sender As Object, e As EventArgs) Handles cbx_DateFormat.TextChanged

        ''命名規則ファイル、ファイル名フォーマットを作成する
        Call View_FileName()
        Call Edit_FileName(CreateFileName)


    End Sub

    ''' <summary>
    ''' Reference-type holder for the result of Show, so that the return button can make Show return
    ''' Nothing instead of an object.
    ''' </summary>
    Public Class ReceiveForm
        Public Text As String = Nothing

    End Class

End Class
