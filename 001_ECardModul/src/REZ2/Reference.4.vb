' Declares the XML-serializable data classes and the wrapped SOAP message classes that a client
' exchanges with the service's XML namespace. Each data class keeps its values in private backing
' fields, exposes them through properties whose XmlElement Order fixes the element sequence, and
' raises PropertyChanged on every assignment so bound views can refresh. The message classes are
' plain public-field holders: one request carries search criteria, and each response carries an
' array of result objects. Nothing here calls the service or checks values, so strings such as
' dates and identifiers pass through exactly as received or assigned. Option Strict rejects
' implicit narrowing conversions and late binding, and Option Explicit requires every variable to
' be declared.
Option Strict On
Option Explicit On


Namespace REZ2
    
    ''' <summary>
    ''' XmlType puts the class in the service namespace, so XmlSerializer writes and expects child
    ''' elements in that namespace; a mismatch would make incoming elements go unmatched and leave
    ''' properties at Nothing. Serializable allows runtime serialization of the fields, and
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class arzneimittelEkodaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every backing field in this class is a String and starts as Nothing; XmlSerializer
        ''' leaves out the element of a Nothing string on output, and an element that is absent on
        ''' input leaves the field at Nothing, not an empty string.
        ''' </summary>
        Private abgebbarePackungenField As String
        
        Private arzneimittelinformationField As String
        
        Private boxField As String
        
        Private indikationstextField As String
        
        Private indikationstextHtmlField As String
        
        Private kassenzeichenField As String
        
        Private langzeitbewilligungField As String
        
        Private packungsinformationField As String
        
        Private regeltextField As String
        
        Private regeltextHtmlField As String
        
        Private suchtgiftkennzeichenField As String
        
        Private teilbarkeitField As String
        
        ''' <summary>
        ''' The Order values 0 to 11 fix the sequence of child elements on output and the sequence
        ''' expected on input; once one serialized member carries Order, XmlSerializer requires it
        ''' on every serialized member and throws InvalidOperationException when building the
        ''' serializer if one lacks it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgebbarePackungen() As String
            Get
                Return Me.abgebbarePackungenField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads the
                ' property back sees the new value; the event fires on every assignment, even when
                ' the value is unchanged, and also when XmlSerializer fills the object through
                ' this setter.
                Me.abgebbarePackungenField = value
                Me.RaisePropertyChanged("abgebbarePackungen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property arzneimittelinformation() As String
            Get
                Return Me.arzneimittelinformationField
            End Get
            Set
                Me.arzneimittelinformationField = value
                Me.RaisePropertyChanged("arzneimittelinformation")
            End Set
        End Property
        
        ''' <summary>
        ''' Same store-then-notify pattern as the other properties; the string passed to
        ''' RaisePropertyChanged must match the property name exactly, because binding clients match
        ''' on that text and a rename would silently stop the updates.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property box() As String
            Get
                Return Me.boxField
            End Get
            Set
                Me.boxField = value
                Me.RaisePropertyChanged("box")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property indikationstext() As String
            Get
                Return Me.indikationstextField
            End Get
            Set
                Me.indikationstextField = value
                Me.RaisePropertyChanged("indikationstext")
            End Set
        End Property
        
        ''' <summary>
        ''' The plain text and the Html variant are separate elements with their own Order slots (3
        ''' and 4, and 8 and 9 for regeltext), and no code here keeps the two in step; assigning one
        ''' leaves the other untouched.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property indikationstextHtml() As String
            Get
                Return Me.indikationstextHtmlField
            End Get
            Set
                Me.indikationstextHtmlField = value
                Me.RaisePropertyChanged("indikationstextHtml")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property kassenzeichen() As String
            Get
                Return Me.kassenzeichenField
            End Get
            Set
                Me.kassenzeichenField = value
                Me.RaisePropertyChanged("kassenzeichen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property langzeitbewilligung() As String
            Get
                Return Me.langzeitbewilligungField
            End Get
            Set
                Me.langzeitbewilligungField = value
                Me.RaisePropertyChanged("langzeitbewilligung")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property packungsinformation() As String
            Get
                Return Me.packungsinformationField
            End Get
            Set
                Me.packungsinformationField = value
                Me.RaisePropertyChanged("packungsinformation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property regeltext() As String
            Get
                Return Me.regeltextField
            End Get
            Set
                Me.regeltextField = value
                Me.RaisePropertyChanged("regeltext")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property regeltextHtml() As String
            Get
                Return Me.regeltextHtmlField
            End Get
            Set
                Me.regeltextHtmlField = value
                Me.RaisePropertyChanged("regeltextHtml")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property suchtgiftkennzeichen() As String
            Get
                Return Me.suchtgiftkennzeichenField
            End Get
            Set
                Me.suchtgiftkennzeichenField = value
                Me.RaisePropertyChanged("suchtgiftkennzeichen")
            End Set
        End Property
        
        ''' <summary>
        ''' The highest Order is 11; a new element added to this class needs an Order that places it
        ''' where the service schema expects it, otherwise it is sent out of sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property teilbarkeit() As String
            Get
                Return Me.teilbarkeitField
            End Get
            Set
                Me.teilbarkeitField = value
                Me.RaisePropertyChanged("teilbarkeit")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach here through AddHandler or WithEvents; the event is raised only from
        ''' RaisePropertyChanged, called by each property setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise notifications for its own properties through the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no Nothing check is needed;
            ' a new EventArgs object is built for each call, carrying only the property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped with this WrapperName makes WCF put all body members inside one element named
    ''' medikamentenSuche in the service namespace; the wrapper name and namespace must match the
    ''' operation the service expects, or the request is not recognized.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="medikamentenSuche", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class medikamentenSucheRequest
        
        ''' <summary>
        ''' Each body member is a public field, not a property, so no change notification occurs;
        ''' the Order values 0 to 4 fix the sequence of the child elements inside the wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public dialogId As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=1)>  _
        Public pzn As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=2)>  _
        Public handelsname As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=3)>  _
        Public zulassungsnummer As String
        
        ''' <summary>
        ''' Being a Boolean value type, this member can never be Nothing: when the parameterless
        ''' constructor is used it stays False and is still sent as False.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=4)>  _
        Public nurWechselwirkungsrelevant As Boolean
        
        ''' <summary>
        ''' The empty constructor lets the serialization infrastructure create an instance and fill
        ''' the fields afterwards; the String fields stay Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters come in the same sequence as the body member Order, for example New
        ''' medikamentenSucheRequest(dialogId, pzn, handelsname, zulassungsnummer, False); Me
        ''' distinguishes each field from the parameter of the same name.
        ''' </summary>
        Public Sub New(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean)
            MyBase.New
            Me.dialogId = dialogId
            Me.pzn = pzn
            Me.handelsname = handelsname
            Me.zulassungsnummer = zulassungsnummer
            Me.nurWechselwirkungsrelevant = nurWechselwirkungsrelevant
        End Sub
    End Class
    
    ''' <summary>
    ''' The response wrapper element is named medikamentenSucheResponse; the result array sits
    ''' inside it as the only body member, Order 0.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="medikamentenSucheResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class medikamentenSucheResponse
        
        ''' <summary>
        ''' XmlArrayItem makes XmlSerializer name each item element arzeimittel, exactly as spelled
        ''' here; items sent under any other element name are not mapped into the array. Return is a
        ''' VB keyword, so the field name is escaped in brackets.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("arzeimittel")>  _
        Public [return]() As arzneimittel
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the array reference as passed; arrays are reference types in VB, so later changes
        ''' the caller makes to the elements are visible through this field.
        ''' </summary>
        Public Sub New(ByVal [return]() As arzneimittel)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' A class with a nested object (abgabeinformation), plain strings and one optional Boolean;
    ''' the nested object is written as a child element in Order 0, and a Nothing reference leaves
    ''' that element out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class papierrezeptAbgabeErfassung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private abgabeinformationField As rezeptAbgabeInformationen
        
        Private kvtField As String
        
        ''' <summary>
        ''' XmlSerializer pairs this field with nacherfassungFieldSpecified through the public
        ''' nacherfassungSpecified property: when writing, the nacherfassung element appears only if
        ''' nacherfassungSpecified is True, and when reading, the serializer sets
        ''' nacherfassungSpecified to True if the element was present.
        ''' </summary>
        Private nacherfassungField As Boolean
        
        Private nacherfassungFieldSpecified As Boolean
        
        Private svnrField As String
        
        Private svnrAbgeleitetField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeinformation() As rezeptAbgabeInformationen
            Get
                Return Me.abgabeinformationField
            End Get
            Set
                Me.abgabeinformationField = value
                Me.RaisePropertyChanged("abgabeinformation")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property nacherfassung() As Boolean
            Get
                Return Me.nacherfassungField
            End Get
            Set
                ' Setting nacherfassung alone does not set nacherfassungSpecified; for example,
                ' nacherfassung = True with nacherfassungSpecified still False sends no
                ' nacherfassung element at all, so callers must set both.
                Me.nacherfassungField = value
                Me.RaisePropertyChanged("nacherfassung")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag from being written as an element itself; it only controls
        ''' whether nacherfassung is emitted, and it raises its own PropertyChanged notification.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nacherfassungSpecified() As Boolean
            Get
                Return Me.nacherfassungFieldSpecified
            End Get
            Set
                Me.nacherfassungFieldSpecified = value
                Me.RaisePropertyChanged("nacherfassungSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' svnr and svnrAbgeleitet are independent strings in Orders 3 and 4; no code here derives
        ''' one from the other or checks that both are consistent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property svnr() As String
            Get
                Return Me.svnrField
            End Get
            Set
                Me.svnrField = value
                Me.RaisePropertyChanged("svnr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = value
                Me.RaisePropertyChanged("svnrAbgeleitet")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A result holder that pairs a nested papierrezeptAbgabe object with a binary payload; both
    ''' members are reference types and are left out of the XML when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class papierrezeptAbgabeErgebnis
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private abgabeField As papierrezeptAbgabe
        
        Private regoDatensatzField() As Byte
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabe() As papierrezeptAbgabe
            Get
                Return Me.abgabeField
            End Get
            Set
                Me.abgabeField = value
                Me.RaisePropertyChanged("abgabe")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer write the byte array as Base64 text and decode
        ''' it back on reading; for example three bytes become four Base64 characters, and a Nothing
        ''' array produces no element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=1)>  _
        Public Property regoDatensatz() As Byte()
            Get
                Return Me.regoDatensatzField
            End Get
            Set
                ' The array reference is stored as is, so changing the bytes of the assigned array
                ' afterwards changes this object's content without raising PropertyChanged.
                Me.regoDatensatzField = value
                Me.RaisePropertyChanged("regoDatensatz")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the details of one dispensing record as nine ordered elements, mixing nested objects
    ''' (Orders 0, 1, 6 and 7) with strings; each nested object is serialized as a child element
    ''' using its own class's rules.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class papierrezeptAbgabe
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private abgabeinformationField As rezeptAbgabeInformationen
        
        Private abgeberField As partnerdaten
        
        ''' <summary>
        ''' The date values are kept as strings, so no parsing or format check happens on the
        ''' client; whatever text the service sends is stored unchanged, and whatever text is
        ''' assigned is sent unchanged.
        ''' </summary>
        Private ausstellungsdatumField As String
        
        Private gueltigBisField As String
        
        Private kvtField As String
        
        Private regoIdField As String
        
        Private svAnspruchField As svAnspruch
        
        Private svPatientField As svPatient
        
        Private svnrAbgeleitetField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeinformation() As rezeptAbgabeInformationen
            Get
                Return Me.abgabeinformationField
            End Get
            Set
                Me.abgabeinformationField = value
                Me.RaisePropertyChanged("abgabeinformation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property abgeber() As partnerdaten
            Get
                Return Me.abgeberField
            End Get
            Set
                Me.abgeberField = value
                Me.RaisePropertyChanged("abgeber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
                Me.RaisePropertyChanged("ausstellungsdatum")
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
        Public Property kvt() As String
            Get
                Return Me.kvtField
            End Get
            Set
                Me.kvtField = value
                Me.RaisePropertyChanged("kvt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property regoId() As String
            Get
                Return Me.regoIdField
            End Get
            Set
                Me.regoIdField = value
                Me.RaisePropertyChanged("regoId")
            End Set
        End Property
        
        ''' <summary>
        ''' The property has the same name as its type; within the property declaration, As
        ''' svAnspruch resolves to the type, and the XML element takes the property name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property svAnspruch() As svAnspruch
            Get
                Return Me.svAnspruchField
            End Get
            Set
                Me.svAnspruchField = value
                Me.RaisePropertyChanged("svAnspruch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property svPatient() As svPatient
            Get
                Return Me.svPatientField
            End Get
            Set
                Me.svPatientField = value
                Me.RaisePropertyChanged("svPatient")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property svnrAbgeleitet() As String
            Get
                Return Me.svnrAbgeleitetField
            End Get
            Set
                Me.svnrAbgeleitetField = value
                Me.RaisePropertyChanged("svnrAbgeleitet")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes a change to an existing record identified by rezId, with a list of per-item
    ''' entries; nacherfassung follows the same Specified pairing as in papierrezeptAbgabeErfassung.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class privatrezeptAbgabeErfassungAenderung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nacherfassungField As Boolean
        
        ''' <summary>
        ''' When False, the nacherfassung element is left out of the output regardless of
        ''' nacherfassung's value; XmlSerializer sets it to True when it reads a nacherfassung
        ''' element.
        ''' </summary>
        Private nacherfassungFieldSpecified As Boolean
        
        Private rezIdField As String
        
        Private verordnungsAbgabenField() As privatrezeptVerordnungsAbgabe
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property nacherfassung() As Boolean
            Get
                Return Me.nacherfassungField
            End Get
            Set
                Me.nacherfassungField = value
                Me.RaisePropertyChanged("nacherfassung")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nacherfassungSpecified() As Boolean
            Get
                Return Me.nacherfassungFieldSpecified
            End Get
            Set
                Me.nacherfassungFieldSpecified = value
                Me.RaisePropertyChanged("nacherfassungSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property rezId() As String
            Get
                Return Me.rezIdField
            End Get
            Set
                Me.rezIdField = value
                Me.RaisePropertyChanged("rezId")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array serializes it without a wrapper element, as one
        ''' verordnungsAbgaben element per entry in Order 2; IsNullable makes a Nothing entry appear
        ''' as an element marked xsi:nil instead of being dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("verordnungsAbgaben", IsNullable:=true, Order:=2)>  _
        Public Property verordnungsAbgaben() As privatrezeptVerordnungsAbgabe()
            Get
                Return Me.verordnungsAbgabenField
            End Get
            Set
                ' The whole array is replaced by reference; changing or replacing individual
                ' entries later raises no notification on this object, only changes on the entries
                ' themselves do.
                Me.verordnungsAbgabenField = value
                Me.RaisePropertyChanged("verordnungsAbgaben")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the verordnungsAbgaben list; all ten members are strings, so identifiers,
    ''' dates, times, status and counts are passed through as text without any type conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Public Class privatrezeptVerordnungsAbgabe
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private abgabeIdField As String
        
        Private abgabeZeitField As String
        
        Private abgabedatumField As String
        
        Private abgabestatusField As String
        
        ''' <summary>
        ''' abgegebenePackungen is a String although it may hold a count, so arithmetic on it needs
        ''' explicit conversion under Option Strict, and that conversion fails on non-numeric text.
        ''' </summary>
        Private abgegebenePackungenField As String
        
        Private begruendungKorrekturField As String
        
        Private erfasstAmField As String
        
        Private expedierenderField As String
        
        Private gesamtabgabeIdField As String
        
        Private verordnungsIdField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property abgabeId() As String
            Get
                Return Me.abgabeIdField
            End Get
            Set
                Me.abgabeIdField = value
                Me.RaisePropertyChanged("abgabeId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property abgabeZeit() As String
            Get
                Return Me.abgabeZeitField
            End Get
            Set
                Me.abgabeZeitField = value
                Me.RaisePropertyChanged("abgabeZeit")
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
        Public Property abgabestatus() As String
            Get
                Return Me.abgabestatusField
            End Get
            Set
                Me.abgabestatusField = value
                Me.RaisePropertyChanged("abgabestatus")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property abgegebenePackungen() As String
            Get
                Return Me.abgegebenePackungenField
            End Get
            Set
                Me.abgegebenePackungenField = value
                Me.RaisePropertyChanged("abgegebenePackungen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property begruendungKorrektur() As String
            Get
                Return Me.begruendungKorrekturField
            End Get
            Set
                Me.begruendungKorrekturField = value
                Me.RaisePropertyChanged("begruendungKorrektur")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property erfasstAm() As String
            Get
                Return Me.erfasstAmField
            End Get
            Set
                Me.erfasstAmField = value
                Me.RaisePropertyChanged("erfasstAm")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property expedierender() As String
            Get
                Return Me.expedierenderField
            End Get
            Set
                Me.expedierenderField = value
                Me.RaisePropertyChanged("expedierender")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property gesamtabgabeId() As String
            Get
                Return Me.gesamtabgabeIdField
            End Get
            Set
                Me.gesamtabgabeIdField = value
                Me.RaisePropertyChanged("gesamtabgabeId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property verordnungsId() As String
            Get
                Return Me.verordnungsIdField
            End Get
            Set
                Me.verordnungsIdField = value
                Me.RaisePropertyChanged("verordnungsId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped response for the selbstAbgegebeneERezepteSuchen operation; its only body member is
    ''' an array of eRezeptAbgeberReferenz in Order 0.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="selbstAbgegebeneERezepteSuchenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class selbstAbgegebeneERezepteSuchenResponse
        
        ''' <summary>
        ''' An array field starts as Nothing; callers should check for Nothing before enumerating,
        ''' because nothing here turns an absent result into an empty array.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public [return]() As eRezeptAbgeberReferenz
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As eRezeptAbgeberReferenz)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same shape as the previous response, but the wrapper name selects
    ''' selbstabgegebenePapierrezepteSuchenResponse and the items are papierrezeptReferenz objects.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="selbstabgegebenePapierrezepteSuchenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class selbstabgegebenePapierrezepteSuchenResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public [return]() As papierrezeptReferenz
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal [return]() As papierrezeptReferenz)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
    ''' <summary>
    ''' Same single-array shape again; the wrapper name selbsterstellteERezepteSuchenResponse has to
    ''' match the service's response element exactly, including case, for WCF to map the reply onto
    ''' this class.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="selbsterstellteERezepteSuchenResponse", WrapperNamespace:="http://soap.rez.client.chipkarte.at", IsWrapped:=true),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class selbsterstellteERezepteSuchenResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://soap.rez.client.chipkarte.at", Order:=0)>  _
        Public [return]() As eRezeptVerordnerReferenz
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The constructor simply stores the given array reference, like the other response
        ''' constructors; passing Nothing leaves the result unset.
        ''' </summary>
        Public Sub New(ByVal [return]() As eRezeptVerordnerReferenz)
            MyBase.New
            Me.[return] = [return]
        End Sub
    End Class
    
End Namespace
