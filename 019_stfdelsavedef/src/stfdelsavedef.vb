''' <summary>
''' Prunes old lines from the operation log. It reads the log through StackMasterlist, keeps lines
''' that are recent or undated, and writes the kept lines back through PutMasterlist only when some
''' were dropped.
''' </summary>
Public Class stfdelsavedef
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' &lt;LogFolder&gt;\RkOpelog.csv から保存期間（日数）より古い操作ログの行を削除する
    ''' 保存期間が""や数字以外の時は全て残す。日付の読めない行は残す
    ''' </summary>
    Public Sub Deletelog(ByVal LogFolder As String, ByVal saveopelogdate As String)

        Dim savedays As Integer
        Dim logdate As Date
        Dim Opeloglist As New List(Of String)
        Dim Keeplist As New List(Of String)
        Dim Stacklist As New StackMasterlist.StackMasterlist
        Dim Putlist As New PutMasterlist.PutMasterlist

        If Not Integer.TryParse(saveopelogdate, savedays) Then Exit Sub
        If Not File.Exists(LogFolder & "\RkOpelog.csv") Then Exit Sub

        Stacklist.StackDBlist(LogFolder & "\RkOpelog.csv", Opeloglist)
        For Each lineStr As String In Opeloglist
            '操作日時（先頭項目の空白より前）が保存期間の初日より前の行は削除
            If Date.TryParseExact(lineStr.Split(",")(0).Split(" ")(0), "yyyy/MM/dd",
                                  Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, logdate) _
               AndAlso logdate < Today.AddDays(-savedays) Then
                Continue For
            End If
            Keeplist.Add(lineStr)
        Next

        ' Rewriting only when something was removed avoids an exclusive rewrite of an unchanged
        ' file.
        If Keeplist.Count < Opeloglist.Count Then
            Putlist.PutDBlist(LogFolder & "\RkOpelog.csv", Keeplist)
        End If

    End Sub

End Class
