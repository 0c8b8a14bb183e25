''' <summary>
''' Runs TestService.exe as a process with a service state folder (the ServiceProcess stand-in).
''' </summary>
Public Class TestServiceTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder for each test instance. Each file in it is named after a service and holds
    ''' that service's state.
    ''' </summary>
    Private ReadOnly services As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    Private Function TestService(ByVal dataSource As String, Optional ByVal service As String = "MSSQLSERVER", Optional ByVal state As String = "Running") As Integer
        ' The state file is written before every run, so one folder serves several calls with
        ' different states.
        File.WriteAllText(Path.Combine(services, service), state)
        Dim info As New ProcessStartInfo("mono", $"""{Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestService.exe")}"" ""{dataSource}""") With {.UseShellExecute = False}
        info.EnvironmentVariables("SERVICE_STATE_DIR") = services
        Dim run = Process.Start(info)
        run.WaitForExit()
        ' On Unix the exit code arrives as one unsigned byte, so 255 is mapped back to -1.
        Return If(run.ExitCode > 127, run.ExitCode - 256, run.ExitCode)
    End Function

    <Fact>
    Public Sub TheLocalServiceRunningGivesZeroStoppedMinusOne()
        Assert.Equal(0, TestService("(local)"))
        Assert.Equal(-1, TestService("(local)", state:="Stopped"))
        ' This machine under the other names a data source gives it.
        Assert.Equal(0, TestService("localhost"))
        Assert.Equal(0, TestService("."))
    End Sub

    <Fact>
    Public Sub AnInstanceChecksItsOwnService()
        ' An instance name in the data source makes the check look at MSSQL$ plus that name.
        Assert.Equal(0, TestService("(local)\PRAXIS", "MSSQL$PRAXIS"))
    End Sub

    <Fact>
    Public Sub AnotherHostGivesTwoAndAnUnknownNameOne()
        ' A neighbour of this machine's own address, worked out here.
        Dim own = Net.Dns.GetHostEntry(Net.Dns.GetHostName()).AddressList.First(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork).GetAddressBytes()
        own(3) = CByte(own(3) Mod 200 + 10)
        Assert.Equal(2, TestService(New Net.IPAddress(own).ToString()))
        ' .invalid is a reserved name that never resolves, giving exit code 1.
        Assert.Equal(1, TestService("gibt-es-nicht.invalid"))
    End Sub

    <Fact>
    Public Sub EventWriterRegistersTheSourceAndWritesAnException()
        ' The log goes into the services folder, which Dispose deletes.
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & services)
        EventWriter.CreateEventSource()
        Assert.Equal("Application", EventLog.LogNameFromSourceName(EventWriter.EVENTSOURCE, "."))
        EventWriter.Write(New InvalidOperationException("Dienst fehlt"))
        Dim entry = New EventLog("Application").Entries.Cast(Of EventLogEntry).Last()
        Assert.Equal(EventLogEntryType.Error, entry.EntryType)
        ' Only the prefix and the empty line after the message are checked; the rest of the entry
        ' is not.
        Assert.StartsWith("Es ist ein Fehler aufgetreten: Dienst fehlt" & vbCrLf & vbCrLf, entry.Message)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(services, True)
    End Sub
End Class
