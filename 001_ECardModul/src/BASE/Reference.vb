Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BASE
    
    ''' <summary>
    ''' XmlType binds the class to the SOAP namespace so serialized elements carry that namespace.
    ''' The class name is bracketed because property is a Visual Basic keyword. DesignerCategory
    ''' "code" makes Visual Studio open the file as code instead of in a designer, and
    ''' DebuggerStepThrough lets the debugger step over these trivial accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class [property]
        
        ''' <summary>
        ''' Key half of a plain key/value pair. Both halves are free strings with no validation, so
        ''' Nothing is stored and serialized as an omitted element.
        ''' </summary>
        Private keyField As String
        
        Private valueField As String
        
        '''<remarks/>
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class messagePollResult
        
        ''' <summary>
        ''' The XmlElement attribute on the property writes each message as a repeated sibling
        ''' element named nachrichten, with no wrapping array element. Because IsNullable is true, a
        ''' Nothing entry inside the array is written as an element marked xsi:nil rather than being
        ''' dropped. A Nothing array produces no elements at all.
        ''' </summary>
        Private nachrichtenField() As message
        
        ''' <summary>
        ''' Boolean with no nullable form, so on its own it cannot show whether the response
        ''' contained the element or simply defaulted to False.
        ''' </summary>
        Private nachrichtenVerfuegbarField As Boolean
        
        ''' <summary>
        ''' Companion flag that XmlSerializer reads by naming convention. When it is False on
        ''' output, nachrichtenVerfuegbar is omitted even if its value is True. On input it becomes
        ''' True only if the element was present. For example, a response without the element leaves
        ''' both fields False, whereas an explicit false sets the value False and this flag True.
        ''' </summary>
        Private nachrichtenVerfuegbarFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept as a string, so whatever text the service sends passes through unparsed; any
        ''' conversion to a date or time is left to the caller.
        ''' </summary>
        Private naechsterSuchzeitpunktField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("nachrichten", IsNullable:=true)>  _
        Public Property nachrichten() As message()
            Get
                Return Me.nachrichtenField
            End Get
            Set
                Me.nachrichtenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nachrichtenVerfuegbar() As Boolean
            Get
                Return Me.nachrichtenVerfuegbarField
            End Get
            Set
                Me.nachrichtenVerfuegbarField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nachrichtenVerfuegbarSpecified() As Boolean
            Get
                Return Me.nachrichtenVerfuegbarFieldSpecified
            End Get
            Set
                Me.nachrichtenVerfuegbarFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property naechsterSuchzeitpunkt() As String
            Get
                Return Me.naechsterSuchzeitpunktField
            End Get
            Set
                Me.naechsterSuchzeitpunktField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class message
        
        ''' <summary>
        ''' Every message field is a String, so deserialization never fails on format here; missing
        ''' elements simply leave the field Nothing.
        ''' </summary>
        Private appidField As String
        
        Private categoryField As String
        
        ''' <summary>
        ''' Payload is held as raw text exactly as received, with no decoding applied by this class.
        ''' </summary>
        Private dataField As String
        
        Private idField As String
        
        Private textField As String
        
        ''' <summary>
        ''' Timestamp is stored as text, not as a DateTime, so its format is whatever the service
        ''' returns and no time-zone conversion happens here.
        ''' </summary>
        Private timestampField As String
        
        '''<remarks/>
        Public Property appid() As String
            Get
                Return Me.appidField
            End Get
            Set
                Me.appidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property data() As String
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timestamp() As String
            Get
                Return Me.timestampField
            End Get
            Set
                Me.timestampField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class vertragsDaten
        
        ''' <summary>
        ''' Contract record. Its string fields pass through unchanged, and its two Boolean rights
        ''' each have a Specified flag so that an absent right can be told apart from an explicit
        ''' false.
        ''' </summary>
        Private bezBereichField As String
        
        Private fachGebietsCodeField As String
        
        ''' <summary>
        ''' Only meaningful when konsultationsrechtSpecified is True; otherwise False may just be
        ''' the default for a missing element.
        ''' </summary>
        Private konsultationsrechtField As Boolean
        
        ''' <summary>
        ''' XmlSerializer's presence flag for konsultationsrecht. When building a request, set it to
        ''' True or the value is not written.
        ''' </summary>
        Private konsultationsrechtFieldSpecified As Boolean
        
        Private leistungsSVTField As String
        
        Private ordIdField As String
        
        ''' <summary>
        ''' Same pattern as konsultationsrecht: rezepturrechtFieldSpecified decides whether this
        ''' value is serialized and records whether it was received.
        ''' </summary>
        Private rezepturrechtField As Boolean
        
        Private rezepturrechtFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored as text only; nothing in this class checks it against leistungsSVT or any code
        ''' list.
        ''' </summary>
        Private verrechnungsSVTField As String
        
        Private taetigkeitsBereichIdField As String
        
        Private vertragsTypField As String
        
        '''<remarks/>
        Public Property bezBereich() As String
            Get
                Return Me.bezBereichField
            End Get
            Set
                Me.bezBereichField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fachGebietsCode() As String
            Get
                Return Me.fachGebietsCodeField
            End Get
            Set
                Me.fachGebietsCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property konsultationsrecht() As Boolean
            Get
                Return Me.konsultationsrechtField
            End Get
            Set
                Me.konsultationsrechtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property konsultationsrechtSpecified() As Boolean
            Get
                Return Me.konsultationsrechtFieldSpecified
            End Get
            Set
                Me.konsultationsrechtFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property leistungsSVT() As String
            Get
                Return Me.leistungsSVTField
            End Get
            Set
                Me.leistungsSVTField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordId() As String
            Get
                Return Me.ordIdField
            End Get
            Set
                Me.ordIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rezepturrecht() As Boolean
            Get
                Return Me.rezepturrechtField
            End Get
            Set
                Me.rezepturrechtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rezepturrechtSpecified() As Boolean
            Get
                Return Me.rezepturrechtFieldSpecified
            End Get
            Set
                Me.rezepturrechtFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property verrechnungsSVT() As String
            Get
                Return Me.verrechnungsSVTField
            End Get
            Set
                Me.verrechnungsSVTField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taetigkeitsBereichId() As String
            Get
                Return Me.taetigkeitsBereichIdField
            End Get
            Set
                Me.taetigkeitsBereichIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vertragsTyp() As String
            Get
                Return Me.vertragsTypField
            End Get
            Set
                Me.vertragsTypField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(svtProperty))>  _
    Public Class baseProperty
        
        ''' <summary>
        ''' XmlInclude on this class registers svtProperty with XmlSerializer, so a baseProperty
        ''' array can carry derived instances that are written and read back with an xsi:type
        ''' marker. Without the include, serializing an svtProperty through a baseProperty reference
        ''' fails.
        ''' </summary>
        Private codeField As String
        
        Private nurAnzeigeField As Boolean
        
        ''' <summary>
        ''' Presence flag for nurAnzeige. If it is left False, the nurAnzeige value is not
        ''' serialized at all.
        ''' </summary>
        Private nurAnzeigeFieldSpecified As Boolean
        
        Private textField As String
        
        '''<remarks/>
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nurAnzeige() As Boolean
            Get
                Return Me.nurAnzeigeField
            End Get
            Set
                Me.nurAnzeigeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nurAnzeigeSpecified() As Boolean
            Get
                Return Me.nurAnzeigeFieldSpecified
            End Get
            Set
                Me.nurAnzeigeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class svtProperty
        Inherits baseProperty
        
        ''' <summary>
        ''' svtProperty inherits code, text and nurAnzeige from baseProperty and adds these fields.
        ''' An element typed as svtProperty therefore serializes the base members as well as the
        ''' ones here.
        ''' </summary>
        Private aSVGField As Boolean
        
        ''' <summary>
        ''' Presence flag for ASVG, following the same rules as the other Specified flags in this
        ''' file.
        ''' </summary>
        Private aSVGFieldSpecified As Boolean
        
        ''' <summary>
        ''' Stored as plain strings, so any length or format rules for these values are not enforced
        ''' here.
        ''' </summary>
        Private eKVKCodeField As String
        
        Private eKVKNameField As String
        
        Private kurzbezeichnungField As String
        
        '''<remarks/>
        Public Property ASVG() As Boolean
            Get
                Return Me.aSVGField
            End Get
            Set
                Me.aSVGField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ASVGSpecified() As Boolean
            Get
                Return Me.aSVGFieldSpecified
            End Get
            Set
                Me.aSVGFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EKVKCode() As String
            Get
                Return Me.eKVKCodeField
            End Get
            Set
                Me.eKVKCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EKVKName() As String
            Get
                Return Me.eKVKNameField
            End Get
            Set
                Me.eKVKNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kurzbezeichnung() As String
            Get
                Return Me.kurzbezeichnungField
            End Get
            Set
                Me.kurzbezeichnungField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw outputs of the asynchronous call, in operation order. For this operation, slot 0
        ''' holds the property array. The array is stored by reference as received.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly. The base constructor records
        ''' the error, the cancelled flag and the caller's userState token, which
        ''' RaiseExceptionIfNecessary later inspects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As [property]()
            Get
                ' Before any result is read, RaiseExceptionIfNecessary throws
                ' InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed. This keeps callers from
                ' reading a results array that may be Nothing.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 must hold a property array or Nothing. Any other type makes the cast
                ' throw InvalidCastException, and an empty results array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),[property]())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getBerechtigungenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as checkStatusCompletedEventArgs: the error, cancellation and
        ''' userState go to the base class, and the outputs are kept for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the string array from slot 0 unchanged. A Nothing entry gives Nothing,
                ' not an empty array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getFachgebieteByOrdIdCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As baseProperty()
            Get
                Me.RaiseExceptionIfNecessary
                ' The declared element type is baseProperty, but entries may be svtProperty
                ' instances, since XmlInclude on baseProperty lets them be deserialized. Test with
                ' TypeOf before reading the derived fields.
                Return CType(Me.results(0),baseProperty())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As message()
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 0 holds the message array. As with every Result getter here, reading it
                ' after a failed or cancelled call throws rather than returning Nothing.
                Return CType(Me.results(0),message())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getMinMsgPollingIntervallCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' This operation fills two slots, the integer result and its presence flag, so results
        ''' must hold at least two elements before returnSpecified is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property [return]() As Integer
            Get
                ' Bracketed because return is a keyword. The error check runs first, just as for
                ' the other Result properties.
                Me.RaiseExceptionIfNecessary
                ' Unboxes slot 0. If the slot holds Nothing, the conversion gives 0 under Visual
                ' Basic rules, so a 0 here cannot by itself be told apart from a missing value.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property returnSpecified() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Slot 1 reports whether the response actually contained the integer. When it is
                ' False, treat the value of return as a default rather than a real interval. For
                ' example, return 0 with returnSpecified False means no value was supplied.
                Return CType(Me.results(1),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVertraegeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as the other CompletedEventArgs classes; only the cast in Result
        ''' differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As vertragsDaten()
            Get
                Me.RaiseExceptionIfNecessary
                ' Each vertragsDaten entry keeps its own Specified flags, so check them before
                ' trusting the Boolean rights in the returned contracts.
                Return CType(Me.results(0),vertragsDaten())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pollMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the outputs of the polling call; slot 0 holds a single messagePollResult, not an
        ''' array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As messagePollResult
            Get
                Me.RaiseExceptionIfNecessary
                ' The object returned here bundles the messages, the availability flag with its
                ' presence flag, and the next poll time as text, all exactly as deserialized.
                Return CType(Me.results(0),messagePollResult)
            End Get
        End Property
    End Class
End Namespace
