Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace REZ
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="rez_2Binding", [Namespace]:="http://soap.rez.client.chipkarte.at")>  _
    Partial Public Class RezService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' RezService is the SOAP client for the rez_2 binding. Every operation is offered three
        ''' ways: as a blocking call, as a Begin/End pair, and as an event-based Async call with a
        ''' Completed event. Each field below caches the completion callback for one operation's
        ''' Async method. It stays Nothing until that method is first called and is then reused for
        ''' every later call on this instance.
        ''' </summary>
        Private abgeberERezeptRezIdAbfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Assigned on the first call to the userState overload of administrativeDatenPruefenAsync
        ''' and aimed at OnadministrativeDatenPruefenOperationCompleted. The blocking and Begin/End
        ''' forms never read it, so it can stay Nothing for the whole life of the instance.
        ''' </summary>
        Private administrativeDatenPruefenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached delegate for anspruchStichtagErmittelnAsync. Once set, it always points at
        ''' OnanspruchStichtagErmittelnOperationCompleted, which is the only code that raises
        ''' anspruchStichtagErmittelnCompleted.
        ''' </summary>
        Private anspruchStichtagErmittelnOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for blankoERezepteErstellenAsync. Its handler passes the decoded
        ''' byte array on through blankoERezepteErstellenCompletedEventArgs.
        ''' </summary>
        Private blankoERezepteErstellenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptAbgabeAendernAsync. It is kept apart from the
        ''' eRezeptEinloesen field even though both operations use the same argument and result
        ''' types.
        ''' </summary>
        Private eRezeptAbgabeAendernOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptAbgabeStornierenAsync. Its handler raises the plain
        ''' AsyncCompletedEventArgs, because this operation returns no value.
        ''' </summary>
        Private eRezeptAbgabeStornierenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptAbsAbgleichKennzeichnenAsync. It is filled lazily like
        ''' every other callback field here and is never reset.
        ''' </summary>
        Private eRezeptAbsAbgleichKennzeichnenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptEMedikationKoppelnEntkoppelnAsync. Its handler wraps the
        ''' byte-array result in eRezeptEMedikationKoppelnEntkoppelnCompletedEventArgs.
        ''' </summary>
        Private eRezeptEMedikationKoppelnEntkoppelnOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptEinloesenAsync. Its handler raises
        ''' eRezeptEinloesenCompleted, never eRezeptAbgabeAendernCompleted, so the two operations
        ''' can be told apart.
        ''' </summary>
        Private eRezeptEinloesenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptIdsErstellenAsync. It points at
        ''' OneRezeptIdsErstellenOperationCompleted after the first Async call on this instance.
        ''' </summary>
        Private eRezeptIdsErstellenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptMitAbsSuchenAsync. Its handler passes on the
        ''' abgleichdaten array without changing it.
        ''' </summary>
        Private eRezeptMitAbsSuchenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptMitECardAbfragenAsync. It is used only by the event-based
        ''' path of that operation.
        ''' </summary>
        Private eRezeptMitECardAbfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezeptSpeichernAsync. Its handler forwards the eRezeptVerordner
        ''' result through eRezeptSpeichernCompletedEventArgs.
        ''' </summary>
        Private eRezeptSpeichernOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for eRezepteDatensatzDownloadenAsync. Its handler carries the
        ''' downloaded bytes in the event arguments.
        ''' </summary>
        Private eRezepteDatensatzDownloadenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for medikamentenSucheAsync. Its handler receives the arzneimittel
        ''' array that was read from the arzeimittel item elements.
        ''' </summary>
        Private medikamentenSucheOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for papierrezeptEinloesenAsync. Its handler raises
        ''' papierrezeptEinloesenCompleted with a papierrezeptAbgabeErgebnis result.
        ''' </summary>
        Private papierrezeptEinloesenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for papierrezeptRegoIdAbfragenAsync. Lookups by regoId report back
        ''' only through this field's handler.
        ''' </summary>
        Private papierrezeptRegoIdAbfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for regoDatensatzDownloadenAsync. It is kept separate from the
        ''' eRezepteDatensatzDownloaden field, so each download raises its own event.
        ''' </summary>
        Private regoDatensatzDownloadenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for selbstAbgegebeneERezepteSuchenAsync. Its handler hands on the
        ''' eRezeptAbgeberReferenz array.
        ''' </summary>
        Private selbstAbgegebeneERezepteSuchenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for selbstabgegebenePapierrezepteSuchenAsync. Its handler hands on
        ''' the papierrezeptReferenz array.
        ''' </summary>
        Private selbstabgegebenePapierrezepteSuchenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for selbsterstellteERezepteSuchenAsync. Its handler hands on the
        ''' eRezeptVerordnerReferenz array.
        ''' </summary>
        Private selbsterstellteERezepteSuchenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for selbsterstelltesERezeptStornierenAsync. Unlike
        ''' eRezeptAbgabeStornieren, this operation returns a value, so its handler uses a typed
        ''' EventArgs.
        ''' </summary>
        Private selbsterstelltesERezeptStornierenOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for verordnerERezeptRezIdAbfragenAsync, the last of the twenty-three
        ''' operation callbacks kept by this class.
        ''' </summary>
        Private verordnerERezeptRezIdAbfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first and sets up the SOAP protocol state, including the
            ' operation metadata built from this class's SoapDocumentMethod attributes. Invoke,
            ' BeginInvoke and InvokeAsync later look up that metadata by operation name. Only
            ' after the base constructor has run is Url overwritten.
            MyBase.New
            ' The default address points at the local machine. Callers must set Url to the real
            ' service endpoint before the first call, or every request goes to localhost. Url can
            ' be changed between calls on the same instance.
            Me.Url = "https://localhost/rez/2"
        End Sub
        
        '''<remarks/>
        Public Event abgeberERezeptRezIdAbfragenCompleted As abgeberERezeptRezIdAbfragenCompletedEventHandler
        
        '''<remarks/>
        Public Event administrativeDatenPruefenCompleted As administrativeDatenPruefenCompletedEventHandler
        
        '''<remarks/>
        Public Event anspruchStichtagErmittelnCompleted As anspruchStichtagErmittelnCompletedEventHandler
        
        '''<remarks/>
        Public Event blankoERezepteErstellenCompleted As blankoERezepteErstellenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptAbgabeAendernCompleted As eRezeptAbgabeAendernCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptAbgabeStornierenCompleted As eRezeptAbgabeStornierenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptAbsAbgleichKennzeichnenCompleted As eRezeptAbsAbgleichKennzeichnenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptEMedikationKoppelnEntkoppelnCompleted As eRezeptEMedikationKoppelnEntkoppelnCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptEinloesenCompleted As eRezeptEinloesenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptIdsErstellenCompleted As eRezeptIdsErstellenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptMitAbsSuchenCompleted As eRezeptMitAbsSuchenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptMitECardAbfragenCompleted As eRezeptMitECardAbfragenCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezeptSpeichernCompleted As eRezeptSpeichernCompletedEventHandler
        
        '''<remarks/>
        Public Event eRezepteDatensatzDownloadenCompleted As eRezepteDatensatzDownloadenCompletedEventHandler
        
        '''<remarks/>
        Public Event medikamentenSucheCompleted As medikamentenSucheCompletedEventHandler
        
        '''<remarks/>
        Public Event papierrezeptEinloesenCompleted As papierrezeptEinloesenCompletedEventHandler
        
        '''<remarks/>
        Public Event papierrezeptRegoIdAbfragenCompleted As papierrezeptRegoIdAbfragenCompletedEventHandler
        
        '''<remarks/>
        Public Event regoDatensatzDownloadenCompleted As regoDatensatzDownloadenCompletedEventHandler
        
        '''<remarks/>
        Public Event selbstAbgegebeneERezepteSuchenCompleted As selbstAbgegebeneERezepteSuchenCompletedEventHandler
        
        '''<remarks/>
        Public Event selbstabgegebenePapierrezepteSuchenCompleted As selbstabgegebenePapierrezepteSuchenCompletedEventHandler
        
        '''<remarks/>
        Public Event selbsterstellteERezepteSuchenCompleted As selbsterstellteERezepteSuchenCompletedEventHandler
        
        '''<remarks/>
        Public Event selbsterstelltesERezeptStornierenCompleted As selbsterstelltesERezeptStornierenCompletedEventHandler
        
        '''<remarks/>
        Public Event verordnerERezeptRezIdAbfragenCompleted As verordnerERezeptRezIdAbfragenCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function abgeberERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptAbgeber
            ' Invoke looks up this operation's metadata by name, so the name must equal the .NET
            ' method name. Values are matched to the signature by position. In wrapped literal
            ' style each parameter name becomes an element name in the request. Renaming or
            ' reordering parameters therefore changes what the service receives. A SOAP fault
            ' comes back as a SoapException thrown here.
            Dim results() As Object = Me.Invoke("abgeberERezeptRezIdAbfragen", New Object() {dialogId, rezId, abfrageart})
            ' The wrapped response carries a single return element, found at index 0. If that
            ' element is absent the value is Nothing rather than an exception.
            Return CType(results(0),eRezeptAbgeber)
        End Function
        
        '''<remarks/>
        Public Function BeginabgeberERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke reads the serialization attributes from the synchronous method of the
            ' same name. Any change to those attributes also changes the Begin, End and Async
            ' paths. The returned IAsyncResult must be passed to the matching End method to get
            ' the result or the fault.
            Return Me.BeginInvoke("abgeberERezeptRezIdAbfragen", New Object() {dialogId, rezId, abfrageart}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndabgeberERezeptRezIdAbfragen(ByVal asyncResult As System.IAsyncResult) As eRezeptAbgeber
            ' EndInvoke blocks until the call has finished. It rethrows any transport error or
            ' SOAP fault raised by the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 holds the eRezeptAbgeber just as the blocking form receives it, so the
            ' blocking and Begin/End paths can share the same result handling.
            Return CType(results(0),eRezeptAbgeber)
        End Function
        
        '''<remarks/>
        Public Overloads Sub abgeberERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String)
            ' Passes Nothing as userState. Calls started this way cannot be told apart by
            ' CancelAsync or in the Completed event.
            Me.abgeberERezeptRezIdAbfragenAsync(dialogId, rezId, abfrageart, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub abgeberERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String, ByVal userState As Object)
            ' The callback is created once and reused, so repeated Async calls do not allocate a
            ' new delegate each time.
            If (Me.abgeberERezeptRezIdAbfragenOperationCompleted Is Nothing) Then
                ' AddressOf captures Me, so the cached delegate always targets this instance's
                ' handler. If two threads make the first call at the same moment, each stores an
                ' equivalent delegate, and either one works.
                Me.abgeberERezeptRezIdAbfragenOperationCompleted = AddressOf Me.OnabgeberERezeptRezIdAbfragenOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion callback runs on the synchronization
            ' context current at this call, so a call started on a UI thread reports back on that
            ' thread.
            Me.InvokeAsync("abgeberERezeptRezIdAbfragen", New Object() {dialogId, rezId, abfrageart}, Me.abgeberERezeptRezIdAbfragenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the SendOrPostCallback cached above, which is why its single parameter is
        ''' typed Object and must be cast before use.
        ''' </summary>
        Private Sub OnabgeberERezeptRezIdAbfragenOperationCompleted(ByVal arg As Object)
            ' The Completed event's backing field is Nothing when no handler is attached. In that
            ' case the outcome, including any error, is discarded and no event is raised.
            If (Not (Me.abgeberERezeptRezIdAbfragenCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, so the cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState come from the finished call. Results
                ' holds the deserialized return value at index 0 when the call succeeded.
                RaiseEvent abgeberERezeptRezIdAbfragenCompleted(Me, New abgeberERezeptRezIdAbfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function administrativeDatenPruefen(ByVal dialogId As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String) As <System.Xml.Serialization.XmlElementAttribute("return")> administrativeRezeptDaten
            ' The ekvkPatient object is serialized as a nested element named after its parameter.
            ' cardToken, svnr and svnrAbgeleitet are sent as separate elements, and none of them
            ' is checked or combined here.
            Dim results() As Object = Me.Invoke("administrativeDatenPruefen", New Object() {dialogId, cardToken, svnr, svnrAbgeleitet, ekvkPatient, fachgebiet, kvt})
            ' The administrativeRezeptDaten at index 0 is the only output. None of the seven
            ' inputs is changed or passed back by this method.
            Return CType(results(0),administrativeRezeptDaten)
        End Function
        
        '''<remarks/>
        Public Function BeginadministrativeDatenPruefen(ByVal dialogId As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The seven values must keep the same order as the synchronous signature, since
            ' BeginInvoke maps them by position.
            Return Me.BeginInvoke("administrativeDatenPruefen", New Object() {dialogId, cardToken, svnr, svnrAbgeleitet, ekvkPatient, fachgebiet, kvt}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndadministrativeDatenPruefen(ByVal asyncResult As System.IAsyncResult) As administrativeRezeptDaten
            ' Pass only an IAsyncResult returned by BeginadministrativeDatenPruefen, so that the
            ' array read here belongs to this operation.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast is the same as in the blocking method, so both paths yield the same
            ' administrativeRezeptDaten for the same response.
            Return CType(results(0),administrativeRezeptDaten)
        End Function
        
        '''<remarks/>
        Public Overloads Sub administrativeDatenPruefenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String)
            ' Forwards the seven values unchanged and in the same order, adding Nothing as the
            ' eighth argument for userState.
            Me.administrativeDatenPruefenAsync(dialogId, cardToken, svnr, svnrAbgeleitet, ekvkPatient, fachgebiet, kvt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub administrativeDatenPruefenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String, ByVal userState As Object)
            ' The delegate is built only on the first administrativeDatenPruefenAsync call for
            ' this instance. Later calls skip straight to InvokeAsync.
            If (Me.administrativeDatenPruefenOperationCompleted Is Nothing) Then
                ' Binds OnadministrativeDatenPruefenOperationCompleted, the only place where the
                ' administrativeDatenPruefenCompleted event is raised.
                Me.administrativeDatenPruefenOperationCompleted = AddressOf Me.OnadministrativeDatenPruefenOperationCompleted
            End If
            ' userState serves as the identity of the call. It comes back unchanged in the
            ' Completed event and is the key that CancelAsync looks for. For example, passing a
            ' distinct object per request lets a handler match each answer to its request.
            Me.InvokeAsync("administrativeDatenPruefen", New Object() {dialogId, cardToken, svnr, svnrAbgeleitet, ekvkPatient, fachgebiet, kvt}, Me.administrativeDatenPruefenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once for each finished administrativeDatenPruefenAsync request, whether that
        ''' request succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnadministrativeDatenPruefenOperationCompleted(ByVal arg As Object)
            ' The subscriber check happens only when the call completes. A handler that is
            ' attached after this point misses this completion, so attach handlers before starting
            ' the call.
            If (Not (Me.administrativeDatenPruefenCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs, as for every
                ' operation in this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments take Results, Error, Cancelled and UserState in that order.
                ' Handlers should check Error and Cancelled before they rely on the result.
                RaiseEvent administrativeDatenPruefenCompleted(Me, New administrativeDatenPruefenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function anspruchStichtagErmitteln(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String) As <System.Xml.Serialization.XmlElementAttribute("return")> abfrageergebnisStichtag
            ' datum is a string and is sent unchanged. Its format is not checked here.
            Dim results() As Object = Me.Invoke("anspruchStichtagErmitteln", New Object() {dialogId, svnr, svnrAbgeleitet, kvt, datum, cardToken})
            ' The abfrageergebnisStichtag at index 0 is the whole answer. datum and the other
            ' inputs are not echoed back.
            Return CType(results(0),abfrageergebnisStichtag)
        End Function
        
        '''<remarks/>
        Public Function BeginanspruchStichtagErmitteln(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order here is svnr, svnrAbgeleitet, kvt, datum, cardToken. It differs
            ' from administrativeDatenPruefen, so values must not be copied across by position.
            Return Me.BeginInvoke("anspruchStichtagErmitteln", New Object() {dialogId, svnr, svnrAbgeleitet, kvt, datum, cardToken}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndanspruchStichtagErmitteln(ByVal asyncResult As System.IAsyncResult) As abfrageergebnisStichtag
            ' The asyncResult must come from BeginanspruchStichtagErmitteln. A transport error or
            ' fault from that request surfaces here, not in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same abfrageergebnisStichtag the blocking anspruchStichtagErmitteln would
            ' return for that response.
            Return CType(results(0),abfrageergebnisStichtag)
        End Function
        
        '''<remarks/>
        Public Overloads Sub anspruchStichtagErmittelnAsync(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String)
            ' Nothing becomes the userState, so CancelAsync cannot single out a call that was
            ' started through this overload.
            Me.anspruchStichtagErmittelnAsync(dialogId, svnr, svnrAbgeleitet, kvt, datum, cardToken, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub anspruchStichtagErmittelnAsync(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String, ByVal userState As Object)
            ' Only the first anspruchStichtagErmittelnAsync call on this instance creates the
            ' delegate.
            If (Me.anspruchStichtagErmittelnOperationCompleted Is Nothing) Then
                ' The bound handler runs later, on the synchronization context that is current
                ' when InvokeAsync is called.
                Me.anspruchStichtagErmittelnOperationCompleted = AddressOf Me.OnanspruchStichtagErmittelnOperationCompleted
            End If
            ' The six values keep the synchronous order: dialogId, svnr, svnrAbgeleitet, kvt,
            ' datum, cardToken. Swapping svnr and cardToken here would send each value under the
            ' other element name.
            Me.InvokeAsync("anspruchStichtagErmitteln", New Object() {dialogId, svnr, svnrAbgeleitet, kvt, datum, cardToken}, Me.anspruchStichtagErmittelnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished anspruchStichtagErmitteln request from the base class and turns it
        ''' into the public event.
        ''' </summary>
        Private Sub OnanspruchStichtagErmittelnOperationCompleted(ByVal arg As Object)
            ' With no handler on anspruchStichtagErmittelnCompleted, the result and any error
            ' vanish here, so nothing reports the outcome of a call started through the Async
            ' overloads.
            If (Not (Me.anspruchStichtagErmittelnCompletedEvent) Is Nothing) Then
                ' The cast is sound because InvokeAsync passes InvokeCompletedEventArgs to this
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds one element at index 0, the abfrageergebnisStichtag, when the call
                ' succeeded.
                RaiseEvent anspruchStichtagErmittelnCompleted(Me, New anspruchStichtagErmittelnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function blankoERezepteErstellen(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal a5DruckSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", DataType:="base64Binary")> Byte()
            ' a5DruckSpecified decides whether a5Druck is written at all. When it is False the
            ' element is left out and the a5Druck value is ignored, so set it to True whenever
            ' a5Druck should reach the service. The flag itself is marked XmlIgnore and never
            ' appears as an element. anzahl is a string and is sent exactly as given; no number
            ' check happens here.
            Dim results() As Object = Me.Invoke("blankoERezepteErstellen", New Object() {dialogId, anzahl, a5Druck, a5DruckSpecified})
            ' The base64Binary return element is decoded into raw bytes. The content of those
            ' bytes is not interpreted here.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Function BeginblankoERezepteErstellen(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Specified flag travels in the array only to keep positions aligned. The
            ' XmlIgnore attribute on the synchronous method keeps it off the wire.
            Return Me.BeginInvoke("blankoERezepteErstellen", New Object() {dialogId, anzahl, a5Druck, a5DruckSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndblankoERezepteErstellen(ByVal asyncResult As System.IAsyncResult) As Byte()
            ' EndInvoke waits for BeginblankoERezepteErstellen to finish and rethrows its fault,
            ' if there was one.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same decoded bytes as the blocking blankoERezepteErstellen. Their content
            ' is left to the caller.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub blankoERezepteErstellenAsync(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean)
            ' The Specified flag passes through unchanged. For example, a5Druck = True with
            ' a5DruckSpecified = False still sends no a5Druck element.
            Me.blankoERezepteErstellenAsync(dialogId, anzahl, a5Druck, a5DruckSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub blankoERezepteErstellenAsync(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal userState As Object)
            ' Only the first blankoERezepteErstellenAsync call creates the delegate. Later calls
            ' reuse the same one.
            If (Me.blankoERezepteErstellenOperationCompleted Is Nothing) Then
                ' The bound handler raises blankoERezepteErstellenCompleted with the byte result.
                Me.blankoERezepteErstellenOperationCompleted = AddressOf Me.OnblankoERezepteErstellenOperationCompleted
            End If
            ' Index 2 holds a5Druck and index 3 its Specified flag. Both must stay in those
            ' places, because values map to parameters by position.
            Me.InvokeAsync("blankoERezepteErstellen", New Object() {dialogId, anzahl, a5Druck, a5DruckSpecified}, Me.blankoERezepteErstellenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the completion of a blankoERezepteErstellenAsync request into the public event.
        ''' </summary>
        Private Sub OnblankoERezepteErstellenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the decoded bytes and any error from this request are dropped.
            If (Not (Me.blankoERezepteErstellenCompletedEvent) Is Nothing) Then
                ' The arg parameter is always the InvokeCompletedEventArgs that InvokeAsync hands
                ' to its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success, Results(0) is the byte array. On failure, Error carries the
                ' exception instead.
                RaiseEvent blankoERezepteErstellenCompleted(Me, New blankoERezepteErstellenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptAbgabeAendern(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptAbgabeErgebnis
            ' abgabedaten uses the same abgabeErfassungAenderung type as eRezeptEinloesen, and
            ' both return eRezeptAbgabeErgebnis. Only the operation name tells the service which
            ' action is meant.
            Dim results() As Object = Me.Invoke("eRezeptAbgabeAendern", New Object() {dialogId, abgabedaten})
            ' The eRezeptAbgabeErgebnis at index 0 is the service's answer to the change of the
            ' dispensing data.
            Return CType(results(0),eRezeptAbgabeErgebnis)
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptAbgabeAendern(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the operation name eRezeptAbgabeAendern. Changing this string to
            ' eRezeptEinloesen would still serialize, because the parameters match, but it would
            ' call the other operation.
            Return Me.BeginInvoke("eRezeptAbgabeAendern", New Object() {dialogId, abgabedaten}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptAbgabeAendern(ByVal asyncResult As System.IAsyncResult) As eRezeptAbgabeErgebnis
            ' The asyncResult must come from BegineRezeptAbgabeAendern. Faults from that request
            ' are thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptAbgabeErgebnis as the blocking eRezeptAbgabeAendern.
            Return CType(results(0),eRezeptAbgabeErgebnis)
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptAbgabeAendernAsync(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung)
            ' Passes Nothing as userState, so the Completed event for such calls cannot show which
            ' abgabedaten was sent.
            Me.eRezeptAbgabeAendernAsync(dialogId, abgabedaten, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptAbgabeAendernAsync(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung, ByVal userState As Object)
            ' Only the first eRezeptAbgabeAendernAsync call creates the delegate.
            If (Me.eRezeptAbgabeAendernOperationCompleted Is Nothing) Then
                ' Binds OneRezeptAbgabeAendernOperationCompleted, the only code that raises
                ' eRezeptAbgabeAendernCompleted.
                Me.eRezeptAbgabeAendernOperationCompleted = AddressOf Me.OneRezeptAbgabeAendernOperationCompleted
            End If
            ' abgabedaten is serialized only when the request is actually sent. Changing that
            ' object after this call may therefore affect what goes on the wire.
            Me.InvokeAsync("eRezeptAbgabeAendern", New Object() {dialogId, abgabedaten}, Me.eRezeptAbgabeAendernOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptAbgabeAendern request.
        ''' </summary>
        Private Sub OneRezeptAbgabeAendernOperationCompleted(ByVal arg As Object)
            ' No subscriber means the change result and any fault are not reported anywhere.
            If (Not (Me.eRezeptAbgabeAendernCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always passing InvokeCompletedEventArgs to its
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptAbgabeErgebnis when Error is Nothing and Cancelled
                ' is False.
                RaiseEvent eRezeptAbgabeAendernCompleted(Me, New eRezeptAbgabeAendernCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub eRezeptAbgabeStornieren(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal gueltigCheckSpecified As Boolean)
            ' This operation returns nothing, so success means no exception was thrown.
            ' gueltigCheck is sent only when gueltigCheckSpecified is True.
            Me.Invoke("eRezeptAbgabeStornieren", New Object() {dialogId, rezId, gueltigCheck, gueltigCheckSpecified})
        End Sub
        
        '''<remarks/>
        Public Function BegineRezeptAbgabeStornieren(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, ByVal gueltigCheckSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' gueltigCheckSpecified sits at index 3 only to keep the positions aligned with the
            ' synchronous signature. XmlIgnore on that signature keeps it off the wire.
            Return Me.BeginInvoke("eRezeptAbgabeStornieren", New Object() {dialogId, rezId, gueltigCheck, gueltigCheckSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Sub EndeRezeptAbgabeStornieren(ByVal asyncResult As System.IAsyncResult)
            ' There is no return value, but EndInvoke must still be called to surface a fault.
            Me.EndInvoke(asyncResult)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptAbgabeStornierenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, ByVal gueltigCheckSpecified As Boolean)
            ' gueltigCheck and its Specified flag pass through unchanged. Example: gueltigCheck =
            ' False with gueltigCheckSpecified = True sends an explicit false, while a False flag
            ' leaves the element out.
            Me.eRezeptAbgabeStornierenAsync(dialogId, rezId, gueltigCheck, gueltigCheckSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptAbgabeStornierenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, ByVal gueltigCheckSpecified As Boolean, ByVal userState As Object)
            ' Only the first eRezeptAbgabeStornierenAsync call creates the delegate.
            If (Me.eRezeptAbgabeStornierenOperationCompleted Is Nothing) Then
                ' Binds OneRezeptAbgabeStornierenOperationCompleted, which raises the event
                ' without a typed result.
                Me.eRezeptAbgabeStornierenOperationCompleted = AddressOf Me.OneRezeptAbgabeStornierenOperationCompleted
            End If
            ' The request has the same four values as the blocking form. Success can only be seen
            ' as an Error of Nothing in the event.
            Me.InvokeAsync("eRezeptAbgabeStornieren", New Object() {dialogId, rezId, gueltigCheck, gueltigCheckSpecified}, Me.eRezeptAbgabeStornierenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptAbgabeStornieren request.
        ''' </summary>
        Private Sub OneRezeptAbgabeStornierenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, a failed cancellation is not reported anywhere, because this
            ' operation has no other return path.
            If (Not (Me.eRezeptAbgabeStornierenCompletedEvent) Is Nothing) Then
                ' The InvokeCompletedEventArgs cast is still needed here to reach Error, Cancelled
                ' and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value the plain AsyncCompletedEventArgs is raised. Handlers get
                ' only Error, Cancelled and UserState, not Results.
                RaiseEvent eRezeptAbgabeStornierenCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptAbsAbgleichKennzeichnen(ByVal dialogId As String, ByVal rezId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptVerordner
            ' Returns an eRezeptVerordner, the same type returned by eRezeptSpeichern,
            ' selbsterstelltesERezeptStornieren and verordnerERezeptRezIdAbfragen.
            Dim results() As Object = Me.Invoke("eRezeptAbsAbgleichKennzeichnen", New Object() {dialogId, rezId})
            ' The eRezeptVerordner at index 0 is the service's answer after marking rezId.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptAbsAbgleichKennzeichnen(ByVal dialogId As String, ByVal rezId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only dialogId and rezId are sent. They keep the order of the synchronous method.
            Return Me.BeginInvoke("eRezeptAbsAbgleichKennzeichnen", New Object() {dialogId, rezId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptAbsAbgleichKennzeichnen(ByVal asyncResult As System.IAsyncResult) As eRezeptVerordner
            ' The asyncResult must come from BegineRezeptAbsAbgleichKennzeichnen. Its fault, if
            ' any, is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptVerordner as the blocking form.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptAbsAbgleichKennzeichnenAsync(ByVal dialogId As String, ByVal rezId As String)
            ' Nothing is passed as userState, so overlapping calls started this way look alike in
            ' the Completed event.
            Me.eRezeptAbsAbgleichKennzeichnenAsync(dialogId, rezId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptAbsAbgleichKennzeichnenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal userState As Object)
            ' Only the first eRezeptAbsAbgleichKennzeichnenAsync call creates the delegate.
            If (Me.eRezeptAbsAbgleichKennzeichnenOperationCompleted Is Nothing) Then
                ' Binds OneRezeptAbsAbgleichKennzeichnenOperationCompleted.
                Me.eRezeptAbsAbgleichKennzeichnenOperationCompleted = AddressOf Me.OneRezeptAbsAbgleichKennzeichnenOperationCompleted
            End If
            ' rezId is sent exactly as passed. It is not checked here.
            Me.InvokeAsync("eRezeptAbsAbgleichKennzeichnen", New Object() {dialogId, rezId}, Me.eRezeptAbsAbgleichKennzeichnenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptAbsAbgleichKennzeichnen request.
        ''' </summary>
        Private Sub OneRezeptAbsAbgleichKennzeichnenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the eRezeptVerordner result is discarded.
            If (Not (Me.eRezeptAbsAbgleichKennzeichnenCompletedEvent) Is Nothing) Then
                ' The cast is sound because InvokeAsync supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptVerordner on success.
                RaiseEvent eRezeptAbsAbgleichKennzeichnenCompleted(Me, New eRezeptAbsAbgleichKennzeichnenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptEMedikationKoppelnEntkoppeln(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal entkoppelnSpecified As Boolean, ByVal a5Druck As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal a5DruckSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", DataType:="base64Binary")> Byte()
            ' entkoppelnSpecified and a5DruckSpecified each control only the boolean just before
            ' them. A flag left False drops its element from the request. Keep each flag directly
            ' after its value in this array, because values map to parameters by position.
            Dim results() As Object = Me.Invoke("eRezeptEMedikationKoppelnEntkoppeln", New Object() {dialogId, rezId, emedId, entkoppeln, entkoppelnSpecified, a5Druck, a5DruckSpecified})
            ' The response is a base64Binary element decoded into bytes and passed back
            ' uninterpreted.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptEMedikationKoppelnEntkoppeln(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, ByVal entkoppelnSpecified As Boolean, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The order is the same as in the synchronous call: rezId, emedId, then each boolean
            ' followed by its Specified flag.
            Return Me.BeginInvoke("eRezeptEMedikationKoppelnEntkoppeln", New Object() {dialogId, rezId, emedId, entkoppeln, entkoppelnSpecified, a5Druck, a5DruckSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptEMedikationKoppelnEntkoppeln(ByVal asyncResult As System.IAsyncResult) As Byte()
            ' The asyncResult must come from BegineRezeptEMedikationKoppelnEntkoppeln. Faults from
            ' that request are rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same decoded bytes as the blocking call.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptEMedikationKoppelnEntkoppelnAsync(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, ByVal entkoppelnSpecified As Boolean, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean)
            ' All four boolean values are forwarded in order. For example, entkoppeln = True with
            ' entkoppelnSpecified = True and a5DruckSpecified = False sends entkoppeln but leaves
            ' out a5Druck.
            Me.eRezeptEMedikationKoppelnEntkoppelnAsync(dialogId, rezId, emedId, entkoppeln, entkoppelnSpecified, a5Druck, a5DruckSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptEMedikationKoppelnEntkoppelnAsync(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, ByVal entkoppelnSpecified As Boolean, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal userState As Object)
            ' Only the first eRezeptEMedikationKoppelnEntkoppelnAsync call creates the delegate.
            If (Me.eRezeptEMedikationKoppelnEntkoppelnOperationCompleted Is Nothing) Then
                ' Binds OneRezeptEMedikationKoppelnEntkoppelnOperationCompleted.
                Me.eRezeptEMedikationKoppelnEntkoppelnOperationCompleted = AddressOf Me.OneRezeptEMedikationKoppelnEntkoppelnOperationCompleted
            End If
            ' The seven values must keep the synchronous order. Moving a Specified flag away from
            ' the value it guards would make it control the wrong element or a non-boolean one.
            Me.InvokeAsync("eRezeptEMedikationKoppelnEntkoppeln", New Object() {dialogId, rezId, emedId, entkoppeln, entkoppelnSpecified, a5Druck, a5DruckSpecified}, Me.eRezeptEMedikationKoppelnEntkoppelnOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptEMedikationKoppelnEntkoppeln request.
        ''' </summary>
        Private Sub OneRezeptEMedikationKoppelnEntkoppelnOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned bytes and any fault are dropped.
            If (Not (Me.eRezeptEMedikationKoppelnEntkoppelnCompletedEvent) Is Nothing) Then
                ' The arg parameter is the InvokeCompletedEventArgs built by InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the byte array on success. On failure, Error is set instead.
                RaiseEvent eRezeptEMedikationKoppelnEntkoppelnCompleted(Me, New eRezeptEMedikationKoppelnEntkoppelnCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptAbgabeErgebnis
            ' Sends the same parameter shape as eRezeptAbgabeAendern under a different operation
            ' name. Mixing the two up would send the right data to the wrong action.
            Dim results() As Object = Me.Invoke("eRezeptEinloesen", New Object() {dialogId, abgabedaten})
            ' The eRezeptAbgabeErgebnis at index 0 is the outcome of the redemption.
            Return CType(results(0),eRezeptAbgabeErgebnis)
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name eRezeptEinloesen is what separates this request from
            ' eRezeptAbgabeAendern, because the array holds the same kinds of values.
            Return Me.BeginInvoke("eRezeptEinloesen", New Object() {dialogId, abgabedaten}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptEinloesen(ByVal asyncResult As System.IAsyncResult) As eRezeptAbgabeErgebnis
            ' The asyncResult must come from BegineRezeptEinloesen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptAbgabeErgebnis as the blocking eRezeptEinloesen.
            Return CType(results(0),eRezeptAbgabeErgebnis)
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung)
            ' Nothing is passed as userState, so calls started this way cannot be cancelled
            ' individually.
            Me.eRezeptEinloesenAsync(dialogId, abgabedaten, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung, ByVal userState As Object)
            ' Only the first eRezeptEinloesenAsync call creates the delegate.
            If (Me.eRezeptEinloesenOperationCompleted Is Nothing) Then
                ' Binds OneRezeptEinloesenOperationCompleted, which raises
                ' eRezeptEinloesenCompleted only.
                Me.eRezeptEinloesenOperationCompleted = AddressOf Me.OneRezeptEinloesenOperationCompleted
            End If
            ' dialogId comes first and abgabedaten second, as in every wrapped request of this
            ' class.
            Me.InvokeAsync("eRezeptEinloesen", New Object() {dialogId, abgabedaten}, Me.eRezeptEinloesenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptEinloesen request.
        ''' </summary>
        Private Sub OneRezeptEinloesenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the redemption result and any error go unreported.
            If (Not (Me.eRezeptEinloesenCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptAbgabeErgebnis on success.
                RaiseEvent eRezeptEinloesenCompleted(Me, New eRezeptEinloesenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptIdsErstellen(ByVal dialogId As String, ByVal anzahl As String) As <System.Xml.Serialization.XmlElementAttribute("return", DataType:="base64Binary")> Byte()
            ' anzahl is a string and is sent unchanged. The reply is a base64Binary element
            ' decoded into bytes.
            Dim results() As Object = Me.Invoke("eRezeptIdsErstellen", New Object() {dialogId, anzahl})
            ' The byte array at index 0 is returned as decoded. Its length and content are not
            ' checked against anzahl.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptIdsErstellen(ByVal dialogId As String, ByVal anzahl As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' anzahl is sent as the same string the caller gave, for example "3" stays "3".
            Return Me.BeginInvoke("eRezeptIdsErstellen", New Object() {dialogId, anzahl}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptIdsErstellen(ByVal asyncResult As System.IAsyncResult) As Byte()
            ' The asyncResult must come from BegineRezeptIdsErstellen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same bytes as the blocking eRezeptIdsErstellen.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptIdsErstellenAsync(ByVal dialogId As String, ByVal anzahl As String)
            ' Nothing is passed as userState for this overload.
            Me.eRezeptIdsErstellenAsync(dialogId, anzahl, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptIdsErstellenAsync(ByVal dialogId As String, ByVal anzahl As String, ByVal userState As Object)
            ' Only the first eRezeptIdsErstellenAsync call creates the delegate.
            If (Me.eRezeptIdsErstellenOperationCompleted Is Nothing) Then
                ' Binds OneRezeptIdsErstellenOperationCompleted.
                Me.eRezeptIdsErstellenOperationCompleted = AddressOf Me.OneRezeptIdsErstellenOperationCompleted
            End If
            ' Both values are passed in signature order, with dialogId first and anzahl second.
            Me.InvokeAsync("eRezeptIdsErstellen", New Object() {dialogId, anzahl}, Me.eRezeptIdsErstellenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptIdsErstellen request.
        ''' </summary>
        Private Sub OneRezeptIdsErstellenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned bytes are discarded.
            If (Not (Me.eRezeptIdsErstellenCompletedEvent) Is Nothing) Then
                ' The arg parameter is the InvokeCompletedEventArgs from InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the byte array on success.
                RaiseEvent eRezeptIdsErstellenCompleted(Me, New eRezeptIdsErstellenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptMitAbsSuchen(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String) As <System.Xml.Serialization.XmlArrayAttribute("return")> abgleichdaten()
            ' The return array has no item-name override, so items are read under the default
            ' element name derived from the abgleichdaten type. svnr, cardToken,
            ' karteninhaberKennnummer and rezId are each sent as their own element.
            Dim results() As Object = Me.Invoke("eRezeptMitAbsSuchen", New Object() {dialogId, svnr, cardToken, karteninhaberKennnummer, rezId})
            ' The array is returned exactly as deserialized; it is not replaced by an empty array
            ' here.
            Return CType(results(0),abgleichdaten())
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptMitAbsSuchen(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The five values follow the synchronous order: dialogId, svnr, cardToken,
            ' karteninhaberKennnummer, rezId.
            Return Me.BeginInvoke("eRezeptMitAbsSuchen", New Object() {dialogId, svnr, cardToken, karteninhaberKennnummer, rezId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptMitAbsSuchen(ByVal asyncResult As System.IAsyncResult) As abgleichdaten()
            ' The asyncResult must come from BegineRezeptMitAbsSuchen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the abgleichdaten array exactly as deserialized, the same as the blocking
            ' form.
            Return CType(results(0),abgleichdaten())
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptMitAbsSuchenAsync(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String)
            ' Forwards the five values unchanged, with Nothing as userState.
            Me.eRezeptMitAbsSuchenAsync(dialogId, svnr, cardToken, karteninhaberKennnummer, rezId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptMitAbsSuchenAsync(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String, ByVal userState As Object)
            ' Only the first eRezeptMitAbsSuchenAsync call creates the delegate.
            If (Me.eRezeptMitAbsSuchenOperationCompleted Is Nothing) Then
                ' Binds OneRezeptMitAbsSuchenOperationCompleted.
                Me.eRezeptMitAbsSuchenOperationCompleted = AddressOf Me.OneRezeptMitAbsSuchenOperationCompleted
            End If
            ' Each of the four search values is sent as its own element. Combining or skipping any
            ' of them is left to the service.
            Me.InvokeAsync("eRezeptMitAbsSuchen", New Object() {dialogId, svnr, cardToken, karteninhaberKennnummer, rezId}, Me.eRezeptMitAbsSuchenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptMitAbsSuchen request.
        ''' </summary>
        Private Sub OneRezeptMitAbsSuchenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the search result is dropped.
            If (Not (Me.eRezeptMitAbsSuchenCompletedEvent) Is Nothing) Then
                ' The cast is sound because InvokeAsync supplies InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the abgleichdaten array on success.
                RaiseEvent eRezeptMitAbsSuchenCompleted(Me, New eRezeptMitAbsSuchenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptMitECardAbfragen(ByVal dialogId As String, ByVal cardToken As String) As <System.Xml.Serialization.XmlElementAttribute("return")> patientERezeptInformationen
            ' Only dialogId and cardToken are sent. The result is the patientERezeptInformationen
            ' element from the response.
            Dim results() As Object = Me.Invoke("eRezeptMitECardAbfragen", New Object() {dialogId, cardToken})
            ' The patientERezeptInformationen at index 0 is the whole answer to the card query.
            Return CType(results(0),patientERezeptInformationen)
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptMitECardAbfragen(ByVal dialogId As String, ByVal cardToken As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only dialogId and cardToken are placed in the array.
            Return Me.BeginInvoke("eRezeptMitECardAbfragen", New Object() {dialogId, cardToken}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptMitECardAbfragen(ByVal asyncResult As System.IAsyncResult) As patientERezeptInformationen
            ' The asyncResult must come from BegineRezeptMitECardAbfragen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same patientERezeptInformationen as the blocking call.
            Return CType(results(0),patientERezeptInformationen)
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptMitECardAbfragenAsync(ByVal dialogId As String, ByVal cardToken As String)
            ' Nothing is passed as userState for this overload.
            Me.eRezeptMitECardAbfragenAsync(dialogId, cardToken, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptMitECardAbfragenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal userState As Object)
            ' Only the first eRezeptMitECardAbfragenAsync call creates the delegate.
            If (Me.eRezeptMitECardAbfragenOperationCompleted Is Nothing) Then
                ' Binds OneRezeptMitECardAbfragenOperationCompleted.
                Me.eRezeptMitECardAbfragenOperationCompleted = AddressOf Me.OneRezeptMitECardAbfragenOperationCompleted
            End If
            ' cardToken is sent exactly as given, with no change in this method.
            Me.InvokeAsync("eRezeptMitECardAbfragen", New Object() {dialogId, cardToken}, Me.eRezeptMitECardAbfragenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptMitECardAbfragen request.
        ''' </summary>
        Private Sub OneRezeptMitECardAbfragenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the card query result is lost.
            If (Not (Me.eRezeptMitECardAbfragenCompletedEvent) Is Nothing) Then
                ' The arg parameter is InvokeCompletedEventArgs, as for every Async path here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the patientERezeptInformationen on success.
                RaiseEvent eRezeptMitECardAbfragenCompleted(Me, New eRezeptMitECardAbfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezeptSpeichern(ByVal dialogId As String, ByVal eRezept As eRezeptErfassung, ByVal a5Druck As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal a5DruckSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptVerordner
            ' eRezept is serialized as a nested element of type eRezeptErfassung. a5Druck reaches
            ' the service only when a5DruckSpecified is True.
            Dim results() As Object = Me.Invoke("eRezeptSpeichern", New Object() {dialogId, eRezept, a5Druck, a5DruckSpecified})
            ' The eRezeptVerordner at index 0 is the service's record of the prescription that was
            ' stored.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Function BegineRezeptSpeichern(ByVal dialogId As String, ByVal eRezept As eRezeptErfassung, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Index 1 holds the eRezeptErfassung object, and indexes 2 and 3 hold a5Druck and its
            ' Specified flag.
            Return Me.BeginInvoke("eRezeptSpeichern", New Object() {dialogId, eRezept, a5Druck, a5DruckSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezeptSpeichern(ByVal asyncResult As System.IAsyncResult) As eRezeptVerordner
            ' The asyncResult must come from BegineRezeptSpeichern. A save that failed shows up
            ' here as an exception.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptVerordner as the blocking eRezeptSpeichern.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezeptSpeichernAsync(ByVal dialogId As String, ByVal eRezept As eRezeptErfassung, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean)
            ' Forwards eRezept and both a5Druck values unchanged, with Nothing as userState.
            Me.eRezeptSpeichernAsync(dialogId, eRezept, a5Druck, a5DruckSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezeptSpeichernAsync(ByVal dialogId As String, ByVal eRezept As eRezeptErfassung, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal userState As Object)
            ' Only the first eRezeptSpeichernAsync call creates the delegate.
            If (Me.eRezeptSpeichernOperationCompleted Is Nothing) Then
                ' Binds OneRezeptSpeichernOperationCompleted.
                Me.eRezeptSpeichernOperationCompleted = AddressOf Me.OneRezeptSpeichernOperationCompleted
            End If
            ' eRezept is serialized only when the request is actually sent. Changing it after this
            ' call may therefore alter the stored data.
            Me.InvokeAsync("eRezeptSpeichern", New Object() {dialogId, eRezept, a5Druck, a5DruckSpecified}, Me.eRezeptSpeichernOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezeptSpeichern request.
        ''' </summary>
        Private Sub OneRezeptSpeichernOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, both the stored result and any save error go unreported.
            If (Not (Me.eRezeptSpeichernCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptVerordner on success.
                RaiseEvent eRezeptSpeichernCompleted(Me, New eRezeptSpeichernCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function eRezepteDatensatzDownloaden(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte) As <System.Xml.Serialization.XmlElementAttribute("return", DataType:="base64Binary")> Byte()
            ' The criteria type is the same one used by selbstAbgegebeneERezepteSuchen. The reply
            ' is a base64Binary element decoded into bytes.
            Dim results() As Object = Me.Invoke("eRezepteDatensatzDownloaden", New Object() {dialogId, suchkriterien})
            ' The byte array at index 0 is the decoded download, returned without interpretation.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Function BegineRezepteDatensatzDownloaden(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' suchkriterien is passed as one nested object after dialogId.
            Return Me.BeginInvoke("eRezepteDatensatzDownloaden", New Object() {dialogId, suchkriterien}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndeRezepteDatensatzDownloaden(ByVal asyncResult As System.IAsyncResult) As Byte()
            ' The asyncResult must come from BegineRezepteDatensatzDownloaden.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same bytes as the blocking download.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub eRezepteDatensatzDownloadenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte)
            ' Nothing is passed as userState for this overload.
            Me.eRezepteDatensatzDownloadenAsync(dialogId, suchkriterien, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub eRezepteDatensatzDownloadenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte, ByVal userState As Object)
            ' Only the first eRezepteDatensatzDownloadenAsync call creates the delegate.
            If (Me.eRezepteDatensatzDownloadenOperationCompleted Is Nothing) Then
                ' Binds OneRezepteDatensatzDownloadenOperationCompleted.
                Me.eRezepteDatensatzDownloadenOperationCompleted = AddressOf Me.OneRezepteDatensatzDownloadenOperationCompleted
            End If
            ' The same suchkriterienSelbstabgegebeneRezepte object can be reused for
            ' selbstAbgegebeneERezepteSuchenAsync, because both operations take that type.
            Me.InvokeAsync("eRezepteDatensatzDownloaden", New Object() {dialogId, suchkriterien}, Me.eRezepteDatensatzDownloadenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished eRezepteDatensatzDownloaden request.
        ''' </summary>
        Private Sub OneRezepteDatensatzDownloadenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the downloaded bytes are dropped.
            If (Not (Me.eRezepteDatensatzDownloadenCompletedEvent) Is Nothing) Then
                ' The arg parameter is the InvokeCompletedEventArgs from InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the byte array on success.
                RaiseEvent eRezepteDatensatzDownloadenCompleted(Me, New eRezepteDatensatzDownloadenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function medikamentenSuche(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal nurWechselwirkungsrelevantSpecified As Boolean) As <System.Xml.Serialization.XmlArrayAttribute("return"), System.Xml.Serialization.XmlArrayItemAttribute("arzeimittel")> arzneimittel()
            ' Result items are read only from elements named arzeimittel, as the XmlArrayItem
            ' attribute on the return value sets. That name differs from the type name
            ' arzneimittel and must stay as it is, or the items would be skipped and the array
            ' would come back empty. nurWechselwirkungsrelevant is sent only when
            ' nurWechselwirkungsrelevantSpecified is True.
            Dim results() As Object = Me.Invoke("medikamentenSuche", New Object() {dialogId, pzn, handelsname, zulassungsnummer, nurWechselwirkungsrelevant, nurWechselwirkungsrelevantSpecified})
            ' The cast needs an arzneimittel array. If the items were read under another element
            ' name, the array would be empty rather than Nothing.
            Return CType(results(0),arzneimittel())
        End Function
        
        '''<remarks/>
        Public Function BeginmedikamentenSuche(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean, ByVal nurWechselwirkungsrelevantSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Index 4 holds nurWechselwirkungsrelevant and index 5 its Specified flag. pzn,
            ' handelsname and zulassungsnummer take indexes 1 to 3.
            Return Me.BeginInvoke("medikamentenSuche", New Object() {dialogId, pzn, handelsname, zulassungsnummer, nurWechselwirkungsrelevant, nurWechselwirkungsrelevantSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndmedikamentenSuche(ByVal asyncResult As System.IAsyncResult) As arzneimittel()
            ' The asyncResult must come from BeginmedikamentenSuche.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same arzneimittel array as the blocking search, read from the arzeimittel
            ' item elements.
            Return CType(results(0),arzneimittel())
        End Function
        
        '''<remarks/>
        Public Overloads Sub medikamentenSucheAsync(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean, ByVal nurWechselwirkungsrelevantSpecified As Boolean)
            ' The flag passes through unchanged. For example, nurWechselwirkungsrelevant = True
            ' with its Specified flag False sends no filter element.
            Me.medikamentenSucheAsync(dialogId, pzn, handelsname, zulassungsnummer, nurWechselwirkungsrelevant, nurWechselwirkungsrelevantSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub medikamentenSucheAsync(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean, ByVal nurWechselwirkungsrelevantSpecified As Boolean, ByVal userState As Object)
            ' Only the first medikamentenSucheAsync call creates the delegate.
            If (Me.medikamentenSucheOperationCompleted Is Nothing) Then
                ' Binds OnmedikamentenSucheOperationCompleted.
                Me.medikamentenSucheOperationCompleted = AddressOf Me.OnmedikamentenSucheOperationCompleted
            End If
            ' The three text criteria are sent as given, so none of them is trimmed or checked
            ' here.
            Me.InvokeAsync("medikamentenSuche", New Object() {dialogId, pzn, handelsname, zulassungsnummer, nurWechselwirkungsrelevant, nurWechselwirkungsrelevantSpecified}, Me.medikamentenSucheOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished medikamentenSuche request.
        ''' </summary>
        Private Sub OnmedikamentenSucheOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the search result is discarded.
            If (Not (Me.medikamentenSucheCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the arzneimittel array on success.
                RaiseEvent medikamentenSucheCompleted(Me, New medikamentenSucheCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function papierrezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As papierrezeptAbgabeErfassung) As <System.Xml.Serialization.XmlElementAttribute("return")> papierrezeptAbgabeErgebnis
            ' Takes a papierrezeptAbgabeErfassung and returns a papierrezeptAbgabeErgebnis. These
            ' are separate types from the e-prescription redemption types and cannot be
            ' substituted for them.
            Dim results() As Object = Me.Invoke("papierrezeptEinloesen", New Object() {dialogId, abgabedaten})
            ' The papierrezeptAbgabeErgebnis at index 0 is the outcome of the paper prescription
            ' redemption.
            Return CType(results(0),papierrezeptAbgabeErgebnis)
        End Function
        
        '''<remarks/>
        Public Function BeginpapierrezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As papierrezeptAbgabeErfassung, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' abgabedaten here is a papierrezeptAbgabeErfassung, so an object meant for
            ' eRezeptEinloesen does not fit.
            Return Me.BeginInvoke("papierrezeptEinloesen", New Object() {dialogId, abgabedaten}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndpapierrezeptEinloesen(ByVal asyncResult As System.IAsyncResult) As papierrezeptAbgabeErgebnis
            ' The asyncResult must come from BeginpapierrezeptEinloesen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same papierrezeptAbgabeErgebnis as the blocking call.
            Return CType(results(0),papierrezeptAbgabeErgebnis)
        End Function
        
        '''<remarks/>
        Public Overloads Sub papierrezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As papierrezeptAbgabeErfassung)
            ' Nothing is passed as userState for this overload.
            Me.papierrezeptEinloesenAsync(dialogId, abgabedaten, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub papierrezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As papierrezeptAbgabeErfassung, ByVal userState As Object)
            ' Only the first papierrezeptEinloesenAsync call creates the delegate.
            If (Me.papierrezeptEinloesenOperationCompleted Is Nothing) Then
                ' Binds OnpapierrezeptEinloesenOperationCompleted.
                Me.papierrezeptEinloesenOperationCompleted = AddressOf Me.OnpapierrezeptEinloesenOperationCompleted
            End If
            ' dialogId comes first and abgabedaten second, matching the synchronous signature.
            Me.InvokeAsync("papierrezeptEinloesen", New Object() {dialogId, abgabedaten}, Me.papierrezeptEinloesenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished papierrezeptEinloesen request.
        ''' </summary>
        Private Sub OnpapierrezeptEinloesenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the redemption outcome and any fault go unreported.
            If (Not (Me.papierrezeptEinloesenCompletedEvent) Is Nothing) Then
                ' The arg parameter is InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the papierrezeptAbgabeErgebnis on success.
                RaiseEvent papierrezeptEinloesenCompleted(Me, New papierrezeptEinloesenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function papierrezeptRegoIdAbfragen(ByVal dialogId As String, ByVal regoId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> papierrezeptAbgabe
            ' Looks up by regoId, not rezId. The result is a papierrezeptAbgabe.
            Dim results() As Object = Me.Invoke("papierrezeptRegoIdAbfragen", New Object() {dialogId, regoId})
            ' The papierrezeptAbgabe at index 0 is the record found for regoId.
            Return CType(results(0),papierrezeptAbgabe)
        End Function
        
        '''<remarks/>
        Public Function BeginpapierrezeptRegoIdAbfragen(ByVal dialogId As String, ByVal regoId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only dialogId and regoId are sent.
            Return Me.BeginInvoke("papierrezeptRegoIdAbfragen", New Object() {dialogId, regoId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndpapierrezeptRegoIdAbfragen(ByVal asyncResult As System.IAsyncResult) As papierrezeptAbgabe
            ' The asyncResult must come from BeginpapierrezeptRegoIdAbfragen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same papierrezeptAbgabe as the blocking call.
            Return CType(results(0),papierrezeptAbgabe)
        End Function
        
        '''<remarks/>
        Public Overloads Sub papierrezeptRegoIdAbfragenAsync(ByVal dialogId As String, ByVal regoId As String)
            ' Nothing is passed as userState for this overload.
            Me.papierrezeptRegoIdAbfragenAsync(dialogId, regoId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub papierrezeptRegoIdAbfragenAsync(ByVal dialogId As String, ByVal regoId As String, ByVal userState As Object)
            ' Only the first papierrezeptRegoIdAbfragenAsync call creates the delegate.
            If (Me.papierrezeptRegoIdAbfragenOperationCompleted Is Nothing) Then
                ' Binds OnpapierrezeptRegoIdAbfragenOperationCompleted.
                Me.papierrezeptRegoIdAbfragenOperationCompleted = AddressOf Me.OnpapierrezeptRegoIdAbfragenOperationCompleted
            End If
            ' regoId is sent unchanged, under its own element name.
            Me.InvokeAsync("papierrezeptRegoIdAbfragen", New Object() {dialogId, regoId}, Me.papierrezeptRegoIdAbfragenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished papierrezeptRegoIdAbfragen request.
        ''' </summary>
        Private Sub OnpapierrezeptRegoIdAbfragenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the lookup result is dropped.
            If (Not (Me.papierrezeptRegoIdAbfragenCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the papierrezeptAbgabe on success.
                RaiseEvent papierrezeptRegoIdAbfragenCompleted(Me, New papierrezeptRegoIdAbfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function regoDatensatzDownloaden(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte) As <System.Xml.Serialization.XmlElementAttribute("return", DataType:="base64Binary")> Byte()
            ' Takes the paper-prescription criteria type, unlike eRezepteDatensatzDownloaden,
            ' which takes the e-prescription one. The reply is decoded base64 bytes.
            Dim results() As Object = Me.Invoke("regoDatensatzDownloaden", New Object() {dialogId, suchkriterien})
            ' The byte array at index 0 is the decoded download, which the caller must interpret.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Function BeginregoDatensatzDownloaden(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' suchkriterien has the paper prescription criteria type that
            ' selbstabgegebenePapierrezepteSuchen also takes.
            Return Me.BeginInvoke("regoDatensatzDownloaden", New Object() {dialogId, suchkriterien}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndregoDatensatzDownloaden(ByVal asyncResult As System.IAsyncResult) As Byte()
            ' The asyncResult must come from BeginregoDatensatzDownloaden.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same bytes as the blocking regoDatensatzDownloaden.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub regoDatensatzDownloadenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte)
            ' Nothing is passed as userState for this overload.
            Me.regoDatensatzDownloadenAsync(dialogId, suchkriterien, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub regoDatensatzDownloadenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte, ByVal userState As Object)
            ' Only the first regoDatensatzDownloadenAsync call creates the delegate.
            If (Me.regoDatensatzDownloadenOperationCompleted Is Nothing) Then
                ' Binds OnregoDatensatzDownloadenOperationCompleted.
                Me.regoDatensatzDownloadenOperationCompleted = AddressOf Me.OnregoDatensatzDownloadenOperationCompleted
            End If
            ' The criteria object is passed whole and unchanged.
            Me.InvokeAsync("regoDatensatzDownloaden", New Object() {dialogId, suchkriterien}, Me.regoDatensatzDownloadenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished regoDatensatzDownloaden request.
        ''' </summary>
        Private Sub OnregoDatensatzDownloadenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the downloaded bytes are lost.
            If (Not (Me.regoDatensatzDownloadenCompletedEvent) Is Nothing) Then
                ' The arg parameter is InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the byte array on success.
                RaiseEvent regoDatensatzDownloadenCompleted(Me, New regoDatensatzDownloadenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function selbstAbgegebeneERezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte) As <System.Xml.Serialization.XmlArrayAttribute("return"), System.Xml.Serialization.XmlArrayItemAttribute("referenzen")> eRezeptAbgeberReferenz()
            ' Items are read from elements named referenzen, as the XmlArrayItem attribute sets.
            ' Changing that name would leave the array empty.
            Dim results() As Object = Me.Invoke("selbstAbgegebeneERezepteSuchen", New Object() {dialogId, suchkriterien})
            ' The array at index 0 holds the eRezeptAbgeberReferenz items read from the referenzen
            ' elements.
            Return CType(results(0),eRezeptAbgeberReferenz())
        End Function
        
        '''<remarks/>
        Public Function BeginselbstAbgegebeneERezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The same criteria type as eRezepteDatensatzDownloaden is passed here, so one
            ' criteria object can drive both the search and the download.
            Return Me.BeginInvoke("selbstAbgegebeneERezepteSuchen", New Object() {dialogId, suchkriterien}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndselbstAbgegebeneERezepteSuchen(ByVal asyncResult As System.IAsyncResult) As eRezeptAbgeberReferenz()
            ' The asyncResult must come from BeginselbstAbgegebeneERezepteSuchen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptAbgeberReferenz array as the blocking search.
            Return CType(results(0),eRezeptAbgeberReferenz())
        End Function
        
        '''<remarks/>
        Public Overloads Sub selbstAbgegebeneERezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte)
            ' Nothing is passed as userState for this overload.
            Me.selbstAbgegebeneERezepteSuchenAsync(dialogId, suchkriterien, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub selbstAbgegebeneERezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebeneRezepte, ByVal userState As Object)
            ' Only the first selbstAbgegebeneERezepteSuchenAsync call creates the delegate.
            If (Me.selbstAbgegebeneERezepteSuchenOperationCompleted Is Nothing) Then
                ' Binds OnselbstAbgegebeneERezepteSuchenOperationCompleted.
                Me.selbstAbgegebeneERezepteSuchenOperationCompleted = AddressOf Me.OnselbstAbgegebeneERezepteSuchenOperationCompleted
            End If
            ' suchkriterien is sent as a single nested element after dialogId.
            Me.InvokeAsync("selbstAbgegebeneERezepteSuchen", New Object() {dialogId, suchkriterien}, Me.selbstAbgegebeneERezepteSuchenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished selbstAbgegebeneERezepteSuchen request.
        ''' </summary>
        Private Sub OnselbstAbgegebeneERezepteSuchenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the search result is discarded.
            If (Not (Me.selbstAbgegebeneERezepteSuchenCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptAbgeberReferenz array on success.
                RaiseEvent selbstAbgegebeneERezepteSuchenCompleted(Me, New selbstAbgegebeneERezepteSuchenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function selbstabgegebenePapierrezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte) As <System.Xml.Serialization.XmlArrayAttribute("return"), System.Xml.Serialization.XmlArrayItemAttribute("referenzen")> papierrezeptReferenz()
            ' Items are also read from elements named referenzen here, but they are deserialized
            ' as papierrezeptReferenz.
            Dim results() As Object = Me.Invoke("selbstabgegebenePapierrezepteSuchen", New Object() {dialogId, suchkriterien})
            ' The papierrezeptReferenz array is the whole answer. Its items come from referenzen
            ' elements, like the e-prescription search, but they are read as a different type.
            Return CType(results(0),papierrezeptReferenz())
        End Function
        
        '''<remarks/>
        Public Function BeginselbstabgegebenePapierrezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Takes the same criteria type as regoDatensatzDownloaden.
            Return Me.BeginInvoke("selbstabgegebenePapierrezepteSuchen", New Object() {dialogId, suchkriterien}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndselbstabgegebenePapierrezepteSuchen(ByVal asyncResult As System.IAsyncResult) As papierrezeptReferenz()
            ' The asyncResult must come from BeginselbstabgegebenePapierrezepteSuchen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same papierrezeptReferenz array as the blocking search.
            Return CType(results(0),papierrezeptReferenz())
        End Function
        
        '''<remarks/>
        Public Overloads Sub selbstabgegebenePapierrezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte)
            ' Nothing is passed as userState for this overload.
            Me.selbstabgegebenePapierrezepteSuchenAsync(dialogId, suchkriterien, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub selbstabgegebenePapierrezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbstabgegebenePapierrezepte, ByVal userState As Object)
            ' Only the first selbstabgegebenePapierrezepteSuchenAsync call creates the delegate.
            If (Me.selbstabgegebenePapierrezepteSuchenOperationCompleted Is Nothing) Then
                ' Binds OnselbstabgegebenePapierrezepteSuchenOperationCompleted.
                Me.selbstabgegebenePapierrezepteSuchenOperationCompleted = AddressOf Me.OnselbstabgegebenePapierrezepteSuchenOperationCompleted
            End If
            ' The criteria object is passed unchanged, after dialogId.
            Me.InvokeAsync("selbstabgegebenePapierrezepteSuchen", New Object() {dialogId, suchkriterien}, Me.selbstabgegebenePapierrezepteSuchenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished selbstabgegebenePapierrezepteSuchen request.
        ''' </summary>
        Private Sub OnselbstabgegebenePapierrezepteSuchenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the search result is dropped.
            If (Not (Me.selbstabgegebenePapierrezepteSuchenCompletedEvent) Is Nothing) Then
                ' The arg parameter is InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the papierrezeptReferenz array on success.
                RaiseEvent selbstabgegebenePapierrezepteSuchenCompleted(Me, New selbstabgegebenePapierrezepteSuchenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function selbsterstellteERezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbsterstellteRezepte) As <System.Xml.Serialization.XmlArrayAttribute("return"), System.Xml.Serialization.XmlArrayItemAttribute("verordnerReferenzen")> eRezeptVerordnerReferenz()
            ' Items are read from elements named verordnerReferenzen, per the XmlArrayItem
            ' attribute. The criteria type is the one for self-created prescriptions.
            Dim results() As Object = Me.Invoke("selbsterstellteERezepteSuchen", New Object() {dialogId, suchkriterien})
            ' The eRezeptVerordnerReferenz array at index 0 is read from the verordnerReferenzen
            ' elements.
            Return CType(results(0),eRezeptVerordnerReferenz())
        End Function
        
        '''<remarks/>
        Public Function BeginselbsterstellteERezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbsterstellteRezepte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' suchkriterien is a suchkriterienSelbsterstellteRezepte, a type that no other
            ' operation here takes.
            Return Me.BeginInvoke("selbsterstellteERezepteSuchen", New Object() {dialogId, suchkriterien}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndselbsterstellteERezepteSuchen(ByVal asyncResult As System.IAsyncResult) As eRezeptVerordnerReferenz()
            ' The asyncResult must come from BeginselbsterstellteERezepteSuchen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptVerordnerReferenz array as the blocking search.
            Return CType(results(0),eRezeptVerordnerReferenz())
        End Function
        
        '''<remarks/>
        Public Overloads Sub selbsterstellteERezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbsterstellteRezepte)
            ' Nothing is passed as userState for this overload.
            Me.selbsterstellteERezepteSuchenAsync(dialogId, suchkriterien, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub selbsterstellteERezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As suchkriterienSelbsterstellteRezepte, ByVal userState As Object)
            ' Only the first selbsterstellteERezepteSuchenAsync call creates the delegate.
            If (Me.selbsterstellteERezepteSuchenOperationCompleted Is Nothing) Then
                ' Binds OnselbsterstellteERezepteSuchenOperationCompleted.
                Me.selbsterstellteERezepteSuchenOperationCompleted = AddressOf Me.OnselbsterstellteERezepteSuchenOperationCompleted
            End If
            ' The criteria object is serialized as one nested element.
            Me.InvokeAsync("selbsterstellteERezepteSuchen", New Object() {dialogId, suchkriterien}, Me.selbsterstellteERezepteSuchenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished selbsterstellteERezepteSuchen request.
        ''' </summary>
        Private Sub OnselbsterstellteERezepteSuchenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the search result is discarded.
            If (Not (Me.selbsterstellteERezepteSuchenCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptVerordnerReferenz array on success.
                RaiseEvent selbsterstellteERezepteSuchenCompleted(Me, New selbsterstellteERezepteSuchenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function selbsterstelltesERezeptStornieren(ByVal dialogId As String, ByVal rezId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptVerordner
            ' Only dialogId and rezId are sent. The returned eRezeptVerordner is read from the
            ' response's return element.
            Dim results() As Object = Me.Invoke("selbsterstelltesERezeptStornieren", New Object() {dialogId, rezId})
            ' The eRezeptVerordner at index 0 is the service's answer to the cancellation. Unlike
            ' eRezeptAbgabeStornieren, this operation returns a value.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Function BeginselbsterstelltesERezeptStornieren(ByVal dialogId As String, ByVal rezId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only dialogId and rezId are sent, and no Specified flags are involved.
            Return Me.BeginInvoke("selbsterstelltesERezeptStornieren", New Object() {dialogId, rezId}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndselbsterstelltesERezeptStornieren(ByVal asyncResult As System.IAsyncResult) As eRezeptVerordner
            ' The asyncResult must come from BeginselbsterstelltesERezeptStornieren. A refused
            ' cancellation surfaces here as an exception.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptVerordner as the blocking call.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Overloads Sub selbsterstelltesERezeptStornierenAsync(ByVal dialogId As String, ByVal rezId As String)
            ' Nothing is passed as userState for this overload.
            Me.selbsterstelltesERezeptStornierenAsync(dialogId, rezId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub selbsterstelltesERezeptStornierenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal userState As Object)
            ' Only the first selbsterstelltesERezeptStornierenAsync call creates the delegate.
            If (Me.selbsterstelltesERezeptStornierenOperationCompleted Is Nothing) Then
                ' Binds OnselbsterstelltesERezeptStornierenOperationCompleted.
                Me.selbsterstelltesERezeptStornierenOperationCompleted = AddressOf Me.OnselbsterstelltesERezeptStornierenOperationCompleted
            End If
            ' rezId is sent as given. This method does not check it against any earlier result.
            Me.InvokeAsync("selbsterstelltesERezeptStornieren", New Object() {dialogId, rezId}, Me.selbsterstelltesERezeptStornierenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished selbsterstelltesERezeptStornieren request.
        ''' </summary>
        Private Sub OnselbsterstelltesERezeptStornierenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the cancellation outcome and any fault go unreported.
            If (Not (Me.selbsterstelltesERezeptStornierenCompletedEvent) Is Nothing) Then
                ' The arg parameter is InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) holds the eRezeptVerordner on success.
                RaiseEvent selbsterstelltesERezeptStornierenCompleted(Me, New selbsterstelltesERezeptStornierenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.rez.client.chipkarte.at", ResponseNamespace:="http://soap.rez.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function verordnerERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal a5DruckSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> eRezeptVerordner
            ' a5Druck is sent only when a5DruckSpecified is True. Otherwise the element is left
            ' out and the a5Druck value has no effect.
            Dim results() As Object = Me.Invoke("verordnerERezeptRezIdAbfragen", New Object() {dialogId, rezId, a5Druck, a5DruckSpecified})
            ' The eRezeptVerordner at index 0 is the record returned for rezId. It is the same
            ' type as the one eRezeptSpeichern returns.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Function BeginverordnerERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Specified flag keeps its position in the array but is never serialized.
            Return Me.BeginInvoke("verordnerERezeptRezIdAbfragen", New Object() {dialogId, rezId, a5Druck, a5DruckSpecified}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndverordnerERezeptRezIdAbfragen(ByVal asyncResult As System.IAsyncResult) As eRezeptVerordner
            ' The asyncResult must come from BeginverordnerERezeptRezIdAbfragen.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Gives the same eRezeptVerordner as the blocking lookup.
            Return CType(results(0),eRezeptVerordner)
        End Function
        
        '''<remarks/>
        Public Overloads Sub verordnerERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean)
            ' Both a5Druck values are forwarded unchanged. For example, a5Druck = True with
            ' a5DruckSpecified = True sends the element with value true.
            Me.verordnerERezeptRezIdAbfragenAsync(dialogId, rezId, a5Druck, a5DruckSpecified, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub verordnerERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean, ByVal a5DruckSpecified As Boolean, ByVal userState As Object)
            ' Only the first verordnerERezeptRezIdAbfragenAsync call creates the delegate.
            If (Me.verordnerERezeptRezIdAbfragenOperationCompleted Is Nothing) Then
                ' Binds OnverordnerERezeptRezIdAbfragenOperationCompleted.
                Me.verordnerERezeptRezIdAbfragenOperationCompleted = AddressOf Me.OnverordnerERezeptRezIdAbfragenOperationCompleted
            End If
            ' The positions match the synchronous form: rezId at index 1, a5Druck at 2, and its
            ' flag at 3.
            Me.InvokeAsync("verordnerERezeptRezIdAbfragen", New Object() {dialogId, rezId, a5Druck, a5DruckSpecified}, Me.verordnerERezeptRezIdAbfragenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished verordnerERezeptRezIdAbfragen request.
        ''' </summary>
        Private Sub OnverordnerERezeptRezIdAbfragenOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the lookup result is dropped.
            If (Not (Me.verordnerERezeptRezIdAbfragenCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing InvokeCompletedEventArgs to this
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This event carries the eRezeptVerordner result in its Results at index 0 when
                ' the call succeeded.
                RaiseEvent verordnerERezeptRezIdAbfragenCompleted(Me, New verordnerERezeptRezIdAbfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' CancelAsync finds the pending Async call by its userState. Only calls started with a
            ' distinct userState can be cancelled one by one. Shadows only hides the base member
            ' here and adds no behaviour of its own.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
