''' <summary>
''' 設定可能な項目.csv（1行 "番号,項目名"）から命名規則に設定できる項目名の一覧を作る。
''' </summary>
Public Class stfeditlistitem
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' Stack fills its lists through this one reader.
    ''' </summary>
    Public Master As New StackMasterlist.StackMasterlist

    ''' <summary>
    ''' ファイルの行をリストに読み込む。ファイルが無いときは空のリストを返す。
    ''' </summary>
    Public Sub Stack(ByVal listItemFilePath As String, ByRef listItemlist As List(Of String))
        ' A new list replaces whatever the caller passed, so a repeated call never appends to
        ' older contents.
        listItemlist = New List(Of String)
        Master.StackDBlist(listItemFilePath, listItemlist)
    End Sub

    ''' <summary>
    ''' "5,カウンタ" の行から "カウンタ" を取り出し、ファイルの順に配列にする。項目名の無い行は "" になる。
    ''' </summary>
    Public Sub cnvertarray(ByVal listItemlist As List(Of String), ByRef listItemarray() As String)
        ' An empty list gives an upper bound of -1, which is a zero-length array.
        ReDim listItemarray(listItemlist.Count - 1)
        For i As Integer = 0 To listItemlist.Count - 1
            ' Only the second field is kept, so "5,a,b" yields "a".
            Dim wk() As String = listItemlist(i).Split(","c)
            If wk.Length > 1 Then
                listItemarray(i) = wk(1)
            Else
                listItemarray(i) = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' 表示中の設定可能項目 strArray に戻す項目 backItem を加え、設定可能な項目.csv の順に並べて返す。
    ''' </summary>
    Public Sub additem(ByVal listItemlist As List(Of String), ByVal strArray() As String, ByVal backItem As String, ByRef listItemarray() As String)
        Dim allItems() As String = Nothing
        cnvertarray(listItemlist, allItems)

        Dim newItems As New List(Of String)
        ' The order follows the file, not strArray: with rows A, B, C, strArray {C} and backItem
        ' A, the result is {A, C}. Names not in the file are dropped, and rows without a name are
        ' skipped.
        For Each strItem As String In allItems
            If strItem <> "" AndAlso
               (strItem = backItem OrElse Array.IndexOf(strArray, strItem) >= 0) Then
                newItems.Add(strItem)
            End If
        Next
        listItemarray = newItems.ToArray()
    End Sub

End Class
