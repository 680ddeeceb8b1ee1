''' <summary>
''' Starts the SQL Server stand-in on a free port with a new data folder, points the program's
''' settings at it and hands the business layer its data source, as the program's Sub Main does.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    ''' <summary>
    ''' Computed once when the type initializes, and shared by every fixture instance.
    ''' </summary>
    Public Shared ReadOnly RepoRoot As String = FindRepoRoot()
    Private ReadOnly _Server As Process
    ''' <summary>
    ''' The "N" format gives 32 hex digits with no hyphens, so each fixture gets its own folder.
    ''' </summary>
    Private ReadOnly _DataFolder As String = Path.Combine(Path.GetTempPath(), "rss-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' Port 0 makes the operating system choose a free port; the listener is stopped at once so
        ' the stub can bind to that port.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Directory.CreateDirectory(_DataFolder)

        ' For a base directory such as …\bin\Debug\<framework>\, this yields "Debug", so the stub
        ' is taken from the same build configuration.
        Dim config As String = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory).Parent.Name
        Dim server As String = Path.Combine(RepoRoot, "stubs", "SqlServer", "bin", config, "net10.0", "SqlServer.dll")
        ' Arguments are the stub dll, the port, the data folder and two SQL scripts; paths are
        ' quoted so spaces survive.
        Dim args As String = String.Format("""{0}"" {1} ""{2}"" ""{3}"" ""{4}""", server, port, _DataFolder,
                                           Path.Combine(RepoRoot, "RSSRenderingTest", "StrataFrameSample.sql"),
                                           Path.Combine(RepoRoot, "RSSRenderingTest", "RSSRenderingDB.sql"))
        _Server = Process.Start(New ProcessStartInfo("dotnet", args) With {.UseShellExecute = False})
        WaitForPort(port)

        ' The settings must be written before BusinessLayer reads the connection string from them.
        Dim settings As Global.RSSRenderingTest.Settings = Global.RSSRenderingTest.Settings.Default
        settings("StrataFrameSampleConnectionString") = ConnectionString(port, "StrataFrameSample")
        settings("RSSRenderingDBConnectionString") = ConnectionString(port, "RSSRenderingDB")
        MicroFour.StrataFrame.Business.BusinessLayer.DataSourceConnectionString = Global.RSSRenderingTest.Settings.Default.StrataFrameSampleConnectionString
    End Sub

    Private Shared Function ConnectionString(ByVal port As Integer, ByVal database As String) As String
        Return String.Format("Data Source=127.0.0.1,{0};Initial Catalog={1};User ID=test;Password=test", port, database)
    End Function

    Private Sub WaitForPort(ByVal port As Integer)
        ' Retries every 200 ms for up to 60 seconds, about 300 attempts, and fails at once if the
        ' stub process exits.
        Dim deadline As Date = Date.Now.AddSeconds(60)
        Do
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                If _Server.HasExited OrElse Date.Now > deadline Then Throw New InvalidOperationException("The SQL Server stand-in did not start.", ex)
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    Private Shared Function FindRepoRoot() As String
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Climbs parent folders until one holds the solution file; past the drive root, folder
        ' becomes Nothing and the loop throws.
        Do Until File.Exists(Path.Combine(folder.FullName, "RSSRenderingTest.sln"))
            folder = folder.Parent
        Loop
        Return folder.FullName
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections are cleared before the stub is killed.
        SqlConnection.ClearAllPools()
        If Not _Server.HasExited Then _Server.Kill()
        ' Waits up to 10 seconds for the stub to exit before its data folder is deleted.
        _Server.WaitForExit(10000)
        Directory.Delete(_DataFolder, True)
    End Sub

End Class

''' <summary>
''' xUnit creates one SqlServerFixture for every test in the "Program" collection and runs those
''' tests one at a time.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
