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
        ' again afterwards).
        ' Under Mono, showing a caption's highlighted picture under the pointer raises MouseLeave on
        ' it (the pointer enters its caption label), and the forms' handlers swap the pictures back,
        ' without end: a mouse-leave while the pointer is still inside the control is dropped.
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim forms = System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) Not f.IsDisposed).ToList()
            Dim dialog = forms.LastOrDefault(Function(f) f.Modal)
            For Each f In If(dialog IsNot Nothing, {dialog}, forms)
                f.Enabled = True
            Next
            Const WM_MOUSELEAVE As Integer = &H2A3
            If m.Msg <> WM_MOUSELEAVE Then Return False
            Dim c = Control.FromHandle(m.HWnd)
            Return c IsNot Nothing AndAlso c.Visible AndAlso c.ClientRectangle.Contains(c.PointToClient(Control.MousePosition))
        End Function
    End Class
End Namespace
