' Declares plain data classes that XmlSerializer maps to and from the elements of SOAP messages:
' katalogdaten and leistungskatalog for catalogue data, pruefenAdministrativeAntragsdatenErgebnis
' as a result object, and leistungsantragNacherfassen as a large message built from patient,
' address, attachment and per-block Antragsdaten objects. Each class keeps one private backing
' field per public property, and each accessor only reads or writes that field, so no class
' validates, converts, trims or defaults anything. Objects nest by reference: a parent holds child
' objects and arrays that callers build or read directly, and any of them may be Nothing.
' Value-type members paired with a Specified flag reach the XML only while that flag is True.
Namespace EBS
    
    ''' <summary>
    ''' The attribute set here repeats on every class in this namespace. Serializable lets runtime
    ''' formatters copy the private fields, DebuggerStepThrough makes the debugger skip over the
    ''' accessors, DesignerCategory code stops a designer from treating the class as a component,
    ''' and XmlType sets the XML namespace under which XmlSerializer names the type. katalogdaten
    ''' ties one antragstyp to two arrays, kategorien and leistungsinformationen, and applies no
    ''' rule linking them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class katalogdaten
        
        ''' <summary>
        ''' Nothing until assigned. XmlSerializer writes no antragstyp element while it is Nothing
        ''' and leaves it Nothing when the incoming element is missing, so a reader cannot assume a
        ''' value is present after deserialization.
        ''' </summary>
        Private antragstypField As String
        
        ''' <summary>
        ''' Stores whatever array reference the setter received; the class never creates an array
        ''' itself, so the field is Nothing on a new instance and callers must test for Nothing
        ''' before looping or indexing.
        ''' </summary>
        Private kategorienField() As kategorie
        
        Private leistungsinformationenField() As leistungsinformation
        
        Public Property antragstyp() As String
            Get
                Return Me.antragstypField
            End Get
            Set
                ' The setter accepts any value, including Nothing, an empty string or text of any
                ' length, with no check or trimming; every setter in this namespace is the same
                ' plain assignment.
                Me.antragstypField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement with the property's own name makes the array flat: each kategorie is written
        ''' as its own kategorien element directly inside katalogdaten, with no wrapping list
        ''' element. An empty array and Nothing both produce zero elements, so the receiving side
        ''' cannot tell them apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("kategorien")>  _
        Public Property kategorien() As kategorie()
            Get
                ' Returns the stored array itself, not a copy, so writing into an element of the
                ' returned array changes the data held by this object.
                Return Me.kategorienField
            End Get
            Set
                Me.kategorienField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flattened the same way as kategorien: one leistungsinformationen element per array item,
        ''' in array order, without an enclosing element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("leistungsinformationen")>  _
        Public Property leistungsinformationen() As leistungsinformation()
            Get
                Return Me.leistungsinformationenField
            End Get
            Set
                Me.leistungsinformationenField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' kategorie pairs an anzeigetext with a kategorienummer. It is the element type of the
    ''' kategorien arrays in both katalogdaten and leistungskatalog, so a member added here appears
    ''' in both messages.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class kategorie
        
        Private anzeigetextField As String
        
        ''' <summary>
        ''' Kept as a String, so leading zeros or non-digit characters survive the round trip
        ''' unchanged; nothing in this class parses or range-checks it.
        ''' </summary>
        Private kategorienummerField As String
        
        Public Property anzeigetext() As String
            Get
                Return Me.anzeigetextField
            End Get
            Set
                Me.anzeigetextField = value
            End Set
        End Property
        
        Public Property kategorienummer() As String
            Get
                Return Me.kategorienummerField
            End Get
            Set
                Me.kategorienummerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds an antragstyp, a kvt, the katalogleistungen and the kategorien; it is the type of
    ''' pruefenAdministrativeAntragsdatenErgebnis.leistungskatalog. Both katalogleistung and
    ''' kategorie carry a kategorienummer, but no code here joins them, so grouping entries under
    ''' their kategorie is left to whoever reads the object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class leistungskatalog
        
        Private antragstypField As String
        
        Private katalogleistungenField() As katalogleistung
        
        Private kategorienField() As kategorie
        
        ''' <summary>
        ''' A plain String. The same name also appears as an independent field on
        ''' pruefenAdministrativeAntragsdatenErgebnis and on leistungsantragNacherfassen, and
        ''' nothing keeps these copies equal.
        ''' </summary>
        Private kvtField As String
        
        Public Property antragstyp() As String
            Get
                Return Me.antragstypField
            End Get
            Set
                Me.antragstypField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flat array: each katalogleistung is written as its own katalogleistungen element, in
        ''' array order, with no enclosing list element; Nothing and an empty array both write none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("katalogleistungen")>  _
        Public Property katalogleistungen() As katalogleistung()
            Get
                Return Me.katalogleistungenField
            End Get
            Set
                Me.katalogleistungenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same kategorie element type and flat layout as katalogdaten.kategorien, so code that
        ''' reads one can read the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("kategorien")>  _
        Public Property kategorien() As kategorie()
            Get
                Return Me.kategorienField
            End Get
            Set
                Me.kategorienField = value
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
    ''' One catalogue entry made of five Strings and one optional Boolean, seitenangabe. The Boolean
    ''' needs the Specified pattern because a value type cannot be Nothing and so cannot by itself
    ''' show that the element was absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class katalogleistung
        
        Private anzeigetextField As String
        
        Private appcField As String
        
        Private indikationsangabeField As String
        
        Private kategorienummerField As String
        
        ''' <summary>
        ''' Same name and type as gewuenschteLeistung.leistungsposition; the two are separate
        ''' fields, and no code here copies one into the other.
        ''' </summary>
        Private leistungspositionField As String
        
        ''' <summary>
        ''' Defaults to False. Read it together with seitenangabeFieldSpecified: False with the flag
        ''' False means no element was sent, while False with the flag True means an explicit false
        ''' value.
        ''' </summary>
        Private seitenangabeField As Boolean
        
        ''' <summary>
        ''' Defaults to False, so an object built in code sends no seitenangabe element at all, even
        ''' with seitenangabe set to True, until seitenangabeSpecified is also set to True.
        ''' </summary>
        Private seitenangabeFieldSpecified As Boolean
        
        Public Property anzeigetext() As String
            Get
                Return Me.anzeigetextField
            End Get
            Set
                Me.anzeigetextField = value
            End Set
        End Property
        
        Public Property appc() As String
            Get
                Return Me.appcField
            End Get
            Set
                Me.appcField = value
            End Set
        End Property
        
        Public Property indikationsangabe() As String
            Get
                Return Me.indikationsangabeField
            End Get
            Set
                Me.indikationsangabeField = value
            End Set
        End Property
        
        Public Property kategorienummer() As String
            Get
                Return Me.kategorienummerField
            End Get
            Set
                Me.kategorienummerField = value
            End Set
        End Property
        
        Public Property leistungsposition() As String
            Get
                Return Me.leistungspositionField
            End Get
            Set
                Me.leistungspositionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' After deserialization this value is meaningful only when seitenangabeSpecified is True;
        ''' otherwise it just holds the default False.
        ''' </summary>
        Public Property seitenangabe() As Boolean
            Get
                Return Me.seitenangabeField
            End Get
            Set
                Me.seitenangabeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer matches the member name
        ''' plus Specified to seitenangabe: it writes seitenangabe only while this is True and sets
        ''' this True when the element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property seitenangabeSpecified() As Boolean
            Get
                Return Me.seitenangabeFieldSpecified
            End Get
            Set
                Me.seitenangabeFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result object holding a kvt, an ekvkPatient, an svPersonV2 under svPatient, a
    ''' leistungskatalog, the verordner partnerdaten and a verordnerPartnerstatus. Each object
    ''' member is Nothing when the response omits it, so readers must test every one before
    ''' dereferencing; the class applies no rule about which combination appears.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class pruefenAdministrativeAntragsdatenErgebnis
        
        ''' <summary>
        ''' Holds the object reference as deserialized. ekvkPatient and svPatient are separate
        ''' objects of different types, and no code here compares or merges their fields.
        ''' </summary>
        Private ekvkPatientField As ekvkPatient
        
        Private kvtField As String
        
        Private leistungskatalogField As leistungskatalog
        
        ''' <summary>
        ''' Typed as svPersonV2, the one class in this namespace whose XmlType uses the base
        ''' namespace instead of the ebs namespace.
        ''' </summary>
        Private svPatientField As svPersonV2
        
        Private verordnerPartnerdatenField As partnerdaten
        
        ''' <summary>
        ''' Free String; no set of permitted status values is defined or checked in this class, so
        ''' any text is stored and written as given.
        ''' </summary>
        Private verordnerPartnerstatusField As String
        
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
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
        
        Public Property leistungskatalog() As leistungskatalog
            Get
                Return Me.leistungskatalogField
            End Get
            Set
                Me.leistungskatalogField = value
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
        
        Public Property verordnerPartnerdaten() As partnerdaten
            Get
                Return Me.verordnerPartnerdatenField
            End Get
            Set
                Me.verordnerPartnerdatenField = value
            End Set
        End Property
        
        Public Property verordnerPartnerstatus() As String
            Get
                Return Me.verordnerPartnerstatusField
            End Get
            Set
                Me.verordnerPartnerstatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Nine String members: names, geburtsdatum, geschlecht, staat and the karte and Kennnummer
    ''' fields. Because every member is a String, geburtsdatum and karteAblaufdatum keep whatever
    ''' text format the XML carries, and nothing here parses, compares or validates them. The type
    ''' is used by both pruefenAdministrativeAntragsdatenErgebnis and leistungsantragNacherfassen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class ekvkPatient
        
        ''' <summary>
        ''' Text as received; a caller that needs a date value has to parse it and deal with an
        ''' empty or malformed string itself.
        ''' </summary>
        Private geburtsdatumField As String
        
        Private geschlechtField As String
        
        ''' <summary>
        ''' Also text only, so any comparison against the current date has to parse it first.
        ''' </summary>
        Private karteAblaufdatumField As String
        
        Private karteKennnummerField As String
        
        ''' <summary>
        ''' karteKennnummer, karteninhaberKennnummer and traegerKennnummer are three independent
        ''' Strings; no code here checks that they are consistent with each other or non-empty.
        ''' </summary>
        Private karteninhaberKennnummerField As String
        
        Private staatField As String
        
        Private traegerKennnummerField As String
        
        Private vornameField As String
        
        ''' <summary>
        ''' Named zuname here and in partnerdaten, while svPersonV2 uses nachname; moving a name
        ''' between these types needs an explicit assignment per member, since no shared base type
        ''' or conversion exists.
        ''' </summary>
        Private zunameField As String
        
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
        
        Public Property karteAblaufdatum() As String
            Get
                Return Me.karteAblaufdatumField
            End Get
            Set
                Me.karteAblaufdatumField = value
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
    
    ''' <summary>
    ''' Differs from the other classes in its XmlType namespace, which is the base one; changing it
    ''' would change the qualified name XmlSerializer gives this type. It keeps druck-prefixed name
    ''' and title fields next to the plain nachname, vorname, titelVorne and titelHinten fields, all
    ''' stored independently with no rule deriving one set from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class svPersonV2
        
        ''' <summary>
        ''' Not derived from nachnameField: the two hold whatever values were set or read and may
        ''' differ or be Nothing independently.
        ''' </summary>
        Private druckNachnameField As String
        
        Private druckTitelHintenField As String
        
        Private druckTitelVorneField As String
        
        Private druckVornameField As String
        
        Private geburtsdatumField As String
        
        Private geschlechtField As String
        
        Private nachnameField As String
        
        ''' <summary>
        ''' A String, so leading zeros and length are kept exactly; no length, digit or checksum
        ''' test happens here. leistungsantragNacherfassen has its own svNummer field, and nothing
        ''' links it to this one.
        ''' </summary>
        Private svNummerField As String
        
        Private titelHintenField As String
        
        Private titelVorneField As String
        
        Private vornameField As String
        
        Public Property druckNachname() As String
            Get
                Return Me.druckNachnameField
            End Get
            Set
                Me.druckNachnameField = value
            End Set
        End Property
        
        Public Property druckTitelHinten() As String
            Get
                Return Me.druckTitelHintenField
            End Get
            Set
                Me.druckTitelHintenField = value
            End Set
        End Property
        
        Public Property druckTitelVorne() As String
            Get
                Return Me.druckTitelVorneField
            End Get
            Set
                Me.druckTitelVorneField = value
            End Set
        End Property
        
        Public Property druckVorname() As String
            Get
                Return Me.druckVornameField
            End Get
            Set
                Me.druckVornameField = value
            End Set
        End Property
        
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
        
        Public Property nachname() As String
            Get
                Return Me.nachnameField
            End Get
            Set
                Me.nachnameField = value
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
        
        Public Property titelHinten() As String
            Get
                Return Me.titelHintenField
            End Get
            Set
                Me.titelHintenField = value
            End Set
        End Property
        
        Public Property titelVorne() As String
            Get
                Return Me.titelVorneField
            End Get
            Set
                Me.titelVorneField = value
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
    End Class
    
    ''' <summary>
    ''' Five Strings for a partner: vpnr, vorname, zuname and two titles. It is the type of
    ''' pruefenAdministrativeAntragsdatenErgebnis.verordnerPartnerdaten; the status belonging to it
    ''' travels separately as verordnerPartnerstatus on that result, not inside this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class partnerdaten

        Private titelHintenField As String

        Private titelVorneField As String

        Private vornameField As String

        ''' <summary>
        ''' Kept as a String; leistungsantragNacherfassen.verordnerVpnr is a separate String that
        ''' nothing fills from this field.
        ''' </summary>
        Private vpnrField As String

        Private zunameField As String

        Public Property titelHinten() As String
            Get
                Return Me.titelHintenField
            End Get
            Set
                Me.titelHintenField = value
            End Set
        End Property

        Public Property titelVorne() As String
            Get
                Return Me.titelVorneField
            End Get
            Set
                Me.titelVorneField = value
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

        Public Property vpnr() As String
            Get
                Return Me.vpnrField
            End Get
            Set
                Me.vpnrField = value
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
    ''' Message class with twenty-three members: patient identification (svNummer, ekvkPatient,
    ''' adressePatient), contact and notification data, verordner data, the gewuenschteLeistungen
    ''' array, an attachmentInfo, a generelleMedizinischeAntragsdaten block and seven block-specific
    ''' Antragsdaten properties (ct, hum, kdm, mr, nuk, roet, roeu). The class keeps them all side
    ''' by side and never checks which are filled or whether they fit antragstyp; every object
    ''' member starts as Nothing and is left out of the XML while it stays so.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class leistungsantragNacherfassen
        
        ''' <summary>
        ''' Nothing until set; while Nothing, no adressePatient element is written, and a missing
        ''' element leaves it Nothing after reading.
        ''' </summary>
        Private adressePatientField As adressdaten
        
        ''' <summary>
        ''' ansprechpersonNacherfasser, ansprechpersonPatient and
        ''' kontaktdatenVerordner.ansprechperson are three independent Strings; nothing copies or
        ''' compares them.
        ''' </summary>
        Private ansprechpersonNacherfasserField As String
        
        Private ansprechpersonPatientField As String
        
        ''' <summary>
        ''' Plain String; no code here ties its value to which of the block-specific Antragsdaten
        ''' properties is set.
        ''' </summary>
        Private antragstypField As String
        
        ''' <summary>
        ''' attachmentInfo and its dateiInfo entries carry names, formats, numbers and sizes only;
        ''' no member in this namespace holds file bytes.
        ''' </summary>
        Private attachmentInfoField As attachmentInfo
        
        ''' <summary>
        ''' ctAntragsdaten and mrAntragsdaten declare the same eight String members yet are
        ''' unrelated types, so an instance of one cannot be assigned to a property of the other;
        ''' values must be copied member by member.
        ''' </summary>
        Private ctAntragsdatenField As ctAntragsdaten
        
        Private ekvkPatientField As ekvkPatient
        
        Private generelleMedizinischeAntragsdatenField As generelleMedizinischeAntragsdaten
        
        ''' <summary>
        ''' Nothing until assigned; an empty array and Nothing both serialize to no
        ''' gewuenschteLeistungen elements, so the receiver sees the same XML for both.
        ''' </summary>
        Private gewuenschteLeistungenField() As gewuenschteLeistung
        
        Private humAntragsdatenField As humAntragsdaten
        
        ''' <summary>
        ''' The seven block fields sit side by side; setting several at once is not prevented here,
        ''' and XmlSerializer writes every one that is not Nothing.
        ''' </summary>
        Private kdmAntragsdatenField As kdmAntragsdaten
        
        Private kontaktdatenVerordnerField As kontaktdatenVerordner
        
        Private kvtField As String
        
        Private mrAntragsdatenField As mrAntragsdaten
        
        Private nukAntragsdatenField As nukAntragsdaten
        
        ''' <summary>
        ''' The element takes the property name patientenverstaendigung, while its type
        ''' verstaendigung has a member spelled patientverstaendigung; the two names differ by one
        ''' letter and refer to different things.
        ''' </summary>
        Private patientenverstaendigungField As verstaendigung
        
        Private roetAntragsdatenField As roetAntragsdaten
        
        Private roeuAntragsdatenField As roeuAntragsdaten
        
        Private sonstigesField As String
        
        ''' <summary>
        ''' Stored beside ekvkPatient; the class requires neither, accepts both, and never checks
        ''' one against the other.
        ''' </summary>
        Private svNummerField As String
        
        ''' <summary>
        ''' The element is named after the property, verordnerFreitextangabe, not after its type
        ''' verordnerInformation, so renaming the property changes the XML that is written.
        ''' </summary>
        Private verordnerFreitextangabeField As verordnerInformation
        
        ''' <summary>
        ''' Plain String with no format check; compare partnerdaten.vpnr, which is a separate field.
        ''' </summary>
        Private verordnerVpnrField As String
        
        ''' <summary>
        ''' Date kept as a String, passed through without formatting or validation, so the caller
        ''' decides the text format that is sent.
        ''' </summary>
        Private verordnungsdatumField As String
        
        Public Property adressePatient() As adressdaten
            Get
                Return Me.adressePatientField
            End Get
            Set
                Me.adressePatientField = value
            End Set
        End Property
        
        Public Property ansprechpersonNacherfasser() As String
            Get
                Return Me.ansprechpersonNacherfasserField
            End Get
            Set
                Me.ansprechpersonNacherfasserField = value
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
        
        Public Property generelleMedizinischeAntragsdaten() As generelleMedizinischeAntragsdaten
            Get
                Return Me.generelleMedizinischeAntragsdatenField
            End Get
            Set
                Me.generelleMedizinischeAntragsdatenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flat array: one gewuenschteLeistungen element per entry, in array order, with no
        ''' enclosing list element.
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
        
        Public Property verordnerFreitextangabe() As verordnerInformation
            Get
                Return Me.verordnerFreitextangabeField
            End Get
            Set
                Me.verordnerFreitextangabeField = value
            End Set
        End Property
        
        Public Property verordnerVpnr() As String
            Get
                Return Me.verordnerVpnrField
            End Get
            Set
                Me.verordnerVpnrField = value
            End Set
        End Property
        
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
    ''' Four independent Strings, none required by the class. No class in this namespace overrides
    ''' Equals, so two instances with equal fields still compare unequal; detecting changes means
    ''' comparing members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class adressdaten
        
        Private ortField As String
        
        ''' <summary>
        ''' A String, so leading zeros and letters survive; no format check depends on staat or
        ''' anything else.
        ''' </summary>
        Private postleitzahlField As String
        
        Private staatField As String
        
        Private strasseField As String
        
        Public Property ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
            End Set
        End Property
        
        Public Property postleitzahl() As String
            Get
                Return Me.postleitzahlField
            End Get
            Set
                Me.postleitzahlField = value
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
        
        Public Property strasse() As String
            Get
                Return Me.strasseField
            End Get
            Set
                Me.strasseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Lists dateiInfo entries and an optional total, gesamtgroesse. The total is not computed from
    ''' the entries; it holds only what was set or read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class attachmentInfo
        
        Private dateiinfosField() As dateiInfo
        
        ''' <summary>
        ''' Integer, so it cannot exceed Integer.MaxValue, 2147483647; an XML value above that makes
        ''' deserialization fail rather than wrap around.
        ''' </summary>
        Private gesamtgroesseField As Integer
        
        ''' <summary>
        ''' Must be True for gesamtgroesse to be written. Example: gesamtgroesse 0 with this flag
        ''' True writes an element holding 0; with the flag False nothing is written, so a zero
        ''' total and a missing total stay distinguishable.
        ''' </summary>
        Private gesamtgroesseFieldSpecified As Boolean
        
        ''' <summary>
        ''' Flat array: each dateiInfo is written as its own dateiinfos element, in array order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("dateiinfos")>  _
        Public Property dateiinfos() As dateiInfo()
            Get
                Return Me.dateiinfosField
            End Get
            Set
                Me.dateiinfosField = value
            End Set
        End Property
        
        Public Property gesamtgroesse() As Integer
            Get
                Return Me.gesamtgroesseField
            End Get
            Set
                Me.gesamtgroesseField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property gesamtgroesseSpecified() As Boolean
            Get
                Return Me.gesamtgroesseFieldSpecified
            End Get
            Set
                Me.gesamtgroesseFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Metadata for one attachment. The two value-type members, dateigroesse and dateinummer, each
    ''' carry a Specified flag, while the three Strings are simply omitted while Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class dateiInfo

        Private dateiInhaltstypField As String

        Private dateiformatField As String

        ''' <summary>
        ''' Integer like gesamtgroesse, with the same upper limit of 2147483647.
        ''' </summary>
        Private dateigroesseField As Integer

        Private dateigroesseFieldSpecified As Boolean

        Private dateinameField As String

        ''' <summary>
        ''' Long, wider than dateigroesse and gesamtgroesse, so a number above 2147483647 fits here
        ''' but would not fit those.
        ''' </summary>
        Private dateinummerField As Long

        Private dateinummerFieldSpecified As Boolean

        Public Property dateiInhaltstyp() As String
            Get
                Return Me.dateiInhaltstypField
            End Get
            Set
                Me.dateiInhaltstypField = value
            End Set
        End Property

        Public Property dateiformat() As String
            Get
                Return Me.dateiformatField
            End Get
            Set
                Me.dateiformatField = value
            End Set
        End Property

        Public Property dateigroesse() As Integer
            Get
                Return Me.dateigroesseField
            End Get
            Set
                Me.dateigroesseField = value
            End Set
        End Property

        ''' <summary>
        ''' Same pairing as seitenangabeSpecified: set True before sending so that dateigroesse is
        ''' written; after reading it is True only when the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property dateigroesseSpecified() As Boolean
            Get
                Return Me.dateigroesseFieldSpecified
            End Get
            Set
                Me.dateigroesseFieldSpecified = value
            End Set
        End Property

        Public Property dateiname() As String
            Get
                Return Me.dateinameField
            End Get
            Set
                Me.dateinameField = value
            End Set
        End Property

        Public Property dateinummer() As Long
            Get
                Return Me.dateinummerField
            End Get
            Set
                Me.dateinummerField = value
            End Set
        End Property

        ''' <summary>
        ''' Paired with dateinummer in the same way; a dateinummer of 0 with this flag False is
        ''' never written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property dateinummerSpecified() As Boolean
            Get
                Return Me.dateinummerFieldSpecified
            End Get
            Set
                Me.dateinummerFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' All eight members are Strings, including kreatinin, tsh and unfalldatum, so their values
    ''' travel as text with no parsing or units handled here; the member set is the same as
    ''' mrAntragsdaten.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class ctAntragsdaten
        
        Private bisherigeTherapieField As String
        
        Private empfohlenField As String
        
        Private fachgebietsbezogenField As String
        
        Private klinikField As String
        
        Private kreatininField As String
        
        Private tshField As String
        
        ''' <summary>
        ''' The class does not require unfalldatum when unfall is set, nor the reverse; both may be
        ''' Nothing independently.
        ''' </summary>
        Private unfallField As String
        
        Private unfalldatumField As String
        
        Public Property bisherigeTherapie() As String
            Get
                Return Me.bisherigeTherapieField
            End Get
            Set
                Me.bisherigeTherapieField = value
            End Set
        End Property
        
        Public Property empfohlen() As String
            Get
                Return Me.empfohlenField
            End Get
            Set
                Me.empfohlenField = value
            End Set
        End Property
        
        Public Property fachgebietsbezogen() As String
            Get
                Return Me.fachgebietsbezogenField
            End Get
            Set
                Me.fachgebietsbezogenField = value
            End Set
        End Property
        
        Public Property klinik() As String
            Get
                Return Me.klinikField
            End Get
            Set
                Me.klinikField = value
            End Set
        End Property
        
        Public Property kreatinin() As String
            Get
                Return Me.kreatininField
            End Get
            Set
                Me.kreatininField = value
            End Set
        End Property
        
        Public Property tsh() As String
            Get
                Return Me.tshField
            End Get
            Set
                Me.tshField = value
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
        
        Public Property unfalldatum() As String
            Get
                Return Me.unfalldatumField
            End Get
            Set
                Me.unfalldatumField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Four fixed String members plus an open-ended weitereMedizinischeDaten array of
    ''' datenbezeichner and dateninhalt pairs, so extra data items can be carried without adding
    ''' members to this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class generelleMedizinischeAntragsdaten
        
        Private anamneseField As String
        
        Private diagnoseField As String
        
        Private diagnosecodierungField As String
        
        Private erstellungsgrundField As String
        
        ''' <summary>
        ''' The class does not stop two entries with the same datenbezeichner; both are written, in
        ''' array order.
        ''' </summary>
        Private weitereMedizinischeDatenField() As medizinischeDatenerweiterung
        
        Public Property anamnese() As String
            Get
                Return Me.anamneseField
            End Get
            Set
                Me.anamneseField = value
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
        
        Public Property diagnosecodierung() As String
            Get
                Return Me.diagnosecodierungField
            End Get
            Set
                Me.diagnosecodierungField = value
            End Set
        End Property
        
        Public Property erstellungsgrund() As String
            Get
                Return Me.erstellungsgrundField
            End Get
            Set
                Me.erstellungsgrundField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flat array like the others: one weitereMedizinischeDaten element per entry, no wrapper.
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
    ''' Both members are free Strings; which datenbezeichner values are meaningful is not defined
    ''' anywhere in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class medizinischeDatenerweiterung
        
        Private datenbezeichnerField As String
        
        Private dateninhaltField As String
        
        Public Property datenbezeichner() As String
            Get
                Return Me.datenbezeichnerField
            End Get
            Set
                Me.datenbezeichnerField = value
            End Set
        End Property
        
        Public Property dateninhalt() As String
            Get
                Return Me.dateninhaltField
            End Get
            Set
                Me.dateninhaltField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Six optional Strings. The class holds leistungsposition and the leistungfreitext and
    ''' leistungfreitextgrund pair side by side and requires none of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class gewuenschteLeistung
        
        Private koerperregionField As String
        
        ''' <summary>
        ''' A String rather than a Boolean, so any text passes; no allowed values are checked here.
        ''' </summary>
        Private kontrastmittelField As String
        
        Private leistungfreitextField As String
        
        Private leistungfreitextgrundField As String
        
        Private leistungspositionField As String
        
        ''' <summary>
        ''' A String here, whereas katalogleistung.seitenangabe is an optional Boolean; carrying a
        ''' value from one to the other needs explicit conversion code.
        ''' </summary>
        Private seiteField As String
        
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
        
        Public Property leistungfreitextgrund() As String
            Get
                Return Me.leistungfreitextgrundField
            End Get
            Set
                Me.leistungfreitextgrundField = value
            End Set
        End Property
        
        Public Property leistungsposition() As String
            Get
                Return Me.leistungspositionField
            End Get
            Set
                Me.leistungspositionField = value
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
    End Class
    
    ''' <summary>
    ''' Block with a single String member; a humAntragsdaten object whose dnaArrayanalyse is Nothing
    ''' still serializes as an element with no children, because only Nothing at the parent level
    ''' omits it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class humAntragsdaten
        
        Private dnaArrayanalyseField As String
        
        Public Property dnaArrayanalyse() As String
            Get
                Return Me.dnaArrayanalyseField
            End Get
            Set
                Me.dnaArrayanalyseField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Shares the methode name with roetAntragsdaten and kreatinin and tsh with the ct, mr and nuk
    ''' blocks, but each block is a separate type with no common base, so shared handling means
    ''' repeating code per type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class kdmAntragsdaten
        
        Private fragilitaetsfrakturField As String
        
        Private kreatininField As String
        
        Private methodeField As String
        
        Private tshField As String
        
        Public Property fragilitaetsfraktur() As String
            Get
                Return Me.fragilitaetsfrakturField
            End Get
            Set
                Me.fragilitaetsfrakturField = value
            End Set
        End Property
        
        Public Property kreatinin() As String
            Get
                Return Me.kreatininField
            End Get
            Set
                Me.kreatininField = value
            End Set
        End Property
        
        Public Property methode() As String
            Get
                Return Me.methodeField
            End Get
            Set
                Me.methodeField = value
            End Set
        End Property
        
        Public Property tsh() As String
            Get
                Return Me.tshField
            End Get
            Set
                Me.tshField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' email and telefon are unchecked Strings; verstaendigung has members with the same names,
    ''' again as a separate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class kontaktdatenVerordner
        
        Private ansprechpersonField As String
        
        Private emailField As String
        
        Private telefonField As String
        
        Public Property ansprechperson() As String
            Get
                Return Me.ansprechpersonField
            End Get
            Set
                Me.ansprechpersonField = value
            End Set
        End Property
        
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        Public Property telefon() As String
            Get
                Return Me.telefonField
            End Get
            Set
                Me.telefonField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Member-for-member the same as ctAntragsdaten, including the unfall and unfalldatum pair that
    ''' neither class keeps consistent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class mrAntragsdaten
        
        Private bisherigeTherapieField As String
        
        Private empfohlenField As String
        
        Private fachgebietsbezogenField As String
        
        Private klinikField As String
        
        Private kreatininField As String
        
        Private tshField As String
        
        Private unfallField As String
        
        Private unfalldatumField As String
        
        Public Property bisherigeTherapie() As String
            Get
                Return Me.bisherigeTherapieField
            End Get
            Set
                Me.bisherigeTherapieField = value
            End Set
        End Property
        
        Public Property empfohlen() As String
            Get
                Return Me.empfohlenField
            End Get
            Set
                Me.empfohlenField = value
            End Set
        End Property
        
        Public Property fachgebietsbezogen() As String
            Get
                Return Me.fachgebietsbezogenField
            End Get
            Set
                Me.fachgebietsbezogenField = value
            End Set
        End Property
        
        Public Property klinik() As String
            Get
                Return Me.klinikField
            End Get
            Set
                Me.klinikField = value
            End Set
        End Property
        
        Public Property kreatinin() As String
            Get
                Return Me.kreatininField
            End Get
            Set
                Me.kreatininField = value
            End Set
        End Property
        
        Public Property tsh() As String
            Get
                Return Me.tshField
            End Get
            Set
                Me.tshField = value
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
        
        Public Property unfalldatum() As String
            Get
                Return Me.unfalldatumField
            End Get
            Set
                Me.unfalldatumField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Five Strings; it has kreatinin, tsh, klinik and bisherigeTherapie like the ct and mr blocks
    ''' but lacks empfohlen, fachgebietsbezogen and the unfall fields, and adds radiopharmakon.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class nukAntragsdaten
        
        Private bisherigeTherapieField As String
        
        Private klinikField As String
        
        Private kreatininField As String
        
        ''' <summary>
        ''' Free String found only in this block; no value list is checked.
        ''' </summary>
        Private radiopharmakonField As String
        
        Private tshField As String
        
        Public Property bisherigeTherapie() As String
            Get
                Return Me.bisherigeTherapieField
            End Get
            Set
                Me.bisherigeTherapieField = value
            End Set
        End Property
        
        Public Property klinik() As String
            Get
                Return Me.klinikField
            End Get
            Set
                Me.klinikField = value
            End Set
        End Property
        
        Public Property kreatinin() As String
            Get
                Return Me.kreatininField
            End Get
            Set
                Me.kreatininField = value
            End Set
        End Property
        
        Public Property radiopharmakon() As String
            Get
                Return Me.radiopharmakonField
            End Get
            Set
                Me.radiopharmakonField = value
            End Set
        End Property
        
        Public Property tsh() As String
            Get
                Return Me.tshField
            End Get
            Set
                Me.tshField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' patientverstaendigung is a String, not a Boolean or enumeration, so any value passes; the
    ''' class does not require email or telefon to be filled for any particular
    ''' patientverstaendigung value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class verstaendigung
        
        Private emailField As String
        
        Private patientverstaendigungField As String
        
        Private telefonField As String
        
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        Public Property patientverstaendigung() As String
            Get
                Return Me.patientverstaendigungField
            End Get
            Set
                Me.patientverstaendigungField = value
            End Set
        End Property
        
        Public Property telefon() As String
            Get
                Return Me.telefonField
            End Get
            Set
                Me.telefonField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Three Strings; methode and methodeBehandlung are separate fields, and nothing links them to
    ''' each other or to bisherigeTherapie.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class roetAntragsdaten
        
        Private bisherigeTherapieField As String
        
        Private methodeField As String
        
        ''' <summary>
        ''' Independent of methodeField; either may be Nothing while the other is set, and
        ''' XmlSerializer writes only the ones that are not Nothing.
        ''' </summary>
        Private methodeBehandlungField As String
        
        Public Property bisherigeTherapie() As String
            Get
                Return Me.bisherigeTherapieField
            End Get
            Set
                Me.bisherigeTherapieField = value
            End Set
        End Property
        
        Public Property methode() As String
            Get
                Return Me.methodeField
            End Get
            Set
                Me.methodeField = value
            End Set
        End Property
        
        Public Property methodeBehandlung() As String
            Get
                Return Me.methodeBehandlungField
            End Get
            Set
                Me.methodeBehandlungField = value
            End Set
        End Property
    End Class
    
End Namespace
