Namespace My

    Partial Friend Class MyApplication
        Implements IMessageFilter

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            System.Windows.Forms.Application.AddMessageFilter(Me)
        End Sub

        ' Every message of every loop passes here first.
        ' Mono gives the input back to the forms that a dialog disabled when the dialog is closed,
        ' but not when it is disposed, and these screens end themselves with Me.Dispose(): the
        ' innermost dialog still running (Mono keeps it Modal until its loop ends) gets the input,
        ' or, when none runs, every form (hidden ones too: the callers hide themselves and show
        ' again afterwards). This is done again when a dialog seen here is disposed, before its
        ' ShowDialog returns, since the code that follows it may click (PerformClick needs input).
        ' Under Mono, showing a caption's highlighted picture under the pointer raises MouseLeave on
        ' it (the pointer enters its caption label), and the forms' handlers swap the pictures back,
        ' without end: a mouse-leave while the pointer is still inside the control is dropped, and so
        ' is one for a control that the code has hidden (its handler would show it again).
        Private ReadOnly watchedDialogs As New HashSet(Of Form)

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim dialog = GiveInputBack(Nothing)
            If dialog IsNot Nothing AndAlso watchedDialogs.Add(dialog) Then AddHandler dialog.Disposed, AddressOf DialogDisposed
            Const WM_MOUSELEAVE As Integer = &H2A3
            If m.Msg <> WM_MOUSELEAVE Then Return False
            Dim c = Control.FromHandle(m.HWnd)
            Return c IsNot Nothing AndAlso (Not c.Visible OrElse c.ClientRectangle.Contains(c.PointToClient(Control.MousePosition)))
        End Function

        Private Sub DialogDisposed(sender As Object, e As EventArgs)
            watchedDialogs.Remove(sender)
            GiveInputBack(sender)
        End Sub

        ' Enables the innermost dialog still running other than ended, or every form when none runs;
        ' returns that dialog.
        Private Function GiveInputBack(ended As Form) As Form
            Dim forms = System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot ended AndAlso Not f.IsDisposed).ToList()
            Dim dialog = forms.LastOrDefault(Function(f) f.Modal)
            For Each f In If(dialog IsNot Nothing, {dialog}, forms)
                f.Enabled = True
            Next
            Return dialog
        End Function
    End Class
End Namespace
