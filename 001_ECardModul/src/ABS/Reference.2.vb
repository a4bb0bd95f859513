' Client-side plumbing for SOAP calls: one set of classes carries the results of finished
' asynchronous calls for the ABS operations, and a proxy class calls the AUTH service's dialog
' operations. Every AUTH operation can be called in three ways: a blocking call, a Begin/End pair,
' or an Async method whose completion raises an event. The event path is the longest: the Async
' method hands a cached callback to InvokeAsync, the base class later calls back with an
' InvokeCompletedEventArgs, and the matching On...Completed handler wraps that into a typed
' event-args object whose Result property throws instead of returning when the call failed or was
' cancelled. The remaining classes are plain XML-serializable records. Their "Specified" flags
' decide whether a value-type member is written to the request at all. Option Strict Off permits
' the implicit late-bound casts used throughout.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ABS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ermittelnPatientenDatenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response array exactly as received from the completion handler; element 0 is
        ''' the operation's return value and is the only element this class reads.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code inside this assembly can build these args; the base class keeps the
        ''' error, the cancelled flag and the caller's userState for RaiseExceptionIfNecessary and
        ''' the UserState property.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as received, so Result can be read any number of times without
            ' repeating the remote call.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As bewilligungsAnfrage
            Get
                ' Throws if the call failed (the stored error wrapped in a
                ' TargetInvocationException) or was cancelled (InvalidOperationException), so the
                ' cast below runs only for a successful call.
                Me.RaiseExceptionIfNecessary
                ' CType returns Nothing if the service sent no value, and throws
                ' InvalidCastException if element 0 holds some other type.
                Return CType(Me.results(0),bewilligungsAnfrage)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getRueckantwortCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same role as in the class above: the raw response array, with the return value at index
        ''' 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Called once per completed call; the same exception, cancelled and userState values later
        ''' drive the check in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As rueckantwort
            Get
                ' Reading Result on a failed call rethrows the failure here instead of returning
                ' Nothing, so handlers should check Error or Cancelled first if they want to avoid
                ' an exception.
                Me.RaiseExceptionIfNecessary
                ' Returns the same deserialized rueckantwort object on every read; changes made by
                ' the caller are visible to later readers of Result.
                Return CType(Me.results(0),rueckantwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getSVTsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array; for this operation element 0 is expected to be an array itself.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the completion state unchanged to AsyncCompletedEventArgs.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As svtProperty()
            Get
                ' Guard before the cast, as in the other result classes: errors and cancellations
                ' surface as exceptions here.
                Me.RaiseExceptionIfNecessary
                ' The result is an array and may be Nothing as well as empty, depending on what
                ' the response carried, so callers should check for both before looping.
                Return CType(Me.results(0),svtProperty())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getStatusBewilligungsAnfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array received from the completion handler.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Exception, cancelled flag and userState go to the base class, which exposes them as
            ' Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As statusBewilligungsAnfrage()
            Get
                ' Makes Result unusable after a failure or cancellation; Error and Cancelled can
                ' be read without throwing.
                Me.RaiseExceptionIfNecessary
                ' This class and the next one both yield statusBewilligungsAnfrage(), but they
                ' stay separate types because each completion event has its own args class.
                Return CType(Me.results(0),statusBewilligungsAnfrage())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getStatusPatientBewilligungsAnfragenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array; index 0 carries the status array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Same construction as in the sibling classes: state to the base class, data to the
            ' field below.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As statusBewilligungsAnfrage()
            Get
                ' Throws on error or cancellation before any data is touched.
                Me.RaiseExceptionIfNecessary
                ' May yield Nothing or an empty array; a wrong element type throws
                ' InvalidCastException.
                Return CType(Me.results(0),statusBewilligungsAnfrage())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class sendenAnfrageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array; index 0 carries the anfrageAntwort.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the completion state that RaiseExceptionIfNecessary inspects.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As anfrageAntwort
            Get
                ' A failed send shows up as an exception here, not as a Nothing result.
                Me.RaiseExceptionIfNecessary
                ' Late-bound cast allowed by Option Strict Off; a mismatched element type fails at
                ' run time.
                Return CType(Me.results(0),anfrageAntwort)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class sendenFolgeverordnungCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw response array; index 0 carries the folgeverordnungsAusstellungsErgebnis.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Completion state goes to the base class; the data goes to the field.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As folgeverordnungsAusstellungsErgebnis
            Get
                ' Guard so that Result is only read for a call that completed without error or
                ' cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns the same object on every read; it is Nothing if the response carried no
                ' return element.
                Return CType(Me.results(0),folgeverordnungsAusstellungsErgebnis)
            End Get
        End Property
    End Class
    
End Namespace

Namespace AUTH
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="auth_1Binding", [Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Partial Public Class AuthService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these four callback fields is created on the first Async call of its operation
        ''' and then reused, so repeated calls do not allocate new delegates.
        ''' </summary>
        Private authenticateDialogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private authenticateDialogEntOperationCompleted As System.Threading.SendOrPostCallback
        
        Private closeDialogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setDialogAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The default endpoint points at the local host; assign Url before the first call to
            ' reach any other server.
            Me.Url = "https://localhost/auth/1"
        End Sub
        
        '''<remarks/>
        Public Event authenticateDialogCompleted As authenticateDialogCompletedEventHandler
        
        '''<remarks/>
        Public Event authenticateDialogEntCompleted As authenticateDialogEntCompletedEventHandler
        
        '''<remarks/>
        Public Event closeDialogCompleted As closeDialogCompletedEventHandler
        
        '''<remarks/>
        Public Event setDialogAddressCompleted As setDialogAddressCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.auth.client.chipkarte.at", ResponseNamespace:="http://soap.auth.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function authenticateDialog(ByVal cardToken As String, ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal pushMessageEnabled As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal pushMessageEnabledSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> dialogData
            ' Blocks until the response arrives. The argument order must match the method's
            ' parameters, because the serializer maps the array to the parameters by position.
            ' Because pushMessageEnabled is paired with pushMessageEnabledSpecified, passing False
            ' for the flag leaves the pushMessageEnabled element out of the request.
            Dim results() As Object = Me.Invoke("authenticateDialog", New Object() {cardToken, produktInfo, extUID, pushMessageEnabled, pushMessageEnabledSpecified})
            ' The first element of the array from Invoke is the return value; a SOAP fault is
            ' thrown from Invoke and never reaches this line.
            Return CType(results(0),dialogData)
        End Function
        
        '''<remarks/>
        Public Function BeginauthenticateDialog(ByVal cardToken As String, ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal pushMessageEnabled As Boolean, ByVal pushMessageEnabledSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; callback and asyncState belong to the
            ' standard Begin/End pattern, and EndauthenticateDialog must be given the returned
            ' IAsyncResult.
            Return Me.BeginInvoke("authenticateDialog", New Object() {cardToken, produktInfo, extUID, pushMessageEnabled, pushMessageEnabledSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndauthenticateDialog(ByVal asyncResult As System.IAsyncResult) As dialogData
            ' EndInvoke waits if the call is still running and rethrows any failure from the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),dialogData)
        End Function
        
        '''<remarks/>
        Public Overloads Sub authenticateDialogAsync(ByVal cardToken As String, ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal pushMessageEnabled As Boolean, ByVal pushMessageEnabledSpecified As Boolean)
            ' Convenience overload with no userState; the completion event can then not tell
            ' concurrent calls apart.
            Me.authenticateDialogAsync(cardToken, produktInfo, extUID, pushMessageEnabled, pushMessageEnabledSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub authenticateDialogAsync(ByVal cardToken As String, ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal pushMessageEnabled As Boolean, ByVal pushMessageEnabledSpecified As Boolean, ByVal userState As Object)
            ' The callback is created lazily, so the event-based path costs nothing until it is
            ' first used.
            If (Me.authenticateDialogOperationCompleted Is Nothing) Then
                Me.authenticateDialogOperationCompleted = AddressOf Me.OnauthenticateDialogOperationCompleted
            End If
            ' The base class posts the completion to this callback through the synchronization
            ' context that was current when the call started, so the event is normally raised on
            ' that same context.
            Me.InvokeAsync("authenticateDialog", New Object() {cardToken, produktInfo, extUID, pushMessageEnabled, pushMessageEnabledSpecified}, Me.authenticateDialogOperationCompleted, userState)
        End Sub
        
        Private Sub OnauthenticateDialogOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing field; with no subscribed handler the result is
            ' simply dropped.
            If (Not (Me.authenticateDialogCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs here, typed only as
                ' Object because of the SendOrPostCallback signature.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState move into the typed args, whose Result
                ' property rethrows the error when read.
                RaiseEvent authenticateDialogCompleted(Me, New authenticateDialogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.auth.client.chipkarte.at", ResponseNamespace:="http://soap.auth.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function authenticateDialogEnt(ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal vpNummer As String, ByVal pushMessageEnabled As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal pushMessageEnabledSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> dialogData
            ' Blocking variant that sends vpNummer in place of a card token; the five arguments
            ' are mapped to the parameters by position, and the Specified flag controls whether
            ' pushMessageEnabled is sent.
            Dim results() As Object = Me.Invoke("authenticateDialogEnt", New Object() {produktInfo, extUID, vpNummer, pushMessageEnabled, pushMessageEnabledSpecified})
            ' Element 0 is the dialogData return value; faults are thrown by Invoke before this
            ' line is reached.
            Return CType(results(0),dialogData)
        End Function
        
        '''<remarks/>
        Public Function BeginauthenticateDialogEnt(ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal vpNummer As String, ByVal pushMessageEnabled As Boolean, ByVal pushMessageEnabledSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start; pair it with EndauthenticateDialogEnt using the returned
            ' IAsyncResult.
            Return Me.BeginInvoke("authenticateDialogEnt", New Object() {produktInfo, extUID, vpNummer, pushMessageEnabled, pushMessageEnabledSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndauthenticateDialogEnt(ByVal asyncResult As System.IAsyncResult) As dialogData
            ' Blocks until the call ends and rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),dialogData)
        End Function
        
        '''<remarks/>
        Public Overloads Sub authenticateDialogEntAsync(ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal vpNummer As String, ByVal pushMessageEnabled As Boolean, ByVal pushMessageEnabledSpecified As Boolean)
            ' Passes Nothing as userState.
            Me.authenticateDialogEntAsync(produktInfo, extUID, vpNummer, pushMessageEnabled, pushMessageEnabledSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub authenticateDialogEntAsync(ByVal produktInfo As produktInfo, ByVal extUID As String, ByVal vpNummer As String, ByVal pushMessageEnabled As Boolean, ByVal pushMessageEnabledSpecified As Boolean, ByVal userState As Object)
            ' Lazily creates and caches the completion callback for this operation.
            If (Me.authenticateDialogEntOperationCompleted Is Nothing) Then
                Me.authenticateDialogEntOperationCompleted = AddressOf Me.OnauthenticateDialogEntOperationCompleted
            End If
            ' Completion is routed to OnauthenticateDialogEntOperationCompleted through the cached
            ' callback.
            Me.InvokeAsync("authenticateDialogEnt", New Object() {produktInfo, extUID, vpNummer, pushMessageEnabled, pushMessageEnabledSpecified}, Me.authenticateDialogEntOperationCompleted, userState)
        End Sub
        
        Private Sub OnauthenticateDialogEntOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.authenticateDialogEntCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data into the operation-specific args type.
                RaiseEvent authenticateDialogEntCompleted(Me, New authenticateDialogEntCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.auth.client.chipkarte.at", ResponseNamespace:="http://soap.auth.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub closeDialog(ByVal dialogId As String)
            ' The operation returns no value, so the array from Invoke is ignored; failures still
            ' surface as exceptions.
            Me.Invoke("closeDialog", New Object() {dialogId})
        End Sub
        
        '''<remarks/>
        Public Function BegincloseDialog(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Start of the Begin/End pair for closeDialog.
            Return Me.BeginInvoke("closeDialog", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndcloseDialog(ByVal asyncResult As System.IAsyncResult)
            ' Called only to wait for completion and to surface errors; there is no result.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub closeDialogAsync(ByVal dialogId As String)
            ' Overload without userState.
            Me.closeDialogAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub closeDialogAsync(ByVal dialogId As String, ByVal userState As Object)
            ' Lazy creation of the cached callback, as for the other operations.
            If (Me.closeDialogOperationCompleted Is Nothing) Then
                Me.closeDialogOperationCompleted = AddressOf Me.OncloseDialogOperationCompleted
            End If
            ' The single dialogId argument is wrapped in an array for the base class.
            Me.InvokeAsync("closeDialog", New Object() {dialogId}, Me.closeDialogOperationCompleted, userState)
        End Sub
        
        Private Sub OncloseDialogOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.closeDialogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value, the plain AsyncCompletedEventArgs is enough; handlers read
                ' only Error, Cancelled and UserState.
                RaiseEvent closeDialogCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.auth.client.chipkarte.at", ResponseNamespace:="http://soap.auth.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setDialogAddress(ByVal dialogId As String, ByVal ordinationId As String, ByVal taetigkeitsBereichId As String, ByVal elgaRolle As String, ByVal gdaMa As gdaMa, ByVal prozess As String)
            ' Six positional arguments; gdaMa is serialized as a nested element whose string
            ' members are left out when they are Nothing.
            Me.Invoke("setDialogAddress", New Object() {dialogId, ordinationId, taetigkeitsBereichId, elgaRolle, gdaMa, prozess})
        End Sub
        
        '''<remarks/>
        Public Function BeginsetDialogAddress(ByVal dialogId As String, ByVal ordinationId As String, ByVal taetigkeitsBereichId As String, ByVal elgaRolle As String, ByVal gdaMa As gdaMa, ByVal prozess As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start; finish with EndsetDialogAddress.
            Return Me.BeginInvoke("setDialogAddress", New Object() {dialogId, ordinationId, taetigkeitsBereichId, elgaRolle, gdaMa, prozess}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndsetDialogAddress(ByVal asyncResult As System.IAsyncResult)
            ' Waits for the call and rethrows its failure; there is no result.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setDialogAddressAsync(ByVal dialogId As String, ByVal ordinationId As String, ByVal taetigkeitsBereichId As String, ByVal elgaRolle As String, ByVal gdaMa As gdaMa, ByVal prozess As String)
            ' Passes Nothing as userState.
            Me.setDialogAddressAsync(dialogId, ordinationId, taetigkeitsBereichId, elgaRolle, gdaMa, prozess, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setDialogAddressAsync(ByVal dialogId As String, ByVal ordinationId As String, ByVal taetigkeitsBereichId As String, ByVal elgaRolle As String, ByVal gdaMa As gdaMa, ByVal prozess As String, ByVal userState As Object)
            ' Creates the completion callback once and caches it.
            If (Me.setDialogAddressOperationCompleted Is Nothing) Then
                Me.setDialogAddressOperationCompleted = AddressOf Me.OnsetDialogAddressOperationCompleted
            End If
            ' Argument order must stay the same as in the blocking variant.
            Me.InvokeAsync("setDialogAddress", New Object() {dialogId, ordinationId, taetigkeitsBereichId, elgaRolle, gdaMa, prozess}, Me.setDialogAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetDialogAddressOperationCompleted(ByVal arg As Object)
            ' Drops the completion when nobody listens.
            If (Not (Me.setDialogAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with closeDialog, the completion carries only error, cancellation and
                ' userState.
                RaiseEvent setDialogAddressCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which finds the pending InvokeAsync call by its
            ' userState and completes it as cancelled, so Result then throws for typed args and
            ' Cancelled is True for all of them.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Partial Public Class produktInfo
        
        ''' <summary>
        ''' Left out of the serialized XML when Nothing.
        ''' </summary>
        Private herstellerIdField As String
        
        ''' <summary>
        ''' A value type cannot be Nothing, so whether it is sent depends on produktIdFieldSpecified
        ''' instead.
        ''' </summary>
        Private produktIdField As Integer
        
        ''' <summary>
        ''' Must be set to True for produktId to be written; a value of 0 with this flag False is
        ''' not sent at all, and on reading it is set only when the element was present.
        ''' </summary>
        Private produktIdFieldSpecified As Boolean
        
        Private produktVersionField As String
        
        '''<remarks/>
        Public Property herstellerId() As String
            Get
                Return Me.herstellerIdField
            End Get
            Set
                Me.herstellerIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property produktId() As Integer
            Get
                Return Me.produktIdField
            End Get
            Set
                Me.produktIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property produktIdSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; the serializer uses it only as
                ' the on/off switch for produktId.
                Return Me.produktIdFieldSpecified
            End Get
            Set
                Me.produktIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property produktVersion() As String
            Get
                ' Kept as free text; no version format is checked here.
                Return Me.produktVersionField
            End Get
            Set
                Me.produktVersionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Partial Public Class gdaMa
        
        ''' <summary>
        ''' All five name parts are strings, each left out of the XML when Nothing; no member here
        ''' needs a Specified flag.
        ''' </summary>
        Private nachnameField As String
        
        Private titelHintenField As String
        
        Private titelVorneField As String
        
        Private vornameField As String
        
        Private zusatzinfoField As String
        
        '''<remarks/>
        Public Property nachname() As String
            Get
                Return Me.nachnameField
            End Get
            Set
                Me.nachnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property titelHinten() As String
            Get
                Return Me.titelHintenField
            End Get
            Set
                Me.titelHintenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property titelVorne() As String
            Get
                Return Me.titelVorneField
            End Get
            Set
                Me.titelVorneField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set
                Me.vornameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zusatzinfo() As String
            Get
                Return Me.zusatzinfoField
            End Get
            Set
                Me.zusatzinfoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Partial Public Class taetigkeitsBereich
        
        ''' <summary>
        ''' Plain string record; members left as Nothing are not written.
        ''' </summary>
        Private idField As String
        
        Private codeField As String
        
        Private anzeigeTextField As String
        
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
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property anzeigeText() As String
            Get
                Return Me.anzeigeTextField
            End Get
            Set
                Me.anzeigeTextField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Partial Public Class ordination
        
        Private bezirkField As String
        
        Private bundeslandCodeField As String
        
        Private landCodeField As String
        
        Private ordinationIdField As String
        
        ''' <summary>
        ''' Long value paired with a Specified flag, so a number of 0 can be told apart from no
        ''' number.
        ''' </summary>
        Private ordinationNumberField As Long
        
        ''' <summary>
        ''' Must be True for ordinationNumber to be serialized; after reading it shows whether the
        ''' element was present.
        ''' </summary>
        Private ordinationNumberFieldSpecified As Boolean
        
        Private postleitzahlField As String
        
        Private stadtField As String
        
        Private strasseField As String
        
        ''' <summary>
        ''' Boolean without a usable Nothing state; whether it is sent depends on
        ''' uebersiedelnFieldSpecified.
        ''' </summary>
        Private uebersiedelnField As Boolean
        
        ''' <summary>
        ''' Without this flag, False and "not sent" would look the same.
        ''' </summary>
        Private uebersiedelnFieldSpecified As Boolean
        
        ''' <summary>
        ''' The date is kept as text exactly as received; no parsing or format check happens here.
        ''' </summary>
        Private uebersiedelnDateField As String
        
        Private vorgaengerOrdinationIdField As String
        
        ''' <summary>
        ''' Written as repeated taetigkeitsBereich elements directly under ordination, with no
        ''' wrapper element.
        ''' </summary>
        Private taetigkeitsBereichField() As taetigkeitsBereich
        
        '''<remarks/>
        Public Property bezirk() As String
            Get
                Return Me.bezirkField
            End Get
            Set
                Me.bezirkField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bundeslandCode() As String
            Get
                Return Me.bundeslandCodeField
            End Get
            Set
                Me.bundeslandCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property landCode() As String
            Get
                Return Me.landCodeField
            End Get
            Set
                Me.landCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordinationId() As String
            Get
                Return Me.ordinationIdField
            End Get
            Set
                Me.ordinationIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ordinationNumber() As Long
            Get
                Return Me.ordinationNumberField
            End Get
            Set
                Me.ordinationNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ordinationNumberSpecified() As Boolean
            Get
                Return Me.ordinationNumberFieldSpecified
            End Get
            Set
                Me.ordinationNumberFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property postleitzahl() As String
            Get
                Return Me.postleitzahlField
            End Get
            Set
                Me.postleitzahlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property stadt() As String
            Get
                Return Me.stadtField
            End Get
            Set
                Me.stadtField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strasse() As String
            Get
                Return Me.strasseField
            End Get
            Set
                Me.strasseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property uebersiedeln() As Boolean
            Get
                Return Me.uebersiedelnField
            End Get
            Set
                Me.uebersiedelnField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property uebersiedelnSpecified() As Boolean
            Get
                Return Me.uebersiedelnFieldSpecified
            End Get
            Set
                Me.uebersiedelnFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property uebersiedelnDate() As String
            Get
                Return Me.uebersiedelnDateField
            End Get
            Set
                Me.uebersiedelnDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property vorgaengerOrdinationId() As String
            Get
                Return Me.vorgaengerOrdinationIdField
            End Get
            Set
                Me.vorgaengerOrdinationIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("taetigkeitsBereich", IsNullable:=true)>  _
        Public Property taetigkeitsBereich() As taetigkeitsBereich()
            Get
                Return Me.taetigkeitsBereichField
            End Get
            Set
                Me.taetigkeitsBereichField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.auth.client.chipkarte.at")>  _
    Partial Public Class authenticationStatus
        
        ''' <summary>
        ''' Integer paired with a Specified flag, so a count of 0 can be told apart from a missing
        ''' count.
        ''' </summary>
        Private failedPINAttemptsField As Integer
        
        ''' <summary>
        ''' True only when failedPINAttempts was present in the response, or when the caller sets it
        ''' so that the value is sent.
        ''' </summary>
        Private failedPINAttemptsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Kept as unparsed text, as in ordination.uebersiedelnDate.
        ''' </summary>
        Private lastLoginDateField As String
        
        '''<remarks/>
        Public Property failedPINAttempts() As Integer
            Get
                Return Me.failedPINAttemptsField
            End Get
            Set
                Me.failedPINAttemptsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property failedPINAttemptsSpecified() As Boolean
            Get
                Return Me.failedPINAttemptsFieldSpecified
            End Get
            Set
                Me.failedPINAttemptsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property lastLoginDate() As String
            Get
                Return Me.lastLoginDateField
            End Get
            Set
                Me.lastLoginDateField = value
            End Set
        End Property
    End Class
    
End Namespace
