' Declares the XML data classes exchanged with a SOAP web service, plus the event-arguments class
' that carries the result of one asynchronous call. Each class is a set of private backing fields
' exposed through plain get/set properties. XmlSerializer reads and writes these properties by
' name, so an element is named after its property unless an attribute sets another name. Larger
' records such as eRezeptErfassung, eRezeptVerordner and abgabeErfassungAenderung hold the smaller
' ones (verordnung, dosierung, dosis, ekvkPatient and others) as nested child elements. No member
' validates, converts or defaults anything, so every rule about content is left to the code that
' fills these objects and to the remote service.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace REZ
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptErfassung
        
        ''' <summary>
        ''' Holds one outgoing record: patient identity, prescriber details, an optional binary
        ''' attachment and a list of verordnung entries. Every reference-typed field starts as
        ''' Nothing, and XmlSerializer leaves out an element whose value is Nothing, so only what
        ''' the caller assigns appears in the message. The class never checks that its fields agree
        ''' with each other; for example, svnr and ekvkPatient may both be set or both be empty.
        ''' </summary>
        Private anschriftPatientField As adressdaten
        
        ''' <summary>
        ''' Kept as a raw byte array and turned into base64 text only at serialization time, through
        ''' the attribute on the attachment property.
        ''' </summary>
        Private attachmentField() As Byte
        
        Private cardTokenField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private emedIdField As String
        
        Private fachgebietField As String
        
        Private kvtField As String
        
        ''' <summary>
        ''' The birth date is a String, so no parsing or range check happens here; whatever text the
        ''' caller assigns is sent as it stands, and a malformed value is rejected only by the
        ''' service, if at all.
        ''' </summary>
        Private patientGeburtsdatumField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        Private svnrField As String
        
        ''' <summary>
        ''' Both svnr and svnrAbgeleitet are independent Strings; nothing here requires one of them
        ''' or prevents both, so the caller decides which one to fill.
        ''' </summary>
        Private svnrAbgeleitetField As String
        
        Private verordnerTelefonField As String
        
        ''' <summary>
        ''' Array of nested verordnung records; its XML layout is set by the attribute on the
        ''' verordnungen property.
        ''' </summary>
        Private verordnungenField() As verordnung
        
        Private verschreibenderArztField As String
        
        ''' <summary>
        ''' Nested record: when assigned it is written as a child element whose own members become
        ''' grandchild elements, and when Nothing the whole element is left out.
        ''' </summary>
        Public Property anschriftPatient() As adressdaten
            Get
                Return Me.anschriftPatientField
            End Get
            Set
                ' Stores the reference as given; the caller and this object then share the same
                ' adressdaten instance.
                Me.anschriftPatientField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Makes XmlSerializer write the byte array as base64 text inside a single element. For
        ''' example, the three bytes 1, 2, 3 become the text AQID, and reading the message turns the
        ''' text back into those three bytes. A Nothing array leaves the element out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property attachment() As Byte()
            Get
                ' Returns the stored array itself, not a copy, so a caller that changes its bytes
                ' changes this object's attachment too.
                Return Me.attachmentField
            End Get
            Set
                Me.attachmentField = value
            End Set
        End Property
        
        Public Property cardToken() As String
            Get
                Return Me.cardTokenField
            End Get
            Set
                Me.cardTokenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same ekvkPatient type that eRezeptVerordner and administrativeRezeptDaten also use, so a
        ''' change to that class changes the shape of all three messages.
        ''' </summary>
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
            End Set
        End Property
        
        Public Property emedId() As String
            Get
                Return Me.emedIdField
            End Get
            Set
                Me.emedIdField = value
            End Set
        End Property
        
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
            End Set
        End Property
        
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
            End Set
        End Property
        
        Public Property patientGeburtsdatum() As String
            Get
                Return Me.patientGeburtsdatumField
            End Get
            Set
                Me.patientGeburtsdatumField = value
            End Set
        End Property
        
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = value
            End Set
        End Property
        
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain String with no format check; an empty string is still written as an empty element,
        ''' while Nothing omits the element.
        ''' </summary>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
            End Set
        End Property
        
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = value
            End Set
        End Property
        
        Public Property verordnerTelefon() As String
            Get
                Return Me.verordnerTelefonField
            End Get
            Set
                Me.verordnerTelefonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The array has no wrapper element: each entry becomes its own sibling element named
        ''' verordnungen. With two entries the output holds two verordnungen elements one after the
        ''' other. Because IsNullable is true, a Nothing entry inside the array is written as an
        ''' empty element marked xsi:nil, so the service can see a gap. A Nothing or empty array
        ''' writes no verordnungen elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true)>  _
        Public Property verordnungen() As verordnung()
            Get
                ' Returns the live array, so adding or replacing entries through this reference
                ' changes what will be serialized.
                Return Me.verordnungenField
            End Get
            Set
                Me.verordnungenField = value
            End Set
        End Property
        
        Public Property verschreibenderArzt() As String
            Get
                Return Me.verschreibenderArztField
            End Get
            Set
                Me.verschreibenderArztField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class ekvkPatient
        
        ''' <summary>
        ''' Groups the identity fields of one card holder. Every member is a String with no parsing,
        ''' so dates, codes and numbers arrive and leave as the exact text in the XML.
        ''' </summary>
        Private geburtsdatumField As String
        
        Private geschlechtField As String
        
        Private karteKennnummerField As String
        
        Private karteninhaberKennnummerField As String
        
        Private staatField As String
        
        Private traegerKennnummerField As String
        
        Private vornameField As String
        
        Private zunameField As String
        
        ''' <summary>
        ''' A date held as text; comparing two values here compares strings, not dates.
        ''' </summary>
        Public Property geburtsdatum() As String
            Get
                Return Me.geburtsdatumField
            End Get
            Set
                Me.geburtsdatumField = value
            End Set
        End Property
        
        Public Property geschlecht() As String
            Get
                Return Me.geschlechtField
            End Get
            Set
                Me.geschlechtField = value
            End Set
        End Property
        
        Public Property karteKennnummer() As String
            Get
                Return Me.karteKennnummerField
            End Get
            Set
                Me.karteKennnummerField = value
            End Set
        End Property
        
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = value
            End Set
        End Property
        
        Public Property staat() As String
            Get
                Return Me.staatField
            End Get
            Set
                Me.staatField = value
            End Set
        End Property
        
        Public Property traegerKennnummer() As String
            Get
                Return Me.traegerKennnummerField
            End Get
            Set
                Me.traegerKennnummerField = value
            End Set
        End Property
        
        Public Property vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = value
            End Set
        End Property
        
        Public Property zuname() As String
            Get
                Return Me.zunameField
            End Get
            Set
                Me.zunameField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class verordnung
        
        ''' <summary>
        ''' Describes one verordnung entry. All scalar members are Strings, even those that hold
        ''' counts or flags, so no numeric or boolean conversion happens during serialization. The
        ''' only nested parts are einnahmeregel, of type dosierung, and the weitereMedizinischeDaten
        ''' list. The same class is reused inside eRezeptErfassung, eRezeptVerordner and
        ''' verordnungAbgeber, so a change here affects every one of those messages.
        ''' </summary>
        Private abgabeartField As String
        
        Private absAnfrageField As String
        
        Private absAnfrageIdField As String
        
        Private absBegruendungAnfrageField As String
        
        Private absLzbAbbuchungField As String
        
        Private alternativeEinnahmeField As String
        
        Private anmerkungenField As String
        
        Private auseinzelungTagesbedarfField As String
        
        Private begruendungKeineBewilligungField As String
        
        Private diagnoseField As String
        
        ''' <summary>
        ''' Nested dosierung record; when Nothing, the element is left out.
        ''' </summary>
        Private einnahmeregelField As dosierung
        
        Private handelsnameField As String
        
        Private heilmittelartField As String
        
        Private langezeitverordnungsdauerField As String
        
        Private magistraleZubereitungField As String
        
        Private mirField As String
        
        Private notfallskennzeichenField As String
        
        Private notwendigePsychotropeField As String
        
        ''' <summary>
        ''' A count kept as a String: a value such as 2 is written as the text 2, and nothing here
        ''' rejects text that is not a number.
        ''' </summary>
        Private packungsanzahlField As String
        
        Private packungseinheitField As String
        
        Private packungsgroesseField As String
        
        Private pznField As String
        
        Private sonstigesMittelField As String
        
        Private unfallField As String
        
        Private verordnungsIdField As String
        
        ''' <summary>
        ''' Array of extra name/content pairs; its layout comes from the XmlArrayItem attribute on
        ''' the property below.
        ''' </summary>
        Private weitereMedizinischeDatenField() As medizinischeDatenerweiterung
        
        ''' <summary>
        ''' Like every String member of this class, Nothing leaves the element out and an empty
        ''' string writes an empty element, so the two are not the same on the wire.
        ''' </summary>
        Public Property abgabeart() As String
            Get
                Return Me.abgabeartField
            End Get
            Set
                Me.abgabeartField = value
            End Set
        End Property
        
        Public Property absAnfrage() As String
            Get
                Return Me.absAnfrageField
            End Get
            Set
                Me.absAnfrageField = value
            End Set
        End Property
        
        Public Property absAnfrageId() As String
            Get
                Return Me.absAnfrageIdField
            End Get
            Set
                Me.absAnfrageIdField = value
            End Set
        End Property
        
        Public Property absBegruendungAnfrage() As String
            Get
                Return Me.absBegruendungAnfrageField
            End Get
            Set
                Me.absBegruendungAnfrageField = value
            End Set
        End Property
        
        Public Property absLzbAbbuchung() As String
            Get
                Return Me.absLzbAbbuchungField
            End Get
            Set
                Me.absLzbAbbuchungField = value
            End Set
        End Property
        
        Public Property alternativeEinnahme() As String
            Get
                Return Me.alternativeEinnahmeField
            End Get
            Set
                Me.alternativeEinnahmeField = value
            End Set
        End Property
        
        Public Property anmerkungen() As String
            Get
                Return Me.anmerkungenField
            End Get
            Set
                Me.anmerkungenField = value
            End Set
        End Property
        
        Public Property auseinzelungTagesbedarf() As String
            Get
                Return Me.auseinzelungTagesbedarfField
            End Get
            Set
                Me.auseinzelungTagesbedarfField = value
            End Set
        End Property
        
        Public Property begruendungKeineBewilligung() As String
            Get
                Return Me.begruendungKeineBewilligungField
            End Get
            Set
                Me.begruendungKeineBewilligungField = value
            End Set
        End Property
        
        Public Property diagnose() As String
            Get
                Return Me.diagnoseField
            End Get
            Set
                Me.diagnoseField = value
            End Set
        End Property
        
        Public Property einnahmeregel() As dosierung
            Get
                Return Me.einnahmeregelField
            End Get
            Set
                Me.einnahmeregelField = value
            End Set
        End Property
        
        Public Property handelsname() As String
            Get
                Return Me.handelsnameField
            End Get
            Set
                Me.handelsnameField = value
            End Set
        End Property
        
        Public Property heilmittelart() As String
            Get
                Return Me.heilmittelartField
            End Get
            Set
                Me.heilmittelartField = value
            End Set
        End Property
        
        Public Property langezeitverordnungsdauer() As String
            Get
                Return Me.langezeitverordnungsdauerField
            End Get
            Set
                Me.langezeitverordnungsdauerField = value
            End Set
        End Property
        
        Public Property magistraleZubereitung() As String
            Get
                Return Me.magistraleZubereitungField
            End Get
            Set
                Me.magistraleZubereitungField = value
            End Set
        End Property
        
        Public Property mir() As String
            Get
                Return Me.mirField
            End Get
            Set
                Me.mirField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A flag kept as a String rather than a Boolean, so an absent element reads back as
        ''' Nothing instead of False.
        ''' </summary>
        Public Property notfallskennzeichen() As String
            Get
                Return Me.notfallskennzeichenField
            End Get
            Set
                Me.notfallskennzeichenField = value
            End Set
        End Property
        
        Public Property notwendigePsychotrope() As String
            Get
                Return Me.notwendigePsychotropeField
            End Get
            Set
                Me.notwendigePsychotropeField = value
            End Set
        End Property
        
        Public Property packungsanzahl() As String
            Get
                Return Me.packungsanzahlField
            End Get
            Set
                Me.packungsanzahlField = value
            End Set
        End Property
        
        Public Property packungseinheit() As String
            Get
                Return Me.packungseinheitField
            End Get
            Set
                Me.packungseinheitField = value
            End Set
        End Property
        
        Public Property packungsgroesse() As String
            Get
                Return Me.packungsgroesseField
            End Get
            Set
                Me.packungsgroesseField = value
            End Set
        End Property
        
        Public Property pzn() As String
            Get
                Return Me.pznField
            End Get
            Set
                Me.pznField = value
            End Set
        End Property
        
        Public Property sonstigesMittel() As String
            Get
                Return Me.sonstigesMittelField
            End Get
            Set
                Me.sonstigesMittelField = value
            End Set
        End Property
        
        Public Property unfall() As String
            Get
                Return Me.unfallField
            End Get
            Set
                Me.unfallField = value
            End Set
        End Property
        
        Public Property verordnungsId() As String
            Get
                Return Me.verordnungsIdField
            End Get
            Set
                Me.verordnungsIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the flat arrays elsewhere in this class set, this list is wrapped: a
        ''' weitereMedizinischeDaten element contains one child element named daten for each entry.
        ''' For example, two entries give one wrapper with two daten children. A Nothing array omits
        ''' the wrapper, while an empty array writes an empty wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem("daten")>  _
        Public Property weitereMedizinischeDaten() As medizinischeDatenerweiterung()
            Get
                Return Me.weitereMedizinischeDatenField
            End Get
            Set
                Me.weitereMedizinischeDatenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class dosierung
        
        ''' <summary>
        ''' Holds four ways of stating a dosage: a list of einzeldosierung entries, one
        ''' tagesdosierung, and the two per-day variants. Nothing here enforces that only one is
        ''' set; any combination the caller fills is serialized as it is.
        ''' </summary>
        Private einzelDosierungenField() As einzeldosierung
        
        Private tagesDosierungField As tagesdosierung
        
        Private tagweiseEinzeldosierungField As einzeldosierungTage
        
        Private tagweiseTagesDosierungField As tagesdosierungTage
        
        ''' <summary>
        ''' A flat list with no wrapper: each entry becomes a sibling element named
        ''' einzelDosierungen, and a Nothing entry is written as a nil element because IsNullable is
        ''' true.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einzelDosierungen", IsNullable:=true)>  _
        Public Property einzelDosierungen() As einzeldosierung()
            Get
                Return Me.einzelDosierungenField
            End Get
            Set
                Me.einzelDosierungenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Single nested record rather than a list; when Nothing, the element is left out.
        ''' </summary>
        Public Property tagesDosierung() As tagesdosierung
            Get
                Return Me.tagesDosierungField
            End Get
            Set
                Me.tagesDosierungField = value
            End Set
        End Property
        
        Public Property tagweiseEinzeldosierung() As einzeldosierungTage
            Get
                Return Me.tagweiseEinzeldosierungField
            End Get
            Set
                Me.tagweiseEinzeldosierungField = value
            End Set
        End Property
        
        Public Property tagweiseTagesDosierung() As tagesdosierungTage
            Get
                Return Me.tagweiseTagesDosierungField
            End Get
            Set
                Me.tagweiseTagesDosierungField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class einzeldosierung
        
        ''' <summary>
        ''' Pairs one dosis with an einnahmezeitpunkt of type code. Both are reference members, so
        ''' either may be Nothing and then leaves out its element.
        ''' </summary>
        Private dosisField As dosis
        
        Private einnahmezeitpunktField As code
        
        ''' <summary>
        ''' The dosis type is shared with tagesdosierung and tagesdosierungTage, so a change to
        ''' dosis alters all three.
        ''' </summary>
        Public Property dosis() As dosis
            Get
                Return Me.dosisField
            End Get
            Set
                Me.dosisField = value
            End Set
        End Property
        
        Public Property einnahmezeitpunkt() As code
            Get
                Return Me.einnahmezeitpunktField
            End Get
            Set
                Me.einnahmezeitpunktField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class dosis
        
        ''' <summary>
        ''' The amount is a String, so a value such as 1.5 travels as that exact text and no
        ''' culture-specific number formatting is applied.
        ''' </summary>
        Private mengeField As String
        
        Private mengenartField As String
        
        Public Property menge() As String
            Get
                Return Me.mengeField
            End Get
            Set
                Me.mengeField = value
            End Set
        End Property
        
        Public Property mengenart() As String
            Get
                Return Me.mengenartField
            End Get
            Set
                Me.mengenartField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class tagesdosierung
        
        ''' <summary>
        ''' Same structure as einzeldosierung but with a frequenz instead of an einnahmezeitpunkt;
        ''' both members are optional references.
        ''' </summary>
        Private dosisField As dosis
        
        Private frequenzField As code
        
        Public Property dosis() As dosis
            Get
                Return Me.dosisField
            End Get
            Set
                Me.dosisField = value
            End Set
        End Property
        
        Public Property frequenz() As code
            Get
                Return Me.frequenzField
            End Get
            Set
                Me.frequenzField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class einzeldosierungTage
        
        ''' <summary>
        ''' Combines a list of day values with a list of einzeldosierung entries. The class does not
        ''' tie the two lists together, so nothing here enforces that their lengths match.
        ''' </summary>
        Private einnahmeTageField() As String
        
        Private einzeldosierungenField() As einzeldosierung
        
        ''' <summary>
        ''' Each day value becomes its own sibling element named einnahmeTage. For example, an array
        ''' of three strings gives three einnahmeTage elements, and a Nothing entry among them gives
        ''' a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einnahmeTage", IsNullable:=true)>  _
        Public Property einnahmeTage() As String()
            Get
                Return Me.einnahmeTageField
            End Get
            Set
                Me.einnahmeTageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name here is einzeldosierungen with a lower-case d, while dosierung uses
        ''' einzelDosierungen. XML names are case-sensitive, so the two must not be made the same
        ''' without changing the schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einzeldosierungen", IsNullable:=true)>  _
        Public Property einzeldosierungen() As einzeldosierung()
            Get
                Return Me.einzeldosierungenField
            End Get
            Set
                Me.einzeldosierungenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class tagesdosierungTage
        
        ''' <summary>
        ''' A single dosis with a list of day values; both are optional and the day list is written
        ''' flat, one einnahmeTage element per entry.
        ''' </summary>
        Private dosisField As dosis
        
        Private einnahmeTageField() As String
        
        Public Property dosis() As dosis
            Get
                Return Me.dosisField
            End Get
            Set
                Me.dosisField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing array writes no einnahmeTage elements, and an empty array writes none as well,
        ''' so the service cannot tell the two apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("einnahmeTage", IsNullable:=true)>  _
        Public Property einnahmeTage() As String()
            Get
                Return Me.einnahmeTageField
            End Get
            Set
                Me.einnahmeTageField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class medizinischeDatenerweiterung
        
        ''' <summary>
        ''' A name/content pair of free text, used as the daten items of
        ''' verordnung.weitereMedizinischeDaten.
        ''' </summary>
        Private bezeichnerField As String
        
        Private inhaltField As String
        
        Public Property bezeichner() As String
            Get
                Return Me.bezeichnerField
            End Get
            Set
                Me.bezeichnerField = value
            End Set
        End Property
        
        Public Property inhalt() As String
            Get
                Return Me.inhaltField
            End Get
            Set
                Me.inhaltField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptReferenz
        
        ''' <summary>
        ''' Describes one stored entry as returned in a listing: identifiers, dates, status text and
        ''' an einloesbar flag. Dates and status are Strings and are passed through without
        ''' interpretation.
        ''' </summary>
        Private ausstellerField As partnerdaten
        
        Private ausstellungsdatumField As String
        
        ''' <summary>
        ''' A Boolean has no Nothing state, and there is no matching Specified member, so this
        ''' element is always written and an absent element reads back as False, the same as an
        ''' explicit false.
        ''' </summary>
        Private einloesbarField As Boolean
        
        Private emedIdField As String
        
        Private fachgebietField As String
        
        Private grundKeineEinloesungField As String
        
        ''' <summary>
        ''' A date kept as text; any expiry comparison must parse it first, since this class does
        ''' not.
        ''' </summary>
        Private gueltigBisField As String
        
        Private rezIdField As String
        
        Private statusField As String
        
        Public Property aussteller() As partnerdaten
            Get
                Return Me.ausstellerField
            End Get
            Set
                Me.ausstellerField = value
            End Set
        End Property
        
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
            End Set
        End Property
        
        Public Property einloesbar() As Boolean
            Get
                Return Me.einloesbarField
            End Get
            Set
                Me.einloesbarField = value
            End Set
        End Property
        
        Public Property emedId() As String
            Get
                Return Me.emedIdField
            End Get
            Set
                Me.emedIdField = value
            End Set
        End Property
        
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
            End Set
        End Property
        
        Public Property grundKeineEinloesung() As String
            Get
                Return Me.grundKeineEinloesungField
            End Get
            Set
                Me.grundKeineEinloesungField = value
            End Set
        End Property
        
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = value
            End Set
        End Property
        
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class patientERezeptInformationen
        
        ''' <summary>
        ''' Bundles a list of eRezeptReferenz entries with one svPatient record.
        ''' </summary>
        Private referenzenField() As eRezeptReferenz
        
        Private svPatientField As svPatient
        
        ''' <summary>
        ''' Flat list: each reference becomes a sibling referenzen element, and an empty result
        ''' shows up as no referenzen elements at all, which reads back the same as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("referenzen", IsNullable:=true)>  _
        Public Property referenzen() As eRezeptReferenz()
            Get
                Return Me.referenzenField
            End Get
            Set
                Me.referenzenField = value
            End Set
        End Property
        
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class abgleichdaten
        
        ''' <summary>
        ''' Two String identifiers with no further members and no check that either is present.
        ''' </summary>
        Private absAntragsIdField As String
        
        Private rezIdField As String
        
        Public Property absAntragsId() As String
            Get
                Return Me.absAntragsIdField
            End Get
            Set
                Me.absAntragsIdField = value
            End Set
        End Property
        
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptVerordner
        
        ''' <summary>
        ''' The largest record here: it repeats the patient and prescriber data of eRezeptErfassung
        ''' and adds status, cancellation and printout fields. Its three Boolean members are always
        ''' serialized, because they have no Specified partner, while every String and object member
        ''' is omitted when Nothing.
        ''' </summary>
        Private absAbgleichAntragsIdField As String
        
        ''' <summary>
        ''' Always present in the XML; a missing element is read as False.
        ''' </summary>
        Private absAbgleichMoeglichField As Boolean
        
        Private absAbgleichinformationField As String
        
        Private anschriftPatientField As adressdaten
        
        Private ausstellerField As partnerdaten
        
        Private ausstellungsdatumField As String
        
        Private ekvkAnspruchField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private emedIdField As String
        
        ''' <summary>
        ''' Like the other Booleans here, False and a missing element mean the same thing once
        ''' deserialized.
        ''' </summary>
        Private emedUebermittelbarField As Boolean
        
        Private fachgebietField As String
        
        Private fotoInformationField As String
        
        Private gueltigBisField As String
        
        Private rezIdField As String
        
        ''' <summary>
        ''' Binary content held as a byte array; the attribute on rezeptAusdruck makes it base64
        ''' text in the XML.
        ''' </summary>
        Private rezeptAusdruckField() As Byte
        
        ''' <summary>
        ''' Boolean, while storniert just below is a String; a missing stornierbar reads as False,
        ''' but a missing storniert reads as Nothing.
        ''' </summary>
        Private stornierbarField As Boolean
        
        Private storniertField As String
        
        ''' <summary>
        ''' A timestamp kept as text and not parsed here.
        ''' </summary>
        Private storniertAmField As String
        
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        Private verordnungenField() As verordnung
        
        Public Property absAbgleichAntragsId() As String
            Get
                Return Me.absAbgleichAntragsIdField
            End Get
            Set
                Me.absAbgleichAntragsIdField = value
            End Set
        End Property
        
        Public Property absAbgleichMoeglich() As Boolean
            Get
                Return Me.absAbgleichMoeglichField
            End Get
            Set
                Me.absAbgleichMoeglichField = value
            End Set
        End Property
        
        Public Property absAbgleichinformation() As String
            Get
                Return Me.absAbgleichinformationField
            End Get
            Set
                Me.absAbgleichinformationField = value
            End Set
        End Property
        
        Public Property anschriftPatient() As adressdaten
            Get
                Return Me.anschriftPatientField
            End Get
            Set
                Me.anschriftPatientField = value
            End Set
        End Property
        
        Public Property aussteller() As partnerdaten
            Get
                Return Me.ausstellerField
            End Get
            Set
                Me.ausstellerField = value
            End Set
        End Property
        
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
            End Set
        End Property
        
        Public Property ekvkAnspruch() As String
            Get
                Return Me.ekvkAnspruchField
            End Get
            Set
                Me.ekvkAnspruchField = value
            End Set
        End Property
        
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
            End Set
        End Property
        
        Public Property emedId() As String
            Get
                Return Me.emedIdField
            End Get
            Set
                Me.emedIdField = value
            End Set
        End Property
        
        Public Property emedUebermittelbar() As Boolean
            Get
                Return Me.emedUebermittelbarField
            End Get
            Set
                Me.emedUebermittelbarField = value
            End Set
        End Property
        
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
            End Set
        End Property
        
        Public Property fotoInformation() As String
            Get
                Return Me.fotoInformationField
            End Get
            Set
                Me.fotoInformationField = value
            End Set
        End Property
        
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = value
            End Set
        End Property
        
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same base64 handling as eRezeptErfassung.attachment; a Nothing array leaves the element
        ''' out.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property rezeptAusdruck() As Byte()
            Get
                Return Me.rezeptAusdruckField
            End Get
            Set
                Me.rezeptAusdruckField = value
            End Set
        End Property
        
        Public Property stornierbar() As Boolean
            Get
                Return Me.stornierbarField
            End Get
            Set
                Me.stornierbarField = value
            End Set
        End Property
        
        Public Property storniert() As String
            Get
                Return Me.storniertField
            End Get
            Set
                Me.storniertField = value
            End Set
        End Property
        
        Public Property storniertAm() As String
            Get
                Return Me.storniertAmField
            End Get
            Set
                Me.storniertAmField = value
            End Set
        End Property
        
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
            End Set
        End Property
        
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flat, nullable list laid out exactly as in eRezeptErfassung.verordnungen, one
        ''' verordnungen element per entry.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true)>  _
        Public Property verordnungen() As verordnung()
            Get
                Return Me.verordnungenField
            End Get
            Set
                Me.verordnungenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptAbgabeErgebnis
        
        ''' <summary>
        ''' Pairs an eRezeptAbgeber record with a binary data set; each member is optional.
        ''' </summary>
        Private eRezeptField As eRezeptAbgeber
        
        Private eRezeptDatensatzField() As Byte
        
        Public Property eRezept() As eRezeptAbgeber
            Get
                Return Me.eRezeptField
            End Get
            Set
                Me.eRezeptField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The data set travels as base64 text. A zero-length array writes an empty element, while
        ''' Nothing omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property eRezeptDatensatz() As Byte()
            Get
                Return Me.eRezeptDatensatzField
            End Get
            Set
                Me.eRezeptDatensatzField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class abgabeErfassungAenderung
        
        ''' <summary>
        ''' Carries a change to recorded abgabe data: which rezId it concerns, patient identifiers,
        ''' the list of verordnungsAbgabe entries and an optional nacherfassung flag.
        ''' </summary>
        Private abgabeInformationField As rezeptAbgabeInformationen
        
        Private kvtField As String
        
        ''' <summary>
        ''' Paired with nacherfassungFieldSpecified, so unlike the other Booleans in this document
        ''' this one can be left out of the message.
        ''' </summary>
        Private nacherfassungField As Boolean
        
        ''' <summary>
        ''' Flag that decides whether nacherfassung is written at all. XmlSerializer writes
        ''' nacherfassung only when this is True, and sets it to True when reading a message that
        ''' contains the element.
        ''' </summary>
        Private nacherfassungFieldSpecified As Boolean
        
        Private patientenArtField As String
        
        Private rezIdField As String
        
        Private svnrField As String
        
        Private svnrAbgeleitetField As String
        
        Private verordnungsAbgabenField() As verordnungsAbgabe
        
        Public Property abgabeInformation() As rezeptAbgabeInformationen
            Get
                Return Me.abgabeInformationField
            End Get
            Set
                Me.abgabeInformationField = value
            End Set
        End Property
        
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this property alone does not put it in the XML; nacherfassungSpecified must also
        ''' be True. For example, nacherfassung = True with nacherfassungSpecified = False sends no
        ''' nacherfassung element, so the service sees it as absent.
        ''' </summary>
        Public Property nacherfassung() As Boolean
            Get
                Return Me.nacherfassungField
            End Get
            Set
                Me.nacherfassungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this helper flag out of the XML, while XmlSerializer still recognises
        ''' the name ending in Specified as the presence switch for nacherfassung.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nacherfassungSpecified() As Boolean
            Get
                Return Me.nacherfassungFieldSpecified
            End Get
            Set
                Me.nacherfassungFieldSpecified = value
            End Set
        End Property
        
        Public Property patientenArt() As String
            Get
                Return Me.patientenArtField
            End Get
            Set
                Me.patientenArtField = value
            End Set
        End Property
        
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
            End Set
        End Property
        
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
            End Set
        End Property
        
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flat list with nil entries allowed: three entries give three sibling verordnungsAbgaben
        ''' elements, and a Nothing entry becomes a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("verordnungsAbgaben", IsNullable:=true)>  _
        Public Property verordnungsAbgaben() As verordnungsAbgabe()
            Get
                Return Me.verordnungsAbgabenField
            End Get
            Set
                Me.verordnungsAbgabenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class verordnungsAbgabe
        
        ''' <summary>
        ''' Describes one abgabe for one verordnung, linked through verordnungsId. Dates, times,
        ''' counts and status are all Strings, so no format or range is enforced here.
        ''' </summary>
        Private abgabeIdField As String
        
        Private abgabeZeitField As String
        
        Private abgabedatumField As String
        
        Private abgabestatusField As String
        
        Private abgegebenePackungenField As String
        
        Private begruendungKorrekturField As String
        
        Private erfasstAmField As String
        
        Private expedierenderField As String
        
        Private verordnungsIdField As String
        
        Public Property abgabeId() As String
            Get
                Return Me.abgabeIdField
            End Get
            Set
                Me.abgabeIdField = value
            End Set
        End Property
        
        Public Property abgabeZeit() As String
            Get
                Return Me.abgabeZeitField
            End Get
            Set
                Me.abgabeZeitField = value
            End Set
        End Property
        
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = value
            End Set
        End Property
        
        Public Property abgabestatus() As String
            Get
                Return Me.abgabestatusField
            End Get
            Set
                Me.abgabestatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A count kept as text; arithmetic on it needs a parse first.
        ''' </summary>
        Public Property abgegebenePackungen() As String
            Get
                Return Me.abgegebenePackungenField
            End Get
            Set
                Me.abgegebenePackungenField = value
            End Set
        End Property
        
        Public Property begruendungKorrektur() As String
            Get
                Return Me.begruendungKorrekturField
            End Get
            Set
                Me.begruendungKorrekturField = value
            End Set
        End Property
        
        Public Property erfasstAm() As String
            Get
                Return Me.erfasstAmField
            End Get
            Set
                Me.erfasstAmField = value
            End Set
        End Property
        
        Public Property expedierender() As String
            Get
                Return Me.expedierenderField
            End Get
            Set
                Me.expedierenderField = value
            End Set
        End Property
        
        Public Property verordnungsId() As String
            Get
                Return Me.verordnungsIdField
            End Get
            Set
                Me.verordnungsIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class abfrageergebnisStichtag
        
        ''' <summary>
        ''' Holds one svAnspruch with one svPatient; both are optional references.
        ''' </summary>
        Private anspruchField As svAnspruch
        
        Private patientendatenField As svPatient
        
        Public Property anspruch() As svAnspruch
            Get
                Return Me.anspruchField
            End Get
            Set
                Me.anspruchField = value
            End Set
        End Property
        
        Public Property patientendaten() As svPatient
            Get
                Return Me.patientendatenField
            End Get
            Set
                Me.patientendatenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class administrativeRezeptDaten
        
        ''' <summary>
        ''' Combines patient identity and entitlement records with an absErlaubt flag.
        ''' </summary>
        Private absErlaubtField As Boolean
        
        Private ekvkAnspruchField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        ''' <summary>
        ''' Always serialized, because it is a Boolean with no Specified partner; a missing element
        ''' reads as False.
        ''' </summary>
        Public Property absErlaubt() As Boolean
            Get
                Return Me.absErlaubtField
            End Get
            Set
                Me.absErlaubtField = value
            End Set
        End Property
        
        Public Property ekvkAnspruch() As String
            Get
                Return Me.ekvkAnspruchField
            End Get
            Set
                Me.ekvkAnspruchField = value
            End Set
        End Property
        
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
            End Set
        End Property
        
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
            End Set
        End Property
        
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class verordnungAbgeber
        
        ''' <summary>
        ''' Wraps one verordnung together with its abgaben list and a status String.
        ''' </summary>
        Private abgabenField() As verordnungsAbgabe
        
        Private statusField As String
        
        Private verordnungField As verordnung
        
        ''' <summary>
        ''' Flat list of verordnungsAbgabe entries, written as sibling abgaben elements, with nil
        ''' elements for Nothing entries.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("abgaben", IsNullable:=true)>  _
        Public Property abgaben() As verordnungsAbgabe()
            Get
                Return Me.abgabenField
            End Get
            Set
                Me.abgabenField = value
            End Set
        End Property
        
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reuses the same verordnung class as the outgoing records, so changes to verordnung
        ''' affect this response as well.
        ''' </summary>
        Public Property verordnung() As verordnung
            Get
                Return Me.verordnungField
            End Get
            Set
                Me.verordnungField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class abgeberERezeptRezIdAbfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw results of the completed call, in order; the Result property reads index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly builds these arguments. The base class keeps
        ''' the exception, the cancelled flag and the caller's user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing the error and cancel state to the base class is what lets
            ' RaiseExceptionIfNecessary and the Error and Cancelled properties report them.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference as given, not a copy.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is only meaningful when the call neither failed nor was cancelled; reading it
        ''' otherwise throws instead of returning a partial value.
        ''' </summary>
        Public ReadOnly Property Result() As eRezeptAbgeber
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, so the cast below runs only
                ' after a successful completion.
                Me.RaiseExceptionIfNecessary
                ' Takes the first result and converts it to eRezeptAbgeber. A Nothing entry
                ' returns Nothing, while an object of another type makes CType throw
                ' InvalidCastException.
                Return CType(Me.results(0),eRezeptAbgeber)
            End Get
        End Property
    End Class
    
End Namespace
