''' <summary>
''' The set-up wizard through 完了 with its default folders, in a process of its own (WizardRun): the
''' process ends, with no step left open in it, and the program started anew logs in as admin / admin
''' to its main screen, writing the operation log in the default log folder under the home folder.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub Wizard_with_its_defaults_ends_at_完了_and_the_restarted_program_logs_in()
        Dim home = TestEnv.NewDir()
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}""", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AppTests.exe"), TestEnv.SqlHost)) With {
            .UseShellExecute = False, .WorkingDirectory = home}
        info.EnvironmentVariables("HOME") = home
        Using p = Process.Start(info)
            Dim ended = p.WaitForExit(60000)
            If Not ended Then p.Kill()
            Assert.True(ended, "a wizard step is still open")
        End Using
        Dim ini = home & "/.config/Fenvibex/docsearchsqldb/ini/"
        For i = 1 To 600
            If File.Exists(ini & "restarted") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Try
            Process.GetProcessById(CInt(File.ReadAllText(ini & "restarted.pid"))).Kill()
        Catch ex As Exception
        End Try
        Assert.True(File.Exists(ini & "restarted"), "the restarted program did not reach its main screen")
        Assert.Contains(",ログイン,", File.ReadAllText(home & "/Fenvibex/DocSearchsqldb/log/RkOpelog.csv", Text.Encoding.GetEncoding("shift_jis")))
    End Sub

End Class
