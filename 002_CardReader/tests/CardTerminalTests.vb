Imports CardReader.CommandCollection

''' <summary>
''' Runs CardTerminal against the CT-API stand-in libctapi.so (port 1) in a 32-bit process; the
''' card is the file that CTAPI_CARD names.
''' </summary>
Public Class CardTerminalTests
    Private ReadOnly cardFile As String = IO.Path.GetTempFileName()

    Private Function OpenTerminal(ByVal card As String) As CardTerminal
        ' The file is deleted first and written only when card is given, so Nothing means an empty
        ' slot. ReadCardStopsBetweenStepsOnceCanceled relies on this, writing the file later to
        ' insert a card mid-run.
        IO.File.Delete(cardFile)
        If card IsNot Nothing Then IO.File.WriteAllText(cardFile, card)
        Environment.SetEnvironmentVariable("CTAPI_CARD", cardFile)
        Dim terminal As New CardTerminal("libctapi.so")
        terminal.Port = 1
        Return terminal
    End Function

    ''' <summary>
    ''' Builds an expected card answer: the ASCII data followed by SW1 and SW2. For example,
    ''' Reply("ab", &amp;H90, 0) gives 61 62 90 00.
    ''' </summary>
    Private Shared Function Reply(ByVal data As String, ByVal sw1 As Byte, ByVal sw2 As Byte) As Byte()
        Return Text.Encoding.ASCII.GetBytes(data).Concat({sw1, sw2}).ToArray()
    End Function

    ''' <summary>
    ''' Once the dialog shows and condition holds for it, runs action on its UI thread.
    ''' </summary>
    Private Shared Sub OnDialog(ByVal condition As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        ' Polls every 50 ms with no timeout. The thread is a background thread, so a dialog that
        ' never matches cannot keep the test process alive.
        Dim helper As New Threading.Thread(
            Sub()
                Do
                    Threading.Thread.Sleep(50)
                    ' Takes the first open form, so the progress dialog must be the only one open.
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault()
                    ' The condition reads controls, so it runs on the dialog's own thread through
                    ' Invoke. AndAlso skips that call while no form is open yet.
                    If dialog IsNot Nothing AndAlso CBool(dialog.Invoke(Function() condition(dialog))) Then
                        dialog.Invoke(Sub() action(dialog))
                        Exit Do
                    End If
                Loop
            End Sub)
        helper.IsBackground = True
        helper.Start()
    End Sub

    Private Shared Function Control(ByVal dialog As Form, ByVal name As String) As Control
        ' The True argument also searches nested containers. Indexing with (0) throws if no
        ' control has that name.
        Return dialog.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub InitReaderOpensTheServedPortOnlyAndCloseReaderClosesIt()
        Dim terminal = OpenTerminal(Nothing)
        Assert.Equal(0, terminal.InitReader())
        Assert.Equal(0, terminal.CloseReader())
        terminal.Port = 2
        Assert.NotEqual(0, terminal.InitReader())
        terminal.Port = 0
        ' Port 0 is refused by an exception rather than by a nonzero return code like port 2.
        Dim refused = Assert.Throws(Of Exception)(Sub() terminal.InitReader())
        Assert.Contains("Kein Port angegeben", refused.Message)
    End Sub

    <Fact>
    Public Sub RequestJoinsChainedRepliesAndSendsTheLengthReceived()
        Dim data As New String("x"c, 500)
        Dim terminal = OpenTerminal("KVK" & vbLf & data)
        terminal.InitReader()
        terminal.Request(CommandListEnumeration.InsertCard)
        terminal.Request(CommandListEnumeration.SelectKVK)
        ' Le 198: the replies come as 200, 200 and 106 bytes.
        Dim read As Byte() = {0, &HB0, 0, 0, 198}
        ' read is the array that gets sent. The assertion below shows that Request writes the
        ' offset of each follow-up read into bytes 2 and 3 of that same array.
        Dim response = terminal.Request(read, CommandDestination.ICC)
        terminal.CloseReader()
        ' Each chunk keeps its own status bytes. The first two end in 61 00, signalling more data,
        ' and the last ends in 90 00; nothing is stripped when they are joined.
        Dim expected = Reply(data.Substring(0, 198), &H61, 0).Concat(Reply(data.Substring(198, 198), &H61, 0)).Concat(Reply(data.Substring(396), &H90, 0))
        Assert.Equal(expected, response)
        ' The last follow-up read was sent after 400 bytes: 1 * 256 + 144.
        Assert.Equal({CByte(1), CByte(144)}, read.Skip(2).Take(2))
    End Sub

    <Fact>
    Public Sub DefaultTargetSendsTerminalCommandsToTheTerminalAndCardCommandsToTheCard()
        For Each cmd As CommandListEnumeration In [Enum].GetValues(GetType(CommandListEnumeration))
            ' A command whose first (class) byte is 32, that is &H20, goes to the terminal (CT);
            ' every other command goes to the card (ICC).
            Assert.Equal(If(Command(cmd)(0) = 32, CommandDestination.CT, CommandDestination.ICC), DefaultTarget(cmd))
        Next
        Dim terminal = OpenTerminal("KVK" & vbLf & "daten")
        terminal.InitReader()
        Assert.Equal({&H90, 0}, terminal.Request(CommandListEnumeration.ResetCT))
        ' Forcing a terminal command onto the card gives 6E 00, the ISO 7816 status for an
        ' unsupported class. Forcing SelectKVK onto the terminal, below, gives the same answer.
        Assert.Equal({&H6E, 0}, terminal.Request(Command(CommandListEnumeration.ResetCT), CommandDestination.ICC))
        ' A card must be inserted before SelectKVK can answer 90 00.
        terminal.Request(CommandListEnumeration.InsertCard)
        Assert.Equal({&H90, 0}, terminal.Request(CommandListEnumeration.SelectKVK))
        Assert.Equal({&H6E, 0}, terminal.Request(Command(CommandListEnumeration.SelectKVK), CommandDestination.CT))
        terminal.CloseReader()
    End Sub

    <Fact>
    Public Sub ReadCardUnderTheDialogReturnsTheCardsData()
        Dim terminal = OpenTerminal("EGK" & vbLf & "Persoenliche Daten" & vbLf & "Versicherungsdaten")
        Dim data = terminal.ReadCard()
        ' Both records after the type line come back in file order, each ending in its own 90 00.
        ' No other bytes separate them.
        Assert.Equal(Reply("Persoenliche Daten", &H90, 0).Concat(Reply("Versicherungsdaten", &H90, 0)), data)
        ' ReadCard has closed the dialog by the time it returns.
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub ReadCardWithoutCardShowsTheErrorUntilOkIsClicked()
        Dim terminal = OpenTerminal(Nothing)
        Dim shown As String = Nothing
        ' The cancel button reading "Ok" marks the error state. The label is read before the
        ' click, because the click ends ReadCard with Nothing.
        OnDialog(Function(dialog) Control(dialog, "btnCancel").Text = "Ok",
                 Sub(dialog)
                     shown = Control(dialog, "lbStatus").Text
                     CType(Control(dialog, "btnCancel"), Button).PerformClick()
                 End Sub)
        Assert.Null(terminal.ReadCard())
        Assert.Equal("Es wurde keine Chipkarte gefunden.", shown)
    End Sub

    <Fact>
    Public Sub ReadCardStopsBetweenStepsOnceCanceled()
        Dim terminal = OpenTerminal(Nothing)
        ' Abbrechen while the terminal waits for a card; the card comes, and no step follows.
        OnDialog(Function(dialog) Control(dialog, "lbStatus").Text = "Chipkarte wird angefordert",
                 Sub(dialog)
                     CType(Control(dialog, "btnCancel"), Button).PerformClick()
                     ' The card arrives after the cancel click. ReadCard must still return
                     ' Nothing, so cancellation is checked between steps and not only while
                     ' waiting for the card.
                     IO.File.WriteAllText(cardFile, "KVK" & vbLf & "daten")
                 End Sub)
        Assert.Null(terminal.ReadCard())
    End Sub
End Class
