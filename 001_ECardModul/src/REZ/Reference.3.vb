' Holds the outcome of asynchronous operations and hands it to completion handlers, one event-args
' class per operation. Each class stores the raw result array given to its Friend constructor and
' passes the error, cancellation flag and user state to AsyncCompletedEventArgs. Its Result getter
' first lets the base class throw if the operation failed or was cancelled. Only after that check
' does it cast the first array element to the operation's own return type, so a handler should
' read Result only after checking Error and Cancelled, or be ready to catch.
Option Strict On
Option Explicit On


Namespace REZ
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them, and
    ''' DesignerCategory("code") opens the class in the code editor rather than a visual designer;
    ''' neither changes runtime behaviour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class administrativeDatenPruefenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the untyped values of the finished operation; only element 0 is read, and the
        ''' array reference is kept as passed, not copied.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build these args; outside callers receive
        ''' them and cannot construct them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call to be the first statement; it records
            ' exception, cancelled and userState, which later drive RaiseExceptionIfNecessary and
            ' the Error, Cancelled and UserState properties.
            MyBase.New(exception, cancelled, userState)
            ' Stored without validation: a Nothing or empty array is accepted here and fails only
            ' when Result is read, with NullReferenceException or IndexOutOfRangeException.
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As administrativeRezeptDaten
            Get
                ' Throws TargetInvocationException wrapping Error when an exception was recorded,
                ' or InvalidOperationException when cancelled is True, so a failed call never
                ' reaches the cast below.
                Me.RaiseExceptionIfNecessary
                ' Option Strict On forbids implicit narrowing from Object, hence the explicit
                ' CType; if element 0 holds some other type this throws InvalidCastException,
                ' while Nothing passes through as Nothing.
                Return CType(Me.results(0),administrativeRezeptDaten)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class anspruchStichtagErmittelnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same role as in the other classes; the field is never reassigned after construction.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared by reference, so if its creator later replaces element 0, Result
            ' reflects the new value.
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As abfrageergebnisStichtag
            Get
                ' Result is not cached: every read repeats this check and the cast, so a handler
                ' may read it several times at little cost and with the same outcome.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {x} where x is an abfrageergebnisStichtag, exception Nothing,
                ' cancelled False; the check passes and x itself is returned.
                Return CType(Me.results(0),abfrageergebnisStichtag)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class blankoERezepteErstellenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a Byte array for this operation rather than a structured
        ''' object.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' CType on an array reference does not copy: the caller gets the very Byte array
                ' stored in results(0), and writing into it changes what later reads of Result
                ' see.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptAbgabeAendernCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The same stored array feeds Result; the exception and cancelled state live only in
            ' the base class.
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptAbgabeErgebnis
            Get
                ' When the call was cancelled and also carried an exception, the base check
                ' reports the error first, so handlers see the underlying failure rather than a
                ' plain cancellation.
                Me.RaiseExceptionIfNecessary
                ' The eRezeptAbgabeErgebnis returned here is the same type returned by
                ' eRezeptEinloesenCompletedEventArgs, so both handlers can share result-processing
                ' code.
                Return CType(Me.results(0),eRezeptAbgabeErgebnis)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptAbsAbgleichKennzeichnenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptVerordner
            Get
                Me.RaiseExceptionIfNecessary
                ' Same result type as eRezeptSpeichern, selbsterstelltesERezeptStornieren and
                ' verordnerERezeptRezIdAbfragen; the event-args class, not the type, tells a
                ' handler which operation finished.
                Return CType(Me.results(0),eRezeptVerordner)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptEMedikationKoppelnEntkoppelnCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' As elsewhere, there is no check that results has at least one element; the
            ' single-element contract is left to the code creating the args.
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when element 0 is Nothing, so callers should test for Nothing
                ' before reading Length.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptEinloesenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptAbgabeErgebnis
            Get
                Me.RaiseExceptionIfNecessary
                ' A type mismatch surfaces only here as InvalidCastException, not when the args
                ' were created.
                Return CType(Me.results(0),eRezeptAbgabeErgebnis)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptIdsErstellenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Byte() result like blankoERezepteErstellen and the Downloaden operations; the
                ' bytes are passed through unchanged, with no decoding in this class.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptMitAbsSuchenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As abgleichdaten()
            Get
                Me.RaiseExceptionIfNecessary
                ' Array result: a Nothing element gives Nothing while an empty array gives a
                ' zero-length array, so handlers must treat both as "no entries" before looping.
                Return CType(Me.results(0),abgleichdaten())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptMitECardAbfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As patientERezeptInformationen
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns a single patientERezeptInformationen object, not an array, even though
                ' several data sets may sit inside it.
                Return CType(Me.results(0),patientERezeptInformationen)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezeptSpeichernCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptVerordner
            Get
                Me.RaiseExceptionIfNecessary
                ' Same pattern; a handler reading Result after an error must catch
                ' TargetInvocationException and inspect InnerException for the actual failure.
                Return CType(Me.results(0),eRezeptVerordner)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class eRezepteDatensatzDownloadenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: results = {New Byte(9) {}} with no error gives a 10-byte array; results
                ' = {Nothing} gives Nothing, not an empty array.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class medikamentenSucheCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As arzneimittel()
            Get
                Me.RaiseExceptionIfNecessary
                ' The arzneimittel array cast succeeds only if element 0 really is an arzneimittel
                ' array; an Object() holding arzneimittel items would throw InvalidCastException.
                Return CType(Me.results(0),arzneimittel())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class papierrezeptEinloesenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As papierrezeptAbgabeErgebnis
            Get
                Me.RaiseExceptionIfNecessary
                ' papierrezeptAbgabeErgebnis here differs from the eRezeptAbgabeErgebnis returned
                ' by the e-prescription redeem operations, so the two results cannot share one
                ' handler without branching on type.
                Return CType(Me.results(0),papierrezeptAbgabeErgebnis)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class papierrezeptRegoIdAbfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As papierrezeptAbgabe
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns papierrezeptAbgabe, not the papierrezeptAbgabeErgebnis of
                ' papierrezeptEinloesen; mixing up these two types fails only at runtime with
                ' InvalidCastException.
                Return CType(Me.results(0),papierrezeptAbgabe)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class regoDatensatzDownloadenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Byte() result again; reading Result on a cancelled call throws
                ' InvalidOperationException instead of returning Nothing.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class selbstAbgegebeneERezepteSuchenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptAbgeberReferenz()
            Get
                Me.RaiseExceptionIfNecessary
                ' Array of eRezeptAbgeberReferenz; elements are returned as stored and may
                ' themselves be Nothing, as nothing here inspects them.
                Return CType(Me.results(0),eRezeptAbgeberReferenz())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class selbstabgegebenePapierrezepteSuchenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As papierrezeptReferenz()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same array handling as the e-prescription searches, but with
                ' papierrezeptReferenz elements; a cast to the e-prescription reference types
                ' would fail.
                Return CType(Me.results(0),papierrezeptReferenz())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class selbsterstellteERezepteSuchenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptVerordnerReferenz()
            Get
                Me.RaiseExceptionIfNecessary
                ' eRezeptVerordnerReferenz() here, while the stornieren operation below returns a
                ' single eRezeptVerordner.
                Return CType(Me.results(0),eRezeptVerordnerReferenz())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class selbsterstelltesERezeptStornierenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptVerordner
            Get
                Me.RaiseExceptionIfNecessary
                ' A single eRezeptVerordner is returned; when the call reported an error, the
                ' exception from the line above is raised and this line is never reached.
                Return CType(Me.results(0),eRezeptVerordner)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class verordnerERezeptRezIdAbfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '<summary>
        '   Ruft den Wert ab, der vom Vorgang zurückgegeben wurde.
        '</summary>
        Public ReadOnly Property Result() As eRezeptVerordner
            Get
                Me.RaiseExceptionIfNecessary
                ' Last of the classes following the same construct-then-check-then-cast order; a
                ' new operation needs its own class in the same shape, with only the Result type
                ' and cast target changed.
                Return CType(Me.results(0),eRezeptVerordner)
            End Get
        End Property
    End Class
    
End Namespace
