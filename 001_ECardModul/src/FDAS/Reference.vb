' Wraps a SOAP endpoint as a client proxy, together with the data types its replies are read into.
' FdasService offers seven operations. Only one of them takes an argument. Each operation can be
' called three ways: as a blocking call, as a Begin/End pair, or through an event-based Async
' method whose completion passes through a private callback into a public event. Replies are
' arrays of baseProperty, svtProperty or behandlungsfallZusatzProperty, which XmlSerializer fills
' from the response body. Url must name a reachable endpoint before any call, because the
' constructor only sets a local-machine default.
Namespace FDAS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="fdas_1Binding", [Namespace]:="http://soap.fdas.client.chipkarte.at")>  _
    Public Class FdasService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Cached completion delegate for the event-based call. It stays Nothing until
        ''' getBehandlungsfaelleAsync first runs, and the same delegate is reused for every later
        ''' call on this instance.
        ''' </summary>
        Private getBehandlungsfaelleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each operation has its own lazily created callback field like this one, so each
        ''' operation's completions reach its own event.
        ''' </summary>
        Private getBehandlungsfaelleByFachgebietZusatzOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getFachgebieteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSVTsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getStaatenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getStaatenISO3166alpha2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUVTsOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor sets up the HTTP SOAP plumbing, and the endpoint address is
            ' assigned only after it.
            MyBase.New
            ' This default points at the local machine. Every call below sends to whatever Url
            ' holds at that moment, so callers overwrite Url before invoking any operation against
            ' a real service.
            Me.Url = "https://localhost/fdas/1"
        End Sub
        
        '''<remarks/>
        Public Event getBehandlungsfaelleCompleted As getBehandlungsfaelleCompletedEventHandler
        
        '''<remarks/>
        Public Event getBehandlungsfaelleByFachgebietZusatzCompleted As getBehandlungsfaelleByFachgebietZusatzCompletedEventHandler
        
        '''<remarks/>
        Public Event getFachgebieteCompleted As getFachgebieteCompletedEventHandler
        
        '''<remarks/>
        Public Event getSVTsCompleted As getSVTsCompletedEventHandler
        
        '''<remarks/>
        Public Event getStaatenCompleted As getStaatenCompletedEventHandler
        
        '''<remarks/>
        Public Event getStaatenISO3166alpha2Completed As getStaatenISO3166alpha2CompletedEventHandler
        
        '''<remarks/>
        Public Event getUVTsCompleted As getUVTsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getBehandlungsfaelle() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> baseProperty()
            ' New Object(-1) {} is an empty argument array (an upper bound of -1 means zero
            ' elements), matching the operation's lack of parameters. Invoke sends the request,
            ' blocks until the reply is parsed, and returns one slot per returned value.
            Dim results() As Object = Me.Invoke("getBehandlungsfaelle", New Object(-1) {})
            ' Slot 0 holds the deserialized "return" elements. Because the element is nullable, a
            ' Nothing slot is possible, and CType turns it into Nothing rather than raising.
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetBehandlungsfaelle(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The returned IAsyncResult must later be
            ' handed to EndgetBehandlungsfaelle to obtain either the data or the exception.
            Return Me.BeginInvoke("getBehandlungsfaelle", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetBehandlungsfaelle(ByVal asyncResult As System.IAsyncResult) As baseProperty()
            ' EndInvoke waits if the call is still running and throws any transport or SOAP fault
            ' raised while it ran.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getBehandlungsfaelleAsync()
            ' Passes Nothing as userState, so handlers of getBehandlungsfaelleCompleted see
            ' Nothing in UserState for calls started this way.
            Me.getBehandlungsfaelleAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getBehandlungsfaelleAsync(ByVal userState As Object)
            ' Creating the completion delegate only once avoids allocating a new one per call. Any
            ' later call finds it already set.
            If (Me.getBehandlungsfaelleOperationCompleted Is Nothing) Then
                Me.getBehandlungsfaelleOperationCompleted = AddressOf Me.OngetBehandlungsfaelleOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply arrives, the base class posts the cached
            ' callback, typically on the synchronization context captured at this call, with an
            ' InvokeCompletedEventArgs as its argument.
            Me.InvokeAsync("getBehandlungsfaelle", New Object(-1) {}, Me.getBehandlungsfaelleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the boxed InvokeCompletedEventArgs from the base class and turns it into the
        ''' typed event for this operation.
        ''' </summary>
        Private Sub OngetBehandlungsfaelleOperationCompleted(ByVal arg As Object)
            ' getBehandlungsfaelleCompletedEvent is the hidden backing field VB creates for the
            ' event. When no handler is attached, the completion, including any error, is
            ' discarded here.
            If (Not (Me.getBehandlungsfaelleCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error, cancellation flag and userState are passed on unchanged. Reading
                ' Result on the new args later throws if Error is set or Cancelled is true.
                RaiseEvent getBehandlungsfaelleCompleted(Me, New getBehandlungsfaelleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getBehandlungsfaelleByFachgebietZusatz(ByVal fachgebietCode As String) As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> behandlungsfallZusatzProperty()
            ' The single argument travels as a one-element array. For example, fachgebietCode "X"
            ' becomes {"X"}, which the Wrapped parameter style writes as a fachgebietCode child
            ' inside the operation's wrapper element.
            Dim results() As Object = Me.Invoke("getBehandlungsfaelleByFachgebietZusatz", New Object() {fachgebietCode})
            ' The element type differs from the other operations: each entry pairs a baseProperty
            ' with a zusatzRecht string.
            Return CType(results(0),behandlungsfallZusatzProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetBehandlungsfaelleByFachgebietZusatz(ByVal fachgebietCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Packs the argument the same way as the blocking call. The string reference is
            ' captured now, so reassigning the caller's variable afterwards does not alter the
            ' request.
            Return Me.BeginInvoke("getBehandlungsfaelleByFachgebietZusatz", New Object() {fachgebietCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetBehandlungsfaelleByFachgebietZusatz(ByVal asyncResult As System.IAsyncResult) As behandlungsfallZusatzProperty()
            ' Follows the same EndInvoke contract as the other End methods; only the cast target
            ' changes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),behandlungsfallZusatzProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getBehandlungsfaelleByFachgebietZusatzAsync(ByVal fachgebietCode As String)
            ' Convenience overload that forwards the code and leaves userState as Nothing.
            Me.getBehandlungsfaelleByFachgebietZusatzAsync(fachgebietCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getBehandlungsfaelleByFachgebietZusatzAsync(ByVal fachgebietCode As String, ByVal userState As Object)
            If (Me.getBehandlungsfaelleByFachgebietZusatzOperationCompleted Is Nothing) Then
                Me.getBehandlungsfaelleByFachgebietZusatzOperationCompleted = AddressOf Me.OngetBehandlungsfaelleByFachgebietZusatzOperationCompleted
            End If
            ' userState travels with the request and comes back in the event args. A handler can
            ' use it to tie each reply to the code it asked for when several are pending.
            Me.InvokeAsync("getBehandlungsfaelleByFachgebietZusatz", New Object() {fachgebietCode}, Me.getBehandlungsfaelleByFachgebietZusatzOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Mirrors OngetBehandlungsfaelleOperationCompleted, but raises the event belonging to the
        ''' filtered query.
        ''' </summary>
        Private Sub OngetBehandlungsfaelleByFachgebietZusatzOperationCompleted(ByVal arg As Object)
            If (Not (Me.getBehandlungsfaelleByFachgebietZusatzCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getBehandlungsfaelleByFachgebietZusatzCompleted(Me, New getBehandlungsfaelleByFachgebietZusatzCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getFachgebiete() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> baseProperty()
            ' getFachgebiete returns the same baseProperty() shape as getBehandlungsfaelle,
            ' getStaaten and getStaatenISO3166alpha2, so one piece of result-handling code can
            ' read all four.
            Dim results() As Object = Me.Invoke("getFachgebiete", New Object(-1) {})
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetFachgebiete(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Invoke, BeginInvoke and InvokeAsync use this operation name string to find the
            ' method carrying the SoapDocumentMethod attribute and its serialization settings, so
            ' the string must match that method's name exactly.
            Return Me.BeginInvoke("getFachgebiete", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetFachgebiete(ByVal asyncResult As System.IAsyncResult) As baseProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getFachgebieteAsync()
            Me.getFachgebieteAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getFachgebieteAsync(ByVal userState As Object)
            If (Me.getFachgebieteOperationCompleted Is Nothing) Then
                Me.getFachgebieteOperationCompleted = AddressOf Me.OngetFachgebieteOperationCompleted
            End If
            ' Renaming getFachgebiete without updating this string and the two matching strings
            ' above breaks every calling style of this operation.
            Me.InvokeAsync("getFachgebiete", New Object(-1) {}, Me.getFachgebieteOperationCompleted, userState)
        End Sub
        
        Private Sub OngetFachgebieteOperationCompleted(ByVal arg As Object)
            If (Not (Me.getFachgebieteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getFachgebieteCompleted(Me, New getFachgebieteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSVTs() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> svtProperty()
            ' Returns svtProperty(). Since svtProperty inherits baseProperty, each entry also
            ' carries code, text and nurAnzeige.
            Dim results() As Object = Me.Invoke("getSVTs", New Object(-1) {})
            Return CType(results(0),svtProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetSVTs(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getSVTs", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetSVTs(ByVal asyncResult As System.IAsyncResult) As svtProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),svtProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getSVTsAsync()
            Me.getSVTsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getSVTsAsync(ByVal userState As Object)
            If (Me.getSVTsOperationCompleted Is Nothing) Then
                Me.getSVTsOperationCompleted = AddressOf Me.OngetSVTsOperationCompleted
            End If
            Me.InvokeAsync("getSVTs", New Object(-1) {}, Me.getSVTsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same relay as the other completion callbacks, typed for svtProperty() results.
        ''' </summary>
        Private Sub OngetSVTsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSVTsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSVTsCompleted(Me, New getSVTsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getStaaten() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> baseProperty()
            ' Shares its result shape and handling with getFachgebiete; only the operation name
            ' sent differs.
            Dim results() As Object = Me.Invoke("getStaaten", New Object(-1) {})
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetStaaten(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getStaaten", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetStaaten(ByVal asyncResult As System.IAsyncResult) As baseProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getStaatenAsync()
            Me.getStaatenAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getStaatenAsync(ByVal userState As Object)
            If (Me.getStaatenOperationCompleted Is Nothing) Then
                Me.getStaatenOperationCompleted = AddressOf Me.OngetStaatenOperationCompleted
            End If
            Me.InvokeAsync("getStaaten", New Object(-1) {}, Me.getStaatenOperationCompleted, userState)
        End Sub
        
        Private Sub OngetStaatenOperationCompleted(ByVal arg As Object)
            If (Not (Me.getStaatenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getStaatenCompleted(Me, New getStaatenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getStaatenISO3166alpha2() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> baseProperty()
            ' Returns the same element type as getStaaten, so a caller can switch between the two
            ' operations without changing its result handling.
            Dim results() As Object = Me.Invoke("getStaatenISO3166alpha2", New Object(-1) {})
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetStaatenISO3166alpha2(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getStaatenISO3166alpha2", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetStaatenISO3166alpha2(ByVal asyncResult As System.IAsyncResult) As baseProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),baseProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getStaatenISO3166alpha2Async()
            Me.getStaatenISO3166alpha2Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getStaatenISO3166alpha2Async(ByVal userState As Object)
            If (Me.getStaatenISO3166alpha2OperationCompleted Is Nothing) Then
                Me.getStaatenISO3166alpha2OperationCompleted = AddressOf Me.OngetStaatenISO3166alpha2OperationCompleted
            End If
            Me.InvokeAsync("getStaatenISO3166alpha2", New Object(-1) {}, Me.getStaatenISO3166alpha2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetStaatenISO3166alpha2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getStaatenISO3166alpha2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getStaatenISO3166alpha2Completed(Me, New getStaatenISO3166alpha2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://soap.fdas.client.chipkarte.at", ResponseNamespace:="http://soap.fdas.client.chipkarte.at", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUVTs() As <System.Xml.Serialization.XmlElementAttribute("return", IsNullable:=true)> svtProperty()
            ' getUVTs reuses svtProperty() as its element type, the same as getSVTs, so the ASVG
            ' and EKVK fields are available on its entries too.
            Dim results() As Object = Me.Invoke("getUVTs", New Object(-1) {})
            Return CType(results(0),svtProperty())
        End Function
        
        '''<remarks/>
        Public Function BegingetUVTs(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getUVTs", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndgetUVTs(ByVal asyncResult As System.IAsyncResult) As svtProperty()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),svtProperty())
        End Function
        
        '''<remarks/>
        Public Overloads Sub getUVTsAsync()
            Me.getUVTsAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getUVTsAsync(ByVal userState As Object)
            If (Me.getUVTsOperationCompleted Is Nothing) Then
                Me.getUVTsOperationCompleted = AddressOf Me.OngetUVTsOperationCompleted
            End If
            ' Several calls may be pending at once, and each carries its own userState through to
            ' its completion event.
            Me.InvokeAsync("getUVTs", New Object(-1) {}, Me.getUVTsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUVTsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUVTsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUVTsCompleted(Me, New getUVTsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows hides the base method without changing its behaviour. The userState
            ' identifies which pending InvokeAsync call to cancel, so it must be the same object
            ' given to that Async call.
            MyBase.CancelAsync(userState)
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(svtProperty)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class baseProperty
        
        ''' <summary>
        ''' Maps to the code element. XmlSerializer fills it from the reply and leaves it Nothing
        ''' when the element is absent.
        ''' </summary>
        Private codeField As String
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so whether the element was present is tracked separately; a
        ''' False value here is ambiguous on its own.
        ''' </summary>
        Private nurAnzeigeField As Boolean
        
        ''' <summary>
        ''' XmlSerializer sets this to True when the nurAnzeige element appears in a reply, and
        ''' writes nurAnzeige on serialization only if it is True. Reading nurAnzeige without
        ''' checking it treats a missing element as False.
        ''' </summary>
        Private nurAnzeigeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Maps to the text element and stays Nothing when the reply omits it.
        ''' </summary>
        Private textField As String
        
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
        Public Property nurAnzeige() As Boolean
            Get
                Return Me.nurAnzeigeField
            End Get
            Set
                Me.nurAnzeigeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property nurAnzeigeSpecified() As Boolean
            Get
                Return Me.nurAnzeigeFieldSpecified
            End Get
            Set
                Me.nurAnzeigeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.fdas.client.chipkarte.at")>  _
    Public Class behandlungsfallZusatzProperty
        
        ''' <summary>
        ''' Uses composition rather than inheritance: the base data sits in a child element named
        ''' baseProperty, so it may be Nothing if the reply omits it.
        ''' </summary>
        Private basePropertyField As baseProperty
        
        ''' <summary>
        ''' Extra string delivered alongside each base entry by
        ''' getBehandlungsfaelleByFachgebietZusatz.
        ''' </summary>
        Private zusatzRechtField As String
        
        '''<remarks/>
        Public Property baseProperty() As baseProperty
            Get
                Return Me.basePropertyField
            End Get
            Set
                Me.basePropertyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property zusatzRecht() As String
            Get
                Return Me.zusatzRechtField
            End Get
            Set
                Me.zusatzRechtField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://soap.base.client.chipkarte.at")>  _
    Public Class svtProperty
        Inherits baseProperty
        
        ''' <summary>
        ''' Follows the same Specified pattern as nurAnzeige. Trust ASVG only when ASVGSpecified is
        ''' True; otherwise an absent element reads as False.
        ''' </summary>
        Private aSVGField As Boolean
        
        Private aSVGFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain string elements like this one and the two below are Nothing when absent, with no
        ''' separate presence flag.
        ''' </summary>
        Private eKVKCodeField As String
        
        Private eKVKNameField As String
        
        Private kurzbezeichnungField As String
        
        '''<remarks/>
        Public Property ASVG() As Boolean
            Get
                Return Me.aSVGField
            End Get
            Set
                Me.aSVGField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ASVGSpecified() As Boolean
            Get
                Return Me.aSVGFieldSpecified
            End Get
            Set
                Me.aSVGFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EKVKCode() As String
            Get
                Return Me.eKVKCodeField
            End Get
            Set
                Me.eKVKCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EKVKName() As String
            Get
                Return Me.eKVKNameField
            End Get
            Set
                Me.eKVKNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property kurzbezeichnung() As String
            Get
                Return Me.kurzbezeichnungField
            End Get
            Set
                Me.kurzbezeichnungField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.8.3928.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getBehandlungsfaelleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from InvokeAsync. It is kept private so every read goes through Result
        ''' and its error check.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so instances come from inside the assembly, here from
        ''' OngetBehandlungsfaelleOperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, cancellation flag and userState, which back the
            ' Error, Cancelled and UserState properties.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As baseProperty()
            Get
                ' Before results is touched, this throws a TargetInvocationException wrapping
                ' Error if the call failed, or an InvalidOperationException if it was cancelled.
                ' Handlers check Error and Cancelled first to avoid that throw.
                Me.RaiseExceptionIfNecessary
                ' Reached only on success, when slot 0 holds the deserialized array. The cast is
                ' the same one the synchronous getBehandlungsfaelle applies.
                Return CType(Me.results(0),baseProperty())
            End Get
        End Property
    End Class
    
End Namespace
