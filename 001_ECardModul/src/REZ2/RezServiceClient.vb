' Sends each operation of the IRezService contract to a remote service through the WCF channel
' that the ClientBase base class holds, and hands the reply back to the caller. Operations come in
' two shapes. Most forward their arguments straight to the channel. The others are declared on the
' contract with a request message object, so a public overload copies loose arguments into that
' request, calls the contract member through the interface and unwraps the reply. Every operation
' has a blocking form and a Task-returning form, each takes a dialogId string first and passes it
' on unchanged, and no argument is checked or converted on this side before sending.
Namespace REZ2

    ''' <summary>
    ''' Endpoint, binding and channel lifetime are handled by ClientBase. The channel opens on the
    ''' first call if Open was not called earlier. After a communication failure the channel enters
    ''' the Faulted state, and later calls on this instance fail, so a new instance is needed. Close
    ''' or Abort releases the channel, and all calls made on one instance share it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class RezServiceClient
        Inherits System.ServiceModel.ClientBase(Of REZ2.IRezService)
        Implements REZ2.IRezService
        
        ''' <summary>
        ''' Reads the endpoint for IRezService from the application configuration. The base
        ''' constructor throws when the configuration has no endpoint for this contract, or more
        ''' than one, because it cannot pick one on its own.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint whose name equals endpointConfigurationName, which
        ''' settles the choice when several endpoints for the contract are configured.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named configuration entry but replaces its address
        ''' with remoteAddress, so one entry can point at different hosts. The string is turned into
        ''' an EndpointAddress, so it must be a valid absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, except that the address is already an EndpointAddress and
        ''' can carry identity or headers along with its URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code from the given binding and address, with no
        ''' configuration entry involved, so transport and security come only from the caller's
        ''' binding.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards the three strings unchanged to the channel. The channel serializes them, blocks
        ''' until the reply arrives and returns the deserialized eRezeptAbgeber. A fault reply from
        ''' the service surfaces here as an exception, not as a return value.
        ''' </summary>
        Public Function abgeberERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String) As REZ2.eRezeptAbgeber Implements REZ2.IRezService.abgeberERezeptRezIdAbfragen
            Return MyBase.Channel.abgeberERezeptRezIdAbfragen(dialogId, rezId, abfrageart)
        End Function
        
        ''' <summary>
        ''' The Task completes with the same result the blocking form would return, or faults with
        ''' the exception it would have thrown, once the reply arrives. Awaiting the Task is what
        ''' observes that exception.
        ''' </summary>
        Public Function abgeberERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String) As System.Threading.Tasks.Task(Of REZ2.eRezeptAbgeber) Implements REZ2.IRezService.abgeberERezeptRezIdAbfragenAsync
            Return MyBase.Channel.abgeberERezeptRezIdAbfragenAsync(dialogId, rezId, abfrageart)
        End Function
        
        ''' <summary>
        ''' Sends the ekvkPatient object together with seven strings. The object is serialized
        ''' during the call, so changes made to it after this method returns do not reach the
        ''' service.
        ''' </summary>
        Public Function administrativeDatenPruefen(ByVal dialogId As String, ByVal rezeptart As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As REZ2.ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String) As REZ2.administrativeRezeptDaten Implements REZ2.IRezService.administrativeDatenPruefen
            Return MyBase.Channel.administrativeDatenPruefen(dialogId, rezeptart, cardToken, svnr, svnrAbgeleitet, ekvkPatient, fachgebiet, kvt)
        End Function
        
        Public Function administrativeDatenPruefenAsync(ByVal dialogId As String, ByVal rezeptart As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As REZ2.ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String) As System.Threading.Tasks.Task(Of REZ2.administrativeRezeptDaten) Implements REZ2.IRezService.administrativeDatenPruefenAsync
            Return MyBase.Channel.administrativeDatenPruefenAsync(dialogId, rezeptart, cardToken, svnr, svnrAbgeleitet, ekvkPatient, fachgebiet, kvt)
        End Function
        
        ''' <summary>
        ''' svnr, svnrAbgeleitet and cardToken are all sent together. The client does not choose
        ''' between them or test which are empty, so that decision lies with the service.
        ''' </summary>
        Public Function anspruchStichtagErmitteln(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String) As REZ2.abfrageergebnisStichtag Implements REZ2.IRezService.anspruchStichtagErmitteln
            Return MyBase.Channel.anspruchStichtagErmitteln(dialogId, svnr, svnrAbgeleitet, kvt, datum, cardToken)
        End Function
        
        Public Function anspruchStichtagErmittelnAsync(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String) As System.Threading.Tasks.Task(Of REZ2.abfrageergebnisStichtag) Implements REZ2.IRezService.anspruchStichtagErmittelnAsync
            Return MyBase.Channel.anspruchStichtagErmittelnAsync(dialogId, svnr, svnrAbgeleitet, kvt, datum, cardToken)
        End Function
        
        ''' <summary>
        ''' Contract member that takes and returns whole message objects. EditorBrowsable Advanced
        ''' hides it from IntelliSense, but it stays callable. The loose-argument overloads below
        ''' reach it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function blankoERezepteErstellen(ByVal request As REZ2.blankoERezepteErstellenRequest) As REZ2.blankoERezepteErstellenResponse Implements REZ2.IRezService.blankoERezepteErstellen
            Return MyBase.Channel.blankoERezepteErstellen(request)
        End Function
        
        ''' <summary>
        ''' Packs the arguments into a blankoERezepteErstellenRequest and returns only the byte
        ''' array from the reply. For example, dialogId "d1", anzahl "2" and a5Druck True give a
        ''' request with exactly those three fields set. anzahl goes out as the string given, with
        ''' no numeric check here.
        ''' </summary>
        Public Function blankoERezepteErstellen(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean) As Byte()
            Dim inValue As REZ2.blankoERezepteErstellenRequest = New REZ2.blankoERezepteErstellenRequest()
            inValue.dialogId = dialogId
            inValue.anzahl = anzahl
            inValue.a5Druck = a5Druck
            ' Casting Me to IRezService calls the Implements member that takes the request object,
            ' and that member sends the request over the channel.
            Dim retVal As REZ2.blankoERezepteErstellenResponse = CType(Me,REZ2.IRezService).blankoERezepteErstellen(inValue)
            ' The reply field is named return, a Visual Basic keyword, so it must be written in
            ' brackets. Only this field is handed back, not the response wrapper.
            Return retVal.[return]
        End Function
        
        ''' <summary>
        ''' Contract-level async member. Its Task yields the whole response wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function blankoERezepteErstellenAsync(ByVal request As REZ2.blankoERezepteErstellenRequest) As System.Threading.Tasks.Task(Of REZ2.blankoERezepteErstellenResponse) Implements REZ2.IRezService.blankoERezepteErstellenAsync
            Return MyBase.Channel.blankoERezepteErstellenAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking overload, this returns the Task of the response wrapper rather than
        ''' the byte array. Callers must read the return field of the awaited result themselves.
        ''' </summary>
        Public Function blankoERezepteErstellenAsync(ByVal dialogId As String, ByVal anzahl As String, ByVal a5Druck As Boolean) As System.Threading.Tasks.Task(Of REZ2.blankoERezepteErstellenResponse)
            Dim inValue As REZ2.blankoERezepteErstellenRequest = New REZ2.blankoERezepteErstellenRequest()
            inValue.dialogId = dialogId
            inValue.anzahl = anzahl
            inValue.a5Druck = a5Druck
            Return CType(Me,REZ2.IRezService).blankoERezepteErstellenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Sends an abgabeErfassungAenderung. eRezeptEinloesen further down takes the same input
        ''' type and returns the same result type, so the two differ only in the operation invoked
        ''' on the service.
        ''' </summary>
        Public Function eRezeptAbgabeAendern(ByVal dialogId As String, ByVal abgabedaten As REZ2.abgabeErfassungAenderung) As REZ2.eRezeptAbgabeErgebnis Implements REZ2.IRezService.eRezeptAbgabeAendern
            Return MyBase.Channel.eRezeptAbgabeAendern(dialogId, abgabedaten)
        End Function
        
        Public Function eRezeptAbgabeAendernAsync(ByVal dialogId As String, ByVal abgabedaten As REZ2.abgabeErfassungAenderung) As System.Threading.Tasks.Task(Of REZ2.eRezeptAbgabeErgebnis) Implements REZ2.IRezService.eRezeptAbgabeAendernAsync
            Return MyBase.Channel.eRezeptAbgabeAendernAsync(dialogId, abgabedaten)
        End Function
        
        ''' <summary>
        ''' Request-object member behind eRezeptAbgabeStornieren. It returns the response wrapper,
        ''' which the loose-argument Sub below does not use.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezeptAbgabeStornieren(ByVal request As REZ2.eRezeptAbgabeStornierenRequest) As REZ2.eRezeptAbgabeStornierenResponse Implements REZ2.IRezService.eRezeptAbgabeStornieren
            Return MyBase.Channel.eRezeptAbgabeStornieren(request)
        End Function
        
        ''' <summary>
        ''' Declared as a Sub: the response is received but discarded, so success shows only as
        ''' returning without an exception. gesamtabgabeIds is assigned by reference, so the
        ''' caller's own array is what gets serialized. Nothing is passed on as it is.
        ''' </summary>
        Public Sub eRezeptAbgabeStornieren(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, ByVal gesamtabgabeIds() As String)
            Dim inValue As REZ2.eRezeptAbgabeStornierenRequest = New REZ2.eRezeptAbgabeStornierenRequest()
            inValue.dialogId = dialogId
            inValue.rezId = rezId
            inValue.gueltigCheck = gueltigCheck
            inValue.gesamtabgabeIds = gesamtabgabeIds
            CType(Me,REZ2.IRezService).eRezeptAbgabeStornieren(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezeptAbgabeStornierenAsync(ByVal request As REZ2.eRezeptAbgabeStornierenRequest) As System.Threading.Tasks.Task(Of REZ2.eRezeptAbgabeStornierenResponse) Implements REZ2.IRezService.eRezeptAbgabeStornierenAsync
            Return MyBase.Channel.eRezeptAbgabeStornierenAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the Sub above, this exposes the response wrapper through the Task, and awaiting
        ''' it also raises any fault as an exception.
        ''' </summary>
        Public Function eRezeptAbgabeStornierenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal gueltigCheck As Boolean, ByVal gesamtabgabeIds() As String) As System.Threading.Tasks.Task(Of REZ2.eRezeptAbgabeStornierenResponse)
            Dim inValue As REZ2.eRezeptAbgabeStornierenRequest = New REZ2.eRezeptAbgabeStornierenRequest()
            inValue.dialogId = dialogId
            inValue.rezId = rezId
            inValue.gueltigCheck = gueltigCheck
            inValue.gesamtabgabeIds = gesamtabgabeIds
            Return CType(Me,REZ2.IRezService).eRezeptAbgabeStornierenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Sends only dialogId and rezId. The result type eRezeptVerordner is the same one returned
        ''' by eRezeptSpeichern, selbsterstelltesERezeptStornieren and
        ''' verordnerERezeptRezIdAbfragen.
        ''' </summary>
        Public Function eRezeptAbsAbgleichKennzeichnen(ByVal dialogId As String, ByVal rezId As String) As REZ2.eRezeptVerordner Implements REZ2.IRezService.eRezeptAbsAbgleichKennzeichnen
            Return MyBase.Channel.eRezeptAbsAbgleichKennzeichnen(dialogId, rezId)
        End Function
        
        Public Function eRezeptAbsAbgleichKennzeichnenAsync(ByVal dialogId As String, ByVal rezId As String) As System.Threading.Tasks.Task(Of REZ2.eRezeptVerordner) Implements REZ2.IRezService.eRezeptAbsAbgleichKennzeichnenAsync
            Return MyBase.Channel.eRezeptAbsAbgleichKennzeichnenAsync(dialogId, rezId)
        End Function
        
        ''' <summary>
        ''' Request-object member. The request carries the entkoppeln flag, so one operation name
        ''' serves both values of that flag.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezeptEMedikationKoppelnEntkoppeln(ByVal request As REZ2.eRezeptEMedikationKoppelnEntkoppelnRequest) As REZ2.eRezeptEMedikationKoppelnEntkoppelnResponse Implements REZ2.IRezService.eRezeptEMedikationKoppelnEntkoppeln
            Return MyBase.Channel.eRezeptEMedikationKoppelnEntkoppeln(request)
        End Function
        
        ''' <summary>
        ''' Builds the request from five arguments and returns the byte array from the reply. For
        ''' example, entkoppeln False and a5Druck True send those two flags alongside rezId and
        ''' emedId exactly as given. Both Boolean flags always travel in the request, even when the
        ''' caller relies on False.
        ''' </summary>
        Public Function eRezeptEMedikationKoppelnEntkoppeln(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, ByVal a5Druck As Boolean) As Byte()
            Dim inValue As REZ2.eRezeptEMedikationKoppelnEntkoppelnRequest = New REZ2.eRezeptEMedikationKoppelnEntkoppelnRequest()
            inValue.dialogId = dialogId
            inValue.rezId = rezId
            inValue.emedId = emedId
            inValue.entkoppeln = entkoppeln
            inValue.a5Druck = a5Druck
            Dim retVal As REZ2.eRezeptEMedikationKoppelnEntkoppelnResponse = CType(Me,REZ2.IRezService).eRezeptEMedikationKoppelnEntkoppeln(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezeptEMedikationKoppelnEntkoppelnAsync(ByVal request As REZ2.eRezeptEMedikationKoppelnEntkoppelnRequest) As System.Threading.Tasks.Task(Of REZ2.eRezeptEMedikationKoppelnEntkoppelnResponse) Implements REZ2.IRezService.eRezeptEMedikationKoppelnEntkoppelnAsync
            Return MyBase.Channel.eRezeptEMedikationKoppelnEntkoppelnAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the Task of the full response. After awaiting it, read its return field to get
        ''' the byte array that the blocking overload returns directly.
        ''' </summary>
        Public Function eRezeptEMedikationKoppelnEntkoppelnAsync(ByVal dialogId As String, ByVal rezId As String, ByVal emedId As String, ByVal entkoppeln As Boolean, ByVal a5Druck As Boolean) As System.Threading.Tasks.Task(Of REZ2.eRezeptEMedikationKoppelnEntkoppelnResponse)
            Dim inValue As REZ2.eRezeptEMedikationKoppelnEntkoppelnRequest = New REZ2.eRezeptEMedikationKoppelnEntkoppelnRequest()
            inValue.dialogId = dialogId
            inValue.rezId = rezId
            inValue.emedId = emedId
            inValue.entkoppeln = entkoppeln
            inValue.a5Druck = a5Druck
            Return CType(Me,REZ2.IRezService).eRezeptEMedikationKoppelnEntkoppelnAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The contract declares this operation with plain parameters rather than a request
        ''' wrapper, so it forwards straight to the channel like the other direct members.
        ''' </summary>
        Public Function eRezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As REZ2.abgabeErfassungAenderung) As REZ2.eRezeptAbgabeErgebnis Implements REZ2.IRezService.eRezeptEinloesen
            Return MyBase.Channel.eRezeptEinloesen(dialogId, abgabedaten)
        End Function
        
        Public Function eRezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As REZ2.abgabeErfassungAenderung) As System.Threading.Tasks.Task(Of REZ2.eRezeptAbgabeErgebnis) Implements REZ2.IRezService.eRezeptEinloesenAsync
            Return MyBase.Channel.eRezeptEinloesenAsync(dialogId, abgabedaten)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the eRezeptIdsErstellen overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezeptIdsErstellen(ByVal request As REZ2.eRezeptIdsErstellenRequest) As REZ2.eRezeptIdsErstellenResponse Implements REZ2.IRezService.eRezeptIdsErstellen
            Return MyBase.Channel.eRezeptIdsErstellen(request)
        End Function
        
        ''' <summary>
        ''' Sets only two fields on the request. For dialogId "d1" and anzahl "5", the request
        ''' carries those two strings, and the byte array from the reply is returned as received,
        ''' with no parsing here.
        ''' </summary>
        Public Function eRezeptIdsErstellen(ByVal dialogId As String, ByVal anzahl As String) As Byte()
            Dim inValue As REZ2.eRezeptIdsErstellenRequest = New REZ2.eRezeptIdsErstellenRequest()
            inValue.dialogId = dialogId
            inValue.anzahl = anzahl
            Dim retVal As REZ2.eRezeptIdsErstellenResponse = CType(Me,REZ2.IRezService).eRezeptIdsErstellen(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezeptIdsErstellenAsync(ByVal request As REZ2.eRezeptIdsErstellenRequest) As System.Threading.Tasks.Task(Of REZ2.eRezeptIdsErstellenResponse) Implements REZ2.IRezService.eRezeptIdsErstellenAsync
            Return MyBase.Channel.eRezeptIdsErstellenAsync(request)
        End Function
        
        ''' <summary>
        ''' The return field of the awaited result holds the byte array.
        ''' </summary>
        Public Function eRezeptIdsErstellenAsync(ByVal dialogId As String, ByVal anzahl As String) As System.Threading.Tasks.Task(Of REZ2.eRezeptIdsErstellenResponse)
            Dim inValue As REZ2.eRezeptIdsErstellenRequest = New REZ2.eRezeptIdsErstellenRequest()
            inValue.dialogId = dialogId
            inValue.anzahl = anzahl
            Return CType(Me,REZ2.IRezService).eRezeptIdsErstellenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Returns an abgleichdaten array straight from the channel. What comes back when nothing
        ''' matches depends on the service reply, so callers should handle both an empty array and
        ''' Nothing.
        ''' </summary>
        Public Function eRezeptMitAbsSuchen(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String) As REZ2.abgleichdaten() Implements REZ2.IRezService.eRezeptMitAbsSuchen
            Return MyBase.Channel.eRezeptMitAbsSuchen(dialogId, svnr, cardToken, karteninhaberKennnummer, rezId)
        End Function
        
        Public Function eRezeptMitAbsSuchenAsync(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String) As System.Threading.Tasks.Task(Of REZ2.abgleichdaten()) Implements REZ2.IRezService.eRezeptMitAbsSuchenAsync
            Return MyBase.Channel.eRezeptMitAbsSuchenAsync(dialogId, svnr, cardToken, karteninhaberKennnummer, rezId)
        End Function
        
        ''' <summary>
        ''' Sends cardToken with dialogId. The token string goes on without inspection.
        ''' </summary>
        Public Function eRezeptMitECardAbfragen(ByVal dialogId As String, ByVal cardToken As String) As REZ2.patientERezeptInformationen Implements REZ2.IRezService.eRezeptMitECardAbfragen
            Return MyBase.Channel.eRezeptMitECardAbfragen(dialogId, cardToken)
        End Function
        
        Public Function eRezeptMitECardAbfragenAsync(ByVal dialogId As String, ByVal cardToken As String) As System.Threading.Tasks.Task(Of REZ2.patientERezeptInformationen) Implements REZ2.IRezService.eRezeptMitECardAbfragenAsync
            Return MyBase.Channel.eRezeptMitECardAbfragenAsync(dialogId, cardToken)
        End Function
        
        ''' <summary>
        ''' Sends an eRezeptErfassung object with the a5Druck flag and returns the service's
        ''' eRezeptVerordner. The same flag also goes to blankoERezepteErstellen,
        ''' eRezeptEMedikationKoppelnEntkoppeln and verordnerERezeptRezIdAbfragen.
        ''' </summary>
        Public Function eRezeptSpeichern(ByVal dialogId As String, ByVal eRezept As REZ2.eRezeptErfassung, ByVal a5Druck As Boolean) As REZ2.eRezeptVerordner Implements REZ2.IRezService.eRezeptSpeichern
            Return MyBase.Channel.eRezeptSpeichern(dialogId, eRezept, a5Druck)
        End Function
        
        Public Function eRezeptSpeichernAsync(ByVal dialogId As String, ByVal eRezept As REZ2.eRezeptErfassung, ByVal a5Druck As Boolean) As System.Threading.Tasks.Task(Of REZ2.eRezeptVerordner) Implements REZ2.IRezService.eRezeptSpeichernAsync
            Return MyBase.Channel.eRezeptSpeichernAsync(dialogId, eRezept, a5Druck)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the eRezepteDatensatzDownloaden overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezepteDatensatzDownloaden(ByVal request As REZ2.eRezepteDatensatzDownloadenRequest) As REZ2.eRezepteDatensatzDownloadenResponse Implements REZ2.IRezService.eRezepteDatensatzDownloaden
            Return MyBase.Channel.eRezepteDatensatzDownloaden(request)
        End Function
        
        ''' <summary>
        ''' Wraps a suchkriterienSelbstabgegebeneRezepte with dialogId and returns the raw byte
        ''' array from the reply. selbstAbgegebeneERezepteSuchen takes the same criteria type but
        ''' returns eRezeptAbgeberReferenz records instead of bytes.
        ''' </summary>
        Public Function eRezepteDatensatzDownloaden(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebeneRezepte) As Byte()
            Dim inValue As REZ2.eRezepteDatensatzDownloadenRequest = New REZ2.eRezepteDatensatzDownloadenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Dim retVal As REZ2.eRezepteDatensatzDownloadenResponse = CType(Me,REZ2.IRezService).eRezepteDatensatzDownloaden(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function eRezepteDatensatzDownloadenAsync(ByVal request As REZ2.eRezepteDatensatzDownloadenRequest) As System.Threading.Tasks.Task(Of REZ2.eRezepteDatensatzDownloadenResponse) Implements REZ2.IRezService.eRezepteDatensatzDownloadenAsync
            Return MyBase.Channel.eRezepteDatensatzDownloadenAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the response wrapper's Task, not the bytes, matching the other async
        ''' loose-argument overloads.
        ''' </summary>
        Public Function eRezepteDatensatzDownloadenAsync(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebeneRezepte) As System.Threading.Tasks.Task(Of REZ2.eRezepteDatensatzDownloadenResponse)
            Dim inValue As REZ2.eRezepteDatensatzDownloadenRequest = New REZ2.eRezepteDatensatzDownloadenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Return CType(Me,REZ2.IRezService).eRezepteDatensatzDownloadenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the medikamentenSuche overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function medikamentenSuche(ByVal request As REZ2.medikamentenSucheRequest) As REZ2.medikamentenSucheResponse Implements REZ2.IRezService.medikamentenSuche
            Return MyBase.Channel.medikamentenSuche(request)
        End Function
        
        ''' <summary>
        ''' Sets all four search fields on the request whether they are empty, Nothing or filled, so
        ''' the service receives every field and applies its own rules to the combination. The
        ''' result is the arzneimittel array taken from the reply.
        ''' </summary>
        Public Function medikamentenSuche(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean) As REZ2.arzneimittel()
            Dim inValue As REZ2.medikamentenSucheRequest = New REZ2.medikamentenSucheRequest()
            inValue.dialogId = dialogId
            inValue.pzn = pzn
            inValue.handelsname = handelsname
            inValue.zulassungsnummer = zulassungsnummer
            inValue.nurWechselwirkungsrelevant = nurWechselwirkungsrelevant
            Dim retVal As REZ2.medikamentenSucheResponse = CType(Me,REZ2.IRezService).medikamentenSuche(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function medikamentenSucheAsync(ByVal request As REZ2.medikamentenSucheRequest) As System.Threading.Tasks.Task(Of REZ2.medikamentenSucheResponse) Implements REZ2.IRezService.medikamentenSucheAsync
            Return MyBase.Channel.medikamentenSucheAsync(request)
        End Function
        
        ''' <summary>
        ''' After awaiting, the arzneimittel array is in the return field of the response.
        ''' </summary>
        Public Function medikamentenSucheAsync(ByVal dialogId As String, ByVal pzn As String, ByVal handelsname As String, ByVal zulassungsnummer As String, ByVal nurWechselwirkungsrelevant As Boolean) As System.Threading.Tasks.Task(Of REZ2.medikamentenSucheResponse)
            Dim inValue As REZ2.medikamentenSucheRequest = New REZ2.medikamentenSucheRequest()
            inValue.dialogId = dialogId
            inValue.pzn = pzn
            inValue.handelsname = handelsname
            inValue.zulassungsnummer = zulassungsnummer
            inValue.nurWechselwirkungsrelevant = nurWechselwirkungsrelevant
            Return CType(Me,REZ2.IRezService).medikamentenSucheAsync(inValue)
        End Function
        
        ''' <summary>
        ''' papierrezeptAbgabeErfassung is a different input type from the abgabeErfassungAenderung
        ''' used by eRezeptEinloesen, and the result type differs too, so the two paths cannot be
        ''' swapped.
        ''' </summary>
        Public Function papierrezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As REZ2.papierrezeptAbgabeErfassung) As REZ2.papierrezeptAbgabeErgebnis Implements REZ2.IRezService.papierrezeptEinloesen
            Return MyBase.Channel.papierrezeptEinloesen(dialogId, abgabedaten)
        End Function
        
        Public Function papierrezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As REZ2.papierrezeptAbgabeErfassung) As System.Threading.Tasks.Task(Of REZ2.papierrezeptAbgabeErgebnis) Implements REZ2.IRezService.papierrezeptEinloesenAsync
            Return MyBase.Channel.papierrezeptEinloesenAsync(dialogId, abgabedaten)
        End Function
        
        ''' <summary>
        ''' Looks up by regoId and returns one papierrezeptAbgabe, not an array.
        ''' </summary>
        Public Function papierrezeptRegoIdAbfragen(ByVal dialogId As String, ByVal regoId As String) As REZ2.papierrezeptAbgabe Implements REZ2.IRezService.papierrezeptRegoIdAbfragen
            Return MyBase.Channel.papierrezeptRegoIdAbfragen(dialogId, regoId)
        End Function
        
        Public Function papierrezeptRegoIdAbfragenAsync(ByVal dialogId As String, ByVal regoId As String) As System.Threading.Tasks.Task(Of REZ2.papierrezeptAbgabe) Implements REZ2.IRezService.papierrezeptRegoIdAbfragenAsync
            Return MyBase.Channel.papierrezeptRegoIdAbfragenAsync(dialogId, regoId)
        End Function
        
        ''' <summary>
        ''' privatrezeptAbgabeAendern and privatrezeptEinloesen share the input type
        ''' privatrezeptAbgabeErfassungAenderung and the result type privatRezeptAbgeber. Only the
        ''' operation invoked differs.
        ''' </summary>
        Public Function privatrezeptAbgabeAendern(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As REZ2.privatrezeptAbgabeErfassungAenderung) As REZ2.privatRezeptAbgeber Implements REZ2.IRezService.privatrezeptAbgabeAendern
            Return MyBase.Channel.privatrezeptAbgabeAendern(dialogId, privatrezeptAbgabedaten)
        End Function
        
        Public Function privatrezeptAbgabeAendernAsync(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As REZ2.privatrezeptAbgabeErfassungAenderung) As System.Threading.Tasks.Task(Of REZ2.privatRezeptAbgeber) Implements REZ2.IRezService.privatrezeptAbgabeAendernAsync
            Return MyBase.Channel.privatrezeptAbgabeAendernAsync(dialogId, privatrezeptAbgabedaten)
        End Function
        
        Public Function privatrezeptEinloesen(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As REZ2.privatrezeptAbgabeErfassungAenderung) As REZ2.privatRezeptAbgeber Implements REZ2.IRezService.privatrezeptEinloesen
            Return MyBase.Channel.privatrezeptEinloesen(dialogId, privatrezeptAbgabedaten)
        End Function
        
        ''' <summary>
        ''' Task form of privatrezeptEinloesen, completing with the privatRezeptAbgeber from the
        ''' reply.
        ''' </summary>
        Public Function privatrezeptEinloesenAsync(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As REZ2.privatrezeptAbgabeErfassungAenderung) As System.Threading.Tasks.Task(Of REZ2.privatRezeptAbgeber) Implements REZ2.IRezService.privatrezeptEinloesenAsync
            Return MyBase.Channel.privatrezeptEinloesenAsync(dialogId, privatrezeptAbgabedaten)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the regoDatensatzDownloaden overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function regoDatensatzDownloaden(ByVal request As REZ2.regoDatensatzDownloadenRequest) As REZ2.regoDatensatzDownloadenResponse Implements REZ2.IRezService.regoDatensatzDownloaden
            Return MyBase.Channel.regoDatensatzDownloaden(request)
        End Function
        
        ''' <summary>
        ''' Mirrors eRezepteDatensatzDownloaden but takes
        ''' suchkriterienSelbstabgegebenePapierrezepte. The two criteria types are distinct, so a
        ''' criteria object built for one cannot be passed to the other.
        ''' </summary>
        Public Function regoDatensatzDownloaden(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebenePapierrezepte) As Byte()
            Dim inValue As REZ2.regoDatensatzDownloadenRequest = New REZ2.regoDatensatzDownloadenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Dim retVal As REZ2.regoDatensatzDownloadenResponse = CType(Me,REZ2.IRezService).regoDatensatzDownloaden(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function regoDatensatzDownloadenAsync(ByVal request As REZ2.regoDatensatzDownloadenRequest) As System.Threading.Tasks.Task(Of REZ2.regoDatensatzDownloadenResponse) Implements REZ2.IRezService.regoDatensatzDownloadenAsync
            Return MyBase.Channel.regoDatensatzDownloadenAsync(request)
        End Function
        
        ''' <summary>
        ''' The awaited result's return field holds the byte array.
        ''' </summary>
        Public Function regoDatensatzDownloadenAsync(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebenePapierrezepte) As System.Threading.Tasks.Task(Of REZ2.regoDatensatzDownloadenResponse)
            Dim inValue As REZ2.regoDatensatzDownloadenRequest = New REZ2.regoDatensatzDownloadenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Return CType(Me,REZ2.IRezService).regoDatensatzDownloadenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the selbstAbgegebeneERezepteSuchen overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function selbstAbgegebeneERezepteSuchen(ByVal request As REZ2.selbstAbgegebeneERezepteSuchenRequest) As REZ2.selbstAbgegebeneERezepteSuchenResponse Implements REZ2.IRezService.selbstAbgegebeneERezepteSuchen
            Return MyBase.Channel.selbstAbgegebeneERezepteSuchen(request)
        End Function
        
        ''' <summary>
        ''' Same criteria type as eRezepteDatensatzDownloaden. The reply's return field is an
        ''' eRezeptAbgeberReferenz array and is handed back as it arrives.
        ''' </summary>
        Public Function selbstAbgegebeneERezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebeneRezepte) As REZ2.eRezeptAbgeberReferenz()
            Dim inValue As REZ2.selbstAbgegebeneERezepteSuchenRequest = New REZ2.selbstAbgegebeneERezepteSuchenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Dim retVal As REZ2.selbstAbgegebeneERezepteSuchenResponse = CType(Me,REZ2.IRezService).selbstAbgegebeneERezepteSuchen(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function selbstAbgegebeneERezepteSuchenAsync(ByVal request As REZ2.selbstAbgegebeneERezepteSuchenRequest) As System.Threading.Tasks.Task(Of REZ2.selbstAbgegebeneERezepteSuchenResponse) Implements REZ2.IRezService.selbstAbgegebeneERezepteSuchenAsync
            Return MyBase.Channel.selbstAbgegebeneERezepteSuchenAsync(request)
        End Function
        
        ''' <summary>
        ''' Yields the response wrapper. Read its return field for the eRezeptAbgeberReferenz array.
        ''' </summary>
        Public Function selbstAbgegebeneERezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebeneRezepte) As System.Threading.Tasks.Task(Of REZ2.selbstAbgegebeneERezepteSuchenResponse)
            Dim inValue As REZ2.selbstAbgegebeneERezepteSuchenRequest = New REZ2.selbstAbgegebeneERezepteSuchenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Return CType(Me,REZ2.IRezService).selbstAbgegebeneERezepteSuchenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the selbstabgegebenePapierrezepteSuchen overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function selbstabgegebenePapierrezepteSuchen(ByVal request As REZ2.selbstabgegebenePapierrezepteSuchenRequest) As REZ2.selbstabgegebenePapierrezepteSuchenResponse Implements REZ2.IRezService.selbstabgegebenePapierrezepteSuchen
            Return MyBase.Channel.selbstabgegebenePapierrezepteSuchen(request)
        End Function
        
        ''' <summary>
        ''' Shares its criteria type with regoDatensatzDownloaden but returns papierrezeptReferenz
        ''' records from the reply instead of bytes.
        ''' </summary>
        Public Function selbstabgegebenePapierrezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebenePapierrezepte) As REZ2.papierrezeptReferenz()
            Dim inValue As REZ2.selbstabgegebenePapierrezepteSuchenRequest = New REZ2.selbstabgegebenePapierrezepteSuchenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Dim retVal As REZ2.selbstabgegebenePapierrezepteSuchenResponse = CType(Me,REZ2.IRezService).selbstabgegebenePapierrezepteSuchen(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function selbstabgegebenePapierrezepteSuchenAsync(ByVal request As REZ2.selbstabgegebenePapierrezepteSuchenRequest) As System.Threading.Tasks.Task(Of REZ2.selbstabgegebenePapierrezepteSuchenResponse) Implements REZ2.IRezService.selbstabgegebenePapierrezepteSuchenAsync
            Return MyBase.Channel.selbstabgegebenePapierrezepteSuchenAsync(request)
        End Function
        
        ''' <summary>
        ''' Yields the response wrapper. Read its return field for the papierrezeptReferenz array.
        ''' </summary>
        Public Function selbstabgegebenePapierrezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbstabgegebenePapierrezepte) As System.Threading.Tasks.Task(Of REZ2.selbstabgegebenePapierrezepteSuchenResponse)
            Dim inValue As REZ2.selbstabgegebenePapierrezepteSuchenRequest = New REZ2.selbstabgegebenePapierrezepteSuchenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Return CType(Me,REZ2.IRezService).selbstabgegebenePapierrezepteSuchenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Request-object member behind the selbsterstellteERezepteSuchen overloads.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function selbsterstellteERezepteSuchen(ByVal request As REZ2.selbsterstellteERezepteSuchenRequest) As REZ2.selbsterstellteERezepteSuchenResponse Implements REZ2.IRezService.selbsterstellteERezepteSuchen
            Return MyBase.Channel.selbsterstellteERezepteSuchen(request)
        End Function
        
        ''' <summary>
        ''' Takes suchkriterienSelbsterstellteRezepte, a criteria type separate from the two used by
        ''' the selbstabgegebene searches, and returns the eRezeptVerordnerReferenz array from the
        ''' reply.
        ''' </summary>
        Public Function selbsterstellteERezepteSuchen(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbsterstellteRezepte) As REZ2.eRezeptVerordnerReferenz()
            Dim inValue As REZ2.selbsterstellteERezepteSuchenRequest = New REZ2.selbsterstellteERezepteSuchenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Dim retVal As REZ2.selbsterstellteERezepteSuchenResponse = CType(Me,REZ2.IRezService).selbsterstellteERezepteSuchen(inValue)
            Return retVal.[return]
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function selbsterstellteERezepteSuchenAsync(ByVal request As REZ2.selbsterstellteERezepteSuchenRequest) As System.Threading.Tasks.Task(Of REZ2.selbsterstellteERezepteSuchenResponse) Implements REZ2.IRezService.selbsterstellteERezepteSuchenAsync
            Return MyBase.Channel.selbsterstellteERezepteSuchenAsync(request)
        End Function
        
        ''' <summary>
        ''' Yields the response wrapper. Read its return field for the eRezeptVerordnerReferenz
        ''' array.
        ''' </summary>
        Public Function selbsterstellteERezepteSuchenAsync(ByVal dialogId As String, ByVal suchkriterien As REZ2.suchkriterienSelbsterstellteRezepte) As System.Threading.Tasks.Task(Of REZ2.selbsterstellteERezepteSuchenResponse)
            Dim inValue As REZ2.selbsterstellteERezepteSuchenRequest = New REZ2.selbsterstellteERezepteSuchenRequest()
            inValue.dialogId = dialogId
            inValue.suchkriterien = suchkriterien
            Return CType(Me,REZ2.IRezService).selbsterstellteERezepteSuchenAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Sends only rezId with dialogId and returns the eRezeptVerordner from the service reply.
        ''' A refusal that the service sends as a fault arrives as an exception from the channel
        ''' call.
        ''' </summary>
        Public Function selbsterstelltesERezeptStornieren(ByVal dialogId As String, ByVal rezId As String) As REZ2.eRezeptVerordner Implements REZ2.IRezService.selbsterstelltesERezeptStornieren
            Return MyBase.Channel.selbsterstelltesERezeptStornieren(dialogId, rezId)
        End Function
        
        Public Function selbsterstelltesERezeptStornierenAsync(ByVal dialogId As String, ByVal rezId As String) As System.Threading.Tasks.Task(Of REZ2.eRezeptVerordner) Implements REZ2.IRezService.selbsterstelltesERezeptStornierenAsync
            Return MyBase.Channel.selbsterstelltesERezeptStornierenAsync(dialogId, rezId)
        End Function
        
        ''' <summary>
        ''' Besides rezId, this passes the a5Druck flag, so the same rezId can be queried with
        ''' either flag value.
        ''' </summary>
        Public Function verordnerERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean) As REZ2.eRezeptVerordner Implements REZ2.IRezService.verordnerERezeptRezIdAbfragen
            Return MyBase.Channel.verordnerERezeptRezIdAbfragen(dialogId, rezId, a5Druck)
        End Function
        
        ''' <summary>
        ''' Like the other async members, this starts the call on this instance's channel, so
        ''' several pending Tasks from one client share that channel and its Faulted state.
        ''' </summary>
        Public Function verordnerERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean) As System.Threading.Tasks.Task(Of REZ2.eRezeptVerordner) Implements REZ2.IRezService.verordnerERezeptRezIdAbfragenAsync
            Return MyBase.Channel.verordnerERezeptRezIdAbfragenAsync(dialogId, rezId, a5Druck)
        End Function
    End Class
End Namespace
