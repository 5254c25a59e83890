' This part of the settings form handles user input: it normalises and checks twelve license boxes
' (txb_Pitem1–6 and txb_Litem1–6), fills path text boxes from folder and file pickers, and gives
' buttons hover feedback. It also fills a chain of four combo boxes from directory listings under
' StorageRootPath, where each selection clears and rebuilds the levels below it. One string field,
' DeleteString, is shared by every combo: a selection records the chosen item, and the Delete key
' removes that item from the list. check_LicenseBlank should run before the two license checks,
' because those checks compare against "" and would count a lone space as input.
Option Explicit On
Imports System.IO
Partial Public Class frm_EvtSet
    Inherits System.Windows.Forms.Form

#Region "宣言部"
#Region "グローバル変数定義"

#End Region
#End Region

#Region "Subルーチン"

#Region "Save時の入力チェック"

#Region "ライセンス未入力の場合は半角スペースを設定する"
    '***********************************************************************************************
    ' 機能      : ライセンス項目の未入力に対するブランク設定
    '
    ' 返り値    : なし
    '
    ' 機能説明  : なし
    '
    '***********************************************************************************************
    Public Sub check_LicenseBlank()

        ' Only a text that is exactly one half-width space is cleared; " A" or two spaces are left
        ' as they are. Without this step, a single space would make Check_LicenseInput report
        ' input and would let that box pass check_Licenseformat.
        If txb_Pitem1.Text = " " Then txb_Pitem1.Text = ""
        If txb_Pitem2.Text = " " Then txb_Pitem2.Text = ""
        If txb_Pitem3.Text = " " Then txb_Pitem3.Text = ""
        If txb_Pitem4.Text = " " Then txb_Pitem4.Text = ""
        If txb_Pitem5.Text = " " Then txb_Pitem5.Text = ""
        If txb_Pitem6.Text = " " Then txb_Pitem6.Text = ""
        If txb_Litem1.Text = " " Then txb_Litem1.Text = ""
        If txb_Litem2.Text = " " Then txb_Litem2.Text = ""
        If txb_Litem3.Text = " " Then txb_Litem3.Text = ""
        If txb_Litem4.Text = " " Then txb_Litem4.Text = ""
        If txb_Litem5.Text = " " Then txb_Litem5.Text = ""
        If txb_Litem6.Text = " " Then txb_Litem6.Text = ""

        ' A second pass does the same for a single full-width space, which a Japanese input method
        ' can produce; each box is cleared if it holds either kind of lone space.
        If txb_Pitem1.Text = "　" Then txb_Pitem1.Text = ""
        If txb_Pitem2.Text = "　" Then txb_Pitem2.Text = ""
        If txb_Pitem3.Text = "　" Then txb_Pitem3.Text = ""
        If txb_Pitem4.Text = "　" Then txb_Pitem4.Text = ""
        If txb_Pitem5.Text = "　" Then txb_Pitem5.Text = ""
        If txb_Pitem6.Text = "　" Then txb_Pitem6.Text = ""
        If txb_Litem1.Text = "　" Then txb_Litem1.Text = ""
        If txb_Litem2.Text = "　" Then txb_Litem2.Text = ""
        If txb_Litem3.Text = "　" Then txb_Litem3.Text = ""
        If txb_Litem4.Text = "　" Then txb_Litem4.Text = ""
        If txb_Litem5.Text = "　" Then txb_Litem5.Text = ""
        If txb_Litem6.Text = "　" Then txb_Litem6.Text = ""

    End Sub
#End Region

#Region "ライセンスの入力をチェック(全て未入力の場合はFalse)"
    '***********************************************************************************************
    ' 機能      : ライセンス項目の未入力を確認する
    '
    ' 返り値    : なし
    '
    ' 機能説明  : すべてが未入力の場合は、Falseとする
    '
    '***********************************************************************************************
    Public Sub Check_LicenseInput(ByRef InputLicenseStatus)

        ' The parameter is untyped and ByRef, so it is an Object written back to the caller's
        ' variable; setting False first makes the empty case leave the caller holding False.
        InputLicenseStatus = False

        ' All twelve texts are joined and compared with "", so the result is True when at least
        ' one box has any text. For example, only txb_Litem3 = "AB" gives "AB" <> "" and True.
        ' Completeness is not checked here; check_Licenseformat does that.
        If txb_Pitem1.Text & txb_Pitem2.Text & txb_Pitem3.Text & txb_Pitem4.Text & txb_Pitem5.Text & txb_Pitem6.Text & txb_Litem1.Text & txb_Litem2.Text & txb_Litem3.Text & txb_Litem4.Text & txb_Litem5.Text & txb_Litem6.Text <> "" Then
            InputLicenseStatus = True
        Else
            ' Leaving here keeps InputLicenseStatus at the False set above.
            Return
        End If

    End Sub

