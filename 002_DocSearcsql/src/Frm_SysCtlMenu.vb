' Drives a system-control menu in which each entry is a stack of button-and-label pairs: a normal
' pair, a hover pair suffixed _m and, for most entries, a pair suffixed _e. On load, labels are
' moved inside their buttons, then the first record of the current-login file decides which groups
' show and which entries switch to their _e pair. Moving onto a normal pair swaps in its hover
' pair, and leaving swaps back. A left click on a hover pair hides this menu, opens another form
' modally and shows the menu again when that form closes.
Option Strict Off
Imports StackMasterlist.StackMasterlist
Imports StfSystemctl.StfSystemctlNs
Imports PutMasterlist.PutMasterlistns
Imports GetcurrentloginID.GetcurrentloginID
Imports pswencr.pswencr
Imports licenseencr.licenseencr
Imports pswdecr.pswdecr
Imports licensedecr.licensedecr
Imports docsearchsqlinitial.docsearchsqlinitial
Imports stfEditConectStr.stfEditConectStr
Imports ZalviniaRegOpe
Imports stfdelsavedef.stfdelsavedef
Imports stfcreateadmin.stfcreateadmin


Public Class Frm_SysCtlMenu
    ''' <summary>
    ''' Used here only to read the current-login file in ctl_buttonini; it is Public, so other code
    ''' holding this form reaches the same instance.
    ''' </summary>
    Public Master As New StackMasterlist.StackMasterlist
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Base folder under the user's roaming application-data directory. CurrentIDfile is built from
    ''' it in the Load handler, not here, so CurrentIDfile is Nothing until Load has run.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"
    ''' <summary>
    ''' Full path of the current-login file, set in the Load handler and read only by ctl_buttonini.
    ''' </summary>
    Dim CurrentIDfile As String
    ''' <summary>
    ''' Third field of the login record, compared as text; it stays Nothing when the file yields no
    ''' record or a record that is too short.
    ''' </summary>
    Dim Privilege As String
    ''' <summary>
    ''' 管理 and 修正 start as "0" and are overwritten from fields 11 and 6 of the login record. As Char
    ''' they keep only the first character of the field, so a field of "10" compares equal to "1" in
    ''' ctl_buttonini.
    ''' </summary>
    Dim 管理 As Char = "0"
    Dim 修正 As Char = "0"

    ''' <summary>
    ''' Order matters here: the labels are reparented first, and CurrentIDfile must be set before
    ''' ctl_buttonini, which passes it to StackDBlist; swapping the last two calls would pass
    ''' Nothing as the path.
    ''' </summary>
    Private Sub frm_SysCtlMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call drawinitial()
        CurrentIDfile = SysComPath + "\currentlogin.ini"
        Call ctl_buttonini()

    End Sub

    ''' <summary>
    ''' Adding a label to a button's Controls makes its Top and Left relative to the button, so each
    ''' label is shifted by the button's position to stay where it was drawn, when label and button
    ''' start in the same container. Example: a label at Top 130 over a button at Top 100 ends at
    ''' Top 30 inside the button. The subtraction is applied again on every call, so this routine
    ''' must run once per form instance.
    ''' </summary>
    Public Sub drawinitial()
        Me.InfoMsg1.Text = ""
        ' label in button
        Me.btn_TableExport.Controls.Add(Me.lb_TableExport) '1
        Me.lb_TableExport.Top = Me.lb_TableExport.Top - Me.btn_TableExport.Top
        Me.lb_TableExport.Left = Me.lb_TableExport.Left - Me.btn_TableExport.Left

        Me.btn_TableExport_m.Controls.Add(Me.lb_TableExport_m) '2
        Me.lb_TableExport_m.Top = Me.lb_TableExport_m.Top - Me.btn_TableExport_m.Top
        Me.lb_TableExport_m.Left = Me.lb_TableExport_m.Left - Me.btn_TableExport_m.Left

        Me.btn_TableExport_e.Controls.Add(Me.lb_TableExport_e) '3
        Me.lb_TableExport_e.Top = Me.lb_TableExport_e.Top - Me.btn_TableExport_e.Top
        Me.lb_TableExport_e.Left = Me.lb_TableExport_e.Left - Me.btn_TableExport_e.Left

        Me.btn_IDManager.Controls.Add(Me.lb_IDManager) '4
        Me.lb_IDManager.Top = Me.lb_IDManager.Top - Me.btn_IDManager.Top
        Me.lb_IDManager.Left = Me.lb_IDManager.Left - Me.btn_IDManager.Left

        Me.btn_IDManager_m.Controls.Add(Me.lb_IDManager_m) '5
        Me.lb_IDManager_m.Top = Me.lb_IDManager_m.Top - Me.btn_IDManager_m.Top
        Me.lb_IDManager_m.Left = Me.lb_IDManager_m.Left - Me.btn_IDManager_m.Left

        Me.btn_IDManager_e.Controls.Add(Me.lb_IDManager_e) '6
        Me.lb_IDManager_e.Top = Me.lb_IDManager_e.Top - Me.btn_IDManager_e.Top
        Me.lb_IDManager_e.Left = Me.lb_IDManager_e.Left - Me.btn_IDManager_e.Left

        Me.btn_ReDocReg.Controls.Add(Me.lb_ReDocReg) '7
        Me.lb_ReDocReg.Top = Me.lb_ReDocReg.Top - Me.btn_ReDocReg.Top
        Me.lb_ReDocReg.Left = Me.lb_ReDocReg.Left - Me.btn_ReDocReg.Left

        Me.btn_ReDocReg_m.Controls.Add(Me.lb_ReDocReg_m) '8
        Me.lb_ReDocReg_m.Top = Me.lb_ReDocReg_m.Top - Me.btn_ReDocReg_m.Top
        Me.lb_ReDocReg_m.Left = Me.lb_ReDocReg_m.Left - Me.btn_ReDocReg_m.Left

        Me.btn_ReDocReg_e.Controls.Add(Me.lb_ReDocReg_e) '9
        Me.lb_ReDocReg_e.Top = Me.lb_ReDocReg_e.Top - Me.btn_ReDocReg_e.Top
        Me.lb_ReDocReg_e.Left = Me.lb_ReDocReg_e.Left - Me.btn_ReDocReg_e.Left

        Me.btn_TableImport.Controls.Add(Me.lb_TableImport) '10
        Me.lb_TableImport.Top = Me.lb_TableImport.Top - Me.btn_TableImport.Top
        Me.lb_TableImport.Left = Me.lb_TableImport.Left - Me.btn_TableImport.Left

        Me.btn_TableImport_m.Controls.Add(Me.lb_TableImport_m) '11
        Me.lb_TableImport_m.Top = Me.lb_TableImport_m.Top - Me.btn_TableImport_m.Top
        Me.lb_TableImport_m.Left = Me.lb_TableImport_m.Left - Me.btn_TableImport_m.Left

        Me.btn_TableImport_e.Controls.Add(Me.lb_TableImport_e) '12
        Me.lb_TableImport_e.Top = Me.lb_TableImport_e.Top - Me.btn_TableImport_e.Top
        Me.lb_TableImport_e.Left = Me.lb_TableImport_e.Left - Me.btn_TableImport_e.Left

        Me.btn_RegSetFile.Controls.Add(Me.lb_RegSetFile) '13
        Me.lb_RegSetFile.Top = Me.lb_RegSetFile.Top - Me.btn_RegSetFile.Top
        Me.lb_RegSetFile.Left = Me.lb_RegSetFile.Left - Me.btn_RegSetFile.Left

        Me.btn_RegSetFile_m.Controls.Add(Me.lb_RegSetFile_m) '14
        Me.lb_RegSetFile_m.Top = Me.lb_RegSetFile_m.Top - Me.btn_RegSetFile_m.Top
        Me.lb_RegSetFile_m.Left = Me.lb_RegSetFile_m.Left - Me.btn_RegSetFile_m.Left

        Me.btn_RegSetFile_e.Controls.Add(Me.lb_RegSetFile_e) '15
        Me.lb_RegSetFile_e.Top = Me.lb_RegSetFile_e.Top - Me.btn_RegSetFile_e.Top
        Me.lb_RegSetFile_e.Left = Me.lb_RegSetFile_e.Left - Me.btn_RegSetFile_e.Left

        Me.btn_Opelog.Controls.Add(Me.lb_Opelog) '16
        Me.lb_Opelog.Top = Me.lb_Opelog.Top - Me.btn_Opelog.Top
        Me.lb_Opelog.Left = Me.lb_Opelog.Left - Me.btn_Opelog.Left

        Me.btn_Opelog_m.Controls.Add(Me.lb_Opelog_m) '17
        Me.lb_Opelog_m.Top = Me.lb_Opelog_m.Top - Me.btn_Opelog_m.Top
        Me.lb_Opelog_m.Left = Me.lb_Opelog_m.Left - Me.btn_Opelog_m.Left

        Me.btn_Opelog_e.Controls.Add(Me.lb_Opelog_e) '18
        Me.lb_Opelog_e.Top = Me.lb_Opelog_e.Top - Me.btn_Opelog_e.Top
        Me.lb_Opelog_e.Left = Me.lb_Opelog_e.Left - Me.btn_Opelog_e.Left

        ' dbappend and, further down, SysCtlSubMenu have no _e pair, so only two labels each are
        ' reparented for them.
        Me.btn_dbappend.Controls.Add(Me.lb_dbappend) '20
        Me.lb_dbappend.Top = Me.lb_dbappend.Top - Me.btn_dbappend.Top
        Me.lb_dbappend.Left = Me.lb_dbappend.Left - Me.btn_dbappend.Left

        Me.btn_dbappend_m.Controls.Add(Me.lb_dbappend_m) '21
        Me.lb_dbappend_m.Top = Me.lb_dbappend_m.Top - Me.btn_dbappend_m.Top
        Me.lb_dbappend_m.Left = Me.lb_dbappend_m.Left - Me.btn_dbappend_m.Left

        Me.btn_SearchItem.Controls.Add(Me.lb_SearchItem)
        Me.lb_SearchItem.Top = Me.lb_SearchItem.Top - Me.btn_SearchItem.Top
        Me.lb_SearchItem.Left = Me.lb_SearchItem.Left - Me.btn_SearchItem.Left

        Me.btn_SearchItem_m.Controls.Add(Me.lb_SearchItem_m)
        Me.lb_SearchItem_m.Top = Me.lb_SearchItem_m.Top - Me.btn_SearchItem_m.Top
        Me.lb_SearchItem_m.Left = Me.lb_SearchItem_m.Left - Me.btn_SearchItem_m.Left

        Me.btn_SearchItem_e.Controls.Add(Me.lb_SearchItem_e)
        Me.lb_SearchItem_e.Top = Me.lb_SearchItem_e.Top - Me.btn_SearchItem_e.Top
        Me.lb_SearchItem_e.Left = Me.lb_SearchItem_e.Left - Me.btn_SearchItem_e.Left

        Me.btn_CrtSetFile.Controls.Add(Me.lb_CrtSetFile)
        Me.lb_CrtSetFile.Top = Me.lb_CrtSetFile.Top - Me.btn_CrtSetFile.Top
        Me.lb_CrtSetFile.Left = Me.lb_CrtSetFile.Left - Me.btn_CrtSetFile.Left

        Me.btn_CrtSetFile_m.Controls.Add(Me.lb_CrtSetFile_m)
        Me.lb_CrtSetFile_m.Top = Me.lb_CrtSetFile_m.Top - Me.btn_CrtSetFile_m.Top
        Me.lb_CrtSetFile_m.Left = Me.lb_CrtSetFile_m.Left - Me.btn_CrtSetFile_m.Left

        Me.btn_CrtSetFile_e.Controls.Add(Me.lb_CrtSetFile_e)
        Me.lb_CrtSetFile_e.Top = Me.lb_CrtSetFile_e.Top - Me.btn_CrtSetFile_e.Top
        Me.lb_CrtSetFile_e.Left = Me.lb_CrtSetFile_e.Left - Me.btn_CrtSetFile_e.Left

        Me.btn_AllRecodeDel.Controls.Add(Me.lb_AllRecodeDel)
        Me.lb_AllRecodeDel.Top = Me.lb_AllRecodeDel.Top - Me.btn_AllRecodeDel.Top
        Me.lb_AllRecodeDel.Left = Me.lb_AllRecodeDel.Left - Me.btn_AllRecodeDel.Left

        Me.btn_AllRecodeDel_m.Controls.Add(Me.lb_AllRecodeDel_m)
        Me.lb_AllRecodeDel_m.Top = Me.lb_AllRecodeDel_m.Top - Me.btn_AllRecodeDel_m.Top
        Me.lb_AllRecodeDel_m.Left = Me.lb_AllRecodeDel_m.Left - Me.btn_AllRecodeDel_m.Left

        Me.btn_AllRecodeDel_e.Controls.Add(Me.lb_AllRecodeDel_e)


        Me.lb_AllRecodeDel_e.Top = Me.lb_AllRecodeDel_e.Top - Me.btn_AllRecodeDel_e.Top
        Me.lb_AllRecodeDel_e.Left = Me.lb_AllRecodeDel_e.Left - Me.btn_AllRecodeDel_e.Left

        Me.btn_SysCtlSubMenu.Controls.Add(Me.lb_SysCtlSubMenu)
        Me.lb_SysCtlSubMenu.Top = Me.lb_SysCtlSubMenu.Top - Me.btn_SysCtlSubMenu.Top
        Me.lb_SysCtlSubMenu.Left = Me.lb_SysCtlSubMenu.Left - Me.btn_SysCtlSubMenu.Left

        Me.btn_SysCtlSubMenu_m.Controls.Add(Me.lb_SysCtlSubMenu_m)
        Me.lb_SysCtlSubMenu_m.Top = Me.lb_SysCtlSubMenu_m.Top - Me.btn_SysCtlSubMenu_m.Top
        Me.lb_SysCtlSubMenu_m.Left = Me.lb_SysCtlSubMenu_m.Left - Me.btn_SysCtlSubMenu_m.Left

    End Sub
    ''' <summary>
    ''' Reads the current-login file into itmary and uses only its first entry, a comma-separated
    ''' record. When the list is empty, or the record has fewer than 12 fields, nothing changes: the
    ''' initial Visible settings stay, and Privilege, 修正 and 管理 keep their earlier values. Example:
    ''' a record with 11 fields fails the length test, and the menu keeps its initial layout.
    ''' </summary>
    Public Sub ctl_buttonini()
        Dim itmary As New List(Of String)

        ' Only itmary(0) is read afterwards, so any further entries this call adds are ignored.
        Master.StackDBlist(CurrentIDfile, itmary)
        If itmary.Count = 0 Then
            Exit Sub
        End If
        Dim sprite() As String
        ' The split has no quoting, so a comma inside a field would shift every later index and
        ' misread the flags.
        sprite = itmary(0).Split(",")
        ' Indices 2, 6 and 11 are read, so at least 12 fields are required.
        If sprite.Length >= 12 Then
            Privilege = sprite(2)
            修正 = sprite(6)    '修正可否
            管理 = sprite(11)   'ユーザー管理可否
            ' A privilege field equal to the system-administrator text shows both groups and
            ' returns at once, so the 管理 and 修正 flags are never checked for such users.
            If Privilege = "システム管理者" Then
                ' These groups are made visible only here; no other path in ctl_buttonini sets
                ' them to True, and the restricted branch below hides grp_hosyu.
                grp_Operation.Visible = True
                grp_hosyu.Visible = True
                Exit Sub
            End If
            ' The layout changes only when 管理 is not "1" and 修正 is "1"; with 管理 at "1", or with
            ' both at "0", the initial layout stays. Example: field 6 = "1" and field 11 = "0"
            ' take this branch.
            If 管理 <> "1" Then
                If 修正 = "1" Then
                    ' IDManager, TableExport and SearchItem switch to their _e pairs, ReDocReg is
                    ' forced to its normal pair and grp_hosyu is hidden. Because the normal pairs
                    ' of the switched entries are hidden, their hover handlers cannot fire, and
                    ' none of the Handles clauses here name an _e control.
                    Me.btn_IDManager.Visible = False
                    Me.btn_IDManager_m.Visible = False
                    Me.btn_IDManager_e.Visible = True
                    Me.lb_IDManager.Visible = False
                    Me.lb_IDManager_m.Visible = False
                    Me.lb_IDManager_e.Visible = True
                    Me.btn_ReDocReg.Visible = True
                    Me.btn_ReDocReg_m.Visible = False
                    Me.btn_ReDocReg_e.Visible = False
                    Me.lb_ReDocReg.Visible = True
                    Me.lb_ReDocReg_m.Visible = False
                    Me.lb_ReDocReg_e.Visible = False
                    Me.btn_TableExport.Visible = False
                    Me.btn_TableExport_m.Visible = False
                    Me.btn_TableExport_e.Visible = True
                    Me.lb_TableExport.Visible = False
                    Me.lb_TableExport_m.Visible = False
                    Me.lb_TableExport_e.Visible = True
                    Me.btn_SearchItem.Visible = False
                    Me.btn_SearchItem_m.Visible = False
                    Me.btn_SearchItem_e.Visible = True
                    Me.lb_SearchItem.Visible = False
                    Me.lb_SearchItem_m.Visible = False
                    Me.lb_SearchItem_e.Visible = True
                    Me.grp_hosyu.Visible = False

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' The return button uses the same swap as the menu entries but has no label or _e pair, and
    ''' only its hover button has a Click handler here.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' Dispose closes and releases this form rather than hiding it, so a caller that keeps this
    ''' instance cannot show it again.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    ' btn_TableExport
    Private Sub btn_TableExport_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_TableExport.MouseMove
        ' After this swap exactly one pair of the entry is visible: the hover pair, with the
        ' normal and _e pairs hidden.
        btn_TableExport.Visible = False
        btn_TableExport_m.Visible = True
        btn_TableExport_e.Visible = False

        lb_TableExport.Visible = False
        lb_TableExport_m.Visible = True
        lb_TableExport_e.Visible = False
    End Sub

    ''' <summary>
    ''' The label sits inside the button and receives the mouse events over its own area, so it
    ''' needs its own copy of the swap for the entry to react wherever the pointer lands.
    ''' </summary>
    Private Sub lb_TableExport_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_TableExport.MouseMove
        btn_TableExport.Visible = False
        btn_TableExport_m.Visible = True
        btn_TableExport_e.Visible = False

        lb_TableExport.Visible = False
        lb_TableExport_m.Visible = True
        lb_TableExport_e.Visible = False
    End Sub
    ''' <summary>
    ''' Restores the normal pair when the pointer leaves the hover button, hiding the _e pair as
    ''' well.
    ''' </summary>
    Private Sub btn_TableExport_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_TableExport_m.MouseLeave
        btn_TableExport.Visible = True
        btn_TableExport_m.Visible = False
        btn_TableExport_e.Visible = False

        lb_TableExport.Visible = True
        lb_TableExport_m.Visible = False
        lb_TableExport_e.Visible = False
    End Sub

    ''' <summary>
    ''' Leaving the hover label restores the same state as leaving the hover button, because either
    ''' can be the last control under the pointer.
    ''' </summary>
    Private Sub lb_TableExport_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_TableExport_m.MouseLeave
        btn_TableExport.Visible = True
        btn_TableExport_m.Visible = False
        btn_TableExport_e.Visible = False

        lb_TableExport.Visible = True
        lb_TableExport_m.Visible = False
        lb_TableExport_e.Visible = False
    End Sub

    ''' <summary>
    ''' Unlike most click handlers here, this one does not wrap the call in Hide and Show;
    ''' Show_TableExport hides and reshows the menu itself, so the result is the same.
    ''' </summary>
    Private Sub btn_TableExport_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_TableExport_m.MouseClick

        ' Only the left button opens the dialog; right and middle clicks fall into the empty Case
        ' Else and do nothing.
        Select Case e.Button
            Case MouseButtons.Left
                Show_TableExport()
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Hide runs, then the Show_ routine hides again, opens the dialog and shows the menu, then the
    ''' final Show runs on a form that is already visible. The net effect is one hide before the
    ''' dialog and one show after it, the same pattern most click handlers below follow.
    ''' </summary>
    Private Sub lb_CrtSetFile_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_CrtSetFile_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_CrtSetFilet()
                Me.Show()
            Case Else
        End Select
    End Sub

    Private Sub btn_CrtSetFile_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_CrtSetFile_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_CrtSetFilet()
                Me.Show()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until Frm_CrtSetFile closes, so the menu stays hidden for the whole time
    ''' the dialog is open and reappears only after it returns.
    ''' </summary>
    Sub Show_CrtSetFilet()
        Me.Hide()
        Frm_CrtSetFile.ShowDialog()
        Me.Show()
    End Sub

    Private Sub lb_TableExport_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_TableExport_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableExport()
                Me.Show()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Same hide, modal dialog and show sequence for frm_TableExport; it is called both with and
    ''' without an outer Hide and Show.
    ''' </summary>
    Sub Show_TableExport()
        Me.Hide()
        frm_TableExport.ShowDialog()
        Me.Show()

    End Sub
    Private Sub lb_CommaRename_m_MouseClick(sender As Object, e As MouseEventArgs)

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_CommaRename()
                Me.Show()
            Case Else
        End Select
    End Sub

    Private Sub btn_CommaRename_m_MouseClick(sender As Object, e As MouseEventArgs)

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_CommaRename()
                Me.Show()
            Case Else
        End Select
    End Sub

    Sub Show_CommaRename()
        Me.Hide()
        frm_CommaRename.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Both the button and its child label delegate to IDManager_MousOn, so this entry's swap lives
    ''' in one place, unlike the other entries, which repeat it in each handler.
    ''' </summary>
    Private Sub btn_IDManager_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_IDManager.MouseMove
        Call IDManager_MousOn()
    End Sub

    Private Sub lb_IDManager_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_IDManager.MouseMove
        Call IDManager_MousOn()
    End Sub

    Public Sub IDManager_MousOn()
        btn_IDManager.Visible = False
        btn_IDManager_m.Visible = True
        btn_IDManager_e.Visible = False
        lb_IDManager.Visible = False
        lb_IDManager_m.Visible = True
        lb_IDManager_e.Visible = False

    End Sub

    ''' <summary>
    ''' Leave events from the hover button and its label share IDManager_MousLeave in the same way.
    ''' </summary>
    Private Sub btn_IDManager_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_IDManager_m.MouseLeave
        Call IDManager_MousLeave()
    End Sub

    Private Sub lb_IDManager_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_IDManager_m.MouseLeave
        Call IDManager_MousLeave()
    End Sub

    Public Sub IDManager_MousLeave()
        btn_IDManager.Visible = True
        btn_IDManager_m.Visible = False
        btn_IDManager_e.Visible = False
        lb_IDManager.Visible = True
        lb_IDManager_m.Visible = False
        lb_IDManager_e.Visible = False

    End Sub
    ''' <summary>
    ''' frm_IDManager opens only from the hover pair, and in the restricted layout that pair never
    ''' appears, because its normal pair is hidden.
    ''' </summary>
    Private Sub btn_IDManager_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_IDManager_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_IDManager()
                Me.Show()
            Case Else
        End Select
    End Sub
    Private Sub lb_IDManager_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_IDManager_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_IDManager()
                Me.Show()
            Case Else
        End Select
    End Sub

    Sub Show_IDManager()
        Me.Hide()
        frm_IDManager.ShowDialog()
        Me.Show()
    End Sub

    Private Sub btn_ReDocReg_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_ReDocReg_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_ReDocReg()
                Me.Show()
            Case Else
        End Select
    End Sub

    Private Sub lb_ReDocReg_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_ReDocReg_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_ReDocReg()
                Me.Show()
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Frm_ReDocreg opens through this in every layout ctl_buttonini produces, since it never hides
    ''' ReDocReg's normal pair.
    ''' </summary>
    Sub Show_ReDocReg()
        Me.Hide()
        Frm_ReDocreg.ShowDialog()
        Me.Show()
    End Sub

    ' btn_TableImport
    Private Sub btn_TableImport_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_TableImport.MouseMove
        btn_TableImport.Visible = False
        btn_TableImport_m.Visible = True
        btn_TableImport_e.Visible = False

        lb_TableImport.Visible = False
        lb_TableImport_m.Visible = True
        lb_TableImport_e.Visible = False
    End Sub

    Private Sub lb_TableImport_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_TableImport.MouseMove
        btn_TableImport.Visible = False
        btn_TableImport_m.Visible = True
        btn_TableImport_e.Visible = False

        lb_TableImport.Visible = False
        lb_TableImport_m.Visible = True
        lb_TableImport_e.Visible = False
    End Sub
    Private Sub btn_TableImport_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_TableImport_m.MouseLeave
        btn_TableImport.Visible = True
        btn_TableImport_m.Visible = False
        btn_TableImport_e.Visible = False

        lb_TableImport.Visible = True
        lb_TableImport_m.Visible = False
        lb_TableImport_e.Visible = False
    End Sub

    Private Sub lb_TableImport_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_TableImport_m.MouseLeave
        btn_TableImport.Visible = True
        btn_TableImport_m.Visible = False
        btn_TableImport_e.Visible = False

        lb_TableImport.Visible = True
        lb_TableImport_m.Visible = False
        lb_TableImport_e.Visible = False
    End Sub

    Private Sub btn_TableImport_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_TableImport_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableImport()
                Me.Show()
            Case Else
        End Select

    End Sub

    Private Sub lb_TableImport_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_TableImport_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableImport()
                Me.Show()
            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' Opens frm_TableAppend, the same form Show_TableAppend opens, so the TableImport and dbappend
    ''' entries lead to one dialog.
    ''' </summary>
    Sub Show_TableImport()
        Me.Hide()
        frm_TableAppend.ShowDialog()
        Me.Show()

    End Sub

    Private Sub btn_AllRecodeDel_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_AllRecodeDel.MouseMove
        btn_AllRecodeDel.Visible = False
        btn_AllRecodeDel_m.Visible = True
        btn_AllRecodeDel_e.Visible = False

        lb_AllRecodeDel.Visible = False
        lb_AllRecodeDel_m.Visible = True
        lb_AllRecodeDel_e.Visible = False
    End Sub

    Private Sub lb_AllRecodeDel_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_AllRecodeDel.MouseMove
        btn_AllRecodeDel.Visible = False
        btn_AllRecodeDel_m.Visible = True
        btn_AllRecodeDel_e.Visible = False

        lb_AllRecodeDel.Visible = False
        lb_AllRecodeDel_m.Visible = True
        lb_AllRecodeDel_e.Visible = False
    End Sub
    Private Sub btn_AllRecodeDel_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_AllRecodeDel_m.MouseLeave
        btn_AllRecodeDel.Visible = True
        btn_AllRecodeDel_m.Visible = False
        btn_AllRecodeDel_e.Visible = False

        lb_AllRecodeDel.Visible = True
        lb_AllRecodeDel_m.Visible = False
        lb_AllRecodeDel_e.Visible = False
    End Sub

    Private Sub lb_AllRecodeDel_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_AllRecodeDel_m.MouseLeave
        btn_AllRecodeDel.Visible = True
        btn_AllRecodeDel_m.Visible = False
        btn_AllRecodeDel_e.Visible = False

        lb_AllRecodeDel.Visible = True
        lb_AllRecodeDel_m.Visible = False
        lb_AllRecodeDel_e.Visible = False
    End Sub

    ' システム管理補助
    Private Sub btn_SysCtlSubMenu_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_SysCtlSubMenu.MouseMove
        ' SysCtlSubMenu has no _e pair, so its swap toggles only the normal and hover pairs.
        btn_SysCtlSubMenu.Visible = False
        btn_SysCtlSubMenu_m.Visible = True

        lb_SysCtlSubMenu.Visible = False
        lb_SysCtlSubMenu_m.Visible = True
    End Sub
    ' lb_SysCtlSubMenu
    Private Sub lb_SysCtlSubMenu_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_SysCtlSubMenu.MouseMove
        btn_SysCtlSubMenu.Visible = False
        btn_SysCtlSubMenu_m.Visible = True

        lb_SysCtlSubMenu.Visible = False
        lb_SysCtlSubMenu_m.Visible = True
    End Sub
    ' btn_SysCtlSubMenu_m_MouseLeave
    Private Sub btn_SysCtlSubMenu_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_SysCtlSubMenu_m.MouseLeave
        btn_SysCtlSubMenu.Visible = True
        btn_SysCtlSubMenu_m.Visible = False

        lb_SysCtlSubMenu.Visible = True
        lb_SysCtlSubMenu_m.Visible = False
    End Sub


    ' lb_SysCtlSubMenu_m_MouseLeave
    Private Sub lb_SysCtlSubMenu_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_SysCtlSubMenu_m.MouseLeave
        btn_SysCtlSubMenu.Visible = True
        btn_SysCtlSubMenu_m.Visible = False

        lb_SysCtlSubMenu.Visible = True
        lb_SysCtlSubMenu_m.Visible = False
    End Sub

    Private Sub btn_AllRecodeDel_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_AllRecodeDel_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableAllRecordDel()
                Me.Show()
            Case Else
        End Select

    End Sub

    Private Sub lb_AllRecodeDel_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_AllRecodeDel_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableAllRecordDel()
                Me.Show()
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Frm_TableAllRecordDel is shown modally with the menu hidden; ctl_buttonini does not set this
    ''' entry's controls directly.
    ''' </summary>
    Sub Show_TableAllRecordDel()
        Me.Hide()
        Frm_TableAllRecordDel.ShowDialog()
        Me.Show()
    End Sub

    ' 一括登録用ファイル作成 btn_RegSetFile
    Private Sub btn_DocRegBarCode_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_RegSetFile.MouseMove
        ' The Handles clause, not the DocRegBarCode name, ties this handler to btn_RegSetFile; the
        ' same holds for the three handlers that follow.
        btn_RegSetFile.Visible = False
        btn_RegSetFile_m.Visible = True
        btn_RegSetFile_e.Visible = False

        lb_RegSetFile.Visible = False
        lb_RegSetFile_m.Visible = True
        lb_RegSetFile_e.Visible = False
    End Sub
    ' lb_DocRegBarCode_MouseMove
    Private Sub lb_DocRegBarCode_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_RegSetFile.MouseMove
        btn_RegSetFile.Visible = False
        btn_RegSetFile_m.Visible = True
        btn_RegSetFile_e.Visible = False

        lb_RegSetFile.Visible = False
        lb_RegSetFile_m.Visible = True
        lb_RegSetFile_e.Visible = False
    End Sub
    ' btn_DocRegBarCode_m_MouseLeave
    Private Sub btn_DocRegBarCode_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_RegSetFile_m.MouseLeave
        btn_RegSetFile.Visible = True
        btn_RegSetFile_m.Visible = False
        btn_RegSetFile_e.Visible = False

        lb_RegSetFile.Visible = True
        lb_RegSetFile_m.Visible = False
        lb_RegSetFile_e.Visible = False
    End Sub

    ' lb_DocRegBarCode_m_MouseLeave
    Private Sub lb_DocRegBarCode_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_RegSetFile_m.MouseLeave
        btn_RegSetFile.Visible = True
        btn_RegSetFile_m.Visible = False
        btn_RegSetFile_e.Visible = False

        lb_RegSetFile.Visible = True
        lb_RegSetFile_m.Visible = False
        lb_RegSetFile_e.Visible = False
    End Sub

    ''' <summary>
    ''' RegSetFile is another entry that ctl_buttonini does not set directly, so this click path is
    ''' reachable whenever its normal pair is visible.
    ''' </summary>
    Private Sub btn_RegSetFile_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_RegSetFile_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_RegSetFile()
                Me.Show()

            Case Else
        End Select

    End Sub

    Private Sub lb_RegSetFile_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_RegSetFile_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_RegSetFile()
                Me.Show()
            Case Else
        End Select

    End Sub
    Sub Show_RegSetFile()
        Me.Hide()
        frm_RegSetFile.ShowDialog()
        Me.Show()
    End Sub

    ''' <summary>
    ''' dbappend's swap also sets only two pairs, matching the two labels reparented for it in
    ''' drawinitial.
    ''' </summary>
    Private Sub btn_dbappend_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_dbappend.MouseMove
        btn_dbappend.Visible = False
        lb_dbappend.Visible = False

        btn_dbappend_m.Visible = True
        lb_dbappend_m.Visible = True
    End Sub

    Private Sub lb_dbappend_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_dbappend.MouseMove
        btn_dbappend.Visible = False
        lb_dbappend.Visible = False

        btn_dbappend_m.Visible = True
        lb_dbappend_m.Visible = True
    End Sub

    Private Sub btn_dbappend_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_dbappend_m.MouseLeave
        btn_dbappend.Visible = True
        lb_dbappend.Visible = True

        btn_dbappend_m.Visible = False
        lb_dbappend_m.Visible = False
    End Sub

    Private Sub lb_dbappend_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_dbappend_m.MouseLeave
        btn_dbappend.Visible = True
        lb_dbappend.Visible = True

        btn_dbappend_m.Visible = False
        lb_dbappend_m.Visible = False
    End Sub

    Private Sub btn_dbappend_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_dbappend_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableAppend()
                Me.Show()

            Case Else

        End Select

    End Sub

    Private Sub lb_dbappend_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_dbappend_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_TableAppend()
                Me.Show()

            Case Else

        End Select

    End Sub
    Sub Show_TableAppend()
        Me.Hide()
        frm_TableAppend.ShowDialog()
        Me.Show()
    End Sub

    Private Sub btn_Opelog_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Opelog.MouseMove
        btn_Opelog.Visible = False
        btn_Opelog_m.Visible = True
        btn_Opelog_e.Visible = False

        lb_Opelog.Visible = False
        lb_Opelog_m.Visible = True
        lb_Opelog_e.Visible = False
    End Sub


    Private Sub lb_Opelog_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_Opelog.MouseMove
        btn_Opelog.Visible = False
        btn_Opelog_m.Visible = True
        btn_Opelog_e.Visible = False

        lb_Opelog.Visible = False
        lb_Opelog_m.Visible = True
        lb_Opelog_e.Visible = False
    End Sub
    Private Sub btn_Opelog_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Opelog_m.MouseLeave
        btn_Opelog.Visible = True
        btn_Opelog_m.Visible = False
        btn_Opelog_e.Visible = False

        lb_Opelog.Visible = True
        lb_Opelog_m.Visible = False
        lb_Opelog_e.Visible = False
    End Sub
    Private Sub lb_Opelog_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_Opelog_m.MouseLeave
        btn_Opelog.Visible = True
        btn_Opelog_m.Visible = False
        btn_Opelog_e.Visible = False

        lb_Opelog.Visible = True
        lb_Opelog_m.Visible = False
        lb_Opelog_e.Visible = False
    End Sub

    Private Sub btn_CrtSetFile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_CrtSetFile.MouseMove
        btn_CrtSetFile.Visible = False
        btn_CrtSetFile_m.Visible = True
        btn_CrtSetFile_e.Visible = False
        lb_CrtSetFile.Visible = False
        lb_CrtSetFile_m.Visible = True
    End Sub

    Private Sub lb_CrtSetFile_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_CrtSetFile.MouseMove
        btn_CrtSetFile.Visible = False
        btn_CrtSetFile_m.Visible = True
        btn_CrtSetFile_e.Visible = False
        lb_CrtSetFile.Visible = False
        lb_CrtSetFile_m.Visible = True
    End Sub
    Private Sub btn_CrtSetFile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_CrtSetFile_m.MouseLeave
        btn_CrtSetFile.Visible = True
        btn_CrtSetFile_m.Visible = False
        btn_CrtSetFile_e.Visible = False

        lb_CrtSetFile.Visible = True
        lb_CrtSetFile_m.Visible = False
    End Sub
    Private Sub lb_CrtSetFile_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_CrtSetFile_m.MouseLeave
        btn_CrtSetFile.Visible = True
        btn_CrtSetFile_m.Visible = False
        btn_CrtSetFile_e.Visible = False

        lb_CrtSetFile.Visible = True
        lb_CrtSetFile_m.Visible = False
    End Sub
    ''' <summary>
    ''' SearchItem's swap leaves its _e pair as it is; when ctl_buttonini has switched this entry to
    ''' that pair, the normal controls are hidden and this handler is not reached.
    ''' </summary>
    Private Sub btn_SearchItem_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_SearchItem.MouseMove
        btn_SearchItem.Visible = False
        btn_SearchItem_m.Visible = True


        lb_SearchItem.Visible = False
        lb_SearchItem_m.Visible = True
    End Sub
    Private Sub btn_SearchItem_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_SearchItem_m.MouseLeave
        btn_SearchItem.Visible = True
        btn_SearchItem_m.Visible = False


        lb_SearchItem.Visible = True
        lb_SearchItem_m.Visible = False
    End Sub
    Private Sub lb_SearchItem_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_SearchItem.MouseMove
        btn_SearchItem.Visible = False
        btn_SearchItem_m.Visible = True


        lb_SearchItem.Visible = False
        lb_SearchItem_m.Visible = True
    End Sub
    Private Sub lb_SearchItem_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_SearchItem_m.MouseLeave
        btn_SearchItem.Visible = True
        btn_SearchItem_m.Visible = False


        lb_SearchItem.Visible = True
        lb_SearchItem_m.Visible = False
    End Sub
    ''' <summary>
    ''' SearchItem clicks reach frm_SearchItemEdit only where the normal SearchItem pair is visible,
    ''' since the hover pair appears only from it.
    ''' </summary>
    Private Sub btn_SearchItem_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_SearchItem_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_SearchItemEdit()
                Me.Show()
            Case Else
        End Select
    End Sub
    Private Sub lb_SearchItem_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_SearchItem_m.MouseClick
        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_SearchItemEdit()
                Me.Show()
            Case Else
        End Select
    End Sub
    Sub Show_SearchItemEdit()
        Me.Hide()
        frm_SearchItemEdit.ShowDialog()
        Me.Show()
    End Sub
    ''' <summary>
    ''' In the ctl_buttonini branch that switches other entries to their _e pairs, ReDocReg is set
    ''' to its normal pair, so this hover swap keeps working there.
    ''' </summary>
    Private Sub btn_ReDocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ReDocReg.MouseMove
        btn_ReDocReg.Visible = False
        btn_ReDocReg_m.Visible = True
        btn_ReDocReg_e.Visible = False

        lb_ReDocReg.Visible = False
        lb_ReDocReg_m.Visible = True
        lb_ReDocReg_e.Visible = False
    End Sub


    ' lb_ReDocReg_MouseMove
    Private Sub lb_ReDocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_ReDocReg.MouseMove
        btn_ReDocReg.Visible = False
        btn_ReDocReg_m.Visible = True
        btn_ReDocReg_e.Visible = False

        lb_ReDocReg.Visible = False
        lb_ReDocReg_m.Visible = True
        lb_ReDocReg_e.Visible = False
    End Sub


    Private Sub btn_ReDocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_ReDocReg_m.MouseLeave
        btn_ReDocReg.Visible = True
        btn_ReDocReg_m.Visible = False
        btn_ReDocReg_e.Visible = False

        lb_ReDocReg.Visible = True
        lb_ReDocReg_m.Visible = False
        lb_ReDocReg_e.Visible = False
    End Sub

    Private Sub lb_ReDocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_ReDocReg_m.MouseLeave
        btn_ReDocReg.Visible = True
        btn_ReDocReg_m.Visible = False
        btn_ReDocReg_e.Visible = False

        lb_ReDocReg.Visible = True
        lb_ReDocReg_m.Visible = False
        lb_ReDocReg_e.Visible = False
    End Sub


    ''' <summary>
    ''' frm_Opelog opens from either hover control; ctl_buttonini does not set this entry's controls
    ''' directly.
    ''' </summary>
    Private Sub btn_Opelog_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Opelog_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_Opelog()
                Me.Show()
            Case Else
        End Select

    End Sub

    Private Sub lb_Opelog_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_Opelog_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Me.Hide()
                Call Show_Opelog()
                Me.Show()
            Case Else
        End Select
    End Sub
    Sub Show_Opelog()
        Me.Hide()
        frm_Opelog.ShowDialog()
        Me.Show()
    End Sub

    Private Sub btn_DBinitialSet_m_MouseDoubleClick(sender As Object, e As MouseEventArgs)

        Select Case e.Button
            Case MouseButtons.Left
                Call Show_EditDateTime()
            Case Else
        End Select
    End Sub

    Private Sub lb_DBinitialSet_m_MouseClick(sender As Object, e As MouseEventArgs)

        Select Case e.Button
            Case MouseButtons.Left
                Call Show_EditDateTime()
            Case Else
        End Select

    End Sub
    Sub Show_EditDateTime()
        Me.Hide()
        Me.Show()
    End Sub

    ''' <summary>
    ''' There is no Hide or Show around the call here; Show_SysCtlSubMenu does both itself.
    ''' </summary>
    Private Sub btn_SysCtlSubMenu_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_SysCtlSubMenu_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Call Show_SysCtlSubMenu()
            Case Else
        End Select

    End Sub

    Private Sub lb_SysCtlSubMenu_m_MouseClick(sender As Object, e As MouseEventArgs) Handles lb_SysCtlSubMenu_m.MouseClick

        Select Case e.Button
            Case MouseButtons.Left
                Call Show_SysCtlSubMenu()
            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' While frm_SysCtlSubMenu is open modally the menu is hidden; it is shown again when that
    ''' dialog returns.
    ''' </summary>
    Sub Show_SysCtlSubMenu()
        Me.Hide()
        frm_SysCtlSubMenu.ShowDialog()
        Me.Show()
    End Sub


End Class
