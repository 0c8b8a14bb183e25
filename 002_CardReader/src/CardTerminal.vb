Imports System.Runtime.InteropServices
''' <summary>
''' Wraps the CT-API functions of a driver library loaded at run time. Handles and addresses are
''' held in 32-bit Integers, so this works only in a 32-bit process.
''' </summary>
Public Class CardTerminal
    Private Delegate Function Init(ByVal ctn As Integer, ByVal port As Integer) As Byte
    Private Delegate Function Close(ByVal ctn As Integer) As Byte
    ''' <summary>
    ''' cmd and resp are raw addresses. lenr is in/out: the buffer size on entry, the received
    ''' byte count on return.
    ''' </summary>
    Private Delegate Function Data(ByVal ctn As Integer, ByRef dad As Integer, ByRef sad As Integer, ByVal lenc As Integer, ByVal cmd As Integer, ByRef lenr As Integer, ByVal resp As Integer) As Byte

    ' Adresse der Funktion über GetProcAddress holen
    Private Declare Function GetProcAddress Lib "kernel32" Alias "GetProcAddress" (ByVal ModuleHandle As Integer, ByVal ProcName As String) As IntPtr

    ' Die DLL wird vom Betriebssystem geladen. 2 Möglichkeiten
    '    statisch (DllImport) oder
    '    dynamisch (LoadLibrary)
    ' Dynamisch laden
    Private Declare Auto Function LoadLibrary Lib "kernel32" (ByVal LibFilePath As String) As Integer
    Private Declare Function FreeLibrary Lib "kernel32" (ByVal ModuleHandle As Integer) As Integer 'free lib

    'copy command to memory for dll to read
    Private Declare Sub copymemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal hpvDest As Integer, ByVal hpvSource As Integer, ByVal cbCopy As Integer)

    ' Nach dem Laden der DLL wird die Adresse (Handle) gemerkt
    Private ModuleHandle As Integer

    Public Enum enMode
        Mobil
        Stationaer
    End Enum

    ''' <summary>
    ''' A failed load leaves ModuleHandle at 0 without raising an error. The failure shows only
    ''' at the first CT_ call, when no function address is found.
    ''' </summary>
    Public Sub New(ByVal fileName As String)
        ModuleHandle = LoadLibrary(fileName)
    End Sub

    Private Overloads Function CT_Init(ByVal ctn As Integer, ByVal port As Integer) As Byte
        Dim lpProcAddress As IntPtr

        ' Pointer auf die DLL-Funktion Ermitteln
        lpProcAddress = GetProcAddress(ModuleHandle, "CT_init")
        ' Funktion Ausführen
        Dim delFunction As System.Delegate = Marshal.GetDelegateForFunctionPointer(lpProcAddress, GetType(Init))

        ' Funktion aufrufen indem die Laufzeit (Runtime) aktiviert wird.
        ' das Ergebnis in ein Byte konvertieren
        Return delFunction.DynamicInvoke(ctn, port)
    End Function

    Private Overloads Function CT_close(ByVal ctn As Integer) As Byte
        Dim lpProcAddress As IntPtr

        ' Pointer auf die DLL-Funktion Ermitteln
        lpProcAddress = GetProcAddress(ModuleHandle, "CT_close")
        ' Funktion Ausführen
        Dim delFunction As System.Delegate = Marshal.GetDelegateForFunctionPointer(lpProcAddress, GetType(Close))

        ' Funktion aufrufen indem die Laufzeit (Runtime) aktiviert wird.
        ' das Ergebnis in ein Byte konvertieren
        Return delFunction.DynamicInvoke(ctn)
    End Function

    Private Overloads Function CT_data(ByVal ctn As Integer, ByRef dad As Integer, _
                                       ByRef sad As Integer, ByVal lenc As Integer, _
                                       ByRef cmd() As Byte, ByRef lenr As Integer, ByRef resp() As Byte) As Byte
        Dim lpProcAddress As IntPtr

        Dim rValue As Object
        Dim targs(6) As Object

        ' Pointer auf die DLL-Funktion Ermitteln
        lpProcAddress = GetProcAddress(ModuleHandle, "CT_data")
        ' Funktion Ausführen
        Dim delFunction As System.Delegate = Marshal.GetDelegateForFunctionPointer(lpProcAddress, GetType(Data))

        targs(0) = ctn
        targs(1) = dad
        targs(2) = sad
        targs(3) = lenc
        ' VarPtr's own pin ends when it returns, so cmd and resp stay pinned here until the
        ' driver has returned; otherwise the garbage collector may move them during the call.
        Dim cmdPin As GCHandle = GCHandle.Alloc(cmd, GCHandleType.Pinned)
        Dim respPin As GCHandle = GCHandle.Alloc(resp, GCHandleType.Pinned)
        Try
            targs(4) = VarPtr(cmd)
            ' DynamicInvoke writes the driver's ByRef results back into targs, so the received
            ' length is copied out of targs(5) after the call.
            targs(5) = lenr
            targs(6) = VarPtr(resp)
            ' Funktion aufrufen indem die Laufzeit (Runtime) aktiviert wird.
            rValue = delFunction.DynamicInvoke(targs)
        Finally
            cmdPin.Free()
            respPin.Free()
        End Try
        ' das Ergebnis in ein Byte konvertieren
        lenr = targs(5)
        Return rValue

    End Function

    ' Rückgabe der Speicheradresse eines Objekts
    Function VarPtr(ByVal e As Object) As Integer
        Dim gc As GCHandle = GCHandle.Alloc(e, GCHandleType.Pinned)
        VarPtr = gc.AddrOfPinnedObject.ToInt32
        gc.Free()
    End Function

    ''' <summary>
    ''' Port must be set first, because 0 is rejected. The same Ctn must be kept for every later
    ''' Request and for CloseReader, since all calls pass _ctn.
    ''' </summary>
    Public Function InitReader() As Integer
        If Port = 0 Then
            Throw New Exception("Es ist ein Fehler beim Initialisieren des Kartenlesers aufgetreten: Kein Port angegeben.")
        End If

        Return CT_Init(_ctn, Me.Port)
    End Function

    Public Function CloseReader() As Integer
        Return CT_close(_ctn)
    End Function

    'Card terminal modus (mobil or stationaer)
    Public Property Modus As enMode = enMode.Stationaer
    Private _ctn As Integer = 0
    Private _port As Integer = 0

    Public Property Port As Integer
        Get
            Return _port
        End Get
        Set(value As Integer)
            _port = value
        End Set
    End Property

    Public Property Ctn As Integer
        Get
            Return _ctn
        End Get
        Set(value As Integer)
            _ctn = value
        End Set
    End Property

    Public Function Request(ByVal cmd As CommandCollection.CommandListEnumeration) As Byte()
        Return Request(CommandCollection.Command(cmd), CommandCollection.DefaultTarget(cmd))
    End Function

    ''' <summary>
    ''' Sends cmd and collects the reply, including the two trailing status bytes. While the
    ''' reply ends in 0x61 0x00, cmd is resent with bytes 2 and 3 set from the length received
    ''' so far, and the new part is appended. cmd needs at least four bytes and is changed in
    ''' place. For the enum overload it is the shared array in CommandCollection.
    ''' </summary>
    Public Function Request(ByVal cmd As Byte(), ByVal dest As CommandCollection.CommandDestination) As Byte()
        Const CMD_BUFFER_LEN As Integer = 2048
        Dim responseBuffer As Byte()
        Dim response As Byte() = Nothing
        Dim responseLength As Integer = CMD_BUFFER_LEN
        Dim contentLength As Integer = 0
        Dim rc As Integer

        Do
            ' An upper bound of 2048 gives 2049 bytes, one more than responseLength announces
            ' to the driver. The driver sets responseLength to the count received, so each call
            ' announces the buffer size anew.
            ReDim responseBuffer(CMD_BUFFER_LEN)
            responseLength = CMD_BUFFER_LEN
            If Not response Is Nothing Then
                ' Example: 258 bytes received so far gives bytes 1 and 2.
                cmd(2) = response.Length \ 256
                cmd(3) = response.Length Mod 256
            End If
            ' The destination address is the enum value (ICC 0, CT 1). Source address 2 is the
            ' host.
            rc = CT_data(_ctn, CInt(dest), 2, cmd.Length, cmd, responseLength, responseBuffer)
            ' Any nonzero return counts as failure, adds no bytes and ends the loop.
            If rc Then
                ReDim responseBuffer(-1)
            Else            ' gelesene daten ausgeben
                ReDim Preserve responseBuffer(responseLength - 1)
            End If
            response = MergeData(response, responseBuffer)
            If response.Length > 0 Then
                ' The last two bytes are read as one number. For example, 0x90 0x00 gives
                ' 0x9000, which ends the loop. An empty reply gives 0 and also ends it.
                contentLength = response(response.Length - 2) * 256 + response(response.Length - 1)
            Else
                contentLength = 0
            End If
        Loop While contentLength = &H6100 AndAlso rc = 0

        Return response
    End Function

    ''' <summary>
    ''' Appends array2 to array1. A Nothing array1 yields a copy of array2. array2 must not be
    ''' Nothing.
    ''' </summary>
    Private Function MergeData(ByVal array1 As Byte(), ByVal array2 As Byte()) As Byte()
        Dim target As Integer

        If array1 Is Nothing Then
            ReDim array1(0 To array2.Length - 1)
            target = 0
        Else
            target = array1.Length
            ReDim Preserve array1(0 To array1.Length + array2.Length - 1)
        End If
        For i As Integer = 0 To array2.Length - 1
            array1(i + target) = array2(i)
        Next

        Return array1
    End Function

    ''' <summary>
    ''' Reads the card in the terminal under the progress dialog frmProcess. The dialog is shown
    ''' modally while a worker thread runs the session, from InitReader to CloseReader. Returns
    ''' the replies of the read commands joined, or Nothing after an error or a cancel.
    ''' </summary>
    Public Function ReadCard() As Byte()
        Dim data As Byte() = Nothing
        Using form As New frmProcess
            Dim worker As New Threading.Thread(Sub() data = ReadCardSession(form))
            worker.IsBackground = True
            AddHandler form.Shown, Sub() worker.Start()
            form.ShowDialog()
            worker.Join()
        End Using
        Return data
    End Function

    Private Function ReadCardSession(ByVal form As frmProcess) As Byte()
        Dim data As Byte() = Nothing
        Dim opened As Boolean = False
        Try
            ReadCardStep(form, "Kartenleser wird geöffnet")
            If InitReader() <> 0 Then Throw New Exception("Der Kartenleser konnte nicht geöffnet werden.")
            opened = True
            ReadCardStep(form, "Kartenleser wird zurückgesetzt", CommandCollection.CommandListEnumeration.ResetCT)
            ' A memory card (KVK) answers 90 00, a processor card (eGK) 90 01.
            Dim card As Byte() = ReadCardStep(form, "Chipkarte wird angefordert", CommandCollection.CommandListEnumeration.InsertCard)
            If card(card.Length - 1) = 0 Then
                ReadCardStep(form, "Krankenversichertenkarte wird ausgewählt", CommandCollection.CommandListEnumeration.SelectKVK)
                data = ReadCardStep(form, "Krankenversichertenkarte wird gelesen", CommandCollection.CommandListEnumeration.ReadKVK)
            Else
                ReadCardStep(form, "Gesundheitskarte wird ausgewählt", CommandCollection.CommandListEnumeration.SelectEGK)
                data = ReadCardStep(form, "Persönliche Daten werden gelesen", CommandCollection.CommandListEnumeration.ReadEGK1)
                data = MergeData(data, ReadCardStep(form, "Versicherungsdaten werden gelesen", CommandCollection.CommandListEnumeration.ReadEGK2))
            End If
            ReadCardStep(form, "Chipkarte wird ausgeworfen", CommandCollection.CommandListEnumeration.RemoveCard)
            ReadCardStep(form, "Kartenleser wird geschlossen")
        Catch ex As OperationCanceledException
            data = Nothing
        Catch ex As Exception
            data = Nothing
            form.ShowError(ex.Message)
            ' The dialog's button, now "Ok", sets Canceled and closes the dialog itself.
            Do Until form.Canceled
                Threading.Thread.Sleep(50)
            Loop
            If opened Then CloseReader()
            Return data
        End Try
        If opened Then CloseReader()
        form.SetbCanceled(True)
        form.CloseForm()
        Return data
    End Function

    ''' <summary>
    ''' One step of ReadCard: stops once the dialog is canceled, reports the step and sends the
    ''' command, if any. A reply that does not end in 90 xx is an error.
    ''' </summary>
    Private Function ReadCardStep(ByVal form As frmProcess, ByVal message As String, Optional ByVal cmd As CommandCollection.CommandListEnumeration? = Nothing) As Byte()
        If form.Canceled Then Throw New OperationCanceledException
        form.ShowMessage(message)
        If cmd Is Nothing Then Return Nothing
        Dim resp As Byte() = Request(cmd.Value)
        If resp.Length < 2 OrElse resp(resp.Length - 2) <> &H90 Then
            If cmd = CommandCollection.CommandListEnumeration.InsertCard Then Throw New Exception("Es wurde keine Chipkarte gefunden.")
            Throw New Exception(message & ": Fehler " & BitConverter.ToString(resp))
        End If
        Return resp
    End Function

End Class
