Namespace My

    Partial Friend Class MyApplication
        ' Mono gives the input back to the forms that a dialog disabled when the dialog is closed,
        ' but not when it is disposed, and these screens end themselves with Me.Dispose(): when a
        ' dialog is disposed, the forms still shown (the dialogs among them first) get it back.
        Private ReadOnly watchedDialogs As New HashSet(Of Form)

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.Idle, AddressOf WatchDialogs
        End Sub

        Private Sub WatchDialogs(sender As Object, e As EventArgs)
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If f.Modal AndAlso watchedDialogs.Add(f) Then AddHandler f.Disposed, AddressOf DialogDisposed
            Next
        End Sub

        Private Sub DialogDisposed(sender As Object, e As EventArgs)
            watchedDialogs.Remove(sender)
            Dim shown = System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot sender AndAlso Not f.IsDisposed AndAlso f.Visible).ToList()
            Dim dialogs = shown.Where(Function(f) f.Modal).ToList()
            For Each f In If(dialogs.Count > 0, dialogs, shown)
                f.Enabled = True
            Next
        End Sub
    End Class
End Namespace
