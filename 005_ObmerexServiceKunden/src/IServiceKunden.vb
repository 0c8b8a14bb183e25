' Declares the request-reply service contract that a client proxy uses to call a remote SOAP
' service, covering user accounts, Einrichtung records and permissions, insured persons, TP5
' services and prescriptions, collective and total invoices, closings, Ankauf and Umsatz lists,
' clarification and OP lists, invoice uploads and SEPA prenotifications. The interface has no
' state; each member maps one-to-one to a remote operation through its OperationContract
' attribute, and the server does the actual work. Several groups share one shape: a *_Liste
' operation takes a request object and returns a String array, and a *_LeseDaten operation takes a
' single String identifier and returns a typed record. Option Strict Off allows implicit narrowing
' conversions and late binding in this file, while Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ServiceModel
Imports System.Xml.Serialization


''' <summary>
''' The ConfigurationName is what WCF matches against the contract attribute of an endpoint in the
''' application's configuration, so renaming it breaks endpoint lookup even though the code still
''' compiles. The Namespace becomes the XML namespace of every request and response body and must
''' match the server's. Each operation's Action is built as this namespace plus "/IServiceKunden/"
''' plus the operation name, and its ReplyAction is that Action plus "Response". Some long Action
''' strings further down are joined with &amp;; these are constant expressions, so the result is
''' identical to writing one literal. All operations are synchronous request-reply calls, so each
''' one blocks the caller until the reply or a fault arrives.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceKunden.IServiceKunden", Namespace:="http://www.obmerex.de/serviceKunden")>  _
Public Interface IServiceKunden
    
    ''' <summary>
    ''' The server dispatches on the explicit Action string, not on the VB method name, so renaming
    ''' the method is harmless as long as the Action and ReplyAction stay unchanged. Parameter names
    ''' are not free to change, though: WCF uses them as the child element names inside the request
    ''' wrapper, and XML names are case-sensitive. Here "Software" and "Version" are capitalised,
    ''' unlike most parameters in this contract, and must stay that way. For example, this call
    ''' sends Action ".../IServiceKunden/_GetSoftwareVersion" and expects a reply tagged
    ''' ".../IServiceKunden/_GetSoftwareVersionResponse", which is deserialised into
    ''' _SoftwareVersionResponse.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_GetSoftwareVersion", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_GetSoftwareVersionResponse")>  _
    Function _GetSoftwareVersion(ByVal Software As String, ByVal Version As String) As _SoftwareVersionResponse
    
    ''' <summary>
    ''' This operation takes no parameters, so its request body is an empty wrapper element and only
    ''' the Action identifies the call. The typed _System_Meldung_Response carries the result.
    ''' Because the contract defines no faults, a server-side error reaches the caller as a
    ''' FaultException, and a transport problem reaches it as a CommunicationException or
    ''' TimeoutException thrown from the proxy call. The same applies to every other operation in
    ''' this contract, including those that return only a String.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_System_Meldung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_System_MeldungResponse")>  _
    Function _System_Meldung() As _System_Meldung_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_PasswortAendern", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_PasswortAendernResponse")>  _
    Function _Benutzer_PasswortAendern(ByVal Passwort As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_LeseDatenResponse")>  _
    Function _Benutzer_LeseDaten() As _Benutzer
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_SchreibeDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_SchreibeDatenResponse")>  _
    Function _Benutzer_SchreibeDaten(ByVal benutzer As _Benutzer) As _Benutzer
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_Einrichtungen_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_Einrichtungen_ListeResponse")>  _
    Function _Benutzer_Einrichtungen_Liste() As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_IK_zu_Einrichtungsnummer", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_IK_zu_EinrichtungsnummerResponse")>  _
    Function _IK_zu_Einrichtungsnummer(ByVal ik As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_Einrichtung_Neu", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Benutzer_Einrichtung_NeuResponse")>  _
    Function _Benutzer_Einrichtung_Neu(ByVal einrichtung As _Einrichtung) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_Dokument", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_DokumentResponse")>  _
    Function _Einrichtung_Lese_Dokument(ByVal request As _Dokument_Request) As _Dokument_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseBerechtigung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseBerechtigungResponse")>  _
    Function _Einrichtung_LeseBerechtigung(ByVal einrichtungsnummer As String, ByVal benutzername As String) As _EinrichtungBerechtigung
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SchreibeBerechtigung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SchreibeBerechtigungResponse")>  _
    Function _Einrichtung_SchreibeBerechtigung(ByVal einrichtungBerechtigung As _EinrichtungBerechtigung) As _EinrichtungBerechtigung
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_ListeResponse")>  _
    Function _Einrichtung_Benutzer_Liste(ByVal einrichtungsnummer As String) As _Benutzer()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_Zuordnen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_ZuordnenResponse")>  _
    Function _Einrichtung_Benutzer_Zuordnen(ByVal einrichtungsnummer As String, ByVal benutzername As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_Zuordnung_Trennen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_Zuordnung_TrennenResponse")>  _
    Function _Einrichtung_Benutzer_Zuordnung_Trennen(ByVal einrichtungsnummer As String, ByVal benutzername As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_Neu", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Benutzer_NeuResponse")>  _
    Function _Einrichtung_Benutzer_Neu(ByVal einrichtungsnummer As String, ByVal benutzer As _Benutzer) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseDatenResponse")>  _
    Function _Einrichtung_LeseDaten(ByVal einrichtungsNummer As String) As _Einrichtung
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_FactoringKonto", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_FactoringKontoResponse")>  _
    Function _Einrichtung_Lese_FactoringKonto(ByVal einrichtungsNummer As String) As _Bankverbindung
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SchreibeDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SchreibeDatenResponse")>  _
    Function _Einrichtung_SchreibeDaten(ByVal einrichtung As _Einrichtung) As _Einrichtung
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseInfo", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseInfoResponse")>  _
    Function _Einrichtung_LeseInfo(ByVal einrichtungsNummer As String) As _EinrichtungsInfo
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseKonditionenListe", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseKonditionenListeResponse")>  _
    Function _Einrichtung_LeseKonditionenListe(ByVal einrichtungsNummer As String) As _EinrichtungKonditionen()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseKonditionen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_LeseKonditionenResponse")>  _
    Function _Einrichtung_LeseKonditionen(ByVal einrichtungsNummer As String) As Integer
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SchreibeKonditionen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SchreibeKonditionenResponse")>  _
    Function _Einrichtung_SchreibeKonditionen(ByVal einrichtungsNummer As String, ByVal konditionId As String) As _EinrichtungKonditionen
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankaufzusammenfassung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_AnkaufzusammenfassungResponse")>  _
    Function _Einrichtung_Ankaufzusammenfassung(ByVal request As _Einrichtung_Ankauf_Zusammenfassung_Request) As _Ankauf_Zusammenfassung()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Versicherten_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Versicherten_ListeResponse")>  _
    Function _Einrichtung_Versicherten_Liste(ByVal request As _Versicherten_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_LeseDatenResponse")>  _
    Function _Versicherter_LeseDaten(ByVal versichertenID As String) As _Versicherter
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_SchreibeDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_SchreibeDatenResponse")>  _
    Function _Versicherter_SchreibeDaten(ByVal versicherter As _Versicherter) As _Versicherter
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_LoescheDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_LoescheDatenResponse")>  _
    Function _Versicherter_LoescheDaten(ByVal versichertenID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_Neu", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Versicherter_NeuResponse")>  _
    Function _Versicherter_Neu(ByVal versicherter As _Versicherter) As _Versicherter
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Leistungen_TP5_A_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Leistungen_TP5_A_ListeResponse")>  _
    Function _Einrichtung_Leistungen_TP5_A_Liste(ByVal request As _Leistung_TP5_A_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_LeseDatenResponse")>  _
    Function _Leistung_TP5_A_LeseDaten(ByVal leistungID As String) As _Leistung_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_SchreibeDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_SchreibeDatenResponse")>  _
    Function _Leistung_TP5_A_SchreibeDaten(ByVal leistung As _Leistung_TP5_A) As _Leistung_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_LoescheDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_LoescheDatenResponse")>  _
    Function _Leistung_TP5_A_LoescheDaten(ByVal leistungID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_Neu", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Leistung_TP5_A_NeuResponse")>  _
    Function _Leistung_TP5_A_Neu(ByVal leistung As _Leistung_TP5_A) As _Leistung_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Position_TP5_A_Pruefen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Position_TP5_A_PruefenResponse")>  _
    Function _Position_TP5_A_Pruefen(ByVal verordnungsdatum As Date, ByVal position As _Position_TP5_A) As _Position_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Rezepte_TP5_A_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Rezepte_TP5_A_ListeResponse")>  _
    Function _Einrichtung_Rezepte_TP5_A_Liste(ByVal request As _Rezept_TP5_A_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_LoescheDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_LoescheDatenResponse")>  _
    Function _Rezept_TP5_A_LoescheDaten(ByVal rezeptID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_LeseDatenResponse")>  _
    Function _Rezept_TP5_A_LeseDaten(ByVal rezeptID As String) As _Rezept_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_LeseInfo", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_LeseInfoResponse")>  _
    Function _Rezept_TP5_A_LeseInfo(ByVal rezeptID As String) As _Rezept_Info
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_SchreibeDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_SchreibeDatenResponse")>  _
    Function _Rezept_TP5_A_SchreibeDaten(ByVal rezept As _Rezept_TP5_A) As _Rezept_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_Neu", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_NeuResponse")>  _
    Function _Rezept_TP5_A_Neu(ByVal rezept As _Rezept_TP5_A) As _Rezept_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_Pruefen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_PruefenResponse")>  _
    Function _Rezept_TP5_A_Pruefen(ByVal rezept As _Rezept_TP5_A) As _Rezept_TP5_A
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_Freigeben", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_FreigebenResponse")>  _
    Function _Rezept_TP5_A_Freigeben(ByVal rezeptID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_Freigabe_Rueckgaengig", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_Freigabe_RueckgaengigResponse")>  _
    Function _Rezept_TP5_A_Freigabe_Rueckgaengig(ByVal rezeptID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_Ausdruck", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Rezept_TP5_A_AusdruckResponse")>  _
    Function _Rezept_TP5_A_Ausdruck(ByVal request As _Rezept_TP5_A_Ausdruck_Request) As _Rezept_TP5_A_Ausdruck_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Kostenvoranschlag_TP5_A_Ausdruck", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Kostenvoranschlag_TP5_A_AusdruckResponse")>  _
    Function _Kostenvoranschlag_TP5_A_Ausdruck(ByVal request As _Kostenvoranschlag_TP5_A_Ausdruck_Request) As _Kostenvoranschlag_TP5_A_Ausdruck_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnungen_TP5_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnungen_TP5_ListeResponse")>  _
    Function _Einrichtung_Sammelrechnungen_TP5_Liste(ByVal request As _Sammelrechnung_TP5_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnungen_TP5_Rechnungsdatum_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnungen_TP5_Rechnungsdatum_ListeResponse")>  _
    Function _Einrichtung_Sammelrechnungen_TP5_Rechnungsdatum_Liste(ByVal einrichtungsnummer As String) As Date()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_IDVonSammelrechnungsnummer", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_IDVonSammelrechnungsnummerResponse")>  _
    Function _Sammelrechnung_TP5_IDVonSammelrechnungsnummer(ByVal einrichtungsNummer As String, ByVal sammelRechnungsNummer As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_IDVonRezept", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_IDVonRezeptResponse")>  _
    Function _Sammelrechnung_TP5_IDVonRezept(ByVal RezeptID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_LeseDatenResponse")>  _
    Function _Sammelrechnung_TP5_LeseDaten(ByVal sammelrechnungsID As String) As _Sammelrechnung_TP5
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Gesamtrechnung_TP5_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Gesamtrechnung_TP5_LeseDatenResponse")>  _
    Function _Gesamtrechnung_TP5_LeseDaten(ByVal gesamtRechnungsID As String) As _Gesamtrechnung_TP5
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_Begleitzettel", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_BegleitzettelResponse")>  _
    Function _Sammelrechnung_TP5_Begleitzettel(ByVal request As _Sammelrechnung_TP5_Begleitzettel_Request) As _Sammelrechnung_TP5_Begleitzettel_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_Begleitzettel_RechnungsdatumResponse")>  _
    Function _Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum(ByVal request As _Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum_Request) As _Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_Rechnung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Sammelrechnung_TP5_RechnungResponse")>  _
    Function _Sammelrechnung_TP5_Rechnung(ByVal request As _Sammelrechnung_TP5_Rechnung_Request) As _Sammelrechnung_TP5_Rechnung_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnung_TP5_Rechnung_Rechnungsdatum", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnung_TP5_Rechnung_RechnungsdatumResponse")>  _
    Function _Einrichtung_Sammelrechnung_TP5_Rechnung_Rechnungsdatum(ByVal request As _Sammelrechnung_TP5_Rechnung_Rechnungsdatum_Request) As _Sammelrechnung_TP5_Rechnung_Rechnungsdatum_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnung_TP5_Liste_Rechnungsdatum", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnung_TP5_Liste_RechnungsdatumResponse")>  _
    Function _Einrichtung_Sammelrechnung_TP5_Liste_Rechnungsdatum(ByVal einrichtungsnummer As String, ByVal Rechnungsdatum As Date) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnung_TP5_Buchungsunterlage", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Sammelrechnung_TP5_BuchungsunterlageResponse")>  _
    Function _Einrichtung_Sammelrechnung_TP5_Buchungsunterlage(ByVal request As _Sammelrechnung_TP5_Buchungsunterlage_Request) As _Sammelrechnung_TP5_Buchungsunterlage_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Abschluss_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Abschluss_ListeResponse")>  _
    Function _Einrichtung_Abschluss_Liste(ByVal request As _Abschluss_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseDatenResponse")>  _
    Function _Abschluss_LeseDaten(ByVal abschlussID As String) As _AbschlussEintrag
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseRechnung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseRechnungResponse")>  _
    Function _Abschluss_LeseRechnung(ByVal abschlussID As String) As _Abschluss_RechnungResponse
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseVerbindlichkeitsListe", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseVerbindlichkeitsListeResponse")>  _
    Function _Abschluss_LeseVerbindlichkeitsListe(ByVal abschlussID As String) As _Abschluss_VerbindlichkeitsListeResponse
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseVerbindlichkeitsAbschluss", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Abschluss_LeseVerbindlichkeitsAbschlussResponse")>  _
    Function _Abschluss_LeseVerbindlichkeitsAbschluss(ByVal abschlussID As String) As _Abschluss_VerbindlichkeitsAbschlussResponse
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankauf_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankauf_ListeResponse")>  _
    Function _Einrichtung_Ankauf_Liste(ByVal request As _Ankauf_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankauf_Liste_Monat", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankauf_Liste_MonatResponse")>  _
    Function _Einrichtung_Ankauf_Liste_Monat(ByVal request As _Ankauf_Liste_Monat_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Ankauf_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Ankauf_LeseDatenResponse")>  _
    Function _Ankauf_LeseDaten(ByVal ankaufID As String) As _AnkaufEintrag
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankauf_Liste_Monat_Datei", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Ankauf_Liste_Monat_DateiResponse")>  _
    Function _Einrichtung_Ankauf_Liste_Monat_Datei(ByVal request As _Ankauf_Liste_Monat_Datei_Request) As _Ankauf_Liste_Monat_Datei_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Umsatz_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Umsatz_ListeResponse")>  _
    Function _Einrichtung_Umsatz_Liste(ByVal request As _Umsatz_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Umsatz_Liste_Datei", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Umsatz_Liste_DateiResponse")>  _
    Function _Einrichtung_Umsatz_Liste_Datei(ByVal request As _Umsatz_Liste_Datei_Request) As _Umsatz_Liste_Datei_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Umsatz_Details_Datei", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Umsatz_Details_DateiResponse")>  _
    Function _Umsatz_Details_Datei(ByVal request As _Umsatz_Details_Datei_Request) As _Umsatz_Details_Datei_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Umsatz_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Umsatz_LeseDatenResponse")>  _
    Function _Umsatz_LeseDaten(ByVal umsatzID As String) As _UmsatzEintrag
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Umsatz_LeseDetails", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Umsatz_LeseDetailsResponse")>  _
    Function _Umsatz_LeseDetails(ByVal umsatzID As String) As _UmsatzDetails
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_StartSaldo", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_StartSaldoResponse")>  _
    Function _Einrichtung_Lese_StartSaldo(ByVal einrichtungsnummer As String, ByVal Stichtag As Date) As Decimal
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_EndSaldo", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Lese_EndSaldoResponse")>  _
    Function _Einrichtung_Lese_EndSaldo(ByVal einrichtungsnummer As String, ByVal Stichtag As Date) As Decimal
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Klaerungs_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Klaerungs_ListeResponse")>  _
    Function _Einrichtung_Klaerungs_Liste(ByVal request As _Klaerungs_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_KlaerungslistenEintrag_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_KlaerungslistenEintrag_LeseDatenResponse")>  _
    Function _KlaerungslistenEintrag_LeseDaten(ByVal klaerungslistenID As String) As _KlaerungslistenEintrag
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Klaerungs_Liste_Datei", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Klaerungs_Liste_DateiResponse")>  _
    Function _Einrichtung_Klaerungs_Liste_Datei(ByVal request As _Klaerungs_Liste_Datei_Request) As _Klaerungs_Liste_Datei_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_OP_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_OP_ListeResponse")>  _
    Function _Einrichtung_OP_Liste(ByVal request As _OP_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_OPListenEintrag_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_OPListenEintrag_LeseDatenResponse")>  _
    Function _OPListenEintrag_LeseDaten(ByVal opListenID As String) As _OPListenEintrag
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_OPListenEintrag_Austragen", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_OPListenEintrag_AustragenResponse")>  _
    Function _OPListenEintrag_Austragen(ByVal opListenID As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_OP_Liste_Datei", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_OP_Liste_DateiResponse")>  _
    Function _Einrichtung_OP_Liste_Datei(ByVal request As _OP_Liste_Datei_Request) As _OP_Liste_Datei_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Beleg_Etiketten_Ausdruck", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Beleg_Etiketten_AusdruckResponse")>  _
    Function _Einrichtung_Beleg_Etiketten_Ausdruck(ByVal request As _Sammelrechnung_Beleg_Etiketten_Ausdruck_Request) As _Sammelrechnung_Beleg_Etiketten_Ausdruck_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Beleg_Etiketten_Ausdruck_Rechnungsdatum", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Beleg_Etiketten_Ausdruck_RechnungsdatumResponse")>  _
    Function _Einrichtung_Beleg_Etiketten_Ausdruck_Rechnungsdatum(ByVal request As _Sammelrechnung_Beleg_Etiketten_Ausdruck_Rechnungsdatum_Request) As _Sammelrechnung_Beleg_Etiketten_Ausdruck_Rechnungsdatum_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_EDIFACT", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_EDIFACTResponse")>  _
    Function _Einrichtung_Upload_Sammelrechnung_EDIFACT(ByVal einrichtungsnummer As String, ByVal request As _Upload_Sammelrechnung_EDIFACT_Request, ByVal softwareKennung As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_EDIFACT_TP3", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_EDIFACT_TP3Response")>  _
    Function _Einrichtung_Upload_Sammelrechnung_EDIFACT_TP3(ByVal einrichtungsnummer As String, ByVal request As _Upload_Sammelrechnung_EDIFACT_TP3_Request, ByVal softwareKennung As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_EDIFACT_TP5", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_EDIFACT_TP5Response")>  _
    Function _Einrichtung_Upload_Sammelrechnung_EDIFACT_TP5(ByVal einrichtungsnummer As String, ByVal request As _Upload_Sammelrechnung_EDIFACT_TP5_Request, ByVal softwareKennung As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_XML_TP3", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_XML_TP3Response")>  _
    Function _Einrichtung_Upload_Sammelrechnung_XML_TP3(ByVal einrichtungsnummer As String, ByVal request As _Upload_Sammelrechnung_XML_TP3_Request, ByVal softwareKennung As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_XML_TP5", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Upload_Sammelrechnung_XML_TP5Response")>  _
    Function _Einrichtung_Upload_Sammelrechnung_XML_TP5(ByVal einrichtungsnummer As String, ByVal request As _Upload_Sammelrechnung_XML_TP5_Request, ByVal softwareKennung As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Storno_Uploaded_Sammelrechnung", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_Storno_Uploaded_SammelrechnungResponse")>  _
    Function _Einrichtung_Storno_Uploaded_Sammelrechnung(ByVal einrichtungsnummer As String, ByVal sammelrechnungsnummer As String) As String
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SEPA_Prenotification_Liste", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SEPA_Prenotification_ListeResponse")>  _
    Function _Einrichtung_SEPA_Prenotification_Liste(ByVal request As _SEPA_Prenotification_Liste_Request) As String()
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SEPA_Prenotification_Liste_D" &  _
        "atei", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_Einrichtung_SEPA_Prenotification_Liste_DateiResponse")>  _
    Function _Einrichtung_SEPA_Prenotification_Liste_Datei(ByVal request As _SEPA_Prenotification_Liste_Datei_Request) As _SEPA_Prenotification_Liste_Datei_Response
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_SEPA_Prenotification_LeseDaten", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_SEPA_Prenotification_LeseDatenRespons" &  _
        "e")>  _
    Function _SEPA_Prenotification_LeseDaten(ByVal sepa_Prenotification_ID As String) As _SEPA_Prenotification
    
    '''<remarks/>
    <System.ServiceModel.OperationContractAttribute(Action:="http://www.obmerex.de/serviceKunden/IServiceKunden/_SEPA_Prenotification_LeseDetails", ReplyAction:="http://www.obmerex.de/serviceKunden/IServiceKunden/_SEPA_Prenotification_LeseDetail" &  _
        "sResponse")>  _
    Function _SEPA_Prenotification_LeseDetails(ByVal sepa_Prenotification_ID As String) As _UmsatzDetails
    
End Interface
