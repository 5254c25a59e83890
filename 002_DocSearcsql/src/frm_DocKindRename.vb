' Renames a document kind across the settings data: on load the form locates the settings folder,
' and on confirm it rewrites the kind's row in the kind CSV list, renames the kind's subfolder,
' and renames the CSV files inside it whose names contain the old kind. Get_SystemCommon must run
' first, because System_Env_Folder, set there, roots every path the confirm handler builds. The
' two exec buttons form a hover pair, and only btn_exec_m triggers the rename.
Imports System.IO

Public Class frm_DocKindRename
    Public syscommon As New JalraLor.getcommon
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Dim copyright As String = "copyright Example Software"
    ''' <summary>
    ''' Settings path under the user's roaming AppData; syscommon reads it and exposes sysenv, the
    ''' folder holding the kind list and the kind subfolders.
    ''' </summary>
    Dim SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"
    Dim System_Env_Folder As String
    Dim continueflag As String = ""
    Dim DocKindfile As String
    Dim DocKindlist As List(Of String)
    Private Sub frm_DocKindRename_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        txb_NewDocKind.Text = ""
        Get_SystemCommon()
        If continueflag = "NG" Then
            Exit Sub
        End If
    End Sub

    Private Sub frm_DocKindRename_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The form leaves the current-kind label to be filled from outside, so an empty label
        ' means no kind was chosen; both exec buttons are hidden and only btn_exec_e remains.
        If lb_CurrentDocKindName.Text = "" Then
            ErrMsg1.Text = "文書の種類が選択されていません"
            btn_exec.Visible = False
            btn_exec_m.Visible = False
            btn_exec_e.Visible = True
        End If
    End Sub

    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        System_Env_Folder = syscommon.sysenv
        continueflag = "OK"
    End Sub

    ''' <summary>
    ''' Hovering swaps in btn_exec_m, whose click runs the rename; leaving btn_exec_m swaps back.
    ''' </summary>
    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec.Visible = False
        btn_exec_m.Visible = True
    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec.Visible = True
        btn_exec_m.Visible = False
    End Sub

    Private Sub btn_Cansel_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Cansel.MouseMove
        btn_Cansel.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub

    Private Sub btn_Cansel_MouseLeave(sender As Object, e As EventArgs) Handles btn_Cansel.MouseLeave
        btn_Cansel.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
    End Sub

    Private Sub btn_Cansel_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_Cansel.MouseClick
        ErrMsg1.Text = ""
        InfoMsg1.Text = "名前の変更処理をキャンセルしました"
        ' DoEvents paints the message before Sleep blocks the UI thread for 1.8 seconds, after
        ' which the form is disposed.
        Application.DoEvents()
        System.Threading.Thread.Sleep(1800)
        Me.Dispose()
    End Sub

    Private Sub btn_exec_m_MouseClick(sender As Object, e As MouseEventArgs) Handles btn_exec_m.MouseClick
        ErrMsg1.Text = ""
        If txb_NewDocKind.Text = "" Then
            ErrMsg1.Text = "新しい名前が入力されていません"
            Exit Sub
        End If
        Dim idx As Integer
        Dim newline As String
        DocKindfile = System_Env_Folder + "\文書の種類.csv"

        ' DocKindlist is read right after this call, so the call must fill it with the file's
        ' lines.
        Master.StackDBlist(DocKindfile, DocKindlist)
        ' Exact, case-sensitive match on the first comma field, so renaming a kind to its own
        ' current name is also rejected.
        For idx = 0 To DocKindlist.Count - 1
            Dim str As String() = DocKindlist(idx).Split(","c)
            If str(0) = txb_NewDocKind.Text Then
                ErrMsg1.Text = "既に同じ名前が存在します"
                Exit Sub
            End If
        Next
        For idx = 0 To DocKindlist.Count - 1
            Dim str As String() = DocKindlist(idx).Split(","c)
            If str(0) = lb_CurrentDocKindName.Text Then
                ' Keeps up to two trailing fields, e.g. old row "Invoice,a,b" renamed to "Bill"
                ' becomes "Bill,a,b", and "Invoice" alone becomes "Bill,"; a row with four or more
                ' fields becomes an empty string.
                Select Case str.Length
                    Case 1
                        newline = txb_NewDocKind.Text + ","
                    Case 2
                        newline = txb_NewDocKind.Text + "," + str(1)
                    Case 3
                        newline = txb_NewDocKind.Text + "," + str(1) + "," + str(2)
                    Case Else
                        newline = ""
                End Select
                DocKindlist(idx) = newline
            End If
        Next

        DocKindfile = System_Env_Folder + "\文書の種類.csv"
        ' The list is saved before any folder work, so it is updated even if no matching folder is
        ' found below.
        PutMasterlist.PutDBlist(DocKindfile, DocKindlist)

        '文書の種類に対応するフォルダ名を変更する
        Dim bfr() As String = Directory.GetDirectories(System_Env_Folder, "*", SearchOption.TopDirectoryOnly)
        Dim lst As New List(Of String)

        For idx = 0 To bfr.Length - 1
            lst.Add(System.IO.Path.GetFileName(bfr(idx)))
        Next

        ' 9999 marks "not found"; if several names matched, the last would win.
        Dim selIndex As Integer = 9999
        For idx = 0 To lst.Count - 1
            If lst(idx) = lb_CurrentDocKindName.Text Then
                selIndex = idx
            End If
        Next
        ' With no matching folder, the form stays open and shows no message.
        If selIndex <> 9999 Then
            Dim dirstr1 As String = bfr(selIndex)
            Dim dirstr2 As String = System_Env_Folder + "\" + txb_NewDocKind.Text
            System.IO.Directory.Move(dirstr1, dirstr2)
            Dim flist() As String = System.IO.Directory.GetFiles(dirstr2, "*.csv", SearchOption.TopDirectoryOnly)
            Dim FilePath As String
            For idx = 0 To flist.Length - 1
                ' Replace runs on the full path, but GetFileName keeps only the name, e.g.
                ' "Invoice_list.csv" becomes "Bill_list.csv"; RenameFile takes that bare name.
                FilePath = System.IO.Path.GetFileName(flist(idx).Replace(lb_CurrentDocKindName.Text, txb_NewDocKind.Text))
                If FilePath <> System.IO.Path.GetFileName(flist(idx)) Then
                    My.Computer.FileSystem.RenameFile(flist(idx), FilePath)
                End If
            Next

            ' Pushes the new name into the default frm_SearchItemEdit instance so its kind
            ' selection follows the rename.
            frm_SearchItemEdit.cbx_DocKind.Text = txb_NewDocKind.Text
            InfoMsg1.Text = "文書の種類を変更しました"
            Application.DoEvents()
            System.Threading.Thread.Sleep(1800)
            Me.Dispose()
        End If
    End Sub
End Class
