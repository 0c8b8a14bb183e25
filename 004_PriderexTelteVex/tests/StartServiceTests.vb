''' <summary>
''' Runs StartService.exe as a process with a service state folder (the ServiceProcess stand-in),
''' Mono's local event log and the SqlServer stand-in.
''' </summary>
Public Class StartServiceTests
    Implements IDisposable

    ''' <summary>
    ''' StartService.exe and SqlServer.exe are both looked up in this folder.
    ''' </summary>
    Private ReadOnly dir As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' A fresh folder for each test instance, deleted in Dispose. Each file in it holds the state
    ''' of the service it is named after.
    ''' </summary>
    Private ReadOnly services As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    ''' <summary>
    ''' The event log lives inside services, so Dispose removes it together with the state files.
    ''' </summary>
    Private ReadOnly events As String = Path.Combine(services, "events")
    Private ReadOnly sqlOutput As New Text.StringBuilder
    Private ReadOnly sql As Process
    Private ReadOnly dataSource As String

    Public Sub New()
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        ' "host,port" is the SQL Server data-source form for an explicit port.
        dataSource = "127.0.0.1," & port
        sql = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(dir, "SqlServer.exe")}"" {port} sa geheim Praxis") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler sql.OutputDataReceived,
            Sub(sender, e)
                ' Output lines arrive on another thread, so both the appends and SqlSaid take this
                ' lock.
                SyncLock sqlOutput
                    sqlOutput.AppendLine(e.Data)
                End SyncLock
            End Sub
        sql.BeginOutputReadLine()
        SqlSaid("listening")
    End Sub

    ''' <summary>
    ''' Waits up to ten seconds for the stand-in to print text.
    ''' </summary>
    Private Function SqlSaid(ByVal text As String) As Boolean
        For i = 1 To 200
            SyncLock sqlOutput
                ' The whole output gathered so far is searched, so text printed earlier also
                ' counts.
                If sqlOutput.ToString().Contains(text) Then Return True
            End SyncLock
            Threading.Thread.Sleep(50)
        Next
        Return False
    End Function

    Private Function StartService(ByVal state As String, ByVal ParamArray args As String()) As Integer
        If state IsNot Nothing Then File.WriteAllText(Path.Combine(services, "MSSQLSERVER"), state)
        ' Every argument is quoted, so a value such as "(local)\FEHLT" stays one argument.
        Dim info As New ProcessStartInfo("mono", $"""{Path.Combine(dir, "StartService.exe")}"" " & String.Join(" ", args.Select(Function(arg) $"""{arg}"""))) With {.UseShellExecute = False}
        info.EnvironmentVariables("SERVICE_STATE_DIR") = services
        info.EnvironmentVariables("MONO_EVENTLOG_TYPE") = "local:" & events
        Dim run = Process.Start(info)
        run.WaitForExit()
        ' On Unix the exit code arrives as one unsigned byte. Codes above 127 are mapped back, so
        ' 255 becomes -1.
        Return If(run.ExitCode > 127, run.ExitCode - 256, run.ExitCode)
    End Function

    Private Function ServiceState() As String
        Return File.ReadAllText(Path.Combine(services, "MSSQLSERVER"))
    End Function

    Private Function EventLogEntries() As String
        Dim log = Path.Combine(events, "Application")
        ' No Application folder means nothing has been logged yet. Each *.log file in it is one
        ' entry.
        If Not Directory.Exists(log) Then Return ""
        Return String.Join(vbLf, Directory.GetFiles(log, "*.log").Select(Function(entry) File.ReadAllText(entry)))
    End Function

    <Fact>
    Public Sub AStoppedServiceIsStartedAndTheDatabaseOpened()
        ' Arguments are data source, catalog, user and password.
        Assert.Equal(0, StartService("Stopped", dataSource, "Praxis", "sa", "geheim"))
        Assert.Equal("Running", ServiceState())
        Assert.Contains("Der Datenbankdienst MSSQLSERVER wurde gestartet.", EventLogEntries())
        Assert.True(SqlSaid("login accepted: user sa, database Praxis"))
    End Sub

    <Fact>
    Public Sub ARunningServiceIsLeftAloneWithoutAnEntry()
        Assert.Equal(0, StartService("Running", dataSource, "Praxis", "sa", "geheim"))
        Assert.Equal("", EventLogEntries())
        Assert.True(SqlSaid("login accepted"))
    End Sub

    <Fact>
    Public Sub APausedServiceIsResumed()
        ' With only the data source given, the service is still resumed and 0 returned.
        Assert.Equal(0, StartService("Paused", dataSource))
        Assert.Equal("Running", ServiceState())
        Assert.Contains("wurde gestartet", EventLogEntries())
    End Sub

    <Fact>
    Public Sub AnUnknownCatalogStillGivesZero()
        ' A refused login to the catalog still gives 0.
        Assert.Equal(0, StartService("Running", dataSource, "Fremd", "sa", "geheim"))
        Assert.True(SqlSaid("login refused: user sa, database Fremd"))
    End Sub

    <Fact>
    Public Sub AMissingArgumentOrServiceGivesMinusOneAndAnErrorEntry()
        Assert.Equal(-1, StartService(Nothing))
        Assert.Contains("Fehler beim Starten des Service", EventLogEntries())
        ' An instance name turns the service looked up into MSSQL$FEHLT. It has no state file, so
        ' the error entry names it.
        Assert.Equal(-1, StartService(Nothing, "(local)\FEHLT"))
        Assert.Contains("MSSQL$FEHLT", EventLogEntries())
    End Sub

    <Fact>
    Public Sub CreateEventSourceRegistersTheSource()
        ' Set in this process as well, so EventLog here uses the same local store as the runs.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & events)
        EventWriter.CreateEventSource()
        Assert.True(EventLog.SourceExists(EventWriter.EVENTSOURCE))
        Assert.Equal("Application", EventLog.LogNameFromSourceName(EventWriter.EVENTSOURCE, "."))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        sql.Kill()
        Directory.Delete(services, True)
    End Sub
End Class
