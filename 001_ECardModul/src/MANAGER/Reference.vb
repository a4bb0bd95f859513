' Client for a SOAP service-manager endpoint that returns the list of available services, each
' described by name, type, description and endpoint URL. ServiceManager offers the getServices
' operation three ways: a blocking call, the Begin/End IAsyncResult pair, and event-based
' getServicesAsync. For the event-based variant, completion is routed through
' OngetServicesOperationCompleted into the getServicesCompleted event, carrying a
' getServicesCompletedEventArgs. Every variant sends an empty parameter list and treats element 0
' of the response array as the service array. The service class is the serializable XML type that
' each returned element is mapped into.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MANAGER
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="servicemanager_1Binding", [Namespace]:="http://soap.client.chipkarte.at")>  _
    Partial Public Class ServiceManager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate created on the first getServicesAsync call and reused by later
        ''' calls, so each call does not build a new callback.
        ''' </summary>
        Private getServicesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Sets a fixed default endpoint; callers that need another host must assign Url after
        ''' construction and before any call.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = "https://localhost/servicemanager/1"
        End Sub
        
        ''' <summary>
        ''' Raised only for calls started through getServicesAsync; the blocking and Begin/End
        ''' variants never raise it.
        ''' </summary>
        Public Event getServicesCompleted As getServicesCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped binding with an empty SOAPAction; the return element is named
        ''' "return" and may be nil, so the result can be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.client.chipkarte.at", ResponseNamespace:="http://soap.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getServices() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> service()
            ' Invoke blocks until the response arrives and throws on SOAP or transport failure;
            ' results(0) holds the deserialized return element.
            Dim results() As Object = Me.Invoke("getServices", New Object(-1) {})
            Return CType(results(0),service())
        End Function
        
        ''' <summary>
        ''' Starts the request without blocking; the returned IAsyncResult must later be passed to
        ''' EndgetServices to obtain the result or the error.
        ''' </summary>
        Public Function BegingetServices(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getServices", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndgetServices(ByVal asyncResult As System.IAsyncResult) As service()
            ' EndInvoke waits if the call is still running and rethrows any failure of the
            ' request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),service())
        End Function
        
        Public Overloads Sub getServicesAsync()
            ' Convenience overload that passes Nothing as the user state, so the call cannot later
            ' be singled out by CancelAsync with a specific token.
            Me.getServicesAsync(Nothing)
        End Sub
        
        Public Overloads Sub getServicesAsync(ByVal userState As Object)
            ' Lazy initialisation of the shared completion delegate.
            If (Me.getServicesOperationCompleted Is Nothing) Then
                Me.getServicesOperationCompleted = AddressOf Me.OngetServicesOperationCompleted
            End If
            ' InvokeAsync returns at once; when the call ends it invokes the cached delegate with
            ' an InvokeCompletedEventArgs.
            Me.InvokeAsync("getServices", New Object(-1) {}, Me.getServicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs from InvokeAsync and rewraps its results, error,
        ''' cancel flag and user state as getServicesCompletedEventArgs.
        ''' </summary>
        Private Sub OngetServicesOperationCompleted(ByVal arg As Object)
            ' getServicesCompletedEvent is the backing delegate field Visual Basic creates for the
            ' event; if nobody subscribed, the outcome of the call is dropped.
            If (Not (Me.getServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getServicesCompleted(Me, New getServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base implementation, which cancels the pending asynchronous call started
        ''' with the same userState; that call then completes with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getServicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response parts from InvokeCompletedEventArgs.Results; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As service()
            Get
                ' Throws for a failed or cancelled call before the array is read, so handlers
                ' should check Error and Cancelled first or catch.
                Me.RaiseExceptionIfNecessary
                ' A nil return element arrives as Nothing and is returned unchanged.
                Return CType(Me.results(0),service())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.client.chipkarte.at")>  _
    Partial Public Class service
        
        ''' <summary>
        ''' Each backing field belongs to the public property of the same name; XmlSerializer maps
        ''' those properties to child elements in the chipkarte namespace.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' Address of the described service as returned by the manager; it is stored here
        ''' unchecked.
        ''' </summary>
        Private endPointURLField As String
        
        Private nameField As String
        
        Private typeField As String
        
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property endPointURL() As String
            Get
                Return Me.endPointURLField
            End Get
            Set
                Me.endPointURLField = value
            End Set
        End Property
        
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
    End Class
    
End Namespace
