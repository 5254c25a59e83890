' Sets up the search-keyword area of the document search form from an item definition CSV kept for
' each document kind. Show_KeyEdit reads eight comma-separated item records for the kind chosen in
' cbx_DocKind and keeps each record's fields in the form's KeyItem/KeyDsp/KeyName/KeyType/KeyWidth
' fields. It then titles and sizes grid columns 6 to 13. A second pass through showpreview shows
' and configures the matching label, text box, combo box or start/end date controls for each item.
' Set_KeyLength turns a width in characters into grid pixels, and SettxbWidth maps a text length
' to a fixed text box width.
Option Explicit On
Option Strict Off

Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.IO
Imports STFSystemctl.STFSystemctl
Imports stfEditConectStr.stfEditConectStr
Imports stfPutErrlog.stfPutErrlog
Imports stfPutOpelog.stfPutOpelog
Imports getcurrentloginID.getcurrentloginID
Imports PutMasterlist.PutMasterlist
Imports StackMasterlist.StackMasterlist
Imports stfgetKeyitem.stfgetKeyitem
Imports Stfkinsokustr.Stfkinsokustr
Imports Stfkinsokustr2.Stfkinsokustr2
Imports stfEditFname.stfEditFname
Imports licenseencr.licenseencr
Imports licensedecr.licensedecr
Imports stfKeyPreview.showpreview
Imports stfnewfname.stfnewfname
Imports cvtADdate
Imports SameNameReplace.SameNameReplace
Imports TssRegOpe
Imports STFSystemctl
Imports stfputfilelist.Stfputfilelist
Imports pswencr
Imports pswdecr
Imports versioncheck
Imports docsearchsqlinitial
Imports stfdelsavedef.stfdelsavedef
Imports stfcreateadmin.sqlcreateadmin
Imports strdecr.strdecr
Imports strencr.strencr

'項目の定義

