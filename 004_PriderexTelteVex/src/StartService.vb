' Makes sure the SQL Server service behind a data source given on the command line is running,
' starting or resuming it when needed, and then checks that the named database can be opened. Main
' reads the arguments and derives the Windows service name from the instance part of the data
' source. It waits out pending service states, and on success passes the arguments to
' CheckDatabase. CheckDatabase builds a connection string, opens it through OpenConnection's retry
' loop and closes it again. Outcomes and errors go to the Application event log through
' EventWriter, and a failed start is also shown in a message box.
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class EventWriter
    Public Const EVENTSOURCE As String = "Dortebex Software"
    ''' <summary>
    ''' Registers the event source under the Application log only when it isn't registered yet, so
    ''' repeated calls change nothing.
    ''' </summary>
    Public Shared Sub CreateEventSource()
        If Not EventLog.SourceExists(EVENTSOURCE) Then
            EventLog.CreateEventSource(EVENTSOURCE, "Application")
        End If
    End Sub
    ''' <summary>
    ''' Each call opens and disposes its own EventLog bound to the shared source; entries default to
    ''' the Error type when no type is passed.
    ''' </summary>
    Public Shared Sub Write(ByVal message As String, Optional ByVal eventLogEntryType As EventLogEntryType = EventLogEntryType.Error)
        Using eventLog As New EventLog
            eventLog.Source = EVENTSOURCE
            eventLog.WriteEntry(message, eventLogEntryType)
        End Using
    End Sub
    ''' <summary>
    ''' The entry holds the exception message, a blank line and the stack trace, always as an Error.
    ''' </summary>
    Public Shared Sub Write(ByVal ex As Exception)
        Using eventLog As New EventLog
            eventLog.Source = EVENTSOURCE
            eventLog.WriteEntry("Es ist ein Fehler aufgetreten: " & ex.Message & ControlChars.NewLine & ControlChars.NewLine & ex.StackTrace, EventLogEntryType.Error)
        End Using
    End Sub
End Class
Public Module StartService
    Const SupportText As String = "Sollte das Problem dann immer noch bestehen, kontaktieren Sie bitte den Support unter 01234/56789-000."
    Friend Function Main() As Integer
        Try
            ' Index 0 is the program path, so the data source is argument 1 and is required; if it
            ' is missing, the IndexOutOfRangeException lands in the Catch below and Main returns
            ' -1. Catalog, user and password are optional and stay empty.
            Dim CommandLineArgs As String() = System.Environment.GetCommandLineArgs
            Dim DataSource As String = CommandLineArgs(1)
            Dim InitialCatalog As String = ""
            Dim UserId As String = ""
            Dim Password As String = ""
            If CommandLineArgs.Length > 2 Then InitialCatalog = CommandLineArgs(2)
            If CommandLineArgs.Length > 3 Then UserId = CommandLineArgs(3)
            If CommandLineArgs.Length > 4 Then Password = CommandLineArgs(4)

            ' A backslash after the first character marks a named instance: "PC01\SQLEXPRESS" has
            ' it at index 4, giving "MSSQL$SQLEXPRESS". Without one, or with a leading backslash,
            ' the default instance's service name is used.
            Dim ServiceName As String = "MSSQLSERVER"
            Dim BackSlash As Integer = DataSource.IndexOf("\"c)
            If BackSlash > 0 Then
                ServiceName = "MSSQL$" & DataSource.Substring(BackSlash + 1)
            End If
            Dim DatenbankDienst As New ServiceController(ServiceName)
            If DatenbankDienst IsNot Nothing Then
                Dim Pausiert = False
                ' Pending states are waited out for up to 60 s; a timeout makes WaitForStatus
                ' throw, which the outer Catch logs. Running leads straight to the database check.
                ' Paused states set the flag so the service is resumed rather than started.
                ' Stopped and StopPending fall through with the flag clear.
                Select Case DatenbankDienst.Status
                    Case ServiceControllerStatus.ContinuePending
                        DatenbankDienst.WaitForStatus(ServiceControllerStatus.Running, New TimeSpan(0, 0, 60))
                        If DatenbankDienst.Status = ServiceControllerStatus.Running Then
                            CheckDatabase(DataSource, InitialCatalog, UserId, Password)
                            Return 0
                        Else
                            Pausiert = True
                        End If
                    Case ServiceControllerStatus.Running
                        CheckDatabase(DataSource, InitialCatalog, UserId, Password)
                        Return 0
                    Case ServiceControllerStatus.Paused
                        Pausiert = True
                    Case ServiceControllerStatus.PausePending
                        DatenbankDienst.WaitForStatus(ServiceControllerStatus.Paused, New TimeSpan(0, 0, 60))
                        If DatenbankDienst.Status = ServiceControllerStatus.Paused Then Pausiert = True
                    Case ServiceControllerStatus.StopPending
                        DatenbankDienst.WaitForStatus(ServiceControllerStatus.Stopped, New TimeSpan(0, 0, 60))
                    Case ServiceControllerStatus.StartPending
                        DatenbankDienst.WaitForStatus(ServiceControllerStatus.Running, New TimeSpan(0, 0, 60))
                        If DatenbankDienst.Status = ServiceControllerStatus.Running Then
                            CheckDatabase(DataSource, InitialCatalog, UserId, Password)
                            Return 0
                        End If
                End Select
                ' Continue resumes a paused service and Start launches a stopped one; both then
                ' get the same 60 s wait.
                If Pausiert Then
                    DatenbankDienst.Continue()
                Else
                    DatenbankDienst.Start()
                End If
                DatenbankDienst.WaitForStatus(ServiceControllerStatus.Running, New TimeSpan(0, 0, 60))
                If DatenbankDienst.Status = ServiceControllerStatus.Running Then
                    EventWriter.Write("Der Datenbankdienst " & ServiceName & " wurde gestartet.", EventLogEntryType.Information)
                    CheckDatabase(DataSource, InitialCatalog, UserId, Password)
                    Return 0
                Else
                    MessageBox.Show("Der Datenbankdienst " & ServiceName & " konnte nicht gestartet werden. Bitte starten Sie den Computer neu." & ControlChars.CrLf &
                                    SupportText, "Datenbankdienst prüfen",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return -1
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a start or wait that throws, is logged with the full
            ' exception text and ends in the -1 below.
            EventWriter.Write("Fehler beim Starten des Service: " & ex.Message & ControlChars.CrLf & ex.ToString, EventLogEntryType.Error)
        End Try
        Return -1
    End Function
    ''' <summary>
    ''' Returns "" when the data source or catalog is empty, and wraps each value in double quotes.
    ''' With no user and no password it uses Windows authentication: ("srv","db","","") gives Data
    ''' Source="srv";Initial Catalog="db";Integrated Security=SSPI;
    ''' </summary>
    Private Function BuildConnectionString(ByVal dataSource As String, ByVal initialCatalog As String, ByVal userId As String, ByVal password As String) As String
        Dim ConnectionString As String = ""
        If dataSource > "" Then
            ConnectionString = ConnectionString & "Data Source=" & ControlChars.Quote & dataSource & ControlChars.Quote & ";"
        Else
            Return ""
        End If
        If initialCatalog > "" Then
            ConnectionString = ConnectionString & "Initial Catalog=" & ControlChars.Quote & initialCatalog & ControlChars.Quote & ";"
        Else
            Return ""
        End If
        If userId > "" Then
            ConnectionString = ConnectionString & "User Id=" & ControlChars.Quote & userId & ControlChars.Quote & ";"
        End If
        If password > "" Then
            ConnectionString = ConnectionString & "Password=" & ControlChars.Quote & password & ControlChars.Quote & ";"
        End If
        If (userId = "") And (password = "") Then
            ConnectionString = ConnectionString & "Integrated Security=SSPI;"
        End If
        Return ConnectionString
    End Function
    ''' <summary>
    ''' Returns -1 for an empty catalog without connecting, 1 when opening throws, and 0 after a
    ''' successful open. Main does not use this value and returns 0 once the check has run.
    ''' </summary>
    Private Function CheckDatabase(dataSource As String, initialCatalog As String, userId As String, password As String) As Integer
        If initialCatalog = "" Then Return -1

        Dim DBConnectionString As String = BuildConnectionString(dataSource, initialCatalog, userId, password)
        Dim DBConnection As New SqlConnection(DBConnectionString)
        Dim DoClose = True
        Try
            ' DoClose tells whether OpenConnection opened the connection itself; only then is it
            ' closed here.
            DoClose = OpenConnection(DBConnection)
        Catch ex As Exception
