<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test runs with HOME pointed at a temporary folder of its own run, so the program's ini
''' folder (ApplicationData) and the Mono registry are the tests' own.
''' </summary>
Public Module TestEnv
    Public ReadOnly Home As String = MakeHome()

    Private Function MakeHome() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "docsearch-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("HOME", dir)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Nothing)
        Return dir
    End Function

    ''' <summary>A new empty folder under the test HOME.</summary>
    Public Function NewDir() As String
        Dim dir = Path.Combine(Home, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function
End Module
