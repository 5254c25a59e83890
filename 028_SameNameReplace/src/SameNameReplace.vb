''' <summary>
''' 同名のファイルがあるとき、ファイル名の末尾に _0002 からの連番を付けた空きのファイル名を求める。
''' </summary>
Public Class SameNameReplace
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' "C:\a\x.pdf" があれば NewFilePath に "C:\a\x_0002.pdf"（それもあれば _0003 …）を返し、Result は 0。
    ''' _9999 まで空きが無いときは NewFilePath ""、Result 10。
    ''' </summary>
    Public Sub TofileCountUp(ByVal FilePath As String, ByRef NewFilePath As String, ByRef Result As Integer)
        NewFilePath = ""
        Result = 10

        ' GetExtension keeps the dot and is "" for a name without one, so "C:\a\x" becomes
        ' "C:\a\x_0002".
        Dim FileKind As String = Path.GetExtension(FilePath)
        Dim BaseName As String = FilePath.Substring(0, FilePath.Length - FileKind.Length)

        ' Numbering starts at 2 because the existing file counts as the first copy.
        For i As Integer = 2 To 9999
            ' "0000" pads to four digits, e.g. 12 becomes "_0012".
            Dim CheckPath As String = BaseName & "_" & i.ToString("0000") & FileKind
            If Not File.Exists(CheckPath) Then
                NewFilePath = CheckPath
                Result = 0
                Exit Sub
            End If
        Next
    End Sub

End Class
