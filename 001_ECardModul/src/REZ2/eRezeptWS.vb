' Defines the XML data types and one pair of WCF message contracts for the SOAP operation
' eRezepteDatensatzDownloaden: the request wraps a dialogId and a
' suchkriterienSelbstabgegebeneRezepte object, and the response carries one base64-encoded byte
' array. The four data classes are property bags that XmlSerializer maps to elements in the
' service namespace, in the fixed sequence given by each Order value. Every setter stores the new
' value and then raises PropertyChanged with its own property name, including when the serializer
' fills an object while reading a reply. Nothing is validated: dates, identifiers and status
' values held as strings pass through unchanged. Optional Booleans are sent only when their paired
' Specified property is True.
Option Strict Off
Option Explicit On

Imports System.ServiceModel

Imports System.Xml.Serialization

Namespace REZ2
''' <summary>
''' Because of XmlType, every element of this type is qualified with the service namespace, so a
''' reply in any other namespace will not bind to these properties. All fourteen criteria are
''' strings with no Specified partner, and IsNullable is not set on them. A criterion left as
''' Nothing is therefore left out of the request entirely rather than sent as an empty element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
Public Class suchkriterienSelbstabgegebeneRezepte
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Each private field backs exactly one public property. XmlSerializer reads and writes through
    ''' the properties, not the fields, so the setter's PropertyChanged call also runs during
    ''' deserialization.
    ''' </summary>
    Private abgabedatumBisField As String
    
    Private abgabedatumVonField As String
    
    Private ausstellungsdatumBisField As String
    
    Private ausstellungsdatumVonField As String
    
    Private karteninhaberKennnummerField As String
    
    Private kvtField As String
    
    Private ordinationsIdField As String
    
    Private patientVornameField As String
    
    Private patientZunameField As String
    
    Private rezIdField As String
    
    Private rezeptStatusField As String
    
    Private rezeptartField As String
    
    Private svnrField As String
    
    Private vpnrField As String
    
    ''' <summary>
    ''' Order fixes the position of this element in the XML sequence. Once one member of a class
    ''' uses Order, XmlSerializer requires it on every serialized member of that class and refuses
    ''' to build the serializer otherwise, so any new property added here needs its own Order value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property abgabedatumBis() As String
        Get
            Return Me.abgabedatumBisField
        End Get
        Set
            ' The value is assigned before the event is raised, so a handler that reads
            ' abgabedatumBis sees the new value. The event is raised even when the new value
            ' equals the old one.
            Me.abgabedatumBisField = value
            Me.RaisePropertyChanged("abgabedatumBis")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property abgabedatumVon() As String
        Get
            Return Me.abgabedatumVonField
        End Get
        Set
            Me.abgabedatumVonField = value
            Me.RaisePropertyChanged("abgabedatumVon")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ausstellungsdatumBis() As String
        Get
            Return Me.ausstellungsdatumBisField
        End Get
        Set
            Me.ausstellungsdatumBisField = value
            Me.RaisePropertyChanged("ausstellungsdatumBis")
        End Set
    End Property
    
    ''' <summary>
    ''' The date criteria are plain strings; the serializer writes whatever text was assigned, so
    ''' any formatting the service expects has to be done by the caller before setting the property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ausstellungsdatumVon() As String
        Get
            Return Me.ausstellungsdatumVonField
        End Get
        Set
            Me.ausstellungsdatumVonField = value
            Me.RaisePropertyChanged("ausstellungsdatumVon")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property karteninhaberKennnummer() As String
        Get
            Return Me.karteninhaberKennnummerField
        End Get
        Set
            Me.karteninhaberKennnummerField = value
            Me.RaisePropertyChanged("karteninhaberKennnummer")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property kvt() As String
        Get
            Return Me.kvtField
        End Get
        Set
            Me.kvtField = value
            Me.RaisePropertyChanged("kvt")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ordinationsId() As String
        Get
            Return Me.ordinationsIdField
        End Get
        Set
            Me.ordinationsIdField = value
            Me.RaisePropertyChanged("ordinationsId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property patientVorname() As String
        Get
            Return Me.patientVornameField
        End Get
        Set
            Me.patientVornameField = value
            Me.RaisePropertyChanged("patientVorname")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property patientZuname() As String
        Get
            Return Me.patientZunameField
        End Get
        Set
            Me.patientZunameField = value
            Me.RaisePropertyChanged("patientZuname")
        End Set
    End Property
    
    ''' <summary>
    ''' rezId sits at Order 9 in this class. Order numbers are counted separately in each class, so
    ''' the same name in eRezeptReferenz, at Order 10, does not have to match.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property rezId() As String
        Get
            Return Me.rezIdField
        End Get
        Set
            Me.rezIdField = value
            Me.RaisePropertyChanged("rezId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property rezeptStatus() As String
        Get
            Return Me.rezeptStatusField
        End Get
        Set
            Me.rezeptStatusField = value
            Me.RaisePropertyChanged("rezeptStatus")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property rezeptart() As String
        Get
            Return Me.rezeptartField
        End Get
        Set
            Me.rezeptartField = value
            Me.RaisePropertyChanged("rezeptart")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property svnr() As String
        Get
            Return Me.svnrField
        End Get
        Set
            Me.svnrField = value
            Me.RaisePropertyChanged("svnr")
        End Set
    End Property
    
    ''' <summary>
    ''' vpnr is the last element, at Order 13. A property appended after it should take 14 so the
    ''' existing sequence stays unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property vpnr() As String
        Get
            Return Me.vpnrField
        End Get
        Set
            Me.vpnrField = value
            Me.RaisePropertyChanged("vpnr")
        End Set
    End Property
    
    ''' <summary>
    ''' Declared so that data binding and other listeners can subscribe through
    ''' INotifyPropertyChanged. When no handler is attached, RaiseEvent does nothing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Shared by all setters. The name passed in must match the property's name exactly, or
    ''' listeners that filter by name will miss the change. It is Protected so that derived classes
    ''' can raise the same event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds a mix of strings, one nested partnerdaten element and Booleans. Two of the Booleans use
''' the Specified pattern and can be absent from the XML. einloesbar has no Specified partner, so it
''' is written on every serialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
Public Class eRezeptReferenz
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A nested object serialized with its own type mapping at position 0; when it is Nothing, no
    ''' aussteller element is written.
    ''' </summary>
    Private ausstellerField As partnerdaten
    
    Private ausstellungsdatumField As String
    
    ''' <summary>
    ''' This is a value type with no Specified partner and no default-value attribute, so
    ''' XmlSerializer writes it on every serialization. An object built in code therefore sends
    ''' einloesbar as false unless it is set.
    ''' </summary>
    Private einloesbarField As Boolean
    
    Private emedIdField As String
    
    Private erstabgabeErfolgtField As Boolean
    
    ''' <summary>
    ''' Paired by name with erstabgabeErfolgtField. XmlSerializer finds it by the "Specified" suffix
    ''' on the public property and uses it to decide whether the erstabgabeErfolgt element exists.
    ''' </summary>
    Private erstabgabeErfolgtFieldSpecified As Boolean
    
    Private fachgebietField As String
    
    Private grundKeineEinloesungField As String
    
    Private gueltigBisField As String
    
    Private gueltigBisErstabgabeField As String
    
    Private keineVerordnunginBestellungField As Boolean
    
    Private keineVerordnunginBestellungFieldSpecified As Boolean
    
    Private rezIdField As String
    
    Private rezeptartField As String
    
    Private statusField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property aussteller() As partnerdaten
        Get
            Return Me.ausstellerField
        End Get
        Set
            Me.ausstellerField = value
            Me.RaisePropertyChanged("aussteller")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ausstellungsdatum() As String
        Get
            Return Me.ausstellungsdatumField
        End Get
        Set
            Me.ausstellungsdatumField = value
            Me.RaisePropertyChanged("ausstellungsdatum")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property einloesbar() As Boolean
        Get
            Return Me.einloesbarField
        End Get
        Set
            Me.einloesbarField = value
            Me.RaisePropertyChanged("einloesbar")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property emedId() As String
        Get
            Return Me.emedIdField
        End Get
        Set
            Me.emedIdField = value
            Me.RaisePropertyChanged("emedId")
        End Set
    End Property
    
    ''' <summary>
    ''' This property is only emitted when erstabgabeErfolgtSpecified is True. For example, setting
    ''' erstabgabeErfolgt = True but leaving the Specified flag at its default False sends no
    ''' element at all. When reading, the serializer sets the Specified flag to True only if the
    ''' element was present, so False in both properties means the element was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property erstabgabeErfolgt() As Boolean
        Get
            Return Me.erstabgabeErfolgtField
        End Get
        Set
            Me.erstabgabeErfolgtField = value
            Me.RaisePropertyChanged("erstabgabeErfolgt")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML; the serializer still consults it through the
    ''' naming convention. Renaming either property in the pair breaks that link silently.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property erstabgabeErfolgtSpecified() As Boolean
        Get
            Return Me.erstabgabeErfolgtFieldSpecified
        End Get
        Set
            Me.erstabgabeErfolgtFieldSpecified = value
            Me.RaisePropertyChanged("erstabgabeErfolgtSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property fachgebiet() As String
        Get
            Return Me.fachgebietField
        End Get
        Set
            Me.fachgebietField = value
            Me.RaisePropertyChanged("fachgebiet")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property grundKeineEinloesung() As String
        Get
            Return Me.grundKeineEinloesungField
        End Get
        Set
            Me.grundKeineEinloesungField = value
            Me.RaisePropertyChanged("grundKeineEinloesung")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property gueltigBis() As String
        Get
            Return Me.gueltigBisField
        End Get
        Set
            Me.gueltigBisField = value
            Me.RaisePropertyChanged("gueltigBis")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property gueltigBisErstabgabe() As String
        Get
            Return Me.gueltigBisErstabgabeField
        End Get
        Set
            Me.gueltigBisErstabgabeField = value
            Me.RaisePropertyChanged("gueltigBisErstabgabe")
        End Set
    End Property
    
    ''' <summary>
    ''' Works like erstabgabeErfolgt: the value is written only when
    ''' keineVerordnunginBestellungSpecified is True. After deserialization, the Specified flag
    ''' tells whether the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property keineVerordnunginBestellung() As Boolean
        Get
            Return Me.keineVerordnunginBestellungField
        End Get
        Set
            Me.keineVerordnunginBestellungField = value
            Me.RaisePropertyChanged("keineVerordnunginBestellung")
        End Set
    End Property
    
    ''' <summary>
    ''' As with the other Specified flag, it is excluded from the XML and found by name, so it must
    ''' keep the exact property name plus "Specified".
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property keineVerordnunginBestellungSpecified() As Boolean
        Get
            Return Me.keineVerordnunginBestellungFieldSpecified
        End Get
        Set
            Me.keineVerordnunginBestellungFieldSpecified = value
            Me.RaisePropertyChanged("keineVerordnunginBestellungSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property rezId() As String
        Get
            Return Me.rezIdField
        End Get
        Set
            Me.rezIdField = value
            Me.RaisePropertyChanged("rezId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property rezeptart() As String
        Get
            Return Me.rezeptartField
        End Get
        Set
            Me.rezeptartField = value
            Me.RaisePropertyChanged("rezeptart")
        End Set
    End Property
    
    ''' <summary>
    ''' status is a free string; the serializer neither restricts nor checks its values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            Me.RaisePropertyChanged("status")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same pattern as in the other classes. Each class declares its own event and helper, because
    ''' they share no common base beyond Object.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Describes an arzneimittel entry with one nested ekodaten element, several strings, one Boolean
''' that is always written, and a repeated wirkstoffList element of type code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
Public Class arzneimittel
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private ekodatenField As arzneimittelEkodaten
    
    Private handelsnameField As String
    
    Private packungseinheitField As String
    
    Private packungsgroesseField As String
    
    Private pznField As String
    
    Private wechselwirkungsrelevantField As Boolean
    
    ''' <summary>
    ''' Holds the code items that are written as repeated wirkstoffList elements. The array is
    ''' exposed by reference, so a caller that changes an element of the returned array changes this
    ''' object without raising PropertyChanged.
    ''' </summary>
    Private wirkstoffListField() As code
    
    Private zulassungsnameField As String
    
    Private zulassungsnummerField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ekodaten() As arzneimittelEkodaten
        Get
            Return Me.ekodatenField
        End Get
        Set
            Me.ekodatenField = value
            Me.RaisePropertyChanged("ekodaten")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property handelsname() As String
        Get
            Return Me.handelsnameField
        End Get
        Set
            Me.handelsnameField = value
            Me.RaisePropertyChanged("handelsname")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property packungseinheit() As String
        Get
            Return Me.packungseinheitField
        End Get
        Set
            Me.packungseinheitField = value
            Me.RaisePropertyChanged("packungseinheit")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property packungsgroesse() As String
        Get
            Return Me.packungsgroesseField
        End Get
        Set
            Me.packungsgroesseField = value
            Me.RaisePropertyChanged("packungsgroesse")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property pzn() As String
        Get
            Return Me.pznField
        End Get
        Set
            Me.pznField = value
            Me.RaisePropertyChanged("pzn")
        End Set
    End Property
    
    ''' <summary>
    ''' This Boolean has no Specified partner, so it is always serialized; if it is never set, the
    ''' request carries false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property wechselwirkungsrelevant() As Boolean
        Get
            Return Me.wechselwirkungsrelevantField
        End Get
        Set
            Me.wechselwirkungsrelevantField = value
            Me.RaisePropertyChanged("wechselwirkungsrelevant")
        End Set
    End Property
    
    ''' <summary>
    ''' With XmlElement on an array and no XmlArray attribute, the items are flattened. Each item
    ''' becomes its own sibling element named wirkstoffList, with no wrapper. For example, two code
    ''' items produce two consecutive wirkstoffList elements at position 6. IsNullable makes a
    ''' Nothing item appear as an element marked xsi:nil. A Nothing array and an empty array both
    ''' produce no elements, so a receiver cannot tell them apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("wirkstoffList", IsNullable:=true, Order:=6)>  _
    Public Property wirkstoffList() As code()
        Get
            Return Me.wirkstoffListField
        End Get
        Set
            Me.wirkstoffListField = value
            Me.RaisePropertyChanged("wirkstoffList")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property zulassungsname() As String
        Get
            Return Me.zulassungsnameField
        End Get
        Set
            Me.zulassungsnameField = value
            Me.RaisePropertyChanged("zulassungsname")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property zulassungsnummer() As String
        Get
            Return Me.zulassungsnummerField
        End Get
        Set
            Me.zulassungsnummerField = value
            Me.RaisePropertyChanged("zulassungsnummer")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The largest type in the file: patient and prescriber details as strings, nested adressdaten and
''' ekvkPatient elements, a binary attachment, and a flattened list of verordnung items. Elements
''' are written in Order 0 through 18.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
Public Class eRezeptErfassung
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private anschriftPatientField As adressdaten
    
    ''' <summary>
    ''' Raw bytes. The serializer converts them to base64 text on output and decodes them back on
    ''' input, so callers work only with Byte arrays.
    ''' </summary>
    Private attachmentField() As Byte
    
    Private bandagistenabgabeMoeglichField As String
    
    Private cardTokenField As String
    
    Private ekvkPatientField As ekvkPatient
    
    Private emedIdField As String
    
    Private fachgebietField As String
    
    Private gueltigBisPrivatrezeptField As String
    
    Private kvtField As String
    
    Private patientGeburtsdatumField As String
    
    Private patientVornameField As String
    
    Private patientZunameField As String
    
    Private rezeptartField As String
    
    Private suchtgiftField As String
    
    Private svnrField As String
    
    Private svnrAbgeleitetField As String
    
    Private verordnerTelefonField As String
    
    Private verordnungenField() As verordnung
    
    Private verschreibenderArztField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property anschriftPatient() As adressdaten
        Get
            Return Me.anschriftPatientField
        End Get
        Set
            Me.anschriftPatientField = value
            Me.RaisePropertyChanged("anschriftPatient")
        End Set
    End Property
    
    ''' <summary>
    ''' The base64Binary data type selects base64 text instead of hexBinary. For example, the three
    ''' bytes 1, 2, 3 are sent as the four characters AQID, since every 3 input bytes become 4
    ''' characters. A Nothing array omits the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=1)>  _
    Public Property attachment() As Byte()
        Get
            Return Me.attachmentField
        End Get
        Set
            Me.attachmentField = value
            Me.RaisePropertyChanged("attachment")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property bandagistenabgabeMoeglich() As String
        Get
            Return Me.bandagistenabgabeMoeglichField
        End Get
        Set
            Me.bandagistenabgabeMoeglichField = value
            Me.RaisePropertyChanged("bandagistenabgabeMoeglich")
        End Set
    End Property
    
    ''' <summary>
    ''' Carried as an opaque string at position 3; this class does not create or check it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property cardToken() As String
        Get
            Return Me.cardTokenField
        End Get
        Set
            Me.cardTokenField = value
            Me.RaisePropertyChanged("cardToken")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property ekvkPatient() As ekvkPatient
        Get
            Return Me.ekvkPatientField
        End Get
        Set
            Me.ekvkPatientField = value
            Me.RaisePropertyChanged("ekvkPatient")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property emedId() As String
        Get
            Return Me.emedIdField
        End Get
        Set
            Me.emedIdField = value
            Me.RaisePropertyChanged("emedId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property fachgebiet() As String
        Get
            Return Me.fachgebietField
        End Get
        Set
            Me.fachgebietField = value
            Me.RaisePropertyChanged("fachgebiet")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property gueltigBisPrivatrezept() As String
        Get
            Return Me.gueltigBisPrivatrezeptField
        End Get
        Set
            Me.gueltigBisPrivatrezeptField = value
            Me.RaisePropertyChanged("gueltigBisPrivatrezept")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property kvt() As String
        Get
            Return Me.kvtField
        End Get
        Set
            Me.kvtField = value
            Me.RaisePropertyChanged("kvt")
        End Set
    End Property
    
    ''' <summary>
    ''' The birth date is held as a string like the other dates, so no conversion from or to
    ''' DateTime happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property patientGeburtsdatum() As String
        Get
            Return Me.patientGeburtsdatumField
        End Get
        Set
            Me.patientGeburtsdatumField = value
            Me.RaisePropertyChanged("patientGeburtsdatum")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property patientVorname() As String
        Get
            Return Me.patientVornameField
        End Get
        Set
            Me.patientVornameField = value
            Me.RaisePropertyChanged("patientVorname")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property patientZuname() As String
        Get
            Return Me.patientZunameField
        End Get
        Set
            Me.patientZunameField = value
            Me.RaisePropertyChanged("patientZuname")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property rezeptart() As String
        Get
            Return Me.rezeptartField
        End Get
        Set
            Me.rezeptartField = value
            Me.RaisePropertyChanged("rezeptart")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property suchtgift() As String
        Get
            Return Me.suchtgiftField
        End Get
        Set
            Me.suchtgiftField = value
            Me.RaisePropertyChanged("suchtgift")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property svnr() As String
        Get
            Return Me.svnrField
        End Get
        Set
            Me.svnrField = value
            Me.RaisePropertyChanged("svnr")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property svnrAbgeleitet() As String
        Get
            Return Me.svnrAbgeleitetField
        End Get
        Set
            Me.svnrAbgeleitetField = value
            Me.RaisePropertyChanged("svnrAbgeleitet")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property verordnerTelefon() As String
        Get
            Return Me.verordnerTelefonField
        End Get
        Set
            Me.verordnerTelefonField = value
            Me.RaisePropertyChanged("verordnerTelefon")
        End Set
    End Property
    
    ''' <summary>
    ''' Like wirkstoffList in arzneimittel, each verordnung becomes a separate sibling element named
    ''' verordnungen with no enclosing list element. A Nothing entry is written as xsi:nil because
    ''' IsNullable is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true, Order:=17)>  _
    Public Property verordnungen() As verordnung()
        Get
            Return Me.verordnungenField
        End Get
        Set
            Me.verordnungenField = value
            Me.RaisePropertyChanged("verordnungen")
        End Set
    End Property
    
    ''' <summary>
    ''' This is the last element, at Order 18, after the flattened verordnungen items. Keeping it
    ''' after them preserves the sequence the service reads.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property verschreibenderArzt() As String
        Get
            Return Me.verschreibenderArztField
        End Get
        Set
            Me.verschreibenderArztField = value
            Me.RaisePropertyChanged("verschreibenderArzt")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised after every assignment, including the attachment and verordnungen arrays, where only
    ''' replacing the whole array is reported.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The wrapped message contract puts both body members inside one element named
''' eRezepteDatensatzDownloaden in the service namespace. EditorBrowsable Advanced hides the class
''' from default IntelliSense listings.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="eRezepteDatensatzDownloaden", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
Public Class eRezepteDatensatzDownloadenRequest
    
    ''' <summary>
    ''' Order 0 places dialogId first inside the wrapper, ahead of the search criteria.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
    Public dialogId As String
    
    ''' <summary>
    ''' The whole criteria object is serialized here at Order 1, using its own XmlType mapping. Its
    ''' empty properties are dropped from the message.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
    Public suchkriterien As suchkriterienSelbstabgegebeneRezepte
    
    ''' <summary>
    ''' A public parameterless constructor lets the service framework create an instance and fill
    ''' the public fields when it reads a message.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores both arguments as given. Since suchkriterienSelbstabgegebeneRezepte is a class, the
    ''' field holds the same object as the caller, so later changes to it before sending still
    ''' appear in the request.
    ''' </summary>
    Public Sub New(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte)
        MyBase.New
        Me.dialogId = dialogId
        Me.suchkriterien = suchkriterien
    End Sub
End Class

''' <summary>
''' Its wrapper element name ends in Response and uses the same namespace, so the body is matched by
''' that name when the reply is read.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="eRezepteDatensatzDownloadenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
Public Class eRezepteDatensatzDownloadenResponse
    
    ''' <summary>
    ''' The brackets escape the Visual Basic keyword Return so it can serve as the field name, and
    ''' the element is named return. The XmlElement DataType takes effect when the contract is
    ''' processed with XmlSerializer, which decodes the base64 body into bytes.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0),  _
     System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public [return]() As Byte
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the byte array reference unchanged; Nothing gives a response with no return element.
    ''' </summary>
    Public Sub New(ByVal [return] As Byte())
        MyBase.New
        Me.[return] = [return]
    End Sub
End Class
End Namespace
