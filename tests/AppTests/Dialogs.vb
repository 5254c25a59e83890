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
    Private watcher As Threading.Thread

    Public Sub Watch()
        Shown.Clear()
        Replies.Clear()
        If watcher IsNot Nothing Then Return
        watcher = New Threading.Thread(AddressOf Answer) With {.IsBackground = True}
        watcher.Start()
    End Sub

    Private Sub Answer()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        Do
            Threading.Thread.Sleep(50)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If f.GetType().Name <> "MessageBoxForm" OrElse Not f.IsHandleCreated OrElse f.IsDisposed OrElse Not f.Visible Then Continue For
                    ' An answered box closes at the next message of its loop: post one.
                    If f.Tag IsNot Nothing Then f.BeginInvoke(Sub() f.Tag = "answered") : Continue For
                    f.Tag = "answered"
                    Shown.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
                    Dim buttons = CType(f.GetType().GetField("buttons", flags).GetValue(f), Button())
                    Dim reply = If(Replies.Count > 0, Replies.Dequeue(), buttons(0).DialogResult)
                    f.BeginInvoke(Sub() f.DialogResult = reply)
                Next
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Sub
End Module
