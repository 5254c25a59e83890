'連続表示の画面：DocContinulist.ini（検索画面で選択された行）の文書を順に表示する
Public Class Frm_DocViewer
    Public ctlini As New StfSystemctl.GetSystemCtlini
    Public Master As New StackMasterlist.StackMasterlist
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' Folder that holds the system control settings and the DocContinulist.ini list, both read
    ''' again each time the form is shown.
    ''' </summary>
    Dim SysComPath As String =
    System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
    Dim StorageRootPath As String = ""
    Dim DocList As New List(Of String)
    Dim DocIndex As Integer = 0

    '表示されるたびに連続表示リストを読み直す
    Private Sub Frm_DocViewer_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then
            Exit Sub
        End If
        ctlini.SystemCtl(SysComPath)
        StorageRootPath = ctlini.StorageRootPath
        ' A new list is built on each showing, so rows from an earlier showing never stay; a
        ' missing list file leaves it empty and Show_Doc reports that there are no documents.
        DocList = New List(Of String)
        If IO.File.Exists(SysComPath & "\DocContinulist.ini") Then
            Master.StackDBlist(SysComPath & "\DocContinulist.ini", DocList)
        End If
        DocIndex = 0
        Show_Doc()
    End Sub

    '一行（検索一覧の15項目、14番目が格納先パス）の文書を表示する
    Public Sub Show_Doc()
        ErrMsg1.Text = ""
        ' The buttons are set before the empty check, so with zero rows both end up disabled (0 >
        ' 0 and 0 < -1 are both false).
        btn_Prev.Enabled = DocIndex > 0
        btn_Next.Enabled = DocIndex < DocList.Count - 1
        If DocList.Count = 0 Then
            lb_Count.Text = ""
            ErrMsg1.Text = "表示する文書がありません"
            Exit Sub
        End If
        Dim fields() As String = DocList(DocIndex).Split(","c)
        ' Padding to 15 elements lets a short row still index fields 1 to 14; absent fields are
        ' Nothing, so a 3-field row shows a blank name and blank keys.
        ReDim Preserve fields(14)
        lb_Count.Text = (DocIndex + 1).ToString & " / " & DocList.Count.ToString
        lb_DocKind.Text = fields(1)
        lb_DocName.Text = fields(5)
        ' Joins the eight fields 6 to 13 with two spaces, and Trim drops the blanks that empty
        ' fields leave at either end.
        lb_KeyItems.Text = String.Join("  ", fields, 6, 8).Trim()
        ' Field 14 is a path relative to StorageRootPath.
        Dim DocPath As String = StorageRootPath & "\" & fields(14)
        If IO.File.Exists(DocPath) Then
            WebBrowser1.Navigate(DocPath)
        Else
            ErrMsg1.Text = "指定された文書が存在しません：" & fields(14)
        End If
    End Sub

    Private Sub btn_Prev_Click(sender As Object, e As EventArgs) Handles btn_Prev.Click
        ' This repeats the button rule, so a click can never move DocIndex outside 0 to Count-1.
        If DocIndex > 0 Then
            DocIndex = DocIndex - 1
            Show_Doc()
        End If
    End Sub

    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        If DocIndex < DocList.Count - 1 Then
            DocIndex = DocIndex + 1
            Show_Doc()
        End If
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Close()
    End Sub
End Class
