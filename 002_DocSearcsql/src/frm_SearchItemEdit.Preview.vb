' Manages the search item edit form's key-entry preview and saves the list entries of item combo
' boxes 4 to 8. Each Put_cbxItemN saves its combo box's entries as one line per entry in a
' Shift_JIS CSV file in the selected document kind's folder under System_Env_Folder.
' Show_KeyPreview first hides and empties every key control through Erasure_AllKeyPreview. It then
' reads each of key items 1 to 8 from the item definition CSV into shared Key* fields, which
' Clear_KeyArea resets before each item. Those fields decide which label, text box, combo box or
' date picker is shown and how it is sized and configured.
Imports System.IO
Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    '''''''''
    '項目設定（コンボボックス更新）
    '''''''''
    Public Sub Put_cbxItem4()
        Dim Datfilename As String
        Dim swriter As StreamWriter = Nothing
        Dim datafile As FileStream
        Dim writeitem As String
        Dim itemlist As New List(Of String)
        Dim i As Integer
        ' Items are copied into a string list before the file is opened, so the written lines
        ' match the combo box contents at the moment of the call.
        For i = 0 To cbx_Item4.Items.Count - 1
            itemlist.Add(cbx_Item4.Items(i))
        Next
        ' The path uses the document kind twice, as folder and file suffix: kind "A" gives
        ' System_Env_Folder\A\項目名４_A.csv.
        Datfilename = System_Env_Folder + "\" + cbx_DocKind.Text + "\項目名４_" + cbx_DocKind.Text + ".csv"
        Try
            ' FileMode.Create replaces any existing file, so the saved list always holds exactly
            ' the current entries; an empty combo box leaves an empty file.
            datafile = New FileStream(Datfilename, FileMode.Create)
            swriter = New StreamWriter(datafile, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioexc As IOException
            MessageBox.Show(Datfilename + "　のOpen処理でエラーが発生しました。" + vbCrLf _
            + "エラー内容：" + ioexc.Message + vbCrLf _
            + "エラーの対処を行ってから再度実行してください", "Put_cbxitem4", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        writeitem = ""
        For i = 0 To itemlist.Count - 1
            writeitem = itemlist(i)
            swriter.WriteLine(writeitem)
        Next
        ' Closing the writer flushes its buffered lines to disk; the underlying FileStream is
        ' closed with it.
        swriter.Close()
        swriter.Dispose()
    End Sub
    ''' <summary>
    ''' Same steps as Put_cbxItem4, for cbx_Item5 and the 項目名５ file.
    ''' </summary>
    Public Sub Put_cbxItem5()
        Dim Datfilename As String
        Dim swriter As StreamWriter = Nothing
        Dim datafile As FileStream
        Dim writeitem As String
        Dim itemlist As New List(Of String)
        Dim i As Integer
        For i = 0 To cbx_Item5.Items.Count - 1
            itemlist.Add(cbx_Item5.Items(i))
        Next
        Datfilename = System_Env_Folder + "\" + cbx_DocKind.Text + "\項目名５_" + cbx_DocKind.Text + ".csv"
        Try
            datafile = New FileStream(Datfilename, FileMode.Create)
            swriter = New StreamWriter(datafile, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioexc As IOException
            MessageBox.Show(Datfilename + "　のOpen処理でエラーが発生しました。" + vbCrLf _
            + "エラー内容：" + ioexc.Message + vbCrLf _
            + "エラーの対処を行ってから再度実行してください", "Put_cbxitem5", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        writeitem = ""
        For i = 0 To itemlist.Count - 1
            writeitem = itemlist(i)
            swriter.WriteLine(writeitem)
        Next
        swriter.Close()
        swriter.Dispose()
    End Sub
    ''' <summary>
    ''' Same steps as Put_cbxItem4, for cbx_Item6 and the 項目名６ file.
    ''' </summary>
    Public Sub Put_cbxItem6()
        Dim Datfilename As String
        Dim swriter As StreamWriter = Nothing
        Dim datafile As FileStream
        Dim writeitem As String
        Dim itemlist As New List(Of String)
        Dim i As Integer
        For i = 0 To cbx_Item6.Items.Count - 1
            itemlist.Add(cbx_Item6.Items(i))
        Next
        Datfilename = System_Env_Folder + "\" + cbx_DocKind.Text + "\項目名６_" + cbx_DocKind.Text + ".csv"
        Try
            datafile = New FileStream(Datfilename, FileMode.Create)
            swriter = New StreamWriter(datafile, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioexc As IOException
            MessageBox.Show(Datfilename + "　のOpen処理でエラーが発生しました。" + vbCrLf _
            + "エラー内容：" + ioexc.Message + vbCrLf _
            + "エラーの対処を行ってから再度実行してください", "Put_cbxitem6", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        writeitem = ""
        For i = 0 To itemlist.Count - 1
            writeitem = itemlist(i)
            swriter.WriteLine(writeitem)
        Next
        swriter.Close()
        swriter.Dispose()
    End Sub
    ''' <summary>
    ''' Same steps as Put_cbxItem4, for cbx_Item7 and the 項目名７ file.
    ''' </summary>
    Public Sub Put_cbxItem7()
        Dim Datfilename As String
        Dim swriter As StreamWriter = Nothing
        Dim datafile As FileStream
        Dim writeitem As String
        Dim itemlist As New List(Of String)
        Dim i As Integer
        For i = 0 To cbx_Item7.Items.Count - 1
            itemlist.Add(cbx_Item7.Items(i))
        Next
        Datfilename = System_Env_Folder + "\" + cbx_DocKind.Text + "\項目名７_" + cbx_DocKind.Text + ".csv"
        Try
            datafile = New FileStream(Datfilename, FileMode.Create)
            swriter = New StreamWriter(datafile, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioexc As IOException
            MessageBox.Show(Datfilename + "　のOpen処理でエラーが発生しました。" + vbCrLf _
            + "エラー内容：" + ioexc.Message + vbCrLf _
            + "エラーの対処を行ってから再度実行してください", "Put_cbxitem7", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        writeitem = ""
        For i = 0 To itemlist.Count - 1
            writeitem = itemlist(i)
            swriter.WriteLine(writeitem)
        Next
        swriter.Close()
        swriter.Dispose()
    End Sub
    ''' <summary>
    ''' Same steps as Put_cbxItem4, for cbx_Item8 and the 項目名８ file.
    ''' </summary>
    Public Sub Put_cbxItem8()
        Dim Datfilename As String
        Dim swriter As StreamWriter = Nothing
        Dim datafile As FileStream
        Dim writeitem As String
        Dim itemlist As New List(Of String)
        Dim i As Integer
        For i = 0 To cbx_Item8.Items.Count - 1
            itemlist.Add(cbx_Item8.Items(i))
        Next
        Datfilename = System_Env_Folder + "\" + cbx_DocKind.Text + "\項目名８_" + cbx_DocKind.Text + ".csv"
        Try
            datafile = New FileStream(Datfilename, FileMode.Create)
            swriter = New StreamWriter(datafile, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ioexc As IOException
            MessageBox.Show(Datfilename + "　のOpen処理でエラーが発生しました。" + vbCrLf _
            + "エラー内容：" + ioexc.Message + vbCrLf _
            + "エラーの対処を行ってから再度実行してください", "Put_cbxitem8", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        writeitem = ""
        For i = 0 To itemlist.Count - 1
            writeitem = itemlist(i)
            swriter.WriteLine(writeitem)
        Next
        swriter.Close()
        swriter.Dispose()
    End Sub
    ''' <summary>
    ''' Builds the key-entry preview for the selected document kind: every key control starts
    ''' hidden, and only those whose definition has display flag "1" are shown again.
    ''' </summary>
    Public Sub Show_KeyPreview()
        Dim KeyWidth As Integer
        Dim Targetfilename As String
        Dim Sindex As Integer
        Dim KeyidentStr As String
        Dim keyBoxName As String
        Dim Controls As Control()
        Dim cntrl As Control

        ' Hiding everything first means a key left undisplayed by the current kind does not keep
        ' the visibility or text from an earlier preview.
        Erasure_AllKeyPreview()
        '文書種別定義の読込
        showpreview.StackDocKind(DocKindfile, DocKindlist)
        Targetfilename = System_Env_Folder + "\" + cbx_DocKind.Text + "\項目定義_" + cbx_DocKind.Text + ".csv"
        ' Each pass handles key items 1 to 8 one after another through the same shared Key*
        ' fields, so the order of Clear_KeyArea, layout read and width read matters.
        For Sindex = 1 To 8
            ' Resetting the shared fields stops a value from the previous key item carrying over
            ' if the following calls leave a field unset.
            Clear_KeyArea()
            ' KeyItem is set to "KeyItem1" to "KeyItem8", the name used to pick this item's
            ' definition from the CSV.
            KeyItem = "KeyItem" + Sindex.ToString
            '項目定義ファイルを読み込む
            '項目定義の取得
            showpreview.StackKeyWordLayout(Targetfilename, KeyItem, KeyDsp, KeyName, KeyType, KeyChr, KeyimeMode, KeyAlign)
            '項目幅を取得
            showpreview.getKeyWidth(KeyItem, KeyType, KeyChr, KeyimeMode, KeyWidth)
            KeyidentStr = "lb_KeyItem" + Sindex.ToString
            '全コントロールの取得
            Controls = GetAllControls(Me)
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr Then
                    ' The label shows KeyName only when KeyDsp is "1"; otherwise it stays hidden
                    ' and empty from Erasure_AllKeyPreview.
                    Select Case KeyDsp
                        Case "1"
                            cntrl.Visible = True
                            cntrl.Text = KeyName
                    End Select
                End If
            Next
            KeyidentStr = "txb_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr AndAlso KeyDsp = "1" Then
                    ' Text-style types T, N and K make the text box visible at KeyWidth. The IME
                    ' and alignment settings below apply whenever KeyDsp is "1", even if the text
                    ' box stays hidden for another type.
                    Select Case KeyType
                        Case "T", "N", "K"
                            cntrl.Visible = True
                            cntrl.Width = KeyWidth
                    End Select
                    ' IME codes: H is Hiragana input, D disables the IME, N leaves it
                    ' uncontrolled; any other code keeps the control's current mode.
                    Select Case KeyimeMode
                        Case "H"
                            cntrl.ImeMode = ImeMode.Hiragana
                        Case "D"
                            cntrl.ImeMode = ImeMode.Disable
                        Case "N"
                            cntrl.ImeMode = ImeMode.NoControl
                    End Select
                    ' Alignment is set through RightToLeft: "R" sets it to Yes and "L" sets it to
                    ' No.
                    Select Case KeyAlign
                        Case "L"
                            cntrl.RightToLeft = RightToLeft.No
                        Case "R"
                            cntrl.RightToLeft = RightToLeft.Yes
                    End Select
                End If
            Next
            KeyidentStr = "cbx_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr AndAlso KeyDsp = "1" Then
                    ' Type L uses the combo box instead. For example, key 3 with KeyDsp "1" and
                    ' KeyType "L" shows lb_KeyItem3 and cbx_KeyItem3 at KeyWidth, while
                    ' txb_KeyItem3 stays hidden.
                    Select Case KeyType
                        Case "L"
                            cntrl.Visible = True
                            cntrl.Width = KeyWidth
                    End Select
                    Select Case KeyimeMode
                        Case "H"
                            cntrl.ImeMode = ImeMode.Hiragana
                        Case "D"
                            cntrl.ImeMode = ImeMode.Disable
                        Case "N"
                            cntrl.ImeMode = ImeMode.NoControl
                    End Select
                End If
            Next
            KeyidentStr = "dtp_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr AndAlso KeyDsp = "1" Then
                    ' Type D shows the date picker for this key; its width is left as designed.
                    Select Case KeyType
                        Case "D"
                            cntrl.Visible = True
                    End Select
                End If
            Next
            keyBoxName = "txb_Item" + Sindex.ToString() + "S"
            For Each cntrl In Controls
                If cntrl.Name = keyBoxName AndAlso KeyDsp = "1" Then
                    ' A type D key also shows its txb_ItemNS box next to the date picker, with the
                    ' IME disabled.
                    Select Case KeyType
                        Case "D"
                            cntrl.Visible = True
                            cntrl.ImeMode = ImeMode.Disable
                    End Select
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Returns all key controls to a hidden state, clearing text on labels and text boxes and the
    ''' entry lists of the combo boxes; date picker values are left as they are.
    ''' </summary>
    Public Sub Erasure_AllKeyPreview()
        Dim KeyidentStr As String
        Dim Controls As Control()
        Dim cntrl As Control
        KeyidentStr = ""
        Controls = GetAllControls(Me)
        For Sindex = 1 To 8
            KeyidentStr = "lb_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr Then
                    cntrl.Text = ""
                    cntrl.Visible = False
                End If
            Next
        Next
        For Sindex = 1 To 8
            KeyidentStr = "txb_Item" + Sindex.ToString + "S"
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr Then
                    cntrl.Text = ""
                    cntrl.Visible = False
                End If
            Next
        Next
        For Sindex = 1 To 8
            KeyidentStr = "dtp_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr Then
                    cntrl.Visible = False
                End If
            Next
        Next
        For Sindex = 1 To 8
            KeyidentStr = "txb_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr Then
                    cntrl.Text = ""
                    cntrl.Visible = False
                End If
            Next
        Next
        ' Combo box entries are cleared directly by control name, while the other controls are
        ' found by name in the control list.
        cbx_KeyItem1.Items.Clear()
        cbx_KeyItem2.Items.Clear()
        cbx_KeyItem3.Items.Clear()
        cbx_KeyItem4.Items.Clear()
        cbx_KeyItem5.Items.Clear()
        cbx_KeyItem6.Items.Clear()
        cbx_KeyItem7.Items.Clear()
        Cbx_KeyItem8.Items.Clear()
        For Sindex = 1 To 8
            KeyidentStr = "cbx_KeyItem" + Sindex.ToString
            For Each cntrl In Controls
                If cntrl.Name = KeyidentStr Then
                    cntrl.Visible = False
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Empties the seven shared Key* fields that Show_KeyPreview fills for one key item at a time.
    ''' </summary>
    Public Sub Clear_KeyArea()
        KeyItem = ""
        KeyDsp = ""
        KeyName = ""
        KeyType = ""
        KeyChr = ""
        KeyimeMode = ""
        KeyAlign = ""
    End Sub
End Class