Partial Public Class frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a document kind selected in cbx_DocKind. With none, it returns at once without
    ''' touching anything. Grid and control changes happen only after the definition file is found
    ''' and holds eight records, so the early exits change nothing but the message labels.
    ''' </summary>
    Sub Show_KeyEdit()
        Dim keyFile As String
        Dim itemWidth As Integer
        'cbx_DocKind_SelectedIndexChangedにも同じコード

        If cbx_DocKind.Text = "" Then
            Exit Sub
        Else
            ' The definition sits in a folder named after the kind. For example, kind 契約書 gives
            ' System_Env_Folder\契約書\項目定義_契約書.csv.
            keyFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"
        End If

        ' Without that file the method reports through ErrMsg1 and stops before Paramlist or any
        ' control is changed.
        If Not File.Exists(keyFile) Then
            keyFile = System_Env_Folder & "\項目定義_初期設定.csv"
            ErrMsg1.Text = "項目定義が行われていません"
            Exit Sub
        End If
        ' A fresh list is made on each call, so records from an earlier kind never mix with this
        ' one.
        Paramlist = New List(Of String)

        ' Paramlist is filled from keyFile here. The check below demands exactly eight records,
        ' because the code then indexes Paramlist(0) to Paramlist(7) directly.
        Master.StackDBlist(keyFile, Paramlist)
        If Paramlist.Count <> 8 Then
            ' InfoMsg1 is cleared so only the error is shown.
            InfoMsg1.Text = ""
            ErrMsg1.Text = "項目定義ファイルの件数が8件でないためプレビューを表示できません"
            Exit Sub
        End If

        Dim strFields() As String
        Dim getKeyWidth As Integer
        ' getKeyWidth is shared by all eight items. Set_KeyLength writes it only for the types T,
        ' L, N and K, and type D is then forced to 70.
        getKeyWidth = 0
        ' Each record is read as item id, display flag, name, type and width in characters. A
        ' displayed record with fewer than five fields throws and goes to the Catch below, leaving
        ' any earlier columns already changed.
        Try
            strFields = Paramlist(0).Split(","c)
            KeyItem1 = strFields(0)
            KeyDsp1 = strFields(1)
            ' Flag "0" hides the item: its grid column shrinks to 10 pixels. Its name, type and
            ' width fields are not read, so they keep whatever they held before this call.
            If KeyDsp1 = "0" Then
                DataGridView1.Columns(6).Width = 10
            Else
                '項目の幅
                KeyName1 = strFields(2)
                KeyType1 = strFields(3)
                KeyWidth1 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(6).HeaderText = KeyName1

                ' Item N maps to grid column N + 5, so item 1 sets column 6 and item 8 sets column
                ' 13. Example: type N with width "8" gives 8 * 10 + 40 = 120 pixels. Type T with
                ' an empty width uses the default 12 and also gives 120.
                Set_KeyLength(KeyWidth1, KeyType1, getKeyWidth)
                ' Date items get a fixed 70-pixel column, whatever width the file gives.
                If KeyType1 = "D" Then
                    getKeyWidth = 70
                End If
                DataGridView1.Columns(6).Width = getKeyWidth
            End If

            strFields = Paramlist(1).Split(","c)
            KeyItem2 = strFields(0)
            KeyDsp2 = strFields(1)
            If KeyDsp2 = "0" Then
                DataGridView1.Columns(7).Width = 10
            Else
                '項目の幅
                KeyName2 = strFields(2)
                KeyType2 = strFields(3)
                KeyWidth2 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(7).HeaderText = KeyName2
                Set_KeyLength(KeyWidth2, KeyType2, getKeyWidth)
                If KeyType2 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(7).Width = getKeyWidth
            End If

            strFields = Paramlist(2).Split(","c)
            KeyItem3 = strFields(0)
            KeyDsp3 = strFields(1)
            If KeyDsp3 = "0" Then
                DataGridView1.Columns(8).Width = 10
            Else
                '項目の幅
                KeyName3 = strFields(2)
                KeyType3 = strFields(3)
                KeyWidth3 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(8).HeaderText = KeyName3
                Set_KeyLength(KeyWidth3, KeyType3, getKeyWidth)
                If KeyType3 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(8).Width = getKeyWidth
            End If

            strFields = Paramlist(3).Split(","c)
            KeyItem4 = strFields(0)
            KeyDsp4 = strFields(1)
            If KeyDsp4 = "0" Then
                DataGridView1.Columns(9).Width = 10
            Else
                '項目の幅
                KeyName4 = strFields(2)
                KeyType4 = strFields(3)
                KeyWidth4 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(9).HeaderText = KeyName4
                Set_KeyLength(KeyWidth4, KeyType4, getKeyWidth)
                If KeyType4 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(9).Width = getKeyWidth
            End If

            strFields = Paramlist(4).Split(","c)
            KeyItem5 = strFields(0)
            KeyDsp5 = strFields(1)
            If KeyDsp5 = "0" Then
                DataGridView1.Columns(10).Width = 10
            Else
                '項目の幅
                KeyName5 = strFields(2)
                KeyType5 = strFields(3)
                KeyWidth5 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(10).HeaderText = KeyName5
                Set_KeyLength(KeyWidth5, KeyType5, getKeyWidth)
                If KeyType5 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(10).Width = getKeyWidth
            End If

            strFields = Paramlist(5).Split(","c)
            KeyItem6 = strFields(0)
            KeyDsp6 = strFields(1)
            If KeyDsp6 = "0" Then
                DataGridView1.Columns(11).Width = 10
            Else
                '項目の幅
                KeyName6 = strFields(2)
                KeyType6 = strFields(3)
                KeyWidth6 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(11).HeaderText = KeyName6
                Set_KeyLength(KeyWidth6, KeyType6, getKeyWidth)
                If KeyType6 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(11).Width = getKeyWidth
            End If

            strFields = Paramlist(6).Split(","c)
            KeyItem7 = strFields(0)
            KeyDsp7 = strFields(1)
            If KeyDsp7 = "0" Then
                DataGridView1.Columns(12).Width = 10

            Else
                '項目の幅
                KeyName7 = strFields(2)
                KeyType7 = strFields(3)
                KeyWidth7 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(12).HeaderText = KeyName7
                Set_KeyLength(KeyWidth7, KeyType7, getKeyWidth)
                If KeyType7 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(12).Width = getKeyWidth
            End If


            '項目の8  

            strFields = Paramlist(7).Split(","c)
            ' The eighth record follows the same pattern as the seven above and drives column 13.
            KeyItem8 = strFields(0)
            KeyDsp8 = strFields(1)
            If KeyDsp8 = "0" Then
                DataGridView1.Columns(13).Width = 10
            Else
                '項目の幅
                KeyName8 = strFields(2)
                KeyType8 = strFields(3)
                KeyWidth8 = strFields(4)
                'テキストボックス幅
                DataGridView1.Columns(13).HeaderText = KeyName8
                Set_KeyLength(KeyWidth8, KeyType8, getKeyWidth)
                If KeyType8 = "D" Then

                    getKeyWidth = 70
                End If
                DataGridView1.Columns(13).Width = getKeyWidth
            End If
            ' Labels take the names read above. For a hidden item the name field was not
            ' reassigned in this call, so its label text comes from the field's previous value.
            lb_KeyItem1.Text = KeyName1
            lb_KeyItem2.Text = KeyName2
            lb_KeyItem3.Text = KeyName3
            lb_KeyItem4.Text = KeyName4
            lb_KeyItem5.Text = KeyName5
            lb_KeyItem6.Text = KeyName6
            lb_KeyItem7.Text = KeyName7
            lb_KeyItem8.Text = KeyName8

            ' Every keyword text box and combo box is reset to the base width of 146 pixels, the
            ' same value SettxbWidth returns for 0. The loop below replaces this width only for
            ' displayed items of the matching type.
            txb_KeyItem1.Width = 146
            cbx_KeyItem1.Width = 146
            txb_KeyItem2.Width = 146
            cbx_KeyItem2.Width = 146
            txb_KeyItem3.Width = 146
            cbx_KeyItem3.Width = 146
            txb_KeyItem4.Width = 146
            cbx_KeyItem4.Width = 146
            txb_KeyItem5.Width = 146
            cbx_KeyItem5.Width = 146
            txb_KeyItem6.Width = 146
            cbx_KeyItem6.Width = 146
            txb_KeyItem7.Width = 146
            cbx_KeyItem7.Width = 146
            txb_KeyItem8.Width = 146
            cbx_KeyItem8.Width = 146

            ' Same path as before; by this point the file is known to exist.
            keyFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"
            '項目別設定呼び出し
            For i As Integer = 1 To 8
                ' Items are addressed by the names KeyItem1 to KeyItem8. KeyDsp, KeyName, KeyType,
                ' KeyChr, KeyimeMode and KeyAlign are passed to StackKeyWordLayout for this item
                ' and then read by the rest of the pass. Each pass therefore works from item i's
                ' layout, not from the numbered fields set above. itemWidth comes from getKeyWidth
                ' for the same item.
                KeyItem = "KeyItem" + i.ToString
                showpreview.StackKeyWordLayout(keyFile, KeyItem, KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode, KeyAlign)
                showpreview.getKeyWidth(KeyItem, KeyType, KeyChr, KeyimeMode, itemWidth)

                Dim ControlName As String
                ControlName = "lb_KeyItem" + i.ToString
                ' Controls are found by name. For example, i = 3 looks for lb_KeyItem3,
                ' txb_KeyItem3, cbx_KeyItem3, txb_Item3S, dtp_KeyItem3S, txb_Item3E, dtp_KeyItem3E
                ' and lb_SE3. These loops only turn controls on, so an item whose KeyDsp is not
                ' "1" leaves its controls' visibility unchanged.
                Dim controls As Control() = GetAllControls(Me)

                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        Select Case KeyDsp
                            Case "1"

                                ctrl.Visible = True
                                ctrl.Text = KeyName

                        End Select

                    End If
                Next

                ControlName = "txb_KeyItem" + i.ToString

                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then

                        If KeyDsp = "1" Then
                            ' Types T, N and K are entered in the text box, L in the combo box
                            ' below, and D in the start/end date pair further down. The IME and
                            ' alignment settings are applied to the text box whenever the item is
                            ' displayed, whatever its type.
                            Select Case KeyType
                                Case "T", "N", "K"
                                    ctrl.Visible = True
                                    ctrl.Width = itemWidth
                            End Select
                            ' IME codes: H turns on hiragana input, D disables the IME, and N
                            ' leaves it uncontrolled. Any other code keeps the current mode.
                            Select Case KeyimeMode
                                Case "H"
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Hiragana
                                Case "D"
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                                Case "N"
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.NoControl
                            End Select
                            ' R switches the box to right-to-left, which right-aligns its text,
                            ' and L switches it back. Other values leave it as it is.
                            Select Case KeyAlign
                                Case "L"
                                    ctrl.RightToLeft = System.Windows.Forms.RightToLeft.No
                                Case "R"
                                    ctrl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
                            End Select

                        End If

                    End If
                Next

                ControlName = "cbx_KeyItem" + i.ToString

                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        If KeyDsp = "1" Then
                            ' Only type L makes the combo box visible and gives it the width from
                            ' getKeyWidth. Its IME mode follows the same codes as the text box.
                            Select Case KeyType
                                Case "L"

                                    ctrl.Visible = True
                                    ctrl.Width = itemWidth
                            End Select
                            Select Case KeyimeMode
                                Case "H"
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Hiragana
                                Case "D"
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                                Case "N"
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.NoControl
                            End Select
                        End If

                    End If
                Next
                ' Date items use a start (S) and end (E) pair, each made of a text box and a date
                ' picker, with lb_SE between them. All of these are shown with the IME disabled.
                ControlName = "txb_Item" + i.ToString + "S"
                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        If KeyDsp = "1" Then
                            Select Case KeyType
                                Case "D"

                                    ctrl.Visible = True
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                            End Select
                        End If
                    End If
                Next

                ControlName = "dtp_KeyItem" + i.ToString + "S"
                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        If KeyDsp = "1" Then
                            Select Case KeyType
                                Case "D"

                                    ctrl.Visible = True
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                            End Select
                        End If
                    End If
                Next

                ControlName = "txb_Item" + i.ToString + "E"
                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        If KeyDsp = "1" Then
                            Select Case KeyType
                                Case "D"

                                    ctrl.Visible = True
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                            End Select
                        End If
                    End If
                Next

                ControlName = "dtp_KeyItem" + i.ToString + "E"
                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        If KeyDsp = "1" Then
                            Select Case KeyType
                                Case "D"

                                    ctrl.Visible = True
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                            End Select
                        End If
                    End If
                Next


                ControlName = "lb_SE" + i.ToString

                For Each ctrl As Control In controls
                    If ctrl.Name = ControlName Then
                        If KeyDsp = "1" Then
                            Select Case KeyType
                                Case "D"


                                    ctrl.Visible = True
                                    ctrl.ImeMode = System.Windows.Forms.ImeMode.Disable
                            End Select
                        End If
                    End If
                Next

            Next

            Stack_cbxItem()
            ' Focus only takes effect on a control that can receive it, so hidden controls are
            ' passed over. Calling the three in this order leaves focus on the last of them that
            ' can take it.
            txb_Item1S.Focus()  '年月日も使える
            txb_KeyItem1.Focus()
            cbx_KeyItem1.Focus()

        Catch ex As Exception

            ' Any exception from parsing records, setting grid columns or the showpreview calls
            ' ends up here.
            MessageBox.Show("文書の種類ごとの検索キーワード表示処理でエラーが発生しました。" & vbCrLf _
                   & "エラー内容：" & ex.Message & vbCrLf _
                   & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Show_KeyEdit",
                   MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Only this exception path sets the shared Continuflag to "NG". The early exits report
            ' through ErrMsg1 and leave Continuflag unchanged.
            Continuflag = "NG"
            Return

        End Try
    End Sub

    ''' <summary>
    ''' Converts a width in characters from the definition file into pixels, 10 per character. Types
    ''' N and K add 40, so width "12" gives 120 for T or L and 160 for N or K. An empty width stands
    ''' for the 省略値 12; a non-numeric width gives 0. Any other type leaves KeyWidthLength as it
    ''' was passed in.
    ''' </summary>
    Sub Set_KeyLength(KeyWidth, KeyType, ByRef KeyWidthLength)

        If KeyWidth = "" Then
            ' With Option Strict Off, the untyped parameters are Object and passed by value. This
            ' default therefore applies only inside the method, and the caller's width stays
            ' empty.
            KeyWidth = "12"   '省略値
        End If

        Try
            '    テキストボックス幅の計算処理
            '    検索キーワード用テキストボックスの横の長さは,項目定義ファイルを元に
            '    設定される計算結果がセットされる

            Select Case KeyType
                '    定型形式選択肢によって項目の長さが変わる

                Case "T", "L"
                    ' Integer.Parse rejects text such as "12a" and numbers too large for Integer.
                    ' Multiplying by 10 can also overflow, which Visual Basic raises as an
                    ' exception. All of these are caught below.
                    KeyWidthLength = Integer.Parse(CStr(KeyWidth)) * 10
                Case "N", "K"
                    KeyWidthLength = Integer.Parse(CStr(KeyWidth)) * 10 + 40

            End Select

        Catch ex As Exception
            ' Any parse or overflow failure yields a width of 0. For type D the caller replaces it
            ' with 70 anyway.
            KeyWidthLength = 0
        End Try
    End Sub

    ''' <summary>
    ''' Maps a text length to a text box width in pixels. 0 gives the base 146 used elsewhere on the
    ''' form. Lengths 16 to 19 grow by 14 pixels per step, from 216 to 258. Any length not listed
    ''' gives 272.
    ''' </summary>
    Sub SettxbWidth(txblength, ByRef txbWidth)

        ' txblength is an untyped Object, so each Case value is compared after conversion; for
        ' example, 17 gives 230.
        Select Case txblength
            Case 0
                txbWidth = 146
            Case 16
                txbWidth = 216
            Case 17
                txbWidth = 230
            Case 18
                txbWidth = 244
            Case 19
                txbWidth = 258
            Case Else
                txbWidth = 272
        End Select

    End Sub

End Class
