' Validates and builds the document name on the document search form. 必須入力チェック checks that each
' key item whose lb_BlankNG label is visible has a value, and Check_RegParam screens the document
' name for forbidden characters, offering to replace them. btn_AutoFname_Click assembles a name
' from the selected document kind's file name template, using EditCounterName for counter parts
' and EditKeyItem for item values. These methods share DocKindlist, ItemDeflist and result, which
' stfgetKeyitem.StackKeyitem refills for the current document kind. Problems are reported through
' ErrMsg1, InfoMsg1 and Continuflag.
Imports System.Data.SqlClient
Imports JalraLor.StfSystemctlc
Imports JalraLor.StfEditConectStr
Imports stfPutErrlog.stfPutErrlog
Imports stfPutOpelog.stfPutOpelog
Imports getcurrentloginID.getcurrentloginID
Imports PutMasterlist.PutMasterlist
Imports StackMasterlist.StackMasterlist
Imports stfkinsokustr.stfkinsokustr
Imports stfeditlistitem.stfeditlistitem
Imports stfgetKeyitem.stfgetKeyitem
Imports Stfkinsokustr2.Stfkinsokustr2
Imports stfEditFname.stfEditFname
Imports licenseencr.licenseencr
Imports licensedecr.licensedecr
Imports stfKeyPreview.stfKeyPreview
Imports stfnewfname.stfnewfname
Imports cvtADdate.cvtADdate
Imports Rk2KinsokuStr.Rk2KinsokuStr
Imports SameNameReplace.SameNameReplace
Imports TssRegistry
Imports tempSystemctl.tempSystemctlc
Imports TssRegOpe.TssRegOpe
Imports stfputfilelist.stfputfilelist
Imports pswencr.pswencr
Imports pswdecr.pswdecr
Imports versioncheck.versioncheck
Imports docsearchsqlinitial
Imports stfdelsavedef.stfdeldef
Imports stfcreateadmin.stfcreateadmin
Imports stfstrencr.stfstrencr
Imports strdecr.strdecr

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "Err1", "Err2" or "Err3" for an empty required text, date-start or list item. Each
    ''' empty item overwrites ErrString, so the last one among items 1 to 8 decides the code.
    ''' ErrString stays "" when all are filled or no item definitions were loaded.
    ''' </summary>
    Public Sub 必須入力チェック(ByRef ErrString)
        DocKindlist = New List(Of String)
        Dim NoneDsp As String
        stfgetKeyitem.StackKeyitem(System_Env_Folder, cbx_DocKind.Text, DocKindlist, ItemDeflist, result)
        ErrString = ""
        Dim ControlArray As Control() = GetAllControls(Me)
        ' The visible lb_BlankNG1 to lb_BlankNG8 labels mark required items. Item i uses
        ' ItemDeflist(i - 1), so the list needs at least i entries for any visible label.
        For i = 1 To 8
            NoneDsp = "lb_BlankNG" & i
            For Each ctrl As Control In ControlArray
                If ctrl.Name = NoneDsp Then
                    If ctrl.Visible = True Then
                        If ItemDeflist.Count = 0 Then
                            Return
                        End If
                        ' The fourth comma-separated field of an item definition is its type code.
                        ' That code picks the control name, using the same mapping as EditKeyItem.
                        Dim KeyItem() As String = ItemDeflist(i - 1).Split(CStr(","))
                        Select Case KeyItem(3)
                            Case "T", "N", "K"
                                NoneDsp = "txb_KeyItem" & i
                                For Each Itemctrl As Control In ControlArray
                                    If Itemctrl.Name = NoneDsp Then
                                        If Itemctrl.Text = "" Then
                                            ErrString = "Err1"
                                        End If
                                    End If
                                Next
                            Case "D"
                                NoneDsp = "txb_Item" & i.ToString & "S"
                                For Each Itemctrl As Control In ControlArray
                                    If Itemctrl.Name = NoneDsp Then
                                        If Itemctrl.Text = "" Then
                                            ErrString = "Err2"
                                        End If
                                    End If
                                Next
                            Case "L"
                                NoneDsp = "cbx_KeyItem" & i
                                For Each Itemctrl As Control In ControlArray
                                    If Itemctrl.Name = NoneDsp Then
                                        If Itemctrl.Text = "" Then
                                            ErrString = "Err3"
                                        End If
                                    End If
                                Next
                        End Select
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Continuflag is only ever set to "NG" here, never cleared, so the caller must reset it before
    ''' calling. A blank name stops the check with a message.
    ''' </summary>
    Public Sub Check_RegParam()
        If txb_DocName.Text = "" Then
            ErrMsg1.Text = "文書名が空欄です"
            Continuflag = "NG"
            Return
        End If
        Dim PreERR As String = ""
        Dim ErrMsg As String = ""
        Dim ReplaceResult As Boolean
        CheckKinsokuStr.CheckStr(txb_DocName.Text, PreERR)

        ' CheckStr leaves PreERR as "Nothing" when no forbidden character is found. Otherwise
        ' PreERR holds the offending character, and a lone space gets its own wording.
        If PreERR <> "Nothing" Then
            If PreERR = " " Then
                ErrMsg = "文書名に使用できない文字「半角スペース」が使われています"
            Else
                ErrMsg = "文書名に使用できない文字「" & PreERR & "」が使われています"
            End If
        End If

        If ErrMsg = "" Then
            Return
        End If

        ' The default button is No, so pressing Enter declines the replacement and blocks
        ' registration.
        Dim res As DialogResult = MessageBox.Show(ErrMsg & vbNewLine & "使用できない文字を_に置換して登録しますか？", vbNewLine & "置換の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        If res = DialogResult.Yes Then
            ' PreERR is reused as the output here. On success it carries the name with forbidden
            ' characters replaced by "_", and that name is written back to the text box.
            CheckKinsokuStr.ReplaceStr(txb_DocName.Text, PreERR, ReplaceResult)
            If ReplaceResult = True Then
                txb_DocName.Text = PreERR
            Else
                Continuflag = "NG"
                Return
            End If
        ElseIf res = DialogResult.No Then
            Continuflag = "NG"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Forwards to btn_AutoFname_Click, which takes no arguments so other code can call it
    ''' directly.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        btn_AutoFname_Click()
    End Sub
    Public Sub btn_AutoFname_Click() '自動編集ボタン押下時処理
        Dim CvtFname As String = ""

        Dim NowDate As DateTime
        Dim DateStr As String

        Dim SplitName() As String
        Dim i As Integer

        Dim EditKeyType As String
        Dim EditItemContent As String
        Dim EditSpaceFname As String
        Dim EditNewFname As String
        'UI項目定義リスト作成
        ErrMsg1.Text = ""
        stfgetKeyitem.StackKeyitem(System_Env_Folder, cbx_DocKind.Text, DocKindlist, ItemDeflist, result)
        ' A result of 10 means no document kind is selected. Any other nonzero result is shown
        ' with its number.
        Select Case result
            Case 0
            Case 10
                ErrMsg1.Text = "文書の種類が指定されていません"
                Return
            Case Else
                ErrMsg1.Text = "ファイル名の編集でエラーが発生しました Result=" & result.ToString
                Return
        End Select
        stfgetKeyitem.GetSetFileName(cbx_DocKind.Text, DocKindlist, result)

        EditSpaceFname = stfgetKeyitem.SetFileName
        EditKeyType = ""
        EditItemContent = ""
        EditNewFname = ""

        '設定情報セパレータ「&」で分割
        SplitName = EditSpaceFname.Split(CChar("&"))
        For i = 0 To SplitName.Length - 1
            'ファイル名の項目毎に編集処理実施
            CvtFname = ""
            If SplitName(i).StartsWith("{") Then  '登録日時の場合
                NowDate = Now
                ' The current time is passed as text such as "yyyy-MMdd-HHmmss" digits, for
                ' EditRegDate to fit into the template part.
                DateStr = NowDate.ToString(CStr("yyyy-MMdd-HHmmss"))

                stfEditFname.EditRegDate(SplitName(i), DateStr, CvtFname)

            End If
            If SplitName(i).StartsWith("#") Then 'カウンタの場合
                EditCounterName(CvtFname)

            End If
            If SplitName(i).StartsWith("[") Then '文書の種類の場合
                stfEditFname.EditDocKind(cbx_DocKind.Text, CvtFname)
            End If
            If SplitName(i).StartsWith("%") Then  '項目セットの場合
                EditItemContent = ""
                EditKeyItem(cbx_DocKind.Text, SplitName(i), EditKeyType, EditItemContent)
                ' ErrMsg1 was cleared at the start of the method, so any text here comes from
                ' EditKeyItem, and building stops.
                If ErrMsg1.Text <> "" Then
                    Return
                End If
                CvtFname = EditItemContent
            End If
            If SplitName(i).StartsWith("@") Then '固定文字セットの場合
                stfEditFname.EditFixedStr(SplitName(i), CvtFname)
            End If
            ' A part that expands to nothing stops the build. The existing document name is then
            ' kept unchanged.
            If CvtFname = "" Then
                InfoMsg1.Text = "ファイル名として設定されている項目*を入力されていません"
                Return
            End If
            'インデックスファイル名に項目毎に展開されたファイル名(項目データETC)を連結する
            EditNewFname = EditNewFname & CvtFname

        Next
        txb_DocName.Text = EditNewFname  '編集したファイル名をセット

    End Sub
    ''' <summary>
    ''' Builds the search path from StorageRootPath plus each non-empty level name. For example,
    ''' storage "A", an empty 書庫 name and cabinet "C" give StorageRootPath\A\C. getnewfname then
    ''' fills EditCvtFname with the counter text for that location.
    ''' </summary>
    Public Sub EditCounterName(ByRef EditCvtFname)
        Dim SearchpassName As String

        SearchpassName = StorageRootPath
        If cbx_StorageName.Text <> "" Then
            SearchpassName = StorageRootPath & "\" & cbx_StorageName.Text
        End If
        If Cbx_SyokoName.Text <> "" Then
            SearchpassName = SearchpassName & "\" & Cbx_SyokoName.Text
        End If
        If cbx_CabinetName.Text <> "" Then
            SearchpassName = SearchpassName & "\" & cbx_CabinetName.Text
        End If
        If cbx_FolderName.Text <> "" Then
            SearchpassName = SearchpassName & "\" & cbx_FolderName.Text
        End If
        stfnewfname.getnewfname(SearchpassName, System_Env_Folder, cbx_DocKind.Text, EditCvtFname, result)
        If result <> 0 Then
            ErrMsg1.Text = "文書名のカウンタ取得処理でエラーが発生しました" & " Result=" & result.ToString
            Return
        End If
    End Sub
    ''' <summary>
    ''' Turns a template part such as "%項目3の値%" into the text of item 3's control. Non-numeric parts
    ''' leave ItemContent unchanged, and the caller passes it in empty.
    ''' </summary>
    Public Sub EditKeyItem(ByVal DocKindName As String, ByVal KeyItemStr As String, ByRef KeyType As String, ByRef ItemContent As String)
        Dim UIItemName As String
        Dim KeyItemNo As String

        'UI上のコントロール名を作成
        KeyItemNo = KeyItemStr.Replace("%項目", "")
        KeyItemNo = KeyItemNo.Replace("の値%", "")
        ' vbNarrow turns full-width digits into half-width ones, so "%項目３の値%" also gives "3".
        KeyItemNo = StrConv(KeyItemNo, vbNarrow)
        If IsNumeric(KeyItemNo) Then
            stfgetKeyitem.GetKeyitemDef(DocKindName, ItemDeflist, KeyItemNo, result)
            If result <> 0 Then
                ErrMsg1.Text = "項目定義ファイルの取得でエラーが発生しました Result=" & result.ToString
                Return
            End If
            ' GetKeyitemDef sets KeyDsp and KeyType. KeyDsp "0" marks a hidden item, and a hidden
            ' item is refused as part of the name.
            If stfgetKeyitem.KeyDsp = "0" Then
                ErrMsg1.Text = "非表示項目をファイル名の一部に設定することはできません"
                Return
            End If
            KeyType = stfgetKeyitem.KeyType
            Dim ControlArray As Control() = GetAllControls(Me)

            ' Text, number and "K" items use txb_KeyItemN, dates use the start box txb_ItemNS, and
            ' list items use cbx_KeyItemN. An unknown type gives an empty name.
            Select Case KeyType
                Case "T", "N", "K"
                    UIItemName = "txb_KeyItem" & KeyItemNo
                Case "D"

                    UIItemName = "txb_Item" & KeyItemNo & "S"

                Case "L"
                    UIItemName = "cbx_KeyItem" & KeyItemNo
                Case Else
                    UIItemName = ""
            End Select

            For Each ctrl As Control In ControlArray
                If ctrl.Name = UIItemName Then
                    ItemContent = ctrl.Text
                    If KeyType = "K" Then
                        ' Commas are removed from "K" items, so "1,200" becomes "1200".
                        ItemContent = ItemContent.Replace(",", "")
                    End If
                End If
            Next
            ' Date items are reformatted as yyyyMMdd. DateTime.TryParse reads the text using the
            ' current culture.
            If KeyType = "D" Then
                If ItemContent <> "" Then
                    Dim dtime As DateTime
                    If Not DateTime.TryParse(ItemContent, dtime) Then
                        ErrMsg1.Text = "日付の形式が正しくありません"
                        Return
                    End If
                    ' For example, a parsed date in March of a given year comes out as that year
                    ' followed by "03" and then the two-digit day, with no separators.
                    ItemContent = dtime.ToString("yyyyMMdd")
                End If
            End If

        End If
    End Sub
End Class
