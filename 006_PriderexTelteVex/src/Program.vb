' Checks whether the SQL Server instance named on the command line is on this machine and whether
' its Windows service is running, and returns the result as an exit code. The argument is split
' into host and instance. The host's DNS addresses are compared with this machine's, and then the
' service status is read. The exit codes are 0 for running, 2 for a host that is not local, -1 for
' any other service state and 1 when an exception occurs.
Imports System.Net
Imports System.ServiceProcess

Public Module TestService

    Friend Function Main() As Integer
        Try
            ' Index 0 is the program path, so this is the first user argument; if it is missing
            ' the call throws and Main returns 1.
            Dim MachineName As String = Environment.GetCommandLineArgs(1)

            Dim localMachine As String = Dns.GetHostName()

            Dim ipThisMachine As IPHostEntry = Dns.GetHostEntry(localMachine)
            Dim SystemName As String = ""
            Dim ipSQLServerName As IPHostEntry = Nothing
            Dim serviceName As String = "MSSQLSERVER"

            ' For example, "SRV\SQLEXPRESS" gives host "SRV" and service "MSSQL$SQLEXPRESS".
            ' Because the test is pos > 0, a leading backslash keeps the whole string as the host.
            Dim pos As Integer = MachineName.IndexOf("\"c)
            If pos > 0 Then
                SystemName = MachineName.Substring(0, pos)
                serviceName = "MSSQL$" + MachineName.Substring(pos + 1)
            Else
                SystemName = MachineName
            End If

            ' Local aliases are replaced by the real host name so that the DNS lookup can resolve
            ' them.
            If SystemName = "(local)" OrElse SystemName = "." Then SystemName = localMachine
            ipSQLServerName = Dns.GetHostEntry(SystemName)

            Dim hostExists = False

            ' The host is local if any of its addresses is a loopback address or matches one of
            ' this machine's.
            For Each ipThis As IPAddress In ipThisMachine.AddressList
                For Each ipSQL As IPAddress In ipSQLServerName.AddressList
                    If ipSQL.Equals(ipThis) OrElse IPAddress.IsLoopback(ipSQL) Then
                        hostExists = True
                        Exit For
                    End If
                Next

                If hostExists = True Then Exit For
            Next

            If hostExists = False Then
                Return 2
            End If

            Dim myService As ServiceController
            myService = New ServiceController(serviceName)

            If Not myService Is Nothing Then
                If myService.Status = ServiceControllerStatus.StartPending Then
                    ' If the service is not running within 60 seconds, this call throws a timeout
                    ' exception, and Main returns 1.
                    myService.WaitForStatus(ServiceControllerStatus.Running,
                                 New TimeSpan(0, 0, 60))
                    If myService.Status = ServiceControllerStatus.Running Then
                        Return 0
                    End If
                ElseIf myService.Status = ServiceControllerStatus.Running Then
                    Return 0
                End If
                ' Stopped, paused and stopping services all end here.
                Return -1
            End If


        Catch ex As Exception
        End Try

        ' Exceptions are swallowed, so a DNS failure or an unknown service name also gives 1.
        Return 1
    End Function

End Module