#If DEBUG Then
            ' The message box appears only in Debug builds; release builds just return 1.
            MessageBox.Show("SQL-Server Datenbankverbindung konnte nicht geöffnet werden" & ControlChars.Cr & ControlChars.Cr & ex.Message,
                            "Start", MessageBoxButtons.OK, MessageBoxIcon.Information)
#End If
            Return 1
        End Try
        If DoClose Then CloseConnection(DBConnection)
        Return 0
    End Function
    Public Sub CloseConnection(connection As SqlConnection)
        If connection.State <> ConnectionState.Closed Then connection.Close()
    End Sub
    ''' <summary>
    ''' Returns True when the connection was closed on entry and has been opened here. Returns False
    ''' when it was in another state on entry and was left as it was.
    ''' </summary>
    Public Function OpenConnection(connection As SqlConnection) As Boolean
        Dim DoOpen As Boolean = True
        Try
            DoOpen = connection.State = ConnectionState.Closed
        Catch ex1 As Exception
            Try
                connection.Open()
                If connection.State = ConnectionState.Open Then
                    Return True
                End If
            Catch ex3 As Exception
                Return False
            End Try
        End Try
        If DoOpen Then
            Dim StartTickCount As Integer = 0
            Dim LastError As SqlException = Nothing
            ' Open is called only while the connection isn't mid-connect. The loop ends once the
            ' state is Open or an exception leaves it.
            Do While connection.State <> ConnectionState.Open
                If connection.State <> ConnectionState.Connecting Then
                    Try
                        connection.Open()
                    Catch ex As SqlException
                        ' Error 4060 is rethrown at once; any other SqlException is kept and the
                        ' open is retried.
                        If ex.Number = 4060 Then Throw ex
                        LastError = ex
                    End Try
                    If connection.State = ConnectionState.Open Then Exit Do
                    ' The 60 s limit counts from the first failed attempt, so the total time is
                    ' that attempt plus up to 60 s more; then the last error is thrown.
                    If StartTickCount = 0 Then
                        StartTickCount = Environment.TickCount
                    Else
                        If (Environment.TickCount - StartTickCount) > 60000 Then Throw LastError
                    End If
                End If
            Loop
        End If
        Return DoOpen
    End Function
End Module
