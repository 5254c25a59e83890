''' <summary>
''' Drives one stfkinsokustr instance through both outcomes, reusing the same two result variables:
''' slash and colon come back as their full-width forms with status False, then a name needing no
''' change.
''' </summary>
Public Class KinsokuTests

    <Fact>
    Public Sub stfkinsokustr_swaps_characters_that_file_names_cannot_hold()
        Dim k As New stfkinsokustr.Stfkinsokustr()
        Dim cvtstr As Object = Nothing, cvtstatus As Object = Nothing
        k.stfkinsokustr("a/b:c", cvtstr, cvtstatus)
        Assert.Equal("a／b：c", cvtstr)
        Assert.Equal(False, cvtstatus)
        ' 置き換えるものがなければ cvtstr は空、cvtstatus は True（呼び出し側は元の文字列を使う）
        k.stfkinsokustr("請求書2024", cvtstr, cvtstatus)
        Assert.Equal("", cvtstr)
        Assert.Equal(True, cvtstatus)
    End Sub

End Class
