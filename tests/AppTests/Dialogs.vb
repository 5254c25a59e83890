Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the message boxes that the code under test shows (they would wait for a person under
''' Xvfb): each one's text is kept in Shown, and it is answered with the next queued reply, or with
''' its first button when none is queued. Call Watch() on the test's thread before the code runs.
''' Mono's internal Application.FormAdded event hands over each new form; the box's modal loop raises
''' Application.Idle once it waits for input, and there the visible box is answered.
''' </summary>
Public Module Dialogs
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Replies As New Queue(Of DialogResult)
    Private ReadOnly boxes As New List(Of Form)
    Private hooked As Boolean

    Public Sub Watch()
        Shown.Clear()
        Replies.Clear()
        If hooked Then Return
        hooked = True
        GetType(Application).GetMethod("add_FormAdded", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {New EventHandler(AddressOf Added)})
        AddHandler Application.Idle, AddressOf Answer
    End Sub

    Private Sub Added(sender As Object, e As EventArgs)
        If sender.GetType().Name = "MessageBoxForm" AndAlso Not boxes.Contains(sender) Then boxes.Add(sender)
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        For Each f In boxes.ToArray()
            If Not f.Visible Then Continue For
            boxes.Remove(f)
            Shown.Add(CStr(f.GetType().GetField("msgbox_text", flags).GetValue(f)))
            If Replies.Count > 0 Then f.DialogResult = Replies.Dequeue() : Continue For
            CType(f.GetType().GetField("buttons", flags).GetValue(f), Button())(0).PerformClick()
        Next
    End Sub

    ''' <summary>Closes the modal form whose type name contains typeName once it shows, after look(form).</summary>
    Public Sub CloseWhenShown(typeName As String, look As Action(Of Form), Optional result As DialogResult = DialogResult.Cancel)
        Dim t As New Threading.Thread(
            Sub()
                Do
                    Threading.Thread.Sleep(100)
                    Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name.Contains(typeName) AndAlso x.Visible)
                    If d Is Nothing Then Continue Do
                    d.BeginInvoke(Sub()
                                      look(d)
                                      d.DialogResult = result
                                  End Sub)
                    Exit Do
                Loop
            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub
End Module
