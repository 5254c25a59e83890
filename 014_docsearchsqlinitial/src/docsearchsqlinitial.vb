''' <summary>
''' Creates the ini folder under the user's roaming application data folder before first use.
''' </summary>
Public Class docsearchsqlinitial
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' 初回起動の準備：環境設定ファイルを置くiniフォルダが無ければ作成する
    ''' </summary>
    Public Sub docsearchsqldbinitial()

        ' CreateDirectory also creates missing parent folders and does nothing if the folder
        ' already exists.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini")

    End Sub

End Class
