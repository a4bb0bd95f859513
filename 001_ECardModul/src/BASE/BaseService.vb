' Client proxy for a SOAP web service: it turns typed method calls into SOAP requests through the
' SoapHttpClientProtocol base class and hands back the typed replies. Each remote operation comes
' in three forms: a blocking call, a Begin/End pair built on IAsyncResult, and an event-based
' Async call that later raises a matching Completed event. All three forms pass the operation's
' name as a string to the base class, which finds the blocking method with that name and uses its
' SOAP attributes and parameter list to build the message. The instance shares its Url and its
' cached completion delegates across calls. A Begin call must be matched by the End call for the
' same IAsyncResult, because that is where results and faults come back.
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
    ''' The binding attribute ties this proxy to one named SOAP binding and XML namespace, which
    ''' every request uses. DebuggerStepThrough makes the debugger step over these members.
    ''' DesignerCategory "code" stops Visual Studio from opening the class in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="base_16Binding", [Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class BaseService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion delegate for the event-based checkStatus call. It starts as Nothing
        ''' and is created on the first checkStatusAsync call, then reused. The other
        ''' OperationCompleted fields below follow the same pattern, one per operation.
        ''' </summary>
        Private checkStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private commonTypesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getBerechtigungenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getFachgebieteByOrdIdOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getMinMsgPollingIntervallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getVertraegeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pollMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private uebersiedelnOrdinationOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Sets a default endpoint. Callers can assign the inherited Url property before any
            ' call to reach a different server, and every later call on this instance uses the new
            ' value.
            Me.Url = "https://localhost/base/16"
        End Sub
        
        '''<remarks/>
        Public Event checkStatusCompleted As checkStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event commonTypesCompleted As commonTypesCompletedEventHandler
        
        '''<remarks/>
        Public Event getBerechtigungenCompleted As getBerechtigungenCompletedEventHandler
        
        '''<remarks/>
        Public Event getFachgebieteByOrdIdCompleted As getFachgebieteByOrdIdCompletedEventHandler
        
        '''<remarks/>
        Public Event getMessagesCompleted As getMessagesCompletedEventHandler
        
        '''<remarks/>
        Public Event getMinMsgPollingIntervallCompleted As getMinMsgPollingIntervallCompletedEventHandler
        
        '''<remarks/>
        Public Event getVertraegeCompleted As getVertraegeCompletedEventHandler
        
        '''<remarks/>
        Public Event pollMessagesCompleted As pollMessagesCompletedEventHandler
        
        '''<remarks/>
        Public Event uebersiedelnOrdinationCompleted As uebersiedelnOrdinationCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkStatus(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> [property]()
            ' The string must match the name of this method, because Invoke reads the SOAP
            ' attributes and the parameter order from the method with that name. Each element of
            ' the argument array is matched by position to a parameter, and the deserialized reply
            ' comes back as an object array with the return value at index 0.
            Dim results() As Object = Me.Invoke("checkStatus", New Object() {dialogId})
            ' The reply element is nullable, so a nil result arrives as Nothing and CType returns
            ' Nothing, not an empty array. Callers need to check for Nothing before indexing.
            Return CType(results(0),[property]())
        End Function
        
        '''<remarks/>
        Public Function BegincheckStatus(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same operation without blocking and reuses the checkStatus metadata
            ' through the shared name string. The IAsyncResult it returns must later be passed to
            ' EndcheckStatus, or the result and any fault are never collected.
            Return Me.BeginInvoke("checkStatus", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndcheckStatus(ByVal asyncResult As System.IAsyncResult) As [property]()
            ' EndInvoke waits if the call is still running. A SOAP fault or transport error is
            ' thrown here, not in BegincheckStatus.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),[property]())
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkStatusAsync(ByVal dialogId As String)
            ' Passes Nothing as userState, so this call has no token that could later pick it out
            ' for CancelAsync.
            Me.checkStatusAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkStatusAsync(ByVal dialogId As String, ByVal userState As Object)
            ' Lazy creation means a delegate is allocated only for operations that are actually
            ' called asynchronously. Because the same delegate is reused, every checkStatusAsync
            ' call is routed to the same handler.
            If (Me.checkStatusOperationCompleted Is Nothing) Then
                Me.checkStatusOperationCompleted = AddressOf Me.OncheckStatusOperationCompleted
            End If
            ' InvokeAsync returns at once. When the call finishes, the base class runs the
            ' callback through the SynchronizationContext that was current when the call started,
            ' so in a UI application the Completed event is raised on the calling thread.
            Me.InvokeAsync("checkStatus", New Object() {dialogId}, Me.checkStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckStatusOperationCompleted(ByVal arg As Object)
            ' checkStatusCompletedEvent is the backing delegate that Visual Basic creates for the
            ' event. When no handler is attached, the event-argument object is never built.
            If (Not (Me.checkStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array, plus Error, Cancelled and UserState, is passed into the
                ' typed event args, so handlers find the return value, the fault and the caller's
                ' token on one object.
                RaiseEvent checkStatusCompleted(Me, New checkStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub commonTypes(ByVal svt As svtProperty)
            ' The operation returns nothing, so the array from Invoke is ignored. A SOAP fault
            ' still throws from this call.
            Me.Invoke("commonTypes", New Object() {svt})
        End Sub
        
        '''<remarks/>
        Public Function BegincommonTypes(ByVal svt As svtProperty, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("commonTypes", New Object() {svt}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndcommonTypes(ByVal asyncResult As System.IAsyncResult)
            ' EndcommonTypes has no value to return, but it still has to be called so that a
            ' failure of the operation comes to light.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub commonTypesAsync(ByVal svt As svtProperty)
            Me.commonTypesAsync(svt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub commonTypesAsync(ByVal svt As svtProperty, ByVal userState As Object)
            If (Me.commonTypesOperationCompleted Is Nothing) Then
                Me.commonTypesOperationCompleted = AddressOf Me.OncommonTypesOperationCompleted
            End If
            Me.InvokeAsync("commonTypes", New Object() {svt}, Me.commonTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OncommonTypesOperationCompleted(ByVal arg As Object)
            If (Not (Me.commonTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result exists, so the plain AsyncCompletedEventArgs is enough. It carries
                ' only the error, the cancel flag and the user state.
                RaiseEvent commonTypesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getBerechtigungen(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> String()
            ' Returns the reply as a string array. Like checkStatus, a nil reply becomes Nothing.
            Dim results() As Object = Me.Invoke("getBerechtigungen", New Object() {dialogId})
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Function BegingetBerechtigungen(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getBerechtigungen", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetBerechtigungen(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getBerechtigungenAsync(ByVal dialogId As String)
            Me.getBerechtigungenAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getBerechtigungenAsync(ByVal dialogId As String, ByVal userState As Object)
            If (Me.getBerechtigungenOperationCompleted Is Nothing) Then
                Me.getBerechtigungenOperationCompleted = AddressOf Me.OngetBerechtigungenOperationCompleted
            End If
            Me.InvokeAsync("getBerechtigungen", New Object() {dialogId}, Me.getBerechtigungenOperationCompleted, userState)
        End Sub
        
        Private Sub OngetBerechtigungenOperationCompleted(ByVal arg As Object)
            If (Not (Me.getBerechtigungenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getBerechtigungenCompleted(Me, New getBerechtigungenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getFachgebieteByOrdId(ByVal dialogId As String, ByVal ordId As String, ByVal taetigkeitsBereichId As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> baseProperty()
            ' The three identifiers are sent in the order the signature declares them. Changing
            ' the order here without changing the method signature would put values into the wrong
            ' SOAP elements.
            Dim results() As Object = Me.Invoke("getFachgebieteByOrdId", New Object() {dialogId, ordId, taetigkeitsBereichId})
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetFachgebieteByOrdId(ByVal dialogId As String, ByVal ordId As String, ByVal taetigkeitsBereichId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getFachgebieteByOrdId", New Object() {dialogId, ordId, taetigkeitsBereichId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetFachgebieteByOrdId(ByVal asyncResult As System.IAsyncResult) As baseProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getFachgebieteByOrdIdAsync(ByVal dialogId As String, ByVal ordId As String, ByVal taetigkeitsBereichId As String)
            Me.getFachgebieteByOrdIdAsync(dialogId, ordId, taetigkeitsBereichId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getFachgebieteByOrdIdAsync(ByVal dialogId As String, ByVal ordId As String, ByVal taetigkeitsBereichId As String, ByVal userState As Object)
            If (Me.getFachgebieteByOrdIdOperationCompleted Is Nothing) Then
                Me.getFachgebieteByOrdIdOperationCompleted = AddressOf Me.OngetFachgebieteByOrdIdOperationCompleted
            End If
            Me.InvokeAsync("getFachgebieteByOrdId", New Object() {dialogId, ordId, taetigkeitsBereichId}, Me.getFachgebieteByOrdIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetFachgebieteByOrdIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getFachgebieteByOrdIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getFachgebieteByOrdIdCompleted(Me, New getFachgebieteByOrdIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMessages(ByVal dialogId As String, ByVal newOnly As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal newOnlySpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> message()
            ' newOnlySpecified is marked XmlIgnore, so it is never sent itself. Following the
            ' XmlSerializer Specified convention, it decides whether the newOnly element is
            ' written at all. For example, newOnly = True with newOnlySpecified = False sends no
            ' newOnly element, so the server never sees the True.
            Dim results() As Object = Me.Invoke("getMessages", New Object() {dialogId, newOnly, newOnlySpecified})
            Return CType(results(0),message())
        End Function
        
        '''<remarks/>
        Public Function BegingetMessages(ByVal dialogId As String, ByVal newOnly As Boolean, ByVal newOnlySpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Specified flag must stay at the same array position as in the blocking call,
            ' because the arguments are matched to the getMessages signature by position.
            Return Me.BeginInvoke("getMessages", New Object() {dialogId, newOnly, newOnlySpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetMessages(ByVal asyncResult As System.IAsyncResult) As message()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The message array may be Nothing, just as in the blocking getMessages call.
            Return CType(results(0),message())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMessagesAsync(ByVal dialogId As String, ByVal newOnly As Boolean, ByVal newOnlySpecified As Boolean)
            ' Forwards with a Nothing user state, so concurrent getMessagesAsync calls made this
            ' way cannot be told apart in the Completed handler.
            Me.getMessagesAsync(dialogId, newOnly, newOnlySpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMessagesAsync(ByVal dialogId As String, ByVal newOnly As Boolean, ByVal newOnlySpecified As Boolean, ByVal userState As Object)
            If (Me.getMessagesOperationCompleted Is Nothing) Then
                Me.getMessagesOperationCompleted = AddressOf Me.OngetMessagesOperationCompleted
            End If
            Me.InvokeAsync("getMessages", New Object() {dialogId, newOnly, newOnlySpecified}, Me.getMessagesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMessagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the message array from the typed args built from Results, after
                ' checking Error and Cancelled.
                RaiseEvent getMessagesCompleted(Me, New getMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub getMinMsgPollingIntervall(ByVal dialogId As String, ByRef [return] As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByRef returnSpecified As Boolean)
            ' The reply carries two values, so they come back through ByRef parameters instead of
            ' a return value. Index 0 holds the interval and index 1 holds the Specified flag that
            ' the serializer set from the response.
            Dim results() As Object = Me.Invoke("getMinMsgPollingIntervall", New Object() {dialogId})
            [return] = CType(results(0),Integer)
            ' When returnSpecified is False, the interval element was absent from the response and
            ' the integer holds no value sent by the server. Callers should check the flag before
            ' using the interval.
            returnSpecified = CType(results(1),Boolean)
        End Sub
        
        '''<remarks/>
        Public Function BegingetMinMsgPollingIntervall(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only dialogId is sent. The two ByRef outputs of the blocking method are read from
            ' the reply, not from this argument array.
            Return Me.BeginInvoke("getMinMsgPollingIntervall", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndgetMinMsgPollingIntervall(ByVal asyncResult As System.IAsyncResult, ByRef [return] As Integer, ByRef returnSpecified As Boolean)
            Dim results() As Object = Me.EndInvoke(asyncResult)
            [return] = CType(results(0),Integer)
            ' Same index layout as the blocking call: index 0 is the interval and index 1 is the
            ' flag.
            returnSpecified = CType(results(1),Boolean)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMinMsgPollingIntervallAsync(ByVal dialogId As String)
            Me.getMinMsgPollingIntervallAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMinMsgPollingIntervallAsync(ByVal dialogId As String, ByVal userState As Object)
            If (Me.getMinMsgPollingIntervallOperationCompleted Is Nothing) Then
                Me.getMinMsgPollingIntervallOperationCompleted = AddressOf Me.OngetMinMsgPollingIntervallOperationCompleted
            End If
            Me.InvokeAsync("getMinMsgPollingIntervall", New Object() {dialogId}, Me.getMinMsgPollingIntervallOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMinMsgPollingIntervallOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMinMsgPollingIntervallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the full Results array, so both the interval and its
                ' Specified flag reach the event handler.
                RaiseEvent getMinMsgPollingIntervallCompleted(Me, New getMinMsgPollingIntervallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVertraege(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> vertragsDaten()
            ' Returns the contract data as an array that becomes Nothing when the server sends
            ' nil.
            Dim results() As Object = Me.Invoke("getVertraege", New Object() {dialogId})
            Return CType(results(0),vertragsDaten())
        End Function
        
        '''<remarks/>
        Public Function BegingetVertraege(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getVertraege", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetVertraege(ByVal asyncResult As System.IAsyncResult) As vertragsDaten()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),vertragsDaten())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getVertraegeAsync(ByVal dialogId As String)
            Me.getVertraegeAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getVertraegeAsync(ByVal dialogId As String, ByVal userState As Object)
            If (Me.getVertraegeOperationCompleted Is Nothing) Then
                Me.getVertraegeOperationCompleted = AddressOf Me.OngetVertraegeOperationCompleted
            End If
            ' Uses the lazily created delegate, so completion runs through
            ' OngetVertraegeOperationCompleted and raises getVertraegeCompleted.
            Me.InvokeAsync("getVertraege", New Object() {dialogId}, Me.getVertraegeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVertraegeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVertraegeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVertraegeCompleted(Me, New getVertraegeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pollMessages(ByVal dialogId As String, ByVal suchzeitpunkt As String) As <System.Xml.Serialization.XmlElementAttribute("return")> messagePollResult
            ' The return element of this operation is not declared nullable, unlike the
            ' array-returning operations. The search time is passed through unchanged as a string,
            ' so its format is entirely up to the caller.
            Dim results() As Object = Me.Invoke("pollMessages", New Object() {dialogId, suchzeitpunkt})
            Return CType(results(0),messagePollResult)
        End Function
        
        '''<remarks/>
        Public Function BeginpollMessages(ByVal dialogId As String, ByVal suchzeitpunkt As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends both arguments in the same order as pollMessages, so the base class can match
            ' them to that method's parameters.
            Return Me.BeginInvoke("pollMessages", New Object() {dialogId, suchzeitpunkt}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndpollMessages(ByVal asyncResult As System.IAsyncResult) As messagePollResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is cast to one messagePollResult, not to an array.
            Return CType(results(0),messagePollResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pollMessagesAsync(ByVal dialogId As String, ByVal suchzeitpunkt As String)
            Me.pollMessagesAsync(dialogId, suchzeitpunkt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pollMessagesAsync(ByVal dialogId As String, ByVal suchzeitpunkt As String, ByVal userState As Object)
            If (Me.pollMessagesOperationCompleted Is Nothing) Then
                Me.pollMessagesOperationCompleted = AddressOf Me.OnpollMessagesOperationCompleted
            End If
            Me.InvokeAsync("pollMessages", New Object() {dialogId, suchzeitpunkt}, Me.pollMessagesOperationCompleted, userState)
        End Sub
        
        Private Sub OnpollMessagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.pollMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' pollMessagesCompletedEventArgs gets the raw Results array, from which the single
                ' poll result is read.
                RaiseEvent pollMessagesCompleted(Me, New pollMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.base.client.chipkarte.at", ResponseNamespace:="http://soap.base.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub uebersiedelnOrdination(ByVal dialogId As String, ByVal ordinationId As String, ByVal forceUebersiedlung As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal forceUebersiedlungSpecified As Boolean)
            ' Nothing is returned, but a fault still throws. forceUebersiedlungSpecified uses the
            ' Specified pattern, so forceUebersiedlung is sent only when that flag is True.
            Me.Invoke("uebersiedelnOrdination", New Object() {dialogId, ordinationId, forceUebersiedlung, forceUebersiedlungSpecified})
        End Sub
        
        '''<remarks/>
        Public Function BeginuebersiedelnOrdination(ByVal dialogId As String, ByVal ordinationId As String, ByVal forceUebersiedlung As Boolean, ByVal forceUebersiedlungSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All four values, the Specified flag included, are passed in the same positions as in
            ' the blocking call.
            Return Me.BeginInvoke("uebersiedelnOrdination", New Object() {dialogId, ordinationId, forceUebersiedlung, forceUebersiedlungSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EnduebersiedelnOrdination(ByVal asyncResult As System.IAsyncResult)
            ' Must be called with the IAsyncResult from BeginuebersiedelnOrdination so that a
            ' failure of the operation comes to light.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub uebersiedelnOrdinationAsync(ByVal dialogId As String, ByVal ordinationId As String, ByVal forceUebersiedlung As Boolean, ByVal forceUebersiedlungSpecified As Boolean)
            ' Passes Nothing as userState, so this call has no token for CancelAsync.
            Me.uebersiedelnOrdinationAsync(dialogId, ordinationId, forceUebersiedlung, forceUebersiedlungSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub uebersiedelnOrdinationAsync(ByVal dialogId As String, ByVal ordinationId As String, ByVal forceUebersiedlung As Boolean, ByVal forceUebersiedlungSpecified As Boolean, ByVal userState As Object)
            If (Me.uebersiedelnOrdinationOperationCompleted Is Nothing) Then
                Me.uebersiedelnOrdinationOperationCompleted = AddressOf Me.OnuebersiedelnOrdinationOperationCompleted
            End If
            ' Completion is routed through OnuebersiedelnOrdinationOperationCompleted, which
            ' raises uebersiedelnOrdinationCompleted without a result object.
            Me.InvokeAsync("uebersiedelnOrdination", New Object() {dialogId, ordinationId, forceUebersiedlung, forceUebersiedlungSpecified}, Me.uebersiedelnOrdinationOperationCompleted, userState)
        End Sub
        
        Private Sub OnuebersiedelnOrdinationOperationCompleted(ByVal arg As Object)
            If (Not (Me.uebersiedelnOrdinationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like commonTypes, this operation has no result, so only the error, the cancel
                ' flag and the user state reach the handlers.
                RaiseEvent uebersiedelnOrdinationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base member with one that simply forwards to it. The base class
            ' cancels the pending Async call that was started with this same userState object, and
            ' its Completed event is then raised with Cancelled set to True. Calls started with a
            ' Nothing userState have no token to pass here.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    
End Namespace
