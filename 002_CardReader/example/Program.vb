' Opens the card terminal of the CT-API driver DRIVER on PORT and reads the card under the
' progress dialog, printing the bytes read. Usage: CardReader.Example DRIVER PORT (32-bit Mono)
Module Program
    Sub Main(ByVal args As String())
        Dim terminal As New CardReader.CardTerminal(args(0))
        terminal.Port = CInt(args(1))
        Dim data As Byte() = terminal.ReadCard()
        Console.WriteLine(If(data Is Nothing, "Keine Daten gelesen.", BitConverter.ToString(data)))
    End Sub
End Module
