' Part of the e-card appliance stand-in (see Program.vb): the SOAP services. A call is dispatched
' on the first element of the body; every answer is built from the catalogue and the state.
' Elements are qualified as the client's proxy classes declare them.
Imports <xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
Imports <xmlns:m="http://soap.client.chipkarte.at">
Imports <xmlns:a="http://soap.auth.client.chipkarte.at">
Imports <xmlns:b="http://soap.base.client.chipkarte.at">
Imports <xmlns:f="http://soap.fdas.client.chipkarte.at">
Imports <xmlns:k="http://soap.kse.client.chipkarte.at">
Imports <xmlns:r="http://soap.rez.client.chipkarte.at">

Public Class GinaFault
    Inherits Exception
    Public Detail As XName
    Public Code As String
    Public ErrorCode As Integer

    Sub New(detail As XName, code As String, errorCode As Integer, message As String)
        MyBase.New(message)
        Me.Detail = detail
        Me.Code = code
        Me.ErrorCode = errorCode
    End Sub
End Class

Public Module Soap
    Private ReadOnly BaseEx As XNamespace = "http://exceptions.soap.base.client.chipkarte.at"
    Private ReadOnly KseEx As XNamespace = "http://exceptions.soap.kse.client.chipkarte.at"

    Function Handle(body As String, baseUrl As String, ByRef status As Integer, ByRef what As String) As String
        Dim op As XElement
        Try
            op = XDocument.Parse(body).Root.Elements().First(Function(e) e.Name.LocalName = "Body").Elements().First()
        Catch ex As Exception
            status = 400
            Return ""
        End Try
        what = op.Name.LocalName
        Try
            Dim answer As XElement
            SyncLock State.Lock
                answer = Dispatch(op, baseUrl)
            End SyncLock
            For Each e In answer.Descendants().Where(Function(x) Not x.HasElements AndAlso x.Value = "" AndAlso x.Name.LocalName <> "return").ToList()
                e.Remove()
            Next
            Return Envelope(answer)
        Catch f As GinaFault
            status = 500
            what &= " " & f.Code
            Return Envelope(FaultBody(f, op.Name.Namespace = GetXmlNamespace(r)))
        Catch ex As Exception
            status = 500
            what &= " " & ex.Message
            Return Envelope(FaultBody(Fault("CA-00003", "Anfrage nicht verarbeitbar"), op.Name.Namespace = GetXmlNamespace(r)))
        End Try
    End Function

    Private Function Envelope(content As XElement) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & <soap:Envelope><soap:Body><%= content %></soap:Body></soap:Envelope>.ToString(SaveOptions.DisableFormatting)
    End Function

    ''' <summary>An ASMX fault carries code, errorCode and message in its detail. The REZ2 (WCF) client
    ''' on Mono reads no typed detail: there the fault string carries code and message.</summary>
    Private Function FaultBody(f As GinaFault, wcf As Boolean) As XElement
        If wcf Then
            Return <soap:Fault><faultcode>soap:Server</faultcode><faultstring><%= f.Code & " " & f.Message %></faultstring></soap:Fault>
        End If
        Dim ns As XNamespace = f.Detail.Namespace
        Return <soap:Fault><faultcode>soap:Server</faultcode><faultstring><%= f.Message %></faultstring>
                   <detail><%= New XElement(f.Detail, New XElement(ns + "code", f.Code), New XElement(ns + "errorCode", f.ErrorCode), New XElement(ns + "message", f.Message)) %></detail>
               </soap:Fault>
    End Function

    Friend Function V(e As XElement, name As String) As String
        Return Child(e, name)?.Value
    End Function

    Friend Function Child(e As XElement, name As String) As XElement
        Return e?.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
    End Function

    Friend Function D8(d As Date) As String
        Return d.ToString("ddMMyyyy")
    End Function

    Friend Function Fault(code As String, message As String) As GinaFault
        Dim kind As XName = If(code.StartsWith("KSE"), KseEx + "KseException", If(code = "CA-01001", BaseEx + "DialogException", BaseEx + "ServiceException"))
        Return New GinaFault(kind, code, CInt(code.Substring(code.IndexOf("-") + 1)), message)
    End Function

    ''' <summary>An open dialog; with addressed, one whose ordination is set.</summary>
    Friend Function OpenDialog(id As String, addressed As Boolean) As Dialog
        If id Is Nothing OrElse Not Dialogs.ContainsKey(id) OrElse Dialogs(id).Closed Then Throw Fault("CA-01001", "Dialog " & id & " ist nicht (mehr) gültig")
        If addressed AndAlso Dialogs(id).Ord Is Nothing Then Throw Fault("CA-01004", "Dialog " & id & " hat keine Ordination")
        Return Dialogs(id)
    End Function

    Private Function Dispatch(op As XElement, baseUrl As String) As XElement
        If Offline Then Throw Fault("CA-00002", "Die Services sind nicht verfügbar")
        Select Case op.Name.ToString()
            Case "{http://soap.client.chipkarte.at}getServices"
                Return <m:getServicesResponse><%= From s In Cat.<services>.<service> Select
                                                  <m:return><m:description><%= s.@description %></m:description><m:endPointURL><%= baseUrl & s.@path %></m:endPointURL>
                                                      <m:name><%= s.@name %></m:name><m:type><%= s.@type %></m:type></m:return> %></m:getServicesResponse>
            Case "{http://soap.auth.client.chipkarte.at}authenticateDialog"
                Return AuthenticateDialog(op)
            Case "{http://soap.auth.client.chipkarte.at}setDialogAddress"
                Dim d As Dialog = OpenDialog(V(op, "dialogId"), False)
                Dim ord As XElement = d.Vp.<ordination>.FirstOrDefault(Function(o) o.@id = V(op, "ordinationId"))
                Dim tb As XElement = ord?.<tb>.FirstOrDefault(Function(t) t.@id = V(op, "taetigkeitsBereichId"))
                If tb Is Nothing Then Throw Fault("CA-01003", "Ordination oder Tätigkeitsbereich gehört nicht zum Vertragspartner")
                d.Ord = ord
                d.Tb = tb
                Return <a:setDialogAddressResponse/>
            Case "{http://soap.auth.client.chipkarte.at}closeDialog"
                OpenDialog(V(op, "dialogId"), False).Closed = True
                Return <a:closeDialogResponse/>
            Case "{http://soap.base.client.chipkarte.at}checkStatus"
                Dim d As Dialog = OpenDialog(V(op, "dialogId"), False)
                Return <b:checkStatusResponse>
                           <b:return><b:key>SERVICESTATE</b:key><b:value><%= If(d.Ord Is Nothing, "NOADDRESS", "ONLINE") %></b:value></b:return>
                           <b:return><b:key>DIALOGID</b:key><b:value><%= d.Id %></b:value></b:return>
                           <b:return><b:key>VPNUMMER</b:key><b:value><%= d.Vp.@vpnr %></b:value></b:return>
                       </b:checkStatusResponse>
            Case "{http://soap.base.client.chipkarte.at}getFachgebieteByOrdId"
                Dim d As Dialog = OpenDialog(V(op, "dialogId"), False)
                Dim tb As XElement = d.Vp.<ordination>.FirstOrDefault(Function(o) o.@id = V(op, "ordId"))?.<tb>.FirstOrDefault(Function(t) t.@id = V(op, "taetigkeitsBereichId"))
                If tb Is Nothing Then Throw Fault("CA-01003", "Ordination oder Tätigkeitsbereich gehört nicht zum Vertragspartner")
                Return <b:getFachgebieteByOrdIdResponse><%= From fa In tb.<fach> Select
                                                            <b:return><b:code><%= fa.@code %></b:code><b:nurAnzeige>false</b:nurAnzeige><b:text><%= Fachgebiet(fa.@code).@text %></b:text></b:return> %>
                       </b:getFachgebieteByOrdIdResponse>
            Case "{http://soap.fdas.client.chipkarte.at}getBehandlungsfaelleByFachgebietZusatz"
                Dim fg As XElement = Fachgebiet(V(op, "fachgebietCode"))
                If fg Is Nothing Then Throw Fault("CA-01005", "Fachgebiet " & V(op, "fachgebietCode") & " ist unbekannt")
                Return <f:getBehandlungsfaelleByFachgebietZusatzResponse><%= From fa In fg.<fall> Select
                                                                             <f:return><f:baseProperty><b:code><%= fa.@code %></b:code><b:nurAnzeige>false</b:nurAnzeige><b:text><%= fa.@text %></b:text></f:baseProperty>
                                                                                 <f:zusatzRecht><%= fa.@zusatz %></f:zusatzRecht></f:return> %>
                       </f:getBehandlungsfaelleByFachgebietZusatzResponse>
            Case "{http://soap.fdas.client.chipkarte.at}getSVTs"
                Return <f:getSVTsResponse><%= From s In Cat.<svts>.<svt> Select
                                              <f:return><b:code><%= s.@code %></b:code><b:nurAnzeige>false</b:nurAnzeige><b:text><%= s.@text %></b:text>
                                                  <b:ASVG><%= s.@asvg %></b:ASVG><b:kurzbezeichnung><%= s.@kurz %></b:kurzbezeichnung></f:return> %></f:getSVTsResponse>
            Case "{http://soap.kse.client.chipkarte.at}doKonsultation"
                Return DoKonsultation(op)
            Case "{http://soap.kse.client.chipkarte.at}getKonsultationsdaten"
                Return GetKonsultationsdaten(op)
            Case "{http://soap.rez.client.chipkarte.at}medikamentenSuche"
                Return Rez.MedikamentenSuche(op)
            Case "{http://soap.rez.client.chipkarte.at}eRezeptSpeichern"
                Return Rez.Speichern(op)
            Case "{http://soap.rez.client.chipkarte.at}selbsterstellteERezepteSuchen"
                Return Rez.Suchen(op)
            Case "{http://soap.rez.client.chipkarte.at}verordnerERezeptRezIdAbfragen"
                Return New XElement(GetXmlNamespace(r) + "verordnerERezeptRezIdAbfragenResponse", Rez.Verordner(Rez.Find(op)))
            Case "{http://soap.rez.client.chipkarte.at}selbsterstelltesERezeptStornieren"
                Dim rz As Rezept = Rez.Find(op)
                If rz.StorniertAm.HasValue Then Throw Fault("REZ-00015", "e-Rezept " & rz.RezId & " ist bereits storniert")
                rz.StorniertAm = Date.Today
                Return New XElement(GetXmlNamespace(r) + "selbsterstelltesERezeptStornierenResponse", Rez.Verordner(rz))
        End Select
        Throw Fault("CA-00001", "Operation " & op.Name.ToString() & " wird nicht angeboten")
    End Function

    Private Function AuthenticateDialog(op As XElement) As XElement
        Dim t As TokenInfo = ValidToken(V(op, "cardToken"))
        If t Is Nothing OrElse t.Kind <> "vp" Then Throw Fault("CA-01002", "cardToken ungültig oder abgelaufen")
        Dim p As XElement = Vp(t.Card.@vp)
        Dim d As New Dialog With {.Id = NewId(16), .Vp = p}
        Dialogs.Add(d.Id, d)
        Return <a:authenticateDialogResponse><a:return><a:dialogId><%= d.Id %></a:dialogId>
                   <a:vp><a:anredeCode><%= p.@anrede %></a:anredeCode>
                       <a:authenticationStatus><a:failedPINAttempts><%= If(FailedPins.ContainsKey(t.Card.@cin), FailedPins(t.Card.@cin), 0) %></a:failedPINAttempts></a:authenticationStatus>
                       <a:geburtsdatum><%= p.@geburtsdatum %></a:geburtsdatum><a:nachname><%= p.@nachname %></a:nachname>
                       <%= From o In p.<ordination> Select
                           <a:ordination><a:bezirk><%= o.@bezirk %></a:bezirk><a:bundeslandCode><%= o.@bundesland %></a:bundeslandCode><a:landCode>A</a:landCode>
                               <a:ordinationId><%= o.@id %></a:ordinationId><a:ordinationNumber><%= o.@nummer %></a:ordinationNumber>
                               <a:postleitzahl><%= o.@plz %></a:postleitzahl><a:stadt><%= o.@stadt %></a:stadt><a:strasse><%= o.@strasse %></a:strasse>
                               <a:uebersiedeln>false</a:uebersiedeln>
                               <%= From tb In o.<tb> Select <a:taetigkeitsBereich><a:id><%= tb.@id %></a:id><a:code><%= tb.@code %></a:code><a:anzeigeText><%= tb.@text %></a:anzeigeText></a:taetigkeitsBereich> %>
                           </a:ordination> %>
                       <a:titelVorne><%= p.@titel %></a:titelVorne><a:vorname><%= p.@vorname %></a:vorname><a:vpId><%= p.@id %></a:vpId><a:vpNummer><%= p.@vpnr %></a:vpNummer></a:vp>
               </a:return></a:authenticateDialogResponse>
    End Function

    Private Function DoKonsultation(op As XElement) As XElement
        Dim d As Dialog = OpenDialog(V(op, "dialogId"), True)
        Dim t As TokenInfo = ValidToken(V(op, "cardToken"))
        If t Is Nothing OrElse t.Svnr Is Nothing Then Throw Fault("KSE-00042", "cardToken ungültig oder abgelaufen")
        Dim svnr As String = V(op, "svNummer")
        If t.Svnr <> svnr Then Throw Fault("KSE-00043", "SV-Nummer " & svnr & " passt nicht zur Karte")
        Dim p As XElement = Person(svnr)
        If p Is Nothing Then Throw Fault("KSE-00044", "Zur SV-Nummer " & svnr & " gibt es keine Versicherung")
        Dim fach As String = V(op, "fachgebietsCode")
        If Not d.Tb.<fach>.Any(Function(x) x.@code = fach) Then Throw Fault("KSE-00045", "Fachgebiet " & fach & " ist für diese Ordination nicht erlaubt")
        Dim fall As String = V(op, "behandlungsfallCode")
        If Not Fachgebiet(fach).<fall>.Any(Function(x) x.@code = fall) Then Throw Fault("KSE-00046", "Behandlungsfall " & fall & " ist im Fachgebiet " & fach & " nicht erlaubt")
        Dim svt As String = V(op, "svtCode")
        If svt IsNot Nothing AndAlso svt <> Insured(p).@svt Then Throw Fault("KSE-00047", "Kein Leistungsanspruch beim Versicherungsträger " & svt)
        Dim datum As Date
        If Not Date.TryParseExact(V(op, "behandlungsdatum"), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, datum) Then Throw Fault("KSE-00048", "Behandlungsdatum ungültig")
        Dim kons As Konsultation = Record(d.Vp, d.Ord, fach, fall, datum, p, If(t.Kind = "ecard", "1", "2"))
        Return <k:doKonsultationResponse><k:return><k:ergebnisKonsultation><%= KonsDaten(kons) %></k:ergebnisKonsultation></k:return></k:doKonsultationResponse>
    End Function

    ''' <summary>Stores a consultation (from doKonsultation or the operator API).</summary>
    Function Record(vp As XElement, ord As XElement, fach As String, fall As String, datum As Date, p As XElement, art As String) As Konsultation
        Dim kons As New Konsultation With {.Id = NextNumber(), .Txn = NextNumber(), .Vp = vp, .Ord = ord, .Fach = fach, .Fall = fall,
            .Datum = datum, .Bearbeitet = Date.Today, .Patient = p, .Svt = Insured(p).@svt, .Art = art}
        Konsultationen.Add(kons)
        Return kons
    End Function

    Private Function GetKonsultationsdaten(op As XElement) As XElement
        Dim d As Dialog = OpenDialog(V(op, "dialogId"), True)
        Dim s As XElement = Child(op, "selektionsKriterien")
        Dim von, bis As Date
        If Not Date.TryParseExact(V(s, "datumVon"), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, von) OrElse
           Not Date.TryParseExact(V(s, "datumBis"), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, bis) Then Throw Fault("KSE-00048", "Datum der Suche ungültig")
        Dim svnr As String = V(s, "SVNummer")
        Dim found = Konsultationen.Where(Function(x) x.Vp Is d.Vp AndAlso x.Datum >= von AndAlso x.Datum <= bis AndAlso
                                             (svnr Is Nothing OrElse x.Patient.@svnr = svnr) AndAlso
                                             (V(op, "selektionsart") <> "MODIFIZIERBAR" OrElse x.Status = "1")).OrderBy(Function(x) x.Datum).ThenBy(Function(x) x.Id).ToList()
        Return <k:getKonsultationsdatenResponse><k:return><%= From x In found Select KonsDaten(x) %>
                                                             <%= From x In found Select <k:konsultationsId><%= x.Id %></k:konsultationsId> %></k:return></k:getKonsultationsdatenResponse>
    End Function

    Private Function SvPerson(name As XName, p As XElement) As XElement
        Return New XElement(name, <b:druckNachname><%= If(p.@druckNachname, p.@nachname) %></b:druckNachname>, <b:druckTitelVorne><%= p.@titel %></b:druckTitelVorne>,
                            <b:druckVorname><%= p.@vorname %></b:druckVorname>, <b:geburtsdatum><%= p.@geburtsdatum %></b:geburtsdatum>,
                            <b:geschlecht><%= p.@geschlecht %></b:geschlecht>, <b:nachname><%= p.@nachname %></b:nachname>, <b:svNummer><%= p.@svnr %></b:svNummer>,
                            <b:titelVorne><%= p.@titel %></b:titelVorne>, <b:vorname><%= p.@vorname %></b:vorname>)
    End Function

    ''' <summary>konsultationsDaten: the Beleg in the formats the client reads, the patient as
    ''' versichertenDaten and, when co-insured, the insured person the claim derives from as
    ''' angehoerigenDaten (the client gives the Schein and the row to the first, and links the
    ''' patient's versicherternr to the second).</summary>
    Private Function KonsDaten(x As Konsultation) As XElement
        Dim ins As XElement = Insured(x.Patient)
        Return <k:konsultationsDaten>
                   <%= If(ins Is x.Patient, Nothing, SvPerson(GetXmlNamespace(k) + "angehoerigenDaten", ins)) %>
                   <k:konsultationsBeleg>
                       <k:abrechnungsPeriode><%= x.Datum.ToString("yyyyMM") %></k:abrechnungsPeriode>
                       <k:anspruchsart><%= ins.@anspruchsart %></k:anspruchsart>
                       <k:bearbeitungsDatum><%= D8(x.Bearbeitet) %></k:bearbeitungsDatum>
                       <k:behandlungsDatum><%= D8(x.Datum) %></k:behandlungsDatum>
                       <k:behandlungsfallCode><%= x.Fall %></k:behandlungsfallCode>
                       <k:belegInhaltVersion>1</k:belegInhaltVersion>
                       <k:bezugsBereich>0</k:bezugsBereich>
                       <k:bundeslandCode><%= x.Ord.@bundesland %></k:bundeslandCode>
                       <k:fachgebietsCode><%= x.Fach %></k:fachgebietsCode>
                       <k:id><%= x.Id %></k:id>
                       <k:konsultationsartCode><%= x.Art %></k:konsultationsartCode>
                       <k:kostenanteilbefreit><%= x.Patient.@kostenanteilbefreit %></k:kostenanteilbefreit>
                       <k:leistungsSvtCode><%= x.Svt %></k:leistungsSvtCode>
                       <k:leistungsrechtlichesLimitGeprueft>N</k:leistungsrechtlichesLimitGeprueft>
                       <k:ordNummer><%= x.Ord.@nummer %></k:ordNummer>
                       <k:originalSvtCode><%= ins.@svt %></k:originalSvtCode>
                       <k:overLimit>false</k:overLimit>
                       <k:rezeptgebbefreit><%= x.Patient.@rezeptgebbefreit %></k:rezeptgebbefreit>
                       <k:status><%= x.Status %></k:status>
                       <k:svNummer><%= x.Patient.@svnr %></k:svNummer>
                       <k:svNummerAbgeleitet><%= If(ins Is x.Patient, Nothing, ins.@svnr) %></k:svNummerAbgeleitet>
                       <k:txnNummer><%= x.Txn %></k:txnNummer>
                       <k:verrechnungsSvtCode><%= x.Svt %></k:verrechnungsSvtCode>
                       <k:versichertenKategorie><%= ins.@kategorie %></k:versichertenKategorie>
                       <k:versichertenartCode><%= x.Patient.@art %></k:versichertenartCode>
                       <k:version>1</k:version>
                       <k:vpNummer><%= x.Vp.@vpnr %></k:vpNummer>
                   </k:konsultationsBeleg>
                   <%= SvPerson(GetXmlNamespace(k) + "versichertenDaten", x.Patient) %>
               </k:konsultationsDaten>
    End Function
End Module
