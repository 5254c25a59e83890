' Lets the user reorder the document kinds kept in a CSV file and save the new order. On load, the
' common settings are read from an ini folder under the user's application data to find the
' environment folder, and the CSV there is read into DocKindlist. The list box shows only the
' first comma field of each line. Up and Down swap whole lines in DocKindlist and rebuild the list
' box from it, so DocKindlist alone holds the order. Save writes that list back to the same file
' and closes the form, while Cancel closes it without writing.
Imports JalraLor

Public Class frm_DocKindSEQChange
    Public syscommon As New JalraLor.getcommon
    Public Master As New StackMasterlist.StackMasterlist
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Private copyright = "copyright PRIBERIX SYSTEM SOLUTION"

    Private SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"
    Private System_Env_Folder As String

    Private continueflag As String = ""

    Private DocKindfile As String = ""
    Private DocKindlist As List(Of String)

    Private Sub frm_listSEQChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim KindFilePath As String = System_Env_Folder & "\文書の種類.csv"


        InfoMsg1.Text = ""

        '共通情報の取得'
        Get_SystemCommon()

        If continueflag = "NG" Then Exit Sub

        '設定ファイルの取得'
        Stack_DocKind()
    End Sub

    Private Sub btn_Cansel_Click(sender As Object, e As EventArgs) Handles btn_Cansel.Click
        InfoMsg1.Text = "キャンセルしました"
        ' DoEvents lets the label repaint before the thread sleeps, so the message stays visible
        ' for 0.8 s before the form is disposed.
        Application.DoEvents()
        System.Threading.Thread.Sleep(800)

        Me.Dispose()
    End Sub

    Public Sub Get_SystemCommon()
        ' Common receives the ini folder, and sysenv then supplies the folder that both
        ' Stack_DocKind and the save handler use for the CSV.
        syscommon.Common(SysComPath)
        System_Env_Folder = syscommon.sysenv

        continueflag = "OK"
    End Sub

    Public Sub Stack_DocKind()
        ' Both the list box and the list are started fresh, so calling this again does not append
        ' to earlier entries.
        lbx_ItemList.Items.Clear()

        DocKindlist = New List(Of String)

        DocKindfile = System_Env_Folder & "\文書の種類.csv"

        ' On a read error a message is shown and saving is turned off, so a partial list is not written back.
        Try

            Master.StackDBlist(DocKindfile, DocKindlist)
            ' A locked file raises nothing here and leaves the list empty, so saving is turned off then too.
            If DocKindlist.Count = 0 Then btn_SaveDocKind_m.Enabled = False

            For Each readData As String In DocKindlist
                ' Only field(0) is displayed. The rest of each line stays in DocKindlist and is
                ' saved unchanged. A line with no comma gives the whole line as field(0).
                Dim field As String() = readData.Split(","c)
                lbx_ItemList.Items.Add(field(0))
            Next

        Catch ex As Exception
            InfoMsg1.Text = "文書の種類の読み込みに失敗しました"
            btn_SaveDocKind_m.Enabled = False
            MessageBox.Show(ex.Message, "文書の種類", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_Cansel_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Cansel.MouseMove
        btn_Cansel.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Cansel_MouseLeave(sender As Object, e As EventArgs) Handles btn_Cansel.MouseLeave
        btn_Cansel.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_Up_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Up.MouseMove
        btn_Up.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Up_MouseLeave(sender As Object, e As EventArgs) Handles btn_Up.MouseLeave
        btn_Up.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_Down_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Down.MouseMove
        btn_Down.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Down_MouseLeave(sender As Object, e As EventArgs) Handles btn_Down.MouseLeave
        btn_Down.BackColor = Color.FromArgb(150, 172, 206)
    End Sub

    Private Sub btn_SaveDocKind_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_SaveDocKind.MouseMove
        ' While the pointer is over the save button, a second button replaces it. Only that second
        ' button handles the click.
        btn_SaveDocKind.Visible = False
        btn_SaveDocKind_m.Visible = True
    End Sub

    Private Sub btn_SaveDocKind_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_SaveDocKind_m.MouseLeave
        btn_SaveDocKind.Visible = True
        btn_SaveDocKind_m.Visible = False
    End Sub

    Private Sub btn_Up_Click(sender As Object, e As EventArgs) Handles btn_Up.Click

        Dim selectnum As Integer

        ' Example: with lines A,B,C and B selected at index 1, the match at cnt=1 swaps items 0
        ' and 1 to give B,A,C and sets selectnum to 0. The selected text is compared with each
        ' first field, so with duplicate names the earliest matching line is the one that moves.
        For cnt As Integer = 0 To DocKindlist.Count - 1
            If lbx_ItemList.SelectedIndex = 0 Then
                Exit Sub
            End If
            Dim field As String() = DocKindlist.Item(cnt).Split(","c)
            If lbx_ItemList.SelectedItem = field(0) Then     '選択データと一致したらデータ上にシフト'
                Dim dat As String = DocKindlist.Item(cnt - 1)
                DocKindlist.Item(cnt - 1) = DocKindlist.Item(cnt)
                DocKindlist.Item(cnt) = dat
                selectnum = cnt - 1
                Exit For
            End If
        Next

        ' The display is rebuilt from DocKindlist, and the selection is restored to the moved row
        ' so repeated clicks keep moving the same entry.
        lbx_ItemList.Items.Clear()
        For cnt As Integer = 0 To DocKindlist.Count - 1
            Dim field As String() = DocKindlist.Item(cnt).Split(","c)
            lbx_ItemList.Items.Add(field(0))
        Next

        lbx_ItemList.SelectedIndex = selectnum
    End Sub

    Private Sub btn_Down_Click(sender As Object, e As EventArgs) Handles btn_Down.Click

        Dim selectnum As Integer

        For cnt As Integer = 0 To DocKindlist.Count - 1
            ' The last row cannot move down, so the handler exits with nothing changed. Example:
            ' for A,B,C with A selected, items 0 and 1 swap to give B,A,C, and the selection moves
            ' to index 1.
            If lbx_ItemList.SelectedIndex = DocKindlist.Count - 1 Then
                Exit Sub
            End If
            Dim field As String() = DocKindlist.Item(cnt).Split(","c)
            If lbx_ItemList.SelectedItem = field(0) Then     'データで選択した場所を一つ下にシフト'
                Dim dat As String = DocKindlist.Item(cnt + 1)
                DocKindlist.Item(cnt + 1) = DocKindlist.Item(cnt)
                DocKindlist.Item(cnt) = dat
                selectnum = cnt + 1
                Exit For
            End If
        Next

        lbx_ItemList.Items.Clear()
        For cnt As Integer = 0 To DocKindlist.Count - 1
            Dim field As String() = DocKindlist.Item(cnt).Split(","c)
            lbx_ItemList.Items.Add(field(0))
        Next

        lbx_ItemList.SelectedIndex = selectnum

    End Sub

    Private Sub btn_SaveDocKind_m_Click(sender As Object, e As EventArgs) Handles btn_SaveDocKind_m.Click
        Dim KindFilePath As String = System_Env_Folder & "\文書の種類.csv"
        ' The whole list is written in its current order to the same path it was read from.
        PutMasterlist.PutDBlist(KindFilePath, DocKindlist)
        InfoMsg1.Text = "保存しました"
        Application.DoEvents()
        ' The saved message stays on screen for 1.8 s before the form is disposed.
        System.Threading.Thread.Sleep(1800)

        Me.Dispose()
    End Sub
End Class
