' Builds the key-entry part of the document registration form for the kind chosen in cbx_DocKind.
' Stack_cbxItem and Show_KeyPreview read CSV files under System_Env_Folder\kind to fill the eight
' item combos and to show and size each key row. Show_KeyPreview fills the shared Key* fields row
' by row, and Clear_KeyArea resets them first. Autoselect_RegFolder, SetIniFolder and the
' MouseLeave handlers set the storage, archive, cabinet and folder combos, which form the path
' StorageRootPath\storage\archive\cabinet\folder, and offer to create missing levels. Messages
' left in ErrMsg1 by these steps stop the register button's hover action from generating a file
' name.
Imports jalraLor
Imports stfgetKeyitem
Imports stfEditFname
Imports stfnewfname
Imports stfPutErrlog
Imports stfPutOpelog
Imports stfEditlistitem
Imports licenseencr
Imports licensedecr
Imports stfstrencr
Imports strdecr
Imports System.Security.Cryptography
Imports System.IO
Imports stfkinsokustr
Imports tempSystemctl


Partial Public Class frm_DocReg
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the eight item combos in turn from the current kind. For kind "契約書" and item 1 it
    ''' reads System_Env_Folder\契約書\項目名１_契約書.csv. Each entry that Master.StackDBlist leaves in
    ''' Paramlist becomes one combo item, in list order. Each combo is cleared first, so choosing
    ''' another kind replaces the lists rather than appending to them.
    ''' </summary>
    Public Sub Stack_cbxItem()
        '-- 項目１　コンボボックスへの明細リストの格納
        cbx_KeyItem1.Items.Clear()
        ' Each item's list comes from its own CSV in the kind's folder, and a missing file leaves
        ' that combo empty. Paramlist is replaced for each file.
        Dim detailFname As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名１_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                cbx_KeyItem1.Items.Add(wkitem)
            Next
        End If
        '-- 項目２　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem2.Items.Clear()
        ' The file names use full-width digits (２ to ８) for the item number, so a file named with
        ' a half-width digit is not found and its combo stays empty.
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名２_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem2.Items.Add(wkitem)
            Next
        End If
        '-- 項目３　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem3.Items.Clear()
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名３_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem3.Items.Add(wkitem)
            Next
        End If
        '-- 項目４　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem4.Items.Clear()
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名４_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem4.Items.Add(wkitem)
            Next
        End If
        '-- 項目５　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem5.Items.Clear()
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名５_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem5.Items.Add(wkitem)
            Next
        End If
        '-- 項目６　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem6.Items.Clear()
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名６_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem6.Items.Add(wkitem)
            Next
        End If
        '-- 項目７　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem7.Items.Clear()
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名７_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem7.Items.Add(wkitem)
            Next
        End If
        '-- 項目８　コンボボックスへの明細リストの格納
        Me.cbx_KeyItem8.Items.Clear()
        detailFname = System_Env_Folder & "\" & Me.cbx_DocKind.Text & "\項目名８_" & Me.cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(detailFname) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(detailFname, Paramlist)
            For Each wkitem In Paramlist
                Me.cbx_KeyItem8.Items.Add(wkitem)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Each of rows 1 to 8 reads its definition from 項目定義_kind.csv, then finds that row's label,
    ''' text box, combo, date picker and date text box by name. This method only ever sets Visible
    ''' to True. It never hides a row, so any hiding for a kind that shows fewer rows must happen
    ''' elsewhere.
    ''' </summary>
    Public Sub Show_KeyPreview()
        '****************************************************************************************
        '処理概要：　検索項目を読込みキー入力のレイアウトを整える
        '****************************************************************************************
        Dim filename As String
        '-- 項目名定義リストから項目定義を読み込む
        filename = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"

        For Loopindex As Integer = 1 To 8
            '-- 項目情報のクリア
            Clear_KeyArea()

            '-- 項目の定義内容をセット
            KeyItem = "KeyItem" & Loopindex.ToString
            ' The row key, for example "KeyItem3", selects the definition line, and the six ByRef
            ' fields receive its display flag, caption, type, character setting, IME mode and
            ' alignment.
            showpreview.StackKeyWordLayout(filename, _
                                            KeyItem, KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode, KeyAlign)   '項目定義をセット
            Dim wkwidth As Integer
            ' The computed width is applied only to the text box for types T, N and K, and to the
            ' combo for type L.
            showpreview.getKeyWidth(KeyItem, KeyType, KeyChr, KeyimeMode, wkwidth)
            '-- 項目情報をフォームへ反映する
            Dim Ctlname, wkDsp As String
            Ctlname = "lb_KeyItem" & Loopindex.ToString

            ' The control list is gathered once per row and reused for all five exact name
            ' searches below.
            Dim allControls() As Control = GetAllControls(Me)
            For Each ctl As Control In allControls
                If ctl.Name = Ctlname Then
                    wkDsp = KeyDsp
                    ' Only KeyDsp "1" shows the row. Any other value leaves the label as it was
                    ' designed.
                    If wkDsp = "1" Then
                        ctl.Visible = True
                        ctl.Text = KeyName
                    End If
                End If
            Next

            '---　属性の変更
            Ctlname = "txb_KeyItem" & Loopindex.ToString
            For Each ctl As Control In allControls
                If ctl.Name = Ctlname Then
                    If KeyDsp = "1" Then
                        '--　データ型によるコントロールの表示可及び有効
                        Select Case KeyType
                            Case "T", "N", "K"
                                ctl.Visible = True
                                ctl.Width = wkwidth
                        End Select
                        '--　文字制限及び変換タイプの設定
                        Select Case KeyimeMode
                            Case "H"
                                ctl.ImeMode = ImeMode.Hiragana
                            Case "D"
                                ctl.ImeMode = ImeMode.Disable
                            Case "N"
                                ctl.ImeMode = ImeMode.NoControl
                        End Select
                        '左詰めか右詰めか
                        Select Case KeyAlign
                            Case "L"
                                ctl.RightToLeft = System.Windows.Forms.RightToLeft.No
                            Case "R"
                                ctl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                        End Select
                    End If
                End If
            Next

            Ctlname = "cbx_KeyItem" & Loopindex.ToString
            For Each ctl As Control In allControls
                If ctl.Name = Ctlname Then
                    If KeyDsp = "1" Then
                        '--　データ型によるコントロールの表示可及び有効
                        Select Case KeyType
                            '20220502
                            Case "L"
                                ctl.Visible = True
                                ctl.Width = wkwidth
                        End Select
                        '--　文字制限及び変換タイプの設定
                        Select Case KeyimeMode
                            Case "H"
                                ctl.ImeMode = ImeMode.Hiragana
                            Case "D"
                                ctl.ImeMode = ImeMode.Disable
                            Case "N"
                                ctl.ImeMode = ImeMode.NoControl
                        End Select
                    End If
                End If

            Next
            '--　入力補助ボタンの設定
            Ctlname = "dtp_KeyItem" & Loopindex.ToString
            For Each ctl As Control In allControls
                If ctl.Name = Ctlname Then
                    If KeyDsp = "1" Then
                        '--　データ型によるコントロールの表示可及び有効
                        Select Case KeyType
                            Case "D"
                                ctl.Visible = True
                        End Select
                    End If
                End If
            Next
            ' For date rows, the companion text box holds the chosen date as text and is toggled
            ' by the date picker handlers further down. IME is disabled so that only direct input
            ' reaches it.
            Ctlname = "txb_Item" & Loopindex.ToString & "S"
            For Each ctl As Control In allControls
                If ctl.Name = Ctlname Then
                    If KeyDsp = "1" Then
                        '--　データ型によるコントロールの表示可及び有効
                        Select Case KeyType
                            Case "D"
                                ctl.Visible = True
                                ctl.ImeMode = ImeMode.Disable
                        End Select
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Empties all seven definition fields, including KeyItem, so each row in Show_KeyPreview
    ''' starts from blank values.
    ''' </summary>
    Public Sub Clear_KeyArea()
        '****************************************************************************************
        '処理概要：　画面上のキー情報をクリアする
        '****************************************************************************************
        KeyItem = ""
        KeyDsp = ""
        KeyName = ""
        KeyType = ""
        KeyChr = ""
        KeyimeMode = ""
        KeyAlign = ""
    End Sub

    ''' <summary>
    ''' Points the registration folder at the current year and month, but only when dated folders
    ''' already exist for the kind. The archive combo takes the kind name when that name is in its
    ''' list. Then, if any folder under storage\kind has a path containing both 年度 and 月, the
    ''' cabinet becomes Today.Year &amp; "年度" and the folder becomes the month in full-width digits,
    ''' and the user is offered creation if that folder is missing.
    ''' </summary>
    Public Sub Autoselect_RegFolder()
        '引数：
        '   画面項目
        '処理概要
        '　　　画面項目（書庫名、キャビネット名、フォルダ名：コンボボックス）の最新を求め
        '（対象のフォルダ配下にフォルダがある場合最新のフォルダを選択した状態で画面に表示する

        Dim parentFolder_strage As String
        Dim dirEntries As String()
        Dim IsBottumFolderExist As Boolean '最下位のフォルダが存在するか？
        Dim wkNenndo, wkMonth, wkKanriFolder As String

        Try

            '書庫画面の書庫名のリストから一致する書庫が存在する場合書庫名に追加する（インデックスを合わせる）
            For i = 0 To Cbx_SyokoName.Items.Count - 1
                ' Without a match, the archive text stays as it was. The scan below uses the kind
                ' name as the folder, while the path built after it uses the archive combo; the
                ' two agree only when this match succeeded.
                If cbx_DocKind.Text = Cbx_SyokoName.Items(i) Then
                    Cbx_SyokoName.Text = cbx_DocKind.Text
                    Exit For
                End If
            Next

            '登録先フォルダ（書庫名\種別名）の最下位フォルダの存在チェック
            parentFolder_strage = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_DocKind.Text
            IsBottumFolderExist = False  '最下位のフォルダが存在する場合、入力時複数のキャビネット名及びフォルダ名を表示する
            If System.IO.Directory.Exists(parentFolder_strage) Then
                '--　フォルダが作成されている場合
                dirEntries = System.IO.Directory.GetDirectories(parentFolder_strage, "*", System.IO.SearchOption.AllDirectories) 'フォルダ名を返す
                For i = 0 To dirEntries.Length - 1
                    ' The length comparison after Replace acts as a contains test, and both
                    ' markers must appear in the same full path, for example ...\X年度\４月. Because
                    ' the scan is recursive, deeper paths count as well.
                    If dirEntries(i).Length <> dirEntries(i).Replace("年度", "").Length AndAlso dirEntries(i).Length <> dirEntries(i).Replace("月", "").Length Then
                        '管理フォルダの配下にフォルダが作成されている
                        IsBottumFolderExist = True
                    End If
                Next
            End If
            ' With no dated folder found, the cabinet and folder combos are left untouched and no
            ' prompt appears.
            If Not IsBottumFolderExist Then
                Exit Sub
            End If

            wkNenndo = Today.Year.ToString
            cbx_CabinetName.Text = wkNenndo & "年度"
            wkMonth = Today.Month.ToString
            ' Full-width conversion turns "3" into "３" and "12" into "１２", matching the form that
            ' cbx_FolderName_MouseLeave gives to months.
            wkMonth = StrConv(wkMonth, VbStrConv.Wide, 0)
            '20220407
            cbx_FolderName.Text = wkMonth & "月"

            wkKanriFolder = StorageRootPath & "\" & cbx_StorageName.Text & "\" &
                    Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
            ' This prompt defaults to No (Button2), unlike the MouseLeave prompts, which default
            ' to Yes. Answering No leaves text in ErrMsg1, and btn_DocReg_MouseMove then does
            ' nothing until that text is cleared.
            If Not System.IO.Directory.Exists(wkKanriFolder) Then
                Dim answer As DialogResult = MessageBox.Show("格納先のフォルダを作成します" & vbCrLf & vbCrLf &
                                          "書庫名　　 ： " & Cbx_SyokoName.Text & vbCrLf &
                                          "キャビネット名：" & cbx_CabinetName.Text & vbCrLf &
                                          "フォルダ名　 ：" & cbx_FolderName.Text & vbCrLf & vbCrLf &
                                          "上記の格納先フォルダを作成してもよろしいですか？", vbCrLf & "フォルダ作成の確認", MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    System.IO.Directory.CreateDirectory(wkKanriFolder)
                    ErrMsg1.Text = ""
                    Infomsg1.Text = "格納先フォルダを作成しました"
                ElseIf answer = DialogResult.No Then
                    ErrMsg1.Text = "選択された登録先のフォルダが作成されていません"
                End If
            End If
        Catch ex As Exception
            '例外が発生した時の処理
            ErrAction = "Autoselect_RegFolder"
            ErrParam1 = ex.Message
            ErrParam2 = ex.StackTrace
            PutErrlog.PutErrlog(System_Log_Folder, ErrAction, ErrParam1, ErrParam2)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the "not blank" label of each item that the kind's file-name rule marks as required.
    ''' The rule string from stfgetKeyitem.SetFileName is split on "&amp;". A part such as "%項目３の値"
    ''' is stripped to "３", narrowed to "3" and makes lb_BlankNG3 visible. Parts that are not
    ''' numeric after stripping are skipped.
    ''' </summary>
    Public Sub view_BlankNG()
        '項目名の定義に「未入力NG」の指定があれば、ラベルの明示を行う
        Call Me.stfgetKeyitem.GetSetFileName(cbx_DocKind.Text, DocKindlist, result)
        Dim w_split() As String
        w_split = Me.stfgetKeyitem.SetFileName.Split("&")
        Dim w_Blank As String
        For i = 0 To w_split.Length - 1
            If w_split(i).StartsWith("%") Then
                w_Blank = w_split(i).Replace("%", "")
                w_Blank = w_Blank.Replace("項目", "")
                w_Blank = w_Blank.Replace("の値", "")
                ' Narrowing turns full-width digits into half-width ones, so that IsNumeric
                ' accepts them and the control name matches, for example lb_BlankNG3 rather than
                ' lb_BlankNG３.
                w_Blank = StrConv(w_Blank, VbStrConv.Narrow, 0)
                If IsNumeric(w_Blank) Then
                    Dim allControls() As Control = GetAllControls(Me)
                    Dim Ctlname As String
                    Ctlname = "lb_BlankNG" & w_Blank
                    For Each ctl As Control In allControls
                        If ctl.Name = Ctlname Then
                            ctl.Visible = True
                        End If
                    Next
                End If
            End If
        Next

        ' The auto file name button is enabled on every call, even when no part was marked as
        ' required.
        Call btn_AutoFname_Active()

    End Sub

    ''' <summary>
    ''' Spreads a relative path "storage\archive\cabinet\folder" over the four combos. All four are
    ''' cleared first, so "A\B" gives storage A and archive B and leaves the cabinet and folder
    ''' empty. Segments past the fourth are ignored, and a leading backslash yields an empty storage
    ''' name and shifts the rest by one.
    ''' </summary>
    Public Sub SetIniFolder(IniFolderPath As String)

        '--その前にコンボボックスの初期化をしておく
        Me.cbx_StorageName.Text = ""
        Me.Cbx_SyokoName.Text = ""
        Me.cbx_CabinetName.Text = ""
        Me.cbx_FolderName.Text = ""
        Dim w_split() As String
        w_split = IniFolderPath.Split("\")
        If w_split.Length > 0 Then
            Me.cbx_StorageName.Text = w_split(0)
        End If
        If w_split.Length > 1 Then
            Me.Cbx_SyokoName.Text = w_split(1)
        End If
        If w_split.Length > 2 Then
            Me.cbx_CabinetName.Text = w_split(2)
        End If
        If w_split.Length > 3 Then
            Me.cbx_FolderName.Text = w_split(3)
        End If
    End Sub

    '---イベント処理---------------------------------------------------

    Private Sub zzcbx_SaveDiray_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Checks only the archive level under the chosen storage. Directory.CreateDirectory also
    ''' creates the storage folder if it is absent.
    ''' </summary>
    Private Sub Cbx_SyokoName_MouseLeave(sender As Object, e As EventArgs) Handles Cbx_SyokoName.MouseLeave
        If Cbx_SyokoName.Text <> "" Then
            '===== フォルダの作成確認

            Dim wkKanriFolder As String
            wkKanriFolder = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text
            If Not System.IO.Directory.Exists(wkKanriFolder) Then
                Dim answer As DialogResult = MessageBox.Show("書庫フォルダが作成されていません。" & vbCrLf & vbCrLf &
                                          "書庫フォルダ： " & Cbx_SyokoName.Text & " を作成しますか？" & vbCrLf &
                    "「はい」を応答すると、書庫フォルダを作成します。", "確認", MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                ' Only an explicit No skips creation. Creation errors are logged and shown in
                ' ErrMsg1. Because this runs on every MouseLeave, the prompt
                ' repeats each time the pointer leaves while the folder is missing.
                If answer <> DialogResult.No Then
                    Try
                        System.IO.Directory.CreateDirectory(wkKanriFolder)
                        ErrMsg1.Text = ""
                    Catch ex As Exception
                        ErrMsg1.Text = "書庫フォルダの作成に失敗しました"
                        PutErrlog.PutErrlog(System_Log_Folder, "Cbx_SyokoName_MouseLeave", ex.Message, ex.StackTrace)
                    End Try
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' A cabinet name containing 年度 is rebuilt with half-width digits, so "１２年度" becomes "12年度".
    ''' Names without 年度 are used exactly as typed. The folder path is then checked and creation
    ''' offered, as for the archive.
    ''' </summary>
    Private Sub cbx_CabinetName_MouseLeave(sender As Object, e As EventArgs) Handles cbx_CabinetName.MouseLeave
        If Cbx_SyokoName.Text <> "" AndAlso cbx_CabinetName.Text <> "" Then

            '手入力されたキャビネット名からパターンに合わせた文字列に自動変換
            If cbx_CabinetName.Text.Length <> cbx_CabinetName.Text.Replace("年度", "").Length Then
                Dim w_CabinetName As String
                w_CabinetName = cbx_CabinetName.Text.Replace("年度", "")
                w_CabinetName = StrConv(w_CabinetName, VbStrConv.Narrow, 0)
                cbx_CabinetName.Text = w_CabinetName & "年度"
            End If


            Dim wkKanriFolder As String
            wkKanriFolder = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
            If Not System.IO.Directory.Exists(wkKanriFolder) Then
                Dim answer As DialogResult = MessageBox.Show("キャビネットフォルダが作成されていません。" & vbCrLf & vbCrLf &
                                          "キャビネットフォルダ： " & cbx_CabinetName.Text & " を作成しますか？" & vbCrLf &
                    "「はい」を応答すると、キャビネットフォルダを作成します。", "確認", MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                ' Same rule as the archive handler: any answer other than No creates the folder,
                ' and failures are logged and shown in ErrMsg1.
                If answer <> DialogResult.No Then
                    Try
                        System.IO.Directory.CreateDirectory(wkKanriFolder)
                        ErrMsg1.Text = ""
                    Catch ex As Exception
                        ErrMsg1.Text = "キャビネットフォルダの作成に失敗しました"
                        PutErrlog.PutErrlog(System_Log_Folder, "cbx_CabinetName_MouseLeave", ex.Message, ex.StackTrace)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A folder name containing 月 is stripped, narrowed to test that it is numeric, then widened
    ''' back, so "4月" becomes "４月" and "04月" becomes "０４月". A non-numeric name such as "abc月" sets
    ''' ErrMsg1 and returns before any folder check. Names without 月 are used as typed.
    ''' </summary>
    Private Sub cbx_FolderName_MouseLeave(sender As Object, e As EventArgs) Handles cbx_FolderName.MouseLeave
        If Cbx_SyokoName.Text <> "" AndAlso cbx_CabinetName.Text <> "" AndAlso cbx_FolderName.Text <> "" Then

            '手入力されたフォルダ名からパターンに合わせた文字列に自動変換
            If cbx_FolderName.Text.Length <> cbx_FolderName.Text.Replace("月", "").Length Then
                Dim w_FolderName As String
                w_FolderName = cbx_FolderName.Text.Replace("月", "")
                w_FolderName = StrConv(w_FolderName, VbStrConv.Narrow, 0)
                '20220407
                If IsNumeric(w_FolderName) Then
                    '０補正削除は、未入力エラーとなるため行わない
                Else
                    ErrMsg1.Text = "月は数値でＭＭ月の形式で入力してください。"
                    Exit Sub

                End If
                w_FolderName = StrConv(w_FolderName, VbStrConv.Wide, 0)
                cbx_FolderName.Text = w_FolderName & "月"
            End If


            Dim wkKanriFolder As String
            wkKanriFolder = StorageRootPath & "\" & cbx_StorageName.Text & "\" & Cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
            If Not System.IO.Directory.Exists(wkKanriFolder) Then
                Dim answer As DialogResult = MessageBox.Show("フォルダが作成されていません。" & vbCrLf & vbCrLf &
                                          "フォルダ： " & cbx_FolderName.Text & " を作成しますか？" & vbCrLf &
                    "「はい」を応答すると、フォルダを作成します。", "確認", MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                ' Same rule as the archive handler: any answer other than No creates the folder,
                ' and failures are logged and shown in ErrMsg1.
                If answer <> DialogResult.No Then
                    Try
                        System.IO.Directory.CreateDirectory(wkKanriFolder)
                        ErrMsg1.Text = ""
                    Catch ex As Exception
                        ErrMsg1.Text = "フォルダの作成に失敗しました"
                        PutErrlog.PutErrlog(System_Log_Folder, "cbx_FolderName_MouseLeave", ex.Message, ex.StackTrace)
                    End Try
                End If
            End If
        End If
    End Sub

#Region "注意文言用ロジック"
    '--注意文言用
    Private Sub dtp_KeyItem1_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1.DropDown
        ' While the calendar is open the date text box is hidden. CloseUp shows it again with the
        ' picked day.
        txb_Item1S.Visible = False
    End Sub
    Private Sub dtp_KeyItem1_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1.CloseUp
        txb_Item1S.Visible = True
        ' Value.Date drops the time. Converting a midnight Date to a string in VB gives only the
        ' short date in the current culture. The same pattern repeats for items 2 to 8.
        txb_Item1S.Text = dtp_KeyItem1.Value.Date
    End Sub

    '--注意文言用
    Private Sub dtp_KeyItem2_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2.DropDown
        txb_Item2S.Visible = False
    End Sub
    Private Sub dtp_KeyItem2_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2.CloseUp
        txb_Item2S.Visible = True
        txb_Item2S.Text = dtp_KeyItem2.Value.Date
    End Sub

    '--注意文言用
    Private Sub dtp_KeyItem3_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3.DropDown
        txb_Item3S.Visible = False
    End Sub
    Private Sub dtp_KeyItem3_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3.CloseUp
        txb_Item3S.Visible = True
        txb_Item3S.Text = dtp_KeyItem3.Value.Date
    End Sub

    '--注意文言用
    Private Sub dtp_KeyItem4_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4.DropDown
        txb_Item4S.Visible = False
    End Sub
    Private Sub dtp_KeyItem4_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4.CloseUp
        txb_Item4S.Visible = True
        txb_Item4S.Text = dtp_KeyItem4.Value.Date
    End Sub


    '--注意文言用
    Private Sub dtp_KeyItem5_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5.DropDown
        txb_Item5S.Visible = False
    End Sub
    Private Sub dtp_KeyItem5_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5.CloseUp
        txb_Item5S.Visible = True
        txb_Item5S.Text = dtp_KeyItem5.Value.Date
    End Sub


    '--注意文言用
    Private Sub dtp_KeyItem6_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6.DropDown
        txb_Item6S.Visible = False
    End Sub
    Private Sub dtp_KeyItem6_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6.CloseUp
        txb_Item6S.Visible = True
        txb_Item6S.Text = dtp_KeyItem6.Value.Date
    End Sub

    '--注意文言用
    Private Sub dtp_KeyItem7_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7.DropDown
        txb_Item7S.Visible = False
    End Sub
    Private Sub dtp_KeyItem7_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7.CloseUp
        txb_Item7S.Visible = True
        txb_Item7S.Text = dtp_KeyItem7.Value.Date
    End Sub


    '--注意文言用
    Private Sub dtp_KeyItem8_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8.DropDown
        txb_Item8S.Visible = False
    End Sub
    Private Sub dtp_KeyItem8_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8.CloseUp
        txb_Item8S.Visible = True
        txb_Item8S.Text = dtp_KeyItem8.Value.Date
    End Sub
#End Region

    ''' <summary>
    ''' Hovering over the register button first generates the file name, when the auto file name
    ''' button is shown, then swaps in btn_DocReg_m as the pressed look. Any text in ErrMsg1 blocks
    ''' both steps. Once btn_DocReg is hidden, further mouse moves no longer reach this handler.
    ''' </summary>
    Private Sub btn_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DocReg.MouseMove
        If ErrMsg1.Text <> "" Then Exit Sub
        If btn_AutoFname.Visible = True Then
            btn_AutoFname_Click()
        End If
        '--　登録が押された状態
        btn_DocReg.Visible = False
        btn_DocReg_m.Visible = True
        btn_DocReg_e.Visible = False

    End Sub

    ''' <summary>
    ''' Restores the normal register button when the pointer leaves, except after a successful
    ''' registration. The exact text "登録しました" keeps the pressed look in place.
    ''' </summary>
    Private Sub btn_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocReg_m.MouseLeave
        If Infomsg1.Text = "登録しました" Then Exit Sub
        btn_DocReg.Visible = True
        btn_DocReg_m.Visible = False
        btn_DocReg_e.Visible = False
    End Sub
    ''' <summary>
    ''' Puts the auto file name button into its resting state. MouseMove darkens it to (60,117,170)
    ''' and MouseLeave returns it to (150,172,206).
    ''' </summary>
    Public Sub btn_AutoFname_Active()
        btn_AutoFname.Visible = True
        btn_AutoFname.Enabled = True
        btn_AutoFname.BackColor = Color.FromArgb(150, 172, 206)
        btn_AutoFname.ForeColor = Color.White

    End Sub
    Private Sub btn_AutoFname_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_AutoFname.MouseMove
        btn_AutoFname.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_AutoFname_MouseLeave(sender As Object, e As EventArgs) Handles btn_AutoFname.MouseLeave
        btn_AutoFname.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' A click runs the same parameterless btn_AutoFname_Click that btn_DocReg_MouseMove calls, so
    ''' both paths build the file name the same way.
    ''' </summary>
    Private Sub btn_AutoFname_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_AutoFname.MouseClick
        btn_AutoFname_Click()

    End Sub
End Class
