''' <summary>
''' Round-trips lists through PutDBlist and StackDBlist on a temporary file: the blank line does not
''' come back, a second read replaces rather than extends the list it is given, and reading a
''' missing file leaves that list as it was.
''' </summary>
Public Class MasterlistTests

    <Fact>
    Public Sub PutDBlist_then_StackDBlist_round_trips_Shift_JIS_lines()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        Dim put As New PutMasterlist.PutMasterlist()
        put.PutDBlist(path, New List(Of String) From {"請求書,命名,", "", "見積書"})
        Dim got As New List(Of String)
        Dim master As New StackMasterlist.StackMasterlist()
        master.StackDBlist(path, got)
        Assert.Equal(New List(Of String) From {"請求書,命名,", "見積書"}, got)
        put.PutDBlist(path, New List(Of String) From {"一行"})
        master.StackDBlist(path, got)
        Assert.Equal(New List(Of String) From {"一行"}, got)
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub StackDBlist_leaves_the_list_when_the_file_is_missing()
        Dim got As New List(Of String) From {"keep"}
        Call New StackMasterlist.StackMasterlist().StackDBlist("/nonexistent/none.csv", got)
        Assert.Equal("keep", got(0))
    End Sub

End Class
