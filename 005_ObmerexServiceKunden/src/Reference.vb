Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumAnkauf_Liste_Monat_Datei_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumAnkauf_Liste_Monat_Datei_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    HTML = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CSV = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 3
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumAnkauf_Zusammenfassung_DatumTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumAnkauf_Zusammenfassung_DatumTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AnkaufStart = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AnkaufEnde = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Rechnungsdatum = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumAnkauf_Zusammenfassung_Filter", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumAnkauf_Zusammenfassung_Filter
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    offen = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    abgeschlossen = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    alle = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumDokumentTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumDokumentTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Informationen = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    AGBs = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Selbstauskunft = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Postident = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Leitfaden = 4
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumKlaerungs_Liste_Datei_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumKlaerungs_Liste_Datei_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    HTML = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CSV = 3
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumOP_Liste_Datei_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumOP_Liste_Datei_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    HTML = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CSV = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 3
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumRezeptStatus", [Namespace]:="http://schemas.datacontract.org/2004/07/ObmerexLib.DataContracts")>  _
Public Enum enumRezeptStatus
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    offen = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    freigegeben = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    inVerarbeitung = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    versendet = 3
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumRezept_TP5_A_Ausdruck_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumRezept_TP5_A_Ausdruck_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    HTML = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSEPA_Prenotification_Liste_Datei_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSEPA_Prenotification_Liste_Datei_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    HTML = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSammelrechnung_TP5_Buchungsunterlage_ReportFormat", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSammelrechnung_TP5_Buchungsunterlage_ReportFormat
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Sammelrechnung = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Rezept = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Position = 2
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSortDirection", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSortDirection
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [ASC] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DESC = 1
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Abschuesse", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Abschuesse
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Datum = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Rechnungsnummer = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Gebuehr = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Sonstiges = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Kontoausgleich = 5
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Ankaeufe", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Ankaeufe
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumAuszahlung = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumAusgleich = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumStart = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumEnde = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumVersendet = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Sammelrechnungsnummer = 6
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Minderung = 7
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Gebuehr = 8
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag = 9
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Klaerungsliste", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Klaerungsliste
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Valuta = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Buchungstext = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Verwendungszweck = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Auftraggeber = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag = 5
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Leistungen_TP5_A", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Leistungen_TP5_A
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Positionsnummer = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Bezeichnung = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Merkmal = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Preis = 4
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_OPListe", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_OPListe
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumAuszahlung = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    DatumAusgleich = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Sammelrechnungsnummer = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Minderung = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Gebuehr = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag_Eingang = 6
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag_offen = 7
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag = 8
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Rezepte_TP5_A", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Rezepte_TP5_A
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Versicherter = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Kostentraeger = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Krankenkasse = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Positionen = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Datum_Verordnet = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Datum_Verarbeitet = 6
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Rechnungsbetrag = 7
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Bruttobetrag = 8
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Sammelrechnung_TP5", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Sammelrechnung_TP5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Sammelrechnungsnummer = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Rechnungsdatum = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Versanddatum = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Kostentraeger = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag_Brutto = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag_Rechnung = 6
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Umsaetze", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Umsaetze
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Auszugsdatum = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Valuta = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Buchungstext = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Verwendungszweck = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Auftraggeber = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Betrag = 6
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumSort_Versicherte", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumSort_Versicherte
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    [Default] = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PLZ = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Ort = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Versichertennummer = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Nachname = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Vorname = 5
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Geburtsdatum = 6
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Krankenkasse = 7
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumUmsatz_Details_Datei_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumUmsatz_Details_Datei_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 1
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="enumUmsatz_Liste_Datei_ReportTyp", [Namespace]:="http://www.obmerex.de")>  _
Public Enum enumUmsatz_Liste_Datei_ReportTyp
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    PDF = 0
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    HTML = 1
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    XML = 2
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CSV = 3
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    MT940 = 4
    
    '''<remarks/>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Datev = 5
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_AbschlussEintrag", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _AbschlussEintrag
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Abschluss_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Abschluss_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Abschluss_RechnungResponse", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Abschluss_RechnungResponse
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Abschluss_VerbindlichkeitsAbschlussResponse", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Abschluss_VerbindlichkeitsAbschlussResponse
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Abschluss_VerbindlichkeitsListeResponse", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Abschluss_VerbindlichkeitsListeResponse
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_AnkaufEintrag", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _AnkaufEintrag
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Ankauf_Liste_Monat_Datei_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Ankauf_Liste_Monat_Datei_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Ankauf_Liste_Monat_Datei_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Ankauf_Liste_Monat_Datei_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Ankauf_Liste_Monat_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Ankauf_Liste_Monat_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Ankauf_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Ankauf_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Ankauf_Zusammenfassung", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Ankauf_Zusammenfassung
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Bankverbindung", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Bankverbindung
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Benutzer", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Benutzer
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Dokument_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Dokument_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Dokument_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Dokument_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Einrichtung", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Einrichtung
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_EinrichtungBerechtigung", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _EinrichtungBerechtigung
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_EinrichtungKonditionen", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _EinrichtungKonditionen
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Einrichtung_Ankauf_Zusammenfassung_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Einrichtung_Ankauf_Zusammenfassung_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_EinrichtungsInfo", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _EinrichtungsInfo
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Gesamtrechnung_TP5", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Gesamtrechnung_TP5
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Klaerungs_Liste_Datei_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Klaerungs_Liste_Datei_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Klaerungs_Liste_Datei_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Klaerungs_Liste_Datei_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Klaerungs_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Klaerungs_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_KlaerungslistenEintrag", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _KlaerungslistenEintrag
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Kostenvoranschlag_TP5_A_Ausdruck_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Kostenvoranschlag_TP5_A_Ausdruck_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Kostenvoranschlag_TP5_A_Ausdruck_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Kostenvoranschlag_TP5_A_Ausdruck_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Leistung_TP5_A", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Leistung_TP5_A
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Leistung_TP5_A_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Leistung_TP5_A_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_OPListenEintrag", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _OPListenEintrag
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_OP_Liste_Datei_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _OP_Liste_Datei_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_OP_Liste_Datei_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _OP_Liste_Datei_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_OP_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _OP_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Position_TP5_A", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Position_TP5_A
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Rezept_Info", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Rezept_Info
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Rezept_TP5_A", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Rezept_TP5_A
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Rezept_TP5_A_Ausdruck_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Rezept_TP5_A_Ausdruck_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Rezept_TP5_A_Ausdruck_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Rezept_TP5_A_Ausdruck_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Rezept_TP5_A_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Rezept_TP5_A_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_SEPA_Prenotification", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _SEPA_Prenotification
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_SEPA_Prenotification_Liste_Datei_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _SEPA_Prenotification_Liste_Datei_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_SEPA_Prenotification_Liste_Datei_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _SEPA_Prenotification_Liste_Datei_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_SEPA_Prenotification_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _SEPA_Prenotification_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_Beleg_Etiketten_Ausdruck_Rechnungsdatum_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_Beleg_Etiketten_Ausdruck_Rechnungsdatum_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_Beleg_Etiketten_Ausdruck_Rechnungsdatum_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_Beleg_Etiketten_Ausdruck_Rechnungsdatum_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_Beleg_Etiketten_Ausdruck_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_Beleg_Etiketten_Ausdruck_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_Beleg_Etiketten_Ausdruck_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_Beleg_Etiketten_Ausdruck_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Begleitzettel_Rechnungsdatum_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Begleitzettel_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Begleitzettel_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Begleitzettel_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Begleitzettel_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Buchungsunterlage_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Buchungsunterlage_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Buchungsunterlage_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Buchungsunterlage_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Rechnung_Rechnungsdatum_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Rechnung_Rechnungsdatum_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Rechnung_Rechnungsdatum_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Rechnung_Rechnungsdatum_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Rechnung_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Rechnung_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Sammelrechnung_TP5_Rechnung_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Sammelrechnung_TP5_Rechnung_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_SoftwareVersionResponse", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _SoftwareVersionResponse
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_System_Meldung_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _System_Meldung_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_UmsatzDetails", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _UmsatzDetails
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_UmsatzEintrag", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _UmsatzEintrag
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Umsatz_Details_Datei_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Umsatz_Details_Datei_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Umsatz_Details_Datei_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Umsatz_Details_Datei_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Umsatz_Liste_Datei_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Umsatz_Liste_Datei_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Umsatz_Liste_Datei_Response", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Umsatz_Liste_Datei_Response
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Umsatz_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Umsatz_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Upload_Sammelrechnung_EDIFACT_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Upload_Sammelrechnung_EDIFACT_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Upload_Sammelrechnung_EDIFACT_TP3_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Upload_Sammelrechnung_EDIFACT_TP3_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Upload_Sammelrechnung_EDIFACT_TP5_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Upload_Sammelrechnung_EDIFACT_TP5_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Upload_Sammelrechnung_XML_TP3_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Upload_Sammelrechnung_XML_TP3_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Upload_Sammelrechnung_XML_TP5_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Upload_Sammelrechnung_XML_TP5_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Versicherten_Liste_Request", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Versicherten_Liste_Request
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute(Name:="_Versicherter", [Namespace]:="http://www.obmerex.de")>  _
Partial Public Class _Versicherter
    Implements System.Runtime.Serialization.IExtensibleDataObject
    
    '''<remarks/>
    Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
End Class
