' Defines plain data classes that XmlSerializer maps to and from the XML of a SOAP service, one
' class per XML type, each placed in an XML namespace by its XmlType attribute. Every property
' only reads or writes a private backing field, so the objects have no behavior and no validation.
' The serializer walks the public properties, writes one element per value that is set, and
' rebuilds nested objects from nested elements. bewilligungsakt is the largest aggregate: it nests
' requested and decided line items, evidence messages, patient and prescriber data, and
' bewilligungsaktFoto and abfragenAntragMitCodeErgebnis each wrap one. No class shares state with
' another, and no call order is needed beyond assigning values before serializing.
Option Strict On
Option Explicit On


Namespace EBS
    
    ''' <summary>
    ''' The same five attributes sit on every class here. Serializable allows runtime serialization,
    ''' DebuggerStepThrough makes the debugger skip the one-line accessors, and XmlType sets the
    ''' namespace of the type's child elements. That namespace must match the one the incoming XML
    ''' uses; if it does not, XmlSerializer treats the elements as unknown and leaves the properties
    ''' at their defaults. This class groups two free-text values with a nested
    ''' indikationMammographie.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class roeuAntragsdaten
        
        ''' <summary>
        ''' A string field stays Nothing until it is assigned. XmlSerializer writes no element for
        ''' Nothing, but it does write an empty element for an empty string, so "" and Nothing give
        ''' different XML.
        ''' </summary>
        Private bisherigeTherapieField As String
        
        ''' <summary>
        ''' Holds a reference to a separate object. Nothing means no nested element is written; an
        ''' instance is written as a nested element whose children come from its own properties.
        ''' </summary>
        Private indikationMammographieField As indikationMammographie
        
        Private indikationstextField As String
        
        ''' <summary>
        ''' The accessors do no checks, trimming or conversion, so whatever is assigned is
        ''' serialized verbatim. Any length or format limit that the receiving side applies has to
        ''' be met by the caller before serialization.
        ''' </summary>
        Public Property bisherigeTherapie() As String
            Get
                Return Me.bisherigeTherapieField
            End Get
            Set
                Me.bisherigeTherapieField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the reference it is given, so the caller and this object then point to
        ''' the same indikationMammographie, and later changes through either reference show up in
        ''' the serialized output.
        ''' </summary>
        Public Property indikationMammographie() As indikationMammographie
            Get
                Return Me.indikationMammographieField
            End Get
            Set
                Me.indikationMammographieField = value
            End Set
        End Property
        
        Public Property indikationstext() As String
            Get
                Return Me.indikationstextField
            End Get
            Set
                Me.indikationstextField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs one free-text value with a list of strings. Both start as Nothing, and nothing here
    ''' requires either one to be set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class indikationMammographie
        
        Private begruendungField As String
        
        ''' <summary>
        ''' Starts as Nothing, not as an empty array. Code that loops over the getter's result must
        ''' handle Nothing first or it throws NullReferenceException.
        ''' </summary>
        Private indikationField() As String
        
        Public Property begruendung() As String
            Get
                Return Me.begruendungField
            End Get
            Set
                Me.begruendungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array writes each entry as its own sibling element with no wrapper
        ''' around them. For example, {"a", "b"} becomes two consecutive indikation elements. A
        ''' Nothing or zero-length array produces none, and the getter returns the stored array
        ''' itself, so changing an entry changes this object.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("indikation")>  _
        Public Property indikation() As String()
            Get
                Return Me.indikationField
            End Get
            Set
                Me.indikationField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Groups a name split into two strings with a nested adressdaten object. None of the three is
    ''' required by the class, and each is serialized only when it is set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class verordnerInformation
        
        ''' <summary>
        ''' An adressdaten instance is written as a nested verordneradresse element. Leaving it
        ''' Nothing drops the whole address from the XML while the two name strings can still be
        ''' sent.
        ''' </summary>
        Private verordneradresseField As adressdaten
        
        Private vornameField As String
        
        Private zunameField As String
        
        Public Property verordneradresse() As adressdaten
            Get
                Return Me.verordneradresseField
            End Get
            Set
                Me.verordneradresseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The name parts are kept as separate elements, so combining them for display is up to the
        ''' code that reads them; this class holds no combined form.
        ''' </summary>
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
    
    ''' <summary>
    ''' Wraps a whole bewilligungsakt together with a separate fotoInformation string. Nothing in
    ''' the class links or checks the two values against each other, and either one may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class bewilligungsaktFoto
        
        Private bewilligungsaktField As bewilligungsakt
        
        Private fotoInformationField As String
        
        ''' <summary>
        ''' The property has the same name as its type, which is legal in Visual Basic. Inside this
        ''' class, code that uses the bare name bewilligungsakt may refer to the property rather
        ''' than the type.
        ''' </summary>
        Public Property bewilligungsakt() As bewilligungsakt
            Get
                Return Me.bewilligungsaktField
            End Get
            Set
                Me.bewilligungsaktField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a plain string, so its content is passed through exactly as the caller assigns
        ''' it or as the XML delivers it.
        ''' </summary>
        Public Property fotoInformation() As String
            Get
                Return Me.fotoInformationField
            End Get
            Set
                Me.fotoInformationField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The central aggregate: header strings such as codes, status and dates, arrays of requested
    ''' and decided line items, evidence messages, patient and prescriber objects, several kinds of
    ''' request data objects, four role flags, and a byte array. The class accepts any combination
    ''' of the request data objects being set or Nothing, so reading code must check each one before
    ''' use. XmlSerializer writes the elements in the order the properties are declared, so
    ''' reordering the properties changes the XML element order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class bewilligungsakt
        
        Private ansprechpersonNacherfasserField As String
        
        Private antragZusatzinformationField As String
        
        Private antragsAttachmentinfoField As attachmentInfo
        
        Private antragsCodeField As String
        
        Private antragsReferenzField As String
        
        ''' <summary>
        ''' Dates are plain strings here, not Date values. No parsing or formatting happens, so the
        ''' text keeps whatever format the sender used, and comparing two dates as strings only
        ''' matches date order when both use the same fixed-width format.
        ''' </summary>
        Private antragsdatumField As String
        
        ''' <summary>
        ''' The status is free text rather than an enum, so any value is accepted and unknown values
        ''' pass through without error; code that branches on it must handle values it does not
        ''' expect.
        ''' </summary>
        Private antragsstatusField As String
        
        Private antragstypField As String
        
        ''' <summary>
        ''' Starts as Nothing. Each entry becomes one beantragteLeistungen element, and the array is
        ''' never resized or copied by this class.
        ''' </summary>
        Private beantragteLeistungenField() As beantragteLeistung
        
        Private ctAntragsdatenField As ctAntragsdaten
        
        ''' <summary>
        ''' Raw bytes that travel as base64 text in the XML, as set by the attribute on the property
        ''' below. Nothing means no element is written.
        ''' </summary>
        Private druckaufbereitungField() As Byte
        
        Private entschiedeneLeistungenField() As entschiedeneLeistung
        
        Private erfasserkennungField As String
        
        ''' <summary>
        ''' Serialized inside a wrapper element, unlike the other arrays of this class, which are
        ''' written flat; the attribute on the property below decides this.
        ''' </summary>
        Private evidenzdatenField() As evidenzMeldung
        
        Private generelleMedizinischeAntragsdatenField As generelleMedizinischeAntragsdaten
        
        Private gueltigkeitsdatumField As String
        
        Private humAntragsdatenField As humAntragsdaten
        
        Private kdmAntragsdatenField As kdmAntragsdaten
        
        Private kvtField As String
        
        Private leistungsbezieherField As leistungsbezieher
        
        Private mrAntragsdatenField As mrAntragsdaten
        
        Private nukAntragsdatenField As nukAntragsdaten
        
        Private roetAntragsdatenField As roetAntragsdaten
        
        Private roeuAntragsdatenField As roeuAntragsdaten
        
        ''' <summary>
        ''' Each Boolean role flag is paired with a Specified flag. A Boolean cannot be Nothing, so
        ''' the pair is how the class tells "false" apart from "not sent".
        ''' </summary>
        Private rolleErstellerField As Boolean
        
        ''' <summary>
        ''' Default False, so a freshly built object sends no rolleErsteller element even after
        ''' rolleErsteller is set to True, until this flag is also set to True.
        ''' </summary>
        Private rolleErstellerFieldSpecified As Boolean
        
        Private rolleLeistungserbringerField As Boolean
        
        Private rolleLeistungserbringerFieldSpecified As Boolean
        
        Private rolleStornierungField As Boolean
        
        Private rolleStornierungFieldSpecified As Boolean
        
        Private rolleVerordnerField As Boolean
        
        Private rolleVerordnerFieldSpecified As Boolean
        
        Private sonstigesField As String
        
        Private statusBegruendungField As String
        
        Private stornokennungField As String
        
        Private terminvereinbarungDurchField As String
        
        Private terminvereinbarungErfolgtField As String
        
        Private verordnerDatenField As leistungsverordner
        
        Private verordnungsdatumField As String
        
        ''' <summary>
        ''' Like every string property in this class, this one only stores the reference; no
        ''' defaulting, trimming or validation takes place.
        ''' </summary>
        Public Property ansprechpersonNacherfasser() As String
            Get
                Return Me.ansprechpersonNacherfasserField
            End Get
            Set
                Me.ansprechpersonNacherfasserField = value
            End Set
        End Property
        
        Public Property antragZusatzinformation() As String
            Get
                Return Me.antragZusatzinformationField
            End Get
            Set
                Me.antragZusatzinformationField = value
            End Set
        End Property
        
        Public Property antragsAttachmentinfo() As attachmentInfo
            Get
                Return Me.antragsAttachmentinfoField
            End Get
            Set
                Me.antragsAttachmentinfoField = value
            End Set
        End Property
        
        Public Property antragsCode() As String
            Get
                Return Me.antragsCodeField
            End Get
            Set
                Me.antragsCodeField = value
            End Set
        End Property
        
        Public Property antragsReferenz() As String
            Get
                Return Me.antragsReferenzField
            End Get
            Set
                Me.antragsReferenzField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored text unchanged. Turning it into a date needs an explicit
        ''' parse with the format the data actually uses.
        ''' </summary>
        Public Property antragsdatum() As String
            Get
                Return Me.antragsdatumField
            End Get
            Set
                Me.antragsdatumField = value
            End Set
        End Property
        
        Public Property antragsstatus() As String
            Get
                Return Me.antragsstatusField
            End Get
            Set
                Me.antragsstatusField = value
            End Set
        End Property
        
        Public Property antragstyp() As String
            Get
                Return Me.antragstypField
            End Get
            Set
                Me.antragstypField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Entries are written as repeated beantragteLeistungen elements directly inside the
        ''' bewilligungsakt element, with no wrapper. Reading them back gives an array in document
        ''' order, so position in the array follows the order of the elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("beantragteLeistungen")>  _
        Public Property beantragteLeistungen() As beantragteLeistung()
            Get
                Return Me.beantragteLeistungenField
            End Get
            Set
                Me.beantragteLeistungenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' One of several request data objects carried side by side. Reading code must test each
        ''' for Nothing, because the class sets none of them by default and does not check which
        ''' ones are present.
        ''' </summary>
        Public Property ctAntragsdaten() As ctAntragsdaten
            Get
                Return Me.ctAntragsdatenField
            End Get
            Set
                Me.ctAntragsdatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer encode the bytes as base64 text. The text
        ''' length is 4 times n/3 rounded up, for n bytes: 3 bytes become 4 characters and 10 bytes
        ''' become 16 characters. Deserializing decodes the text back into a byte array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property druckaufbereitung() As Byte()
            Get
                Return Me.druckaufbereitungField
            End Get
            Set
                Me.druckaufbereitungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written the same flat way as beantragteLeistungen, as repeated elements named
        ''' entschiedeneLeistungen. The two arrays are independent, so their lengths need not match
        ''' and nothing here pairs their entries.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("entschiedeneLeistungen")>  _
        Public Property entschiedeneLeistungen() As entschiedeneLeistung()
            Get
                Return Me.entschiedeneLeistungenField
            End Get
            Set
                Me.entschiedeneLeistungenField = value
            End Set
        End Property
        
        Public Property erfasserkennung() As String
            Get
                Return Me.erfasserkennungField
            End Get
            Set
                Me.erfasserkennungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayItem gives a wrapper element named evidenzdaten with one meldungen child per
        ''' entry. For example, two messages give one evidenzdaten element holding two meldungen
        ''' elements. A Nothing array writes no wrapper at all, while a zero-length array writes an
        ''' empty wrapper, and IsNullable false means a Nothing entry is not written with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("meldungen", IsNullable:=false)>  _
        Public Property evidenzdaten() As evidenzMeldung()
            Get
                Return Me.evidenzdatenField
            End Get
            Set
                Me.evidenzdatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and returned by reference, like every nested object here; assigning Nothing
        ''' removes the element from the next serialization.
        ''' </summary>
        Public Property generelleMedizinischeAntragsdaten() As generelleMedizinischeAntragsdaten
            Get
                Return Me.generelleMedizinischeAntragsdatenField
            End Get
            Set
                Me.generelleMedizinischeAntragsdatenField = value
            End Set
        End Property
        
        Public Property gueltigkeitsdatum() As String
            Get
                Return Me.gueltigkeitsdatumField
            End Get
            Set
                Me.gueltigkeitsdatumField = value
            End Set
        End Property
        
        Public Property humAntragsdaten() As humAntragsdaten
            Get
                Return Me.humAntragsdatenField
            End Get
            Set
                Me.humAntragsdatenField = value
            End Set
        End Property
        
        Public Property kdmAntragsdaten() As kdmAntragsdaten
            Get
                Return Me.kdmAntragsdatenField
            End Get
            Set
                Me.kdmAntragsdatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A short string value stored as is; the class gives no meaning to its content and
        ''' performs no lookup on it.
        ''' </summary>
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A leistungsbezieher instance carries the patient-side data as one nested element.
        ''' Nothing drops all of it from the XML at once.
        ''' </summary>
        Public Property leistungsbezieher() As leistungsbezieher
            Get
                Return Me.leistungsbezieherField
            End Get
            Set
                Me.leistungsbezieherField = value
            End Set
        End Property
        
        Public Property mrAntragsdaten() As mrAntragsdaten
            Get
                Return Me.mrAntragsdatenField
            End Get
            Set
                Me.mrAntragsdatenField = value
            End Set
        End Property
        
        Public Property nukAntragsdaten() As nukAntragsdaten
            Get
                Return Me.nukAntragsdatenField
            End Get
            Set
                Me.nukAntragsdatenField = value
            End Set
        End Property
        
        Public Property roetAntragsdaten() As roetAntragsdaten
            Get
                Return Me.roetAntragsdatenField
            End Get
            Set
                Me.roetAntragsdatenField = value
            End Set
        End Property
        
        Public Property roeuAntragsdaten() As roeuAntragsdaten
            Get
                Return Me.roeuAntragsdatenField
            End Get
            Set
                Me.roeuAntragsdatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value alone decides nothing on output. It is written only when
        ''' rolleErstellerSpecified is True; when the element is missing from incoming XML, this
        ''' stays False and the Specified flag stays False.
        ''' </summary>
        Public Property rolleErsteller() As Boolean
            Get
                Return Me.rolleErstellerField
            End Get
            Set
                Me.rolleErstellerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML. XmlSerializer recognizes the name pattern of a
        ''' property followed by Specified: on writing it emits rolleErsteller only when this is
        ''' True, and on reading it sets this to True when the element is present. So rolleErsteller
        ''' True with this flag False produces no element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rolleErstellerSpecified() As Boolean
            Get
                Return Me.rolleErstellerFieldSpecified
            End Get
            Set
                Me.rolleErstellerFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as rolleErsteller: setting this alone does not put the element in the XML;
        ''' rolleLeistungserbringerSpecified must also be True.
        ''' </summary>
        Public Property rolleLeistungserbringer() As Boolean
            Get
                Return Me.rolleLeistungserbringerField
            End Get
            Set
                Me.rolleLeistungserbringerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read this flag before trusting rolleLeistungserbringer from a response. A False value
        ''' here means the element was absent, and then the False in the value property is only the
        ''' default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rolleLeistungserbringerSpecified() As Boolean
            Get
                Return Me.rolleLeistungserbringerFieldSpecified
            End Get
            Set
                Me.rolleLeistungserbringerFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' With rolleStornierungSpecified True, a False value is written as an explicit false
        ''' element, which the receiver can tell apart from the element being left out.
        ''' </summary>
        Public Property rolleStornierung() As Boolean
            Get
                Return Me.rolleStornierungField
            End Get
            Set
                Me.rolleStornierungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Copying an object field by field must copy this flag along with rolleStornierung,
        ''' otherwise the copy drops the value from its XML without any error.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rolleStornierungSpecified() As Boolean
            Get
                Return Me.rolleStornierungFieldSpecified
            End Get
            Set
                Me.rolleStornierungFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The last of the four role flags; like the others it defaults to False and is only
        ''' written when its Specified companion is True.
        ''' </summary>
        Public Property rolleVerordner() As Boolean
            Get
                Return Me.rolleVerordnerField
            End Get
            Set
                Me.rolleVerordnerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Set to True by the serializer only when the incoming XML contains rolleVerordner; code
        ''' that builds a request must set it by hand.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rolleVerordnerSpecified() As Boolean
            Get
                Return Me.rolleVerordnerFieldSpecified
            End Get
            Set
                Me.rolleVerordnerFieldSpecified = value
            End Set
        End Property
        
        Public Property sonstiges() As String
            Get
                Return Me.sonstigesField
            End Get
            Set
                Me.sonstigesField = value
            End Set
        End Property
        
        Public Property statusBegruendung() As String
            Get
                Return Me.statusBegruendungField
            End Get
            Set
                Me.statusBegruendungField = value
            End Set
        End Property
        
        Public Property stornokennung() As String
            Get
                Return Me.stornokennungField
            End Get
            Set
                Me.stornokennungField = value
            End Set
        End Property
        
        Public Property terminvereinbarungDurch() As String
            Get
                Return Me.terminvereinbarungDurchField
            End Get
            Set
                Me.terminvereinbarungDurchField = value
            End Set
        End Property
        
        Public Property terminvereinbarungErfolgt() As String
            Get
                Return Me.terminvereinbarungErfolgtField
            End Get
            Set
                Me.terminvereinbarungErfolgtField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the prescriber as a nested leistungsverordner, which in turn nests contact,
        ''' partner and name data; the property name and its element name differ from the type name.
        ''' </summary>
        Public Property verordnerDaten() As leistungsverordner
            Get
                Return Me.verordnerDatenField
            End Get
            Set
                Me.verordnerDatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A second date kept as text. This class does not compare it with antragsdatum or
        ''' gueltigkeitsdatum, and sets no order between them.
        ''' </summary>
        Public Property verordnungsdatum() As String
            Get
                Return Me.verordnungsdatumField
            End Get
            Set
                Me.verordnungsdatumField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One requested line item: a position, an optional catalog entry, descriptive strings, and an
    ''' array of extra medical data. Each value is optional to the serializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class beantragteLeistung
        
        ''' <summary>
        ''' The position is text, so sorting items by it as strings orders "10" before "2"; convert
        ''' it to a number first if numeric order is needed.
        ''' </summary>
        Private beantragungspositionField As String
        
        ''' <summary>
        ''' May be Nothing when the item is described only by the free-text properties; the class
        ''' does not require either the catalog entry or the free text.
        ''' </summary>
        Private katalogleistungField As katalogleistung
        
        Private koerperregionField As String
        
        Private kontrastmittelField As String
        
        Private leistungfreitextField As String
        
        Private leistungfreitextgrundField As String
        
        Private seiteField As String
        
        Private weitereMedizinischeDatenField() As medizinischeDatenerweiterung
        
        Public Property beantragungsposition() As String
            Get
                Return Me.beantragungspositionField
            End Get
            Set
                Me.beantragungspositionField = value
            End Set
        End Property
        
        Public Property katalogleistung() As katalogleistung
            Get
                Return Me.katalogleistungField
            End Get
            Set
                Me.katalogleistungField = value
            End Set
        End Property
        
        Public Property koerperregion() As String
            Get
                Return Me.koerperregionField
            End Get
            Set
                Me.koerperregionField = value
            End Set
        End Property
        
        Public Property kontrastmittel() As String
            Get
                Return Me.kontrastmittelField
            End Get
            Set
                Me.kontrastmittelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text stored verbatim. Line breaks and markup characters are escaped by
        ''' XmlSerializer on writing and restored on reading, so no manual escaping is needed.
        ''' </summary>
        Public Property leistungfreitext() As String
            Get
                Return Me.leistungfreitextField
            End Get
            Set
                Me.leistungfreitextField = value
            End Set
        End Property
        
        Public Property leistungfreitextgrund() As String
            Get
                Return Me.leistungfreitextgrundField
            End Get
            Set
                Me.leistungfreitextgrundField = value
            End Set
        End Property
        
        Public Property seite() As String
            Get
                Return Me.seiteField
            End Get
            Set
                Me.seiteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as repeated weitereMedizinischeDaten elements with no wrapper. A Nothing array
        ''' writes nothing, and the getter hands out the stored array itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("weitereMedizinischeDaten")>  _
        Public Property weitereMedizinischeDaten() As medizinischeDatenerweiterung()
            Get
                Return Me.weitereMedizinischeDatenField
            End Get
            Set
                Me.weitereMedizinischeDatenField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One decided line item. It repeats most fields of beantragteLeistung and adds a reason and a
    ''' per-item status. No property references the beantragteLeistung it answers, so any pairing
    ''' has to come from the string values, such as the positions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class entschiedeneLeistung
        
        Private begruendungField As String
        
        Private entscheidungspositionField As String
        
        Private katalogleistungField As katalogleistung
        
        Private koerperregionField As String
        
        Private kontrastmittelField As String
        
        Private leistungfreitextField As String
        
        ''' <summary>
        ''' Per-item status as free text. It is independent of the bewilligungsakt status string,
        ''' and nothing here derives one from the other.
        ''' </summary>
        Private leistungsstatusField As String
        
        Private seiteField As String
        
        Private weitereMedizinischeDatenField() As medizinischeDatenerweiterung
        
        Public Property begruendung() As String
            Get
                Return Me.begruendungField
            End Get
            Set
                Me.begruendungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Another position kept as text; the same string-ordering caveat as for
        ''' beantragungsposition applies when sorting decided items.
        ''' </summary>
        Public Property entscheidungsposition() As String
            Get
                Return Me.entscheidungspositionField
            End Get
            Set
                Me.entscheidungspositionField = value
            End Set
        End Property
        
        Public Property katalogleistung() As katalogleistung
            Get
                Return Me.katalogleistungField
            End Get
            Set
                Me.katalogleistungField = value
            End Set
        End Property
        
        Public Property koerperregion() As String
            Get
                Return Me.koerperregionField
            End Get
            Set
                Me.koerperregionField = value
            End Set
        End Property
        
        Public Property kontrastmittel() As String
            Get
                Return Me.kontrastmittelField
            End Get
            Set
                Me.kontrastmittelField = value
            End Set
        End Property
        
        Public Property leistungfreitext() As String
            Get
                Return Me.leistungfreitextField
            End Get
            Set
                Me.leistungfreitextField = value
            End Set
        End Property
        
        Public Property leistungsstatus() As String
            Get
                Return Me.leistungsstatusField
            End Get
            Set
                Me.leistungsstatusField = value
            End Set
        End Property
        
        Public Property seite() As String
            Get
                Return Me.seiteField
            End Get
            Set
                Me.seiteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same flat element name as in beantragteLeistung, so the same XML layout appears
        ''' under both item types.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("weitereMedizinischeDaten")>  _
        Public Property weitereMedizinischeDaten() As medizinischeDatenerweiterung()
            Get
                Return Me.weitereMedizinischeDatenField
            End Get
            Set
                Me.weitereMedizinischeDatenField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One evidence message holding a question text, a short string value, a date string and the
    ''' answers given to it. The answers are nested inside the message, not stored at the level of
    ''' bewilligungsakt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class evidenzMeldung
        
        ''' <summary>
        ''' Each answer becomes one beantwortungen element inside the message element. A message
        ''' with no answers leaves this Nothing rather than holding an empty array, unless the
        ''' caller assigns one.
        ''' </summary>
        Private beantwortungenField() As evidenzBeantwortung
        
        Private fragestellungField As String
        
        Private kvtField As String
        
        Private meldungsdatumField As String
        
        <System.Xml.Serialization.XmlElementAttribute("beantwortungen")>  _
        Public Property beantwortungen() As evidenzBeantwortung()
            Get
                Return Me.beantwortungenField
            End Get
            Set
                Me.beantwortungenField = value
            End Set
        End Property
        
        Public Property fragestellung() As String
            Get
                Return Me.fragestellungField
            End Get
            Set
                Me.fragestellungField = value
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
        ''' The message date is text with no parsing, so its format is whatever the sender supplied.
        ''' </summary>
        Public Property meldungsdatum() As String
            Get
                Return Me.meldungsdatumField
            End Get
            Set
                Me.meldungsdatumField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One answer to an evidence message: a date, an identifier string, the answer text, an
    ''' optional attachment description and a self-created flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class evidenzBeantwortung
        
        Private antwortdatumField As String
        
        Private beantworterkennungField As String
        
        ''' <summary>
        ''' An attachmentInfo object nested as its own element. The class stores only what
        ''' attachmentInfo holds and no attachment bytes of its own.
        ''' </summary>
        Private evidenzAttachmentInfoField As attachmentInfo
        
        Private evidenzantwortField As String
        
        ''' <summary>
        ''' Paired with selbsterstelltSpecified, so the XML can say true, say false, or omit the
        ''' value; the field alone cannot express the third case.
        ''' </summary>
        Private selbsterstelltField As Boolean
        
        Private selbsterstelltFieldSpecified As Boolean
        
        Public Property antwortdatum() As String
            Get
                Return Me.antwortdatumField
            End Get
            Set
                Me.antwortdatumField = value
            End Set
        End Property
        
        Public Property beantworterkennung() As String
            Get
                Return Me.beantworterkennungField
            End Get
            Set
                Me.beantworterkennungField = value
            End Set
        End Property
        
        Public Property evidenzAttachmentInfo() As attachmentInfo
            Get
                Return Me.evidenzAttachmentInfoField
            End Get
            Set
                Me.evidenzAttachmentInfoField = value
            End Set
        End Property
        
        Public Property evidenzantwort() As String
            Get
                Return Me.evidenzantwortField
            End Get
            Set
                Me.evidenzantwortField = value
            End Set
        End Property
        
        Public Property selbsterstellt() As Boolean
            Get
                Return Me.selbsterstelltField
            End Get
            Set
                Me.selbsterstelltField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set to True along with selbsterstellt when building an answer, or the flag is
        ''' not sent. After reading, False here means the element was absent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property selbsterstelltSpecified() As Boolean
            Get
                Return Me.selbsterstelltFieldSpecified
            End Get
            Set
                Me.selbsterstelltFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Patient-side data for a bewilligungsakt: address, a contact string, a notification setting
    ''' and two patient objects of different types. The class accepts either, both or neither of
    ''' ekvkPatient and svPatient being set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class leistungsbezieher
        
        Private adresseField As adressdaten
        
        Private ansprechpersonPatientField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private patientenverstaendigungField As verstaendigung
        
        ''' <summary>
        ''' Typed as svPersonV2. Both this property and bewilligungsaktReferenz use that type, so
        ''' changing it affects both XML shapes.
        ''' </summary>
        Private svPatientField As svPersonV2
        
        Public Property adresse() As adressdaten
            Get
                Return Me.adresseField
            End Get
            Set
                Me.adresseField = value
            End Set
        End Property
        
        Public Property ansprechpersonPatient() As String
            Get
                Return Me.ansprechpersonPatientField
            End Get
            Set
                Me.ansprechpersonPatientField = value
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
        
        Public Property patientenverstaendigung() As verstaendigung
            Get
                Return Me.patientenverstaendigungField
            End Get
            Set
                Me.patientenverstaendigungField = value
            End Set
        End Property
        
        Public Property svPatient() As svPersonV2
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Prescriber data built from a specialty string and three nested objects. Each nested object
    ''' is optional to the serializer and written as its own element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class leistungsverordner
        
        Private fachgebietField As String
        
        Private kontaktdatenVerordnerField As kontaktdatenVerordner
        
        Private partnerdatenField As partnerdaten
        
        ''' <summary>
        ''' The property name ends in lower-case information while the type is verordnerInformation;
        ''' the element name follows the property, so renaming either one changes different parts of
        ''' the mapping.
        ''' </summary>
        Private verordnerinformationField As verordnerInformation
        
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
            End Set
        End Property
        
        Public Property kontaktdatenVerordner() As kontaktdatenVerordner
            Get
                Return Me.kontaktdatenVerordnerField
            End Get
            Set
                Me.kontaktdatenVerordnerField = value
            End Set
        End Property
        
        Public Property partnerdaten() As partnerdaten
            Get
                Return Me.partnerdatenField
            End Get
            Set
                Me.partnerdatenField = value
            End Set
        End Property
        
        Public Property verordnerinformation() As verordnerInformation
            Get
                Return Me.verordnerinformationField
            End Get
            Set
                Me.verordnerinformationField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A current request with flat patient fields such as adressePatient, ekvkPatient and svNummer,
    ''' where bewilligungsakt groups them under leistungsbezieher. It uses gewuenschteLeistungen for
    ''' its items and has no status, code or date properties. No conversion between this class and
    ''' bewilligungsakt exists here, so moving data between them has to copy each property by hand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class leistungsantragAktuell
        
        Private adressePatientField As adressdaten
        
        Private ansprechpersonPatientField As String
        
        Private antragstypField As String
        
        ''' <summary>
        ''' The property shares its name with the attachmentInfo type. Inside the class the bare
        ''' name binds to the property, so code placed here that means the type may need a qualified
        ''' name.
        ''' </summary>
        Private attachmentInfoField As attachmentInfo
        
        Private ctAntragsdatenField As ctAntragsdaten
        
        Private ekvkPatientField As ekvkPatient
        
        Private fachgebietField As String
        
        Private generelleMedizinischeAntragsdatenField As generelleMedizinischeAntragsdaten
        
        ''' <summary>
        ''' Written flat as repeated gewuenschteLeistungen elements; starts as Nothing like every
        ''' array in this file.
        ''' </summary>
        Private gewuenschteLeistungenField() As gewuenschteLeistung
        
        Private kdmAntragsdatenField As kdmAntragsdaten
        
        Private kontaktdatenVerordnerField As kontaktdatenVerordner
        
        Private kvtField As String
        
        Private mrAntragsdatenField As mrAntragsdaten
        
        Private nukAntragsdatenField As nukAntragsdaten
        
        Private patientenverstaendigungField As verstaendigung
        
        Private roetAntragsdatenField As roetAntragsdaten
        
        Private roeuAntragsdatenField As roeuAntragsdaten
        
        Private sonstigesField As String
        
        ''' <summary>
        ''' Kept as a string, so leading zeros and exact formatting survive a round trip; converting
        ''' it to a number would lose them.
        ''' </summary>
        Private svNummerField As String
        
        Public Property adressePatient() As adressdaten
            Get
                Return Me.adressePatientField
            End Get
            Set
                Me.adressePatientField = value
            End Set
        End Property
        
        Public Property ansprechpersonPatient() As String
            Get
                Return Me.ansprechpersonPatientField
            End Get
            Set
                Me.ansprechpersonPatientField = value
            End Set
        End Property
        
        Public Property antragstyp() As String
            Get
                Return Me.antragstypField
            End Get
            Set
                Me.antragstypField = value
            End Set
        End Property
        
        Public Property attachmentInfo() As attachmentInfo
            Get
                Return Me.attachmentInfoField
            End Get
            Set
                Me.attachmentInfoField = value
            End Set
        End Property
        
        Public Property ctAntragsdaten() As ctAntragsdaten
            Get
                Return Me.ctAntragsdatenField
            End Get
            Set
                Me.ctAntragsdatenField = value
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
        
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
            End Set
        End Property
        
        Public Property generelleMedizinischeAntragsdaten() As generelleMedizinischeAntragsdaten
            Get
                Return Me.generelleMedizinischeAntragsdatenField
            End Get
            Set
                Me.generelleMedizinischeAntragsdatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Order of entries in the array is the order of elements in the XML and back; the class
        ''' itself does not sort or remove duplicates.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("gewuenschteLeistungen")>  _
        Public Property gewuenschteLeistungen() As gewuenschteLeistung()
            Get
                Return Me.gewuenschteLeistungenField
            End Get
            Set
                Me.gewuenschteLeistungenField = value
            End Set
        End Property
        
        Public Property kdmAntragsdaten() As kdmAntragsdaten
            Get
                Return Me.kdmAntragsdatenField
            End Get
            Set
                Me.kdmAntragsdatenField = value
            End Set
        End Property
        
        Public Property kontaktdatenVerordner() As kontaktdatenVerordner
            Get
                Return Me.kontaktdatenVerordnerField
            End Get
            Set
                Me.kontaktdatenVerordnerField = value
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
        
        Public Property mrAntragsdaten() As mrAntragsdaten
            Get
                Return Me.mrAntragsdatenField
            End Get
            Set
                Me.mrAntragsdatenField = value
            End Set
        End Property
        
        Public Property nukAntragsdaten() As nukAntragsdaten
            Get
                Return Me.nukAntragsdatenField
            End Get
            Set
                Me.nukAntragsdatenField = value
            End Set
        End Property
        
        Public Property patientenverstaendigung() As verstaendigung
            Get
                Return Me.patientenverstaendigungField
            End Get
            Set
                Me.patientenverstaendigungField = value
            End Set
        End Property
        
        Public Property roetAntragsdaten() As roetAntragsdaten
            Get
                Return Me.roetAntragsdatenField
            End Get
            Set
                Me.roetAntragsdatenField = value
            End Set
        End Property
        
        Public Property roeuAntragsdaten() As roeuAntragsdaten
            Get
                Return Me.roeuAntragsdatenField
            End Get
            Set
                Me.roeuAntragsdatenField = value
            End Set
        End Property
        
        Public Property sonstiges() As String
            Get
                Return Me.sonstigesField
            End Get
            Set
                Me.sonstigesField = value
            End Set
        End Property
        
        Public Property svNummer() As String
            Get
                Return Me.svNummerField
            End Get
            Set
                Me.svNummerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a bewilligungsaktReferenz with a fotoInformation string, the same shape
    ''' bewilligungsaktFoto has for a full bewilligungsakt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class bewilligungsaktReferenzFoto
        
        Private bewilligungsaktReferenzField As bewilligungsaktReferenz
        
        Private fotoInformationField As String
        
        Public Property bewilligungsaktReferenz() As bewilligungsaktReferenz
            Get
                Return Me.bewilligungsaktReferenzField
            End Get
            Set
                Me.bewilligungsaktReferenzField = value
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
    End Class
    
    ''' <summary>
    ''' A short form of a bewilligungsakt: the header strings, the patient objects and an overall
    ''' item status, with no line items, evidence or byte data. Nothing here builds it from a
    ''' bewilligungsakt; each field is set on its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class bewilligungsaktReferenz
        
        ''' <summary>
        ''' The overall item status is stored as given; this class does not compute it from any line
        ''' items, because it holds none.
        ''' </summary>
        Private aggregierterLeistungsstatusField As String
        
        Private antragsCodeField As String
        
        Private antragsReferenzField As String
        
        Private antragsdatumField As String
        
        Private antragsstatusField As String
        
        Private antragstypField As String
        
        ''' <summary>
        ''' Both ekvkPatient and svPatient are optional here, as in leistungsbezieher, so reading
        ''' code must check each for Nothing.
        ''' </summary>
        Private ekvkPatientField As ekvkPatient
        
        Private gueltigkeitsdatumField As String
        
        Private kvtField As String
        
        Private svPatientField As svPersonV2
        
        Public Property aggregierterLeistungsstatus() As String
            Get
                Return Me.aggregierterLeistungsstatusField
            End Get
            Set
                Me.aggregierterLeistungsstatusField = value
            End Set
        End Property
        
        Public Property antragsCode() As String
            Get
                Return Me.antragsCodeField
            End Get
            Set
                Me.antragsCodeField = value
            End Set
        End Property
        
        Public Property antragsReferenz() As String
            Get
                Return Me.antragsReferenzField
            End Get
            Set
                Me.antragsReferenzField = value
            End Set
        End Property
        
        Public Property antragsdatum() As String
            Get
                Return Me.antragsdatumField
            End Get
            Set
                Me.antragsdatumField = value
            End Set
        End Property
        
        Public Property antragsstatus() As String
            Get
                Return Me.antragsstatusField
            End Get
            Set
                Me.antragsstatusField = value
            End Set
        End Property
        
        Public Property antragstyp() As String
            Get
                Return Me.antragstypField
            End Get
            Set
                Me.antragstypField = value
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
        
        Public Property gueltigkeitsdatum() As String
            Get
                Return Me.gueltigkeitsdatumField
            End Get
            Set
                Me.gueltigkeitsdatumField = value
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
        
        Public Property svPatient() As svPersonV2
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A code and text pair with a display flag. Its XmlType uses the base namespace rather than
    ''' the ebs namespace of the other classes, so its child elements code, nurAnzeige and text are
    ''' qualified with that base namespace, while the element that contains it takes the namespace
    ''' of the class holding it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class baseProperty
        
        Private codeField As String
        
        ''' <summary>
        ''' Follows the same Specified pattern as the role flags: nurAnzeige is written only when
        ''' nurAnzeigeSpecified is True.
        ''' </summary>
        Private nurAnzeigeField As Boolean
        
        Private nurAnzeigeFieldSpecified As Boolean
        
        Private textField As String
        
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        Public Property nurAnzeige() As Boolean
            Get
                Return Me.nurAnzeigeField
            End Get
            Set
                Me.nurAnzeigeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' False by default, so a new baseProperty with only code and text set sends no nurAnzeige
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nurAnzeigeSpecified() As Boolean
            Get
                Return Me.nurAnzeigeFieldSpecified
            End Get
            Set
                Me.nurAnzeigeFieldSpecified = value
            End Set
        End Property
        
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one request type: a nested baseProperty plus two strings. It is the only class in
    ''' this file that embeds a type from the other namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class antragstypDetail
        
        Private basePropertyField As baseProperty
        
        Private benoetigtesRechtField As String
        
        Private kurztextField As String
        
        ''' <summary>
        ''' The property and its type share the name baseProperty; the nested element is named after
        ''' the property.
        ''' </summary>
        Public Property baseProperty() As baseProperty
            Get
                Return Me.basePropertyField
            End Get
            Set
                Me.basePropertyField = value
            End Set
        End Property
        
        Public Property benoetigtesRecht() As String
            Get
                Return Me.benoetigtesRechtField
            End Get
            Set
                Me.benoetigtesRechtField = value
            End Set
        End Property
        
        Public Property kurztext() As String
            Get
                Return Me.kurztextField
            End Get
            Set
                Me.kurztextField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Maps one kvt string to a list of request type strings; the class does not check for
    ''' duplicate entries in the list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class kvtAntragstypen
        
        Private antragstypenField() As String
        
        Private kvtField As String
        
        ''' <summary>
        ''' Each type string becomes one antragstypen element, written flat. For example, {"A", "B"}
        ''' gives two antragstypen elements after the kvt element is not implied; element order
        ''' follows the property order, so antragstypen comes before kvt.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("antragstypen")>  _
        Public Property antragstypen() As String()
            Get
                Return Me.antragstypenField
            End Get
            Set
                Me.antragstypenField = value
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
    End Class
    
    ''' <summary>
    ''' The result of looking up a request by code: a byte array and the full bewilligungsakt.
    ''' Either may be Nothing, and the class does not tie the bytes to the act.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class abfragenAntragMitCodeErgebnis
        
        Private attachmentOriginalverordnungField() As Byte
        
        Private bewilligungsaktField As bewilligungsakt
        
        ''' <summary>
        ''' Base64 encoded on the wire; the decoded array is returned as stored, so callers get the
        ''' same array instance on every call.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property attachmentOriginalverordnung() As Byte()
            Get
                Return Me.attachmentOriginalverordnungField
            End Get
            Set
                Me.attachmentOriginalverordnungField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The full act returned by the lookup, with all the nested data described above; check for
        ''' Nothing before reading it.
        ''' </summary>
        Public Property bewilligungsakt() As bewilligungsakt
            Get
                Return Me.bewilligungsaktField
            End Get
            Set
                Me.bewilligungsaktField = value
            End Set
        End Property
    End Class
    
End Namespace
