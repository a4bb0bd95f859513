' Carries the outcome of asynchronous KSE service calls to their completion handlers. There is one
' AsyncCompletedEventArgs subclass per operation, and each wraps the raw result array of the SOAP
' call together with any error, the cancel flag and the caller's user state. Only code in the same
' assembly can create them, through the Friend constructor. Handlers read Result, which throws if
' the call failed or was cancelled and otherwise casts the first array element to that operation's
' return type.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KSE
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getLimitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the deserialized response parts. Only element 0 is ever read, so on a successful
        ''' call the array must contain at least one element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The error, cancel flag and user state go to the base class, which exposes them as Error,
        ''' Cancelled and UserState; the results array reference is stored as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As limit()
            Get
                ' Runs before the cast: a failed call throws TargetInvocationException wrapping
                ' Error and a cancelled call throws InvalidOperationException, so results is only
                ' read after a successful call.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if element 0 is not a limit array; a Nothing
                ' element yields Nothing rather than an empty array.
                Return CType(Me.results(0),limit())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class nachsignierenKonsultationenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns an array of konsultationsBeleg, whereas the storno operation below returns a
        ''' single one.
        ''' </summary>
        Public ReadOnly Property Result() As konsultationsBeleg()
            Get
                ' Same guard as in the other Result properties: error or cancellation is raised
                ' before results is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),konsultationsBeleg())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class sendKonsultationsdatenAnfrageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element passes through as Nothing; any non-String element raises
                ' InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class stornierenKonsultationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Single konsultationsBeleg, not an array, unlike the nachsignieren result.
        ''' </summary>
        Public ReadOnly Property Result() As konsultationsBeleg
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),konsultationsBeleg)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class wiederinkraftsetzenKonsultationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result type here is ergebnisKonsultation, not a konsultationsBeleg.
        ''' </summary>
        Public ReadOnly Property Result() As ergebnisKonsultation
            Get
                Me.RaiseExceptionIfNecessary
                ' Same pattern: element 0 cast after the error and cancellation check.
                Return CType(Me.results(0),ergebnisKonsultation)
            End Get
        End Property
    End Class
    
End Namespace
