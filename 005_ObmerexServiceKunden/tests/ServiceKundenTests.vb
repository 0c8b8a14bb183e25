Imports System.Runtime.Serialization
Imports System.ServiceModel

''' <summary>
''' Calls IServiceKunden through a ChannelFactory channel against the ObmerexService stand-in.
''' </summary>
Public Class ServiceKundenTests
    Implements IDisposable

    Private ReadOnly output As New Text.StringBuilder
    Private ReadOnly stub As Process
    Private ReadOnly factory As ChannelFactory(Of IServiceKunden)
    Private ReadOnly service As IServiceKunden

    Public Sub New()
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        stub = Process.Start(New ProcessStartInfo("mono", $"""{IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ObmerexService.exe")}"" {port}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler stub.OutputDataReceived,
            Sub(sender, e)
                SyncLock output
                    output.AppendLine(e.Data)
                End SyncLock
            End Sub
        stub.BeginOutputReadLine()
        Said("listening")
        ' BasicHttpBinding sends SOAP over plain HTTP to the .svc path on the chosen port.
        factory = New ChannelFactory(Of IServiceKunden)(New BasicHttpBinding(), New EndpointAddress($"http://127.0.0.1:{port}/ServiceKunden.svc"))
        service = factory.CreateChannel()
    End Sub

    ''' <summary>
    ''' Waits up to ten seconds for the stand-in to print text.
    ''' </summary>
    Private Function Said(ByVal text As String) As Boolean
        For i = 1 To 200
            SyncLock output
                If output.ToString().Contains(text) Then Return True
            End SyncLock
            Threading.Thread.Sleep(50)
        Next
        Return False
    End Function

    <Fact>
    Public Sub StringArgumentsGoUnderTheContractsElementNamesAndTheResultComesBack()
        Assert.IsType(Of _SoftwareVersionResponse)(service._GetSoftwareVersion("Praxisprogramm", "1.0"))
        Assert.Equal("123456789", service._IK_zu_Einrichtungsnummer("123456789"))
        Assert.True(Said("_GetSoftwareVersion(Software=Praxisprogramm, Version=1.0)"))
    End Sub

    <Fact>
    Public Sub AnObjectWrittenAndReadBackKeepsMembersTheClientDoesNotDeclare()
        Dim serializer As New DataContractSerializer(GetType(_Benutzer))
        ' The XML carries a Benutzername element. After being written to the service and read
        ' back, it must still show up when the returned object is serialized again.
        Dim benutzer = CType(serializer.ReadObject(Xml.XmlReader.Create(New IO.StringReader(
            "<_Benutzer xmlns=""http://www.obmerex.de""><Benutzername>anna</Benutzername></_Benutzer>"))), _Benutzer)
        service._Benutzer_SchreibeDaten(benutzer)
        Dim text As New Text.StringBuilder
        Using writer = Xml.XmlWriter.Create(text)
            serializer.WriteObject(writer, service._Benutzer_LeseDaten())
        End Using
        Assert.Contains("<Benutzername>anna</Benutzername>", text.ToString())
    End Sub

    <Fact>
    Public Sub ResultsComeBackTyped()
        ' Empty results arrive as empty typed arrays, and numbers as a zero Decimal and a zero
        ' Integer, not as Nothing.
        Assert.Equal(New String() {}, service._Benutzer_Einrichtungen_Liste())
        Assert.Equal(New Date() {}, service._Einrichtung_Sammelrechnungen_TP5_Rechnungsdatum_Liste("4711"))
        Assert.Equal(0D, service._Einrichtung_Lese_StartSaldo("4711", #1/1/2026#))
        Assert.Equal(0, service._Einrichtung_LeseKonditionen("4711"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        stub.Kill()
    End Sub
End Class
