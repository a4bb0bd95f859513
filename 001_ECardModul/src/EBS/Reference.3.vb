' Defines two XML-serializable data types, one for catalogue version info and one for service
' information, plus one AsyncCompletedEventArgs subclass per asynchronous operation. Each subclass
' carries that operation's outcome to a completion handler. Each receives the raw results array
' with the error, cancellation flag and caller state, and exposes only the first array element,
' cast to the operation's return type, through Result. Reading Result first calls
' RaiseExceptionIfNecessary, so a failed or cancelled call surfaces as an exception instead of a
' value; handlers should check Error and Cancelled before touching Result. The data classes are
' plain field-backed properties with no validation, so they hold whatever XmlSerializer reads.
Option Strict On
Option Explicit On


Namespace EBS
    
    ''' <summary>
    ''' Serializable lets the private fields take part in runtime serialization. XmlTypeAttribute
    ''' places the type in the service's XML namespace so element names match the SOAP schema; with
    ''' a different namespace, XmlSerializer would skip the incoming elements and leave the
    ''' properties Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class kataloginfo
        
        ''' <summary>
        ''' Holds giltAb exactly as received, as a string; nothing here parses or checks it as a
        ''' date, so any format on the wire passes through unchanged.
        ''' </summary>
        Private giltAbField As String
        
        ''' <summary>
        ''' Kept as text, so comparing two catalogue versions with string operators is a textual
        ''' comparison unless the caller parses them first.
        ''' </summary>
        Private katalogversionField As String
        
        ''' <summary>
        ''' Without an XmlElementAttribute the element name is taken from the property name, so
        ''' renaming this property changes the XML it reads and writes.
        ''' </summary>
        Public Property giltAb() As String
            Get
                Return Me.giltAbField
            End Get
            Set
                Me.giltAbField = value
            End Set
        End Property
        
        Public Property katalogversion() As String
            Get
                Return Me.katalogversionField
            End Get
            Set
                Me.katalogversionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the same XML namespace as kataloginfo; its two string arrays are written as flat
    ''' repeated elements rather than inside a wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class leistungsinformation
        
        ''' <summary>
        ''' Nothing here guarantees a value; the array can be Nothing or empty, so callers must
        ''' check before indexing.
        ''' </summary>
        Private fachgebieteField() As String
        
        ''' <summary>
        ''' A nested object serialized as a child element named katalogleistung; it stays Nothing
        ''' when that element is absent.
        ''' </summary>
        Private katalogleistungField As katalogleistung
        
        Private kvtsField() As String
        
        ''' <summary>
        ''' XmlElementAttribute on an array makes each string its own sibling fachgebiete element
        ''' directly under the parent; without it XmlSerializer would expect a wrapping fachgebiete
        ''' element containing string children, and the data would no longer match.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("fachgebiete")>  _
        Public Property fachgebiete() As String()
            Get
                Return Me.fachgebieteField
            End Get
            Set
                Me.fachgebieteField = value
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
        
        ''' <summary>
        ''' Same flat layout as fachgebiete: three codes become three consecutive kvts elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("kvts")>  _
        Public Property kvts() As String()
            Get
                Return Me.kvtsField
            End Get
            Set
                Me.kvtsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of abfrageVokDaten to its completion handler; unlike the data classes it
    ''' is not marked Serializable and only passes from the finished operation to the event
    ''' subscriber.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class abfrageVokDatenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array reference is stored as given, not copied; Result reads only index 0, so any
        ''' further elements are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend restricts construction to code in the same assembly; exception, cancelled and
        ''' userState go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Example: with a non-Nothing exception the getter throws TargetInvocationException with
        ''' that exception as InnerException; with cancelled True and no error it throws
        ''' InvalidOperationException; otherwise it returns results(0) as a katalogdaten array.
        ''' </summary>
        Public ReadOnly Property Result() As katalogdaten()
            Get
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict the cast is explicit: an element of another type raises
                ' InvalidCastException, a Nothing element yields Nothing, and a Nothing or empty
                ' results array fails on the index.
                Return CType(Me.results(0),katalogdaten())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for abfrageVokVersionen, whose result elements are the kataloginfo type
    ''' declared at the top of this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class abfrageVokVersionenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The returned array may be empty or Nothing; this getter adds no length or null check of
        ''' its own.
        ''' </summary>
        Public ReadOnly Property Result() As kataloginfo()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),kataloginfo())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike the list queries above, this operation yields a single abfragenAntragMitCodeErgebnis
    ''' object rather than an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class abfragenAntragMitCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As abfragenAntragMitCodeErgebnis
            Get
                ' Must run before the cast so that a failed call reports its real error instead of
                ' a cast or index failure on an unset results array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),abfragenAntragMitCodeErgebnis)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for abfragenEbsRelevanteTraeger; Result is an array of kvtAntragstypen.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class abfragenEbsRelevanteTraegerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As kvtAntragstypen()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),kvtAntragstypen())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns an array of bewilligungsaktReferenz, the same element type that
    ''' beantwortenEvidenzmeldung, stornierenAntrag and widerrufenTerminvereinbarung return singly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class abfragenEigeneAntraegeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktReferenz()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktReferenz())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for antragstypenErmitteln; Result is an array of antragstypDetail entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class antragstypenErmittelnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As antragstypDetail()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),antragstypDetail())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns one bewilligungsaktReferenz rather than an array; a handler reading Result after an
    ''' error gets the exception, never a partial reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class beantwortenEvidenzmeldungCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktReferenz
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktReferenz)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for bekanntgebenTerminvereinbarung, whose result type is
    ''' bewilligungsaktReferenzFoto rather than the plain reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class bekanntgebenTerminvereinbarungCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktReferenzFoto
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktReferenzFoto)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns bewilligungsaktFoto, the same result type as nacherfassenAntrag and
    ''' uebernehmenAntragsleistungen, so handlers for the three can share code that consumes the
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class erfassenVerordnerAntragCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktFoto
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktFoto)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for herunterladenAttachments; Result hands back raw bytes with no decoding
    ''' or length check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class herunterladenAttachmentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast returns the same array instance held in results, so changing its bytes
                ' changes what a later Result read returns.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for mammographieIndikationenErmitteln; Result is an array of baseProperty
    ''' items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class mammographieIndikationenErmittelnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As baseProperty()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),baseProperty())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for nacherfassenAntrag, returning a single bewilligungsaktFoto.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class nacherfassenAntragCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktFoto
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktFoto)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns a single pruefenAdministrativeAntragsdatenErgebnis; the check's outcome is in that
    ''' object, not in whether this getter throws.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pruefenAdministrativeAntragsdatenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As pruefenAdministrativeAntragsdatenErgebnis
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),pruefenAdministrativeAntragsdatenErgebnis)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for pruefenOriginalverordnerVpnr; Result is one partnerdaten object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pruefenOriginalverordnerVpnrCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As partnerdaten
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),partnerdaten)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for stornierenAntrag, returning one bewilligungsaktReferenz.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class stornierenAntragCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktReferenz
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktReferenz)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for uebernehmenAntragsleistungen; Result is a single bewilligungsaktFoto.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class uebernehmenAntragsleistungenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktFoto
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktFoto)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for widerrufenTerminvereinbarung; like stornierenAntrag it returns one
    ''' bewilligungsaktReferenz.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class widerrufenTerminvereinbarungCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsaktReferenz
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsaktReferenz)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike the other revoke and cancel operations, widerrufenUebernahme returns a full
    ''' bewilligungsakt rather than a reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class widerrufenUebernahmeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As bewilligungsakt
            Get
                ' As in every class here, the exception check precedes the cast, so a cancelled
                ' call throws InvalidOperationException even if results holds an element.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),bewilligungsakt)
            End Get
        End Property
    End Class
    
End Namespace
