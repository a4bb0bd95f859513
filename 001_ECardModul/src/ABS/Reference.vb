' Declares the XML message types for a SOAP-style service and two asynchronous completion argument
' types that hand back its results. Each data class is a bag of private fields behind pass-through
' properties, with no validation or computation; XmlSerializer maps each property to an XML
' element of the same name. Value-typed members (Integer, Boolean) come paired with an XmlIgnore'd
' ...Specified flag, which is how the serializer tells "absent" apart from the type's default.
' Response types nest into each other: rueckantwort holds anfrageEntscheid entries and a
' bewilligungsAnfrage, which in turn hold verordnung, medikament, langzeitVerordnung and
' patientenDaten objects. The two EventArgs classes unpack the first slot of an object array into
' a typed array result, rethrowing any recorded failure first.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ABS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class langzeitbewilligungsAbfrageErgebnis
        
        ''' <summary>
        ''' Defaults to False, so after deserialization a False here alone does not prove the
        ''' element was present; read abgabeMoeglichSpecified first.
        ''' </summary>
        Private abgabeMoeglichField As Boolean
        
        ''' <summary>
        ''' Backing store for the serializer's presence flag; XmlSerializer writes abgabeMoeglich
        ''' only when this is True, and sets it True when it reads that element.
        ''' </summary>
        Private abgabeMoeglichFieldSpecified As Boolean
        
        Private bewilligteAbgabemengeField As Integer
        
        Private bewilligteAbgabemengeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Date values are kept as raw strings, so no parsing or format check happens here;
        ''' whatever text the message carries is passed through unchanged, and Nothing when the
        ''' element is absent.
        ''' </summary>
        Private datumGueltigBisField As String
        
        Private datumNaechstMoeglicheFolgeverordnungField As String
        
        Private dosierungField As String
        
        ''' <summary>
        ''' The druck... name fields are stored independently of nachnamePatient and vornamePatient;
        ''' nothing in this class derives one pair from the other.
        ''' </summary>
        Private druckNachnamePatientField As String
        
        Private druckVornamePatientField As String
        
        Private heuteBereitsVerordnetField As Boolean
        
        Private heuteBereitsVerordnetFieldSpecified As Boolean
        
        Private heuteBereitsVerordneteMengeField As Integer
        
        Private heuteBereitsVerordneteMengeFieldSpecified As Boolean
        
        Private maximaleAbgabemengeField As Integer
        
        Private maximaleAbgabemengeFieldSpecified As Boolean
        
        Private medikamentNameField As String
        
        ''' <summary>
        ''' Integer defaulting to 0, which is indistinguishable from a transmitted 0 unless
        ''' monatsBedarfFieldSpecified is consulted.
        ''' </summary>
        Private monatsBedarfField As Integer
        
        Private monatsBedarfFieldSpecified As Boolean
        
        Private nachnamePatientField As String
        
        Private offeneAbgabemengeField As Integer
        
        Private offeneAbgabemengeFieldSpecified As Boolean
        
        Private pharmanummerField As String
        
        ''' <summary>
        ''' The field starts with a lowercase s, but the XML element name comes from the property
        ''' SVNRPatient, not from this field name.
        ''' </summary>
        Private sVNRPatientField As String
        
        Private vornamePatientField As String
        
        ''' <summary>
        ''' With no XmlElement attribute, the property name is the element name on the wire, so
        ''' renaming or recasing any property here changes which XML element it binds to.
        ''' </summary>
        Public Property abgabeMoeglich() As Boolean
            Get
                Return Me.abgabeMoeglichField
            End Get
            Set
                Me.abgabeMoeglichField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; the serializer still finds it through
        ''' the name pattern property-name plus "Specified". If you set abgabeMoeglich on an object
        ''' you serialize yourself, set this True or the value is silently dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeMoeglichSpecified() As Boolean
            Get
                Return Me.abgabeMoeglichFieldSpecified
            End Get
            Set
                Me.abgabeMoeglichFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: an element carrying 0 yields bewilligteAbgabemenge = 0 and
        ''' bewilligteAbgabemengeSpecified = True, while a missing element yields 0 and False;
        ''' callers must use the flag to tell them apart.
        ''' </summary>
        Public Property bewilligteAbgabemenge() As Integer
            Get
                Return Me.bewilligteAbgabemengeField
            End Get
            Set
                Me.bewilligteAbgabemengeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property bewilligteAbgabemengeSpecified() As Boolean
            Get
                Return Me.bewilligteAbgabemengeFieldSpecified
            End Get
            Set
                Me.bewilligteAbgabemengeFieldSpecified = value
            End Set
        End Property
        
        Public Property datumGueltigBis() As String
            Get
                Return Me.datumGueltigBisField
            End Get
            Set
                Me.datumGueltigBisField = value
            End Set
        End Property
        
        Public Property datumNaechstMoeglicheFolgeverordnung() As String
            Get
                Return Me.datumNaechstMoeglicheFolgeverordnungField
            End Get
            Set
                Me.datumNaechstMoeglicheFolgeverordnungField = value
            End Set
        End Property
        
        Public Property dosierung() As String
            Get
                Return Me.dosierungField
            End Get
            Set
                Me.dosierungField = value
            End Set
        End Property
        
        Public Property druckNachnamePatient() As String
            Get
                Return Me.druckNachnamePatientField
            End Get
            Set
                Me.druckNachnamePatientField = value
            End Set
        End Property
        
        Public Property druckVornamePatient() As String
            Get
                Return Me.druckVornamePatientField
            End Get
            Set
                Me.druckVornamePatientField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean value and its Specified flag travel together; a False value with Specified False
        ''' means "not sent", with Specified True it means an explicit false.
        ''' </summary>
        Public Property heuteBereitsVerordnet() As Boolean
            Get
                Return Me.heuteBereitsVerordnetField
            End Get
            Set
                Me.heuteBereitsVerordnetField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property heuteBereitsVerordnetSpecified() As Boolean
            Get
                Return Me.heuteBereitsVerordnetFieldSpecified
            End Get
            Set
                Me.heuteBereitsVerordnetFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same presence rule as the other Integer members: read
        ''' heuteBereitsVerordneteMengeSpecified before trusting a 0 here.
        ''' </summary>
        Public Property heuteBereitsVerordneteMenge() As Integer
            Get
                Return Me.heuteBereitsVerordneteMengeField
            End Get
            Set
                Me.heuteBereitsVerordneteMengeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property heuteBereitsVerordneteMengeSpecified() As Boolean
            Get
                Return Me.heuteBereitsVerordneteMengeFieldSpecified
            End Get
            Set
                Me.heuteBereitsVerordneteMengeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The class stores maximaleAbgabemenge, bewilligteAbgabemenge and offeneAbgabemenge side
        ''' by side but never relates or checks them against each other; any arithmetic between them
        ''' belongs to the caller.
        ''' </summary>
        Public Property maximaleAbgabemenge() As Integer
            Get
                Return Me.maximaleAbgabemengeField
            End Get
            Set
                Me.maximaleAbgabemengeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property maximaleAbgabemengeSpecified() As Boolean
            Get
                Return Me.maximaleAbgabemengeFieldSpecified
            End Get
            Set
                Me.maximaleAbgabemengeFieldSpecified = value
            End Set
        End Property
        
        Public Property medikamentName() As String
            Get
                Return Me.medikamentNameField
            End Get
            Set
                Me.medikamentNameField = value
            End Set
        End Property
        
        Public Property monatsBedarf() As Integer
            Get
                Return Me.monatsBedarfField
            End Get
            Set
                Me.monatsBedarfField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property monatsBedarfSpecified() As Boolean
            Get
                Return Me.monatsBedarfFieldSpecified
            End Get
            Set
                Me.monatsBedarfFieldSpecified = value
            End Set
        End Property
        
        Public Property nachnamePatient() As String
            Get
                Return Me.nachnamePatientField
            End Get
            Set
                Me.nachnamePatientField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only meaningful when offeneAbgabemengeSpecified is True; otherwise it is the Integer
        ''' default 0.
        ''' </summary>
        Public Property offeneAbgabemenge() As Integer
            Get
                Return Me.offeneAbgabemengeField
            End Get
            Set
                Me.offeneAbgabemengeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property offeneAbgabemengeSpecified() As Boolean
            Get
                Return Me.offeneAbgabemengeFieldSpecified
            End Get
            Set
                Me.offeneAbgabemengeFieldSpecified = value
            End Set
        End Property
        
        Public Property pharmanummer() As String
            Get
                Return Me.pharmanummerField
            End Get
            Set
                Me.pharmanummerField = value
            End Set
        End Property
        
        Public Property SVNRPatient() As String
            Get
                Return Me.sVNRPatientField
            End Get
            Set
                Me.sVNRPatientField = value
            End Set
        End Property
        
        Public Property vornamePatient() As String
            Get
                Return Me.vornamePatientField
            End Get
            Set
                Me.vornamePatientField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class folgeverordnungsAusstellungsErgebnis
        
        ''' <summary>
        ''' Result type with the same field layout conventions as
        ''' langzeitbewilligungsAbfrageErgebnis; the shared member names are separate declarations,
        ''' so changing one class does not change the other.
        ''' </summary>
        Private bewilligteAbgabemengeField As Integer
        
        Private bewilligteAbgabemengeFieldSpecified As Boolean
        
        Private druckNachnamePatientField As String
        
        Private druckVornamePatientField As String
        
        ''' <summary>
        ''' Kept as a String, so no decoding or interpretation of its content happens in this type.
        ''' </summary>
        Private fotoInformationField As String
        
        Private medikamentNameField As String
        
        Private nachnamePatientField As String
        
        Private pharmanummerField As String
        
        ''' <summary>
        ''' String reference value passed through as received; Nothing when the element was absent.
        ''' </summary>
        Private referenzNrField As String
        
        ''' <summary>
        ''' Paired with rezeptGebBefreitFieldSpecified; the Boolean default False cannot by itself
        ''' mean "not exempt" versus "not reported".
        ''' </summary>
        Private rezeptGebBefreitField As Boolean
        
        Private rezeptGebBefreitFieldSpecified As Boolean
        
        Private sVNRPatientField As String
        
        ''' <summary>
        ''' Backing field for SVTCode; as with SVNRPatient, the element name is the capitalised
        ''' property name.
        ''' </summary>
        Private sVTCodeField As String
        
        Private vornamePatientField As String
        
        Public Property bewilligteAbgabemenge() As Integer
            Get
                Return Me.bewilligteAbgabemengeField
            End Get
            Set
                Me.bewilligteAbgabemengeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property bewilligteAbgabemengeSpecified() As Boolean
            Get
                Return Me.bewilligteAbgabemengeFieldSpecified
            End Get
            Set
                Me.bewilligteAbgabemengeFieldSpecified = value
            End Set
        End Property
        
        Public Property druckNachnamePatient() As String
            Get
                Return Me.druckNachnamePatientField
            End Get
            Set
                Me.druckNachnamePatientField = value
            End Set
        End Property
        
        Public Property druckVornamePatient() As String
            Get
                Return Me.druckVornamePatientField
            End Get
            Set
                Me.druckVornamePatientField = value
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
        
        Public Property medikamentName() As String
            Get
                Return Me.medikamentNameField
            End Get
            Set
                Me.medikamentNameField = value
            End Set
        End Property
        
        Public Property nachnamePatient() As String
            Get
                Return Me.nachnamePatientField
            End Get
            Set
                Me.nachnamePatientField = value
            End Set
        End Property
        
        Public Property pharmanummer() As String
            Get
                Return Me.pharmanummerField
            End Get
            Set
                Me.pharmanummerField = value
            End Set
        End Property
        
        Public Property referenzNr() As String
            Get
                Return Me.referenzNrField
            End Get
            Set
                Me.referenzNrField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read rezeptGebBefreitSpecified before acting on this value; a missing element leaves
        ''' both at False.
        ''' </summary>
        Public Property rezeptGebBefreit() As Boolean
            Get
                Return Me.rezeptGebBefreitField
            End Get
            Set
                Me.rezeptGebBefreitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rezeptGebBefreitSpecified() As Boolean
            Get
                Return Me.rezeptGebBefreitFieldSpecified
            End Get
            Set
                Me.rezeptGebBefreitFieldSpecified = value
            End Set
        End Property
        
        Public Property SVNRPatient() As String
            Get
                Return Me.sVNRPatientField
            End Get
            Set
                Me.sVNRPatientField = value
            End Set
        End Property
        
        Public Property SVTCode() As String
            Get
                Return Me.sVTCodeField
            End Get
            Set
                Me.sVTCodeField = value
            End Set
        End Property
        
        Public Property vornamePatient() As String
            Get
                Return Me.vornamePatientField
            End Get
            Set
                Me.vornamePatientField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class folgeverordnungsAusstellungsParameter
        
        ''' <summary>
        ''' Parameter type built by the caller and sent out, so here the Specified flags must be set
        ''' by hand rather than by deserialization.
        ''' </summary>
        Private sVNRPatientField As String
        
        Private sVTCodeField As String
        
        ''' <summary>
        ''' Example: setting beantragteAbgabemenge = 3 while leaving beantragteAbgabemengeSpecified
        ''' False produces a message with no beantragteAbgabemenge element at all.
        ''' </summary>
        Private beantragteAbgabemengeField As Integer
        
        Private beantragteAbgabemengeFieldSpecified As Boolean
        
        Private medikamentNameField As String
        
        Private pharmanummerField As String
        
        Public Property SVNRPatient() As String
            Get
                Return Me.sVNRPatientField
            End Get
            Set
                Me.sVNRPatientField = value
            End Set
        End Property
        
        Public Property SVTCode() As String
            Get
                Return Me.sVTCodeField
            End Get
            Set
                Me.sVTCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this property does not touch beantragteAbgabemengeSpecified; the two must be
        ''' assigned separately.
        ''' </summary>
        Public Property beantragteAbgabemenge() As Integer
            Get
                Return Me.beantragteAbgabemengeField
            End Get
            Set
                Me.beantragteAbgabemengeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for beantragteAbgabemenge to be serialized; the default False omits the
        ''' element even when a nonzero quantity was set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property beantragteAbgabemengeSpecified() As Boolean
            Get
                Return Me.beantragteAbgabemengeFieldSpecified
            End Get
            Set
                Me.beantragteAbgabemengeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' String members that are Nothing are omitted from the outgoing XML rather than sent
        ''' empty, since no IsNullable setting is given.
        ''' </summary>
        Public Property medikamentName() As String
            Get
                Return Me.medikamentNameField
            End Get
            Set
                Me.medikamentNameField = value
            End Set
        End Property
        
        Public Property pharmanummer() As String
            Get
                Return Me.pharmanummerField
            End Get
            Set
                Me.pharmanummerField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class anfrageAntwort
        
        ''' <summary>
        ''' Paired with bearbeitungNaechsterWerktagFieldSpecified; only the pair together says
        ''' whether the flag was sent.
        ''' </summary>
        Private bearbeitungNaechsterWerktagField As Boolean
        
        Private bearbeitungNaechsterWerktagFieldSpecified As Boolean
        
        Private fotoInformationField As String
        
        Private idField As String
        
        ''' <summary>
        ''' Reference to a nested patientenDaten object; it stays Nothing when the response has no
        ''' such element, so dereference it only after a Nothing check.
        ''' </summary>
        Private patientenDatenField As patientenDaten
        
        Public Property bearbeitungNaechsterWerktag() As Boolean
            Get
                Return Me.bearbeitungNaechsterWerktagField
            End Get
            Set
                Me.bearbeitungNaechsterWerktagField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property bearbeitungNaechsterWerktagSpecified() As Boolean
            Get
                Return Me.bearbeitungNaechsterWerktagFieldSpecified
            End Get
            Set
                Me.bearbeitungNaechsterWerktagFieldSpecified = value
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
        
        ''' <summary>
        ''' Identifier kept as a String; no numeric parsing is done on it.
        ''' </summary>
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property shares its name with its type; in the As clause the name resolves to the
        ''' type, while member access such as x.patientenDaten reaches this property.
        ''' </summary>
        Public Property patientenDaten() As patientenDaten
            Get
                Return Me.patientenDatenField
            End Get
            Set
                Me.patientenDatenField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class patientenDaten
        
        ''' <summary>
        ''' Patient data type reused by anfrageAntwort and bewilligungsAnfrage, so a change to its
        ''' members affects both message shapes.
        ''' </summary>
        Private druckNachnameField As String
        
        Private druckVornameField As String
        
        ''' <summary>
        ''' Backing field for EKVKNummer; the XML element name is the property spelling, EKVKNummer.
        ''' </summary>
        Private eKVKNummerField As String
        
        Private geschlechtField As String
        
        Private nachnameField As String
        
        ''' <summary>
        ''' Only this member of patientenDaten is value-typed, so it alone carries a Specified
        ''' companion.
        ''' </summary>
        Private rezeptGebBefreitField As Boolean
        
        Private rezeptGebBefreitFieldSpecified As Boolean
        
        Private sVNummerField As String
        
        Private sVTCodeField As String
        
        Private vornameField As String
        
        Public Property druckNachname() As String
            Get
                Return Me.druckNachnameField
            End Get
            Set
                Me.druckNachnameField = value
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
        
        Public Property EKVKNummer() As String
            Get
                Return Me.eKVKNummerField
            End Get
            Set
                Me.eKVKNummerField = value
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
        
        ''' <summary>
        ''' Read together with rezeptGebBefreitSpecified; False with Specified False means the
        ''' element was not present.
        ''' </summary>
        Public Property rezeptGebBefreit() As Boolean
            Get
                Return Me.rezeptGebBefreitField
            End Get
            Set
                Me.rezeptGebBefreitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rezeptGebBefreitSpecified() As Boolean
            Get
                Return Me.rezeptGebBefreitFieldSpecified
            End Get
            Set
                Me.rezeptGebBefreitFieldSpecified = value
            End Set
        End Property
        
        Public Property SVNummer() As String
            Get
                Return Me.sVNummerField
            End Get
            Set
                Me.sVNummerField = value
            End Set
        End Property
        
        Public Property SVTCode() As String
            Get
                Return Me.sVTCodeField
            End Get
            Set
                Me.sVTCodeField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class statusBewilligungsAnfrage
        
        ''' <summary>
        ''' All three timestamps in this class are plain strings; ordering or comparing them as
        ''' dates requires parsing by the caller.
        ''' </summary>
        Private abfrageZeitpunktField As String
        
        Private anfrageIdField As String
        
        Private beantwortungsZeitpunktField As String
        
        Private eKVKNummerField As String
        
        Private einlangeZeitpunktField As String
        
        Private nachnamePatientField As String
        
        Private sVNRPatientField As String
        
        Private vornamePatientField As String
        
        Public Property abfrageZeitpunkt() As String
            Get
                Return Me.abfrageZeitpunktField
            End Get
            Set
                Me.abfrageZeitpunktField = value
            End Set
        End Property
        
        Public Property anfrageId() As String
            Get
                Return Me.anfrageIdField
            End Get
            Set
                Me.anfrageIdField = value
            End Set
        End Property
        
        Public Property beantwortungsZeitpunkt() As String
            Get
                Return Me.beantwortungsZeitpunktField
            End Get
            Set
                Me.beantwortungsZeitpunktField = value
            End Set
        End Property
        
        Public Property EKVKNummer() As String
            Get
                Return Me.eKVKNummerField
            End Get
            Set
                Me.eKVKNummerField = value
            End Set
        End Property
        
        Public Property einlangeZeitpunkt() As String
            Get
                Return Me.einlangeZeitpunktField
            End Get
            Set
                Me.einlangeZeitpunktField = value
            End Set
        End Property
        
        Public Property nachnamePatient() As String
            Get
                Return Me.nachnamePatientField
            End Get
            Set
                Me.nachnamePatientField = value
            End Set
        End Property
        
        Public Property SVNRPatient() As String
            Get
                Return Me.sVNRPatientField
            End Get
            Set
                Me.sVNRPatientField = value
            End Set
        End Property
        
        Public Property vornamePatient() As String
            Get
                Return Me.vornamePatientField
            End Get
            Set
                Me.vornamePatientField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class filterKriterien
        
        ''' <summary>
        ''' Filter type whose members are all strings; any member left Nothing is omitted from the
        ''' XML, so an unset filter field sends no element instead of an empty one.
        ''' </summary>
        Private anfrageStatusField As String
        
        ''' <summary>
        ''' datumBis and datumVon are not checked against each other here; a range with the end
        ''' before the start is passed through as given.
        ''' </summary>
        Private datumBisField As String
        
        Private datumVonField As String
        
        Public Property anfrageStatus() As String
            Get
                Return Me.anfrageStatusField
            End Get
            Set
                Me.anfrageStatusField = value
            End Set
        End Property
        
        Public Property datumBis() As String
            Get
                Return Me.datumBisField
            End Get
            Set
                Me.datumBisField = value
            End Set
        End Property
        
        Public Property datumVon() As String
            Get
                Return Me.datumVonField
            End Get
            Set
                Me.datumVonField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Global.ECardModul.ABS.svtProperty))>  _
    Partial Public Class baseProperty
        
        Private codeField As String
        
        ''' <summary>
        ''' Paired with nurAnzeigeFieldSpecified, following the same absent-versus-False rule as the
        ''' other Boolean members.
        ''' </summary>
        Private nurAnzeigeField As Boolean
        
        Private nurAnzeigeFieldSpecified As Boolean
        
        Private textField As String
        
        ''' <summary>
        ''' code and text are both strings with no link enforced between them.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Partial Public Class svtProperty
        Inherits baseProperty
        
        ''' <summary>
        ''' Boolean with a Specified companion; backing field for the ASVG property.
        ''' </summary>
        Private aSVGField As Boolean
        
        Private aSVGFieldSpecified As Boolean
        
        Private eKVKCodeField As String
        
        Private eKVKNameField As String
        
        Private kurzbezeichnungField As String
        
        Public Property ASVG() As Boolean
            Get
                Return Me.aSVGField
            End Get
            Set
                Me.aSVGField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ASVGSpecified() As Boolean
            Get
                Return Me.aSVGFieldSpecified
            End Get
            Set
                Me.aSVGFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' EKVKCode and EKVKName are independent strings; neither is derived from the other or from
        ''' the inherited code and text.
        ''' </summary>
        Public Property EKVKCode() As String
            Get
                Return Me.eKVKCodeField
            End Get
            Set
                Me.eKVKCodeField = value
            End Set
        End Property
        
        Public Property EKVKName() As String
            Get
                Return Me.eKVKNameField
            End Get
            Set
                Me.eKVKNameField = value
            End Set
        End Property
        
        Public Property kurzbezeichnung() As String
            Get
                Return Me.kurzbezeichnungField
            End Get
            Set
                Me.kurzbezeichnungField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class langzeitVerordnung
        
        Private beantragteMonateField As Integer
        
        Private beantragteMonateFieldSpecified As Boolean
        
        Private bewilligteMonateField As Integer
        
        Private bewilligteMonateFieldSpecified As Boolean
        
        Private bewilligtePackungenField As Integer
        
        Private bewilligtePackungenFieldSpecified As Boolean
        
        ''' <summary>
        ''' Example: a message carrying only bewilligteMonate = 6 leaves beantragteMonate = 0 with
        ''' beantragteMonateSpecified False, and bewilligtePackungen = 0 with its flag False.
        ''' </summary>
        Public Property beantragteMonate() As Integer
            Get
                Return Me.beantragteMonateField
            End Get
            Set
                Me.beantragteMonateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property beantragteMonateSpecified() As Boolean
            Get
                Return Me.beantragteMonateFieldSpecified
            End Get
            Set
                Me.beantragteMonateFieldSpecified = value
            End Set
        End Property
        
        Public Property bewilligteMonate() As Integer
            Get
                Return Me.bewilligteMonateField
            End Get
            Set
                Me.bewilligteMonateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property bewilligteMonateSpecified() As Boolean
            Get
                Return Me.bewilligteMonateFieldSpecified
            End Get
            Set
                Me.bewilligteMonateFieldSpecified = value
            End Set
        End Property
        
        Public Property bewilligtePackungen() As Integer
            Get
                Return Me.bewilligtePackungenField
            End Get
            Set
                Me.bewilligtePackungenField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property bewilligtePackungenSpecified() As Boolean
            Get
                Return Me.bewilligtePackungenFieldSpecified
            End Get
            Set
                Me.bewilligtePackungenFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class anfrageEntscheid
        
        ''' <summary>
        ''' Decision entry: it holds one medikament for the request and another for the approval,
        ''' plus requested and approved package counts with Specified flags.
        ''' </summary>
        Private beantragtePackungsanzahlField As Integer
        
        Private beantragtePackungsanzahlFieldSpecified As Boolean
        
        ''' <summary>
        ''' beantragtesMedikament and bewilligtesMedikament are separate references; either may be
        ''' Nothing on its own, and nothing here requires them to match.
        ''' </summary>
        Private beantragtesMedikamentField As medikament
        
        Private bewilligtePackungsanzahlField As Integer
        
        Private bewilligtePackungsanzahlFieldSpecified As Boolean
        
        Private bewilligtesMedikamentField As medikament
        
        Private infoTextField As String
        
        ''' <summary>
        ''' Object of type langzeitVerordnung, unlike verordnung.langzeitverordnung, which is a
        ''' plain String; the two are not converted into each other anywhere in this file.
        ''' </summary>
        Private langzeitVerordnungField As langzeitVerordnung
        
        Private magistraleZubereitungField As String
        
        Private verordnungsEntscheidungField As String
        
        Public Property beantragtePackungsanzahl() As Integer
            Get
                Return Me.beantragtePackungsanzahlField
            End Get
            Set
                Me.beantragtePackungsanzahlField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property beantragtePackungsanzahlSpecified() As Boolean
            Get
                Return Me.beantragtePackungsanzahlFieldSpecified
            End Get
            Set
                Me.beantragtePackungsanzahlFieldSpecified = value
            End Set
        End Property
        
        Public Property beantragtesMedikament() As medikament
            Get
                Return Me.beantragtesMedikamentField
            End Get
            Set
                Me.beantragtesMedikamentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Approved count; when bewilligtePackungsanzahlSpecified is False this 0 is only the
        ''' default, not an approval of zero packages.
        ''' </summary>
        Public Property bewilligtePackungsanzahl() As Integer
            Get
                Return Me.bewilligtePackungsanzahlField
            End Get
            Set
                Me.bewilligtePackungsanzahlField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property bewilligtePackungsanzahlSpecified() As Boolean
            Get
                Return Me.bewilligtePackungsanzahlFieldSpecified
            End Get
            Set
                Me.bewilligtePackungsanzahlFieldSpecified = value
            End Set
        End Property
        
        Public Property bewilligtesMedikament() As medikament
            Get
                Return Me.bewilligtesMedikamentField
            End Get
            Set
                Me.bewilligtesMedikamentField = value
            End Set
        End Property
        
        Public Property infoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                Me.infoTextField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Property and type share one name; the property returns the nested object, which is
        ''' Nothing if the element was absent.
        ''' </summary>
        Public Property langzeitVerordnung() As langzeitVerordnung
            Get
                Return Me.langzeitVerordnungField
            End Get
            Set
                Me.langzeitVerordnungField = value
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
        
        Public Property verordnungsEntscheidung() As String
            Get
                Return Me.verordnungsEntscheidungField
            End Get
            Set
                Me.verordnungsEntscheidungField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class medikament
        
        Private nameField As String
        
        Private pharmanummerField As String
        
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property pharmanummer() As String
            Get
                Return Me.pharmanummerField
            End Get
            Set
                Me.pharmanummerField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class rueckantwort
        
        Private abfrageZeitpunktField As String
        
        ''' <summary>
        ''' Array of decisions; it may be Nothing as well as empty, so check both before indexing.
        ''' </summary>
        Private anfrageEntscheideField() As anfrageEntscheid
        
        Private anfrageIdField As String
        
        ''' <summary>
        ''' antragstyp also exists on bewilligungsAnfrage; the two are separate fields and are not
        ''' synchronised by this class.
        ''' </summary>
        Private antragstypField As String
        
        Private beantwortungsZeitpunktField As String
        
        ''' <summary>
        ''' Nested request object; stays Nothing when the response omits it.
        ''' </summary>
        Private bewilligungsAnfrageField As bewilligungsAnfrage
        
        Private eKVKPatientField As String
        
        Private einlangeZeitpunktField As String
        
        Private infoTextField As String
        
        Private nachnamePatientField As String
        
        Private referenzIdField As String
        
        Private sVNRPatientField As String
        
        Private vornamePatientField As String
        
        Public Property abfrageZeitpunkt() As String
            Get
                Return Me.abfrageZeitpunktField
            End Get
            Set
                Me.abfrageZeitpunktField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement writes each array entry as a repeated anfrageEntscheide element without a
        ''' wrapper element, and IsNullable lets a Nothing entry be written and read as an element
        ''' marked xsi:nil, so entries inside the array can be Nothing too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("anfrageEntscheide", IsNullable:=true)>  _
        Public Property anfrageEntscheide() As anfrageEntscheid()
            Get
                Return Me.anfrageEntscheideField
            End Get
            Set
                Me.anfrageEntscheideField = value
            End Set
        End Property
        
        Public Property anfrageId() As String
            Get
                Return Me.anfrageIdField
            End Get
            Set
                Me.anfrageIdField = value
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
        
        Public Property beantwortungsZeitpunkt() As String
            Get
                Return Me.beantwortungsZeitpunktField
            End Get
            Set
                Me.beantwortungsZeitpunktField = value
            End Set
        End Property
        
        Public Property bewilligungsAnfrage() As bewilligungsAnfrage
            Get
                Return Me.bewilligungsAnfrageField
            End Get
            Set
                Me.bewilligungsAnfrageField = value
            End Set
        End Property
        
        Public Property EKVKPatient() As String
            Get
                Return Me.eKVKPatientField
            End Get
            Set
                Me.eKVKPatientField = value
            End Set
        End Property
        
        Public Property einlangeZeitpunkt() As String
            Get
                Return Me.einlangeZeitpunktField
            End Get
            Set
                Me.einlangeZeitpunktField = value
            End Set
        End Property
        
        Public Property infoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                Me.infoTextField = value
            End Set
        End Property
        
        Public Property nachnamePatient() As String
            Get
                Return Me.nachnamePatientField
            End Get
            Set
                Me.nachnamePatientField = value
            End Set
        End Property
        
        Public Property referenzId() As String
            Get
                Return Me.referenzIdField
            End Get
            Set
                Me.referenzIdField = value
            End Set
        End Property
        
        Public Property SVNRPatient() As String
            Get
                Return Me.sVNRPatientField
            End Get
            Set
                Me.sVNRPatientField = value
            End Set
        End Property
        
        Public Property vornamePatient() As String
            Get
                Return Me.vornamePatientField
            End Get
            Set
                Me.vornamePatientField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class bewilligungsAnfrage
        
        Private antragstypField As String
        
        Private patientenDatenField As patientenDaten
        
        Private verordnerinformationField As String
        
        ''' <summary>
        ''' Array of verordnung entries; guard against both Nothing and a Nothing element before
        ''' use.
        ''' </summary>
        Private verordnungenField() As verordnung
        
        Public Property antragstyp() As String
            Get
                Return Me.antragstypField
            End Get
            Set
                Me.antragstypField = value
            End Set
        End Property
        
        Public Property patientenDaten() As patientenDaten
            Get
                Return Me.patientenDatenField
            End Get
            Set
                Me.patientenDatenField = value
            End Set
        End Property
        
        Public Property verordnerinformation() As String
            Get
                Return Me.verordnerinformationField
            End Get
            Set
                Me.verordnerinformationField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same unwrapped, nil-capable array mapping as rueckantwort.anfrageEntscheide: one
        ''' verordnungen element per entry, with Nothing entries carried as xsi:nil.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.abs.client.chipkarte.at")>  _
    Partial Public Class verordnung
        
        Private begruendungField As String
        
        Private diagnoseField As String
        
        Private dosierungField As String
        
        ''' <summary>
        ''' String here, not the langzeitVerordnung class; it is stored and sent as text.
        ''' </summary>
        Private langzeitverordnungField As String
        
        Private magistraleZubereitungField As String
        
        ''' <summary>
        ''' Nested medikament object; Nothing when absent.
        ''' </summary>
        Private medikamentField As medikament
        
        ''' <summary>
        ''' Integer with a Specified companion; when building an outgoing verordnung, set
        ''' packungsanzahlSpecified True or the count is left out.
        ''' </summary>
        Private packungsanzahlField As Integer
        
        Private packungsanzahlFieldSpecified As Boolean
        
        Public Property begruendung() As String
            Get
                Return Me.begruendungField
            End Get
            Set
                Me.begruendungField = value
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
        
        Public Property dosierung() As String
            Get
                Return Me.dosierungField
            End Get
            Set
                Me.dosierungField = value
            End Set
        End Property
        
        Public Property langzeitverordnung() As String
            Get
                Return Me.langzeitverordnungField
            End Get
            Set
                Me.langzeitverordnungField = value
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
        
        Public Property medikament() As medikament
            Get
                Return Me.medikamentField
            End Get
            Set
                Me.medikamentField = value
            End Set
        End Property
        
        Public Property packungsanzahl() As Integer
            Get
                Return Me.packungsanzahlField
            End Get
            Set
                Me.packungsanzahlField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for packungsanzahl to be written; deserialization sets it True only when
        ''' the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property packungsanzahlSpecified() As Boolean
            Get
                Return Me.packungsanzahlFieldSpecified
            End Get
            Set
                Me.packungsanzahlFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Partial Public Class [property]
        
        Private keyField As String
        
        Private valueField As String
        
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A property named value sits beside the implicit Set parameter; inside the setter below,
        ''' value means the incoming argument, so the assignment stores the new value rather than
        ''' reading the property.
        ''' </summary>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' Stores the argument passed to the setter; no reentry into the property occurs
                ' here.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments carrying a langzeitbewilligungsAbfrageErgebnis array; the base class
    ''' keeps the error, cancel flag and user state, and this class keeps the raw result slots.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class abfragenLangzeitbewilligungCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result slots as an Object array; only index 0 is read, by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can create these arguments; the array is
        ''' stored as passed, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the error, cancel flag and caller state to AsyncCompletedEventArgs, which
            ' exposes them as Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed view of the first result slot; reading it is only valid for a completion that
        ''' neither failed nor was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As langzeitbewilligungsAbfrageErgebnis()
            Get
                ' Throws if the operation was cancelled or recorded an error, so a failed call
                ' never yields a result through this property.
                Me.RaiseExceptionIfNecessary
                ' Example: with results = {arr} where arr is a langzeitbewilligungsAbfrageErgebnis
                ' array, this returns arr; a slot holding Nothing returns Nothing, and a slot
                ' holding another type makes CType throw InvalidCastException.
                Return CType(Me.results(0),langzeitbewilligungsAbfrageErgebnis())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same structure as abfragenLangzeitbewilligungCompletedEventArgs, but typed for an array of
    ''' [property] key/value pairs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the first slot of this array is exposed, through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the results array is kept by reference exactly as supplied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class records the failure and cancellation state that Result checks before
            ' returning.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the key/value pairs from slot 0 of the results array after the same failure and
        ''' cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As [property]()
            Get
                ' Raises the stored exception or a cancellation error before any cast, so callers
                ' must handle exceptions when reading Result.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a [property] array; Nothing passes through as Nothing, and any
                ' other type throws InvalidCastException.
                Return CType(Me.results(0),[property]())
            End Get
        End Property
    End Class
    
End Namespace
