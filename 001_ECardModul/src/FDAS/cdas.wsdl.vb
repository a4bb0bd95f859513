' Carries the outcome of asynchronous web service calls back to event handlers, with one
' completion-argument class per operation. Each class stores the raw object array it is handed,
' while the base AsyncCompletedEventArgs keeps the error, the cancellation flag and the user
' state. Reading Result first lets the base class throw for a failed or cancelled call, and only
' then casts the first array element to the typed array that operation returns. The constructors
' are Friend, so only code inside this assembly can create these arguments.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FDAS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getBehandlungsfaelleByFachgebietZusatzCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped response values; only index 0 is ever read, and Result gives it its type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception and cancelled decide whether reading Result throws; userState is the token
        ''' given when the call was started and is handed back through the base UserState property.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As behandlungsfallZusatzProperty()
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled, so a handler that reads Result
                ' without checking Error or Cancelled meets the failure here.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing, and an element of another type makes the cast
                ' throw InvalidCastException; a Nothing or empty results array fails at the index
                ' before any cast.
                Return CType(Me.results(0),behandlungsfallZusatzProperty())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getFachgebieteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same shape as the class above, but the result is read as a baseProperty array; the two
        ''' getStaaten classes below read the same type, so one consumer of baseProperty arrays can
        ''' serve all three.
        ''' </summary>
        Public ReadOnly Property Result() As baseProperty()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),baseProperty())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getSVTsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The svtProperty element type is shared with getUVTsCompletedEventArgs at the end of this
        ''' namespace.
        ''' </summary>
        Public ReadOnly Property Result() As svtProperty()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),svtProperty())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getStaatenCompletedEventArgs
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getStaatenISO3166alpha2CompletedEventArgs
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getUVTsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reads the same svtProperty array type as getSVTsCompletedEventArgs, so results from
        ''' either call can go to the same consumer; the error and cancellation checks still run
        ''' first.
        ''' </summary>
        Public ReadOnly Property Result() As svtProperty()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),svtProperty())
            End Get
        End Property
    End Class
    
End Namespace
