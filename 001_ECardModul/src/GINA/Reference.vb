' A client proxy for one SOAP service: each remote operation can be called in three ways, each of
' which ends up in the base class's request machinery under the operation's name. The three ways
' are a blocking call (Invoke), a Begin/End pair that wraps BeginInvoke and EndInvoke, and an
' event-based Async overload that completes by raising a Completed event. Arguments travel as a
' positional object array and are serialized as wrapped, literal XML in the service namespace.
' Replies come back as an object array whose first slot is cast to the declared return type. The
' plain data classes at the end are the XML shapes the serializer fills from responses.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GINA
    
    ''' <summary>
    ''' The binding attribute gives the SOAP binding name and namespace that every operation below
    ''' is sent under, and DebuggerStepThrough makes the debugger step over this class's methods
    ''' rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="gina_1Binding", [Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class GinaService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these delegate fields starts as Nothing and is created the first time its Async
        ''' overload runs, then reused by every later call of that operation on this instance.
        ''' </summary>
        Private connectivityCheckAvailableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCardReadersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getFreeDialogsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getGinaAndServiceavailabilityInformationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getGinaSoftwareVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private releaseCardReaderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setCardReaderOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' Setting Url after the base constructor overrides any default the base set; callers
            ' can still assign a different Url before the first call.
            MyBase.New
            ' The default endpoint is on the local host, so a service must be listening there
            ' unless Url is changed.
            Me.Url = "https://localhost/gina/1"
        End Sub
        
        '''<remarks/>
        Public Event connectivityCheckAvailableCompleted As connectivityCheckAvailableCompletedEventHandler
        
        '''<remarks/>
        Public Event getCardReadersCompleted As getCardReadersCompletedEventHandler
        
        '''<remarks/>
        Public Event getFreeDialogsCompleted As getFreeDialogsCompletedEventHandler
        
        '''<remarks/>
        Public Event getGinaAndServiceavailabilityInformationCompleted As getGinaAndServiceavailabilityInformationCompletedEventHandler
        
        '''<remarks/>
        Public Event getGinaSoftwareVersionCompleted As getGinaSoftwareVersionCompletedEventHandler
        
        '''<remarks/>
        Public Event releaseCardReaderCompleted As releaseCardReaderCompletedEventHandler
        
        '''<remarks/>
        Public Event setCardReaderCompleted As setCardReaderCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function connectivityCheckAvailable() As <System.Xml.Serialization.XmlElementAttribute("return")> Boolean
            ' New Object(-1) {} has upper bound -1 and length 0, so the operation is sent with no
            ' parameters.
            Dim results() As Object = Me.Invoke("connectivityCheckAvailable", New Object(-1) {})
            ' Slot 0 of the results array holds the unwrapped return element; any further slots
            ' would hold out parameters, and this operation declares none.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginconnectivityCheckAvailable(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once; the caller must pass the returned IAsyncResult to
            ' EndconnectivityCheckAvailable to get the value or any error.
            Return Me.BeginInvoke("connectivityCheckAvailable", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndconnectivityCheckAvailable(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke waits for the call if it has not finished and rethrows any failure, so an
            ' error surfaces here rather than in BeginconnectivityCheckAvailable.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub connectivityCheckAvailableAsync()
            ' Passing Nothing as userState means this call cannot be told apart from other pending
            ' calls of the same operation when completions arrive or when CancelAsync is used.
            Me.connectivityCheckAvailableAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub connectivityCheckAvailableAsync(ByVal userState As Object)
            ' Lazy creation means that repeated Async calls reuse one delegate instead of
            ' allocating a new one each time.
            If (Me.connectivityCheckAvailableOperationCompleted Is Nothing) Then
                Me.connectivityCheckAvailableOperationCompleted = AddressOf Me.OnconnectivityCheckAvailableOperationCompleted
            End If
            ' The completion delegate is posted through the base class's async operation, so it
            ' normally runs on the synchronization context of the calling thread, such as a UI
            ' thread.
            Me.InvokeAsync("connectivityCheckAvailable", New Object(-1) {}, Me.connectivityCheckAvailableOperationCompleted, userState)
        End Sub
        
        Private Sub OnconnectivityCheckAvailableOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing while no handler is attached, so
            ' with no listener the completion is dropped without a cast or an allocation.
            If (Not (Me.connectivityCheckAvailableCompletedEvent) Is Nothing) Then
                ' The base class hands the completion over as Object; it is cast to
                ' InvokeCompletedEventArgs to reach Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation do not throw here; they are carried in the event args,
                ' so handlers should check Error and Cancelled before using any result.
                RaiseEvent connectivityCheckAvailableCompleted(Me, New connectivityCheckAvailableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCardReaders() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> cardReader()
            ' The reader array is deserialized from repeated return elements in the response.
            Dim results() As Object = Me.Invoke("getCardReaders", New Object(-1) {})
            ' The return element is marked nullable, so callers should allow for Nothing as well
            ' as for an empty array.
            Return CType(results(0),cardReader())
        End Function
        
        '''<remarks/>
        Public Function BegingetCardReaders(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asynchronous reader list is collected with EndgetCardReaders using the
            ' IAsyncResult returned here.
            Return Me.BeginInvoke("getCardReaders", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetCardReaders(ByVal asyncResult As System.IAsyncResult) As cardReader()
            ' The cast assumes that slot 0 holds a cardReader array; a failed call throws from
            ' EndInvoke before this line is reached.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cardReader())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCardReadersAsync()
            Me.getCardReadersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCardReadersAsync(ByVal userState As Object)
            ' The guard is the same as in the other Async overloads: the delegate is built once
            ' and cached in its field.
            If (Me.getCardReadersOperationCompleted Is Nothing) Then
                Me.getCardReadersOperationCompleted = AddressOf Me.OngetCardReadersOperationCompleted
            End If
            Me.InvokeAsync("getCardReaders", New Object(-1) {}, Me.getCardReadersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCardReadersOperationCompleted(ByVal arg As Object)
            ' No listener on getCardReadersCompleted means that the results of the finished call
            ' are simply discarded.
            If (Not (Me.getCardReadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCardReadersCompleted(Me, New getCardReadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getFreeDialogs() As <System.Xml.Serialization.XmlElementAttribute("return")> dialogsInfo
            ' The call is sent without parameters; the reply is deserialized into a dialogsInfo
            ' object.
            Dim results() As Object = Me.Invoke("getFreeDialogs", New Object(-1) {})
            ' A missing or nil return element would leave slot 0 as Nothing, and then this cast
            ' yields Nothing instead of failing.
            Return CType(results(0),dialogsInfo)
        End Function
        
        '''<remarks/>
        Public Function BegingetFreeDialogs(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getFreeDialogs", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetFreeDialogs(ByVal asyncResult As System.IAsyncResult) As dialogsInfo
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),dialogsInfo)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getFreeDialogsAsync()
            Me.getFreeDialogsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getFreeDialogsAsync(ByVal userState As Object)
            If (Me.getFreeDialogsOperationCompleted Is Nothing) Then
                Me.getFreeDialogsOperationCompleted = AddressOf Me.OngetFreeDialogsOperationCompleted
            End If
            Me.InvokeAsync("getFreeDialogs", New Object(-1) {}, Me.getFreeDialogsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetFreeDialogsOperationCompleted(ByVal arg As Object)
            ' The handler check and event raising follow the same pattern as the other completion
            ' callbacks in this class.
            If (Not (Me.getFreeDialogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getFreeDialogsCompleted(Me, New getFreeDialogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getGinaAndServiceavailabilityInformation() As <System.Xml.Serialization.XmlElementAttribute("return")> statusInformationen
            ' The call has no parameters and returns a statusInformationen object that is read
            ' from slot 0 below.
            Dim results() As Object = Me.Invoke("getGinaAndServiceavailabilityInformation", New Object(-1) {})
            Return CType(results(0),statusInformationen)
        End Function
        
        '''<remarks/>
        Public Function BegingetGinaAndServiceavailabilityInformation(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The caller must later pass the returned handle to
            ' EndgetGinaAndServiceavailabilityInformation to obtain the status object.
            Return Me.BeginInvoke("getGinaAndServiceavailabilityInformation", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetGinaAndServiceavailabilityInformation(ByVal asyncResult As System.IAsyncResult) As statusInformationen
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),statusInformationen)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getGinaAndServiceavailabilityInformationAsync()
            Me.getGinaAndServiceavailabilityInformationAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getGinaAndServiceavailabilityInformationAsync(ByVal userState As Object)
            If (Me.getGinaAndServiceavailabilityInformationOperationCompleted Is Nothing) Then
                Me.getGinaAndServiceavailabilityInformationOperationCompleted = AddressOf Me.OngetGinaAndServiceavailabilityInformationOperationCompleted
            End If
            ' userState is passed through unchanged and comes back in the completion event's
            ' UserState property.
            Me.InvokeAsync("getGinaAndServiceavailabilityInformation", New Object(-1) {}, Me.getGinaAndServiceavailabilityInformationOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGinaAndServiceavailabilityInformationOperationCompleted(ByVal arg As Object)
            If (Not (Me.getGinaAndServiceavailabilityInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGinaAndServiceavailabilityInformationCompleted(Me, New getGinaAndServiceavailabilityInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getGinaSoftwareVersion() As <System.Xml.Serialization.XmlElementAttribute("return")> ginaVersion
            ' The reply is deserialized into a ginaVersion, whose two String properties are filled
            ' from same-named elements.
            Dim results() As Object = Me.Invoke("getGinaSoftwareVersion", New Object(-1) {})
            Return CType(results(0),ginaVersion)
        End Function
        
        '''<remarks/>
        Public Function BegingetGinaSoftwareVersion(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getGinaSoftwareVersion", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetGinaSoftwareVersion(ByVal asyncResult As System.IAsyncResult) As ginaVersion
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ginaVersion)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getGinaSoftwareVersionAsync()
            Me.getGinaSoftwareVersionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getGinaSoftwareVersionAsync(ByVal userState As Object)
            If (Me.getGinaSoftwareVersionOperationCompleted Is Nothing) Then
                Me.getGinaSoftwareVersionOperationCompleted = AddressOf Me.OngetGinaSoftwareVersionOperationCompleted
            End If
            ' The same cached-delegate approach is used; completion is delivered through
            ' OngetGinaSoftwareVersionOperationCompleted.
            Me.InvokeAsync("getGinaSoftwareVersion", New Object(-1) {}, Me.getGinaSoftwareVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGinaSoftwareVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.getGinaSoftwareVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGinaSoftwareVersionCompleted(Me, New getGinaSoftwareVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub releaseCardReader(ByVal cardReaderId As String)
            ' This operation returns nothing, so the array from Invoke is ignored; a SOAP fault
            ' still raises an exception from this call.
            Me.Invoke("releaseCardReader", New Object() {cardReaderId})
        End Sub
        
        '''<remarks/>
        Public Function BeginreleaseCardReader(ByVal cardReaderId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' cardReaderId is the only element of the parameter array and is sent as the single
            ' wrapped parameter.
            Return Me.BeginInvoke("releaseCardReader", New Object() {cardReaderId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndreleaseCardReader(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke is called even though nothing is returned, because it completes the call
            ' and rethrows any failure from the service.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub releaseCardReaderAsync(ByVal cardReaderId As String)
            Me.releaseCardReaderAsync(cardReaderId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub releaseCardReaderAsync(ByVal cardReaderId As String, ByVal userState As Object)
            If (Me.releaseCardReaderOperationCompleted Is Nothing) Then
                Me.releaseCardReaderOperationCompleted = AddressOf Me.OnreleaseCardReaderOperationCompleted
            End If
            ' The parameter array is built anew on each call, so later changes to the caller's
            ' variable do not affect a call that is already pending.
            Me.InvokeAsync("releaseCardReader", New Object() {cardReaderId}, Me.releaseCardReaderOperationCompleted, userState)
        End Sub
        
        Private Sub OnreleaseCardReaderOperationCompleted(ByVal arg As Object)
            If (Not (Me.releaseCardReaderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result to pass on, so the plain AsyncCompletedEventArgs carries only
                ' Error, Cancelled and UserState.
                RaiseEvent releaseCardReaderCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.gina.client.chipkarte.at", ResponseNamespace:="http://soap.gina.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub setCardReader(ByVal dialogId As String, ByVal cardReaderId As String)
            ' The array is matched to the wrapped parameter elements by position, so dialogId must
            ' stay first and cardReaderId second; swapping them would send each value under the
            ' other element name.
            Me.Invoke("setCardReader", New Object() {dialogId, cardReaderId})
        End Sub
        
        '''<remarks/>
        Public Function BeginsetCardReader(ByVal dialogId As String, ByVal cardReaderId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin variant takes the same two strings in the same order as the blocking call.
            Return Me.BeginInvoke("setCardReader", New Object() {dialogId, cardReaderId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndsetCardReader(ByVal asyncResult As System.IAsyncResult)
            ' The outcome of a setCardReader started with BeginsetCardReader is only observed by
            ' calling this method; an error surfaces here.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setCardReaderAsync(ByVal dialogId As String, ByVal cardReaderId As String)
            Me.setCardReaderAsync(dialogId, cardReaderId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setCardReaderAsync(ByVal dialogId As String, ByVal cardReaderId As String, ByVal userState As Object)
            If (Me.setCardReaderOperationCompleted Is Nothing) Then
                Me.setCardReaderOperationCompleted = AddressOf Me.OnsetCardReaderOperationCompleted
            End If
            ' The positional order of the two strings must match the blocking setCardReader call.
            Me.InvokeAsync("setCardReader", New Object() {dialogId, cardReaderId}, Me.setCardReaderOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetCardReaderOperationCompleted(ByVal arg As Object)
            If (Not (Me.setCardReaderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like releaseCardReader, this operation has no return value, so only the
                ' completion status and userState reach handlers.
                RaiseEvent setCardReaderCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base method under the same signature, and the call just forwards
            ' to it; pending InvokeAsync calls started with an equal userState are cancelled and
            ' complete with Cancelled set.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class cardReader
        
        ''' <summary>
        ''' A Nothing value here is left out of serialized XML; on deserialization it stays Nothing
        ''' when the element is absent.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class ginaVersion
        
        ''' <summary>
        ''' softwareVersion and typ are independent strings; either one can be Nothing when the
        ''' response omits its element.
        ''' </summary>
        Private softwareVersionField As String
        
        Private typField As String
        
        '''<remarks/>
        Public Property softwareVersion() As String
            Get
                Return Me.softwareVersionField
            End Get
            Set
                Me.softwareVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property typ() As String
            Get
                Return Me.typField
            End Get
            Set
                Me.typField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class serviceStatusInformation
        
        Private hinweisAktionField As String
        
        Private hinweisZusatzField As String
        
        ''' <summary>
        ''' Boolean cannot be Nothing, so an absent element and an explicit false both read as False
        ''' here; modusFieldSpecified is what tells them apart.
        ''' </summary>
        Private modusField As Boolean
        
        ''' <summary>
        ''' By the XmlSerializer Specified convention, this flag is set to True when modus is
        ''' present in the XML, and modus is only written out when the flag is True.
        ''' </summary>
        Private modusFieldSpecified As Boolean
        
        Private modusTextField As String
        
        Private serviceNameField As String
        
        '''<remarks/>
        Public Property hinweisAktion() As String
            Get
                Return Me.hinweisAktionField
            End Get
            Set
                Me.hinweisAktionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property hinweisZusatz() As String
            Get
                Return Me.hinweisZusatzField
            End Get
            Set
                Me.hinweisZusatzField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property modus() As Boolean
            Get
                Return Me.modusField
            End Get
            Set
                ' Setting modus does not set modusSpecified, so a caller that serializes this
                ' object must also set modusSpecified to True or the value is left out.
                Me.modusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property modusSpecified() As Boolean
            Get
                Return Me.modusFieldSpecified
            End Get
            Set
                Me.modusFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property modusText() As String
            Get
                Return Me.modusTextField
            End Get
            Set
                Me.modusTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property serviceName() As String
            Get
                Return Me.serviceNameField
            End Get
            Set
                Me.serviceNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.gina.client.chipkarte.at")>  _
    Public Class ginaInfo
        
        ''' <summary>
        ''' All three ginaInfo fields are plain strings copied through unchanged, with no format
        ''' checks; an absent element leaves a field as Nothing.
        ''' </summary>
        Private dnsNameField As String
        
        Private ipAdresseField As String
        
        Private produktVersionField As String
        
        '''<remarks/>
        Public Property dnsName() As String
            Get
                Return Me.dnsNameField
            End Get
            Set
                Me.dnsNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ipAdresse() As String
            Get
                Return Me.ipAdresseField
            End Get
            Set
                ' No parsing or validation is done on ipAdresse, so any string the service sends
                ' is stored as it is.
                Me.ipAdresseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property produktVersion() As String
            Get
                Return Me.produktVersionField
            End Get
            Set
                Me.produktVersionField = value
            End Set
        End Property
    End Class
    
End Namespace
