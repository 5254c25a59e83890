' Runs a submenu screen in which every entry has two button-and-label sets, a resting set and a
' highlighted "_m" set, with only one set shown at a time. On load, each label is moved inside its
' button so that it keeps its place on screen. Moving the pointer over a resting button or its
' label swaps in the highlighted set, and leaving the highlighted set swaps it back. A left click
' on the highlighted set hides this menu, opens the matching form modally, and shows the menu
' again when that form closes. The return entry uses the same swap without a label and disposes
' the menu when it is clicked.
Option Explicit On

Public Class frm_SysCtlSubMenu

    ''' <summary>
    ''' Load fires once per form instance. Hiding and re-showing the menu around each dialog does
    ''' not raise it again, so drawinitial runs only once for each instance.
    ''' </summary>
    Private Sub frm_SysCtlSubMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        drawinitial()
    End Sub

    '  処理   : イニシャル処理
    Public Sub drawinitial()
        ' The code expects each label to start in the same container as its button. Adding the
        ' label to the button's Controls takes it out of that container, and subtracting the
        ' button's Top and Left turns its old coordinates into button-relative ones. Example: a
        ' label at Left 120, Top 60 over a button at Left 100, Top 50 ends up at Left 20, Top 10
        ' inside the button, which is the same spot on screen. A second call would subtract the
        ' offset again and shift every label.
        btn_ChangeFolder.Controls.Add(lb_ChangeFolder)
        lb_ChangeFolder.Top = lb_ChangeFolder.Top - btn_ChangeFolder.Top
        lb_ChangeFolder.Left = lb_ChangeFolder.Left - btn_ChangeFolder.Left
        ' The highlighted button gets its own highlighted label by the same steps, so each button
        ' of a pair carries a label of its own.
        btn_ChangeFolder_m.Controls.Add(lb_ChangeFolder_m)
        lb_ChangeFolder_m.Top = lb_ChangeFolder_m.Top - btn_ChangeFolder_m.Top
        lb_ChangeFolder_m.Left = lb_ChangeFolder_m.Left - btn_ChangeFolder_m.Left

        ' Once a label is a child of its button, the pointer over the label's area raises events
        ' on the label and not on the button. This is why every label below has MouseMove,
        ' MouseLeave and MouseClick handlers that copy its button's handlers.
        btn_filelist.Controls.Add(lb_filelist)
        lb_filelist.Top = lb_filelist.Top - btn_filelist.Top
        lb_filelist.Left = lb_filelist.Left - btn_filelist.Left
        btn_filelist_m.Controls.Add(lb_filelist_m)
        lb_filelist_m.Top = lb_filelist_m.Top - btn_filelist_m.Top
        lb_filelist_m.Left = lb_filelist_m.Left - btn_filelist_m.Left

        btn_PathStrReplace.Controls.Add(lb_PathStrReplace)
        lb_PathStrReplace.Top = lb_PathStrReplace.Top - btn_PathStrReplace.Top
        lb_PathStrReplace.Left = lb_PathStrReplace.Left - btn_PathStrReplace.Left
        btn_PathStrReplace_m.Controls.Add(lb_PathStrReplace_m)
        lb_PathStrReplace_m.Top = lb_PathStrReplace_m.Top - btn_PathStrReplace_m.Top
        lb_PathStrReplace_m.Left = lb_PathStrReplace_m.Left - btn_PathStrReplace_m.Left

        btn_DockindSep.Controls.Add(lb_DockindSep)
        lb_DockindSep.Top = lb_DockindSep.Top - btn_DockindSep.Top
        lb_DockindSep.Left = lb_DockindSep.Left - btn_DockindSep.Left
        btn_DockindSep_m.Controls.Add(lb_DockindSep_m)
        lb_DockindSep_m.Top = lb_DockindSep_m.Top - btn_DockindSep_m.Top
        lb_DockindSep_m.Left = lb_DockindSep_m.Left - btn_DockindSep_m.Left

        btn_DocDelete.Controls.Add(lb_DocDelete)
        lb_DocDelete.Top = lb_DocDelete.Top - btn_DocDelete.Top
        lb_DocDelete.Left = lb_DocDelete.Left - btn_DocDelete.Left
        btn_DocDelete_m.Controls.Add(lb_DocDelete_m)
        lb_DocDelete_m.Top = lb_DocDelete_m.Top - btn_DocDelete_m.Top
        lb_DocDelete_m.Left = lb_DocDelete_m.Left - btn_DocDelete_m.Left

        btn_dbMente.Controls.Add(lb_dbMente)
        lb_dbMente.Top = lb_dbMente.Top - btn_dbMente.Top
        lb_dbMente.Left = lb_dbMente.Left - btn_dbMente.Left
        btn_dbMente_m.Controls.Add(lb_dbMente_m)
        lb_dbMente_m.Top = lb_dbMente_m.Top - btn_dbMente_m.Top
        lb_dbMente_m.Left = lb_dbMente_m.Left - btn_dbMente_m.Left

        btn_BcpBackup.Controls.Add(lb_BcpBackup)
        lb_BcpBackup.Top = lb_BcpBackup.Top - btn_BcpBackup.Top
        lb_BcpBackup.Left = lb_BcpBackup.Left - btn_BcpBackup.Left
        btn_BcpBackup_m.Controls.Add(lb_BcpBackup_m)
        lb_BcpBackup_m.Top = lb_BcpBackup_m.Top - btn_BcpBackup_m.Top
        lb_BcpBackup_m.Left = lb_BcpBackup_m.Left - btn_BcpBackup_m.Left

        btn_DBImport.Controls.Add(lb_DBImport)
        lb_DBImport.Top = lb_DBImport.Top - btn_DBImport.Top
        lb_DBImport.Left = lb_DBImport.Left - btn_DBImport.Left
        btn_DBImport_m.Controls.Add(lb_DBImport_m)
        lb_DBImport_m.Top = lb_DBImport_m.Top - btn_DBImport_m.Top
        lb_DBImport_m.Left = lb_DBImport_m.Left - btn_DBImport_m.Left

    End Sub

    ''' <summary>
    ''' The return entry has no label, so only its two buttons trade visibility. MouseMove fires
    ''' over and over while the pointer moves, but it only sets the same two values again.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    ''' <summary>
    ''' Only the highlighted button listens for the pointer leaving, because the resting button is
    ''' hidden for as long as the pointer stays over this spot.
    ''' </summary>
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    ''' <summary>
    ''' Clicks are taken only on the highlighted button, which is the one under the pointer. Dispose
    ''' releases the form and its controls instead of only hiding it. If the form is reached through
    ''' its default instance, the next reference builds a new one, and that one's Load runs
    ''' drawinitial on fresh positions.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' All four Visible flags are set together, so exactly one button and one label of the pair are
    ''' shown at any moment.
    ''' </summary>
    Private Sub btn_ChangeFolder_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_ChangeFolder.MouseMove
        btn_ChangeFolder.Visible = False
        btn_ChangeFolder_m.Visible = True
        lb_ChangeFolder.Visible = False
        lb_ChangeFolder_m.Visible = True
    End Sub
    ''' <summary>
    ''' This does the same work as the button handler above, because the resting label takes the
    ''' pointer events over its own part of the button.
    ''' </summary>
    Private Sub lb_ChangeFolder_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_ChangeFolder.MouseMove
        btn_ChangeFolder.Visible = False
        btn_ChangeFolder_m.Visible = True
        lb_ChangeFolder.Visible = False
        lb_ChangeFolder_m.Visible = True
    End Sub
    ''' <summary>
    ''' Leaving the highlighted button puts back the resting button and label, which reverses the
    ''' two MouseMove handlers above.
    ''' </summary>
    Private Sub btn_ChangeFolder_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_ChangeFolder_m.MouseLeave
        btn_ChangeFolder.Visible = True
        btn_ChangeFolder_m.Visible = False
        lb_ChangeFolder.Visible = True
        lb_ChangeFolder_m.Visible = False
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler, needed because the label has its own mouse
    ''' events.
    ''' </summary>
    Private Sub lb_ChangeFolder_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_ChangeFolder_m.MouseLeave
        btn_ChangeFolder.Visible = True
        btn_ChangeFolder_m.Visible = False
        lb_ChangeFolder.Visible = True
        lb_ChangeFolder_m.Visible = False
    End Sub
    ''' <summary>
    ''' Only a left click opens the target form. Right and middle clicks fall into the empty Case
    ''' Else and do nothing. MouseClick is used instead of Click so that the button can be checked.
    ''' </summary>
    Private Sub btn_ChangeFolder_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_ChangeFolder_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_ChangeFolder()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is the label's copy of the click path, because a click on the label does not reach the
    ''' button underneath it.
    ''' </summary>
    Private Sub lb_ChangeFolder_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_ChangeFolder_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_ChangeFolder()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' The menu is hidden first so that only the dialog is on screen. ShowDialog blocks until the
    ''' dialog closes, so Me.Show runs only after that. The form's default instance is used, so the
    ''' same object is shown again each time unless it has been disposed.
    ''' </summary>
    Public Sub Show_ChangeFolder()
        Me.Hide()
        Call frm_ChangeFolder.ShowDialog()
        Me.Show()
    End Sub


    ''' <summary>
    ''' This is the same swap as the folder entry, applied to the file-list controls.
    ''' </summary>
    Private Sub btn_filelist_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_filelist.MouseMove
        btn_filelist.Visible = False
        btn_filelist_m.Visible = True
        lb_filelist.Visible = False
        lb_filelist_m.Visible = True
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label, which sits inside its button.
    ''' </summary>
    Private Sub lb_filelist_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_filelist.MouseMove
        btn_filelist.Visible = False
        btn_filelist_m.Visible = True
        lb_filelist.Visible = False
        lb_filelist_m.Visible = True
    End Sub
    ''' <summary>
    ''' Leaving the highlighted button puts back the resting file-list controls.
    ''' </summary>
    Private Sub btn_filelist_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_filelist_m.MouseLeave
        btn_filelist.Visible = True
        btn_filelist_m.Visible = False
        lb_filelist.Visible = True
        lb_filelist_m.Visible = False
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_filelist_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_filelist_m.MouseLeave
        btn_filelist.Visible = True
        btn_filelist_m.Visible = False
        lb_filelist.Visible = True
        lb_filelist_m.Visible = False
    End Sub
    ''' <summary>
    ''' As with every entry, only the left button acts.
    ''' </summary>
    Private Sub btn_filelist_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_filelist_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_filelist()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' A click on the highlighted label reaches this handler and not the button's, so it makes the
    ''' same call.
    ''' </summary>
    Private Sub lb_filelist_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_filelist_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_filelist()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is Public, so other code can open the file-list form with the same hide, modal show and
    ''' re-show steps.
    ''' </summary>
    Public Sub Show_filelist()
        Me.Hide()
        Call frm_filelist.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' This is the hover swap for the path-replace entry. All four flags change together to keep
    ''' one set visible.
    ''' </summary>
    Private Sub btn_PathStrReplace_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_PathStrReplace.MouseMove
        btn_PathStrReplace.Visible = False
        btn_PathStrReplace_m.Visible = True
        lb_PathStrReplace.Visible = False
        lb_PathStrReplace_m.Visible = True
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label.
    ''' </summary>
    Private Sub lb_PathStrReplace_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_PathStrReplace.MouseMove
        btn_PathStrReplace.Visible = False
        btn_PathStrReplace_m.Visible = True
        lb_PathStrReplace.Visible = False
        lb_PathStrReplace_m.Visible = True
    End Sub
    ''' <summary>
    ''' This restores the resting path-replace set once the pointer leaves the highlighted button.
    ''' </summary>
    Private Sub btn_PathStrReplace_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_PathStrReplace_m.MouseLeave
        btn_PathStrReplace.Visible = True
        btn_PathStrReplace_m.Visible = False
        lb_PathStrReplace.Visible = True
        lb_PathStrReplace_m.Visible = False
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_PathStrReplace_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_PathStrReplace_m.MouseLeave
        btn_PathStrReplace.Visible = True
        btn_PathStrReplace_m.Visible = False
        lb_PathStrReplace.Visible = True
        lb_PathStrReplace_m.Visible = False
    End Sub
    ''' <summary>
    ''' Any button other than left is ignored.
    ''' </summary>
    Private Sub btn_PathStrReplace_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_PathStrReplace_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_PathStrReplace()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is the label copy of the click path.
    ''' </summary>
    Private Sub lb_PathStrReplace_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_PathStrReplace_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_PathStrReplace()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' ShowDialog blocks here until frm_PathStrReplace closes, and only then does the menu come
    ''' back.
    ''' </summary>
    Public Sub Show_PathStrReplace()
        Me.Hide()
        Call frm_PathStrReplace.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' This is the hover swap for the DockindSep entry.
    ''' </summary>
    Private Sub btn_DockindSep_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_DockindSep.MouseMove
        btn_DockindSep.Visible = False
        btn_DockindSep_m.Visible = True
        lb_DockindSep.Visible = False
        lb_DockindSep_m.Visible = True
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label.
    ''' </summary>
    Private Sub lb_DockindSep_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_DockindSep.MouseMove
        btn_DockindSep.Visible = False
        btn_DockindSep_m.Visible = True
        lb_DockindSep.Visible = False
        lb_DockindSep_m.Visible = True
    End Sub
    ''' <summary>
    ''' This restores the resting set once the pointer leaves the highlighted button.
    ''' </summary>
    Private Sub btn_DockindSep_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_DockindSep_m.MouseLeave
        btn_DockindSep.Visible = True
        btn_DockindSep_m.Visible = False
        lb_DockindSep.Visible = True
        lb_DockindSep_m.Visible = False
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_DockindSep_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DockindSep_m.MouseLeave
        btn_DockindSep.Visible = True
        btn_DockindSep_m.Visible = False
        lb_DockindSep.Visible = True
        lb_DockindSep_m.Visible = False
    End Sub
    ''' <summary>
    ''' Only the left button opens the target form.
    ''' </summary>
    Private Sub btn_DockindSep_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_DockindSep_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_DockindSep()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is the label copy of the click path.
    ''' </summary>
    Private Sub lb_DockindSep_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_DockindSep_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_DockindSep()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' The form is referenced as frm_DocKindSep. Names in Visual Basic are not case sensitive, so
    ''' the different capitalization from the entry's controls still reaches the same form.
    ''' </summary>
    Public Sub Show_DockindSep()
        Me.Hide()
        Call frm_DocKindSep.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' This is the hover swap for the DocDelete entry.
    ''' </summary>
    Private Sub btn_DocDelete_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_DocDelete.MouseMove
        btn_DocDelete.Visible = False
        btn_DocDelete_m.Visible = True
        lb_DocDelete.Visible = False
        lb_DocDelete_m.Visible = True
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label.
    ''' </summary>
    Private Sub lb_DocDelete_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_DocDelete.MouseMove
        btn_DocDelete.Visible = False
        btn_DocDelete_m.Visible = True
        lb_DocDelete.Visible = False
        lb_DocDelete_m.Visible = True
    End Sub
    ''' <summary>
    ''' This restores the resting set once the pointer leaves the highlighted button.
    ''' </summary>
    Private Sub btn_DocDelete_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocDelete_m.MouseLeave
        btn_DocDelete.Visible = True
        btn_DocDelete_m.Visible = False
        lb_DocDelete.Visible = True
        lb_DocDelete_m.Visible = False
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_DocDelete_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DocDelete_m.MouseLeave
        btn_DocDelete.Visible = True
        btn_DocDelete_m.Visible = False
        lb_DocDelete.Visible = True
        lb_DocDelete_m.Visible = False
    End Sub
    ''' <summary>
    ''' Only the left button opens the target form.
    ''' </summary>
    Private Sub btn_DocDelete_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_DocDelete_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_DocDelete()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is the label copy of the click path.
    ''' </summary>
    Private Sub lb_DocDelete_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_DocDelete_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_DocDelete()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' The menu stays hidden while frm_DocDelete is open modally and is shown again when it closes.
    ''' </summary>
    Public Sub Show_DocDelete()
        Me.Hide()
        Call frm_DocDelete.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' This is the hover swap for the dbMente entry.
    ''' </summary>
    Private Sub btn_dbMente_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_dbMente.MouseMove
        btn_dbMente.Visible = False
        btn_dbMente_m.Visible = True
        lb_dbMente.Visible = False
        lb_dbMente_m.Visible = True
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label.
    ''' </summary>
    Private Sub lb_dbMente_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_dbMente.MouseMove
        btn_dbMente.Visible = False
        btn_dbMente_m.Visible = True
        lb_dbMente.Visible = False
        lb_dbMente_m.Visible = True
    End Sub
    ''' <summary>
    ''' This restores the resting set once the pointer leaves the highlighted button.
    ''' </summary>
    Private Sub btn_dbMente_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_dbMente_m.MouseLeave
        btn_dbMente.Visible = True
        btn_dbMente_m.Visible = False
        lb_dbMente.Visible = True
        lb_dbMente_m.Visible = False
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_dbMente_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_dbMente_m.MouseLeave
        btn_dbMente.Visible = True
        btn_dbMente_m.Visible = False
        lb_dbMente.Visible = True
        lb_dbMente_m.Visible = False
    End Sub
    ''' <summary>
    ''' Only the left button opens the target form.
    ''' </summary>
    Private Sub btn_dbMente_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_dbMente_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_dbMente()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is the label copy of the click path.
    ''' </summary>
    Private Sub lb_dbMente_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_dbMente_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_dbMente()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' The menu stays hidden while frm_dbMente is open modally and comes back when that form
    ''' closes.
    ''' </summary>
    Public Sub Show_dbMente()
        Me.Hide()
        Call frm_dbMente.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' This is the hover swap for the BcpBackup entry. It does the same steps as the other entries.
    ''' </summary>
    Private Sub btn_BcpBackup_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_BcpBackup.MouseMove
        btn_BcpBackup.Visible = False
        btn_BcpBackup_m.Visible = True
        lb_BcpBackup.Visible = False
        lb_BcpBackup_m.Visible = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label.
    ''' </summary>
    Private Sub lb_BcpBackup_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_BcpBackup.MouseMove
        btn_BcpBackup.Visible = False
        btn_BcpBackup_m.Visible = True
        lb_BcpBackup.Visible = False
        lb_BcpBackup_m.Visible = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' This restores the resting BcpBackup set once the pointer leaves the highlighted button.
    ''' </summary>
    Private Sub btn_BcpBackup_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_BcpBackup_m.MouseLeave
        btn_BcpBackup.Visible = True
        btn_BcpBackup_m.Visible = False
        lb_BcpBackup.Visible = True
        lb_BcpBackup_m.Visible = False
        Exit Sub
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_BcpBackup_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_BcpBackup_m.MouseLeave
        btn_BcpBackup.Visible = True
        btn_BcpBackup_m.Visible = False
        lb_BcpBackup.Visible = True
        lb_BcpBackup_m.Visible = False
        Exit Sub
    End Sub
    ''' <summary>
    ''' Only the left button opens the target form.
    ''' </summary>
    Private Sub btn_BcpBackup_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_BcpBackup_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_BcpBackup()
            Case Else
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' This is the label copy of the click path.
    ''' </summary>
    Private Sub lb_BcpBackup_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_BcpBackup_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_BcpBackup()
            Case Else
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' This entry opens frm_BcpExport, whose name does not match the entry's control names, inside
    ''' the same hide and show steps.
    ''' </summary>
    Public Sub Show_BcpBackup()
        Me.Hide()
        Call frm_BcpExport.ShowDialog()
        Me.Show()
        Exit Sub
    End Sub

    ''' <summary>
    ''' This is the hover swap for the DBImport entry.
    ''' </summary>
    Private Sub btn_DBImport_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_DBImport.MouseMove
        btn_DBImport.Visible = False
        btn_DBImport_m.Visible = True
        lb_DBImport.Visible = False
        lb_DBImport_m.Visible = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' This mirrors the handler above for the resting label.
    ''' </summary>
    Private Sub lb_DBImport_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_DBImport.MouseMove
        btn_DBImport.Visible = False
        btn_DBImport_m.Visible = True
        lb_DBImport.Visible = False
        lb_DBImport_m.Visible = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' This restores the resting DBImport set once the pointer leaves the highlighted button.
    ''' </summary>
    Private Sub btn_DBImport_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_DBImport_m.MouseLeave
        btn_DBImport.Visible = True
        btn_DBImport_m.Visible = False
        lb_DBImport.Visible = True
        lb_DBImport_m.Visible = False
        Exit Sub
    End Sub
    ''' <summary>
    ''' This is the label's version of the leave handler above.
    ''' </summary>
    Private Sub lb_DBImport_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DBImport_m.MouseLeave
        btn_DBImport.Visible = True
        btn_DBImport_m.Visible = False
        lb_DBImport.Visible = True
        lb_DBImport_m.Visible = False
        Exit Sub
    End Sub
    ''' <summary>
    ''' Only the left button opens the target form.
    ''' </summary>
    Private Sub btn_DBImport_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btn_DBImport_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_DBImport()
            Case Else
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' This is the label copy of the click path.
    ''' </summary>
    Private Sub lb_DBImport_m_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lb_DBImport_m.MouseClick
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                Show_DBImport()
            Case Else
        End Select
        Exit Sub
    End Sub
    ''' <summary>
    ''' This entry opens frm_BcpImport modally, and the menu reappears once that form closes.
    ''' </summary>
    Public Sub Show_DBImport()
        Me.Hide()
        Call frm_BcpImport.ShowDialog()
        Me.Show()
        Exit Sub
    End Sub


End Class
