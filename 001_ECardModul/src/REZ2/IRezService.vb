Option Strict On
Option Explicit On


Namespace REZ2
    
    ''' <summary>
    ''' The GeneratedCode attribute marks this file as produced from the service description.
    ''' Updating the service reference regenerates it and discards hand edits. ConfigurationName
    ''' "REZ2.IRezService" is the name an endpoint's contract setting in configuration must use to
    ''' bind to this interface. The contract Namespace is the XML namespace of the operation
    ''' wrappers. It also prefixes every Action and ReplyAction in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    <System.ServiceModel.ServiceContractAttribute(Namespace:="http://soap.rez.client.chipkarte.at", ConfigurationName:="REZ2.IRezService")>  _
    Public Interface IRezService
        
        ''' <summary>
        ''' This synchronous declaration fixes the shape of the operation for both twins. The
        ''' request wraps three string elements named dialogId, rezId and abfrageart, in that order.
        ''' MessageParameter names the result element "return", whatever the method is called. Each
        ''' FaultContract pairs a detail type with an Action built from the operation path,
        ''' "/Fault/" and the fault name, for example ".../abgeberERezeptRezIdAbfragen" &amp;
        ''' "/Fault/RezException". The RezException detail lives in the rez exceptions namespace,
        ''' and the other three use the base exceptions namespace. A declared fault reaches the
        ''' caller as FaultException(Of rezExceptionContent) or a sibling type, and an undeclared
        ''' one as a plain FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function abgeberERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptAbgeber
        
        ''' <summary>
        ''' This Task-returning twin carries only the OperationContract. WCF merges it with the
        ''' synchronous method of the same base name into one operation, so it depends on the fault,
        ''' serializer and known-type attributes written there. Any change to those belongs on the
        ''' synchronous method. The Action and ReplyAction here must stay identical to that
        ''' method's. A declared fault surfaces as an exception when the returned task is awaited or
        ''' its Result is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/abgeberERezeptRezIdAbfragenResponse")>  _
        Function abgeberERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal abfrageart As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptAbgeber)
        
        ''' <summary>
        ''' The operation takes eight arguments as a wrapped request. Each parameter name becomes an
        ''' element name, and the parameter order sets the element order. Renaming or reordering
        ''' parameters in this declaration therefore changes the message the service receives, even
        ''' though callers still compile. svnr and svnrAbgeleitet are separate strings, and
        ''' ekvkPatient is a complex type. The contract does no client-side validation of any of
        ''' them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function administrativeDatenPruefen(ByVal dialogId As String, ByVal rezeptart As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> administrativeRezeptDaten
        
        ''' <summary>
        ''' The async twin must list the same eight parameters with the same names and in the same
        ''' order as the synchronous method. A mismatch breaks the merge of the two into one
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/administrativeDatenPruefenResponse")>  _
        Function administrativeDatenPruefenAsync(ByVal dialogId As String, ByVal rezeptart As String, ByVal cardToken As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal ekvkPatient As ekvkPatient, ByVal fachgebiet As String, ByVal kvt As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of administrativeRezeptDaten)
        
        ''' <summary>
        ''' datum is a String, not a Date, so the client performs no date conversion. Whatever text
        ''' the caller builds is sent unchanged. cardToken comes last here but third in
        ''' administrativeDatenPruefen. Pass arguments by name when the order is easy to confuse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmitteln"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmittelnResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmitteln"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmitteln"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmitteln"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmitteln"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function anspruchStichtagErmitteln(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> abfrageergebnisStichtag
        
        ''' <summary>
        ''' This twin sends the same six strings in the order dialogId, svnr, svnrAbgeleitet, kvt,
        ''' datum, cardToken. Every parameter is a String, so a positional call that swaps svnr with
        ''' svnrAbgeleitet, or datum with cardToken, still compiles and goes out as written. Named
        ''' arguments such as datum:=... keep each value in its own element. The signature takes no
        ''' CancellationToken, so once started the call runs until a reply, a fault or a timeout
        ''' ends it. The task then completes with a single abfrageergebnisStichtag.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmitteln"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/anspruchStichtagErmittelnResponse")>  _
        Function anspruchStichtagErmittelnAsync(ByVal dialogId As String, ByVal svnr As String, ByVal svnrAbgeleitet As String, ByVal kvt As String, ByVal datum As String, ByVal cardToken As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of abfrageergebnisStichtag)
        
        ''' <summary>
        ''' Input and output are wrapped in blankoERezepteErstellenRequest and
        ''' blankoERezepteErstellenResponse. Fields added to the request only reach the service if
        ''' those types serialize them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function blankoERezepteErstellen(ByVal request As blankoERezepteErstellenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> blankoERezepteErstellenResponse
        
        ''' <summary>
        ''' The whole input is one blankoERezepteErstellenRequest object, passed through unchanged.
        ''' A new input therefore belongs as a member of that type, not as another parameter here.
        ''' An extra parameter would have to appear identically on the synchronous method, or the
        ''' two declarations would stop matching. The task yields the
        ''' blankoERezepteErstellenResponse wrapper itself, and the created blank prescriptions are
        ''' read from its members. The synchronous method names its result "return" through
        ''' MessageParameter. This declaration carries no such attribute, which is the same pattern
        ''' as on the other wrapper-based twins in this interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/blankoERezepteErstellenResponse")>  _
        Function blankoERezepteErstellenAsync(ByVal request As blankoERezepteErstellenRequest) As System.Threading.Tasks.Task(Of blankoERezepteErstellenResponse)
        
        ''' <summary>
        ''' Same parameter and result types as eRezeptEinloesen. Only the Action
        ''' ".../eRezeptAbgabeAendernRequest" distinguishes this change from a redemption, so pick
        ''' the method deliberately.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendern"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendernResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendern"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendern"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendern"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendern"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptAbgabeAendern(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptAbgabeErgebnis
        
        ''' <summary>
        ''' This twin sends dialogId and abgabedaten under the Action ".../eRezeptAbgabeAendern"
        ''' &amp; "Request". eRezeptEinloesenAsync takes identical arguments and returns the same
        ''' Task(Of eRezeptAbgabeErgebnis). Replacing one call with the other therefore compiles,
        ''' and it silently turns a change into a redemption or the other way round. The two
        ''' parameters have different types, a String and an abgabeErfassungAenderung, so unlike the
        ''' string-only operations their order cannot be swapped by mistake. When the task is
        ''' awaited, the four faults declared on eRezeptAbgabeAendern, AccessException,
        ''' DialogException, RezException and ServiceException, apply to this call as well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendern"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeAendernResponse")>  _
        Function eRezeptAbgabeAendernAsync(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptAbgabeErgebnis)
        
        ''' <summary>
        ''' This operation takes a single eRezeptAbgabeStornierenRequest and returns an
        ''' eRezeptAbgabeStornierenResponse. The values sent and received are defined on those
        ''' types, not in this signature. Unlike most request-style operations in this file, the
        ''' return value here carries no MessageParameter attribute.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornieren"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornierenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornieren"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornieren"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornieren"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornieren"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptAbgabeStornieren(ByVal request As eRezeptAbgabeStornierenRequest) As eRezeptAbgabeStornierenResponse
        
        ''' <summary>
        ''' Neither this twin nor its synchronous method puts a MessageParameter on the result, so
        ''' the pair agrees in that respect. The request object is handed over whole, and everything
        ''' the operation needs travels inside it. Reading the task's Result instead of awaiting it
        ''' blocks the calling thread until a reply or a fault arrives. A fault read that way comes
        ''' wrapped in an AggregateException, with the FaultException as its inner exception, rather
        ''' than being rethrown directly as it is by Await.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornieren"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbgabeStornierenResponse")>  _
        Function eRezeptAbgabeStornierenAsync(ByVal request As eRezeptAbgabeStornierenRequest) As System.Threading.Tasks.Task(Of eRezeptAbgabeStornierenResponse)
        
        ''' <summary>
        ''' The call takes only dialogId and rezId and returns the affected eRezeptVerordner. It has
        ''' the same signature as selbsterstelltesERezeptStornieren further down, so only the Action
        ''' keeps the two operations apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptAbsAbgleichKennzeichnen(ByVal dialogId As String, ByVal rezId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptVerordner
        
        ''' <summary>
        ''' Both parameters are strings, so a call that passes rezId first and dialogId second still
        ''' compiles. It then sends each value under the other's element name. Naming the arguments,
        ''' as in rezId:=..., prevents that. selbsterstelltesERezeptStornierenAsync has the same two
        ''' parameters and the same Task(Of eRezeptVerordner) result. The method name chosen at the
        ''' call site is therefore the only thing that decides whether
        ''' ".../eRezeptAbsAbgleichKennzeichnen" &amp; "Request" or the cancellation Action is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptAbsAbgleichKennzeichnenResponse")>  _
        Function eRezeptAbsAbgleichKennzeichnenAsync(ByVal dialogId As String, ByVal rezId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptVerordner)
        
        ''' <summary>
        ''' The Action and fault Actions here are split over three literals joined with "&amp;". The
        ''' pieces must concatenate to the operation name plus a suffix. For example,
        ''' "eRezeptEMedikationKoppelnEnt" &amp; "koppeln" &amp; "Request" gives
        ''' ".../IRezService/eRezeptEMedikationKoppelnEntkoppelnRequest". The Action is sent as a
        ''' string and is not checked against the method name. A dropped piece, a stray space or a
        ''' changed letter therefore produces a different Action, and the name will not show it. All
        ''' five strings in this block repeat the split and need the same edit.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEnt"& _ 
            "koppeln"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEntkoppelnResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEnt"& _ 
            "koppeln"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEnt"& _ 
            "koppeln"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEnt"& _ 
            "koppeln"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEnt"& _ 
            "koppeln"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptEMedikationKoppelnEntkoppeln(ByVal request As eRezeptEMedikationKoppelnEntkoppelnRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptEMedikationKoppelnEntkoppelnResponse
        
        ''' <summary>
        ''' The split Action and ReplyAction must stay character for character equal to those on the
        ''' synchronous method above. WCF pairs a method with its Task-returning "Async" twin into
        ''' one operation. If their Actions differ, the pairing fails when the contract is loaded,
        ''' not when this particular call is made.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEnt"& _ 
            "koppeln"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEMedikationKoppelnEntkoppelnResponse")>  _
        Function eRezeptEMedikationKoppelnEntkoppelnAsync(ByVal request As eRezeptEMedikationKoppelnEntkoppelnRequest) As System.Threading.Tasks.Task(Of eRezeptEMedikationKoppelnEntkoppelnResponse)
        
        ''' <summary>
        ''' eRezeptEinloesen and eRezeptAbgabeAendern (further up) have the same signature. Both
        ''' take dialogId and an abgabeErfassungAenderung, and both return eRezeptAbgabeErgebnis.
        ''' The compiler cannot catch a call to the wrong one. Only the Action tells the service
        ''' whether the data redeems a prescription or changes a recorded dispensing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptAbgabeErgebnis
        
        ''' <summary>
        ''' The task yields eRezeptAbgabeErgebnis, the same type as eRezeptAbgabeAendernAsync. Code
        ''' handling the result cannot tell from the type whether it followed a redemption or a
        ''' change, so the caller has to keep track of which call it made. The Action is
        ''' ".../eRezeptEinloesen" &amp; "Request". The parameter is named abgabedaten here, while
        ''' the private-prescription operations name theirs privatrezeptAbgabedaten. The request
        ''' element names therefore differ between the two families, even though both carry
        ''' dispensing data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptEinloesenResponse")>  _
        Function eRezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As abgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptAbgabeErgebnis)
        
        ''' <summary>
        ''' The IDs are requested through eRezeptIdsErstellenRequest and returned inside
        ''' eRezeptIdsErstellenResponse. Read the result from the response object's members rather
        ''' than from this method's return value directly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptIdsErstellen(ByVal request As eRezeptIdsErstellenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptIdsErstellenResponse
        
        ''' <summary>
        ''' The same eRezeptIdsErstellenRequest goes out unchanged, and the task completes with the
        ''' eRezeptIdsErstellenResponse wrapper, whose members hold the created IDs. As with the
        ''' other wrapper-based twins, the return carries no MessageParameter attribute, while the
        ''' synchronous declaration does. A request object that is reused for a later call is
        ''' serialized with whatever it holds at that moment. Reset or rebuild it between calls if a
        ''' previous call's values must not be repeated.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptIdsErstellenResponse")>  _
        Function eRezeptIdsErstellenAsync(ByVal request As eRezeptIdsErstellenRequest) As System.Threading.Tasks.Task(Of eRezeptIdsErstellenResponse)
        
        ''' <summary>
        ''' The result is an array of abgleichdaten. The caller should handle both a Nothing result
        ''' and a zero-length array before indexing. The search takes svnr, cardToken,
        ''' karteninhaberKennnummer and rezId together as strings, in that order. Strings are
        ''' reference types, so any of them can be Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptMitAbsSuchen(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> abgleichdaten()
        
        ''' <summary>
        ''' The async twin returns Task(Of abgleichdaten()). The array arrives only after the task
        ''' completes, and the same Nothing and zero-length checks apply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitAbsSuchenResponse")>  _
        Function eRezeptMitAbsSuchenAsync(ByVal dialogId As String, ByVal svnr As String, ByVal cardToken As String, ByVal karteninhaberKennnummer As String, ByVal rezId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of abgleichdaten())
        
        ''' <summary>
        ''' The query needs only dialogId and cardToken. The patient's prescriptions come back
        ''' together in one patientERezeptInformationen.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptMitECardAbfragen(ByVal dialogId As String, ByVal cardToken As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> patientERezeptInformationen
        
        ''' <summary>
        ''' dialogId and cardToken are both strings, so swapping them positionally compiles, and
        ''' named arguments prevent it. This query sends no svnr, unlike
        ''' anspruchStichtagErmittelnAsync and eRezeptMitAbsSuchenAsync, so the card token is the
        ''' only patient reference in the request. The task completes with one
        ''' patientERezeptInformationen object rather than an array. Its members hold whatever the
        ''' reply contained, so check them for Nothing before use.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptMitECardAbfragenResponse")>  _
        Function eRezeptMitECardAbfragenAsync(ByVal dialogId As String, ByVal cardToken As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of patientERezeptInformationen)
        
        ''' <summary>
        ''' a5Druck is a Boolean and therefore always serialized. There is no "not given" state:
        ''' False is sent explicitly. The stored prescription comes back as eRezeptVerordner.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichern"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichernResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichern"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichern"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichern"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichern"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezeptSpeichern(ByVal dialogId As String, ByVal eRezept As eRezeptErfassung, ByVal a5Druck As Boolean) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptVerordner
        
        ''' <summary>
        ''' The three arguments are sent as dialogId, eRezept and a5Druck, in that order. a5Druck
        ''' has no default value, so every caller has to choose True or False. The same flag appears
        ''' on verordnerERezeptRezIdAbfragenAsync at the end of the interface. The task completes
        ''' with an eRezeptVerordner for the stored prescription.
        ''' selbsterstelltesERezeptStornierenAsync and eRezeptAbsAbgleichKennzeichnenAsync return
        ''' that same type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichern"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezeptSpeichernResponse")>  _
        Function eRezeptSpeichernAsync(ByVal dialogId As String, ByVal eRezept As eRezeptErfassung, ByVal a5Druck As Boolean) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptVerordner)
        
        ''' <summary>
        ''' The dataset download uses the wrapper types eRezepteDatensatzDownloadenRequest and
        ''' eRezepteDatensatzDownloadenResponse. The downloaded content is whatever those types
        ''' carry.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloaden"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloadenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloaden"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloaden"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloaden"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloaden"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function eRezepteDatensatzDownloaden(ByVal request As eRezepteDatensatzDownloadenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezepteDatensatzDownloadenResponse
        
        ''' <summary>
        ''' The request and response wrappers pass through whole. The task yields
        ''' eRezepteDatensatzDownloadenResponse, with no MessageParameter on the return. The reply
        ''' type is an ordinary object rather than a Stream, so WCF receives the whole dataset as
        ''' one buffered message. The binding's maximum received message size therefore caps the
        ''' entire download, not a chunk of it. A dataset larger than that limit fails with a
        ''' communication exception instead of a declared fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloaden"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/eRezepteDatensatzDownloadenResponse")>  _
        Function eRezepteDatensatzDownloadenAsync(ByVal request As eRezepteDatensatzDownloadenRequest) As System.Threading.Tasks.Task(Of eRezepteDatensatzDownloadenResponse)
        
        ''' <summary>
        ''' Search criteria and hits travel in medikamentenSucheRequest and
        ''' medikamentenSucheResponse. Like every synchronous operation here, it can raise any of
        ''' the four declared faults.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSuche"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSucheResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSuche"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSuche"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSuche"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSuche"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function medikamentenSuche(ByVal request As medikamentenSucheRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> medikamentenSucheResponse
        
        ''' <summary>
        ''' Search criteria go in medikamentenSucheRequest, and hits come back in
        ''' medikamentenSucheResponse. No dialogId appears in this signature, so any session value
        ''' the search needs must travel inside the request object. As on the other wrapper-based
        ''' twins, the task's result has no MessageParameter name. Awaiting the task rethrows a
        ''' declared fault as FaultException(Of T), with T being the detail type that the matching
        ''' FaultContract on medikamentenSuche names.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSuche"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/medikamentenSucheResponse")>  _
        Function medikamentenSucheAsync(ByVal request As medikamentenSucheRequest) As System.Threading.Tasks.Task(Of medikamentenSucheResponse)
        
        ''' <summary>
        ''' Paper prescriptions are redeemed through papierrezeptAbgabeErfassung and answered with
        ''' papierrezeptAbgabeErgebnis. These are not the types used by the e-prescription
        ''' redemption, so their data cannot be passed interchangeably.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function papierrezeptEinloesen(ByVal dialogId As String, ByVal abgabedaten As papierrezeptAbgabeErfassung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> papierrezeptAbgabeErgebnis
        
        ''' <summary>
        ''' The second argument must be a papierrezeptAbgabeErfassung. The compiler therefore
        ''' rejects the abgabeErfassungAenderung that eRezeptEinloesenAsync takes, which the
        ''' same-signature Einloesen and AbgabeAendern pairs cannot do for each other. The element
        ''' name is abgabedaten, the same as in the e-prescription operations. On the wire, only the
        ''' element's content type and the Action ".../papierrezeptEinloesen" &amp; "Request" tell
        ''' the messages apart. The task yields papierrezeptAbgabeErgebnis.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptEinloesenResponse")>  _
        Function papierrezeptEinloesenAsync(ByVal dialogId As String, ByVal abgabedaten As papierrezeptAbgabeErfassung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of papierrezeptAbgabeErgebnis)
        
        ''' <summary>
        ''' The lookup is keyed by regoId rather than rezId, and the result is a papierrezeptAbgabe.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function papierrezeptRegoIdAbfragen(ByVal dialogId As String, ByVal regoId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> papierrezeptAbgabe
        
        ''' <summary>
        ''' Both arguments are strings. A rezId passed where regoId is expected, or dialogId and
        ''' regoId given in swapped order, compiles and is sent unchanged. Nothing in the contract
        ''' checks which kind of ID a string holds. The task yields papierrezeptAbgabe, a different
        ''' type from the papierrezeptAbgabeErgebnis returned by papierrezeptEinloesenAsync. A
        ''' lookup result therefore cannot be passed where a redemption result is expected.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/papierrezeptRegoIdAbfragenResponse")>  _
        Function papierrezeptRegoIdAbfragenAsync(ByVal dialogId As String, ByVal regoId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of papierrezeptAbgabe)
        
        ''' <summary>
        ''' Signature identical to privatrezeptEinloesen. The Action
        ''' ".../privatrezeptAbgabeAendernRequest" is the only difference the service sees.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendern"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendernResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendern"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendern"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendern"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendern"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function privatrezeptAbgabeAendern(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As privatrezeptAbgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> privatRezeptAbgeber
        
        ''' <summary>
        ''' privatrezeptEinloesenAsync takes the same dialogId and
        ''' privatrezeptAbgabeErfassungAenderung and yields the same Task(Of privatRezeptAbgeber).
        ''' Exchanging the two calls therefore compiles. Here the method name alone selects
        ''' ".../privatrezeptAbgabeAendern" &amp; "Request". The parameter name
        ''' privatrezeptAbgabedaten becomes the request element name. Renaming it to abgabedaten to
        ''' match the e-prescription operations would change the message the service receives. The
        ''' result type is spelled privatRezeptAbgeber, with a capital R, but on the wire its
        ''' element is still named "return".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendern"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptAbgabeAendernResponse")>  _
        Function privatrezeptAbgabeAendernAsync(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As privatrezeptAbgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of privatRezeptAbgeber)
        
        ''' <summary>
        ''' privatrezeptEinloesen and privatrezeptAbgabeAendern take the same
        ''' privatrezeptAbgabeErfassungAenderung and both return privatRezeptAbgeber. As with the
        ''' e-prescription pair, only the Action separates redeeming from changing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function privatrezeptEinloesen(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As privatrezeptAbgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> privatRezeptAbgeber
        
        ''' <summary>
        ''' This twin completes the private-prescription pair. eRezeptEinloesenAsync yields
        ''' eRezeptAbgabeErgebnis, while this call yields privatRezeptAbgeber. Result handling
        ''' written for one redemption path therefore does not accept the other's result. The Action
        ''' is ".../privatrezeptEinloesen" &amp; "Request". The four faults declared on
        ''' privatrezeptEinloesen cover this call as well. A RezException detail, for example,
        ''' surfaces on await as FaultException(Of rezExceptionContent).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/privatrezeptEinloesenResponse")>  _
        Function privatrezeptEinloesenAsync(ByVal dialogId As String, ByVal privatrezeptAbgabedaten As privatrezeptAbgabeErfassungAenderung) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of privatRezeptAbgeber)
        
        ''' <summary>
        ''' The download follows the same request/response wrapper pattern as
        ''' eRezepteDatensatzDownloaden, but with its own Action
        ''' ".../regoDatensatzDownloadenRequest".
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloaden"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloadenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloaden"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloaden"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloaden"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloaden"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function regoDatensatzDownloaden(ByVal request As regoDatensatzDownloadenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> regoDatensatzDownloadenResponse
        
        ''' <summary>
        ''' The regoDatensatzDownloadenRequest object is sent whole, and the
        ''' regoDatensatzDownloadenResponse comes back as a single object. Each download has its own
        ''' request type, so passing an eRezepteDatensatzDownloadenRequest here is rejected by the
        ''' compiler. The two downloads cannot be mixed up at a call site. As on the other
        ''' wrapper-based twins, the return here carries no MessageParameter attribute, while the
        ''' synchronous method's does.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloaden"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/regoDatensatzDownloadenResponse")>  _
        Function regoDatensatzDownloadenAsync(ByVal request As regoDatensatzDownloadenRequest) As System.Threading.Tasks.Task(Of regoDatensatzDownloadenResponse)
        
        ''' <summary>
        ''' Here the name breaks after "Such" and "en" completes it. The result is
        ''' ".../selbstAbgegebeneERezepteSuchenRequest", and the reply Action ends in
        ''' "SuchenResponse". This name has a capital "A" in "selbstAbgegebene". The
        ''' paper-prescription search below has a lower-case "a". Do not align the two spellings:
        ''' each Action is sent exactly as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuch"& _ 
            "en"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuchenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuch"& _ 
            "en"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuch"& _ 
            "en"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuch"& _ 
            "en"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuch"& _ 
            "en"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function selbstAbgegebeneERezepteSuchen(ByVal request As selbstAbgegebeneERezepteSuchenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> selbstAbgegebeneERezepteSuchenResponse
        
        ''' <summary>
        ''' This Action must join exactly as on the synchronous method:
        ''' ".../selbstAbgegebeneERezepteSuch" &amp; "en" &amp; "Request" gives
        ''' ".../selbstAbgegebeneERezepteSuchenRequest". The ReplyAction, by contrast, is a single
        ''' literal. A change to the operation name therefore has to be made both in the split
        ''' pieces and in the unsplit reply string, on both twins. The task yields
        ''' selbstAbgegebeneERezepteSuchenResponse, and the hits are read from that wrapper's
        ''' members.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuch"& _ 
            "en"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbstAbgegebeneERezepteSuchenResponse")>  _
        Function selbstAbgegebeneERezepteSuchenAsync(ByVal request As selbstAbgegebeneERezepteSuchenRequest) As System.Threading.Tasks.Task(Of selbstAbgegebeneERezepteSuchenResponse)
        
        ''' <summary>
        ''' The pieces join to ".../selbstabgegebenePapierrezepteSuchenRequest", and the fault
        ''' Actions are built the same way. "selbstabgegebene" is lower-case here, unlike the
        ''' e-prescription search above. Both spellings are part of the contract as they stand.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepte"& _ 
            "Suchen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepteSuchenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepte"& _ 
            "Suchen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepte"& _ 
            "Suchen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepte"& _ 
            "Suchen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepte"& _ 
            "Suchen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function selbstabgegebenePapierrezepteSuchen(ByVal request As selbstabgegebenePapierrezepteSuchenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> selbstabgegebenePapierrezepteSuchenResponse
        
        ''' <summary>
        ''' Here the split falls after "Papierrezepte": ".../selbstabgegebenePapierrezepte" &amp;
        ''' "Suchen" &amp; "Request". Six strings repeat that split across the two methods: the
        ''' Action and four fault Actions on the synchronous method, plus this Action. Both
        ''' ReplyActions are single literals. A rename must touch all eight strings. The request
        ''' type differs from selbstAbgegebeneERezepteSuchenRequest, so the compiler keeps apart the
        ''' paper search and the e-prescription search, whose names are easy to confuse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepte"& _ 
            "Suchen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbstabgegebenePapierrezepteSuchenResponse")>  _
        Function selbstabgegebenePapierrezepteSuchenAsync(ByVal request As selbstabgegebenePapierrezepteSuchenRequest) As System.Threading.Tasks.Task(Of selbstabgegebenePapierrezepteSuchenResponse)
        
        ''' <summary>
        ''' "Suche" &amp; "n" &amp; "Request" joins to ".../selbsterstellteERezepteSuchenRequest".
        ''' If the method is renamed, every piece in the five Action strings and in the async twin
        ''' has to follow.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuche"& _ 
            "n"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuchenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuche"& _ 
            "n"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuche"& _ 
            "n"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuche"& _ 
            "n"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuche"& _ 
            "n"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function selbsterstellteERezepteSuchen(ByVal request As selbsterstellteERezepteSuchenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> selbsterstellteERezepteSuchenResponse
        
        ''' <summary>
        ''' The pieces here are ".../selbsterstellteERezepteSuche", "n" and "Request". The word
        ''' "Suchen" is cut at a different place than in selbstAbgegebeneERezepteSuchen, where it is
        ''' "Such" &amp; "en". Pieces copied from one operation's strings into another's therefore
        ''' do not give the right Action. Compare the joined text in full after any edit. The
        ''' request and response types are specific to this search, so it cannot be called with
        ''' either of the other two search requests.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuche"& _ 
            "n"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstellteERezepteSuchenResponse")>  _
        Function selbsterstellteERezepteSuchenAsync(ByVal request As selbsterstellteERezepteSuchenRequest) As System.Threading.Tasks.Task(Of selbsterstellteERezepteSuchenResponse)
        
        ''' <summary>
        ''' "Storni" &amp; "eren" &amp; "Request" joins to
        ''' ".../selbsterstelltesERezeptStornierenRequest". The operation returns eRezeptVerordner,
        ''' the same type that eRezeptSpeichern and verordnerERezeptRezIdAbfragen return. The caller
        ''' cannot tell from the type alone which operation produced a value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStorni"& _ 
            "eren"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStornierenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStorni"& _ 
            "eren"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStorni"& _ 
            "eren"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStorni"& _ 
            "eren"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStorni"& _ 
            "eren"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function selbsterstelltesERezeptStornieren(ByVal dialogId As String, ByVal rezId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptVerordner
        
        ''' <summary>
        ''' This is the second half of the same-signature pair with
        ''' eRezeptAbsAbgleichKennzeichnenAsync. Both take dialogId and rezId as strings and yield
        ''' Task(Of eRezeptVerordner). The split is ".../selbsterstelltesERezeptStorni" &amp; "eren"
        ''' &amp; "Request". The operation name is spelled "selbsterstelltes", with a trailing s,
        ''' while the search operation uses "selbsterstellte", and each name is sent exactly as
        ''' written. Name the arguments at the call site, so that rezId cannot land in the dialogId
        ''' element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStorni"& _ 
            "eren"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/selbsterstelltesERezeptStornierenResponse")>  _
        Function selbsterstelltesERezeptStornierenAsync(ByVal dialogId As String, ByVal rezId As String) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptVerordner)
        
        ''' <summary>
        ''' The rezId is combined with the same a5Druck flag as eRezeptSpeichern, and the result is
        ''' the same eRezeptVerordner type. Since the flag is a value type, it is always present in
        ''' the request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragenResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(accessExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragen"& _ 
            "/Fault/AccessException", Name:="AccessException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(dialogExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragen"& _ 
            "/Fault/DialogException", Name:="DialogException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(rezExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragen"& _ 
            "/Fault/RezException", Name:="RezException", Namespace:="http://exceptions.soap.rez.client.chipkarte.at"), _
         System.ServiceModel.FaultContractAttribute(GetType(serviceExceptionContent), Action:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragen"& _ 
            "/Fault/ServiceException", Name:="ServiceException", Namespace:="http://exceptions.soap.base.client.chipkarte.at"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true), _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(baseExceptionContent))> _
        Function verordnerERezeptRezIdAbfragen(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> eRezeptVerordner
        
        ''' <summary>
        ''' The three arguments travel as dialogId, rezId and a5Druck.
        ''' abgeberERezeptRezIdAbfragenAsync, at the top of the interface, also starts with dialogId
        ''' and rezId. Its third argument, however, is the string abfrageart, and its result is
        ''' eRezeptAbgeber. The two lookups by rezId therefore return unrelated types and are not
        ''' interchangeable. Neither twin checks rezId on the client, so an empty string or Nothing
        ''' goes to the service as given.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragen"& _ 
            "Request", ReplyAction:="http://soap.rez.client.chipkarte.at/IRezService/verordnerERezeptRezIdAbfragenResponse")>  _
        Function verordnerERezeptRezIdAbfragenAsync(ByVal dialogId As String, ByVal rezId As String, ByVal a5Druck As Boolean) As <System.ServiceModel.MessageParameterAttribute(Name:="return")> System.Threading.Tasks.Task(Of eRezeptVerordner)
        
    End Interface
    
End Namespace
