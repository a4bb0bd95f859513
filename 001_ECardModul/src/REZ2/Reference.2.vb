' Data classes mirror XML elements of a SOAP service and are read and written by XmlSerializer;
' two WCF message contracts frame one request and its reply. The types nest into one object graph:
' eRezeptAbgeber holds partnerdaten for two roles, each partnerdaten holds an ordination, and both
' ordination and eRezeptAbgeber hold adressdaten. Every data property setter stores its value and
' then raises PropertyChanged with the property's name, so listeners see changes one object at a
' time. Optional Boolean elements are paired with an ignored Specified flag that decides whether
' the element is written at all.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace REZ2
    
    ''' <summary>
    ''' Holds four text parts of an address. The XmlType namespace makes XmlSerializer qualify the
    ''' type with that service namespace, so changing it stops the type from matching the service's
    ''' messages. DebuggerStepThrough makes the debugger step over these accessors. XmlSerializer
    ''' requires that once one member carries an Order, every serialized member does, so any new
    ''' property needs its own Order value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class adressdaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The backing strings are never validated or trimmed; whatever text the service sends is
        ''' kept as it is, and a Nothing value leaves its element out when the object is written.
        ''' </summary>
        Private ortField As String
        
        Private postleitzahlField As String
        
        Private staatencodeField As String
        
        Private strasseField As String
        
        ''' <summary>
        ''' Order values 0 to 3 fix the sequence ort, postleitzahl, staatencode, strasse;
        ''' renumbering them changes the element order that is written and expected, which must stay
        ''' in line with the service's schema.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
                ' The field is assigned before the event fires, so handlers that read the property
                ' see the new value. No equality check is made, so assigning the same value again
                ' still raises the event. The name is a literal string and must be updated by hand
                ' whenever the property is renamed.
                Me.RaisePropertyChanged("ort")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property postleitzahl() As String
            Get
                Return Me.postleitzahlField
            End Get
            Set
                Me.postleitzahlField = value
                Me.RaisePropertyChanged("postleitzahl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property staatencode() As String
            Get
                Return Me.staatencodeField
            End Get
            Set
                Me.staatencodeField = value
                Me.RaisePropertyChanged("staatencode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property strasse() As String
            Get
                Return Me.strasseField
            End Get
            Set
                Me.strasseField = value
                Me.RaisePropertyChanged("strasse")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers attach here. When none is attached, RaiseEvent does nothing, which is the
        ''' usual state while XmlSerializer fills a newly created object through these setters.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the caller's thread inside the setter, so an exception
            ' thrown by a handler escapes from the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups an address (Order 0) and an ordinationsnummer (Order 1). The address is held by
    ''' reference, so later edits to that adressdaten raise events only on the address object, not
    ''' on this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class ordination
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' May be Nothing, in which case no adresse element is written.
        ''' </summary>
        Private adresseField As adressdaten
        
        Private ordinationsnummerField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property adresse() As adressdaten
            Get
                Return Me.adresseField
            End Get
            Set
                Me.adresseField = value
                Me.RaisePropertyChanged("adresse")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ordinationsnummer() As String
            Get
                Return Me.ordinationsnummerField
            End Get
            Set
                Me.ordinationsnummerField = value
                Me.RaisePropertyChanged("ordinationsnummer")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Person and practice details. The same type fills both the abgeber and aussteller roles in
    ''' eRezeptAbgeber. Eight elements follow in Order 0 to 7: the nested ordination first, then
    ''' seven strings. Names and titles are stored separately and are never combined here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class partnerdaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested object; when it is Nothing, the whole ordination element is omitted.
        ''' </summary>
        Private ordinationField As ordination
        
        Private verordnerTelefonField As String
        
        Private verschreibenderArztField As String
        
        Private vpTitelHintenField As String
        
        Private vpTitelVorneField As String
        
        Private vpVornameField As String
        
        Private vpZunameField As String
        
        Private vpnrField As String
        
        ''' <summary>
        ''' Replacing the nested ordination raises "ordination" here, but property changes inside
        ''' the existing ordination reach only that object's own subscribers.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ordination() As ordination
            Get
                Return Me.ordinationField
            End Get
            Set
                Me.ordinationField = value
                Me.RaisePropertyChanged("ordination")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property verordnerTelefon() As String
            Get
                Return Me.verordnerTelefonField
            End Get
            Set
                Me.verordnerTelefonField = value
                Me.RaisePropertyChanged("verordnerTelefon")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property verschreibenderArzt() As String
            Get
                Return Me.verschreibenderArztField
            End Get
            Set
                Me.verschreibenderArztField = value
                Me.RaisePropertyChanged("verschreibenderArzt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property vpTitelHinten() As String
            Get
                Return Me.vpTitelHintenField
            End Get
            Set
                Me.vpTitelHintenField = value
                Me.RaisePropertyChanged("vpTitelHinten")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property vpTitelVorne() As String
            Get
                Return Me.vpTitelVorneField
            End Get
            Set
                Me.vpTitelVorneField = value
                Me.RaisePropertyChanged("vpTitelVorne")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property vpVorname() As String
            Get
                Return Me.vpVornameField
            End Get
            Set
                Me.vpVornameField = value
                Me.RaisePropertyChanged("vpVorname")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property vpZuname() As String
            Get
                Return Me.vpZunameField
            End Get
            Set
                Me.vpZunameField = value
                Me.RaisePropertyChanged("vpZuname")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property vpnr() As String
            Get
                Return Me.vpnrField
            End Get
            Set
                Me.vpnrField = value
                Me.RaisePropertyChanged("vpnr")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Aggregates one dispensing record in 21 ordered elements numbered 0 to 20: two optional
    ''' Boolean flags, several dates kept as strings, references to partnerdaten, adressdaten and
    ''' other nested types, and the array of verordnungAbgeber items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class eRezeptAbgeber
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so an absent element and a false value look alike here; the
        ''' matching Specified field below records whether the element was present.
        ''' </summary>
        Private abgabeEditierbarField As Boolean
        
        ''' <summary>
        ''' XmlSerializer finds this pairing through the public property name
        ''' abgabeEditierbarSpecified, not through the field name.
        ''' </summary>
        Private abgabeEditierbarFieldSpecified As Boolean
        
        Private abgabeStornierbarField As Boolean
        
        Private abgabeStornierbarFieldSpecified As Boolean
        
        ''' <summary>
        ''' Dates are kept as text with no parsing, so format checks, comparisons and validity tests
        ''' are left to the caller.
        ''' </summary>
        Private abgabedatumField As String
        
        ''' <summary>
        ''' Shares the partnerdaten type with aussteller at Order 5; the two are told apart only by
        ''' their element names.
        ''' </summary>
        Private abgeberField As partnerdaten
        
        Private anschriftPatientField As adressdaten
        
        Private ausstellerField As partnerdaten
        
        Private ausstellungsdatumField As String
        
        Private ekvkAnspruchField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private emedIdField As String
        
        Private fachgebietField As String
        
        Private gueltigBisField As String
        
        Private gueltigBisErstabgabeField As String
        
        Private rezIdField As String
        
        Private rezeptAbgabeInfoField As rezeptAbgabeInformationen
        
        Private rezeptartField As String
        
        Private suchtgiftField As String
        
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        Private svnrAbgeleitetField As String
        
        ''' <summary>
        ''' Array field; the XmlElement settings on the property below decide how each item is
        ''' written.
        ''' </summary>
        Private verordnungenField() As verordnungAbgeber
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeEditierbar() As Boolean
            Get
                Return Me.abgabeEditierbarField
            End Get
            Set
                Me.abgabeEditierbarField = value
                Me.RaisePropertyChanged("abgabeEditierbar")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. When writing, abgabeEditierbar is
        ''' emitted only while this flag is True; when reading, XmlSerializer sets it True if the
        ''' element appears. For example, setting abgabeEditierbar = True but leaving this flag
        ''' False writes nothing, so a caller must set both to send the value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeEditierbarSpecified() As Boolean
            Get
                Return Me.abgabeEditierbarFieldSpecified
            End Get
            Set
                Me.abgabeEditierbarFieldSpecified = value
                ' Raising an event for the flag as well lets listeners react when an optional
                ' value switches between present and absent.
                Me.RaisePropertyChanged("abgabeEditierbarSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property abgabeStornierbar() As Boolean
            Get
                Return Me.abgabeStornierbarField
            End Get
            Set
                Me.abgabeStornierbarField = value
                Me.RaisePropertyChanged("abgabeStornierbar")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeStornierbarSpecified() As Boolean
            Get
                Return Me.abgabeStornierbarFieldSpecified
            End Get
            Set
                Me.abgabeStornierbarFieldSpecified = value
                Me.RaisePropertyChanged("abgabeStornierbarSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property abgabedatum() As String
            Get
                Return Me.abgabedatumField
            End Get
            Set
                Me.abgabedatumField = value
                Me.RaisePropertyChanged("abgabedatum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property abgeber() As partnerdaten
            Get
                Return Me.abgeberField
            End Get
            Set
                Me.abgeberField = value
                Me.RaisePropertyChanged("abgeber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property anschriftPatient() As adressdaten
            Get
                Return Me.anschriftPatientField
            End Get
            Set
                Me.anschriftPatientField = value
                Me.RaisePropertyChanged("anschriftPatient")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property aussteller() As partnerdaten
            Get
                Return Me.ausstellerField
            End Get
            Set
                Me.ausstellerField = value
                Me.RaisePropertyChanged("aussteller")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
                Me.RaisePropertyChanged("ausstellungsdatum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ekvkAnspruch() As String
            Get
                Return Me.ekvkAnspruchField
            End Get
            Set
                Me.ekvkAnspruchField = value
                Me.RaisePropertyChanged("ekvkAnspruch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
                Me.RaisePropertyChanged("ekvkPatient")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property emedId() As String
            Get
                Return Me.emedIdField
            End Get
            Set
                Me.emedIdField = value
                Me.RaisePropertyChanged("emedId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property fachgebiet() As String
            Get
                Return Me.fachgebietField
            End Get
            Set
                Me.fachgebietField = value
                Me.RaisePropertyChanged("fachgebiet")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = value
                Me.RaisePropertyChanged("gueltigBis")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property gueltigBisErstabgabe() As String
            Get
                Return Me.gueltigBisErstabgabeField
            End Get
            Set
                Me.gueltigBisErstabgabeField = value
                Me.RaisePropertyChanged("gueltigBisErstabgabe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
                Me.RaisePropertyChanged("rezId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property rezeptAbgabeInfo() As rezeptAbgabeInformationen
            Get
                Return Me.rezeptAbgabeInfoField
            End Get
            Set
                Me.rezeptAbgabeInfoField = value
                Me.RaisePropertyChanged("rezeptAbgabeInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property rezeptart() As String
            Get
                Return Me.rezeptartField
            End Get
            Set
                Me.rezeptartField = value
                Me.RaisePropertyChanged("rezeptart")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property suchtgift() As String
            Get
                Return Me.suchtgiftField
            End Get
            Set
                Me.suchtgiftField = value
                Me.RaisePropertyChanged("suchtgift")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
                Me.RaisePropertyChanged("svAnspruch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
                Me.RaisePropertyChanged("svPatient")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = value
                Me.RaisePropertyChanged("svnrAbgeleitet")
            End Set
        End Property
        
        ''' <summary>
        ''' With no XmlArray attribute, each item becomes its own sibling element named verordnungen
        ''' at position 20, with no wrapper element around them. IsNullable lets a Nothing item be
        ''' written as an element marked xsi:nil. For example, an array of two whose second item is
        ''' Nothing yields two verordnungen elements, the second one nil; a Nothing array yields
        ''' none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true, Order:=20)>  _
        Public Property verordnungen() As verordnungAbgeber()
            Get
                Return Me.verordnungenField
            End Get
            Set
                Me.verordnungenField = value
                Me.RaisePropertyChanged("verordnungen")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds no members. It differs from baseExceptionContent only in its XML type name and
    ''' namespace, which lets XmlSerializer tell this fault content apart from
    ''' dialogExceptionContent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://exceptions.soap.base.client.chipkarte.at")>  _
    Public Class serviceExceptionContent
        Inherits Global.ECardModul.REZ2.baseExceptionContent
    End Class
    
    ''' <summary>
    ''' Has the same shape as serviceExceptionContent; only the type name tells the two apart when
    ''' fault detail is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://exceptions.soap.base.client.chipkarte.at")>  _
    Public Class dialogExceptionContent
        Inherits Global.ECardModul.REZ2.baseExceptionContent
    End Class
    
    ''' <summary>
    ''' Extends the base fault content with an array of svAnspruch entries under its own exceptions
    ''' namespace. No event is declared here; the RaisePropertyChanged call below uses the one
    ''' inherited from baseExceptionContent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://exceptions.soap.rez.client.chipkarte.at")>  _
    Public Class rezExceptionContent
        Inherits baseExceptionContent
        
        ''' <summary>
        ''' Holds the array reference as assigned. Replacing items inside the array raises no event;
        ''' only assigning a new array does.
        ''' </summary>
        Private svAnspruchField() As svAnspruch
        
        ''' <summary>
        ''' Each item is written as its own svAnspruch element. Because IsNullable is set, a Nothing
        ''' item becomes a nil element instead of being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("svAnspruch", IsNullable:=true, Order:=0)>  _
        Public Property svAnspruch() As svAnspruch()
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
                Me.RaisePropertyChanged("svAnspruch")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Administrative record with one optional Boolean and its Specified flag, followed by
    ''' entitlement text and three nested objects, in Order 0 to 4.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class administrativeRezeptDaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to False. While absErlaubtFieldSpecified is also False, no absErlaubt element
        ''' is sent at all.
        ''' </summary>
        Private absErlaubtField As Boolean
        
        Private absErlaubtFieldSpecified As Boolean
        
        Private ekvkAnspruchField As String
        
        Private ekvkPatientField As ekvkPatient
        
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property absErlaubt() As Boolean
            Get
                Return Me.absErlaubtField
            End Get
            Set
                Me.absErlaubtField = value
                Me.RaisePropertyChanged("absErlaubt")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same pattern as in eRezeptAbgeber. After reading, this flag shows whether
        ''' the service sent absErlaubt at all, so check it before relying on a False absErlaubt.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property absErlaubtSpecified() As Boolean
            Get
                Return Me.absErlaubtFieldSpecified
            End Get
            Set
                Me.absErlaubtFieldSpecified = value
                Me.RaisePropertyChanged("absErlaubtSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ekvkAnspruch() As String
            Get
                Return Me.ekvkAnspruchField
            End Get
            Set
                Me.ekvkAnspruchField = value
                Me.RaisePropertyChanged("ekvkAnspruch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ekvkPatient() As ekvkPatient
            Get
                Return Me.ekvkPatientField
            End Get
            Set
                Me.ekvkPatientField = value
                Me.RaisePropertyChanged("ekvkPatient")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
                Me.RaisePropertyChanged("svAnspruch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
                Me.RaisePropertyChanged("svPatient")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs an svAnspruch with an svPatient as two ordered elements; either may be Nothing and is
    ''' then left out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class abfrageergebnisStichtag
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XML element takes the property name anspruch, not the type name svAnspruch.
        ''' </summary>
        Private anspruchField As svAnspruch
        
        Private patientendatenField As svPatient
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property anspruch() As svAnspruch
            Get
                Return Me.anspruchField
            End Get
            Set
                Me.anspruchField = value
                Me.RaisePropertyChanged("anspruch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property patientendaten() As svPatient
            Get
                Return Me.patientendatenField
            End Get
            Set
                Me.patientendatenField = value
                Me.RaisePropertyChanged("patientendaten")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF message contract for the request. IsWrapped makes the body a single
    ''' blankoERezepteErstellen element in the given namespace, with the three members as its
    ''' children in Order 0 to 2. The members are public fields, so assigning them raises no events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="blankoERezepteErstellen", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class blankoERezepteErstellenRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        ''' <summary>
        ''' The count is carried as text. The caller must format the number, and nothing here checks
        ''' that it is numeric or positive.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public anzahl As String
        
        ''' <summary>
        ''' A Boolean with no Specified partner, so it is always sent, as false when it was never
        ''' set.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=2)>  _
        Public a5Druck As Boolean
        
        ''' <summary>
        ''' The parameterless constructor lets WCF create the object when reading a message. The
        ''' fields keep their defaults: Nothing for the strings and False for a5Druck.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that sets all three body members in one step; it does not check
        ''' any of its arguments.
        ''' </summary>
        Public Sub New(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean)
            MyBase.New
            Me.dialogId = dialogId
            Me.anzahl = anzahl
            Me.a5Druck = a5Druck
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract: the wrapper element blankoERezepteErstellenResponse holds a single return
    ''' element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="blankoERezepteErstellenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class blankoERezepteErstellenResponse
        
        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer read and write the bytes as base64 text; the
        ''' service decides what the bytes contain. The brackets around return are needed because
        ''' Return is a keyword.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public [return]() As Byte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given array reference itself, so the caller and the message share one array.
        ''' </summary>
        Public Sub New(ByVal [return] As Byte())
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
End Namespace
