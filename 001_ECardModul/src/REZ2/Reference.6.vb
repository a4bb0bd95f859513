' Defines the XML data shapes and SOAP request wrappers for two prescription searches: one over
' paper prescriptions and one over electronically created prescriptions. papierrezeptReferenz,
' suchkriterienSelbsterstellteRezepte and eRezeptVerordnerReferenz are plain string containers
' that XmlSerializer reads and writes in a fixed element order. Each setter notifies listeners
' through INotifyPropertyChanged, so bound UI can update. The two request classes pair a dialogId
' with a criteria object and form the wrapped message body that a WCF client sends. Nothing here
' checks values or talks to a service; callers fill the objects and the serializer maps them to
' XML.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace REZ2
    
    ''' <summary>
    ''' Holds one paper prescription entry as six string elements in the SOAP namespace; the Order
    ''' values 0 to 5 fix the element sequence, so moving or renumbering a property changes the XML
    ''' this type reads and writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class papierrezeptReferenz
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each private field backs exactly one public property and is only touched through it, so
        ''' a value stored here without going through the setter raises no change notification.
        ''' </summary>
        Private abgabedatumField As String
        
        Private kvtField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        Private regoIdField As String
        
        Private svnrField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabedatum() As String
            Get
                ' A property never set returns Nothing, and XmlSerializer leaves a Nothing string
                ' element out of the XML entirely rather than writing an empty element.
                Return Me.abgabedatumField
            End Get
            Set
                ' The setter stores any text unchanged, including Nothing or an empty string, and
                ' does not parse the value as a date, so its format is whatever the caller or the
                ' incoming XML supplies.
                Me.abgabedatumField = value
                ' The event fires on every assignment, even when the new value equals the old one;
                ' the literal must match the property name exactly or a listener bound to
                ' "abgabedatum" will not refresh.
                Me.RaisePropertyChanged("abgabedatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = value
                Me.RaisePropertyChanged("patientVorname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = value
                Me.RaisePropertyChanged("patientZuname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property regoId() As String
            Get
                Return Me.regoIdField
            End Get
            Set
                Me.regoIdField = value
                Me.RaisePropertyChanged("regoId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                ' Like every setter in this class, this one stores the value first and then
                ' notifies, so a handler that reads svnr inside the event already sees the new
                ' value.
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event in Visual Basic creates a hidden backing delegate named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly because an event cannot
        ''' be invoked like a variable.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means that if another thread removes the
            ' last handler between the check and the call, the local copy still holds a delegate
            ' to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method returns without doing
            ' anything, so setting properties on an object nobody watches costs only the
            ' assignment.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped:=true makes WCF enclose both body members inside one element named
    ''' selbstabgegebenePapierrezepteSuchen, with dialogId written before suchkriterien because of
    ''' their Order values 0 and 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="selbstabgegebenePapierrezepteSuchen", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class selbstabgegebenePapierrezepteSuchenRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public suchkriterien As suchkriterienSelbstabgegebenePapierrezepte
        
        ''' <summary>
        ''' WCF needs this parameterless constructor to build the message object before it fills the
        ''' public fields; both fields start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both arguments as given, without copying or checking them, so a Nothing criteria
        ''' object is accepted here and leaves suchkriterien Nothing.
        ''' </summary>
        Public Sub New(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte)
            MyBase.New
            Me.dialogId = dialogId
            Me.suchkriterien = suchkriterien
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the search filters for the electronic prescription query as eleven optional string
    ''' elements; the Order values 0 to 10 follow alphabetical order, so bis is written before von
    ''' even though von comes first when read as a range.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class suchkriterienSelbsterstellteRezepte
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private bisField As String
        
        Private karteninhaberKennnummerField As String
        
        Private kvtField As String
        
        ''' <summary>
        ''' nurStornierbar is a String, not a Boolean, so the text the caller puts here is sent
        ''' exactly as written and any value that is not Nothing produces an element.
        ''' </summary>
        Private nurStornierbarField As String
        
        Private ordinationsIdField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        Private rezeptartField As String
        
        Private rezidField As String
        
        Private svnrField As String
        
        ''' <summary>
        ''' von and bis are plain strings with no check that von is not later than bis; a reversed
        ''' or malformed range goes out as written.
        ''' </summary>
        Private vonField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property bis() As String
            Get
                ' A filter left as Nothing is omitted from the XML, so only the criteria actually
                ' set appear in the request.
                Return Me.bisField
            End Get
            Set
                Me.bisField = value
                Me.RaisePropertyChanged("bis")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = value
                Me.RaisePropertyChanged("karteninhaberKennnummer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property nurStornierbar() As String
            Get
                Return Me.nurStornierbarField
            End Get
            Set
                Me.nurStornierbarField = value
                Me.RaisePropertyChanged("nurStornierbar")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ordinationsId() As String
            Get
                Return Me.ordinationsIdField
            End Get
            Set
                Me.ordinationsIdField = value
                Me.RaisePropertyChanged("ordinationsId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = value
                Me.RaisePropertyChanged("patientVorname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = value
                Me.RaisePropertyChanged("patientZuname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property rezeptart() As String
            Get
                Return Me.rezeptartField
            End Get
            Set
                Me.rezeptartField = value
                Me.RaisePropertyChanged("rezeptart")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property rezid() As String
            Get
                ' The element name comes from the property name because no ElementName is given;
                ' here it is "rezid" in lower case, while eRezeptVerordnerReferenz uses "rezId",
                ' and XML names are case-sensitive, so renaming either one changes what the other
                ' side sees.
                Return Me.rezidField
            End Get
            Set
                Me.rezidField = value
                Me.RaisePropertyChanged("rezid")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property von() As String
            Get
                Return Me.vonField
            End Get
            Set
                Me.vonField = value
                Me.RaisePropertyChanged("von")
            End Set
        End Property
        
        ''' <summary>
        ''' Same hidden-delegate pattern as in papierrezeptReferenz; each class keeps its own event
        ''' and its own listener list.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy guards against a handler being removed on another thread between the
            ' Nothing test and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one electronic prescription result as eight string elements in Order 0 to 7; its
    ''' fields overlap with the search criteria, but the element order differs, so values cannot be
    ''' copied between the two classes by position.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class eRezeptVerordnerReferenz
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ausstellungsdatum is kept as raw text, so comparing or sorting by it compares strings,
        ''' not dates.
        ''' </summary>
        Private ausstellungsdatumField As String
        
        Private karteninhaberKennnummerField As String
        
        Private kvtField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        Private rezIdField As String
        
        Private rezeptartField As String
        
        Private svnrField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
                Me.RaisePropertyChanged("ausstellungsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = value
                Me.RaisePropertyChanged("karteninhaberKennnummer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = value
                Me.RaisePropertyChanged("patientVorname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = value
                Me.RaisePropertyChanged("patientZuname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property rezId() As String
            Get
                ' Serializes as element "rezId" with a capital I, unlike the "rezid" criteria
                ' element.
                Return Me.rezIdField
            End Get
            Set
                ' Stores the identifier unchanged; duplicates across instances are not detected
                ' here.
                Me.rezIdField = value
                Me.RaisePropertyChanged("rezId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property rezeptart() As String
            Get
                Return Me.rezeptartField
            End Get
            Set
                Me.rezeptartField = value
                Me.RaisePropertyChanged("rezeptart")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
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
        ''' Implements INotifyPropertyChanged.PropertyChanged so binding code can subscribe through
        ''' the interface without knowing this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A thread-safe snapshot of the handler list, taken before the Nothing check.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender passed is this instance, and the argument carries only the property
                ' name, not the old or new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element is named selbsterstellteERezepteSuchen; dialogId goes first and the
    ''' suchkriterienSelbsterstellteRezepte object second, both in the same SOAP namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="selbsterstellteERezepteSuchen", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class selbsterstellteERezepteSuchenRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public suchkriterien As suchkriterienSelbsterstellteRezepte
        
        ''' <summary>
        ''' Needed so WCF can create the message before it fills the fields from incoming XML or
        ''' from caller assignments.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that sets both body members in one step; it assigns references
        ''' without cloning, so later changes to the passed criteria object show up in this request
        ''' before it is sent.
        ''' </summary>
        Public Sub New(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbsterstellteRezepte)
            MyBase.New
            Me.dialogId = dialogId
            Me.suchkriterien = suchkriterien
        End Sub
    End Class
    
End Namespace
