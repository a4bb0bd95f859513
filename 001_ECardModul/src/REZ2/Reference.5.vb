' Defines XML-serializable data classes and message contracts for a SOAP service whose namespace
' is declared on each type. privatRezeptAbgeber is the root of a nested graph. It holds an array
' of privatrezeptVerordnungAbgeber, each of those holds an array of privatrezeptAbgabe, and each
' of those holds an array of privatrezeptVerordnungsAbgabe. Every data class keeps values in
' private backing fields, and each property setter stores the value and then calls
' RaisePropertyChanged, so listeners see every assignment. XmlElement Order values fix the element
' sequence written and expected, and optional Booleans are paired with ignored Specified flags.
' The request wrappers pair a dialogId with search criteria, and the response returns raw bytes.
Option Strict On
Option Explicit On


Namespace REZ2
    
    ''' <summary>
    ''' Root of the dispensing graph. Scalar members are plain strings or Booleans, and the rest are
    ''' references to other serializable types. Order values 0 to 20 cover every serialized member
    ''' without gaps. Output order follows those numbers, not the order of declaration in the
    ''' source, and a new member needs its own Order because the serializer rejects a type that
    ''' mixes ordered and unordered elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class privatRezeptAbgeber
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so the False read here means either "false" or "not sent".
        ''' Only abgabeEditierbarFieldSpecified tells the two apart.
        ''' </summary>
        Private abgabeEditierbarField As Boolean
        
        ''' <summary>
        ''' Companion flag for abgabeEditierbarField. It starts False, so a new instance omits the
        ''' element until the flag is set.
        ''' </summary>
        Private abgabeEditierbarFieldSpecified As Boolean
        
        Private abgabeStornierbarField As Boolean
        
        Private abgabeStornierbarFieldSpecified As Boolean
        
        ''' <summary>
        ''' Dates are held as plain text. Nothing in this class parses or checks their format, so
        ''' whatever string the caller assigns is serialized unchanged.
        ''' </summary>
        Private abgabedatumField As String
        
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
        ''' Backing array for the repeated verordnungen elements. Nothing and an empty array both
        ''' serialize to zero elements.
        ''' </summary>
        Private verordnungenField() As privatrezeptVerordnungAbgeber
        
        ''' <summary>
        ''' First element of the sequence. When the serializer reads XML into this type, it expects
        ''' the elements in this Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeEditierbar() As Boolean
            Get
                Return Me.abgabeEditierbarField
            End Get
            Set
                ' The value is stored before the notification so that handlers reading the
                ' property already get the new value. There is no equality check, so assigning the
                ' same value again still raises PropertyChanged.
                Me.abgabeEditierbarField = value
                Me.RaisePropertyChanged("abgabeEditierbar")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. The serializer finds it by the name
        ''' abgabeEditierbar plus "Specified", writes abgabeEditierbar only when the flag is True,
        ''' and sets it True when it reads that element. For example, abgabeEditierbar = True with
        ''' this flag False sends no element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeEditierbarSpecified() As Boolean
            Get
                Return Me.abgabeEditierbarFieldSpecified
            End Get
            Set
                Me.abgabeEditierbarFieldSpecified = value
                ' The flag raises its own notification under its own name, separate from the value
                ' it guards, so a listener interested in both must watch both names.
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
        
        ''' <summary>
        ''' Same pattern as abgabeEditierbarSpecified. Setting abgabeStornierbar alone never sets
        ''' this flag, so callers must set both for the value to be sent.
        ''' </summary>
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
        
        ''' <summary>
        ''' Holds the object reference itself. Changes made inside the assigned partnerdaten raise
        ''' nothing from this class, because only reassigning the property calls
        ''' RaisePropertyChanged.
        ''' </summary>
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
        
        ''' <summary>
        ''' Uses the same type as abgeber but is a separate element at position 5. Assigning one
        ''' shared instance to both makes the serializer write its content twice.
        ''' </summary>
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
        ''' XmlElement on an array gives an unwrapped list: each item becomes its own verordnungen
        ''' element directly under the parent, with no container element. IsNullable makes a Nothing
        ''' item appear as an element marked xsi:nil instead of being dropped, so the item count is
        ''' kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("verordnungen", IsNullable:=true, Order:=20)>  _
        Public Property verordnungen() As privatrezeptVerordnungAbgeber()
            Get
                Return Me.verordnungenField
            End Get
            Set
                ' Only replacing the whole array raises the notification. Writing to an index of
                ' the existing array changes the data silently.
                Me.verordnungenField = value
                Me.RaisePropertyChanged("verordnungen")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this with a literal string. Bindings match that string against
        ''' property names, so renaming a property without updating the string breaks change
        ''' notification for it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local first, so the Nothing check and the call use the
            ' same delegate even if another thread removes the last handler in between.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing. Skipping the call avoids a
            ' NullReferenceException on every setter.
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. If one throws, the exception
                ' leaves the setter after the backing field has already changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Element type of privatRezeptAbgeber.verordnungen. It groups an abgaben array, a status
    ''' string and one verordnung object, with Order 0 to 2. It has no Specified flags, so every
    ''' member is written whenever it is not Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class privatrezeptVerordnungAbgeber
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private abgabenField() As privatrezeptAbgabe
        
        Private statusField As String
        
        Private verordnungField As verordnung
        
        ''' <summary>
        ''' Unwrapped nullable list like verordnungen in privatRezeptAbgeber. Each item is a
        ''' separate abgaben element, and Nothing items are kept as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("abgaben", IsNullable:=true, Order:=0)>  _
        Public Property abgaben() As privatrezeptAbgabe()
            Get
                Return Me.abgabenField
            End Get
            Set
                Me.abgabenField = value
                Me.RaisePropertyChanged("abgaben")
            End Set
        End Property
        
        ''' <summary>
        ''' Free text. The class accepts any value and does not check it against a fixed set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property verordnung() As verordnung
            Get
                Return Me.verordnungField
            End Get
            Set
                Me.verordnungField = value
                Me.RaisePropertyChanged("verordnung")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Element type of privatrezeptVerordnungAbgeber.abgaben. It carries three optional Booleans,
    ''' each with its own Specified flag, plus the abgabeschritte list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class privatrezeptAbgabe
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Named abgabeAenderbar here, whereas privatRezeptAbgeber uses abgabeEditierbar. They are
        ''' distinct elements, and data does not move between them automatically.
        ''' </summary>
        Private abgabeAenderbarField As Boolean
        
        Private abgabeAenderbarFieldSpecified As Boolean
        
        Private abgabeStornierbarField As Boolean
        
        Private abgabeStornierbarFieldSpecified As Boolean
        
        Private abgabeschritteField() As privatrezeptVerordnungsAbgabe
        
        ''' <summary>
        ''' selbstabgabe sits after the list at Order 3, so a reader expects it after all
        ''' abgabeschritte elements.
        ''' </summary>
        Private selbstabgabeField As Boolean
        
        Private selbstabgabeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeAenderbar() As Boolean
            Get
                Return Me.abgabeAenderbarField
            End Get
            Set
                Me.abgabeAenderbarField = value
                Me.RaisePropertyChanged("abgabeAenderbar")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property abgabeAenderbarSpecified() As Boolean
            Get
                Return Me.abgabeAenderbarFieldSpecified
            End Get
            Set
                Me.abgabeAenderbarFieldSpecified = value
                Me.RaisePropertyChanged("abgabeAenderbarSpecified")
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
        
        ''' <summary>
        ''' Repeated, nullable abgabeschritte elements. Order 2 places them between
        ''' abgabeStornierbar and selbstabgabe.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("abgabeschritte", IsNullable:=true, Order:=2)>  _
        Public Property abgabeschritte() As privatrezeptVerordnungsAbgabe()
            Get
                Return Me.abgabeschritteField
            End Get
            Set
                Me.abgabeschritteField = value
                Me.RaisePropertyChanged("abgabeschritte")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property selbstabgabe() As Boolean
            Get
                Return Me.selbstabgabeField
            End Get
            Set
                Me.selbstabgabeField = value
                Me.RaisePropertyChanged("selbstabgabe")
            End Set
        End Property
        
        ''' <summary>
        ''' When this is False, selbstabgabe is left out even if it is True. A receiver cannot tell
        ''' an omitted element from false unless it checks presence.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property selbstabgabeSpecified() As Boolean
            Get
                Return Me.selbstabgabeFieldSpecified
            End Get
            Set
                Me.selbstabgabeFieldSpecified = value
                Me.RaisePropertyChanged("selbstabgabeSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Search criteria for regoDatensatzDownloadenRequest. All five members are strings without
    ''' IsNullable, so the serializer leaves out any member set to Nothing instead of writing an
    ''' empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class suchkriterienSelbstabgegebenePapierrezepte
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Declared before abgabedatumVon and given Order 0, so the Bis element precedes Von in the
        ''' XML. Nothing here checks that Von is not later than Bis.
        ''' </summary>
        Private abgabedatumBisField As String
        
        Private abgabedatumVonField As String
        
        ''' <summary>
        ''' Held as an opaque string. No format or length is enforced by this class.
        ''' </summary>
        Private kvtField As String
        
        Private ordinationsIdField As String
        
        Private svnrField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabedatumBis() As String
            Get
                Return Me.abgabedatumBisField
            End Get
            Set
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
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ordinationsId() As String
            Get
                Return Me.ordinationsIdField
            End Get
            Set
                Me.ordinationsIdField = value
                Me.RaisePropertyChanged("ordinationsId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the regoDatensatzDownloaden operation. IsWrapped puts the body members
    ''' inside one wrapper element named regoDatensatzDownloaden in the given namespace. Order sends
    ''' dialogId first and suchkriterien second. EditorBrowsable Advanced hides the class from
    ''' default IntelliSense lists without affecting use.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="regoDatensatzDownloaden", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class regoDatensatzDownloadenRequest
        
        ''' <summary>
        ''' Public fields rather than notifying properties, so message contracts raise no change
        ''' events.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        ''' <summary>
        ''' The criteria object is sent as a nested element, and its members are ordered by their
        ''' own Order values.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public suchkriterien As suchkriterienSelbstabgegebenePapierrezepte
        
        ''' <summary>
        ''' The parameterless constructor lets the serializer create the instance before filling the
        ''' fields. Removing it stops incoming messages from being read.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that stores both arguments as given. Nothing or empty values are
        ''' not rejected here.
        ''' </summary>
        Public Sub New(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte)
            MyBase.New
            Me.dialogId = dialogId
            Me.suchkriterien = suchkriterien
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply contract for regoDatensatzDownloaden. Its wrapper element name adds "Response" to the
    ''' operation name, and it holds a single byte array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="regoDatensatzDownloadenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class regoDatensatzDownloadenResponse
        
        ''' <summary>
        ''' The bytes are written as base64 text inside one element. This class does not interpret
        ''' or check their content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public [return]() As Byte
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference directly, so later changes to the caller's array are visible
        ''' through this instance.
        ''' </summary>
        Public Sub New(ByVal [return]() As Byte)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Flat reference record for a single prescription: issuer object, text fields and two optional
    ''' Booleans, with Order 0 to 13. Unlike privatRezeptAbgeber it holds no nested lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class eRezeptAbgeberReferenz
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private ausstellerField As partnerdaten
        
        ''' <summary>
        ''' Capital D: this element is ausstellungsDatum, not the ausstellungsdatum used by
        ''' privatRezeptAbgeber, so the two are not interchangeable in XML.
        ''' </summary>
        Private ausstellungsDatumField As String
        
        ''' <summary>
        ''' Optional Boolean. The element is written only when erstabgabeErfolgtSpecified is True.
        ''' </summary>
        Private erstabgabeErfolgtField As Boolean
        
        Private erstabgabeErfolgtFieldSpecified As Boolean
        
        Private gueltigBisField As String
        
        Private gueltigBisErstabgabeField As String
        
        Private karteninhaberKennnummerField As String
        
        ''' <summary>
        ''' The lowercase "in" is part of the element name. Any XML must spell
        ''' keineVerordnunginBestellung exactly this way to bind.
        ''' </summary>
        Private keineVerordnunginBestellungField As Boolean
        
        ''' <summary>
        ''' Controls whether keineVerordnunginBestellung is sent. It is set True when that element
        ''' is read from incoming XML.
        ''' </summary>
        Private keineVerordnunginBestellungFieldSpecified As Boolean
        
        Private kvtField As String
        
        Private patientVornameField As String
        
        Private patientZunameField As String
        
        Private rezeptartField As String
        
        ''' <summary>
        ''' Lowercase rezid, which is a different element name from rezId in privatRezeptAbgeber.
        ''' </summary>
        Private rezidField As String
        
        Private statusField As String
        
        Private svnrField As String
        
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
        Public Property ausstellungsDatum() As String
            Get
                Return Me.ausstellungsDatumField
            End Get
            Set
                Me.ausstellungsDatumField = value
                Me.RaisePropertyChanged("ausstellungsDatum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property erstabgabeErfolgt() As Boolean
            Get
                Return Me.erstabgabeErfolgtField
            End Get
            Set
                Me.erstabgabeErfolgtField = value
                Me.RaisePropertyChanged("erstabgabeErfolgt")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property gueltigBis() As String
            Get
                Return Me.gueltigBisField
            End Get
            Set
                Me.gueltigBisField = value
                Me.RaisePropertyChanged("gueltigBis")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property gueltigBisErstabgabe() As String
            Get
                Return Me.gueltigBisErstabgabeField
            End Get
            Set
                Me.gueltigBisErstabgabeField = value
                Me.RaisePropertyChanged("gueltigBisErstabgabe")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property karteninhaberKennnummer() As String
            Get
                Return Me.karteninhaberKennnummerField
            End Get
            Set
                Me.karteninhaberKennnummerField = value
                Me.RaisePropertyChanged("karteninhaberKennnummer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property keineVerordnunginBestellung() As Boolean
            Get
                Return Me.keineVerordnunginBestellungField
            End Get
            Set
                Me.keineVerordnunginBestellungField = value
                Me.RaisePropertyChanged("keineVerordnunginBestellung")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property patientVorname() As String
            Get
                Return Me.patientVornameField
            End Get
            Set
                Me.patientVornameField = value
                Me.RaisePropertyChanged("patientVorname")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property patientZuname() As String
            Get
                Return Me.patientZunameField
            End Get
            Set
                Me.patientZunameField = value
                Me.RaisePropertyChanged("patientZuname")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property rezeptart() As String
            Get
                Return Me.rezeptartField
            End Get
            Set
                Me.rezeptartField = value
                Me.RaisePropertyChanged("rezeptart")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property rezid() As String
            Get
                Return Me.rezidField
            End Get
            Set
                Me.rezidField = value
                Me.RaisePropertyChanged("rezid")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Message contract for the selbstAbgegebeneERezepteSuchen operation, wrapped in an element of
    ''' the same name. It mirrors regoDatensatzDownloadenRequest, but its criteria type is
    ''' suchkriterienSelbstabgegebeneRezepte, which is not
    ''' suchkriterienSelbstabgegebenePapierrezepte.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="selbstAbgegebeneERezepteSuchen", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true)>  _
    Public Class selbstAbgegebeneERezepteSuchenRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        ''' <summary>
        ''' Typed as suchkriterienSelbstabgegebeneRezepte. Option Strict rejects assigning a
        ''' suchkriterienSelbstabgegebenePapierrezepte here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public suchkriterien As suchkriterienSelbstabgegebeneRezepte
        
        ''' <summary>
        ''' Needed so the serializer can construct the wrapper before filling dialogId and
        ''' suchkriterien.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both arguments as given, without checking them. The body is then sent as dialogId
        ''' followed by suchkriterien, following the Order values.
        ''' </summary>
        Public Sub New(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte)
            MyBase.New
            Me.dialogId = dialogId
            Me.suchkriterien = suchkriterien
        End Sub
    End Class
End Namespace
