' Defines plain data classes that XmlSerializer turns into and out of XML elements, and every
' class binds to the same XML namespace through its XmlType attribute. Each class keeps private
' backing fields behind public read/write properties that store and return values unchanged, with
' no validation, defaults or conversion, so dates, counts and flags that arrive as text stay as
' String exactly as the message carried them. Classes nest by reference: eRezeptAbgeber and
' papierrezeptAbgabe point at partnerdaten, svAnspruch, svPatient and rezeptAbgabeInformationen,
' partnerdaten reaches adressdaten through ordination, and arzneimittel holds arzneimittelEkodaten
' plus an array of code. The suchkriterien and Referenz classes carry only simple members, except
' eRezeptAbgeberReferenz, which embeds a partnerdaten. Every class is Partial, so members added in
' another file sit beside these.
Option Strict On
Option Explicit On

Imports System

Namespace REZ
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptAbgeber
        
        ''' <summary>
        ''' Each field in eRezeptAbgeber backs exactly one property. XmlSerializer reads and writes
        ''' through the public properties, so these private names never appear in the XML, while the
        ''' Serializable attribute lets runtime serializers that copy fields work with them
        ''' directly. Booleans such as this one have no Specified companion, so XmlSerializer writes
        ''' them even when False, and a message that omits the element leaves the field at False,
        ''' indistinguishable from an explicit false.
        ''' </summary>
        Private abgabeEditierbarField As Boolean
        
        ''' <summary>
        ''' Same Boolean rule as abgabeEditierbarField: an absent element and an explicit false both
        ''' end up as False after deserialization.
        ''' </summary>
        Private abgabeStornierbarField As Boolean
        
        ''' <summary>
        ''' Held as String rather than a date type, so the text is kept verbatim. Nothing here
        ''' parses it, and a malformed value only shows up where other code interprets it.
        ''' </summary>
        Private abgabedatumField As String
        
        ''' <summary>
        ''' abgeber and aussteller share the partnerdaten type but are separate references.
        ''' Assigning one object to both makes the two properties alias the same instance, so a
        ''' later edit through either one appears in both serialized elements.
        ''' </summary>
        Private abgeberField As partnerdaten
        
        ''' <summary>
        ''' A Nothing reference here makes XmlSerializer leave the anschriftPatient element out,
        ''' because this property sets no IsNullable option. A consumer reading a message therefore
        ''' has to check for Nothing before reaching ort or strasse.
        ''' </summary>
        Private anschriftPatientField As adressdaten
        
        ''' <summary>
        ''' aussteller is the second partnerdaten member. Its address sits two levels down, at
        ''' aussteller.ordination.adresse, which is separate from anschriftPatient.
        ''' </summary>
        Private ausstellerField As partnerdaten
        
        ''' <summary>
        ''' Another date kept as plain text. rezeptAbgabeInformationen has its own
        ''' ausstellungsdatum, and nothing keeps the two equal.
        ''' </summary>
        Private ausstellungsdatumField As String
        
        ''' <summary>
        ''' String field, so any value, empty text included, is sent as given. Nothing means the
        ''' element is omitted.
        ''' </summary>
        Private ekvkAnspruchField As String
        
        ''' <summary>
        ''' Class-typed member. Like the others it starts as Nothing and is omitted from output
        ''' until a value is assigned.
        ''' </summary>
        Private ekvkPatientField As ekvkPatient
        
        ''' <summary>
        ''' Plain String identifier with no format check in this class.
        ''' </summary>
        Private emedIdField As String
        
        Private fachgebietField As String
        
        ''' <summary>
        ''' gueltigBis is a String as well, so comparing it against another date requires parsing by
        ''' the caller.
        ''' </summary>
        Private gueltigBisField As String
        
        ''' <summary>
        ''' The casing here is rezId, while eRezeptAbgeberReferenz and
        ''' suchkriterienSelbsterstellteRezepte use rezid. XML element names are case-sensitive and
        ''' follow the property names, so code that maps between these classes must pair rezId with
        ''' rezid explicitly.
        ''' </summary>
        Private rezIdField As String
        
        ''' <summary>
        ''' Holds a rezeptAbgabeInformationen. papierrezeptAbgabe stores the same type under the
        ''' different name abgabeinformation, so copying between the two classes needs that name
        ''' mapping.
        ''' </summary>
        Private rezeptAbgabeInfoField As rezeptAbgabeInformationen
        
        ''' <summary>
        ''' svAnspruch carries its own versichertenDaten of type svPatient. A fully populated
        ''' eRezeptAbgeber can therefore hold two svPatient instances, one here inside svAnspruch
        ''' and one in svPatientField, and nothing ties them together.
        ''' </summary>
        Private svAnspruchField As svAnspruch
        
        ''' <summary>
        ''' Direct svPatient reference, independent of svAnspruch.versichertenDaten. Assigning the
        ''' same object to both makes them alias.
        ''' </summary>
        Private svPatientField As svPatient
        
        Private svnrAbgeleitetField As String
        
        ''' <summary>
        ''' Array field. Through the XmlElement attribute on its property it is written flattened,
        ''' one verordnungen element per item with no wrapping parent element.
        ''' </summary>
        Private verordnungenField() As verordnungAbgeber
        
        '''<remarks/>
        Public Property abgabeEditierbar() As Boolean
            Get
                ' The accessors do nothing beyond reading or writing the field.
                ' DebuggerStepThrough on the class makes the debugger step over them rather than
                ' into them.
                Return Me.abgabeEditierbarField
            End Get
            Set
                ' Assignment overwrites the previous value without notification or checks, so the
                ' last write wins.
                Me.abgabeEditierbarField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property abgabeStornierbar() As Boolean
            Get
                Return Me.abgabeStornierbarField
            End Get
            Set
                Me.abgabeStornierbarField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property abgeber() As partnerdaten
            Get
                Return Me.abgeberField
            End Get
            Set
                Me.abgeberField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property anschriftPatient() As adressdaten
            Get
                Return Me.anschriftPatientField
            End Get
            Set
                Me.anschriftPatientField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property aussteller() As partnerdaten
            Get
                Return Me.ausstellerField
            End Get
            Set
                Me.ausstellerField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ekvkAnspruch() As String
            Get
                Return Me.ekvkAnspruchField
            End Get
            Set
                Me.ekvkAnspruchField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property emedId() As String
            Get
                Return Me.emedIdField
            End Get
            Set
                Me.emedIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezeptAbgabeInfo() As rezeptAbgabeInformationen
            Get
                Return Me.rezeptAbgabeInfoField
            End Get
            Set
                Me.rezeptAbgabeInfoField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = Value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true)>  _
        Public Property verordnungen() As verordnungAbgeber()
            Get
                ' Returns the stored array reference itself, so callers that change its elements
                ' change this object. With the XmlElement attribute, an array of two items
                ' serializes as two sibling verordnungen elements, and IsNullable:=true makes a
                ' Nothing item come out as an element marked xsi:nil instead of being dropped. A
                ' Nothing array writes no verordnungen elements at all.
                Return Me.verordnungenField
            End Get
            Set
                ' Stores the caller's array reference. Later changes the caller makes to that
                ' array show up in this object and in what it serializes.
                Me.verordnungenField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class partnerdaten
        
        ''' <summary>
        ''' partnerdaten is used by eRezeptAbgeber, papierrezeptAbgabe and eRezeptAbgeberReferenz.
        ''' Its address is only reachable through ordination, whose adresse holds an adressdaten, so
        ''' a Nothing ordination means no address element is written at all.
        ''' </summary>
        Private ordinationField As ordination
        
        ''' <summary>
        ''' Kept as String, so formatting characters in the value pass through untouched.
        ''' </summary>
        Private verordnerTelefonField As String
        
        Private verschreibenderArztField As String
        
        ''' <summary>
        ''' vpTitelHinten and vpTitelVorne are separate strings next to vpVorname and vpZuname.
        ''' Nothing in this class composes a display name from them, so joining titles and names
        ''' with the right spacing is up to the caller.
        ''' </summary>
        Private vpTitelHintenField As String
        
        Private vpTitelVorneField As String
        
        Private vpVornameField As String
        
        Private vpZunameField As String
        
        ''' <summary>
        ''' The element name vpnr also appears as a plain search field in
        ''' suchkriterienSelbstabgegebeneRezepte. There it stands on its own rather than inside
        ''' partnerdaten.
        ''' </summary>
        Private vpnrField As String
        
        '''<remarks/>
        Public Property ordination() As ordination
            Get
                ' A Nothing result here is normal for an unset ordination. Callers must test it
                ' before reading adresse or ordinationsnummer.
                Return Me.ordinationField
            End Get
            Set
                Me.ordinationField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property verordnerTelefon() As String
            Get
                Return Me.verordnerTelefonField
            End Get
            Set
                Me.verordnerTelefonField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property verschreibenderArzt() As String
            Get
                Return Me.verschreibenderArztField
            End Get
            Set
                Me.verschreibenderArztField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vpTitelHinten() As String
            Get
                Return Me.vpTitelHintenField
            End Get
            Set
                Me.vpTitelHintenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vpTitelVorne() As String
            Get
                Return Me.vpTitelVorneField
            End Get
            Set
                Me.vpTitelVorneField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vpVorname() As String
            Get
                Return Me.vpVornameField
            End Get
            Set
                Me.vpVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vpZuname() As String
            Get
                Return Me.vpZunameField
            End Get
            Set
                Me.vpZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vpnr() As String
            Get
                Return Me.vpnrField
            End Get
            Set
                Me.vpnrField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class ordination
        
        ''' <summary>
        ''' ordination adds one more nesting level: reading a street means checking abgeber,
        ''' abgeber.ordination and abgeber.ordination.adresse for Nothing, in that order, before
        ''' touching strasse.
        ''' </summary>
        Private adresseField As adressdaten
        
        ''' <summary>
        ''' A String, so leading zeros in the value survive a round trip, which a numeric type would
        ''' drop.
        ''' </summary>
        Private ordinationsnummerField As String
        
        '''<remarks/>
        Public Property adresse() As adressdaten
            Get
                ' Returns the shared adressdaten reference. The same instance may also be assigned
                ' elsewhere, for example to anschriftPatient, and then edits through one path
                ' appear in both.
                Return Me.adresseField
            End Get
            Set
                Me.adresseField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordinationsnummer() As String
            Get
                Return Me.ordinationsnummerField
            End Get
            Set
                Me.ordinationsnummerField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class adressdaten
        
        ''' <summary>
        ''' adressdaten is used for eRezeptAbgeber.anschriftPatient and for ordination.adresse. All
        ''' four members are String, and a Nothing member is omitted, so a partial address
        ''' serializes with only the elements that were set.
        ''' </summary>
        Private ortField As String
        
        ''' <summary>
        ''' postleitzahl is text, so a value such as 0123 keeps its leading zero. Nothing checks its
        ''' length or characters.
        ''' </summary>
        Private postleitzahlField As String
        
        ''' <summary>
        ''' staatencode is not checked against any list here. Any text assigned is sent.
        ''' </summary>
        Private staatencodeField As String
        
        Private strasseField As String
        
        '''<remarks/>
        Public Property ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property postleitzahl() As String
            Get
                Return Me.postleitzahlField
            End Get
            Set
                Me.postleitzahlField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property staatencode() As String
            Get
                Return Me.staatencodeField
            End Get
            Set
                Me.staatencodeField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strasse() As String
            Get
                Return Me.strasseField
            End Get
            Set
                Me.strasseField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptVerordnerReferenz
        
        ''' <summary>
        ''' eRezeptVerordnerReferenz is flat: seven String members, no nested objects and no
        ''' Boolean. A new instance with nothing set therefore serializes to an element with no
        ''' child elements.
        ''' </summary>
        Private ausstellungsdatumField As String
        
        ''' <summary>
        ''' The same karteninhaberKennnummer element name recurs in eRezeptAbgeberReferenz and in
        ''' two suchkriterien classes. Each class keeps its own independent copy.
        ''' </summary>
        Private karteninhaberKennnummerField As String
        
        Private kvtField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        ''' <summary>
        ''' rezId here uses the same casing as eRezeptAbgeber.rezId, so values can be copied between
        ''' these two properties directly.
        ''' </summary>
        Private rezIdField As String
        
        ''' <summary>
        ''' svnr is a String in every class that carries it. No class here checks its length or
        ''' digits.
        ''' </summary>
        Private svnrField As String
        
        '''<remarks/>
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class suchkriterienSelbsterstellteRezepte
        
        ''' <summary>
        ''' Search criteria: every member is a String, and leaving one at Nothing omits its element
        ''' from the request, so only the members that are set appear in it. Nothing here compares
        ''' von with bis or parses either one.
        ''' </summary>
        Private bisField As String
        
        Private karteninhaberKennnummerField As String
        
        Private kvtField As String
        
        ''' <summary>
        ''' nurStornierbar is typed String, unlike the Boolean abgabeStornierbar in eRezeptAbgeber.
        ''' It passes through as whatever text is assigned, and Nothing drops the element rather
        ''' than sending false.
        ''' </summary>
        Private nurStornierbarField As String
        
        ''' <summary>
        ''' ordinationsId is a separate String and is not linked to ordination.ordinationsnummer in
        ''' partnerdaten. Callers fill it themselves.
        ''' </summary>
        Private ordinationsIdField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        ''' <summary>
        ''' Lowercase rezid, unlike rezId in eRezeptAbgeber and
        ''' suchkriterienSelbstabgegebeneRezepte. The element name follows this spelling exactly.
        ''' </summary>
        Private rezidField As String
        
        Private svnrField As String
        
        ''' <summary>
        ''' von is stored as raw text, like bis. An empty string is still written as an empty
        ''' element, whereas Nothing omits it.
        ''' </summary>
        Private vonField As String
        
        '''<remarks/>
        Public Property bis() As String
            Get
                Return Me.bisField
            End Get
            Set
                Me.bisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nurStornierbar() As String
            Get
                Return Me.nurStornierbarField
            End Get
            Set
                Me.nurStornierbarField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordinationsId() As String
            Get
                Return Me.ordinationsIdField
            End Get
            Set
                Me.ordinationsIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezid() As String
            Get
                Return Me.rezidField
            End Get
            Set
                Me.rezidField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property von() As String
            Get
                Return Me.vonField
            End Get
            Set
                Me.vonField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class papierrezeptReferenz
        
        ''' <summary>
        ''' Flat record of six Strings. It identifies its entry by regoId rather than rezId, the
        ''' same member name that papierrezeptAbgabe carries.
        ''' </summary>
        Private abgabedatumField As String
        
        Private kvtField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        ''' <summary>
        ''' regoId has the same element name as papierrezeptAbgabe.regoId, so a value read from one
        ''' can be placed in the other unchanged.
        ''' </summary>
        Private regoIdField As String
        
        Private svnrField As String
        
        '''<remarks/>
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property regoId() As String
            Get
                Return Me.regoIdField
            End Get
            Set
                Me.regoIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class eRezeptAbgeberReferenz
        
        ''' <summary>
        ''' Unlike the other Referenz classes, this one embeds a full partnerdaten under aussteller.
        ''' An array of these can therefore carry nested ordination and address data for each entry.
        ''' </summary>
        Private ausstellerField As partnerdaten
        
        ''' <summary>
        ''' ausstellungsDatum has a capital D here, while eRezeptAbgeber and others use
        ''' ausstellungsdatum. The element names differ accordingly, so copying between the classes
        ''' needs an explicit mapping.
        ''' </summary>
        Private ausstellungsDatumField As String
        
        ''' <summary>
        ''' gueltigBis is plain text here as well, so any ordering or expiry test needs parsing
        ''' first.
        ''' </summary>
        Private gueltigBisField As String
        
        Private karteninhaberKennnummerField As String
        
        Private kvtField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        ''' <summary>
        ''' rezid is lowercase here, matching suchkriterienSelbsterstellteRezepte but not
        ''' eRezeptAbgeber.rezId.
        ''' </summary>
        Private rezidField As String
        
        ''' <summary>
        ''' status is free text. rezeptAbgabeInformationen.status is also a String, and nothing here
        ''' limits the allowed values.
        ''' </summary>
        Private statusField As String
        
        Private svnrField As String
        
        '''<remarks/>
        Public Property aussteller() As partnerdaten
            Get
                Return Me.ausstellerField
            End Get
            Set
                Me.ausstellerField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ausstellungsDatum() As String
            Get
                Return Me.ausstellungsDatumField
            End Get
            Set
                Me.ausstellungsDatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezid() As String
            Get
                Return Me.rezidField
            End Get
            Set
                Me.rezidField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class suchkriterienSelbstabgegebenePapierrezepte
        
        ''' <summary>
        ''' A smaller filter of five Strings. abgabedatumVon and abgabedatumBis are passed through
        ''' without any ordering or format check.
        ''' </summary>
        Private abgabedatumBisField As String
        
        Private abgabedatumVonField As String
        
        Private kvtField As String
        
        ''' <summary>
        ''' ordinationsId recurs across the suchkriterien classes with the same element name, so one
        ''' value can be copied into each.
        ''' </summary>
        Private ordinationsIdField As String
        
        Private svnrField As String
        
        '''<remarks/>
        Public Property abgabedatumBis() As String
            Get
                Return Me.abgabedatumBisField
            End Get
            Set
                Me.abgabedatumBisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property abgabedatumVon() As String
            Get
                Return Me.abgabedatumVonField
            End Get
            Set
                Me.abgabedatumVonField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordinationsId() As String
            Get
                Return Me.ordinationsIdField
            End Get
            Set
                Me.ordinationsIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class papierrezeptAbgabe
        
        ''' <summary>
        ''' papierrezeptAbgabe is the payload held by papierrezeptAbgabeErgebnis.abgabe. Its members
        ''' overlap those of eRezeptAbgeber (abgeber, gueltigBis, svAnspruch, svPatient,
        ''' svnrAbgeleitet), but its rezeptAbgabeInformationen sits under abgabeinformation rather
        ''' than rezeptAbgabeInfo.
        ''' </summary>
        Private abgabeinformationField As rezeptAbgabeInformationen
        
        Private abgeberField As partnerdaten
        
        Private ausstellungsdatumField As String
        
        Private gueltigBisField As String
        
        ''' <summary>
        ''' kvt here is independent of svAnspruch.kvt. Both can be set, and nothing compares them.
        ''' </summary>
        Private kvtField As String
        
        Private regoIdField As String
        
        ''' <summary>
        ''' As in eRezeptAbgeber, svAnspruch brings its own svPatient, so this object may carry two
        ''' separate patient records.
        ''' </summary>
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        Private svnrAbgeleitetField As String
        
        '''<remarks/>
        Public Property abgabeinformation() As rezeptAbgabeInformationen
            Get
                ' Shared reference. If the same rezeptAbgabeInformationen object was also assigned
                ' to another class, changing it here changes both.
                Return Me.abgabeinformationField
            End Get
            Set
                Me.abgabeinformationField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property abgeber() As partnerdaten
            Get
                Return Me.abgeberField
            End Get
            Set
                Me.abgeberField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property regoId() As String
            Get
                Return Me.regoIdField
            End Get
            Set
                Me.regoIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class rezeptAbgabeInformationen
        
        ''' <summary>
        ''' rezeptAbgabeInformationen is used by eRezeptAbgeber, papierrezeptAbgabe and
        ''' papierrezeptAbgabeErfassung. It repeats abgabedatum and ausstellungsdatum, which some of
        ''' those parents also hold, and the copies are independent fields that nothing keeps equal.
        ''' </summary>
        Private abgabedatumField As String
        
        ''' <summary>
        ''' anzahlRezeptgebuehr is a String, so code that needs it as a number must parse it. A
        ''' non-numeric value is sent unchanged.
        ''' </summary>
        Private anzahlRezeptgebuehrField As String
        
        Private ausstellungsdatumField As String
        
        ''' <summary>
        ''' hinweisAbrechnung and zusatzinformation are free text. XmlSerializer escapes characters
        ''' such as &amp; and &lt; on output and restores them on input, so callers store the plain
        ''' text.
        ''' </summary>
        Private hinweisAbrechnungField As String
        
        ''' <summary>
        ''' status is plain text with no fixed set of values in this class.
        ''' </summary>
        Private statusField As String
        
        Private zusatzinformationField As String
        
        '''<remarks/>
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property anzahlRezeptgebuehr() As String
            Get
                Return Me.anzahlRezeptgebuehrField
            End Get
            Set
                Me.anzahlRezeptgebuehrField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property hinweisAbrechnung() As String
            Get
                Return Me.hinweisAbrechnungField
            End Get
            Set
                Me.hinweisAbrechnungField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zusatzinformation() As String
            Get
                Return Me.zusatzinformationField
            End Get
            Set
                Me.zusatzinformationField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class svAnspruch
        
        ''' <summary>
        ''' svAnspruch has three Booleans that are written even when False and five reference
        ''' members that are omitted when Nothing. A freshly created instance therefore serializes
        ''' to kostenanteilsbefreit, kvtUebersteuert and rezeptgebuehrenbefreit, each false, and
        ''' nothing else.
        ''' </summary>
        Private anspruchsartField As String
        
        ''' <summary>
        ''' With no Specified companion, a message that lacks this element deserializes to False,
        ''' the same as an explicit false.
        ''' </summary>
        Private kostenanteilsbefreitField As Boolean
        
        Private kvtField As String
        
        ''' <summary>
        ''' kvt and kvtUebersteuert are stored independently, and setting one never changes the
        ''' other. Any rule linking them lives outside this class.
        ''' </summary>
        Private kvtUebersteuertField As Boolean
        
        Private rezeptgebuehrenbefreitField As Boolean
        
        ''' <summary>
        ''' Embeds a svPatient, so an svAnspruch serialized on its own still carries patient data.
        ''' Classes that also hold their own svPatient may end up with two copies.
        ''' </summary>
        Private versichertenDatenField As svPatient
        
        Private versicherungsartField As String
        
        ''' <summary>
        ''' versicherungsart and versicherungskategorie are both free text, and nothing here
        ''' validates them.
        ''' </summary>
        Private versicherungskategorieField As String
        
        '''<remarks/>
        Public Property anspruchsart() As String
            Get
                Return Me.anspruchsartField
            End Get
            Set
                Me.anspruchsartField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kostenanteilsbefreit() As Boolean
            Get
                Return Me.kostenanteilsbefreitField
            End Get
            Set
                Me.kostenanteilsbefreitField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvtUebersteuert() As Boolean
            Get
                Return Me.kvtUebersteuertField
            End Get
            Set
                Me.kvtUebersteuertField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezeptgebuehrenbefreit() As Boolean
            Get
                Return Me.rezeptgebuehrenbefreitField
            End Get
            Set
                Me.rezeptgebuehrenbefreitField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property versichertenDaten() As svPatient
            Get
                Return Me.versichertenDatenField
            End Get
            Set
                Me.versichertenDatenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property versicherungsart() As String
            Get
                Return Me.versicherungsartField
            End Get
            Set
                Me.versicherungsartField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property versicherungskategorie() As String
            Get
                Return Me.versicherungskategorieField
            End Get
            Set
                Me.versicherungskategorieField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class svPatient
        
        ''' <summary>
        ''' svPatient holds eleven Strings in two parallel sets, druck-prefixed names and plain
        ''' names. The class never derives one set from the other, so each set must be filled
        ''' separately, and an unset member is simply omitted.
        ''' </summary>
        Private druckTitelHintenField As String
        
        Private druckTitelVorneField As String
        
        Private druckVornameField As String
        
        Private druckZunameField As String
        
        ''' <summary>
        ''' geburtsdatum stays a String, so any age or date comparison requires parsing. The text is
        ''' neither trimmed nor normalised.
        ''' </summary>
        Private geburtsdatumField As String
        
        ''' <summary>
        ''' geschlecht is free text, and no value list is enforced here.
        ''' </summary>
        Private geschlechtField As String
        
        ''' <summary>
        ''' svnr here is separate from the svnr members in the search and reference classes. Copying
        ''' between them is done by the caller.
        ''' </summary>
        Private svnrField As String
        
        Private titelHintenField As String
        
        Private titelVorneField As String
        
        Private vornameField As String
        
        Private zunameField As String
        
        '''<remarks/>
        Public Property druckTitelHinten() As String
            Get
                Return Me.druckTitelHintenField
            End Get
            Set
                Me.druckTitelHintenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property druckTitelVorne() As String
            Get
                Return Me.druckTitelVorneField
            End Get
            Set
                Me.druckTitelVorneField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property druckVorname() As String
            Get
                Return Me.druckVornameField
            End Get
            Set
                Me.druckVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property druckZuname() As String
            Get
                Return Me.druckZunameField
            End Get
            Set
                Me.druckZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property geburtsdatum() As String
            Get
                Return Me.geburtsdatumField
            End Get
            Set
                Me.geburtsdatumField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property geschlecht() As String
            Get
                Return Me.geschlechtField
            End Get
            Set
                Me.geschlechtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property titelHinten() As String
            Get
                Return Me.titelHintenField
            End Get
            Set
                Me.titelHintenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property titelVorne() As String
            Get
                Return Me.titelVorneField
            End Get
            Set
                Me.titelVorneField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zuname() As String
            Get
                Return Me.zunameField
            End Get
            Set
                Me.zunameField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class papierrezeptAbgabeErgebnis
        
        ''' <summary>
        ''' A result wrapper that pairs the structured abgabe with a raw byte block. The two are
        ''' independent, and either may be Nothing.
        ''' </summary>
        Private abgabeField As papierrezeptAbgabe
        
        ''' <summary>
        ''' Serialized as base64 text because of the DataType on regoDatensatz. Every 3 bytes become
        ''' 4 characters, so a 300-byte array travels as 400 characters, and a length not divisible
        ''' by 3 is padded with = signs. This class never looks inside the bytes.
        ''' </summary>
        Private regoDatensatzField() As Byte
        
        '''<remarks/>
        Public Property abgabe() As papierrezeptAbgabe
            Get
                Return Me.abgabeField
            End Get
            Set
                Me.abgabeField = Value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property regoDatensatz() As Byte()
            Get
                ' Returns the stored array itself, so a caller that modifies the bytes changes
                ' this object's content.
                Return Me.regoDatensatzField
            End Get
            Set
                ' Keeps the caller's array reference. A Nothing value makes XmlSerializer omit the
                ' regoDatensatz element.
                Me.regoDatensatzField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class papierrezeptAbgabeErfassung
        
        ''' <summary>
        ''' Input record whose nacherfassung member, unlike the other Booleans in this namespace,
        ''' has a Specified flag, so it can be left out of the message entirely.
        ''' </summary>
        Private abgabeinformationField As rezeptAbgabeInformationen
        
        Private kvtField As String
        
        ''' <summary>
        ''' Only written when nacherfassungSpecified is True. For example, setting nacherfassung =
        ''' True alone leaves the flag at False, and XmlSerializer omits the element, so the
        ''' receiver sees no value at all; set both.
        ''' </summary>
        Private nacherfassungField As Boolean
        
        ''' <summary>
        ''' A companion flag that XmlSerializer finds by naming convention (member name plus
        ''' Specified). On deserialization it becomes True when the element is present and stays
        ''' False otherwise, which lets callers tell an absent value from an explicit false.
        ''' </summary>
        Private nacherfassungFieldSpecified As Boolean
        
        Private svnrField As String
        
        ''' <summary>
        ''' svnrAbgeleitet sits beside svnr as a separate String. This class never fills one from
        ''' the other.
        ''' </summary>
        Private svnrAbgeleitetField As String
        
        '''<remarks/>
        Public Property abgabeinformation() As rezeptAbgabeInformationen
            Get
                Return Me.abgabeinformationField
            End Get
            Set
                Me.abgabeinformationField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nacherfassung() As Boolean
            Get
                Return Me.nacherfassungField
            End Get
            Set
                Me.nacherfassungField = Value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nacherfassungSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. Without it, the serializer would
                ' also emit a nacherfassungSpecified element.
                Return Me.nacherfassungFieldSpecified
            End Get
            Set
                ' Setting this to False suppresses nacherfassung on output even when that field
                ' holds True.
                Me.nacherfassungFieldSpecified = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class arzneimittelEkodaten
        
        ''' <summary>
        ''' Twelve String members, among them the pairs indikationstext and indikationstextHtml, and
        ''' regeltext and regeltextHtml. Each member of a pair is a separate field, and on output
        ''' XmlSerializer escapes markup in the Html strings, for example &lt; becomes &amp;lt;,
        ''' then restores it on input.
        ''' </summary>
        Private abgebbarePackungenField As String
        
        Private arzneimittelinformationField As String
        
        Private boxField As String
        
        Private indikationstextField As String
        
        Private indikationstextHtmlField As String
        
        Private kassenzeichenField As String
        
        ''' <summary>
        ''' Stored as text like every member here, so a value that looks like a flag or a date is
        ''' not interpreted.
        ''' </summary>
        Private langzeitbewilligungField As String
        
        Private packungsinformationField As String
        
        Private regeltextField As String
        
        Private regeltextHtmlField As String
        
        Private suchtgiftkennzeichenField As String
        
        ''' <summary>
        ''' teilbarkeit is a String, and nothing converts it to a number or a Boolean.
        ''' </summary>
        Private teilbarkeitField As String
        
        '''<remarks/>
        Public Property abgebbarePackungen() As String
            Get
                Return Me.abgebbarePackungenField
            End Get
            Set
                Me.abgebbarePackungenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property arzneimittelinformation() As String
            Get
                Return Me.arzneimittelinformationField
            End Get
            Set
                Me.arzneimittelinformationField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property box() As String
            Get
                Return Me.boxField
            End Get
            Set
                Me.boxField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property indikationstext() As String
            Get
                Return Me.indikationstextField
            End Get
            Set
                Me.indikationstextField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property indikationstextHtml() As String
            Get
                Return Me.indikationstextHtmlField
            End Get
            Set
                Me.indikationstextHtmlField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kassenzeichen() As String
            Get
                Return Me.kassenzeichenField
            End Get
            Set
                Me.kassenzeichenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property langzeitbewilligung() As String
            Get
                Return Me.langzeitbewilligungField
            End Get
            Set
                Me.langzeitbewilligungField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property packungsinformation() As String
            Get
                Return Me.packungsinformationField
            End Get
            Set
                Me.packungsinformationField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property regeltext() As String
            Get
                Return Me.regeltextField
            End Get
            Set
                Me.regeltextField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property regeltextHtml() As String
            Get
                Return Me.regeltextHtmlField
            End Get
            Set
                Me.regeltextHtmlField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property suchtgiftkennzeichen() As String
            Get
                Return Me.suchtgiftkennzeichenField
            End Get
            Set
                Me.suchtgiftkennzeichenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property teilbarkeit() As String
            Get
                Return Me.teilbarkeitField
            End Get
            Set
                Me.teilbarkeitField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class arzneimittel
        
        ''' <summary>
        ''' arzneimittel combines the nested ekodaten with product strings, one Boolean and a
        ''' flattened array of code entries.
        ''' </summary>
        Private ekodatenField As arzneimittelEkodaten
        
        Private handelsnameField As String
        
        Private packungseinheitField As String
        
        Private packungsgroesseField As String
        
        ''' <summary>
        ''' pzn is text, so leading zeros are kept. Nothing here checks its length or a check digit.
        ''' </summary>
        Private pznField As String
        
        ''' <summary>
        ''' Written even when False, because it has no Specified companion. An absent element
        ''' deserializes to False.
        ''' </summary>
        Private wechselwirkungsrelevantField As Boolean
        
        ''' <summary>
        ''' Array of code, written flattened through the XmlElement attribute on wirkstoffList.
        ''' </summary>
        Private wirkstoffListField() As code
        
        Private zulassungsnameField As String
        
        Private zulassungsnummerField As String
        
        '''<remarks/>
        Public Property ekodaten() As arzneimittelEkodaten
            Get
                Return Me.ekodatenField
            End Get
            Set
                Me.ekodatenField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property handelsname() As String
            Get
                Return Me.handelsnameField
            End Get
            Set
                Me.handelsnameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property packungseinheit() As String
            Get
                Return Me.packungseinheitField
            End Get
            Set
                Me.packungseinheitField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property packungsgroesse() As String
            Get
                Return Me.packungsgroesseField
            End Get
            Set
                Me.packungsgroesseField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pzn() As String
            Get
                Return Me.pznField
            End Get
            Set
                Me.pznField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property wechselwirkungsrelevant() As Boolean
            Get
                Return Me.wechselwirkungsrelevantField
            End Get
            Set
                Me.wechselwirkungsrelevantField = Value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("wirkstoffList", IsNullable:=true)>  _
        Public Property wirkstoffList() As code()
            Get
                ' Flattened like verordnungen: three items become three sibling wirkstoffList
                ' elements, each with code, codesystem and displayname children, and a Nothing
                ' item is written as a nil element because of IsNullable.
                Return Me.wirkstoffListField
            End Get
            Set
                ' Stores the array reference as given. Items can be changed afterwards through the
                ' caller's array.
                Me.wirkstoffListField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zulassungsname() As String
            Get
                Return Me.zulassungsnameField
            End Get
            Set
                Me.zulassungsnameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zulassungsnummer() As String
            Get
                Return Me.zulassungsnummerField
            End Get
            Set
                Me.zulassungsnummerField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class code
        
        ''' <summary>
        ''' Only the property carries the XmlElement("code") mapping, so the element is named code
        ''' even though the property is code1. Renaming the property leaves the XML unchanged as
        ''' long as the attribute stays, while removing the attribute would rename the element to
        ''' code1.
        ''' </summary>
        Private code1Field As String
        
        ''' <summary>
        ''' codesystem and displayname are plain Strings with no cross-check against code1.
        ''' </summary>
        Private codesystemField As String
        
        Private displaynameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("code")>  _
        Public Property code1() As String
            Get
                ' Callers read the code value through code1, because the element name code only
                ' exists on the XML side.
                Return Me.code1Field
            End Get
            Set
                Me.code1Field = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property codesystem() As String
            Get
                Return Me.codesystemField
            End Get
            Set
                Me.codesystemField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property displayname() As String
            Get
                Return Me.displaynameField
            End Get
            Set
                Me.displaynameField = Value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class suchkriterienSelbstabgegebeneRezepte
        
        ''' <summary>
        ''' The widest filter: thirteen Strings with two Von/Bis pairs, one for abgabedatum and one
        ''' for ausstellungsdatum, plus rezId with a capital I, unlike rezid in
        ''' suchkriterienSelbsterstellteRezepte. Members left at Nothing are dropped from the
        ''' request.
        ''' </summary>
        Private abgabedatumBisField As String
        
        Private abgabedatumVonField As String
        
        ''' <summary>
        ''' ausstellungsdatumBis and ausstellungsdatumVon are passed through as text. Nothing here
        ''' checks their order against each other or against the abgabedatum pair.
        ''' </summary>
        Private ausstellungsdatumBisField As String
        
        Private ausstellungsdatumVonField As String
        
        Private karteninhaberKennnummerField As String
        
        Private kvtField As String
        
        Private ordinationsIdField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        Private rezIdField As String
        
        ''' <summary>
        ''' rezeptStatus is free text, so the accepted values depend entirely on the receiving side.
        ''' </summary>
        Private rezeptStatusField As String
        
        Private svnrField As String
        
        ''' <summary>
        ''' vpnr here is a lone search value, separate from partnerdaten.vpnr, and it is copied in
        ''' by the caller.
        ''' </summary>
        Private vpnrField As String
        
        '''<remarks/>
        Public Property abgabedatumBis() As String
            Get
                Return Me.abgabedatumBisField
            End Get
            Set
                Me.abgabedatumBisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property abgabedatumVon() As String
            Get
                Return Me.abgabedatumVonField
            End Get
            Set
                Me.abgabedatumVonField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ausstellungsdatumBis() As String
            Get
                Return Me.ausstellungsdatumBisField
            End Get
            Set
                Me.ausstellungsdatumBisField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ausstellungsdatumVon() As String
            Get
                Return Me.ausstellungsdatumVonField
            End Get
            Set
                Me.ausstellungsdatumVonField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordinationsId() As String
            Get
                Return Me.ordinationsIdField
            End Get
            Set
                Me.ordinationsIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezeptStatus() As String
            Get
                Return Me.rezeptStatusField
            End Get
            Set
                Me.rezeptStatusField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = Value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vpnr() As String
            Get
                ' The last accessor follows the same pattern as all the others: a direct read of
                ' the backing field.
                Return Me.vpnrField
            End Get
            Set
                Me.vpnrField = Value
            End Set
        End Property
    End Class
    
End Namespace
