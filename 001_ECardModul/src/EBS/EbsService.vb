Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EBS
    
    ''' <summary>
    ''' Proxy for the approval service. Every operation is posted as document/literal SOAP to Url.
    ''' The binding name and namespace here, and the namespaces on each method, must match the
    ''' service description, or the server will not recognise the requests. DebuggerStepThrough
    ''' makes the debugger step over all members of this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ebs_9Binding", [Namespace]:="http://soap.ebs.client.chipkarte.at")>  _
    Public Class EbsService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these fields caches the completion delegate for one operation's Async overload.
        ''' It stays Nothing until that overload is first used.
        ''' </summary>
        Private abfrageVokDatenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The abfrageVokVersionenAsync overload fills this cache with a delegate to
        ''' OnabfrageVokVersionenOperationCompleted. The synchronous form and the Begin/End forms of
        ''' that operation never read or write it.
        ''' </summary>
        Private abfrageVokVersionenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Belongs to abfragenAntragMitCodeAsync alone. Pointing it at another operation's
        ''' completion routine would raise the wrong Completed event, with event arguments of the
        ''' wrong class.
        ''' </summary>
        Private abfragenAntragMitCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for abfragenEbsRelevanteTraegerAsync. It is bound to
        ''' OnabfragenEbsRelevanteTraegerOperationCompleted on first use and kept for the lifetime
        ''' of this proxy instance.
        ''' </summary>
        Private abfragenEbsRelevanteTraegerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for abfragenEigeneAntraegeAsync. It is an instance field, so each proxy object
        ''' builds its own delegate the first time that overload runs on it.
        ''' </summary>
        Private abfragenEigeneAntraegeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for antragstypenErmittelnAsync. No code in this class sets it back to Nothing once
        ''' it is filled.
        ''' </summary>
        Private antragstypenErmittelnOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for beantwortenEvidenzmeldungAsync. The first call of either overload fills it,
        ''' because the shorter overload only forwards to the longer one.
        ''' </summary>
        Private beantwortenEvidenzmeldungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' bekanntgebenTerminvereinbarungAsync stores its completion routine here before its first
        ''' InvokeAsync, so the field is never Nothing when InvokeAsync receives it.
        ''' </summary>
        Private bekanntgebenTerminvereinbarungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for erfassenVerordnerAntragAsync. Its completion routine raises
        ''' erfassenVerordnerAntragCompleted and no other event.
        ''' </summary>
        Private erfassenVerordnerAntragOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for herunterladenAttachmentsAsync. The delegate itself carries no call data; each
        ''' call's outcome arrives in the argument passed to it, so one delegate serves any number
        ''' of overlapping calls.
        ''' </summary>
        Private herunterladenAttachmentsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for mammographieIndikationenErmittelnAsync, bound to
        ''' OnmammographieIndikationenErmittelnOperationCompleted.
        ''' </summary>
        Private mammographieIndikationenErmittelnOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for nacherfassenAntragAsync. It is kept apart from the erfassenVerordnerAntrag
        ''' field, although both operations return bewilligungsaktFoto, so each operation raises its
        ''' own event.
        ''' </summary>
        Private nacherfassenAntragOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for pruefenAdministrativeAntragsdatenAsync. The delegate only routes the
        ''' completion; the Specified flags of that call travel in the argument array, not here.
        ''' </summary>
        Private pruefenAdministrativeAntragsdatenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for pruefenOriginalverordnerVpnrAsync, bound to
        ''' OnpruefenOriginalverordnerVpnrOperationCompleted on first use.
        ''' </summary>
        Private pruefenOriginalverordnerVpnrOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for stornierenAntragAsync. Like every field of this kind it is written only inside
        ''' the matching Async overload.
        ''' </summary>
        Private stornierenAntragOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for uebernehmenAntragsleistungenAsync, bound to
        ''' OnuebernehmenAntragsleistungenOperationCompleted on first use.
        ''' </summary>
        Private uebernehmenAntragsleistungenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for widerrufenTerminvereinbarungAsync, bound to
        ''' OnwiderrufenTerminvereinbarungOperationCompleted on first use.
        ''' </summary>
        Private widerrufenTerminvereinbarungOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cache for widerrufenUebernahmeAsync. In this class each operation pairs one such field
        ''' with one Completed event, one completion routine and two Async overloads.
        ''' </summary>
        Private widerrufenUebernahmeOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor prepares the SOAP client from the SoapDocumentMethod metadata
            ' of this type. Timeout is left at the base default of 100,000 milliseconds, so a slow
            ' call, such as one carrying large attachments, ends in a WebException unless a caller
            ' raises it.
            MyBase.New
            ' The default endpoint is the local machine. Set Url to the real service address
            ' before the first call, because Invoke, BeginInvoke and InvokeAsync all post to
            ' whatever Url holds at that moment.
            Me.Url = "https://localhost/ebs/9"
        End Sub
        
        '''<remarks/>
        Public Event abfrageVokDatenCompleted As abfrageVokDatenCompletedEventHandler
        
        '''<remarks/>
        Public Event abfrageVokVersionenCompleted As abfrageVokVersionenCompletedEventHandler
        
        '''<remarks/>
        Public Event abfragenAntragMitCodeCompleted As abfragenAntragMitCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event abfragenEbsRelevanteTraegerCompleted As abfragenEbsRelevanteTraegerCompletedEventHandler
        
        '''<remarks/>
        Public Event abfragenEigeneAntraegeCompleted As abfragenEigeneAntraegeCompletedEventHandler
        
        '''<remarks/>
        Public Event antragstypenErmittelnCompleted As antragstypenErmittelnCompletedEventHandler
        
        '''<remarks/>
        Public Event beantwortenEvidenzmeldungCompleted As beantwortenEvidenzmeldungCompletedEventHandler
        
        '''<remarks/>
        Public Event bekanntgebenTerminvereinbarungCompleted As bekanntgebenTerminvereinbarungCompletedEventHandler
        
        '''<remarks/>
        Public Event erfassenVerordnerAntragCompleted As erfassenVerordnerAntragCompletedEventHandler
        
        '''<remarks/>
        Public Event herunterladenAttachmentsCompleted As herunterladenAttachmentsCompletedEventHandler
        
        '''<remarks/>
        Public Event mammographieIndikationenErmittelnCompleted As mammographieIndikationenErmittelnCompletedEventHandler
        
        '''<remarks/>
        Public Event nacherfassenAntragCompleted As nacherfassenAntragCompletedEventHandler
        
        '''<remarks/>
        Public Event pruefenAdministrativeAntragsdatenCompleted As pruefenAdministrativeAntragsdatenCompletedEventHandler
        
        '''<remarks/>
        Public Event pruefenOriginalverordnerVpnrCompleted As pruefenOriginalverordnerVpnrCompletedEventHandler
        
        '''<remarks/>
        Public Event stornierenAntragCompleted As stornierenAntragCompletedEventHandler
        
        '''<remarks/>
        Public Event uebernehmenAntragsleistungenCompleted As uebernehmenAntragsleistungenCompletedEventHandler
        
        '''<remarks/>
        Public Event widerrufenTerminvereinbarungCompleted As widerrufenTerminvereinbarungCompletedEventHandler
        
        '''<remarks/>
        Public Event widerrufenUebernahmeCompleted As widerrufenUebernahmeCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abfrageVokDaten(ByVal dialogId As String, ByVal katalogversion As String, ByVal antragstyp As String, ByVal kvt As String) As <System.Xml.Serialization.XmlElementAttribute("return")> katalogdaten()
            ' The name passed to Invoke selects the SoapDocumentMethod metadata of this method, so
            ' it must stay identical to the method name. Arguments are serialized by position.
            ' Each becomes a child element named after its parameter, in the request namespace, so
            ' renaming a parameter renames the element on the wire. A SOAP fault from the service
            ' surfaces here as a SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("abfrageVokDaten", New Object() {dialogId, katalogversion, antragstyp, kvt})
            ' results(0) holds the content of the "return" element. CType lets Nothing through, so
            ' an empty response reaches the caller as Nothing, while an element of another type
            ' throws InvalidCastException.
            Return CType(results(0),katalogdaten())
        End Function
        
        '''<remarks/>
        Public Function BeginabfrageVokDaten(ByVal dialogId As String, ByVal katalogversion As String, ByVal antragstyp As String, ByVal kvt As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke looks up the wire format under the name "abfrageVokDaten", so the
            ' attributes on the synchronous method govern this variant too. The call then runs in
            ' the background. The callback runs on a worker thread, not on the caller's
            ' SynchronizationContext, so it must marshal any UI work itself.
            Return Me.BeginInvoke("abfrageVokDaten", New Object() {dialogId, katalogversion, antragstyp, kvt}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabfrageVokDaten(ByVal asyncResult As System.IAsyncResult) As katalogdaten()
            ' EndInvoke blocks until the call finishes and rethrows any fault or transport error
            ' of that call. It must receive the IAsyncResult returned by the matching Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' When EndInvoke above has rethrown an error, this line never runs. Otherwise the cast
            ' behaves exactly as in abfrageVokDaten, so both paths hand callers the same
            ' katalogdaten array for the same response.
            Return CType(results(0),katalogdaten())
        End Function
        
        '''<remarks/>
        Public Overloads Sub abfrageVokDatenAsync(ByVal dialogId As String, ByVal katalogversion As String, ByVal antragstyp As String, ByVal kvt As String)
            ' Passes Nothing as userState. Use the other overload when the call must be told apart
            ' in the Completed handler or cancelled with CancelAsync.
            Me.abfrageVokDatenAsync(dialogId, katalogversion, antragstyp, kvt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abfrageVokDatenAsync(ByVal dialogId As String, ByVal katalogversion As String, ByVal antragstyp As String, ByVal kvt As String, ByVal userState As Object)
            ' The delegate is created on first use and reused for every later call of this
            ' operation. The check is not locked, but two threads racing here only build
            ' equivalent delegates to the same method.
            If (Me.abfrageVokDatenOperationCompleted Is Nothing) Then
                ' AddressOf binds this particular proxy instance, so a completion runs the routine
                ' of the object that started the call, even when several proxies exist side by
                ' side.
                Me.abfrageVokDatenOperationCompleted = AddressOf Me.OnabfrageVokDatenOperationCompleted
            End If
            ' InvokeAsync captures the current SynchronizationContext, so this completion routine
            ' and the Completed event run on it. In a forms application that is the UI thread.
            ' userState comes back in the event arguments and is the key CancelAsync uses to find
            ' this pending call.
            Me.InvokeAsync("abfrageVokDaten", New Object() {dialogId, katalogversion, antragstyp, kvt}, Me.abfrageVokDatenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine shared by every abfrageVokDatenAsync call. The CType throws if arg is
        ''' anything other than InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnabfrageVokDatenOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached. With no handler, the result and
            ' any error of the call are dropped without notice, because the Async overloads never
            ' throw for a failed call.
            If (Not (Me.abfrageVokDatenCompletedEvent) Is Nothing) Then
                ' InvokeCompletedEventArgs.Results is the same object array Invoke would have
                ' returned, so after a successful call its index 0 holds the katalogdaten array.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure travels in invokeArgs.Error and a cancellation in invokeArgs.Cancelled
                ' instead of being thrown. Handlers must check both before reading the result.
                RaiseEvent abfrageVokDatenCompleted(Me, New abfrageVokDatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abfrageVokVersionen(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> kataloginfo()
            ' The wrapped style sends one abfrageVokVersionen element in the service namespace
            ' with a single dialogId child. The empty action string in the attribute leaves the
            ' SOAPAction header empty, so only that wrapper element names the operation in the
            ' request.
            Dim results() As Object = Me.Invoke("abfrageVokVersionen", New Object() {dialogId})
            ' results has exactly one entry, because the method has no ByRef parameters. Invoke
            ' would otherwise append their out values after the return value.
            Return CType(results(0),kataloginfo())
        End Function
        
        '''<remarks/>
        Public Function BeginabfrageVokVersionen(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState comes back unchanged as AsyncState on the returned IAsyncResult and in
            ' the callback. It is unrelated to the userState of the Async overloads, and
            ' CancelAsync never sees it.
            Return Me.BeginInvoke("abfrageVokVersionen", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabfrageVokVersionen(ByVal asyncResult As System.IAsyncResult) As kataloginfo()
            ' When BeginabfrageVokVersionen got Nothing as callback, calling this method is how
            ' the caller waits for the answer. It returns only after the response has been read.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same kataloginfo cast as in the synchronous form, so both forms yield identical
            ' results for the same response.
            Return CType(results(0),kataloginfo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub abfrageVokVersionenAsync(ByVal dialogId As String)
            ' Funnels into the userState overload below, so the way the call is started is defined
            ' in one place only.
            Me.abfrageVokVersionenAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abfrageVokVersionenAsync(ByVal dialogId As String, ByVal userState As Object)
            ' True only on the first abfrageVokVersionenAsync call of this instance. Every later
            ' call finds the delegate already set and skips the assignment.
            If (Me.abfrageVokVersionenOperationCompleted Is Nothing) Then
                Me.abfrageVokVersionenOperationCompleted = AddressOf Me.OnabfrageVokVersionenOperationCompleted
            End If
            ' InvokeAsync returns at once, before the exchange with the service has finished. The
            ' result arrives only through the completion routine, so nothing after this line can
            ' use it.
            Me.InvokeAsync("abfrageVokVersionen", New Object() {dialogId}, Me.abfrageVokVersionenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished abfrageVokVersionenAsync call, whether it succeeded, failed
        ''' or was cancelled, on the context that InvokeAsync captured.
        ''' </summary>
        Private Sub OnabfrageVokVersionenOperationCompleted(ByVal arg As Object)
            ' Is binds tighter than Not in VB, so this tests Not (field Is Nothing).
            ' abfrageVokVersionenCompletedEvent is the hidden delegate field VB creates for the
            ' event, and it is Nothing while no handler is attached.
            If (Not (Me.abfrageVokVersionenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes this proxy as sender, so a handler shared by several proxies can tell
                ' which one finished. Results, Error, Cancelled and UserState are forwarded as
                ' received.
                RaiseEvent abfrageVokVersionenCompleted(Me, New abfrageVokVersionenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abfragenAntragMitCode(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> abfragenAntragMitCodeErgebnis
            ' svNummer, karteKennnummer and antragsCode are three strings of the same type.
            ' Swapping two of them compiles, but sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("abfragenAntragMitCode", New Object() {dialogId, svNummer, karteKennnummer, antragsCode})
            ' A single abfragenAntragMitCodeErgebnis object comes back here, not an array, unlike
            ' the list queries such as abfrageVokVersionen.
            Return CType(results(0),abfragenAntragMitCodeErgebnis)
        End Function
        
        '''<remarks/>
        Public Function BeginabfragenAntragMitCode(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same four values in the same order as abfragenAntragMitCode. The element
            ' names come from that method's parameter names, because BeginInvoke looks up its
            ' metadata by the operation name.
            Return Me.BeginInvoke("abfragenAntragMitCode", New Object() {dialogId, svNummer, karteKennnummer, antragsCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabfragenAntragMitCode(ByVal asyncResult As System.IAsyncResult) As abfragenAntragMitCodeErgebnis
            ' A fault of the background call surfaces on whichever thread calls this method, often
            ' the thread that runs the callback given to Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A response element of any type other than abfragenAntragMitCodeErgebnis throws
            ' InvalidCastException here, before the caller sees it.
            Return CType(results(0),abfragenAntragMitCodeErgebnis)
        End Function
        
        '''<remarks/>
        Public Overloads Sub abfragenAntragMitCodeAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String)
            ' Sends Nothing as userState. When several of these queries run at once and their
            ' results must be matched to their requests, pass a distinct value through the longer
            ' overload instead.
            Me.abfragenAntragMitCodeAsync(dialogId, svNummer, karteKennnummer, antragsCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abfragenAntragMitCodeAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal userState As Object)
            If (Me.abfragenAntragMitCodeOperationCompleted Is Nothing) Then
                ' One delegate to OnabfragenAntragMitCodeOperationCompleted per proxy instance,
                ' shared by every later call of this operation.
                Me.abfragenAntragMitCodeOperationCompleted = AddressOf Me.OnabfragenAntragMitCodeOperationCompleted
            End If
            ' As with every Async overload, errors of this call reach the caller only through
            ' abfragenAntragMitCodeCompleted.
            Me.InvokeAsync("abfragenAntragMitCode", New Object() {dialogId, svNummer, karteKennnummer, antragsCode}, Me.abfragenAntragMitCodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that the base class posts when an
        ''' abfragenAntragMitCodeAsync call ends.
        ''' </summary>
        Private Sub OnabfragenAntragMitCodeOperationCompleted(ByVal arg As Object)
            ' When no handler listens, this skips the cast as well, so the outcome of an
            ' unobserved call is never inspected.
            If (Not (Me.abfragenAntragMitCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent abfragenAntragMitCodeCompleted(Me, New abfragenAntragMitCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abfragenEbsRelevanteTraeger(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> kvtAntragstypen()
            ' Takes only dialogId; the result is an array, one kvtAntragstypen per entry returned.
            Dim results() As Object = Me.Invoke("abfragenEbsRelevanteTraeger", New Object() {dialogId})
            ' The cast targets an array of kvtAntragstypen, built from the repeated return
            ' elements of the response, one entry for each element.
            Return CType(results(0),kvtAntragstypen())
        End Function
        
        '''<remarks/>
        Public Function BeginabfragenEbsRelevanteTraeger(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A one-element argument array, as in the synchronous form. callback and asyncState
            ' stay out of the SOAP message and serve only the asynchronous handling.
            Return Me.BeginInvoke("abfragenEbsRelevanteTraeger", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabfragenEbsRelevanteTraeger(ByVal asyncResult As System.IAsyncResult) As kvtAntragstypen()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same kvtAntragstypen() cast as in the synchronous form.
            Return CType(results(0),kvtAntragstypen())
        End Function
        
        '''<remarks/>
        Public Overloads Sub abfragenEbsRelevanteTraegerAsync(ByVal dialogId As String)
            ' Forwards with Nothing as userState to the overload below, where the delegate is set
            ' up.
            Me.abfragenEbsRelevanteTraegerAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abfragenEbsRelevanteTraegerAsync(ByVal dialogId As String, ByVal userState As Object)
            If (Me.abfragenEbsRelevanteTraegerOperationCompleted Is Nothing) Then
                ' Created once per instance and reused by every later
                ' abfragenEbsRelevanteTraegerAsync call.
                Me.abfragenEbsRelevanteTraegerOperationCompleted = AddressOf Me.OnabfragenEbsRelevanteTraegerOperationCompleted
            End If
            ' Only dialogId goes into the message. userState stays on the client and comes back
            ' unchanged in the Completed event.
            Me.InvokeAsync("abfragenEbsRelevanteTraeger", New Object() {dialogId}, Me.abfragenEbsRelevanteTraegerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for abfragenEbsRelevanteTraegerAsync. Its arg carries the Results,
        ''' Error, Cancelled and UserState of that call.
        ''' </summary>
        Private Sub OnabfragenEbsRelevanteTraegerOperationCompleted(ByVal arg As Object)
            If (Not (Me.abfragenEbsRelevanteTraegerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each raise builds a new abfragenEbsRelevanteTraegerCompletedEventArgs, so
                ' handlers of different calls never share one arguments object.
                RaiseEvent abfragenEbsRelevanteTraegerCompleted(Me, New abfragenEbsRelevanteTraegerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abfragenEigeneAntraege(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal vorname As String, ByVal zuname As String, ByVal kvt As String, ByVal antragstyp As String, ByVal antragsstatus As String, ByVal aggregierterLeistungsstatus As String, ByVal eigeneRolle As String, ByVal vonDatum As String, ByVal bisDatum As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktReferenz()
            ' Thirteen String parameters in a row: the compiler cannot catch a value passed in the
            ' wrong position, and each value lands in the element of the slot it was passed in.
            ' The object array must keep the signature's order exactly. vonDatum and bisDatum are
            ' plain strings, so no date formatting happens here; the text goes out as given.
            Dim results() As Object = Me.Invoke("abfragenEigeneAntraege", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, vorname, zuname, kvt, antragstyp, antragsstatus, aggregierterLeistungsstatus, eigeneRolle, vonDatum, bisDatum})
            ' The result is an array of bewilligungsaktReferenz, with one entry for each return
            ' element in the response.
            Return CType(results(0),bewilligungsaktReferenz())
        End Function
        
        '''<remarks/>
        Public Function BeginabfragenEigeneAntraege(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal vorname As String, ByVal zuname As String, ByVal kvt As String, ByVal antragstyp As String, ByVal antragsstatus As String, ByVal aggregierterLeistungsstatus As String, ByVal eigeneRolle As String, ByVal vonDatum As String, ByVal bisDatum As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The first thirteen parameters are those of abfragenEigeneAntraege, followed by
            ' callback and asyncState. Only the thirteen go into the message, in the same order as
            ' the synchronous call.
            Return Me.BeginInvoke("abfragenEigeneAntraege", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, vorname, zuname, kvt, antragstyp, antragsstatus, aggregierterLeistungsstatus, eigeneRolle, vonDatum, bisDatum}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabfragenEigeneAntraege(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktReferenz()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktReferenz() cast as in the synchronous form.
            Return CType(results(0),bewilligungsaktReferenz())
        End Function
        
        '''<remarks/>
        Public Overloads Sub abfragenEigeneAntraegeAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal vorname As String, ByVal zuname As String, ByVal kvt As String, ByVal antragstyp As String, ByVal antragsstatus As String, ByVal aggregierterLeistungsstatus As String, ByVal eigeneRolle As String, ByVal vonDatum As String, ByVal bisDatum As String)
            ' Forwards the thirteen filter values in signature order, with Nothing appended as
            ' userState. The synchronous method, the Begin method and the overload below each
            ' build their own array, so adding a filter means changing all of them.
            Me.abfragenEigeneAntraegeAsync(dialogId, svNummer, karteKennnummer, antragsCode, vorname, zuname, kvt, antragstyp, antragsstatus, aggregierterLeistungsstatus, eigeneRolle, vonDatum, bisDatum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abfragenEigeneAntraegeAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal vorname As String, ByVal zuname As String, ByVal kvt As String, ByVal antragstyp As String, ByVal antragsstatus As String, ByVal aggregierterLeistungsstatus As String, ByVal eigeneRolle As String, ByVal vonDatum As String, ByVal bisDatum As String, ByVal userState As Object)
            If (Me.abfragenEigeneAntraegeOperationCompleted Is Nothing) Then
                ' Bound once to OnabfragenEigeneAntraegeOperationCompleted and reused afterwards.
                Me.abfragenEigeneAntraegeOperationCompleted = AddressOf Me.OnabfragenEigeneAntraegeOperationCompleted
            End If
            ' Builds the same thirteen-slot array as the synchronous call, plus the cached
            ' delegate and userState, which never enter the message.
            Me.InvokeAsync("abfragenEigeneAntraege", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, vorname, zuname, kvt, antragstyp, antragsstatus, aggregierterLeistungsstatus, eigeneRolle, vonDatum, bisDatum}, Me.abfragenEigeneAntraegeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for abfragenEigeneAntraegeAsync. The posted arg carries the outcome
        ''' of exactly one call.
        ''' </summary>
        Private Sub OnabfragenEigeneAntraegeOperationCompleted(ByVal arg As Object)
            If (Not (Me.abfragenEigeneAntraegeCompletedEvent) Is Nothing) Then
                ' The CType throws if the base class hands over anything but
                ' InvokeCompletedEventArgs. An exception thrown inside a handler is not caught
                ' here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments receive the Results array as a whole. The
                ' bewilligungsaktReferenz array sits at its index 0 after a successful call.
                RaiseEvent abfragenEigeneAntraegeCompleted(Me, New abfragenEigeneAntraegeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function antragstypenErmitteln(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> antragstypDetail()
            ' Only dialogId is sent. The antragstypDetail array is built from the return elements
            ' of the response.
            Dim results() As Object = Me.Invoke("antragstypenErmitteln", New Object() {dialogId})
            ' A response element that is not an antragstypDetail array throws InvalidCastException
            ' here.
            Return CType(results(0),antragstypDetail())
        End Function
        
        '''<remarks/>
        Public Function BeginantragstypenErmitteln(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback runs once the response is in. Pass Nothing to wait in
            ' EndantragstypenErmitteln instead.
            Return Me.BeginInvoke("antragstypenErmitteln", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndantragstypenErmitteln(ByVal asyncResult As System.IAsyncResult) As antragstypDetail()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same antragstypDetail() cast as in the synchronous form.
            Return CType(results(0),antragstypDetail())
        End Function
        
        '''<remarks/>
        Public Overloads Sub antragstypenErmittelnAsync(ByVal dialogId As String)
            ' Forwards with Nothing as userState, so handlers of this call receive Nothing as
            ' their UserState.
            Me.antragstypenErmittelnAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub antragstypenErmittelnAsync(ByVal dialogId As String, ByVal userState As Object)
            If (Me.antragstypenErmittelnOperationCompleted Is Nothing) Then
                ' Bound once to OnantragstypenErmittelnOperationCompleted and reused afterwards.
                Me.antragstypenErmittelnOperationCompleted = AddressOf Me.OnantragstypenErmittelnOperationCompleted
            End If
            ' One-slot array for dialogId. A failure of this call never throws here; it appears
            ' later as the Error of the event arguments.
            Me.InvokeAsync("antragstypenErmitteln", New Object() {dialogId}, Me.antragstypenErmittelnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for antragstypenErmittelnAsync, run on the context that InvokeAsync
        ''' captured.
        ''' </summary>
        Private Sub OnantragstypenErmittelnOperationCompleted(ByVal arg As Object)
            ' Tests the hidden event field antragstypenErmittelnCompletedEvent, which holds every
            ' attached handler, or Nothing when there is none.
            If (Not (Me.antragstypenErmittelnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is this proxy, and the other four values come straight from
                ' invokeArgs.
                RaiseEvent antragstypenErmittelnCompleted(Me, New antragstypenErmittelnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function beantwortenEvidenzmeldung(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal evidenzantwort As String, ByVal attachmentInfo As attachmentInfo, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal evidenzAttachments() As Byte) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktReferenz
            ' evidenzAttachments travels base64-encoded inside the XML body, so it grows by a
            ' third: 3,000,000 bytes become 4,000,000 characters. The raw array and its encoded
            ' form are both held in memory for the length of the call. attachmentInfo is sent as
            ' its own element beside the bytes, and nothing here checks that it matches them.
            Dim results() As Object = Me.Invoke("beantwortenEvidenzmeldung", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, evidenzantwort, attachmentInfo, evidenzAttachments})
            ' The answer is one bewilligungsaktReferenz, the same type that stornierenAntrag and
            ' widerrufenTerminvereinbarung return.
            Return CType(results(0),bewilligungsaktReferenz)
        End Function
        
        '''<remarks/>
        Public Function BeginbeantwortenEvidenzmeldung(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal evidenzantwort As String, ByVal attachmentInfo As attachmentInfo, ByVal evidenzAttachments() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends the same seven values. The byte array is again base64-encoded
            ' as 4 × ceiling(n / 3) characters: a 10-byte array becomes 16 characters and a 1-byte
            ' array becomes 4.
            Return Me.BeginInvoke("beantwortenEvidenzmeldung", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, evidenzantwort, attachmentInfo, evidenzAttachments}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndbeantwortenEvidenzmeldung(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktReferenz
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads results(0) as in the synchronous form. An error of the call has already been
            ' rethrown by EndInvoke before this line.
            Return CType(results(0),bewilligungsaktReferenz)
        End Function
        
        '''<remarks/>
        Public Overloads Sub beantwortenEvidenzmeldungAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal evidenzantwort As String, ByVal attachmentInfo As attachmentInfo, ByVal evidenzAttachments() As Byte)
            ' Passes the same evidenzAttachments array reference on, and nothing in this overload
            ' checks its length or content.
            Me.beantwortenEvidenzmeldungAsync(dialogId, svNummer, karteKennnummer, antragsCode, evidenzantwort, attachmentInfo, evidenzAttachments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub beantwortenEvidenzmeldungAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal evidenzantwort As String, ByVal attachmentInfo As attachmentInfo, ByVal evidenzAttachments() As Byte, ByVal userState As Object)
            If (Me.beantwortenEvidenzmeldungOperationCompleted Is Nothing) Then
                ' Bound once to OnbeantwortenEvidenzmeldungOperationCompleted and reused
                ' afterwards.
                Me.beantwortenEvidenzmeldungOperationCompleted = AddressOf Me.OnbeantwortenEvidenzmeldungOperationCompleted
            End If
            ' attachmentInfo and evidenzAttachments take slots six and seven. attachmentInfo
            ' becomes a nested element and the bytes follow it as base64 text, encoded through the
            ' metadata of beantwortenEvidenzmeldung.
            Me.InvokeAsync("beantwortenEvidenzmeldung", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, evidenzantwort, attachmentInfo, evidenzAttachments}, Me.beantwortenEvidenzmeldungOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for beantwortenEvidenzmeldungAsync. It reports the outcome of the
        ''' upload call that started it.
        ''' </summary>
        Private Sub OnbeantwortenEvidenzmeldungOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, a failed upload leaves no trace, because the outcome is
            ' only ever delivered through this event.
            If (Not (Me.beantwortenEvidenzmeldungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The bewilligungsaktReferenz of a successful call sits at index 0 of
                ' invokeArgs.Results.
                RaiseEvent beantwortenEvidenzmeldungCompleted(Me, New beantwortenEvidenzmeldungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function bekanntgebenTerminvereinbarung(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktReferenzFoto
            ' The result type is bewilligungsaktReferenzFoto, unlike widerrufenTerminvereinbarung,
            ' which returns bewilligungsaktReferenz. The two results are not interchangeable.
            Dim results() As Object = Me.Invoke("bekanntgebenTerminvereinbarung", New Object() {dialogId, antragsreferenz, kvt, fachgebiet})
            ' The cast targets bewilligungsaktReferenzFoto, and a response element of another type
            ' throws InvalidCastException here.
            Return CType(results(0),bewilligungsaktReferenzFoto)
        End Function
        
        '''<remarks/>
        Public Function BeginbekanntgebenTerminvereinbarung(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same four strings as the synchronous form. kvt and fachgebiet are plain
            ' text, and nothing here checks them.
            Return Me.BeginInvoke("bekanntgebenTerminvereinbarung", New Object() {dialogId, antragsreferenz, kvt, fachgebiet}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndbekanntgebenTerminvereinbarung(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktReferenzFoto
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktReferenzFoto cast as in the synchronous form.
            Return CType(results(0),bewilligungsaktReferenzFoto)
        End Function
        
        '''<remarks/>
        Public Overloads Sub bekanntgebenTerminvereinbarungAsync(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String)
            ' Forwards with Nothing as userState to the overload that sets up the delegate.
            Me.bekanntgebenTerminvereinbarungAsync(dialogId, antragsreferenz, kvt, fachgebiet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub bekanntgebenTerminvereinbarungAsync(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String, ByVal userState As Object)
            If (Me.bekanntgebenTerminvereinbarungOperationCompleted Is Nothing) Then
                ' Bound once to OnbekanntgebenTerminvereinbarungOperationCompleted and reused
                ' afterwards.
                Me.bekanntgebenTerminvereinbarungOperationCompleted = AddressOf Me.OnbekanntgebenTerminvereinbarungOperationCompleted
            End If
            ' The four-slot array matches the synchronous call, so the element order on the wire
            ' is identical for both forms.
            Me.InvokeAsync("bekanntgebenTerminvereinbarung", New Object() {dialogId, antragsreferenz, kvt, fachgebiet}, Me.bekanntgebenTerminvereinbarungOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for bekanntgebenTerminvereinbarungAsync.
        ''' </summary>
        Private Sub OnbekanntgebenTerminvereinbarungOperationCompleted(ByVal arg As Object)
            If (Not (Me.bekanntgebenTerminvereinbarungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises bekanntgebenTerminvereinbarungCompleted with this proxy as sender and the
                ' call's four outcome values.
                RaiseEvent bekanntgebenTerminvereinbarungCompleted(Me, New bekanntgebenTerminvereinbarungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function erfassenVerordnerAntrag(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragAktuell As leistungsantragAktuell, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal antragsAttachments() As Byte) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktFoto
            ' antragsAttachments is sent base64-encoded like evidenzAttachments, so the message
            ' carries about four characters per three bytes. leistungsantragAktuell is serialized
            ' as one nested element in second-to-last position.
            Dim results() As Object = Me.Invoke("erfassenVerordnerAntrag", New Object() {dialogId, cardToken, leistungsantragAktuell, antragsAttachments})
            ' bewilligungsaktFoto is the result type that this operation shares with
            ' nacherfassenAntrag and uebernehmenAntragsleistungen.
            Return CType(results(0),bewilligungsaktFoto)
        End Function
        
        '''<remarks/>
        Public Function BeginerfassenVerordnerAntrag(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragAktuell As leistungsantragAktuell, ByVal antragsAttachments() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This signature carries no DataType attribute. The bytes are still base64-encoded,
            ' because BeginInvoke uses the metadata of erfassenVerordnerAntrag.
            Return Me.BeginInvoke("erfassenVerordnerAntrag", New Object() {dialogId, cardToken, leistungsantragAktuell, antragsAttachments}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EnderfassenVerordnerAntrag(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktFoto
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktFoto cast as in erfassenVerordnerAntrag.
            Return CType(results(0),bewilligungsaktFoto)
        End Function
        
        '''<remarks/>
        Public Overloads Sub erfassenVerordnerAntragAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragAktuell As leistungsantragAktuell, ByVal antragsAttachments() As Byte)
            ' cardToken and leistungsantragAktuell are forwarded as given, and nothing here checks
            ' them for Nothing.
            Me.erfassenVerordnerAntragAsync(dialogId, cardToken, leistungsantragAktuell, antragsAttachments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub erfassenVerordnerAntragAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragAktuell As leistungsantragAktuell, ByVal antragsAttachments() As Byte, ByVal userState As Object)
            If (Me.erfassenVerordnerAntragOperationCompleted Is Nothing) Then
                ' Bound once to OnerfassenVerordnerAntragOperationCompleted and reused afterwards.
                Me.erfassenVerordnerAntragOperationCompleted = AddressOf Me.OnerfassenVerordnerAntragOperationCompleted
            End If
            ' The four-slot array matches the synchronous one, so the DataType metadata of
            ' erfassenVerordnerAntrag still encodes antragsAttachments as base64.
            Me.InvokeAsync("erfassenVerordnerAntrag", New Object() {dialogId, cardToken, leistungsantragAktuell, antragsAttachments}, Me.erfassenVerordnerAntragOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for erfassenVerordnerAntragAsync.
        ''' </summary>
        Private Sub OnerfassenVerordnerAntragOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached, so the result of the call is then
            ' discarded.
            If (Not (Me.erfassenVerordnerAntragCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The bewilligungsaktFoto of a successful call reaches the handler inside the
                ' Results array of invokeArgs.
                RaiseEvent erfassenVerordnerAntragCompleted(Me, New erfassenVerordnerAntragCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function herunterladenAttachments(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, <System.Xml.Serialization.XmlElementAttribute("dateiNummern")> ByVal dateiNummern() As Long) As <System.Xml.Serialization.XmlElementAttribute("return", DataType:="base64Binary")> Byte()
            ' The XmlElement name on dateiNummern writes each number as its own repeated
            ' dateiNummern element, directly in the request and without a wrapping array element.
            ' All requested files come back as one base64 byte array, and this method does not
            ' split it.
            Dim results() As Object = Me.Invoke("herunterladenAttachments", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, dateiNummern})
            ' The base64 text of the return element has already been decoded, at three bytes per
            ' four characters: 8 characters without padding become 6 bytes.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Function BeginherunterladenAttachments(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal dateiNummern() As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' dateiNummern keeps its repeated-element layout here, because the XmlElement
            ' attribute on the synchronous method also governs this call.
            Return Me.BeginInvoke("herunterladenAttachments", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, dateiNummern}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndherunterladenAttachments(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The serializer has already decoded the base64 text, so the array holds raw bytes.
            ' Nothing passes through the cast unchanged.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub herunterladenAttachmentsAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal dateiNummern() As Long)
            ' Forwards with Nothing as userState, and the dateiNummern array reference is passed
            ' on unchanged.
            Me.herunterladenAttachmentsAsync(dialogId, svNummer, karteKennnummer, antragsCode, dateiNummern, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub herunterladenAttachmentsAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal dateiNummern() As Long, ByVal userState As Object)
            If (Me.herunterladenAttachmentsOperationCompleted Is Nothing) Then
                ' Bound once to OnherunterladenAttachmentsOperationCompleted and reused
                ' afterwards.
                Me.herunterladenAttachmentsOperationCompleted = AddressOf Me.OnherunterladenAttachmentsOperationCompleted
            End If
            ' An empty dateiNummern array writes no dateiNummern element, so the request then
            ' carries no file numbers. Two entries give two sibling dateiNummern elements, each
            ' holding its Long as decimal text.
            Me.InvokeAsync("herunterladenAttachments", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, dateiNummern}, Me.herunterladenAttachmentsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for herunterladenAttachmentsAsync. The downloaded bytes reach the
        ''' handler inside the Results array.
        ''' </summary>
        Private Sub OnherunterladenAttachmentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.herunterladenAttachmentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises herunterladenAttachmentsCompleted with this proxy as sender and the
                ' outcome values taken from invokeArgs.
                RaiseEvent herunterladenAttachmentsCompleted(Me, New herunterladenAttachmentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function mammographieIndikationenErmitteln(ByVal dialogId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> baseProperty()
            ' Takes only dialogId and returns an array of baseProperty.
            Dim results() As Object = Me.Invoke("mammographieIndikationenErmitteln", New Object() {dialogId})
            ' The cast targets a baseProperty array, with one entry for each return element of the
            ' response.
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Function BeginmammographieIndikationenErmitteln(ByVal dialogId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only dialogId goes into the message. callback and asyncState serve the asynchronous
            ' handling alone.
            Return Me.BeginInvoke("mammographieIndikationenErmitteln", New Object() {dialogId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndmammographieIndikationenErmitteln(ByVal asyncResult As System.IAsyncResult) As baseProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same baseProperty() cast as in the synchronous form.
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub mammographieIndikationenErmittelnAsync(ByVal dialogId As String)
            ' Forwards with Nothing as userState.
            Me.mammographieIndikationenErmittelnAsync(dialogId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub mammographieIndikationenErmittelnAsync(ByVal dialogId As String, ByVal userState As Object)
            If (Me.mammographieIndikationenErmittelnOperationCompleted Is Nothing) Then
                ' Bound once to OnmammographieIndikationenErmittelnOperationCompleted and reused
                ' afterwards.
                Me.mammographieIndikationenErmittelnOperationCompleted = AddressOf Me.OnmammographieIndikationenErmittelnOperationCompleted
            End If
            ' Returns before the response arrives. The baseProperty array is delivered only
            ' through mammographieIndikationenErmittelnCompleted.
            Me.InvokeAsync("mammographieIndikationenErmitteln", New Object() {dialogId}, Me.mammographieIndikationenErmittelnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for mammographieIndikationenErmittelnAsync.
        ''' </summary>
        Private Sub OnmammographieIndikationenErmittelnOperationCompleted(ByVal arg As Object)
            If (Not (Me.mammographieIndikationenErmittelnCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with this proxy as sender and the call's four outcome values.
                RaiseEvent mammographieIndikationenErmittelnCompleted(Me, New mammographieIndikationenErmittelnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function nacherfassenAntrag(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragNacherfassen As leistungsantragNacherfassen, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal antragsAttachments() As Byte) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktFoto
            ' Same shape as erfassenVerordnerAntrag, but the request object is
            ' leistungsantragNacherfassen. The element is named after that parameter, so the two
            ' operations cannot share one argument variable name on the wire.
            Dim results() As Object = Me.Invoke("nacherfassenAntrag", New Object() {dialogId, cardToken, leistungsantragNacherfassen, antragsAttachments})
            ' The same bewilligungsaktFoto cast as in erfassenVerordnerAntrag, so callers of both
            ' operations handle one result type.
            Return CType(results(0),bewilligungsaktFoto)
        End Function
        
        '''<remarks/>
        Public Function BeginnacherfassenAntrag(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragNacherfassen As leistungsantragNacherfassen, ByVal antragsAttachments() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same argument order as BeginerfassenVerordnerAntrag, except for the request
            ' object in slot three. It is named after leistungsantragNacherfassen through the
            ' synchronous method's metadata.
            Return Me.BeginInvoke("nacherfassenAntrag", New Object() {dialogId, cardToken, leistungsantragNacherfassen, antragsAttachments}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndnacherfassenAntrag(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktFoto
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktFoto cast as in nacherfassenAntrag.
            Return CType(results(0),bewilligungsaktFoto)
        End Function
        
        '''<remarks/>
        Public Overloads Sub nacherfassenAntragAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragNacherfassen As leistungsantragNacherfassen, ByVal antragsAttachments() As Byte)
            ' Forwards with Nothing as userState; the request object and the attachment bytes are
            ' passed on as given.
            Me.nacherfassenAntragAsync(dialogId, cardToken, leistungsantragNacherfassen, antragsAttachments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub nacherfassenAntragAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal leistungsantragNacherfassen As leistungsantragNacherfassen, ByVal antragsAttachments() As Byte, ByVal userState As Object)
            If (Me.nacherfassenAntragOperationCompleted Is Nothing) Then
                ' Bound once to OnnacherfassenAntragOperationCompleted and reused afterwards.
                Me.nacherfassenAntragOperationCompleted = AddressOf Me.OnnacherfassenAntragOperationCompleted
            End If
            ' The four-slot array matches nacherfassenAntrag, so antragsAttachments is
            ' base64-encoded here as well.
            Me.InvokeAsync("nacherfassenAntrag", New Object() {dialogId, cardToken, leistungsantragNacherfassen, antragsAttachments}, Me.nacherfassenAntragOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for nacherfassenAntragAsync, separate from the one for
        ''' erfassenVerordnerAntragAsync.
        ''' </summary>
        Private Sub OnnacherfassenAntragOperationCompleted(ByVal arg As Object)
            If (Not (Me.nacherfassenAntragCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises nacherfassenAntragCompleted, never erfassenVerordnerAntragCompleted, even
                ' though both results are bewilligungsaktFoto.
                RaiseEvent nacherfassenAntragCompleted(Me, New nacherfassenAntragCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pruefenAdministrativeAntragsdaten(ByVal dialogId As String, ByVal cardToken As String, ByVal svNummer As String, ByVal ekvkPatient As ekvkPatient, ByVal aktuell As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal aktuellSpecified As Boolean, ByVal antragstyp As String, ByVal fachgebiet As String, ByVal kvt As String, ByVal verordnerVpnr As String, ByVal verordnerFreitext As verordnerInformation, ByVal keineVokErmittlung As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal keineVokErmittlungSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> pruefenAdministrativeAntragsdatenErgebnis
            ' aktuellSpecified and keineVokErmittlungSpecified carry XmlIgnore, so they are never
            ' sent themselves. Instead they decide whether aktuell and keineVokErmittlung are
            ' written at all. With aktuellSpecified False the aktuell element is left out whatever
            ' its value: aktuell True with aktuellSpecified False sends no aktuell element. Each
            ' flag must be True for its Boolean to reach the service, and the array must keep each
            ' flag right after its Boolean, as in the signature.
            Dim results() As Object = Me.Invoke("pruefenAdministrativeAntragsdaten", New Object() {dialogId, cardToken, svNummer, ekvkPatient, aktuell, aktuellSpecified, antragstyp, fachgebiet, kvt, verordnerVpnr, verordnerFreitext, keineVokErmittlung, keineVokErmittlungSpecified})
            ' The result is one pruefenAdministrativeAntragsdatenErgebnis object, not an array.
            Return CType(results(0),pruefenAdministrativeAntragsdatenErgebnis)
        End Function
        
        '''<remarks/>
        Public Function BeginpruefenAdministrativeAntragsdaten(ByVal dialogId As String, ByVal cardToken As String, ByVal svNummer As String, ByVal ekvkPatient As ekvkPatient, ByVal aktuell As Boolean, ByVal aktuellSpecified As Boolean, ByVal antragstyp As String, ByVal fachgebiet As String, ByVal kvt As String, ByVal verordnerVpnr As String, ByVal verordnerFreitext As verordnerInformation, ByVal keineVokErmittlung As Boolean, ByVal keineVokErmittlungSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This parameter list has no XmlIgnore attributes. The flags still act only as "send
            ' or omit" switches, because BeginInvoke takes its metadata from
            ' pruefenAdministrativeAntragsdaten, looked up by the operation name.
            Return Me.BeginInvoke("pruefenAdministrativeAntragsdaten", New Object() {dialogId, cardToken, svNummer, ekvkPatient, aktuell, aktuellSpecified, antragstyp, fachgebiet, kvt, verordnerVpnr, verordnerFreitext, keineVokErmittlung, keineVokErmittlungSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndpruefenAdministrativeAntragsdaten(ByVal asyncResult As System.IAsyncResult) As pruefenAdministrativeAntragsdatenErgebnis
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same pruefenAdministrativeAntragsdatenErgebnis cast as in the synchronous form.
            Return CType(results(0),pruefenAdministrativeAntragsdatenErgebnis)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pruefenAdministrativeAntragsdatenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal svNummer As String, ByVal ekvkPatient As ekvkPatient, ByVal aktuell As Boolean, ByVal aktuellSpecified As Boolean, ByVal antragstyp As String, ByVal fachgebiet As String, ByVal kvt As String, ByVal verordnerVpnr As String, ByVal verordnerFreitext As verordnerInformation, ByVal keineVokErmittlung As Boolean, ByVal keineVokErmittlungSpecified As Boolean)
            ' Worked example: aktuell False with aktuellSpecified True writes an aktuell element
            ' holding false, while keineVokErmittlung False with keineVokErmittlungSpecified False
            ' writes no keineVokErmittlung element at all. False and absent therefore reach the
            ' service differently.
            Me.pruefenAdministrativeAntragsdatenAsync(dialogId, cardToken, svNummer, ekvkPatient, aktuell, aktuellSpecified, antragstyp, fachgebiet, kvt, verordnerVpnr, verordnerFreitext, keineVokErmittlung, keineVokErmittlungSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pruefenAdministrativeAntragsdatenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal svNummer As String, ByVal ekvkPatient As ekvkPatient, ByVal aktuell As Boolean, ByVal aktuellSpecified As Boolean, ByVal antragstyp As String, ByVal fachgebiet As String, ByVal kvt As String, ByVal verordnerVpnr As String, ByVal verordnerFreitext As verordnerInformation, ByVal keineVokErmittlung As Boolean, ByVal keineVokErmittlungSpecified As Boolean, ByVal userState As Object)
            If (Me.pruefenAdministrativeAntragsdatenOperationCompleted Is Nothing) Then
                ' Bound once to OnpruefenAdministrativeAntragsdatenOperationCompleted and reused
                ' afterwards.
                Me.pruefenAdministrativeAntragsdatenOperationCompleted = AddressOf Me.OnpruefenAdministrativeAntragsdatenOperationCompleted
            End If
            ' The flags are forwarded in the same slots as in the synchronous call. Keep each
            ' Specified flag right after its Boolean, or values shift into the wrong elements.
            Me.InvokeAsync("pruefenAdministrativeAntragsdaten", New Object() {dialogId, cardToken, svNummer, ekvkPatient, aktuell, aktuellSpecified, antragstyp, fachgebiet, kvt, verordnerVpnr, verordnerFreitext, keineVokErmittlung, keineVokErmittlungSpecified}, Me.pruefenAdministrativeAntragsdatenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for pruefenAdministrativeAntragsdatenAsync.
        ''' </summary>
        Private Sub OnpruefenAdministrativeAntragsdatenOperationCompleted(ByVal arg As Object)
            If (Not (Me.pruefenAdministrativeAntragsdatenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Ergebnis object of a successful call sits at index 0 of invokeArgs.Results,
                ' which is passed on as a whole.
                RaiseEvent pruefenAdministrativeAntragsdatenCompleted(Me, New pruefenAdministrativeAntragsdatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pruefenOriginalverordnerVpnr(ByVal dialogId As String, ByVal vpnr As String) As <System.Xml.Serialization.XmlElementAttribute("return")> partnerdaten
            ' vpnr is sent as a string; the service's answer comes back as a partnerdaten object
            ' or Nothing.
            Dim results() As Object = Me.Invoke("pruefenOriginalverordnerVpnr", New Object() {dialogId, vpnr})
            Return CType(results(0),partnerdaten)
        End Function
        
        '''<remarks/>
        Public Function BeginpruefenOriginalverordnerVpnr(ByVal dialogId As String, ByVal vpnr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the two strings in the same order as the synchronous form, so dialogId and
            ' vpnr keep their element names.
            Return Me.BeginInvoke("pruefenOriginalverordnerVpnr", New Object() {dialogId, vpnr}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndpruefenOriginalverordnerVpnr(ByVal asyncResult As System.IAsyncResult) As partnerdaten
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same partnerdaten cast as in the synchronous form, so Nothing reaches the caller
            ' here as well when the response holds no partnerdaten.
            Return CType(results(0),partnerdaten)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pruefenOriginalverordnerVpnrAsync(ByVal dialogId As String, ByVal vpnr As String)
            ' Forwards with Nothing as userState.
            Me.pruefenOriginalverordnerVpnrAsync(dialogId, vpnr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pruefenOriginalverordnerVpnrAsync(ByVal dialogId As String, ByVal vpnr As String, ByVal userState As Object)
            If (Me.pruefenOriginalverordnerVpnrOperationCompleted Is Nothing) Then
                ' Bound once to OnpruefenOriginalverordnerVpnrOperationCompleted and reused
                ' afterwards.
                Me.pruefenOriginalverordnerVpnrOperationCompleted = AddressOf Me.OnpruefenOriginalverordnerVpnrOperationCompleted
            End If
            ' A two-slot array. The result is delivered only through
            ' pruefenOriginalverordnerVpnrCompleted.
            Me.InvokeAsync("pruefenOriginalverordnerVpnr", New Object() {dialogId, vpnr}, Me.pruefenOriginalverordnerVpnrOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for pruefenOriginalverordnerVpnrAsync.
        ''' </summary>
        Private Sub OnpruefenOriginalverordnerVpnrOperationCompleted(ByVal arg As Object)
            If (Not (Me.pruefenOriginalverordnerVpnrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with this proxy as sender and the call's four outcome values.
                RaiseEvent pruefenOriginalverordnerVpnrCompleted(Me, New pruefenOriginalverordnerVpnrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function stornierenAntrag(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal stornogrund As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktReferenz
            ' stornogrund is passed through as text; nothing here restricts its value.
            Dim results() As Object = Me.Invoke("stornierenAntrag", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, stornogrund})
            ' bewilligungsaktReferenz is the same type that beantwortenEvidenzmeldung and
            ' widerrufenTerminvereinbarung return.
            Return CType(results(0),bewilligungsaktReferenz)
        End Function
        
        '''<remarks/>
        Public Function BeginstornierenAntrag(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal stornogrund As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same five values in the same order as stornierenAntrag. stornogrund is the last
            ' of them.
            Return Me.BeginInvoke("stornierenAntrag", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, stornogrund}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndstornierenAntrag(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktReferenz
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktReferenz cast as in the synchronous form.
            Return CType(results(0),bewilligungsaktReferenz)
        End Function
        
        '''<remarks/>
        Public Overloads Sub stornierenAntragAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal stornogrund As String)
            ' Forwards with Nothing as userState.
            Me.stornierenAntragAsync(dialogId, svNummer, karteKennnummer, antragsCode, stornogrund, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub stornierenAntragAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal karteKennnummer As String, ByVal antragsCode As String, ByVal stornogrund As String, ByVal userState As Object)
            If (Me.stornierenAntragOperationCompleted Is Nothing) Then
                ' Bound once to OnstornierenAntragOperationCompleted and reused afterwards.
                Me.stornierenAntragOperationCompleted = AddressOf Me.OnstornierenAntragOperationCompleted
            End If
            ' A five-slot array. A fault of this call reaches stornierenAntragCompleted in the
            ' event arguments and never throws here.
            Me.InvokeAsync("stornierenAntrag", New Object() {dialogId, svNummer, karteKennnummer, antragsCode, stornogrund}, Me.stornierenAntragOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for stornierenAntragAsync.
        ''' </summary>
        Private Sub OnstornierenAntragOperationCompleted(ByVal arg As Object)
            If (Not (Me.stornierenAntragCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises stornierenAntragCompleted with this proxy as sender and the call's four
                ' outcome values.
                RaiseEvent stornierenAntragCompleted(Me, New stornierenAntragCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function uebernehmenAntragsleistungen(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String, ByVal alleUebernehmen As String, <System.Xml.Serialization.XmlElementAttribute("leistungen")> ByVal leistungen() As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktFoto
            ' alleUebernehmen is a String, not a Boolean, and its text is sent unchanged. Each
            ' entry of leistungen becomes its own repeated leistungen element, without a wrapping
            ' array element.
            Dim results() As Object = Me.Invoke("uebernehmenAntragsleistungen", New Object() {dialogId, antragsreferenz, kvt, fachgebiet, alleUebernehmen, leistungen})
            ' The result is a bewilligungsaktFoto, the same type the two request-entry operations
            ' return.
            Return CType(results(0),bewilligungsaktFoto)
        End Function
        
        '''<remarks/>
        Public Function BeginuebernehmenAntragsleistungen(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String, ByVal alleUebernehmen As String, ByVal leistungen() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The repeated-element layout of leistungen still applies here, because BeginInvoke
            ' takes the metadata of uebernehmenAntragsleistungen.
            Return Me.BeginInvoke("uebernehmenAntragsleistungen", New Object() {dialogId, antragsreferenz, kvt, fachgebiet, alleUebernehmen, leistungen}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EnduebernehmenAntragsleistungen(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktFoto
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktFoto cast as in the synchronous form.
            Return CType(results(0),bewilligungsaktFoto)
        End Function
        
        '''<remarks/>
        Public Overloads Sub uebernehmenAntragsleistungenAsync(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String, ByVal alleUebernehmen As String, ByVal leistungen() As String)
            ' Forwards six values with Nothing as userState. leistungen may be an empty array,
            ' which writes no leistungen element at all.
            Me.uebernehmenAntragsleistungenAsync(dialogId, antragsreferenz, kvt, fachgebiet, alleUebernehmen, leistungen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub uebernehmenAntragsleistungenAsync(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal kvt As String, ByVal fachgebiet As String, ByVal alleUebernehmen As String, ByVal leistungen() As String, ByVal userState As Object)
            If (Me.uebernehmenAntragsleistungenOperationCompleted Is Nothing) Then
                ' Bound once to OnuebernehmenAntragsleistungenOperationCompleted and reused
                ' afterwards.
                Me.uebernehmenAntragsleistungenOperationCompleted = AddressOf Me.OnuebernehmenAntragsleistungenOperationCompleted
            End If
            ' Worked example: a leistungen array with two entries becomes two sibling leistungen
            ' elements, written after alleUebernehmen in the request.
            Me.InvokeAsync("uebernehmenAntragsleistungen", New Object() {dialogId, antragsreferenz, kvt, fachgebiet, alleUebernehmen, leistungen}, Me.uebernehmenAntragsleistungenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for uebernehmenAntragsleistungenAsync.
        ''' </summary>
        Private Sub OnuebernehmenAntragsleistungenOperationCompleted(ByVal arg As Object)
            If (Not (Me.uebernehmenAntragsleistungenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises uebernehmenAntragsleistungenCompleted with this proxy as sender and the
                ' call's four outcome values.
                RaiseEvent uebernehmenAntragsleistungenCompleted(Me, New uebernehmenAntragsleistungenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function widerrufenTerminvereinbarung(ByVal dialogId As String, ByVal antragsreferenz As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsaktReferenz
            ' Sends only dialogId and antragsreferenz. kvt and fachgebiet, which
            ' bekanntgebenTerminvereinbarung takes, are not part of this request.
            Dim results() As Object = Me.Invoke("widerrufenTerminvereinbarung", New Object() {dialogId, antragsreferenz})
            ' A response element that is not a bewilligungsaktReferenz throws InvalidCastException
            ' here.
            Return CType(results(0),bewilligungsaktReferenz)
        End Function
        
        '''<remarks/>
        Public Function BeginwiderrufenTerminvereinbarung(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same two values as the synchronous form, plus callback and asyncState, which
            ' stay out of the message.
            Return Me.BeginInvoke("widerrufenTerminvereinbarung", New Object() {dialogId, antragsreferenz}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndwiderrufenTerminvereinbarung(ByVal asyncResult As System.IAsyncResult) As bewilligungsaktReferenz
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsaktReferenz cast as in the synchronous form.
            Return CType(results(0),bewilligungsaktReferenz)
        End Function
        
        '''<remarks/>
        Public Overloads Sub widerrufenTerminvereinbarungAsync(ByVal dialogId As String, ByVal antragsreferenz As String)
            ' Forwards with Nothing as userState.
            Me.widerrufenTerminvereinbarungAsync(dialogId, antragsreferenz, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub widerrufenTerminvereinbarungAsync(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal userState As Object)
            If (Me.widerrufenTerminvereinbarungOperationCompleted Is Nothing) Then
                ' Bound once to OnwiderrufenTerminvereinbarungOperationCompleted and reused
                ' afterwards.
                Me.widerrufenTerminvereinbarungOperationCompleted = AddressOf Me.OnwiderrufenTerminvereinbarungOperationCompleted
            End If
            ' A two-slot array; the outcome is delivered through
            ' widerrufenTerminvereinbarungCompleted.
            Me.InvokeAsync("widerrufenTerminvereinbarung", New Object() {dialogId, antragsreferenz}, Me.widerrufenTerminvereinbarungOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for widerrufenTerminvereinbarungAsync.
        ''' </summary>
        Private Sub OnwiderrufenTerminvereinbarungOperationCompleted(ByVal arg As Object)
            If (Not (Me.widerrufenTerminvereinbarungCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with this proxy as sender and the call's four outcome values.
                RaiseEvent widerrufenTerminvereinbarungCompleted(Me, New widerrufenTerminvereinbarungCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.ebs.client.chipkarte.at", ResponseNamespace:="http://soap.ebs.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function widerrufenUebernahme(ByVal dialogId As String, ByVal antragsreferenz As String) As <System.Xml.Serialization.XmlElementAttribute("return")> bewilligungsakt
            ' Returns a full bewilligungsakt, whereas widerrufenTerminvereinbarung returns only a
            ' bewilligungsaktReferenz for the same kind of antragsreferenz argument.
            Dim results() As Object = Me.Invoke("widerrufenUebernahme", New Object() {dialogId, antragsreferenz})
            ' A response element that is not a bewilligungsakt throws InvalidCastException here.
            Return CType(results(0),bewilligungsakt)
        End Function
        
        '''<remarks/>
        Public Function BeginwiderrufenUebernahme(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same two values as the synchronous form.
            Return Me.BeginInvoke("widerrufenUebernahme", New Object() {dialogId, antragsreferenz}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndwiderrufenUebernahme(ByVal asyncResult As System.IAsyncResult) As bewilligungsakt
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same bewilligungsakt cast as in the synchronous form.
            Return CType(results(0),bewilligungsakt)
        End Function
        
        '''<remarks/>
        Public Overloads Sub widerrufenUebernahmeAsync(ByVal dialogId As String, ByVal antragsreferenz As String)
            ' Forwards with Nothing as userState.
            Me.widerrufenUebernahmeAsync(dialogId, antragsreferenz, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub widerrufenUebernahmeAsync(ByVal dialogId As String, ByVal antragsreferenz As String, ByVal userState As Object)
            ' The delegate field is filled once and reused, so later calls skip the AddressOf.
            If (Me.widerrufenUebernahmeOperationCompleted Is Nothing) Then
                Me.widerrufenUebernahmeOperationCompleted = AddressOf Me.OnwiderrufenUebernahmeOperationCompleted
            End If
            ' A two-slot array; the bewilligungsakt is delivered only through
            ' widerrufenUebernahmeCompleted.
            Me.InvokeAsync("widerrufenUebernahme", New Object() {dialogId, antragsreferenz}, Me.widerrufenUebernahmeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion routine for widerrufenUebernahmeAsync.
        ''' </summary>
        Private Sub OnwiderrufenUebernahmeOperationCompleted(ByVal arg As Object)
            ' Tests the hidden event field widerrufenUebernahmeCompletedEvent, which is Nothing
            ' while no handler is attached.
            If (Not (Me.widerrufenUebernahmeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises widerrufenUebernahmeCompleted with this proxy as sender and the call's
                ' four outcome values.
                RaiseEvent widerrufenUebernahmeCompleted(Me, New widerrufenUebernahmeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base method. It only forwards, so behaviour is the same whichever
            ' reference it is called through. It cancels the pending Async call started with this
            ' userState, and that call's Completed event then reports Cancelled True.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
