''' <summary>
''' Writes messages and exceptions to the Windows Application event log under one fixed source name.
''' CreateEventSource registers that source under Application only when it is not yet present. Each
''' Write opens a short-lived EventLog, sets the source and writes one entry, with Error as the
''' default type. Exceptions are written as a German prefix, the message, a blank line and the stack
''' trace.
''' </summary>
Public Class EventWriter

    Public Const EVENTSOURCE As String = "Dortebex Software"

    Public Shared Sub CreateEventSource()
        If EventLog.SourceExists(EVENTSOURCE) = False Then
            EventLog.CreateEventSource(EVENTSOURCE, "Application")
        End If
    End Sub

    Public Shared Sub Write(ByVal message As String, Optional ByVal eventLogEntryType As EventLogEntryType = EventLogEntryType.Error)
        Using el As EventLog = New EventLog()
            el.Source = EVENTSOURCE
            el.WriteEntry(message, eventLogEntryType)
        End Using
    End Sub

    Public Shared Sub Write(ByVal ex As Exception)
        Using el As EventLog = New EventLog()
            el.Source = EVENTSOURCE
            el.WriteEntry("Es ist ein Fehler aufgetreten: " & ex.Message & vbCrLf & vbCrLf & ex.StackTrace, EventLogEntryType.Error)
        End Using
    End Sub
End Class