#End Region

#Region "ライセンス情報の末尾に未入力項目がないかチェック"
    '***********************************************************************************************
    ' 返り値    : なし
    '
    ' 機能説明  : すべて入力すること
    '
    '***********************************************************************************************
    Public Sub check_Licenseformat()

        ' Clearing the label first means an empty label after the method returns signals that all
        ' twelve boxes were filled, because the label is only set again below on failure.
        lb_license_ErrMsg.Text = ""     'Clear errmsg

        ' wkflg takes the position (1 to 12) of an empty box, or "0" when none is empty. The
        ' checks run backwards from txb_Litem6 to txb_Pitem1, and each later match overwrites the
        ' value, so the final value is the first empty box in screen order. Example: txb_Pitem3
        ' and txb_Litem2 empty gives "8" then "3", so focus goes to txb_Pitem3.
        Dim wkflg As String = "0"     'すべて入力済フラグ
        If txb_Litem6.Text = "" Then
            wkflg = "12"
        End If
        If txb_Litem5.Text = "" Then
            wkflg = "11"
        End If
        If txb_Litem4.Text = "" Then
            wkflg = "10"
        End If
        If txb_Litem3.Text = "" Then
            wkflg = "9"
        End If
        If txb_Litem2.Text = "" Then
            wkflg = "8"
        End If
        If txb_Litem1.Text = "" Then
            wkflg = "7"
        End If
        If txb_Pitem6.Text = "" Then
            wkflg = "6"
        End If
        If txb_Pitem5.Text = "" Then
            wkflg = "5"
        End If
        If txb_Pitem4.Text = "" Then
            wkflg = "4"
        End If
        If txb_Pitem3.Text = "" Then
            wkflg = "3"
        End If
        If txb_Pitem2.Text = "" Then
            wkflg = "2"
        End If
        If txb_Pitem1.Text = "" Then
            wkflg = "1"
        End If

        ' wkflg holds a single value, so at most one of these branches runs, and it puts the caret
        ' in the first empty box.
        If wkflg = "1" Then
            txb_Pitem1.Focus()
        End If
        If wkflg = "2" Then
            txb_Pitem2.Focus()
        End If
        If wkflg = "3" Then
            txb_Pitem3.Focus()
        End If
        If wkflg = "4" Then
            txb_Pitem4.Focus()
        End If
        If wkflg = "5" Then
            txb_Pitem5.Focus()
        End If
        If wkflg = "6" Then
            txb_Pitem6.Focus()
        End If
        If wkflg = "7" Then
            txb_Litem1.Focus()
        End If
        If wkflg = "8" Then
            txb_Litem2.Focus()
        End If
        If wkflg = "9" Then
            txb_Litem3.Focus()
        End If
        If wkflg = "10" Then
            txb_Litem4.Focus()
        End If
        If wkflg = "11" Then
            txb_Litem5.Focus()
        End If
        If wkflg = "12" Then
            txb_Litem6.Focus()
        End If

        ' The method returns nothing, so a caller can only tell the result from
        ' lb_license_ErrMsg.Text: empty means all boxes are filled, and the message means at least
        ' one is empty.
        If wkflg <> "0" Then
            lb_license_ErrMsg.Text = "ライセンス情報に未入力箇所があります"
            Exit Sub
        End If

    End Sub
#End Region
#End Region

