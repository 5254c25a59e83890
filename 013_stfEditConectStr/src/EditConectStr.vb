''' <summary>
''' Builds the connection string for the fixed docsearchsqldb database from a host name.
''' </summary>
Public Class EditConectStr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' SQL Serverの接続文字列を編集する（ホスト名が未指定の時は""）
    ''' ホスト名は「ホスト名,ポート」の指定もそのまま使う
    ''' </summary>
    Public Sub ContctionStrings(ByVal SQLServerHostName As String, ByRef ConectionStringText As String)

        If SQLServerHostName = "" Then
            ConectionStringText = ""
            Exit Sub
        End If

        ' Only Data Source depends on the argument; the catalog and the SQL Server login are the
        ' same for every host.
        ConectionStringText = "Data Source=" & SQLServerHostName _
                            & ";Initial Catalog=docsearchsqldb" _
                            & ";User ID=docsearch;Password=CHANGE_ME_PASSWORD"

    End Sub

End Class
