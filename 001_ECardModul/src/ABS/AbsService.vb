' Acts as a SOAP client for a remote service with nine operations, each offered as a blocking
' call, a Begin/End pair built on IAsyncResult, and an event-based Async call that raises a
' matching Completed event. Every form packs its arguments into an Object array in parameter order
' and hands it, with the operation name, to the SoapHttpClientProtocol base (Invoke, BeginInvoke
' or InvokeAsync). The base serializes the array as a document/literal wrapped request and returns
' the response values as an array whose element 0 is then cast to the declared result type. The
' instance shares its Url, and one lazily created completion delegate per operation, across all
' calls. An End method must receive the IAsyncResult from its own Begin method, and an Async
' call's result reaches the caller only through the Completed event.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ABS
    
    ''' <summary>
    ''' The binding attribute ties every operation to one binding name and XML namespace, which
    ''' become part of each request, so changing them changes what the server sees. XmlInclude
    ''' registers baseProperty with the XML serializer so values typed by that base can be written
    ''' and read. DebuggerStepThrough makes the debugger step over these members instead of into
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="abs_12Binding", [Namespace]:="http://soap.abs.client.chipkarte.at"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(baseProperty))>  _
    Public Class AbsService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the delegate that InvokeAsync calls when an abfragenLangzeitbewilligung Async call
        ''' finishes; it stays Nothing until the first Async call creates it, and is then reused.
        ''' </summary>
        Private abfragenLangzeitbewilligungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for checkStatusAsync, created on first use and reused by later calls
        ''' on this instance.
        ''' </summary>
        Private checkStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for ermittelnPatientenDatenAsync, created on first use and kept for
        ''' the instance's lifetime.
        ''' </summary>
        Private ermittelnPatientenDatenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for getRueckantwortAsync, created lazily the same way as the other
        ''' operations' delegates.
        ''' </summary>
        Private getRueckantwortOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for getSVTsAsync, created lazily on the first Async call.
        ''' </summary>
        Private getSVTsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for getStatusBewilligungsAnfragenAsync, created lazily on the first
        ''' Async call.
        ''' </summary>
        Private getStatusBewilligungsAnfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for getStatusPatientBewilligungsAnfragenAsync, created lazily on the
        ''' first Async call.
        ''' </summary>
        Private getStatusPatientBewilligungsAnfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for sendenAnfrageAsync, created lazily on the first Async call.
        ''' </summary>
        Private sendenAnfrageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for sendenFolgeverordnungAsync, created lazily on the first Async
        ''' call.
        ''' </summary>
        Private sendenFolgeverordnungOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor prepares the protocol state, such as the pending-call table
            ' used by InvokeAsync and CancelAsync, before Url is assigned.
            MyBase.New
            ' Sets only a default endpoint. Each request is sent to whatever Url holds when the
            ' call starts, so a caller aiming at a real server must assign Url after construction
            ' and before the first call.
            Me.Url = "https://localhost/abs/12"
        End Sub
        
        '''<remarks/>
        Public Event abfragenLangzeitbewilligungCompleted As abfragenLangzeitbewilligungCompletedEventHandler
        
        '''<remarks/>
        Public Event checkStatusCompleted As checkStatusCompletedEventHandler
        
        '''<remarks/>
        Public Event ermittelnPatientenDatenCompleted As ermittelnPatientenDatenCompletedEventHandler
        
        '''<remarks/>
        Public Event getRueckantwortCompleted As getRueckantwortCompletedEventHandler
        
        '''<remarks/>
        Public Event getSVTsCompleted As getSVTsCompletedEventHandler
        
        '''<remarks/>
        Public Event getStatusBewilligungsAnfragenCompleted As getStatusBewilligungsAnfragenCompletedEventHandler
        
        '''<remarks/>
        Public Event getStatusPatientBewilligungsAnfragenCompleted As getStatusPatientBewilligungsAnfragenCompletedEventHandler
        
        '''<remarks/>
        Public Event sendenAnfrageCompleted As sendenAnfrageCompletedEventHandler
        
        '''<remarks/>
        Public Event sendenFolgeverordnungCompleted As sendenFolgeverordnungCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abfragenLangzeitbewilligung(ByVal dialogId As String, ByVal sVNRPatient As String, ByVal cardToken As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> langzeitbewilligungsAbfrageErgebnis()
            ' Invoke blocks until the response arrives or a SoapException or WebException is
            ' thrown. The array order must match the parameter order of this method, because the
            ' serializer maps the array to request elements by position. For example, passing
            ' cardToken second would send it as sVNRPatient.
            Dim results() As Object = Me.Invoke("abfragenLangzeitbewilligung", New Object() {dialogId, sVNRPatient, cardToken})
            ' The wrapped response carries one return value in results(0). Because the element is
            ' nullable, an empty or nil return comes back as Nothing rather than an empty array,
            ' so callers must check for Nothing before indexing.
            Return CType(results(0),langzeitbewilligungsAbfrageErgebnis())
        End Function
        
        '''<remarks/>
        Public Function BeginabfragenLangzeitbewilligung(ByVal dialogId As String, ByVal sVNRPatient As String, ByVal cardToken As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. The request runs in the background, callback fires when it
            ' finishes, and asyncState is available on the returned IAsyncResult for matching the
            ' callback to this call.
            Return Me.BeginInvoke("abfragenLangzeitbewilligung", New Object() {dialogId, sVNRPatient, cardToken}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabfragenLangzeitbewilligung(ByVal asyncResult As System.IAsyncResult) As langzeitbewilligungsAbfrageErgebnis()
            ' EndInvoke waits if the call is still running and rethrows any fault from the call
            ' here, so exceptions from the Begin form surface only at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same element-0 cast as the blocking form, with the same possible Nothing result.
            Return CType(results(0),langzeitbewilligungsAbfrageErgebnis())
        End Function
        
        '''<remarks/>
        Public Overloads Sub abfragenLangzeitbewilligungAsync(ByVal dialogId As String, ByVal sVNRPatient As String, ByVal cardToken As String)
            ' Passes Nothing as userState, so this call cannot be singled out later by CancelAsync
            ' with a specific state object.
            Me.abfragenLangzeitbewilligungAsync(dialogId, sVNRPatient, cardToken, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abfragenLangzeitbewilligungAsync(ByVal dialogId As String, ByVal sVNRPatient As String, ByVal cardToken As String, ByVal userState As Object)
            ' Creates the completion delegate once and keeps it in the field, so repeated Async
            ' calls reuse one delegate instead of allocating a new one each time.
            If (Me.abfragenLangzeitbewilligungOperationCompleted Is Nothing) Then
                Me.abfragenLangzeitbewilligungOperationCompleted = AddressOf Me.OnabfragenLangzeitbewilligungOperationCompleted
            End If
            ' InvokeAsync starts the request and records userState with it. The same userState is
            ' handed back in the Completed event's arguments and is the key CancelAsync uses to
            ' abort this call.
            Me.InvokeAsync("abfragenLangzeitbewilligung", New Object() {dialogId, sVNRPatient, cardToken}, Me.abfragenLangzeitbewilligungOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the Async call ends, posted through the synchronization context captured when
        ''' the call began. In a UI application the Completed event is therefore raised on the
        ''' thread that started the call.
        ''' </summary>
        Private Sub OnabfragenLangzeitbewilligungOperationCompleted(ByVal arg As Object)
            ' abfragenLangzeitbewilligungCompletedEvent is the backing delegate Visual Basic
            ' creates for the event. With no handler attached, the result, any error and the
            ' cancel flag are dropped without notice.
            If (Not (Me.abfragenLangzeitbewilligungCompletedEvent) Is Nothing) Then
                ' The base always passes InvokeCompletedEventArgs here, so this cast does not fail
                ' for callbacks started by InvokeAsync above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the raw results array, the error, the cancel flag and the caller's
                ' userState into the operation-specific event arguments. A failed call therefore
                ' reaches handlers as Error set, not as a thrown exception.
                RaiseEvent abfragenLangzeitbewilligungCompleted(Me, New abfragenLangzeitbewilligungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkStatus(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> [property]()
            ' checkStatus takes only the dialogId, so its request carries a single element.
            Dim results() As Object = Me.Invoke("checkStatus", New Object() {dialogId})
            ' The bracketed [property] escapes a reserved word used as a type name. The result is
            ' an array that may be Nothing, since the return element is nullable.
            Return CType(results(0),[property]())
        End Function
        
        '''<remarks/>
        Public Function BegincheckStatus(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of checkStatus; pair it only with EndcheckStatus, since End methods cast
            ' results(0) to their own return type.
            Return Me.BeginInvoke("checkStatus", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndcheckStatus(ByVal asyncResult As System.IAsyncResult) As [property]()
            ' Waits for and returns the outcome of a BegincheckStatus call, rethrowing its fault
            ' if it failed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),[property]())
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkStatusAsync(ByVal dialogId As String)
            ' Convenience overload that sends Nothing as userState.
            Me.checkStatusAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkStatusAsync(ByVal dialogId As String, ByVal userState As Object)
            ' Same lazy delegate creation as the other Async methods, but checkStatus keeps its
            ' own field, so the operations do not share completion routing.
            If (Me.checkStatusOperationCompleted Is Nothing) Then
                Me.checkStatusOperationCompleted = AddressOf Me.OncheckStatusOperationCompleted
            End If
            ' Starts checkStatus in the background; its result arrives only through
            ' checkStatusCompleted.
            Me.InvokeAsync("checkStatus", New Object() {dialogId}, Me.checkStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckStatusOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached to checkStatusCompleted.
            If (Not (Me.checkStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands results, error, cancel flag and userState to checkStatusCompleted
                ' handlers.
                RaiseEvent checkStatusCompleted(Me, New checkStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ermittelnPatientenDaten(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal ekvkNummer As String, ByVal geschlecht As String, ByVal nachname As String, ByVal vorname As String, ByVal antragstyp As String, ByVal cardToken As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsAnfrage
            ' Nine strings are sent in this exact order. Swapping two, such as nachname and
            ' vorname, goes unnoticed at compile time because all are String, yet sends the values
            ' under the wrong element names. The result type, bewilligungsAnfrage, is the same
            ' type sendenAnfrage takes as its anfrage argument.
            Dim results() As Object = Me.Invoke("ermittelnPatientenDaten", New Object() {dialogId, svNummer, svtCode, ekvkNummer, geschlecht, nachname, vorname, antragstyp, cardToken})
            ' Unlike the array-returning operations, this return element is not marked nullable.
            ' The result is a single bewilligungsAnfrage object.
            Return CType(results(0),bewilligungsAnfrage)
        End Function
        
        '''<remarks/>
        Public Function BeginermittelnPatientenDaten(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal ekvkNummer As String, ByVal geschlecht As String, ByVal nachname As String, ByVal vorname As String, ByVal antragstyp As String, ByVal cardToken As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; the argument array must keep the same nine-value order as the blocking
            ' form, because all forms name the same operation.
            Return Me.BeginInvoke("ermittelnPatientenDaten", New Object() {dialogId, svNummer, svtCode, ekvkNummer, geschlecht, nachname, vorname, antragstyp, cardToken}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndermittelnPatientenDaten(ByVal asyncResult As System.IAsyncResult) As bewilligungsAnfrage
            ' Returns the bewilligungsAnfrage from a BeginermittelnPatientenDaten call, or
            ' rethrows its fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),bewilligungsAnfrage)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ermittelnPatientenDatenAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal ekvkNummer As String, ByVal geschlecht As String, ByVal nachname As String, ByVal vorname As String, ByVal antragstyp As String, ByVal cardToken As String)
            ' Forwards all nine values unchanged and adds Nothing as userState.
            Me.ermittelnPatientenDatenAsync(dialogId, svNummer, svtCode, ekvkNummer, geschlecht, nachname, vorname, antragstyp, cardToken, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ermittelnPatientenDatenAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal ekvkNummer As String, ByVal geschlecht As String, ByVal nachname As String, ByVal vorname As String, ByVal antragstyp As String, ByVal cardToken As String, ByVal userState As Object)
            ' Creates the ermittelnPatientenDaten completion delegate on first use.
            If (Me.ermittelnPatientenDatenOperationCompleted Is Nothing) Then
                Me.ermittelnPatientenDatenOperationCompleted = AddressOf Me.OnermittelnPatientenDatenOperationCompleted
            End If
            ' Same nine-value array as the blocking form; the result arrives through
            ' ermittelnPatientenDatenCompleted.
            Me.InvokeAsync("ermittelnPatientenDaten", New Object() {dialogId, svNummer, svtCode, ekvkNummer, geschlecht, nachname, vorname, antragstyp, cardToken}, Me.ermittelnPatientenDatenOperationCompleted, userState)
        End Sub
        
        Private Sub OnermittelnPatientenDatenOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the patient data result is dropped.
            If (Not (Me.ermittelnPatientenDatenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ermittelnPatientenDatenCompleted with the raw results and call status.
                RaiseEvent ermittelnPatientenDatenCompleted(Me, New ermittelnPatientenDatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRueckantwort(ByVal dialogId As String, ByVal anfrageId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> rueckantwort
            ' Sends dialogId and anfrageId in that order. A swapped pair is not caught here,
            ' because both are String.
            Dim results() As Object = Me.Invoke("getRueckantwort", New Object() {dialogId, anfrageId})
            ' Single non-array result cast from element 0.
            Return CType(results(0),rueckantwort)
        End Function
        
        '''<remarks/>
        Public Function BegingetRueckantwort(ByVal dialogId As String, ByVal anfrageId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of getRueckantwort with the same two-value argument order.
            Return Me.BeginInvoke("getRueckantwort", New Object() {dialogId, anfrageId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetRueckantwort(ByVal asyncResult As System.IAsyncResult) As rueckantwort
            ' Completes a BegingetRueckantwort call and returns its rueckantwort, or rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),rueckantwort)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getRueckantwortAsync(ByVal dialogId As String, ByVal anfrageId As String)
            ' Overload that passes Nothing as userState.
            Me.getRueckantwortAsync(dialogId, anfrageId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRueckantwortAsync(ByVal dialogId As String, ByVal anfrageId As String, ByVal userState As Object)
            ' Lazily creates the getRueckantwort completion delegate.
            If (Me.getRueckantwortOperationCompleted Is Nothing) Then
                Me.getRueckantwortOperationCompleted = AddressOf Me.OngetRueckantwortOperationCompleted
            End If
            ' Starts getRueckantwort; the result is delivered by getRueckantwortCompleted.
            Me.InvokeAsync("getRueckantwort", New Object() {dialogId, anfrageId}, Me.getRueckantwortOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRueckantwortOperationCompleted(ByVal arg As Object)
            ' Raises nothing when getRueckantwortCompleted has no subscribers.
            If (Not (Me.getRueckantwortCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancel flag and userState to handlers.
                RaiseEvent getRueckantwortCompleted(Me, New getRueckantwortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSVTs(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> svtProperty()
            ' getSVTs needs only dialogId and returns an array of svtProperty.
            Dim results() As Object = Me.Invoke("getSVTs", New Object() {dialogId})
            ' The return element is nullable, so an empty list may arrive as Nothing.
            Return CType(results(0),svtProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetSVTs(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of getSVTs.
            Return Me.BeginInvoke("getSVTs", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetSVTs(ByVal asyncResult As System.IAsyncResult) As svtProperty()
            ' Completes BegingetSVTs and casts element 0 to svtProperty().
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),svtProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSVTsAsync(ByVal dialogId As String)
            ' Overload that passes Nothing as userState.
            Me.getSVTsAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSVTsAsync(ByVal dialogId As String, ByVal userState As Object)
            ' Lazily creates the getSVTs completion delegate.
            If (Me.getSVTsOperationCompleted Is Nothing) Then
                Me.getSVTsOperationCompleted = AddressOf Me.OngetSVTsOperationCompleted
            End If
            ' Result arrives through getSVTsCompleted.
            Me.InvokeAsync("getSVTs", New Object() {dialogId}, Me.getSVTsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSVTsOperationCompleted(ByVal arg As Object)
            ' With no subscriber the getSVTs result is discarded.
            If (Not (Me.getSVTsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises getSVTsCompleted with results and status.
                RaiseEvent getSVTsCompleted(Me, New getSVTsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getStatusBewilligungsAnfragen(ByVal dialogId As String, ByVal filterkriterien As filterKriterien) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> statusBewilligungsAnfrage()
            ' The filterKriterien object is serialized as a nested element after dialogId. This
            ' operation returns the same statusBewilligungsAnfrage() type as
            ' getStatusPatientBewilligungsAnfragen, which selects by patient fields instead of a
            ' filter object.
            Dim results() As Object = Me.Invoke("getStatusBewilligungsAnfragen", New Object() {dialogId, filterkriterien})
            ' A nullable array result, so Nothing is possible when nothing matches.
            Return CType(results(0),statusBewilligungsAnfrage())
        End Function
        
        '''<remarks/>
        Public Function BegingetStatusBewilligungsAnfragen(ByVal dialogId As String, ByVal filterkriterien As filterKriterien, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form; the filter object is serialized when the request is sent, so it should
            ' not be changed while the call is in flight.
            Return Me.BeginInvoke("getStatusBewilligungsAnfragen", New Object() {dialogId, filterkriterien}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetStatusBewilligungsAnfragen(ByVal asyncResult As System.IAsyncResult) As statusBewilligungsAnfrage()
            ' Completes BegingetStatusBewilligungsAnfragen and returns the array or Nothing.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),statusBewilligungsAnfrage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getStatusBewilligungsAnfragenAsync(ByVal dialogId As String, ByVal filterkriterien As filterKriterien)
            ' Overload that passes Nothing as userState.
            Me.getStatusBewilligungsAnfragenAsync(dialogId, filterkriterien, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getStatusBewilligungsAnfragenAsync(ByVal dialogId As String, ByVal filterkriterien As filterKriterien, ByVal userState As Object)
            ' Lazily creates the completion delegate for this operation.
            If (Me.getStatusBewilligungsAnfragenOperationCompleted Is Nothing) Then
                Me.getStatusBewilligungsAnfragenOperationCompleted = AddressOf Me.OngetStatusBewilligungsAnfragenOperationCompleted
            End If
            ' Starts the filtered status query; the result is delivered by
            ' getStatusBewilligungsAnfragenCompleted.
            Me.InvokeAsync("getStatusBewilligungsAnfragen", New Object() {dialogId, filterkriterien}, Me.getStatusBewilligungsAnfragenOperationCompleted, userState)
        End Sub
        
        Private Sub OngetStatusBewilligungsAnfragenOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached.
            If (Not (Me.getStatusBewilligungsAnfragenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the completed event with results and status.
                RaiseEvent getStatusBewilligungsAnfragenCompleted(Me, New getStatusBewilligungsAnfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getStatusPatientBewilligungsAnfragen(ByVal dialogId As String, ByVal svNummer As String, ByVal nachname As String, ByVal vorname As String, ByVal cardToken As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> statusBewilligungsAnfrage()
            ' Five strings in fixed order: dialogId, svNummer, nachname, vorname, cardToken. The
            ' patient fields here take the place of the filter object used by
            ' getStatusBewilligungsAnfragen.
            Dim results() As Object = Me.Invoke("getStatusPatientBewilligungsAnfragen", New Object() {dialogId, svNummer, nachname, vorname, cardToken})
            ' Nullable array result, cast from element 0.
            Return CType(results(0),statusBewilligungsAnfrage())
        End Function
        
        '''<remarks/>
        Public Function BegingetStatusPatientBewilligungsAnfragen(ByVal dialogId As String, ByVal svNummer As String, ByVal nachname As String, ByVal vorname As String, ByVal cardToken As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same five-value order.
            Return Me.BeginInvoke("getStatusPatientBewilligungsAnfragen", New Object() {dialogId, svNummer, nachname, vorname, cardToken}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetStatusPatientBewilligungsAnfragen(ByVal asyncResult As System.IAsyncResult) As statusBewilligungsAnfrage()
            ' Completes the Begin call and returns the array, or rethrows its fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),statusBewilligungsAnfrage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getStatusPatientBewilligungsAnfragenAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal nachname As String, ByVal vorname As String, ByVal cardToken As String)
            ' Overload that passes Nothing as userState.
            Me.getStatusPatientBewilligungsAnfragenAsync(dialogId, svNummer, nachname, vorname, cardToken, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getStatusPatientBewilligungsAnfragenAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal nachname As String, ByVal vorname As String, ByVal cardToken As String, ByVal userState As Object)
            ' Lazily creates this operation's completion delegate.
            If (Me.getStatusPatientBewilligungsAnfragenOperationCompleted Is Nothing) Then
                Me.getStatusPatientBewilligungsAnfragenOperationCompleted = AddressOf Me.OngetStatusPatientBewilligungsAnfragenOperationCompleted
            End If
            ' Result arrives through getStatusPatientBewilligungsAnfragenCompleted.
            Me.InvokeAsync("getStatusPatientBewilligungsAnfragen", New Object() {dialogId, svNummer, nachname, vorname, cardToken}, Me.getStatusPatientBewilligungsAnfragenOperationCompleted, userState)
        End Sub
        
        Private Sub OngetStatusPatientBewilligungsAnfragenOperationCompleted(ByVal arg As Object)
            ' The result is dropped when no handler is attached.
            If (Not (Me.getStatusPatientBewilligungsAnfragenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the completed event with results and status.
                RaiseEvent getStatusPatientBewilligungsAnfragenCompleted(Me, New getStatusPatientBewilligungsAnfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendenAnfrage(ByVal dialogId As String, ByVal anfrage As bewilligungsAnfrage, ByVal cardToken As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal attachment() As Byte) As <System.Xml.Serialization.XmlElementAttribute("return")> anfrageAntwort
            ' The attachment bytes are sent as base64 text inside the XML body, which enlarges
            ' them to 4 × ceil(n/3) characters. For example, 3000 bytes become 4000 characters.
            ' The bewilligungsAnfrage passed here has the same type that ermittelnPatientenDaten
            ' returns.
            Dim results() As Object = Me.Invoke("sendenAnfrage", New Object() {dialogId, anfrage, cardToken, attachment})
            ' The return element is not nullable; the result is a single anfrageAntwort.
            Return CType(results(0),anfrageAntwort)
        End Function
        
        '''<remarks/>
        Public Function BeginsendenAnfrage(ByVal dialogId As String, ByVal anfrage As bewilligungsAnfrage, ByVal cardToken As String, ByVal attachment() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The attachment parameter here has no base64 attribute of its own. Encoding still
            ' follows the blocking method, because every form names the same sendenAnfrage
            ' operation.
            Return Me.BeginInvoke("sendenAnfrage", New Object() {dialogId, anfrage, cardToken, attachment}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndsendenAnfrage(ByVal asyncResult As System.IAsyncResult) As anfrageAntwort
            ' Completes BeginsendenAnfrage and returns its anfrageAntwort, or rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),anfrageAntwort)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendenAnfrageAsync(ByVal dialogId As String, ByVal anfrage As bewilligungsAnfrage, ByVal cardToken As String, ByVal attachment() As Byte)
            ' Overload that passes Nothing as userState.
            Me.sendenAnfrageAsync(dialogId, anfrage, cardToken, attachment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendenAnfrageAsync(ByVal dialogId As String, ByVal anfrage As bewilligungsAnfrage, ByVal cardToken As String, ByVal attachment() As Byte, ByVal userState As Object)
            ' Lazily creates the sendenAnfrage completion delegate.
            If (Me.sendenAnfrageOperationCompleted Is Nothing) Then
                Me.sendenAnfrageOperationCompleted = AddressOf Me.OnsendenAnfrageOperationCompleted
            End If
            ' Same four-value array as the blocking form; the result is delivered by
            ' sendenAnfrageCompleted.
            Me.InvokeAsync("sendenAnfrage", New Object() {dialogId, anfrage, cardToken, attachment}, Me.sendenAnfrageOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendenAnfrageOperationCompleted(ByVal arg As Object)
            ' Without a handler, the response to the sent request is lost.
            If (Not (Me.sendenAnfrageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises sendenAnfrageCompleted with results and status.
                RaiseEvent sendenAnfrageCompleted(Me, New sendenAnfrageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.abs.client.chipkarte.at", ResponseNamespace:="http://soap.abs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendenFolgeverordnung(ByVal dialogId As String, ByVal ausstellungsParameter As folgeverordnungsAusstellungsParameter, ByVal cardToken As String) As <System.Xml.Serialization.XmlElementAttribute("return")> folgeverordnungsAusstellungsErgebnis
            ' Sends dialogId, the parameter object and cardToken in that order; the parameter
            ' object becomes one nested element.
            Dim results() As Object = Me.Invoke("sendenFolgeverordnung", New Object() {dialogId, ausstellungsParameter, cardToken})
            ' Single non-nullable result cast from element 0.
            Return CType(results(0),folgeverordnungsAusstellungsErgebnis)
        End Function
        
        '''<remarks/>
        Public Function BeginsendenFolgeverordnung(ByVal dialogId As String, ByVal ausstellungsParameter As folgeverordnungsAusstellungsParameter, ByVal cardToken As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same three-value order.
            Return Me.BeginInvoke("sendenFolgeverordnung", New Object() {dialogId, ausstellungsParameter, cardToken}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndsendenFolgeverordnung(ByVal asyncResult As System.IAsyncResult) As folgeverordnungsAusstellungsErgebnis
            ' Completes BeginsendenFolgeverordnung and returns its result, or rethrows.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),folgeverordnungsAusstellungsErgebnis)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendenFolgeverordnungAsync(ByVal dialogId As String, ByVal ausstellungsParameter As folgeverordnungsAusstellungsParameter, ByVal cardToken As String)
            ' Overload that passes Nothing as userState.
            Me.sendenFolgeverordnungAsync(dialogId, ausstellungsParameter, cardToken, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendenFolgeverordnungAsync(ByVal dialogId As String, ByVal ausstellungsParameter As folgeverordnungsAusstellungsParameter, ByVal cardToken As String, ByVal userState As Object)
            ' Lazily creates the sendenFolgeverordnung completion delegate.
            If (Me.sendenFolgeverordnungOperationCompleted Is Nothing) Then
                Me.sendenFolgeverordnungOperationCompleted = AddressOf Me.OnsendenFolgeverordnungOperationCompleted
            End If
            ' Result arrives through sendenFolgeverordnungCompleted.
            Me.InvokeAsync("sendenFolgeverordnung", New Object() {dialogId, ausstellungsParameter, cardToken}, Me.sendenFolgeverordnungOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendenFolgeverordnungOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is attached.
            If (Not (Me.sendenFolgeverordnungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises sendenFolgeverordnungCompleted with results and status.
                RaiseEvent sendenFolgeverordnungCompleted(Me, New sendenFolgeverordnungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending Async call whose userState matches, which is then reported to
            ' its Completed handler with the cancel flag set. It has no effect on blocking or
            ' Begin/End calls, and a call started with Nothing as userState cannot be targeted by
            ' a specific state object.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