#Region "シングルクリック、マウスオーバー処理"

    ''' <summary>
    ''' Each colour-changing button in this file uses the same pair of colours: the darker blue on
    ''' hover, and the lighter blue restored by its MouseLeave handler.
    ''' </summary>
    Private Sub btn_envfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_envfolder.MouseMove  ' マウスオーバー
        btn_envfolder.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_envfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_envfolder.MouseLeave    ' マウスカーソルを外す
        btn_envfolder.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' FolderBrowserDialog4 serves both this button and btn_logfolder, so its SelectedPath carries
    ''' over from one to the other. The dialog's result is not inspected: the text box is set
    ''' whenever SelectedPath is non-empty after the dialog closes.
    ''' </summary>
    Private Sub btn_envfolder_Click(sender As Object, e As EventArgs) Handles btn_envfolder.Click
        ' Only the text box changes here, so the info message tells the user the change still has
        ' to be saved.
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        FolderBrowserDialog4.ShowDialog()
        If FolderBrowserDialog4.SelectedPath <> "" Then
            txb_envfolder.Text = FolderBrowserDialog4.SelectedPath
        End If
    End Sub

    Private Sub btn_logfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_logfolder.MouseMove  ' マウスオーバー
        btn_logfolder.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_logfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_logfolder.MouseLeave    ' マウスカーソルを外す
        btn_logfolder.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_logfolder_Click(sender As Object, e As EventArgs) Handles btn_logfolder.Click
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        FolderBrowserDialog4.ShowDialog()
        If FolderBrowserDialog4.SelectedPath <> "" Then
            txb_logfolder.Text = FolderBrowserDialog4.SelectedPath
        End If
    End Sub

    Private Sub btn_StorageRootPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_StorageRootPath.MouseMove  ' マウスオーバー
        btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_StorageRootPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_StorageRootPath.MouseLeave    ' マウスカーソルを外す
        btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' FolderBrowserDialog1 is likewise shared with the data folder button, so a path chosen on one
    ''' button is still held in the dialog when the other opens it.
    ''' </summary>
    Private Sub btn_StorageRootPath_Click(sender As Object, e As EventArgs) Handles btn_StorageRootPath.Click
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txb_StorageRootPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_DataFolderPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DataFolderPath.MouseMove  ' マウスオーバー
        btn_DataFolderPath.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)

    End Sub

    Private Sub btn_DataFolderPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_DataFolderPath.MouseLeave    ' マウスカーソルを外す
        btn_DataFolderPath.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_DataFolderPath_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_DataFolderPath.MouseClick
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txb_dataFolder_Path.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_ScanFolderPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ScanFolderPath.MouseMove  ' マウスオーバー
        btn_ScanFolderPath.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_ScanFolderPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_ScanFolderPath.MouseLeave    ' マウスカーソルを外す
        btn_ScanFolderPath.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' Unlike the storage, data, env and log pickers, this handler also writes the chosen path
    ''' straight into the ScanFolderPath field, so that field changes before any save.
    ''' </summary>
    Private Sub btn_ScanFolderPath_Click(sender As Object, e As EventArgs) Handles btn_ScanFolderPath.Click
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"
        FolderBrowserDialog3.ShowDialog()
        If FolderBrowserDialog3.SelectedPath <> "" Then
            txb_ScanFolderPath.Text = FolderBrowserDialog3.SelectedPath
            ScanFolderPath = txb_ScanFolderPath.Text
        End If
    End Sub

    Private Sub btn_BackUpRootPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_BackUpRootPath.MouseMove      ' マウスオーバー
        btn_BackUpRootPath.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_BackUpRootPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_BackUpRootPath.MouseLeave   ' マウスカーソルを外す
        btn_BackUpRootPath.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_PdfEditPgm_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_PdfEditPgmPath.MouseMove      ' マウスオーバー
        btn_PdfEditPgmPath.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_PdfEditPgm_MouseLeave(sender As Object, e As EventArgs) Handles btn_PdfEditPgmPath.MouseLeave   ' マウスカーソルを外す
        btn_PdfEditPgmPath.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' InitialDirectory is reset on every click. Any result other than Cancel copies FileName into
    ''' the text box.
    ''' </summary>
    Private Sub btn_PdfEditPgm_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_PdfEditPgmPath.MouseClick
        OpenFileDialog1.InitialDirectory = "C:\Program Files (x86)"
        If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
            txb_PdfEditPgmPath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_EditPgmEx_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_EditPgmEx.MouseMove
        btn_EditPgmEx.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)

    End Sub

    Private Sub btn_EditPgmEx_MouseLeave(sender As Object, e As EventArgs) Handles btn_EditPgmEx.MouseLeave
        btn_EditPgmEx.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)

    End Sub

    Private Sub btn_EditPgmEx_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_EditPgmEx.MouseClick
        ' Start throws on an empty or unknown program path; that is reported in ErrMsg1.
        ' SynchronizingObject runs process events such as Exited on this form's thread, and
        ' EnableRaisingEvents is needed for Exited to fire at all.
        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
        ' The path is read from the text box as it currently stands, so an edited but unsaved path
        ' is the one launched.
        p.StartInfo.FileName = txb_PdfEditPgmPath.Text
        p.SynchronizingObject = Me
        p.EnableRaisingEvents = True
        Try
            p.Start()
        Catch ex As Exception
            ErrMsg1.Text = "プログラムが見つかりません"
        End Try
    End Sub

    ''' <summary>
    ''' This button shares FolderBrowserDialog3 with the scan folder button, and it also updates the
    ''' BackUpRootPath field at once.
    ''' </summary>
    Private Sub btn_BackUpRootPath_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_BackUpRootPath.MouseClick
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"
        FolderBrowserDialog3.ShowDialog()
        If FolderBrowserDialog3.SelectedPath <> "" Then
            txb_BackUpRootPath.Text = FolderBrowserDialog3.SelectedPath
            BackUpRootPath = txb_BackUpRootPath.Text
        End If
    End Sub

    Private Sub btn_SetLicense_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_SetLicense.MouseMove  ' マウスオーバー
        btn_SetLicense.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_SetLicense_MouseLeave(sender As Object, e As EventArgs) Handles btn_SetLicense.MouseLeave    ' マウスカーソルを外す
        btn_SetLicense.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

    ''' <summary>
    ''' These buttons swap controls instead of changing colour: hovering over btn_Set hides it and
    ''' shows btn_Set_m in its place. The leave handler is attached to btn_Set_m because after the
    ''' swap that is the control under the cursor.
    ''' </summary>
    Private Sub btn_Set_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Set.MouseMove              ' マウスオーバー
        btn_Set.Visible = False
        btn_Set_m.Visible = True
    End Sub

    Private Sub btn_Set_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Set_m.MouseLeave             ' マウスカーソルを外す
        btn_Set.Visible = True
        btn_Set_m.Visible = False
    End Sub

    ''' <summary>
    ''' Same swap pattern for btn_iniCopy and its btn_iniCopy_m copy.
    ''' </summary>
    Private Sub btn_iniCopy_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_iniCopy.MouseMove              ' マウスオーバー
        btn_iniCopy.Visible = False
        btn_iniCopy_m.Visible = True
    End Sub

    Private Sub btn_iniCopy_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_iniCopy_m.MouseLeave             ' マウスカーソルを外す
        btn_iniCopy.Visible = True
        btn_iniCopy_m.Visible = False
    End Sub

    ''' <summary>
    ''' Same swap pattern for btn_Restore and its btn_Restore_m copy.
    ''' </summary>
    Private Sub btn_Restore_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Restore.MouseMove              ' マウスオーバー
        btn_Restore.Visible = False
        btn_Restore_m.Visible = True
    End Sub

    Private Sub btn_Restore_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Restore_m.MouseLeave             ' マウスカーソルを外す
        btn_Restore.Visible = True
        btn_Restore_m.Visible = False
    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove              ' マウスオーバー
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave             ' マウスカーソルを外す
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' The click is handled on btn_Rtn_m, because the hover swap means the cursor is over that copy
    ''' whenever the user clicks. Dispose closes the form and releases its controls.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

#End Region

#Region "ライセンス設定開始"
    ''' <summary>
    ''' The twelve license boxes become editable only through this button. Focus goes to the first
    ''' box so that typing starts the auto-advance chain below.
    ''' </summary>
    Private Sub btn_SetLicense_Click(sender As Object, e As EventArgs) Handles btn_SetLicense.Click
        txb_Pitem1.Enabled = True
        txb_Pitem2.Enabled = True
        txb_Pitem3.Enabled = True
        txb_Pitem4.Enabled = True
        txb_Pitem5.Enabled = True
        txb_Pitem6.Enabled = True
        txb_Litem1.Enabled = True
        txb_Litem2.Enabled = True
        txb_Litem3.Enabled = True
        txb_Litem4.Enabled = True
        txb_Litem5.Enabled = True
        txb_Litem6.Enabled = True
        txb_Pitem1.Focus()
    End Sub

    ''' <summary>
    ''' Text is upper-cased in place. Once the box holds any text, focus jumps to txb_Pitem2, so
    ''' typing moves on after one keystroke while pasted text stays whole in this box. Emptying the
    ''' box keeps focus here.
    ''' </summary>
    Private Sub txb_Pitem1_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem1.TextChanged
        txb_Pitem1.Text = txb_Pitem1.Text.ToUpper
        If txb_Pitem1.Text = "" Then Return
        txb_Pitem2.Focus()
    End Sub

    Private Sub txb_Pitem2_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem2.TextChanged
        txb_Pitem2.Text = txb_Pitem2.Text.ToUpper
        If txb_Pitem2.Text = "" Then Return
        txb_Pitem3.Focus()
    End Sub

    Private Sub txb_Pitem3_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem3.TextChanged
        txb_Pitem3.Text = txb_Pitem3.Text.ToUpper
        If txb_Pitem3.Text = "" Then Return
        txb_Pitem4.Focus()
    End Sub

    Private Sub txb_Pitem4_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem4.TextChanged
        txb_Pitem4.Text = txb_Pitem4.Text.ToUpper
        If txb_Pitem4.Text = "" Then Return
        txb_Pitem5.Focus()
    End Sub

    Private Sub txb_Pitem5_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem5.TextChanged
        txb_Pitem5.Text = txb_Pitem5.Text.ToUpper
        If txb_Pitem5.Text = "" Then Return
        txb_Pitem6.Focus()
    End Sub

    ''' <summary>
    ''' This handler links the two rows: the last P box hands focus to txb_Litem1, making the boxes
    ''' one chain of twelve.
    ''' </summary>
    Private Sub txb_Pitem6_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem6.TextChanged
        txb_Pitem6.Text = txb_Pitem6.Text.ToUpper
        If txb_Pitem6.Text = "" Then Return
        txb_Litem1.Focus()
    End Sub

    Private Sub txb_Litem1_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem1.TextChanged
        txb_Litem1.Text = txb_Litem1.Text.ToUpper
        If txb_Litem1.Text = "" Then Return
        txb_Litem2.Focus()
    End Sub

    Private Sub txb_Litem2_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem2.TextChanged
        txb_Litem2.Text = txb_Litem2.Text.ToUpper
        If txb_Litem2.Text = "" Then Return
        txb_Litem3.Focus()
    End Sub

    Private Sub txb_Litem3_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem3.TextChanged
        txb_Litem3.Text = txb_Litem3.Text.ToUpper
        If txb_Litem3.Text = "" Then Return
        txb_Litem4.Focus()
    End Sub

    Private Sub txb_Litem4_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem4.TextChanged
        txb_Litem4.Text = txb_Litem4.Text.ToUpper
        If txb_Litem4.Text = "" Then Return
        txb_Litem5.Focus()
    End Sub

    Private Sub txb_Litem5_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem5.TextChanged
        txb_Litem5.Text = txb_Litem5.Text.ToUpper
        If txb_Litem5.Text = "" Then Return
        txb_Litem6.Focus()
    End Sub

    ''' <summary>
    ''' The chain ends here, so this box is only upper-cased and focus stays put.
    ''' </summary>
    Private Sub txb_Litem6_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem6.TextChanged
        txb_Litem6.Text = txb_Litem6.Text.ToUpper
    End Sub

#End Region
#Region "シングルクリック、マウスオーバー処理"

    ''' <summary>
    ''' Changing the storage clears all three lower combos, both their lists and their text, so that
    ''' no stale cabinet or folder survives. DeleteString records the selected item for the Delete
    ''' key handler.
    ''' </summary>
    Private Sub cbx_Storage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged        ' ストレージ名を選択
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""
        DeleteString = cbx_StorageName.SelectedItem           'ストレージ名称を選択

        cbx_SyokoName.Items.Clear()
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""

        ' When the storage text is empty, the handler stops before listing directories, so the
        ' lower combos stay empty.
        If cbx_StorageName.Text = "" Then Exit Sub

        Dim FindPath As String = ""

        ' Example: StorageRootPath "D:\root" and storage "S1" give "D:\root\S1". GetDirectories
        ' returns full paths such as "D:\root\S1\Lib", and Replace removes "D:\root\S1\" to leave
        ' "Lib" as the item.
        FindPath = StorageRootPath & "\" & cbx_StorageName.Text

        For Each dirPath As String In System.IO.Directory.GetDirectories(FindPath)
            cbx_SyokoName.Items.Add(dirPath.Replace(FindPath & "\", ""))
        Next

        ' With no subfolders, a message is shown and focus does not move on to cbx_SyokoName.
        If cbx_SyokoName.Items.Count = 0 Then               ' 書庫が存在しない場合
            lb_RegPathErr.Text = "書庫が存在しません "
            Exit Sub
        End If

        cbx_SyokoName.Focus()
    End Sub

    ''' <summary>
    ''' Delete removes only the list entry; nothing on disk changes, and the entry returns when its
    ''' parent selection is made again. DeleteString holds whichever combo was selected last, so if
    ''' that was another combo, no item here matches and the list is left as it is.
    ''' </summary>
    Private Sub cbx_Storage_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_StorageName.KeyDown
        lb_CreateFolder.Text = ""
        If e.KeyCode = Keys.Delete Then
            cbx_StorageName.Items.Remove(DeleteString)
            Return
        End If
    End Sub

    ''' <summary>
    ''' This level clears only the cabinet and folder combos and keeps the storage choice, which is
    ''' needed to build the path below.
    ''' </summary>
    Private Sub cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.SelectedIndexChanged        ' 書庫選択
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""
        DeleteString = cbx_SyokoName.SelectedItem           ' 書庫名称を選択

        Dim FindPath As String = ""

        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()

        If cbx_SyokoName.Text = "" Then Exit Sub

        ' The path is two levels deep: root, storage, then this combo's text. The same prefix
        ' stripping turns full paths into bare cabinet names.
        FindPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text

        For Each dirPath As String In System.IO.Directory.GetDirectories(FindPath)
            cbx_CabinetName.Items.Add(dirPath.Replace(FindPath & "\", ""))
        Next

        If cbx_CabinetName.Items.Count = 0 Then               ' キャビネットが存在しない場合
            lb_RegPathErr.Text = "キャビネットが存在しません "
            Exit Sub
        End If

        cbx_CabinetName.Focus()
    End Sub

    ''' <summary>
    ''' The same list-only delete applies here, using the shared DeleteString.
    ''' </summary>
    Private Sub cbx_SyokoName_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_SyokoName.KeyDown
        lb_CreateFolder.Text = ""
        If e.KeyCode = Keys.Delete Then
            cbx_SyokoName.Items.Remove(DeleteString)
            Return
        End If
    End Sub

    ''' <summary>
    ''' Choosing a cabinet rebuilds only the bottom combo. Its path joins all three upper
    ''' selections, so changing an upper level first clears this one.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged        ' キャビネット選択
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""
        DeleteString = cbx_CabinetName.SelectedItem           ' キャビネット名称を選択

        Dim FindPath As String = ""

        cbx_FolderName.Items.Clear()
        cbx_FolderName.Text = ""

        If cbx_CabinetName.Text = "" Then Exit Sub

        FindPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text

        For Each dirPath As String In System.IO.Directory.GetDirectories(FindPath)
            cbx_FolderName.Items.Add(dirPath.Replace(FindPath & "\", ""))
        Next

        If cbx_FolderName.Items.Count = 0 Then               ' 直下のフォルダが存在しない場合
            ' The message names the cabinet so the user can see which level has no subfolders.
            lb_RegPathErr.Text = cbx_CabinetName.Text & "直下のフォルダは存在しません "
            Exit Sub
        End If

        cbx_FolderName.Focus()
    End Sub

    ''' <summary>
    ''' The same list-only delete applies here, using the shared DeleteString.
    ''' </summary>
    Private Sub cbx_CabinetName_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_CabinetName.KeyDown
        lb_CreateFolder.Text = ""
        If e.KeyCode = Keys.Delete Then
            cbx_CabinetName.Items.Remove(DeleteString)
            Return
        End If
    End Sub

    ''' <summary>
    ''' The folder combo is the last level, so selecting in it lists nothing further and only
    ''' records the item for Delete.
    ''' </summary>
    Private Sub cbx_FolderName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_FolderName.SelectedIndexChanged  ' 直下フォルダー選択
        lb_CreateFolder.Text = ""
        DeleteString = cbx_FolderName.SelectedItem           ' 直下フォルダー名称を選択
    End Sub

    ''' <summary>
    ''' The same list-only delete applies here, using the shared DeleteString.
    ''' </summary>
    Private Sub cbx_FolderName_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_FolderName.KeyDown
        lb_CreateFolder.Text = ""
        If e.KeyCode = Keys.Delete Then
            cbx_FolderName.Items.Remove(DeleteString)
            Return
        End If

    End Sub

    ''' <summary>
    ''' The same hover colour pair as the other colour-changing buttons.
    ''' </summary>
    Private Sub btn_FolderCreate_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_FolderCreate.MouseMove  ' マウスオーバー
        btn_FolderCreate.BackColor = System.Drawing.Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_FolderCreate_MouseLeave(sender As Object, e As EventArgs) Handles btn_FolderCreate.MouseLeave    ' マウスカーソルを外す
        btn_FolderCreate.BackColor = System.Drawing.Color.FromArgb(150, 172, 206)
    End Sub

#End Region

#End Region

End Class
