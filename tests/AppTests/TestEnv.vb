<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' tests/run starts the tests with HOME at a new temporary folder (Mono takes HOME once, at its
''' start), so the program's ini folder (ApplicationData) and the Mono registry are the tests' own.
''' SqlHost starts the SQL Server stand-in on a free port for the tests that need the database.
''' </summary>
Public Module TestEnv
    Public ReadOnly Home As String = Environment.GetEnvironmentVariable("HOME")
    Private sqlHostName As String

    ''' <summary>A new empty folder under the test HOME.</summary>
    Public Function NewDir() As String
        Dim dir = Path.Combine(Home, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>The program's ini folder, as its forms name it.</summary>
    Public ReadOnly Property IniFolder As String
        Get
            Dim dir = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearchsqldb\ini"
            Directory.CreateDirectory(dir)
            Return dir
        End Get
    End Property

    ''' <summary>The SQL Server host name ("127.0.0.1,port") of a stand-in started for this run.</summary>
    Public ReadOnly Property SqlHost As String
        Get
            If sqlHostName Is Nothing Then
                Dim root = AppDomain.CurrentDomain.BaseDirectory
                Do Until File.Exists(Path.Combine(root, "DocSearcsql.sln"))
                    root = Path.GetDirectoryName(root.TrimEnd("/"c))
                Loop
                Dim info As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port 0 --data ""{1}""",
                    Path.Combine(root, "stubs/sqlserver/bin/Debug/net10.0/sqlserver.dll"), NewDir())) With {
                    .UseShellExecute = False, .RedirectStandardOutput = True}
                Dim server = Process.Start(info)
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() server.Kill()
                Dim ready = server.StandardOutput.ReadLine()
                sqlHostName = "127.0.0.1," & Text.RegularExpressions.Regex.Match(ready, ":(\d+),").Groups(1).Value
            End If
            Return sqlHostName
        End Get
    End Property
End Module
