Public Class DialogsProbe
    <Fact>
    Public Sub Probe()
        Dialogs.Watch()
        Dialogs.Replies.Enqueue(System.Windows.Forms.DialogResult.No)
        Assert.Equal(MsgBoxResult.No, MsgBox("q1", MsgBoxStyle.YesNo))
        Assert.Equal(MsgBoxResult.Ok, MsgBox("q2"))
        Assert.Equal({"q1", "q2"}, Dialogs.Shown.ToArray())
    End Sub
End Class
