Imports System.ServiceModel
Imports Obmerex.ServiceKunden

' Calls a few operations of the customer web service at ADDRESS through a WCF channel and prints
' what comes back. Usage: ObmerexServiceKunden.Example ADDRESS
Module Program
    Sub Main(ByVal args As String())
        Dim factory As New ChannelFactory(Of IServiceKunden)(New BasicHttpBinding(), New EndpointAddress(args(0)))
        Dim service As IServiceKunden = factory.CreateChannel()
        Console.WriteLine("_GetSoftwareVersion: " & service._GetSoftwareVersion("Praxisprogramm", "1.0").GetType().Name)
        Console.WriteLine("_IK_zu_Einrichtungsnummer: " & service._IK_zu_Einrichtungsnummer("123456789"))
        Console.WriteLine("_Benutzer_SchreibeDaten: " & service._Benutzer_SchreibeDaten(New _Benutzer()).GetType().Name)
        Console.WriteLine("_Benutzer_LeseDaten: " & service._Benutzer_LeseDaten().GetType().Name)
        Console.WriteLine("_Benutzer_Einrichtungen_Liste: " & service._Benutzer_Einrichtungen_Liste().Length & " Einträge")
        factory.Close()
    End Sub
End Module
