' Calls a SOAP web service over HTTP: KseService derives from SoapHttpClientProtocol and exposes
' fourteen remote operations. Each operation can be called four ways: blocking, Begin/End with an
' IAsyncResult, or event-based through a pair of ...Async overloads that ends in a ...Completed
' event. Every style packs its arguments into an object array in declaration order and passes it,
' with the operation name, to the base class. The base class serializes the request, posts it to
' Url and deserializes the response, and the attributes on the synchronous method decide the wire
' format for all four styles. Across calls the class shares the Url set in the constructor, the
' lazily cached completion delegates and the public events. Each Begin call must be paired with
' its End call, and handlers should be attached before an ...Async call because a completion with
' no handler is dropped.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KSE
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory("code")
    ''' keeps designers from opening the class in design view. WebServiceBinding names the binding
    ''' and namespace that the per-method SoapDocumentMethod attributes belong to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="kse_19Binding", [Namespace]:="http://soap.kse.client.chipkarte.at")>  _
    Public Class KseService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There is one completion callback per operation. Each starts as Nothing, is created on
        ''' the first event-based call of that operation and is reused for every later call. Each
        ''' points at the matching private On...OperationCompleted method, which turns the base
        ''' class's result into the public event.
        ''' </summary>
        Private aendernKonsultationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private deleteKonsultationsdatenAnfrageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private doKonsultationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private downloadKonsultationsdatenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getErstkonsultationenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getKonsultationsdatenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getKonsultationsdatenAnfragenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getKonsultationsdatenByIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLimitOperationCompleted As System.Threading.SendOrPostCallback
        
        Private nachsignierenKonsultationenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendKonsultationsdatenAnfrageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendZusatzinformationsAntwortOperationCompleted As System.Threading.SendOrPostCallback
        
        Private stornierenKonsultationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private wiederinkraftsetzenKonsultationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the class's only constructor. It leaves every base-class setting such as
        ''' timeout, credentials and proxy at its default and sets only Url.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Url is read at each call, not captured here, so assigning Url after construction
            ' redirects every following call. Left unchanged, requests go to a service on the
            ' local host.
            Me.Url = "https://localhost/kse/19"
        End Sub
        
        ''' <summary>
        ''' These public completion events, one per operation, are raised only by the event-based
        ''' ...Async calls; the blocking and Begin/End styles never raise them. VB creates a hidden
        ''' backing field for each event named after it plus "Event", which the
        ''' On...OperationCompleted methods test before raising.
        ''' </summary>
        Public Event aendernKonsultationCompleted As aendernKonsultationCompletedEventHandler
        
        Public Event deleteKonsultationsdatenAnfrageCompleted As deleteKonsultationsdatenAnfrageCompletedEventHandler
        
        Public Event doKonsultationCompleted As doKonsultationCompletedEventHandler
        
        Public Event downloadKonsultationsdatenCompleted As downloadKonsultationsdatenCompletedEventHandler
        
        Public Event getErstkonsultationenCompleted As getErstkonsultationenCompletedEventHandler
        
        Public Event getKonsultationsdatenCompleted As getKonsultationsdatenCompletedEventHandler
        
        Public Event getKonsultationsdatenAnfragenCompleted As getKonsultationsdatenAnfragenCompletedEventHandler
        
        Public Event getKonsultationsdatenByIdsCompleted As getKonsultationsdatenByIdsCompletedEventHandler
        
        Public Event getLimitCompleted As getLimitCompletedEventHandler
        
        Public Event nachsignierenKonsultationenCompleted As nachsignierenKonsultationenCompletedEventHandler
        
        Public Event sendKonsultationsdatenAnfrageCompleted As sendKonsultationsdatenAnfrageCompletedEventHandler
        
        Public Event sendZusatzinformationsAntwortCompleted As sendZusatzinformationsAntwortCompletedEventHandler
        
        Public Event stornierenKonsultationCompleted As stornierenKonsultationCompletedEventHandler
        
        Public Event wiederinkraftsetzenKonsultationCompleted As wiederinkraftsetzenKonsultationCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the request body is one element named after the method,
        ''' holding a child per parameter in declaration order, and the response child named
        ''' "return" becomes the result. The empty first argument sends an empty SOAPAction.
        ''' XmlIgnore parameters are not sent; by the XmlSerializer Specified convention,
        ''' konsIdSpecified False leaves konsId out entirely, so a konsId of 42 is not transmitted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function aendernKonsultation(ByVal dialogId As String, ByVal konsId As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal konsVersionSpecified As Boolean, ByVal behandlungsfallCode As String) As <System.Xml.Serialization.XmlElementAttribute("return")> konsultationsBeleg
            ' The string must equal this method's own name, because the base class uses it to look
            ' up this method's attributes and parameters by reflection. Renaming the method
            ' without the string, or reordering the array against the signature, breaks
            ' serialization. Invoke blocks until the response arrives and throws on a SOAP fault
            ' or transport error.
            Dim results() As Object = Me.Invoke("aendernKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified, behandlungsfallCode})
            ' Index 0 holds the return value, and with no ByRef parameters nothing else follows
            ' it. If the response has no "return" element the value is Nothing, and CType yields
            ' Nothing rather than failing.
            Return CType(results(0),konsultationsBeleg)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns at once. The name lookup still
        ''' applies, so the serialization rules come from aendernKonsultation's attributes even
        ''' though these parameters lack XmlIgnore. callback runs when the response is in, and
        ''' asyncState travels back on the IAsyncResult.
        ''' </summary>
        Public Function BeginaendernKonsultation(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal behandlungsfallCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("aendernKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified, behandlungsfallCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call this once with the IAsyncResult that BeginaendernKonsultation returned. It waits if
        ''' the call is still running, and any fault or transport error from the request is thrown
        ''' here rather than at Begin.
        ''' </summary>
        Public Function EndaendernKonsultation(ByVal asyncResult As System.IAsyncResult) As konsultationsBeleg
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationsBeleg)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the result arrives through aendernKonsultationCompleted
        ''' with UserState Nothing. Overlapping calls started this way cannot be told apart by their
        ''' state.
        ''' </summary>
        Public Overloads Sub aendernKonsultationAsync(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal behandlungsfallCode As String)
            Me.aendernKonsultationAsync(dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified, behandlungsfallCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based variant that returns at once. When the request finishes, the base class
        ''' posts the cached callback to the synchronization context captured at this call, for
        ''' example a UI thread. There OnaendernKonsultationOperationCompleted raises the event.
        ''' userState comes back in the event args and is the key CancelAsync uses to cancel this
        ''' particular call.
        ''' </summary>
        Public Overloads Sub aendernKonsultationAsync(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal behandlungsfallCode As String, ByVal userState As Object)
            ' The Is Nothing check keeps the same delegate for every later call on this instance
            ' instead of allocating a new one each time.
            If (Me.aendernKonsultationOperationCompleted Is Nothing) Then
                Me.aendernKonsultationOperationCompleted = AddressOf Me.OnaendernKonsultationOperationCompleted
            End If
            ' Arguments go in the same order and count as the synchronous signature. A mismatch
            ' would put values into the wrong elements or fail during serialization.
            Me.InvokeAsync("aendernKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified, behandlungsfallCode}, Me.aendernKonsultationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class's completion to the public event. arg is the
        ''' InvokeCompletedEventArgs the base class posts; its Results array, Error, Cancelled flag
        ''' and UserState are copied into the event args.
        ''' </summary>
        Private Sub OnaendernKonsultationOperationCompleted(ByVal arg As Object)
            ' aendernKonsultationCompletedEvent is the event's hidden backing delegate. When
            ' nobody has subscribed, the cast and the argument object are skipped and the result
            ' is simply dropped.
            If (Not (Me.aendernKonsultationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set when the call failed, and Cancelled when CancelAsync stopped it. A
                ' handler should check both before reading any result from the args.
                RaiseEvent aendernKonsultationCompleted(Me, New aendernKonsultationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declared as a Sub, so only success or an exception tells the caller the outcome. The
        ''' wrapper, namespace and literal rules match the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub deleteKonsultationsdatenAnfrage(ByVal dialogId As String, ByVal anfrageId As String)
            ' The object array returned by Invoke is discarded because there is nothing to read
            ' from it. A fault still surfaces as an exception from this call.
            Me.Invoke("deleteKonsultationsdatenAnfrage", New Object() {dialogId, anfrageId})
        End Sub
        
        ''' <summary>
        ''' Begin half of the asynchronous pair for deleteKonsultationsdatenAnfrage. Pair it with
        ''' EnddeleteKonsultationsdatenAnfrage even though no value comes back, since that is where
        ''' errors are rethrown.
        ''' </summary>
        Public Function BegindeleteKonsultationsdatenAnfrage(ByVal dialogId As String, ByVal anfrageId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("deleteKonsultationsdatenAnfrage", New Object() {dialogId, anfrageId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns nothing, but calling it is still needed to observe a failed request. It blocks
        ''' until the call started by the Begin method finishes.
        ''' </summary>
        Public Sub EnddeleteKonsultationsdatenAnfrage(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Passes Nothing for userState; completion is still reported through
        ''' deleteKonsultationsdatenAnfrageCompleted.
        ''' </summary>
        Public Overloads Sub deleteKonsultationsdatenAnfrageAsync(ByVal dialogId As String, ByVal anfrageId As String)
            Me.deleteKonsultationsdatenAnfrageAsync(dialogId, anfrageId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy delegate caching and InvokeAsync hand-off as the other event-based
        ''' calls, with the two arguments dialogId and anfrageId in signature order.
        ''' </summary>
        Public Overloads Sub deleteKonsultationsdatenAnfrageAsync(ByVal dialogId As String, ByVal anfrageId As String, ByVal userState As Object)
            If (Me.deleteKonsultationsdatenAnfrageOperationCompleted Is Nothing) Then
                Me.deleteKonsultationsdatenAnfrageOperationCompleted = AddressOf Me.OndeleteKonsultationsdatenAnfrageOperationCompleted
            End If
            Me.InvokeAsync("deleteKonsultationsdatenAnfrage", New Object() {dialogId, anfrageId}, Me.deleteKonsultationsdatenAnfrageOperationCompleted, userState)
        End Sub
        
        Private Sub OndeleteKonsultationsdatenAnfrageOperationCompleted(ByVal arg As Object)
            If (Not (Me.deleteKonsultationsdatenAnfrageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, plain AsyncCompletedEventArgs is used. Only Error,
                ' Cancelled and UserState reach the handler, and invokeArgs.Results is ignored.
                RaiseEvent deleteKonsultationsdatenAnfrageCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Twelve parameters are bound by position to wire elements. isOfflineSpecified is not sent
        ''' itself but decides whether isOffline appears, so isOffline True with isOfflineSpecified
        ''' False sends no isOffline element at all. The string parameters have no such flag, and a
        ''' Nothing string simply leaves its element out. behandlungsdatum is typed as a String, so
        ''' formatting it is the caller's job.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function doKonsultation(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal anspruchId As String, ByVal fachgebietsCode As String, ByVal behandlungsfallCode As String, ByVal nacherfassungsgrundCode As String, ByVal behandlungsdatum As String, ByVal ersatzbelegCode As String, ByVal cardToken As String, ByVal isOffline As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal isOfflineSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> ergebnisKonsultationFoto
            ' Element order in the request follows this array, which must stay aligned with the
            ' parameter list. cardToken and svNummer are passed through unchanged; this class
            ' neither checks nor stores them.
            Dim results() As Object = Me.Invoke("doKonsultation", New Object() {dialogId, svNummer, svtCode, anspruchId, fachgebietsCode, behandlungsfallCode, nacherfassungsgrundCode, behandlungsdatum, ersatzbelegCode, cardToken, isOffline, isOfflineSpecified})
            ' The base class deserializes the "return" element into ergebnisKonsultationFoto using
            ' this method's declared return type, so the cast only restores the static type.
            Return CType(results(0),ergebnisKonsultationFoto)
        End Function
        
        ''' <summary>
        ''' Takes the same twelve values plus callback and asyncState, all in the same order. The
        ''' request is built from doKonsultation's metadata.
        ''' </summary>
        Public Function BegindoKonsultation(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal anspruchId As String, ByVal fachgebietsCode As String, ByVal behandlungsfallCode As String, ByVal nacherfassungsgrundCode As String, ByVal behandlungsdatum As String, ByVal ersatzbelegCode As String, ByVal cardToken As String, ByVal isOffline As Boolean, ByVal isOfflineSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("doKonsultation", New Object() {dialogId, svNummer, svtCode, anspruchId, fachgebietsCode, behandlungsfallCode, nacherfassungsgrundCode, behandlungsdatum, ersatzbelegCode, cardToken, isOffline, isOfflineSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pairs with BegindoKonsultation. It rethrows any failure and returns the same
        ''' ergebnisKonsultationFoto the blocking call would.
        ''' </summary>
        Public Function EnddoKonsultation(ByVal asyncResult As System.IAsyncResult) As ergebnisKonsultationFoto
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ergebnisKonsultationFoto)
        End Function
        
        Public Overloads Sub doKonsultationAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal anspruchId As String, ByVal fachgebietsCode As String, ByVal behandlungsfallCode As String, ByVal nacherfassungsgrundCode As String, ByVal behandlungsdatum As String, ByVal ersatzbelegCode As String, ByVal cardToken As String, ByVal isOffline As Boolean, ByVal isOfflineSpecified As Boolean)
            Me.doKonsultationAsync(dialogId, svNummer, svtCode, anspruchId, fachgebietsCode, behandlungsfallCode, nacherfassungsgrundCode, behandlungsdatum, ersatzbelegCode, cardToken, isOffline, isOfflineSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts doKonsultation without blocking; doKonsultationCompleted fires on the captured
        ''' context. Reusing one non-Nothing userState for two overlapping calls makes them
        ''' indistinguishable in the event and to CancelAsync, so pass a fresh object per call when
        ''' several may be pending.
        ''' </summary>
        Public Overloads Sub doKonsultationAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal svtCode As String, ByVal anspruchId As String, ByVal fachgebietsCode As String, ByVal behandlungsfallCode As String, ByVal nacherfassungsgrundCode As String, ByVal behandlungsdatum As String, ByVal ersatzbelegCode As String, ByVal cardToken As String, ByVal isOffline As Boolean, ByVal isOfflineSpecified As Boolean, ByVal userState As Object)
            If (Me.doKonsultationOperationCompleted Is Nothing) Then
                Me.doKonsultationOperationCompleted = AddressOf Me.OndoKonsultationOperationCompleted
            End If
            Me.InvokeAsync("doKonsultation", New Object() {dialogId, svNummer, svtCode, anspruchId, fachgebietsCode, behandlungsfallCode, nacherfassungsgrundCode, behandlungsdatum, ersatzbelegCode, cardToken, isOffline, isOfflineSpecified}, Me.doKonsultationOperationCompleted, userState)
        End Sub
        
        Private Sub OndoKonsultationOperationCompleted(ByVal arg As Object)
            If (Not (Me.doKonsultationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array is handed over unchanged; for this operation index 0
                ' holds the ergebnisKonsultationFoto.
                RaiseEvent doKonsultationCompleted(Me, New doKonsultationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same dialogId and anfrageId pair as deleteKonsultationsdatenAnfrage. It
        ''' returns konsultationsdatenSuchergebnis, the same type as getKonsultationsdaten and
        ''' getKonsultationsdatenByIds, so one code path can handle all three results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function downloadKonsultationsdaten(ByVal dialogId As String, ByVal anfrageId As String) As <System.Xml.Serialization.XmlElementAttribute("return")> konsultationsdatenSuchergebnis
            Dim results() As Object = Me.Invoke("downloadKonsultationsdaten", New Object() {dialogId, anfrageId})
            Return CType(results(0),konsultationsdatenSuchergebnis)
        End Function
        
        ''' <summary>
        ''' Asynchronous start of downloadKonsultationsdaten. The returned IAsyncResult is the only
        ''' handle for EnddownloadKonsultationsdaten.
        ''' </summary>
        Public Function BegindownloadKonsultationsdaten(ByVal dialogId As String, ByVal anfrageId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("downloadKonsultationsdaten", New Object() {dialogId, anfrageId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks until the call is done if needed, then casts index 0 of the result array. A fault
        ''' from the service is thrown here.
        ''' </summary>
        Public Function EnddownloadKonsultationsdaten(ByVal asyncResult As System.IAsyncResult) As konsultationsdatenSuchergebnis
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationsdatenSuchergebnis)
        End Function
        
        Public Overloads Sub downloadKonsultationsdatenAsync(ByVal dialogId As String, ByVal anfrageId As String)
            Me.downloadKonsultationsdatenAsync(dialogId, anfrageId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches OndownloadKonsultationsdatenOperationCompleted on first use; completion is raised
        ''' as downloadKonsultationsdatenCompleted.
        ''' </summary>
        Public Overloads Sub downloadKonsultationsdatenAsync(ByVal dialogId As String, ByVal anfrageId As String, ByVal userState As Object)
            If (Me.downloadKonsultationsdatenOperationCompleted Is Nothing) Then
                Me.downloadKonsultationsdatenOperationCompleted = AddressOf Me.OndownloadKonsultationsdatenOperationCompleted
            End If
            Me.InvokeAsync("downloadKonsultationsdaten", New Object() {dialogId, anfrageId}, Me.downloadKonsultationsdatenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only if a handler is attached to
        ''' downloadKonsultationsdatenCompleted. Otherwise the downloaded result is lost, since
        ''' nothing on the instance keeps it.
        ''' </summary>
        Private Sub OndownloadKonsultationsdatenOperationCompleted(ByVal arg As Object)
            If (Not (Me.downloadKonsultationsdatenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent downloadKonsultationsdatenCompleted(Me, New downloadKonsultationsdatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array built from repeated "return" elements. IsNullable lets an item sent as
        ''' nil become Nothing, so loops should check each element. nacherfassungSpecified False
        ''' keeps nacherfassung out of the request, which differs from sending False: nacherfassung
        ''' False with the flag True writes the element with value false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getErstkonsultationen(ByVal dialogId As String, ByVal svNummer As String, ByVal fachgebietsCode As String, ByVal nacherfassung As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal nacherfassungSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> erstkonsultationsdaten()
            ' Five array entries for five parameters, including the Specified flag, which the
            ' serializer reads but never writes as its own element.
            Dim results() As Object = Me.Invoke("getErstkonsultationen", New Object() {dialogId, svNummer, fachgebietsCode, nacherfassung, nacherfassungSpecified})
            Return CType(results(0),erstkonsultationsdaten())
        End Function
        
        ''' <summary>
        ''' Begin form of getErstkonsultationen. The nacherfassung and nacherfassungSpecified pair
        ''' keeps the same meaning as in the blocking call.
        ''' </summary>
        Public Function BegingetErstkonsultationen(ByVal dialogId As String, ByVal svNummer As String, ByVal fachgebietsCode As String, ByVal nacherfassung As Boolean, ByVal nacherfassungSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getErstkonsultationen", New Object() {dialogId, svNummer, fachgebietsCode, nacherfassung, nacherfassungSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts index 0 to an erstkonsultationsdaten array; failures of the request are rethrown
        ''' here.
        ''' </summary>
        Public Function EndgetErstkonsultationen(ByVal asyncResult As System.IAsyncResult) As erstkonsultationsdaten()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),erstkonsultationsdaten())
        End Function
        
        Public Overloads Sub getErstkonsultationenAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal fachgebietsCode As String, ByVal nacherfassung As Boolean, ByVal nacherfassungSpecified As Boolean)
            Me.getErstkonsultationenAsync(dialogId, svNummer, fachgebietsCode, nacherfassung, nacherfassungSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based getErstkonsultationen. The array result reaches
        ''' getErstkonsultationenCompleted through OngetErstkonsultationenOperationCompleted.
        ''' </summary>
        Public Overloads Sub getErstkonsultationenAsync(ByVal dialogId As String, ByVal svNummer As String, ByVal fachgebietsCode As String, ByVal nacherfassung As Boolean, ByVal nacherfassungSpecified As Boolean, ByVal userState As Object)
            If (Me.getErstkonsultationenOperationCompleted Is Nothing) Then
                Me.getErstkonsultationenOperationCompleted = AddressOf Me.OngetErstkonsultationenOperationCompleted
            End If
            Me.InvokeAsync("getErstkonsultationen", New Object() {dialogId, svNummer, fachgebietsCode, nacherfassung, nacherfassungSpecified}, Me.getErstkonsultationenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other completion bridges: test the backing field, cast arg, then copy
        ''' Results, Error, Cancelled and UserState into the operation's own event args.
        ''' </summary>
        Private Sub OngetErstkonsultationenOperationCompleted(ByVal arg As Object)
            If (Not (Me.getErstkonsultationenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getErstkonsultationenCompleted(Me, New getErstkonsultationenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' selektionsKriterien is a suchFilter serialized as a nested element. selektionsart and
        ''' sortierung are plain strings passed through, so any allowed values are decided by the
        ''' service, not here. sendKonsultationsdatenAnfrage takes the same suchFilter type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getKonsultationsdaten(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter, ByVal selektionsart As String, ByVal sortierung As String) As <System.Xml.Serialization.XmlElementAttribute("return")> konsultationsdatenSuchergebnis
            ' A Nothing suchFilter leaves the selektionsKriterien element out of the request
            ' rather than raising an error here.
            Dim results() As Object = Me.Invoke("getKonsultationsdaten", New Object() {dialogId, selektionsKriterien, selektionsart, sortierung})
            Return CType(results(0),konsultationsdatenSuchergebnis)
        End Function
        
        ''' <summary>
        ''' Begin form of getKonsultationsdaten with the same four inputs; pair it with
        ''' EndgetKonsultationsdaten.
        ''' </summary>
        Public Function BegingetKonsultationsdaten(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter, ByVal selektionsart As String, ByVal sortierung As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getKonsultationsdaten", New Object() {dialogId, selektionsKriterien, selektionsart, sortierung}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the call if needed, rethrows any failure and casts index 0 to
        ''' konsultationsdatenSuchergebnis.
        ''' </summary>
        Public Function EndgetKonsultationsdaten(ByVal asyncResult As System.IAsyncResult) As konsultationsdatenSuchergebnis
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationsdatenSuchergebnis)
        End Function
        
        Public Overloads Sub getKonsultationsdatenAsync(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter, ByVal selektionsart As String, ByVal sortierung As String)
            Me.getKonsultationsdatenAsync(dialogId, selektionsKriterien, selektionsart, sortierung, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form. The suchFilter is passed by reference, not copied, so changes made to
        ''' it before the request is written can change what is sent.
        ''' </summary>
        Public Overloads Sub getKonsultationsdatenAsync(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter, ByVal selektionsart As String, ByVal sortierung As String, ByVal userState As Object)
            If (Me.getKonsultationsdatenOperationCompleted Is Nothing) Then
                Me.getKonsultationsdatenOperationCompleted = AddressOf Me.OngetKonsultationsdatenOperationCompleted
            End If
            Me.InvokeAsync("getKonsultationsdaten", New Object() {dialogId, selektionsKriterien, selektionsart, sortierung}, Me.getKonsultationsdatenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The result reaches getKonsultationsdatenCompleted only; nothing is stored on the
        ''' instance.
        ''' </summary>
        Private Sub OngetKonsultationsdatenOperationCompleted(ByVal arg As Object)
            If (Not (Me.getKonsultationsdatenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getKonsultationsdatenCompleted(Me, New getKonsultationsdatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' onlyReady is sent only when onlyReadySpecified is True; with the flag False the request
        ''' carries dialogId alone. The result is an array of konsultationdatenAnfrage items, and an
        ''' item may be Nothing when the service sends it as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getKonsultationsdatenAnfragen(ByVal dialogId As String, ByVal onlyReady As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal onlyReadySpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> konsultationdatenAnfrage()
            Dim results() As Object = Me.Invoke("getKonsultationsdatenAnfragen", New Object() {dialogId, onlyReady, onlyReadySpecified})
            Return CType(results(0),konsultationdatenAnfrage())
        End Function
        
        ''' <summary>
        ''' Begin form; the same Specified rule applies because the metadata comes from
        ''' getKonsultationsdatenAnfragen.
        ''' </summary>
        Public Function BegingetKonsultationsdatenAnfragen(ByVal dialogId As String, ByVal onlyReady As Boolean, ByVal onlyReadySpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getKonsultationsdatenAnfragen", New Object() {dialogId, onlyReady, onlyReadySpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Ends the call started by BegingetKonsultationsdatenAnfragen and casts index 0 to the
        ''' array type.
        ''' </summary>
        Public Function EndgetKonsultationsdatenAnfragen(ByVal asyncResult As System.IAsyncResult) As konsultationdatenAnfrage()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationdatenAnfrage())
        End Function
        
        Public Overloads Sub getKonsultationsdatenAnfragenAsync(ByVal dialogId As String, ByVal onlyReady As Boolean, ByVal onlyReadySpecified As Boolean)
            Me.getKonsultationsdatenAnfragenAsync(dialogId, onlyReady, onlyReadySpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form. Pass a distinct userState per pending call to tell results apart in
        ''' getKonsultationsdatenAnfragenCompleted.
        ''' </summary>
        Public Overloads Sub getKonsultationsdatenAnfragenAsync(ByVal dialogId As String, ByVal onlyReady As Boolean, ByVal onlyReadySpecified As Boolean, ByVal userState As Object)
            If (Me.getKonsultationsdatenAnfragenOperationCompleted Is Nothing) Then
                Me.getKonsultationsdatenAnfragenOperationCompleted = AddressOf Me.OngetKonsultationsdatenAnfragenOperationCompleted
            End If
            Me.InvokeAsync("getKonsultationsdatenAnfragen", New Object() {dialogId, onlyReady, onlyReadySpecified}, Me.getKonsultationsdatenAnfragenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies the invoke results into getKonsultationsdatenAnfragenCompletedEventArgs, and is
        ''' skipped entirely when nothing has subscribed.
        ''' </summary>
        Private Sub OngetKonsultationsdatenAnfragenOperationCompleted(ByVal arg As Object)
            If (Not (Me.getKonsultationsdatenAnfragenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getKonsultationsdatenAnfragenCompleted(Me, New getKonsultationsdatenAnfragenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each entry of konsultationsIds becomes its own repeated konsultationsIds element, with
        ''' no wrapping array element. IsNullable makes a Nothing entry go out as a nil element
        ''' instead of being dropped, so {5, Nothing, 7} sends three elements, the middle one nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getKonsultationsdatenByIds(ByVal dialogId As String, <System.Xml.Serialization.XmlElementAttribute("konsultationsIds", IsNullable:=true)> ByVal konsultationsIds() As System.Nullable(Of Long)) As <System.Xml.Serialization.XmlElementAttribute("return")> konsultationsdatenSuchergebnis
            ' dialogId and the id array are the only inputs. An empty array sends no id elements
            ' at all.
            Dim results() As Object = Me.Invoke("getKonsultationsdatenByIds", New Object() {dialogId, konsultationsIds})
            Return CType(results(0),konsultationsdatenSuchergebnis)
        End Function
        
        ''' <summary>
        ''' Begin form of getKonsultationsdatenByIds. The id array is passed by reference, not
        ''' copied.
        ''' </summary>
        Public Function BegingetKonsultationsdatenByIds(ByVal dialogId As String, ByVal konsultationsIds() As System.Nullable(Of Long), ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getKonsultationsdatenByIds", New Object() {dialogId, konsultationsIds}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the konsultationsdatenSuchergebnis from index 0; exceptions from the request
        ''' surface here.
        ''' </summary>
        Public Function EndgetKonsultationsdatenByIds(ByVal asyncResult As System.IAsyncResult) As konsultationsdatenSuchergebnis
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationsdatenSuchergebnis)
        End Function
        
        Public Overloads Sub getKonsultationsdatenByIdsAsync(ByVal dialogId As String, ByVal konsultationsIds() As System.Nullable(Of Long))
            Me.getKonsultationsdatenByIdsAsync(dialogId, konsultationsIds, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form with the usual lazily cached callback; completion is reported through
        ''' getKonsultationsdatenByIdsCompleted.
        ''' </summary>
        Public Overloads Sub getKonsultationsdatenByIdsAsync(ByVal dialogId As String, ByVal konsultationsIds() As System.Nullable(Of Long), ByVal userState As Object)
            If (Me.getKonsultationsdatenByIdsOperationCompleted Is Nothing) Then
                Me.getKonsultationsdatenByIdsOperationCompleted = AddressOf Me.OngetKonsultationsdatenByIdsOperationCompleted
            End If
            Me.InvokeAsync("getKonsultationsdatenByIds", New Object() {dialogId, konsultationsIds}, Me.getKonsultationsdatenByIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetKonsultationsdatenByIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getKonsultationsdatenByIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getKonsultationsdatenByIdsCompleted(Me, New getKonsultationsdatenByIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' zeitraum is sent only when zeitraumSpecified is True. For example, zeitraum 3 with the
        ''' flag False sends just dialogId, and the 3 is not transmitted. The result is an array of
        ''' limit items, and any item may be Nothing when sent as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLimit(ByVal dialogId As String, ByVal zeitraum As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal zeitraumSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> limit()
            ' The arguments line up with the three declared parameters; the flag is consumed by
            ' the serializer rather than written.
            Dim results() As Object = Me.Invoke("getLimit", New Object() {dialogId, zeitraum, zeitraumSpecified})
            Return CType(results(0),limit())
        End Function
        
        ''' <summary>
        ''' Begin form of getLimit; the same zeitraum and zeitraumSpecified pairing applies.
        ''' </summary>
        Public Function BegingetLimit(ByVal dialogId As String, ByVal zeitraum As Integer, ByVal zeitraumSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getLimit", New Object() {dialogId, zeitraum, zeitraumSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts index 0 to a limit array after waiting for the call; failures are rethrown here.
        ''' </summary>
        Public Function EndgetLimit(ByVal asyncResult As System.IAsyncResult) As limit()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),limit())
        End Function
        
        Public Overloads Sub getLimitAsync(ByVal dialogId As String, ByVal zeitraum As Integer, ByVal zeitraumSpecified As Boolean)
            Me.getLimitAsync(dialogId, zeitraum, zeitraumSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based getLimit. The base class tracks the call under userState until the
        ''' completion is posted.
        ''' </summary>
        Public Overloads Sub getLimitAsync(ByVal dialogId As String, ByVal zeitraum As Integer, ByVal zeitraumSpecified As Boolean, ByVal userState As Object)
            If (Me.getLimitOperationCompleted Is Nothing) Then
                Me.getLimitOperationCompleted = AddressOf Me.OngetLimitOperationCompleted
            End If
            Me.InvokeAsync("getLimit", New Object() {dialogId, zeitraum, zeitraumSpecified}, Me.getLimitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getLimitCompleted with the full Results array, Error, Cancelled flag and
        ''' UserState.
        ''' </summary>
        Private Sub OngetLimitOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLimitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLimitCompleted(Me, New getLimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' cardToken is a plain string passed to the service unchanged. isOffline goes out only
        ''' when isOfflineSpecified is True, the same pairing doKonsultation uses. Returns an array
        ''' of konsultationsBeleg, the type that aendernKonsultation and stornierenKonsultation
        ''' return singly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function nachsignierenKonsultationen(ByVal dialogId As String, ByVal cardToken As String, ByVal isOffline As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal isOfflineSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> konsultationsBeleg()
            Dim results() As Object = Me.Invoke("nachsignierenKonsultationen", New Object() {dialogId, cardToken, isOffline, isOfflineSpecified})
            Return CType(results(0),konsultationsBeleg())
        End Function
        
        ''' <summary>
        ''' Begin form with cardToken and the offline flag pair; pair it with
        ''' EndnachsignierenKonsultationen.
        ''' </summary>
        Public Function BeginnachsignierenKonsultationen(ByVal dialogId As String, ByVal cardToken As String, ByVal isOffline As Boolean, ByVal isOfflineSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("nachsignierenKonsultationen", New Object() {dialogId, cardToken, isOffline, isOfflineSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the konsultationsBeleg array from index 0 once the call has finished, rethrowing
        ''' any failure.
        ''' </summary>
        Public Function EndnachsignierenKonsultationen(ByVal asyncResult As System.IAsyncResult) As konsultationsBeleg()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationsBeleg())
        End Function
        
        Public Overloads Sub nachsignierenKonsultationenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal isOffline As Boolean, ByVal isOfflineSpecified As Boolean)
            Me.nachsignierenKonsultationenAsync(dialogId, cardToken, isOffline, isOfflineSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; the result reaches nachsignierenKonsultationenCompleted through the
        ''' cached callback.
        ''' </summary>
        Public Overloads Sub nachsignierenKonsultationenAsync(ByVal dialogId As String, ByVal cardToken As String, ByVal isOffline As Boolean, ByVal isOfflineSpecified As Boolean, ByVal userState As Object)
            If (Me.nachsignierenKonsultationenOperationCompleted Is Nothing) Then
                Me.nachsignierenKonsultationenOperationCompleted = AddressOf Me.OnnachsignierenKonsultationenOperationCompleted
            End If
            Me.InvokeAsync("nachsignierenKonsultationen", New Object() {dialogId, cardToken, isOffline, isOfflineSpecified}, Me.nachsignierenKonsultationenOperationCompleted, userState)
        End Sub
        
        Private Sub OnnachsignierenKonsultationenOperationCompleted(ByVal arg As Object)
            If (Not (Me.nachsignierenKonsultationenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent nachsignierenKonsultationenCompleted(Me, New nachsignierenKonsultationenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a bare String read from the "return" element; the value is neither interpreted
        ''' nor stored here. Takes the same suchFilter type as getKonsultationsdaten, but without
        ''' selektionsart and sortierung.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendKonsultationsdatenAnfrage(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter) As <System.Xml.Serialization.XmlElementAttribute("return")> String
            Dim results() As Object = Me.Invoke("sendKonsultationsdatenAnfrage", New Object() {dialogId, selektionsKriterien})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Begin form; pair it with EndsendKonsultationsdatenAnfrage to get the String.
        ''' </summary>
        Public Function BeginsendKonsultationsdatenAnfrage(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("sendKonsultationsdatenAnfrage", New Object() {dialogId, selektionsKriterien}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for completion, rethrows failures and returns index 0 as a String, which is
        ''' Nothing if no "return" element came back.
        ''' </summary>
        Public Function EndsendKonsultationsdatenAnfrage(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub sendKonsultationsdatenAnfrageAsync(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter)
            Me.sendKonsultationsdatenAnfrageAsync(dialogId, selektionsKriterien, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; completion goes to sendKonsultationsdatenAnfrageCompleted with the
        ''' String at index 0 of Results.
        ''' </summary>
        Public Overloads Sub sendKonsultationsdatenAnfrageAsync(ByVal dialogId As String, ByVal selektionsKriterien As suchFilter, ByVal userState As Object)
            If (Me.sendKonsultationsdatenAnfrageOperationCompleted Is Nothing) Then
                Me.sendKonsultationsdatenAnfrageOperationCompleted = AddressOf Me.OnsendKonsultationsdatenAnfrageOperationCompleted
            End If
            Me.InvokeAsync("sendKonsultationsdatenAnfrage", New Object() {dialogId, selektionsKriterien}, Me.sendKonsultationsdatenAnfrageOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendKonsultationsdatenAnfrageOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendKonsultationsdatenAnfrageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendKonsultationsdatenAnfrageCompleted(Me, New sendKonsultationsdatenAnfrageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has two optional values, each with its own Specified flag: zusatzinformationsAntwortId
        ''' as Long and zusatzinformationsAntwort as Integer. Setting either flag False omits that
        ''' element, and both False sends only dialogId. Declared as a Sub, so nothing is read from
        ''' the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub sendZusatzinformationsAntwort(ByVal dialogId As String, ByVal zusatzinformationsAntwortId As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal zusatzinformationsAntwortIdSpecified As Boolean, ByVal zusatzinformationsAntwort As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal zusatzinformationsAntwortSpecified As Boolean)
            ' The returned array is ignored; only an exception signals that the request failed.
            Me.Invoke("sendZusatzinformationsAntwort", New Object() {dialogId, zusatzinformationsAntwortId, zusatzinformationsAntwortIdSpecified, zusatzinformationsAntwort, zusatzinformationsAntwortSpecified})
        End Sub
        
        ''' <summary>
        ''' Begin form. The five values must stay in the same order as in
        ''' sendZusatzinformationsAntwort.
        ''' </summary>
        Public Function BeginsendZusatzinformationsAntwort(ByVal dialogId As String, ByVal zusatzinformationsAntwortId As Long, ByVal zusatzinformationsAntwortIdSpecified As Boolean, ByVal zusatzinformationsAntwort As Integer, ByVal zusatzinformationsAntwortSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("sendZusatzinformationsAntwort", New Object() {dialogId, zusatzinformationsAntwortId, zusatzinformationsAntwortIdSpecified, zusatzinformationsAntwort, zusatzinformationsAntwortSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Has nothing to return, yet this call is needed to learn whether the request failed,
        ''' since errors are rethrown here.
        ''' </summary>
        Public Sub EndsendZusatzinformationsAntwort(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub sendZusatzinformationsAntwortAsync(ByVal dialogId As String, ByVal zusatzinformationsAntwortId As Long, ByVal zusatzinformationsAntwortIdSpecified As Boolean, ByVal zusatzinformationsAntwort As Integer, ByVal zusatzinformationsAntwortSpecified As Boolean)
            Me.sendZusatzinformationsAntwortAsync(dialogId, zusatzinformationsAntwortId, zusatzinformationsAntwortIdSpecified, zusatzinformationsAntwort, zusatzinformationsAntwortSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form; reuses the cached OnsendZusatzinformationsAntwortOperationCompleted
        ''' delegate after the first call.
        ''' </summary>
        Public Overloads Sub sendZusatzinformationsAntwortAsync(ByVal dialogId As String, ByVal zusatzinformationsAntwortId As Long, ByVal zusatzinformationsAntwortIdSpecified As Boolean, ByVal zusatzinformationsAntwort As Integer, ByVal zusatzinformationsAntwortSpecified As Boolean, ByVal userState As Object)
            If (Me.sendZusatzinformationsAntwortOperationCompleted Is Nothing) Then
                Me.sendZusatzinformationsAntwortOperationCompleted = AddressOf Me.OnsendZusatzinformationsAntwortOperationCompleted
            End If
            Me.InvokeAsync("sendZusatzinformationsAntwort", New Object() {dialogId, zusatzinformationsAntwortId, zusatzinformationsAntwortIdSpecified, zusatzinformationsAntwort, zusatzinformationsAntwortSpecified}, Me.sendZusatzinformationsAntwortOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendZusatzinformationsAntwortOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendZusatzinformationsAntwortCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because the operation has no result, the same
                ' as deleteKonsultationsdatenAnfrage.
                RaiseEvent sendZusatzinformationsAntwortCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same konsId and konsVersion pair and flags as aendernKonsultation, but no
        ''' behandlungsfallCode, and returns one konsultationsBeleg. With both flags False only
        ''' dialogId is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function stornierenKonsultation(ByVal dialogId As String, ByVal konsId As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal konsVersionSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> konsultationsBeleg
            ' Five entries, the flags included, in declaration order.
            Dim results() As Object = Me.Invoke("stornierenKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified})
            Return CType(results(0),konsultationsBeleg)
        End Function
        
        ''' <summary>
        ''' Begin form of stornierenKonsultation; pair it with EndstornierenKonsultation.
        ''' </summary>
        Public Function BeginstornierenKonsultation(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("stornierenKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks if needed, rethrows failures and casts index 0 to konsultationsBeleg.
        ''' </summary>
        Public Function EndstornierenKonsultation(ByVal asyncResult As System.IAsyncResult) As konsultationsBeleg
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),konsultationsBeleg)
        End Function
        
        Public Overloads Sub stornierenKonsultationAsync(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean)
            Me.stornierenKonsultationAsync(dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form. The outcome is raised as stornierenKonsultationCompleted, with
        ''' Cancelled True if CancelAsync was called with this userState before the call finished.
        ''' </summary>
        Public Overloads Sub stornierenKonsultationAsync(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal userState As Object)
            If (Me.stornierenKonsultationOperationCompleted Is Nothing) Then
                Me.stornierenKonsultationOperationCompleted = AddressOf Me.OnstornierenKonsultationOperationCompleted
            End If
            Me.InvokeAsync("stornierenKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified}, Me.stornierenKonsultationOperationCompleted, userState)
        End Sub
        
        Private Sub OnstornierenKonsultationOperationCompleted(ByVal arg As Object)
            If (Not (Me.stornierenKonsultationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent stornierenKonsultationCompleted(Me, New stornierenKonsultationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same inputs as stornierenKonsultation, but the result is an
        ''' ergebnisKonsultation rather than a konsultationsBeleg, so the two need separate result
        ''' handling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.kse.client.chipkarte.at", ResponseNamespace:="http://soap.kse.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function wiederinkraftsetzenKonsultation(ByVal dialogId As String, ByVal konsId As Long, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal konsVersionSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute("return")> ergebnisKonsultation
            ' The name string matches the method name for the reflection lookup, as everywhere
            ' else in the class.
            Dim results() As Object = Me.Invoke("wiederinkraftsetzenKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified})
            Return CType(results(0),ergebnisKonsultation)
        End Function
        
        ''' <summary>
        ''' Begin form of wiederinkraftsetzenKonsultation; pair it with
        ''' EndwiederinkraftsetzenKonsultation.
        ''' </summary>
        Public Function BeginwiederinkraftsetzenKonsultation(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("wiederinkraftsetzenKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts index 0 to ergebnisKonsultation; errors from the request are rethrown here.
        ''' </summary>
        Public Function EndwiederinkraftsetzenKonsultation(ByVal asyncResult As System.IAsyncResult) As ergebnisKonsultation
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ergebnisKonsultation)
        End Function
        
        Public Overloads Sub wiederinkraftsetzenKonsultationAsync(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean)
            Me.wiederinkraftsetzenKonsultationAsync(dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form with the lazily cached callback; completion goes to
        ''' wiederinkraftsetzenKonsultationCompleted.
        ''' </summary>
        Public Overloads Sub wiederinkraftsetzenKonsultationAsync(ByVal dialogId As String, ByVal konsId As Long, ByVal konsIdSpecified As Boolean, ByVal konsVersion As Integer, ByVal konsVersionSpecified As Boolean, ByVal userState As Object)
            If (Me.wiederinkraftsetzenKonsultationOperationCompleted Is Nothing) Then
                Me.wiederinkraftsetzenKonsultationOperationCompleted = AddressOf Me.OnwiederinkraftsetzenKonsultationOperationCompleted
            End If
            Me.InvokeAsync("wiederinkraftsetzenKonsultation", New Object() {dialogId, konsId, konsIdSpecified, konsVersion, konsVersionSpecified}, Me.wiederinkraftsetzenKonsultationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The last completion bridge, the same in shape as the others: it tests the backing field,
        ''' casts arg and raises the event.
        ''' </summary>
        Private Sub OnwiederinkraftsetzenKonsultationOperationCompleted(ByVal arg As Object)
            If (Not (Me.wiederinkraftsetzenKonsultationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent wiederinkraftsetzenKonsultationCompleted(Me, New wiederinkraftsetzenKonsultationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base member of the same name and only forwards to it, so behaviour is
        ''' unchanged. A pending ...Async call started with this userState is cancelled, and its
        ''' ...Completed event is raised with Cancelled True. Calls started in the blocking or
        ''' Begin/End styles are not tracked by userState, so this method does not reach them.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
End Namespace
