''' <summary>
''' The set-up wizard through 完了, in a process of its own (WizardRun): the process ends, with no
''' step left open in it, and the program is started anew.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub Wizard_ends_its_process_at_完了_and_starts_the_program_anew()
        Dim home = TestEnv.NewDir()
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}""", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AppTests.exe"), home)) With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = home
        Using p = Process.Start(info)
            Dim ended = p.WaitForExit(60000)
            If Not ended Then p.Kill()
            Assert.True(ended, "a wizard step is still open")
        End Using
        Dim mark = home & "/.config/Fenvibex/docsearchsqldb/ini/restarted"
        For i = 1 To 300
            If File.Exists(mark) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(mark))
    End Sub

End Class
