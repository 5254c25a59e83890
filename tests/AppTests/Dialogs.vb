Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the message boxes that the code under test shows (they would wait for a person under
''' Xvfb): each one's text is kept in Shown, and it is answered with the next queued reply, or with
''' its first button when none is queued. Call Watch() on the test's thread before the code runs.
''' </summary>
Public Module Dialogs
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Replies As New Queue(Of DialogResult)
    <ThreadStatic> Private ticker As Timer

    Public Sub Watch()
        Shown.Clear()
        Replies.Clear()
        If ticker IsNot Nothing Then Return
        ticker = New Timer With {.Interval = 50}
        AddHandler ticker.Tick, AddressOf Answer
        ticker.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.GetType().Name <> "MessageBoxForm" OrElse f.DialogResult <> DialogResult.None Then Continue For
            Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
            Shown.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
            Dim buttons = CType(f.GetType().GetField("buttons", flags).GetValue(f), Button())
            f.DialogResult = If(Replies.Count > 0, Replies.Dequeue(), buttons(0).DialogResult)
            Return
        Next
    End Sub
End Module
