''' <summary>
''' 文書の種類の命名規則（文書の種類.csv の2列目、例 "%項目１の値%&amp;@_@&amp;#0001#"）のカウンタ #…# について、
''' フォルダに既にある同じ規則のファイル名の最大値の次の値を、桁数に0埋めして返す。
''' </summary>
Public Class stfnewfname
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    Public Master As New StackMasterlist.StackMasterlist

    ''' <summary>
    ''' 規則が "…&amp;@_@&amp;#0001#" でフォルダが空なら CounterStr "0001"、"a_0001.pdf" と "a_0007.pdf" があれば "0008"。
    ''' Result 0:正常 13:文書の種類が文書の種類.csvに無い 20:命名規則にカウンタが無い 90:システムエラー
    ''' </summary>
    Public Sub getnewfname(ByVal FolderPath As String, ByVal EnvPath As String, ByVal DocKindName As String,
                           ByRef CounterStr As String, ByRef Result As Integer)
        ' Result starts at 99 and is then set on each way out: 13 or 20 on an early exit, 0 on
        ' success, 90 on an exception.
        Result = 99
        Try
            Dim DocKindlist As New List(Of String)
            ' Each entry of DocKindlist is taken as one comma-separated line of 文書の種類.csv: field 0
            ' is the kind name and field 1 its naming rule.
            Master.StackDBlist(EnvPath & "\" & "文書の種類.csv", DocKindlist)

            Dim SetFileName As String = Nothing
            For Each lineStr As String In DocKindlist
                Dim wk() As String = lineStr.Split(","c)
                ' Lines with no comma are skipped, and the first line whose name matches wins.
                If wk.Length > 1 AndAlso wk(0) = DocKindName Then
                    SetFileName = wk(1)
                    Exit For
                End If
            Next
            If SetFileName Is Nothing Then
                Result = 13
                Exit Sub
            End If

            ' 命名規則の項目ごとにファイル名の正規表現を組み立て、カウンタの桁をグループにする
            Dim Counter As String = ""
            Dim Pattern As String = "^"
            ' The rule's parts are joined by "&". For "%項目１の値%&@_@&#0001#" the parts build
            ' "^.*_(\d{4})$", and the counter is the only capture group.
            For Each Item As String In SetFileName.Split("&"c)
                If Item.StartsWith("#") Then
                    Counter = Item.Replace("#", "")
                    Pattern = Pattern & "(\d{" & Counter.Length & "})"
                ElseIf Item.StartsWith("{") Then
                    ' Each letter of a {…} part becomes one digit, and every other character is
                    ' matched literally.
                    For Each c As Char In Item.Replace("{", "").Replace("}", "")
                        If Char.IsLetter(c) Then
                            Pattern = Pattern & "\d"
                        Else
                            Pattern = Pattern & Regex.Escape(c)
                        End If
                    Next
                ElseIf Item.StartsWith("[") Then
                    Pattern = Pattern & Regex.Escape(DocKindName)
                ElseIf Item.StartsWith("%") Then
                    Pattern = Pattern & ".*"
                ElseIf Item.StartsWith("@") Then
                    Pattern = Pattern & Regex.Escape(Item.Replace("@", ""))
                End If
            Next
            Pattern = Pattern & "$"
            If Counter = "" Then
                Result = 20
                Exit Sub
            End If

            ' The counter's own value is the floor. "#0001#" gives 1, which is returned as "0001"
            ' when no file matches.
            Dim NextNo As Integer = CInt(Counter)
            For Each FilePath As String In Directory.GetFiles(FolderPath)
                ' The extension is dropped before matching, and the anchors make the whole name
                ' fit, so "a_0007.pdf" yields the group "0007".
                Dim m As Match = Regex.Match(Path.GetFileNameWithoutExtension(FilePath), Pattern)
                ' NextNo only grows, so the order of the files does not matter and the result is
                ' the largest match plus one.
                If m.Success AndAlso CInt(m.Groups(1).Value) >= NextNo Then
                    NextNo = CInt(m.Groups(1).Value) + 1
                End If
            Next

            ' PadLeft pads but never cuts, so 9999 with four digits gives "10000".
            CounterStr = NextNo.ToString().PadLeft(Counter.Length, "0"c)
            Result = 0
        Catch ex As Exception
            ' Any exception, such as a missing folder or a counter too long for Integer, ends here
            ' with 90 and leaves CounterStr unchanged.
            Result = 90
        End Try
    End Sub

End Class
