' Builds a document file name from a per-kind template and registers a scanned file under a chosen
' storage hierarchy. btn_AutoFname_Click splits the template and fills each piece through
' EditCounterName, EditKeyItem and helper objects, then writes the joined name into txb_DocName.
' Docreg runs the register sequence in a fixed order: clear the key items, check the source file,
' check the folder hierarchy, check the parameters, strip commas from amount items, then copy and
' record. Steps report failure through ErrMsg1.Text or Continuflag = "NG", and Docreg stops at the
' first one. The form-level KeyItem1 to KeyItem8 fields carry the keyword values from Save_KeyItem
' through Omit_MoneyConnma to the insert and the operation log.
Imports System.IO
Partial Public Class frm_DocReg
    Inherits Form

    ''' <summary>
    ''' Loads the item definitions for the selected document kind, reads its file name template, and
    ''' turns each "&amp;"-separated piece into text. If any piece yields an empty string, the
    ''' method stops and txb_DocName keeps its old value.
    ''' </summary>
    Public Sub btn_AutoFname_Click()
        ErrMsg1.Text = ""
        ' A result of 10 means no document kind is selected. Any other non-zero result stops here
        ' with its code shown.
        stfgetKeyitem.StackKeyitem(System_Env_Folder, cbx_DocKind.Text, DocKindlist, ItemDeflist, result)
        If result <> 0 Then
            If result = 10 Then
                ErrMsg1.Text = "文書の種類が指定されていません"
                Exit Sub
            End If
            ErrMsg1.Text = "ファイル名の編集でエラーが発生しました Result=" & result.ToString
            Exit Sub
        End If
        stfgetKeyitem.GetSetFileName(cbx_DocKind.Text, DocKindlist, result)

        ' The template comes from the SetFileName property that the GetSetFileName call fills.
        Dim SetFileName As String = Me.stfgetKeyitem.SetFileName
        Dim KeyType, ItemContent, CvtFname As String
        KeyType = ""
        ItemContent = ""
        CvtFname = ""

        Dim bunkatu() As String
        ' A template such as "[x]&@y" splits into "[x]" and "@y". Each piece is converted in turn,
        ' and the outputs are joined in template order.
        bunkatu = SetFileName.Split("&"c)

        Dim z As Integer
        For z = 0 To bunkatu.Length - 1

            ' Cleared for every piece. A piece whose first character is not one of the five
            ' markers therefore stays empty and ends the loop through the empty check below.
            EditCvtFname = ""
            ' Each timestamp piece takes a fresh time, so two "{" pieces can differ if the clock
            ' moves between them.
            If bunkatu(z).StartsWith("{") Then
                Me.TimeStamp = Now.ToString("yyyy-MMdd-HHmmss")
                Me.stfEditFname.EditRegDate(bunkatu(z), TimeStamp, EditCvtFname)
            End If
            If bunkatu(z).StartsWith("#") Then
                EditCounterName(EditCvtFname)
            End If
            If bunkatu(z).StartsWith("[") Then Me.stfEditFname.EditDocKind(cbx_DocKind.Text, EditCvtFname)
            If bunkatu(z).StartsWith("%") Then
                ItemContent = ""
                ' On any failure EditKeyItem leaves ItemContent empty. On some failures it also
                ' sets ErrMsg1, which is checked right after the call.
                EditKeyItem(cbx_DocKind.Text, bunkatu(z), KeyType, ItemContent)
                If ErrMsg1.Text <> "" Then Exit Sub
                EditCvtFname = ItemContent
            End If
            If bunkatu(z).StartsWith("@") Then Me.stfEditFname.EditFixedStr(bunkatu(z), EditCvtFname)

            ' An empty piece stops the build, so a partial name is never written to txb_DocName.
            If EditCvtFname = "" Then
                Infomsg1.Text = "ファイル名として設定されている項目*を入力されていません"
                Exit Sub
            End If
            CvtFname = CvtFname & EditCvtFname
        Next z

        txb_DocName.Text = CvtFname

    End Sub

    ''' <summary>
    ''' Works out the folder the document would go into, the same one Put_ScanDocReg uses but as a
    ''' full path. The next counter name for that folder is then obtained. EditCvtFname is untyped,
    ''' so it is passed as Object.
    ''' </summary>
    Public Sub EditCounterName(ByRef EditCvtFname)

        ' Levels are appended only when their combo is filled. For example, storage "S" with only
        ' a cabinet "C" gives root\S\C.
        Dim RegFolder As String = StorageRootPath
        If cbx_StorageName.Text <> "" Then
            RegFolder = StorageRootPath & "\" & cbx_StorageName.Text
        End If
        If Cbx_SyokoName.Text <> "" Then
            RegFolder = RegFolder & "\" & Cbx_SyokoName.Text
        End If
        If cbx_CabinetName.Text <> "" Then
            RegFolder = RegFolder & "\" & cbx_CabinetName.Text
        End If
        If cbx_FolderName.Text <> "" Then
            RegFolder = RegFolder & "\" & cbx_FolderName.Text
        End If

        ' On a non-zero result EditCvtFname is normally left empty, so the caller's empty-piece
        ' check also stops the build.
        Me.stfnewfname.getnewfname(RegFolder, System_Env_Folder, cbx_DocKind.Text, EditCvtFname, result)
        If result <> 0 Then
            ErrMsg1.Text = "文書名のカウンタ取得処理でエラーが発生しました Result=" & result.ToString
        End If
    End Sub

    ''' <summary>
    ''' Turns a "%項目N の値%" template piece into the current on-screen value of key item N. KeyType
    ''' returns the item's type code.
    ''' </summary>
    Public Sub EditKeyItem(ByVal DocKindName As String, ByVal KeyItemStr As String, ByRef KeyType As String, ByRef ItemContent As String)

        ' "%項目３の値%" becomes "３" after the two Replace calls. StrConv with Narrow then turns it
        ' into the half-width "3", which the control names below need.
        Dim myKeyNo As String = KeyItemStr.Replace("%項目", "")
        myKeyNo = myKeyNo.Replace("の値%", "")

        Dim OutItemKey As String = StrConv(myKeyNo, VbStrConv.Narrow)
        ' A piece whose middle is not a number returns with ItemContent empty and no error
        ' message. The caller then reports it as an unfilled item.
        If IsNumeric(OutItemKey) = False Then Exit Sub

        Me.stfgetKeyitem.GetKeyitemDef(DocKindName, ItemDeflist, OutItemKey, result)
        If result <> 0 Then
            ErrMsg1.Text = "項目定義ファイルの取得でエラーが発生しました Result=" & result.ToString
            Exit Sub
        End If

        ' Items whose definition marks them as not displayed have no visible input, so they cannot
        ' be part of a file name.
        If Me.stfgetKeyitem.KeyDsp = "0" Then
            ErrMsg1.Text = "非表示項目をファイル名の一部に設定することはできません"
            Exit Sub
        End If

        KeyType = Me.stfgetKeyitem.KeyType
        Dim AllCtl As Control() = Me.GetAllControls(Me)

        Dim ctlName As String
        ' The type code picks the control naming scheme. T, N and K use a text box, D uses the
        ' date text box with an S suffix, and L uses a combo. Any other code gives an empty name.
        Select Case KeyType
            Case "T", "N", "K"
                ctlName = "txb_KeyItem" & OutItemKey
            Case "D"
                ctlName = "txb_Item" & OutItemKey & "S"
            Case "L"
                ctlName = "cbx_KeyItem" & OutItemKey
            Case Else
                ctlName = ""
        End Select

        ' The search does not stop at the first match, so if two controls share the name, the last
        ' one in the list wins.
        For Each ctl As Control In AllCtl
            If ctl.Name = ctlName Then
                ItemContent = ctl.Text
                ' Amount items (K) drop their thousands separators. For example, "1,250,000"
                ' becomes "1250000".
                If KeyType = "K" Then
                    ItemContent = ItemContent.Replace(",", "")
                End If

            End If
        Next

        If KeyType = "D" Then
            If ItemContent <> "" Then
                ' DateTime.TryParse uses the current culture. Text it cannot read sets an error
                ' message. The result is eight digits: year, month, day.
                Dim myDate As DateTime
                If DateTime.TryParse(ItemContent, myDate) = False Then
                    ErrMsg1.Text = "日付の形式が正しくありません"
                    Exit Sub
                End If
                ItemContent = myDate.ToString("yyyyMMdd")
            End If
        End If

    End Sub


    ''' <summary>
    ''' DocRegExFlag is "Exec" while Docreg runs, so a second click during that time, for example
    ''' while one of its dialogs is open, is ignored. The flag is cleared after Docreg returns,
    ''' whether it succeeded or stopped early.
    ''' </summary>
    Private Sub btn_DocReg_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_DocReg_m.MouseClick
        Infomsg1.Text = ""
        ErrMsg1.Text = ""
        If DocRegExFlag <> "Exec" Then
            Call Docreg()
            DocRegExFlag = ""
        End If

    End Sub

    Public Sub Docreg()
        ' Set first so the click handler's guard holds for the whole run. Docreg never clears it
        ' itself.
        DocRegExFlag = "Exec"

        ' Clears the key values so a previous registration's values cannot reach this one's insert
        ' or log.
        Call Clear_SaveKeyitem()

        Call check_RegfilePath()
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        Call Check_Regfolder()
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        ' Check_RegParam clears ErrMsg1 and Continuflag on entry. Continuflag is therefore the
        ' only reliable signal from it.
        Call Check_RegParam()
        If Continuflag = "NG" Then
            Exit Sub
        End If

        ' Must run after Check_RegParam, because Save_KeyItem inside it fills the KeyItem fields
        ' this step edits.
        Call Omit_MoneyConnma()

        Call Put_ScanDocReg()
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        ' After a successful registration, the register buttons are hidden and btn_DocReg_e is
        ' shown in their place.
        Call btn_DocReg_grayout()
        Infomsg1.Text = "登録しました"

    End Sub

    Sub btn_DocReg_grayout()
        btn_DocReg.Visible = False
        btn_DocReg_m.Visible = False
        btn_DocReg_e.Visible = True
    End Sub

    Public Sub Clear_SaveKeyitem()
        KeyItem1 = ""
        KeyItem2 = ""
        KeyItem3 = ""
        KeyItem4 = ""
        KeyItem5 = ""
        KeyItem6 = ""
        KeyItem7 = ""
        KeyItem8 = ""
    End Sub

    ''' <summary>
    ''' Stops at the first failure: first an empty path, then a path that does not exist on disk.
    ''' </summary>
    Public Sub check_RegfilePath()

        ErrMsg1.Text = ""

        If txb_ScanFilePath.Text = "" Then
            ErrMsg1.Text = "登録ファイルが指定されていません"
            Exit Sub
        End If

        If File.Exists(txb_ScanFilePath.Text) = False Then
            ErrMsg1.Text = "指定された登録ファイルが存在しません"
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Requires storage and a document kind, and requires each filled level of storage, 書庫, cabinet
    ''' and folder to have its parent level filled. Each filled level is then checked on disk along
    ''' the cumulative path.
    ''' </summary>
    Public Sub Check_Regfolder()

        ErrMsg1.Text = ""
        Try
            If cbx_StorageName.Text = "" Then
                ErrMsg1.Text = "登録先のストレージが選択されていません"
                Continuflag = "NG"
                Exit Sub
            End If
            If Cbx_SyokoName.Text <> "" AndAlso cbx_StorageName.Text = "" Then
                ErrMsg1.Text = "ストレージが指定されていません"
                Continuflag = "NG"
                Exit Sub
            End If
            ' Checked top-down, so only the highest missing parent is reported.
            If cbx_CabinetName.Text <> "" AndAlso Cbx_SyokoName.Text = "" Then
                ErrMsg1.Text = "書庫が指定されていません"
                Continuflag = "NG"
                Exit Sub
            End If
            If cbx_FolderName.Text <> "" AndAlso cbx_CabinetName.Text = "" Then
                ErrMsg1.Text = "キャビネットが指定されていません"
                Continuflag = "NG"
                Exit Sub
            End If

            If cbx_DocKind.Text = "" Then
                ErrMsg1.Text = "文書の種類が選択されていません"
                Continuflag = "NG"
                Exit Sub
            End If

            ' Existence failures set only ErrMsg1, not Continuflag. Docreg checks ErrMsg1 after
            ' this method, so it still stops.
            If cbx_StorageName.Text <> "" Then
                If Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text) = False Then
                    ErrMsg1.Text = "指定されたストレージは存在しません"
                    Exit Sub
                End If
            End If

            If Cbx_SyokoName.Text <> "" Then
                If Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text) = False Then
                    ErrMsg1.Text = "指定された書庫は存在しません"
                    Exit Sub
                End If
            End If

            If cbx_CabinetName.Text <> "" Then
                If Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text) = False Then
                    ErrMsg1.Text = "指定されたキャビネットは存在しません"
                    Exit Sub
                End If
            End If

            If cbx_FolderName.Text <> "" Then
                If Directory.Exists(StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text) = False Then
                    ErrMsg1.Text = "指定されたフォルダは存在しません"
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' An exception is shown and logged without setting ErrMsg1.
            MessageBox.Show(ex.Message)
            ErrAction = "Check_Regfolder"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that the document name is filled, offers to replace forbidden characters, asks about
    ''' missing keywords, and runs the required-input check. Every refusal sets Continuflag to "NG".
    ''' </summary>
    Public Sub Check_RegParam()

        Try
            ErrMsg1.Text = ""
            Continuflag = ""

            If txb_DocName.Text = "" Then
                ErrMsg1.Text = "文書名が空欄です"
                Continuflag = "NG"
                Exit Sub
            End If

            Dim KinsokuChr, KinsokuMsg As String
            KinsokuChr = ""
            KinsokuMsg = ""

            CheckKinsokuStr.CheckStr(txb_DocName.Text, KinsokuChr)
            ' CheckStr reports no forbidden character with the literal text "Nothing". A single
            ' space gets its own wording in the message.
            If KinsokuChr <> "Nothing" Then
                If KinsokuChr = " " Then
                    KinsokuMsg = "文書名に使用できない文字「半角スペース」が使われています"
                Else
                    KinsokuMsg = "文書名に使用できない文字「" & KinsokuChr & "」が使われています"
                End If
            End If

            If KinsokuMsg <> "" Then
                Dim w As DialogResult
                ' The default button is No (Button2), so pressing Enter cancels the registration.
                w = MessageBox.Show(KinsokuMsg & vbCrLf & "使用できない文字を_に置換して登録しますか？", vbCrLf & "置換の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

                Dim CheckOK As Boolean
                If w = DialogResult.Yes Then
                    ' When CheckOK is True, the text left in KinsokuChr by ReplaceStr becomes the
                    ' new document name.
                    CheckKinsokuStr.ReplaceStr(txb_DocName.Text, KinsokuChr, CheckOK)
                    If CheckOK = True Then
                        txb_DocName.Text = KinsokuChr
                    End If
                ElseIf w = DialogResult.No Then
                    Continuflag = "NG"
                    Exit Sub
                End If
            End If

            ' The key values must be collected before the empty-keyword test below can see them.
            Call Save_KeyItem()

            ' Joining all eight values gives "" only when every item is empty. In that case the
            ' user must confirm a registration that keyword search cannot find.
            If KeyItem1 & KeyItem2 & KeyItem3 & KeyItem4 & KeyItem5 & KeyItem6 & KeyItem7 & KeyItem8 = "" Then
                Dim z As DialogResult
                z = MessageBox.Show("キーワードが何も指定されていません" & vbCrLf & vbCrLf & "キーワード検索できませんが登録しますか？", vbCrLf & "登録の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

                If z = DialogResult.Yes Then
                ElseIf z = DialogResult.No Then
                    Continuflag = "NG"
                    Exit Sub
                End If

            End If

            ' Only whether 必須入力チェック returns any text matters. Its contents are not shown to the
            ' user.
            Dim ErrMsg As String = ""
            必須入力チェック(ErrMsg)
            If ErrMsg <> "" Then
                ErrMsg1.Text = "必須入力項目に未入力があります"
                Continuflag = "NG"
                Exit Sub
            End If


        Catch ex As Exception
            MessageBox.Show("入力されたデータをチェックする処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Check_RegParam", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
            ErrAction = "Check_RegParam"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try

    End Sub

    ''' <summary>
    ''' For each of the eight items, the three possible input controls are checked in the order
    ''' combo, text box, date text box. A later visible control overwrites an earlier one. If none
    ''' is visible, the value stays as Clear_SaveKeyitem left it.
    ''' </summary>
    Public Sub Save_KeyItem()

        If cbx_KeyItem1.Visible = True Then
            KeyItem1 = cbx_KeyItem1.Text
        End If
        If txb_KeyItem1.Visible = True Then
            KeyItem1 = txb_KeyItem1.Text
        End If
        If txb_Item1S.Visible = True Then
            KeyItem1 = txb_Item1S.Text
        End If
        If cbx_KeyItem2.Visible = True Then
            KeyItem2 = cbx_KeyItem2.Text
        End If
        If txb_KeyItem2.Visible = True Then
            KeyItem2 = txb_KeyItem2.Text
        End If
        If txb_Item2S.Visible = True Then
            KeyItem2 = txb_Item2S.Text
        End If
        If cbx_KeyItem3.Visible = True Then
            KeyItem3 = cbx_KeyItem3.Text
        End If
        If txb_KeyItem3.Visible = True Then
            KeyItem3 = txb_KeyItem3.Text
        End If
        If txb_Item3S.Visible = True Then
            KeyItem3 = txb_Item3S.Text
        End If

        If cbx_KeyItem4.Visible = True Then
            KeyItem4 = cbx_KeyItem4.Text
        End If
        If txb_KeyItem4.Visible = True Then
            KeyItem4 = txb_KeyItem4.Text
        End If
        If txb_Item4S.Visible = True Then
            KeyItem4 = txb_Item4S.Text
        End If

        If cbx_KeyItem5.Visible = True Then
            KeyItem5 = cbx_KeyItem5.Text
        End If
        If txb_KeyItem5.Visible = True Then
            KeyItem5 = txb_KeyItem5.Text
        End If
        If txb_Item5S.Visible = True Then
            KeyItem5 = txb_Item5S.Text
        End If

        If cbx_KeyItem6.Visible = True Then
            KeyItem6 = cbx_KeyItem6.Text
        End If
        If txb_KeyItem6.Visible = True Then
            KeyItem6 = txb_KeyItem6.Text
        End If
        If txb_Item6S.Visible = True Then
            KeyItem6 = txb_Item6S.Text
        End If

        If cbx_KeyItem7.Visible = True Then
            KeyItem7 = cbx_KeyItem7.Text
        End If
        If txb_KeyItem7.Visible = True Then
            KeyItem7 = txb_KeyItem7.Text
        End If
        If txb_Item7S.Visible = True Then
            KeyItem7 = txb_Item7S.Text
        End If

        If cbx_KeyItem8.Visible = True Then
            KeyItem8 = cbx_KeyItem8.Text
        End If
        If txb_KeyItem8.Visible = True Then
            KeyItem8 = txb_KeyItem8.Text
        End If
        If txb_Item8S.Visible = True Then
            KeyItem8 = txb_Item8S.Text
        End If

    End Sub

    Public Sub Omit_MoneyConnma()
        ' The definition file lives at <env folder>\<kind>\項目定義_<kind>.csv, with the kind name
        ' used in both places.
        Dim ItemDeffile As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目定義_" & cbx_DocKind.Text & ".csv"
        Try
            Dim myKeyNo As String
            For KeyNo As Integer = 1 To 8
                myKeyNo = "KeyItem" & KeyNo.ToString
                ' Fills the form-level KeyDsp, KeyName, KeyType and the other layout fields for
                ' item N. The KeyType test below reads that field.
                Me.showpreview.StackKeyWordLayout(ItemDeffile, myKeyNo, KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode, KeyAlign)

                ' Only amount items lose commas. For example, "12,500" is stored as "12500". Any
                ' exception ends the loop silently, so later items keep their commas.
                If KeyType = "K" Then
                    Select Case KeyNo
                        Case 1
                            KeyItem1 = KeyItem1.Replace(",", "")
                        Case 2
                            KeyItem2 = KeyItem2.Replace(",", "")
                        Case 3
                            KeyItem3 = KeyItem3.Replace(",", "")
                        Case 4
                            KeyItem4 = KeyItem4.Replace(",", "")
                        Case 5
                            KeyItem5 = KeyItem5.Replace(",", "")
                        Case 6
                            KeyItem6 = KeyItem6.Replace(",", "")
                        Case 7
                            KeyItem7 = KeyItem7.Replace(",", "")
                        Case 8
                            KeyItem8 = KeyItem8.Replace(",", "")
                    End Select

                End If
            Next

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Copies the scanned file into the storage hierarchy under the document name and records it in
    ''' the database. It then removes the source if requested, checks the record and the copied
    ''' file, and writes the operation log.
    ''' </summary>
    Public Sub Put_ScanDocReg()
        Try
            ErrMsg1.Text = ""

            ' Unlike EditCounterName, this path is relative to StorageRootPath. Storage "S", 書庫
            ' "A" and a document "X" scanned as "in.pdf" give Firstfname "S\A\X.pdf".
            Dim RegFolder As String = ""
            If cbx_StorageName.Text <> "" Then
                RegFolder = cbx_StorageName.Text
            End If
            If Cbx_SyokoName.Text <> "" Then
                RegFolder = RegFolder & "\" & Cbx_SyokoName.Text
            End If
            If cbx_CabinetName.Text <> "" Then
                RegFolder = RegFolder & "\" & cbx_CabinetName.Text
            End If
            If cbx_FolderName.Text <> "" Then
                RegFolder = RegFolder & "\" & cbx_FolderName.Text
            End If

            Dim FileKind As String = Path.GetExtension(txb_ScanFilePath.Text)
            Dim Firstfname As String = RegFolder & "\" & txb_DocName.Text & FileKind

            Dim CheckFullPath As String = StorageRootPath & "\" & Firstfname
            Dim BeforeCopyfname As String = ""

            ' On a name clash the user chooses between a numbered name and cancelling. The default
            ' button is No.
            If File.Exists(CheckFullPath) Then

                Dim z As DialogResult
                z = MessageBox.Show("格納先のフォルダに、既に同じファイル名が存在します" & vbCrLf & vbCrLf & "ファイル名： " & txb_DocName.Text & FileKind & vbCrLf &
                                    "ファイル名の末尾に_0002のように連番を付与して登録しますか？", vbCrLf & "同名登録の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

                If z = DialogResult.Yes Then
                ElseIf z = DialogResult.No Then
                    ErrMsg1.Text = "同一ファイル名が存在するため、登録をキャンセルしました"
                    Exit Sub
                End If

                Dim CountUpError As Integer
                ' Any non-zero CountUpError, or an empty new name, cancels before anything is
                ' copied.
                Me.SameNameReplace.TofileCountUp(CheckFullPath, BeforeCopyfname, CountUpError)
                If CountUpError <> 0 Then
                    ErrMsg1.Text = "同一ファイル名の処理でエラーが発生しました"
                    Exit Sub
                Else
                    If BeforeCopyfname = "" Then
                        ErrMsg1.Text = "同一ファイル名の処理で新ファイル名が取得できませんでした"
                        Exit Sub
                    End If
                End If
            Else
                ' With no clash, the target is the plain name under the root.
                BeforeCopyfname = StorageRootPath & "\" & Firstfname
            End If

            Try
                ' Overwrite is allowed here because the existence check above has already chosen a
                ' free target name or a confirmed numbered name.
                File.Copy(txb_ScanFilePath.Text, BeforeCopyfname, True)
            Catch ex As Exception
                MessageBox.Show(txb_ScanFilePath.Text & "　の登録処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "エラーの対処を行ってから再度実行してください",
                                "Put_ScanDocReg_Copy", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ErrAction = "Put_ScanDocReg"
                ErrParam1 = ex.Message
                ErrParam2 = ex.StackTrace
                Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
                Exit Sub
            End Try

            deletefile = ""

            Dim StrParam As String
            ' The stored path is relative: it is the target with the root prefix removed, so
            ' "root\S\A\X.pdf" becomes "S\A\X.pdf".
            StrParam = BeforeCopyfname.Replace(StorageRootPath & "\", "")

            Dim NowDate As String = Now.ToString("yyyy-MMdd-HHmmss")
            Dim myError As Integer = 0
            Call Insert_DocRegDB(NowDate, StrParam, myError)

            ' If the insert fails, the copied file is deleted so no file is left without a
            ' database row.
            If myError <> 0 Then
                If File.Exists(StorageRootPath & "\" & StrParam) = True Then
                    File.Delete(StorageRootPath & "\" & StrParam)
                End If
                ErrMsg1.Text = "データベースに登録できませんでした"
                Exit Sub
            End If

            ' When chk_eDocSave is unchecked, the scanned source is removed after the insert. A
            ' failed delete is ignored, and deletefile keeps the path.
            If chk_eDocSave.Checked = False Then
                deletefile = txb_ScanFilePath.Text
                Try
                    File.Delete(txb_ScanFilePath.Text)
                Catch ex As Exception
                End Try
            End If

            Dim outResult As Boolean
            ' Reads the row back to confirm the insert before the operation is reported as done.
            Call Search_RegDB(StrParam, outResult)

            If outResult = False Then
                ErrMsg1.Text = "データベースに登録できませんでした"
                Exit Sub
            End If

            ' A last check that the copy is still on disk under the stored relative path.
            If File.Exists(StorageRootPath & "\" & StrParam) = False Then
                ErrMsg1.Text = "指定された格納先に文書が存在しません"
                Exit Sub
            End If

            ' The log records the first key value and the full target path, including any numbered
            ' suffix.
            log_OpeAction = "文書登録"
            log_文書の種類 = cbx_DocKind.Text
            Dim log_文書名 As String = txb_DocName.Text
            log_OpeParam1 = KeyItem1
            log_OpeParam2 = BeforeCopyfname
            Call PutOpelog.PutOpelog(System_Log_Folder, log_OpeAction, log_UserAccount, log_文書の種類, log_文書名, log_OpeParam1, log_OpeParam2)

            ' On success, the completion PDF from SysComPath is shown in the embedded browser.
            WebBrowser1.Visible = True
            WebBrowser1.Navigate(SysComPath & "\RkCompleted.pdf")

        Catch ex As Exception
            ' The message includes the stack trace, labelled as line numbers. The same details go
            ' to the error log.
            MessageBox.Show("文書の登録処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Put_ScanDocReg", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrAction = "Put_ScanDocReg"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            Call PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try

    End Sub

End Class
