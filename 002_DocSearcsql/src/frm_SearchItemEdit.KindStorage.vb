' Loads the per-slot item-name lists for the chosen document kind and drives the cascading storage
' and Syoko folder pickers on this edit form. Stack_cbxItem reads up to eight Shift_JIS text
' files, one per item slot, and puts each line into that slot's two combo boxes and list box.
' Pressing Delete in a slot's list box removes an entry and rebuilds both combo boxes from the
' list box, so the combo boxes follow the list box. Changing the document kind hides the key
' inputs of slots 1 to 8 before calling the refresh routines, and each storage or Syoko choice
' blanks the lower levels and refills the next level from subfolders on disk. Problems are
' reported through ErrMsg1, InfoMsg1, message boxes and continueflag, which is set to "NG" when an
' item file cannot be opened.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills slots 1 to 8 in fixed order, each with the same steps: clear the slot's cbx_Item,
    ''' cbx_KeyItem and lbx_Item lists, build the file path from System_Env_Folder and
    ''' cbx_DocKind.Text, and, if the file exists, add each line of it to all three controls. Each
    ''' line is added whole, with no splitting on commas, and a blank line becomes a blank entry.
    ''' </summary>
    Public Sub Stack_cbxItem()
        '-----------------------------------------------
        '項目名称設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
        cbx_Item1.Items.Clear()
        ' These clears run before the existence check, so a kind with no file for this slot leaves
        ' the slot empty instead of keeping the previous kind's names.
        cbx_KeyItem1.Items.Clear()
        lbx_Item1.Items.Clear()
        '項目名１の追加
        Dim FileName As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名１_" & cbx_DocKind.Text & ".csv"
        '32.ファイルの存在有無の確認"
        If File.Exists(FileName) = True Then
            ' Example: with System_Env_Folder "C:\Env" and kind "A", the path above is
            ' "C:\Env\A\項目名１_A.csv"; the other slots change only the digit in the file name.
            Dim stT As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS As New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                ' The file is opened read-only with FileShare.ReadWrite, so it can still be read
                ' while another process has it open for writing, and its bytes are decoded as
                ' Shift_JIS; disposing this reader later also closes objFS.
                stT = New StreamReader(objFS, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                ' Only IOException is caught here. On it the whole method exits after setting
                ' continueflag to "NG", so later slots are neither cleared nor refilled and keep
                ' what they showed before; exceptions of other types, such as
                ' UnauthorizedAccessException from the FileStream constructor, are not handled by
                ' this block.
                MessageBox.Show(FileName + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item1", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            ' ReadLine returns Nothing at end of stream, which ends the loop, so an empty file
            ' adds no entries. All three controls receive the same list in file order, duplicates
            ' included.
            Dim ss As String = stT.ReadLine
            While Not ss Is Nothing
                cbx_Item1.Items.Add(ss)
                cbx_KeyItem1.Items.Add(ss)
                lbx_Item1.Items.Add(ss)
                ss = stT.ReadLine
            End While
            ' The reader, and with it the file handle, is released before the next slot opens its
            ' own file.
            stT.Close()
            stT.Dispose()
        End If

200:
        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------

        cbx_Item2.Items.Clear()
        ' Slot 2 repeats slot 1's steps with 項目名２ in the file name and "Stack_Item2" as the
        ' message box caption; an open failure here leaves slots 3 to 8 as they were.
        cbx_KeyItem2.Items.Clear()
        lbx_Item2.Items.Clear()
        '項目名２の追加
        Dim FileName2 As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名２_" & cbx_DocKind.Text & ".csv"
        '32.ファイルの存在有無の確認"
        If File.Exists(FileName2) = True Then
            Dim stT2 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS2 As New FileStream(FileName2, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT2 = New StreamReader(objFS2, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                MessageBox.Show(FileName2 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item2", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss2 As String = stT2.ReadLine
            While Not ss2 Is Nothing
                cbx_Item2.Items.Add(ss2)
                cbx_KeyItem2.Items.Add(ss2)
                lbx_Item2.Items.Add(ss2)
                ss2 = stT2.ReadLine
            End While
            stT2.Close()
            stT2.Dispose()
        End If

300:
        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
        cbx_Item3.Items.Clear()
        ' Slots 3 to 8 follow the same steps, each touching only its own three controls and its
        ' own file.
        cbx_KeyItem3.Items.Clear()
        lbx_Item3.Items.Clear()
        '項目名３の追加
        Dim FileName3 As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名３_" & cbx_DocKind.Text & ".csv"
        '32.ファイルの存在有無の確認"
        If File.Exists(FileName3) = True Then
            Dim stT3 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS3 As New FileStream(FileName3, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT3 = New StreamReader(objFS3, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                MessageBox.Show(FileName3 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item3", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss3 As String = stT3.ReadLine
            While Not ss3 Is Nothing
                cbx_Item3.Items.Add(ss3)
                cbx_KeyItem3.Items.Add(ss3)
                lbx_Item3.Items.Add(ss3)
                ss3 = stT3.ReadLine
            End While
            stT3.Close()
            stT3.Dispose()
        End If


400:
        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
        cbx_Item4.Items.Clear()
        cbx_KeyItem4.Items.Clear()
        lbx_Item4.Items.Clear()
        '項目名４の追加
        Dim FileName4 As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名４_" & cbx_DocKind.Text & ".csv"
        '32.ファイルの存在有無の確認"
        If File.Exists(FileName4) = True Then
            Dim stT4 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS4 As New FileStream(FileName4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT4 = New StreamReader(objFS4, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                MessageBox.Show(FileName4 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item4", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss4 As String = stT4.ReadLine
            While Not ss4 Is Nothing
                cbx_Item4.Items.Add(ss4)
                cbx_KeyItem4.Items.Add(ss4)
                lbx_Item4.Items.Add(ss4)
                ss4 = stT4.ReadLine
            End While
            stT4.Close()
            stT4.Dispose()
        End If


500:

        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
        Me.cbx_Item5.Items.Clear()
        ' The Me. prefix changes nothing; these are the same form controls the other slots refer
        ' to without it.
        Me.cbx_KeyItem5.Items.Clear()
        Me.lbx_Item5.Items.Clear()
        '項目名５の追加
        Dim FileName5 As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名５_" & cbx_DocKind.Text & ".csv"

        '32.ファイルの存在有無の確認"
        If File.Exists(FileName5) = True Then
            Dim stT5 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS5 As New FileStream(FileName5, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT5 = New StreamReader(objFS5, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                MessageBox.Show(FileName5 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item5", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss5 As String = stT5.ReadLine
            While Not ss5 Is Nothing
                Me.cbx_Item5.Items.Add(ss5)
                Me.cbx_KeyItem5.Items.Add(ss5)
                Me.lbx_Item5.Items.Add(ss5)
                ss5 = stT5.ReadLine
            End While
            stT5.Close()
            stT5.Dispose()
        End If

        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
600:
        cbx_Item6.Items.Clear()
        cbx_KeyItem6.Items.Clear()
        lbx_Item6.Items.Clear()
        '項目名６の追加
        Dim FileName6 As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名６_" & cbx_DocKind.Text & ".csv"

        '32.ファイルの存在有無の確認"
        If File.Exists(FileName6) = True Then
            Dim stT6 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS6 As New FileStream(FileName6, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT6 = New StreamReader(objFS6, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                MessageBox.Show(FileName6 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item6", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss6 As String = stT6.ReadLine
            While Not ss6 Is Nothing
                cbx_Item6.Items.Add(ss6)
                cbx_KeyItem6.Items.Add(ss6)
                lbx_Item6.Items.Add(ss6)
                ss6 = stT6.ReadLine
            End While
            stT6.Close()
            stT6.Dispose()
        End If


700:

        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
        Me.cbx_Item7.Items.Clear()
        Me.cbx_KeyItem7.Items.Clear()
        Me.lbx_Item7.Items.Clear()
        ' Declaring FileName7 first and assigning it on a separate line yields the same kind of
        ' path the other slots build in one statement.
        Dim FileName7 As Object
        '項目名７の追加
        FileName7 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名７_" & cbx_DocKind.Text & ".csv"

        '32.ファイルの存在有無の確認"
        If File.Exists(FileName7) = True Then
            Dim stT7 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS7 As New FileStream(FileName7, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT7 = New StreamReader(objFS7, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                MessageBox.Show(FileName7 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item7", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss7 As String = stT7.ReadLine
            While Not ss7 Is Nothing
                Me.cbx_Item7.Items.Add(ss7)
                Me.cbx_KeyItem7.Items.Add(ss7)
                Me.lbx_Item7.Items.Add(ss7)
                ss7 = stT7.ReadLine
            End While
            stT7.Close()
            stT7.Dispose()
        End If
800:
        '-----------------------------------------------
        '項目名称の設定（項目数の設定によってはエラーになる）
        '-----------------------------------------------
        cbx_Item8.Items.Clear()
        ' VB identifiers are case-insensitive, so Cbx_KeyItem8 is simply slot 8's key combo box,
        ' cleared and filled like the others.
        Cbx_KeyItem8.Items.Clear()
        lbx_Item8.Items.Clear()
        '項目名８の追加
        Dim FileName8 As Object = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名８_" & cbx_DocKind.Text & ".csv"
        '32.ファイルの存在有無の確認"
        If File.Exists(FileName8) = True Then
            Dim stT8 As StreamReader = Nothing
            Try
                '34.ファイルをオープン
                Dim objFS8 As New FileStream(FileName8, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stT8 = New StreamReader(objFS8, System.Text.Encoding.GetEncoding("shift_jis"))
                '37.CSVファイルから１行読み込む
            Catch ex As IOException
                ' A failure on slot 8 exits with slots 1 to 7 already refreshed.
                MessageBox.Show(FileName8 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & vbCrLf & "エラーの対処を行ってください", "Stack_Item8", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.continueflag = "NG"
                Exit Sub
            End Try

            Dim ss8 As String = stT8.ReadLine
            While Not ss8 Is Nothing
                cbx_Item8.Items.Add(ss8)
                Cbx_KeyItem8.Items.Add(ss8)
                lbx_Item8.Items.Add(ss8)
                ss8 = stT8.ReadLine
            End While
            stT8.Close()
            stT8.Dispose()
        End If

900:

    End Sub

    ''' <summary>
    ''' The handler clears the error text, grays out the create-file-name button and shows a
    ''' reminder to save changes, then rebuilds the key-item area for the newly selected kind.
    ''' </summary>
    Private Sub cbx_DocKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.SelectedIndexChanged
        ErrMsg1.Text = ""
        btn_CreateFileName_GrayOut()
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"


        ' Hiding the key inputs first means Show_SetItem and Show_KeyPreview start from an
        ' all-hidden state rather than one left over from the previous kind; the key layout group
        ' is enabled only after they run, and the save and initial-folder buttons are activated
        ' last.
        Erasure_AllKeyItem()
        Show_SetItem()
        Show_KeyPreview()
        Me.Grp_KeyLayout.Enabled = True
        view_BlankNG()

        View_InitialDir()
        btn_SaveDocKind_Active()
        btn_iniFolder_Active()

    End Sub

    ''' <summary>
    ''' Hides the four inputs of each slot from 1 to 8: text box, combo box, date picker and the S
    ''' text box. Only Visible changes, so their text, items and values stay as they were and
    ''' reappear if shown again.
    ''' </summary>
    Public Sub Erasure_AllKeyItem()

        txb_KeyItem1.Visible = False
        cbx_KeyItem1.Visible = False
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False

        txb_KeyItem2.Visible = False
        cbx_KeyItem2.Visible = False
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False

        txb_KeyItem3.Visible = False
        cbx_KeyItem3.Visible = False
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False

        txb_KeyItem4.Visible = False
        cbx_KeyItem4.Visible = False
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False

        txb_KeyItem5.Visible = False
        cbx_KeyItem5.Visible = False
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False

        txb_KeyItem6.Visible = False
        cbx_KeyItem6.Visible = False
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False

        txb_KeyItem7.Visible = False
        cbx_KeyItem7.Visible = False
        dtp_KeyItem7.Visible = False
        txb_Item7S.Visible = False

        txb_KeyItem8.Visible = False
        Cbx_KeyItem8.Visible = False
        dtp_KeyItem8.Visible = False
        txb_Item8S.Visible = False

    End Sub

    ''' <summary>
    ''' Delete removes the entry equal to the list box's current Text, then rebuilds both combo
    ''' boxes from what is left. Example: entries A, B, C with B selected become A, C in lbx_Item1,
    ''' cbx_Item1 and cbx_KeyItem1. Items.Remove takes the first equal entry, so with duplicate
    ''' names the first copy goes even if a later one was selected; if nothing matches, nothing is
    ''' removed but the combo boxes are still rebuilt.
    ''' </summary>
    Private Sub lbx_Item1_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.lbx_Item1.Items.Remove(lbx_Item1.Text)
            '特定のアイテムを作成
            Me.cbx_Item1.Items.Clear()
            Me.cbx_KeyItem1.Items.Clear()
            For Each line As String In lbx_Item1.Items
                Me.cbx_Item1.Items.Add(line)
                Me.cbx_KeyItem1.Items.Add(line)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 behaves like slot 1, and the handlers for slots 3 to 8 below repeat the pattern for
    ''' their own controls.
    ''' </summary>
    Private Sub lbx_Item2_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item2.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item2.Items.Remove(lbx_Item2.Text)
            '特定のアイテムを作成
            Me.cbx_Item2.Items.Clear()
            Me.cbx_KeyItem2.Items.Clear()
            For Each line As String In lbx_Item2.Items
                Me.cbx_Item2.Items.Add(line)
                Me.cbx_KeyItem2.Items.Add(line)
            Next
        End If
    End Sub

    Private Sub lbx_Item3_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item3.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item3.Items.Remove(lbx_Item3.Text)
            '特定のアイテムを作成
            Me.cbx_Item3.Items.Clear()
            Me.cbx_KeyItem3.Items.Clear()
            For Each line As String In lbx_Item3.Items
                Me.cbx_Item3.Items.Add(line)
                Me.cbx_KeyItem3.Items.Add(line)
            Next
        End If
    End Sub

    Private Sub lbx_Item4_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item4.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item4.Items.Remove(lbx_Item4.Text)
            '特定のアイテムを作成
            Me.cbx_Item4.Items.Clear()
            Me.cbx_KeyItem4.Items.Clear()
            For Each line As String In lbx_Item4.Items
                Me.cbx_Item4.Items.Add(line)
                Me.cbx_KeyItem4.Items.Add(line)
            Next
        End If
    End Sub

    Private Sub lbx_Item5_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item5.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item5.Items.Remove(lbx_Item5.Text)
            '特定のアイテムを作成
            Me.cbx_Item5.Items.Clear()
            Me.cbx_KeyItem5.Items.Clear()
            For Each line As String In lbx_Item5.Items
                Me.cbx_Item5.Items.Add(line)
                Me.cbx_KeyItem5.Items.Add(line)
            Next
        End If
    End Sub

    Private Sub lbx_Item6_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item6.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item6.Items.Remove(lbx_Item6.Text)
            '特定のアイテムを作成
            Me.cbx_Item6.Items.Clear()
            Me.cbx_KeyItem6.Items.Clear()
            For Each line As String In lbx_Item6.Items
                Me.cbx_Item6.Items.Add(line)
                Me.cbx_KeyItem6.Items.Add(line)
            Next
        End If
    End Sub

    Private Sub lbx_Item7_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item7.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item7.Items.Remove(lbx_Item7.Text)
            '特定のアイテムを作成
            Me.cbx_Item7.Items.Clear()
            Me.cbx_KeyItem7.Items.Clear()
            For Each line As String In lbx_Item7.Items
                Me.cbx_Item7.Items.Add(line)
                Me.cbx_KeyItem7.Items.Add(line)
            Next
        End If
    End Sub

    Private Sub lbx_Item8_KeyDown(sender As Object, e As KeyEventArgs) Handles lbx_Item8.KeyDown
        If e.KeyCode = Keys.Delete Then
            lbx_Item8.Items.Remove(lbx_Item8.Text)
            '特定のアイテムを作成
            Me.cbx_Item8.Items.Clear()
            Me.Cbx_KeyItem8.Items.Clear()
            For Each line As String In lbx_Item8.Items
                Me.cbx_Item8.Items.Add(line)
                Me.Cbx_KeyItem8.Items.Add(line)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hovering over the normal button swaps it for btn_CreateFileName_m; the swap back happens
    ''' only on the _m button's MouseLeave, so together the two handlers keep one button of the pair
    ''' visible.
    ''' </summary>
    Private Sub btn_CreateFileName_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_CreateFileName.MouseMove
        btn_CreateFileName.Visible = False
        btn_CreateFileName_m.Visible = True
    End Sub

    Private Sub btn_CreateFileName_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_CreateFileName_m.MouseLeave
        btn_CreateFileName.Visible = True
        btn_CreateFileName_m.Visible = False
    End Sub

    ''' <summary>
    ''' Lists the folders directly under StorageRootPath into cbx_StorageName, skipping the one
    ''' named "DUSTBOX". Only one level is read; deeper folders are not offered here.
    ''' </summary>
    Public Sub Stack_StorageItem()
        '####################################
        'ストレージ項目の設定
        ErrMsg1.Text = ""
        Dim dirPath As String = ""
        Dim dirName As String
        ' The list is cleared first so repeated calls do not duplicate names.
        cbx_StorageName.Items.Clear()

        ' Each folder is offered by its own name. Example: folder "D:\Store\X" gives "X".
        dirPath = StorageRootPath
        dirName = ""

        ' GetDirectories throws if StorageRootPath does not exist, and nothing here catches it;
        ' the error text below appears only when the root exists but holds no folder other than
        ' DUSTBOX.
        For Each dir As String In System.IO.Directory.GetDirectories(dirPath)
            'ディレクトリのフルパスをカレントディレクトリからの相対パスに変える
            dirName = System.IO.Path.GetFileName(dir)

            If dirName = "DUSTBOX" Then
            Else
                cbx_StorageName.Items.Add(dirName)
            End If
        Next dir
        ' Focus moves to the Syoko combo box only when at least one storage folder was listed.
        If cbx_StorageName.Items.Count = 0 Then
            ErrMsg1.Text = "ストレージフォルダが存在しません "
            Exit Sub
        End If

        Cbx_SyokoName.Focus()

    End Sub

    ''' <summary>
    ''' A new storage choice blanks the text of all three lower combo boxes before refilling the
    ''' Syoko list, so no lower-level choice from the previous storage stays shown; the cabinet and
    ''' folder item lists themselves are not cleared here.
    ''' </summary>
    Private Sub cbx_Storage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        ErrMsg1.Text = ""
        Cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""

        Stack_SyokoItem()

    End Sub

    ''' <summary>
    ''' Lists the subfolders of the selected storage folder into Cbx_SyokoName. Example:
    ''' StorageRootPath "D:\Store" and storage "X" give "D:\Store\X", whose subfolder names become
    ''' the entries. Unlike Stack_StorageItem, no folder name is skipped.
    ''' </summary>
    Public Sub Stack_SyokoItem()

        '####################################
        'キャビネット項目の設定
        Dim Storage_Folder As String = ""

        Cbx_SyokoName.Items.Clear()

        ' With no storage chosen the list simply stays cleared. If the text names a folder that
        ' does not exist, GetDirectories throws and nothing here catches it.
        If cbx_StorageName.Text <> "" Then
            Storage_Folder = StorageRootPath & "\" & cbx_StorageName.Text
            For Each folder As String In Directory.GetDirectories(Storage_Folder)

                Cbx_SyokoName.Items.Add(System.IO.Path.GetFileName(folder))
            Next

            ' An empty storage folder is reported through InfoMsg1 rather than ErrMsg1, and focus
            ' stays where it is.
            If Cbx_SyokoName.Items.Count = 0 Then
                InfoMsg1.Text = "書庫フォルダは作成されていません"
                Exit Sub
            End If
            Cbx_SyokoName.Focus()

        End If


    End Sub

    ''' <summary>
    ''' The same cascade one level down: blanking the cabinet and folder text before
    ''' Stack_CabinetName runs keeps a previously chosen cabinet or folder from being paired with
    ''' the new Syoko choice.
    ''' </summary>
    Private Sub Cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbx_SyokoName.SelectedIndexChanged
        ErrMsg1.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Stack_CabinetName()

    End Sub


End Class
