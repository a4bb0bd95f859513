' Part of the e-card appliance stand-in (see Program.vb): the prescription service that the WCF
' client REZ2 calls. Child elements are written in the order the REZ2 classes declare.
Imports <xmlns:r="http://soap.rez.client.chipkarte.at">

Public Module Rez
    Private ReadOnly VerordnungOrder As String() = {"abgabeart", "absAnfrage", "absAnfrageId", "absBegruendungAnfrage", "absLzbAbbuchung",
        "alternativeEinnahme", "anmerkungen", "auseinzelungTagesbedarf", "begruendungKeineBewilligung", "diagnose", "einnahmeregel",
        "handelsname", "heilmittelart", "langezeitverordnungsdauer", "magistraleZubereitung", "mir", "notfallskennzeichen",
        "notwendigePsychotrope", "packungsanzahl", "packungseinheit", "packungsgroesse", "pzn", "sonstigesMittel", "unfall",
        "verordnungsId", "weitereMedizinischeDaten", "zusaetzlicheAbgaben"}

    Function MedikamentenSuche(op As XElement) As XElement
        OpenDialog(V(op, "dialogId"), True)
        Dim name As String = V(op, "handelsname")
        If String.IsNullOrEmpty(name) Then Throw Fault("REZ-00020", "Kein Suchkriterium angegeben")
        Dim nurWw As Boolean = V(op, "nurWechselwirkungsrelevant") = "true"
        Dim found = Cat.<drugs>.<drug>.Where(Function(x) x.@name.Contains(name, StringComparison.OrdinalIgnoreCase) AndAlso (Not nurWw OrElse x.@ww = "true"))
        Return <r:medikamentenSucheResponse><r:return><%= From x In found Select
                                                          <r:arzeimittel><r:handelsname><%= x.@name %></r:handelsname><r:packungseinheit><%= x.@einheit %></r:packungseinheit>
                                                              <r:packungsgroesse><%= x.@groesse %></r:packungsgroesse><r:pzn><%= x.@pzn %></r:pzn>
                                                              <r:wechselwirkungsrelevant><%= x.@ww %></r:wechselwirkungsrelevant><r:zulassungsnummer><%= x.@zulassung %></r:zulassungsnummer></r:arzeimittel> %>
                                            </r:return></r:medikamentenSucheResponse>
    End Function

    Function Speichern(op As XElement) As XElement
        Dim d As Dialog = OpenDialog(V(op, "dialogId"), True)
        Dim e As XElement = Child(op, "eRezept")
        Dim svnr As String = V(e, "svnr")
        If Not String.IsNullOrEmpty(V(e, "cardToken")) Then
            Dim t As TokenInfo = ValidToken(V(e, "cardToken"))
            If t Is Nothing OrElse t.Svnr Is Nothing Then Throw Fault("REZ-00011", "cardToken ungültig oder abgelaufen")
            svnr = t.Svnr
        End If
        Dim p As XElement = Person(svnr)
        If p Is Nothing Then Throw Fault("REZ-00010", "Zur SV-Nummer " & svnr & " gibt es keinen Leistungsanspruch")
        Dim abgeleitet As String = V(e, "svnrAbgeleitet")
        If Not String.IsNullOrEmpty(abgeleitet) AndAlso abgeleitet <> Insured(p).@svnr Then Throw Fault("REZ-00016", "SV-Nummer " & abgeleitet & " ist nicht die des Versicherten")
        Dim fach As String = V(e, "fachgebiet")
        If Not d.Tb.<fach>.Any(Function(x) x.@code = fach) Then Throw Fault("REZ-00018", "Fachgebiet " & fach & " ist für diese Ordination nicht erlaubt")
        Dim list As New List(Of XElement)
        For Each vo In e.Elements().Where(Function(x) x.Name.LocalName = "verordnungen")
            Dim drug As XElement = Cat.<drugs>.<drug>.FirstOrDefault(Function(x) x.@pzn = V(vo, "pzn"))
            If drug Is Nothing Then Throw Fault("REZ-00012", "Pharmazentralnummer " & V(vo, "pzn") & " ist unbekannt")
            Dim items As New List(Of XElement)(vo.Elements().Where(Function(x) x.Name.LocalName <> "verordnungsId").Select(Function(x) New XElement(GetXmlNamespace(r) + x.Name.LocalName, x.Nodes())))
            If V(vo, "handelsname") Is Nothing Then items.Add(<r:handelsname><%= drug.@name %></r:handelsname>)
            If V(vo, "packungseinheit") Is Nothing Then items.Add(<r:packungseinheit><%= drug.@einheit %></r:packungseinheit>)
            If V(vo, "packungsgroesse") Is Nothing Then items.Add(<r:packungsgroesse><%= drug.@groesse %></r:packungsgroesse>)
            items.Add(<r:verordnungsId><%= list.Count + 1 %></r:verordnungsId>)
            list.Add(New XElement(GetXmlNamespace(r) + "verordnungen", items.OrderBy(Function(x) Array.IndexOf(VerordnungOrder, x.Name.LocalName))))
        Next
        If list.Count = 0 Then Throw Fault("REZ-00013", "Das e-Rezept enthält keine Verordnung")
        Dim rz As New Rezept With {.Vp = d.Vp, .Ord = d.Ord, .Datum = Date.Today, .Patient = p, .Fach = fach, .Verordnungen = list,
            .Kvt = If(String.IsNullOrEmpty(V(e, "kvt")), Insured(p).@svt, V(e, "kvt")), .Rezeptart = If(V(e, "rezeptart"), "K")}
        Do
            rz.RezId = NewId(12)
        Loop While Rezepte.Any(Function(x) x.RezId = rz.RezId)
        rz.Pdf = Render(rz)
        Rezepte.Add(rz)
        Return <r:eRezeptSpeichernResponse><%= Verordner(rz) %></r:eRezeptSpeichernResponse>
    End Function

    Function Suchen(op As XElement) As XElement
        Dim d As Dialog = OpenDialog(V(op, "dialogId"), True)
        Dim s As XElement = Child(op, "suchkriterien")
        Dim von As Date = Date.MinValue, bis As Date = Date.MaxValue
        If V(s, "von") IsNot Nothing AndAlso Not Date.TryParseExact(V(s, "von"), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, von) Then Throw Fault("REZ-00021", "Datum von ungültig")
        If V(s, "bis") IsNot Nothing AndAlso Not Date.TryParseExact(V(s, "bis"), "dd.MM.yyyy", Nothing, Globalization.DateTimeStyles.None, bis) Then Throw Fault("REZ-00021", "Datum bis ungültig")
        Dim found = Rezepte.Where(Function(x) x.Vp Is d.Vp AndAlso x.Datum >= von AndAlso x.Datum <= bis AndAlso
                                      (V(s, "svnr") Is Nothing OrElse x.Patient.@svnr = V(s, "svnr")) AndAlso
                                      (V(s, "ordinationsId") Is Nothing OrElse x.Ord.@id = V(s, "ordinationsId")))
        Return <r:selbsterstellteERezepteSuchenResponse><r:return><%= From x In found Select
                                                                      <r:eRezeptVerordnerReferenz><r:ausstellungsdatum><%= D8(x.Datum) %></r:ausstellungsdatum><r:kvt><%= x.Kvt %></r:kvt>
                                                                          <r:patientVorname><%= x.Patient.@vorname %></r:patientVorname><r:patientZuname><%= x.Patient.@nachname %></r:patientZuname>
                                                                          <r:rezId><%= x.RezId %></r:rezId><r:rezeptart><%= x.Rezeptart %></r:rezeptart><r:svnr><%= x.Patient.@svnr %></r:svnr></r:eRezeptVerordnerReferenz> %>
                                                        </r:return></r:selbsterstellteERezepteSuchenResponse>
    End Function

    ''' <summary>The dialog's VP's prescription named by rezId.</summary>
    Function Find(op As XElement) As Rezept
        Dim d As Dialog = OpenDialog(V(op, "dialogId"), True)
        Dim rz As Rezept = Rezepte.FirstOrDefault(Function(x) x.RezId = If(V(op, "rezId"), "").ToUpper() AndAlso x.Vp Is d.Vp)
        If rz Is Nothing Then Throw Fault("REZ-00014", "e-Rezept " & V(op, "rezId") & " ist unbekannt")
        Return rz
    End Function

    ''' <summary>eRezeptVerordner as the &lt;return&gt; of an answer.</summary>
    Function Verordner(x As Rezept) As XElement
        Dim ins As XElement = Insured(x.Patient)
        Dim storno As String = If(x.StorniertAm.HasValue, D8(x.StorniertAm.Value), Nothing)
        Return <r:return>
                   <r:aussteller><r:verschreibenderArzt><%= x.Vp.@vpnr %></r:verschreibenderArzt><r:vpTitelVorne><%= x.Vp.@titel %></r:vpTitelVorne>
                       <r:vpVorname><%= x.Vp.@vorname %></r:vpVorname><r:vpZuname><%= x.Vp.@nachname %></r:vpZuname><r:vpnr><%= x.Vp.@vpnr %></r:vpnr></r:aussteller>
                   <r:ausstellungsdatum><%= D8(x.Datum) %></r:ausstellungsdatum>
                   <r:fachgebiet><%= x.Fach %></r:fachgebiet>
                   <r:gueltigBis><%= D8(x.Datum.AddMonths(1)) %></r:gueltigBis>
                   <r:rezId><%= x.RezId %></r:rezId>
                   <r:rezeptAusdruck><%= Convert.ToBase64String(x.Pdf) %></r:rezeptAusdruck>
                   <r:rezeptart><%= x.Rezeptart %></r:rezeptart>
                   <r:stornierbar><%= If(x.StorniertAm.HasValue, "false", "true") %></r:stornierbar>
                   <r:storniert><%= storno %></r:storniert>
                   <r:storniertAm><%= storno %></r:storniertAm>
                   <r:svAnspruch><r:anspruchsart><%= ins.@anspruchsart %></r:anspruchsart><r:kostenanteilsbefreit><%= x.Patient.@kostenanteilbefreit %></r:kostenanteilsbefreit>
                       <r:kvt><%= x.Kvt %></r:kvt><r:kvtUebersteuert><%= If(x.Kvt = ins.@svt, "false", "true") %></r:kvtUebersteuert>
                       <r:rezeptgebuehrenbefreit><%= x.Patient.@rezeptgebbefreit %></r:rezeptgebuehrenbefreit>
                       <r:versicherungsart><%= x.Patient.@art %></r:versicherungsart><r:versicherungskategorie><%= ins.@kategorie %></r:versicherungskategorie></r:svAnspruch>
                   <r:svPatient><r:druckTitelVorne><%= x.Patient.@titel %></r:druckTitelVorne><r:druckVorname><%= x.Patient.@vorname %></r:druckVorname>
                       <r:druckZuname><%= If(x.Patient.@druckNachname, x.Patient.@nachname) %></r:druckZuname><r:geburtsdatum><%= x.Patient.@geburtsdatum %></r:geburtsdatum>
                       <r:geschlecht><%= x.Patient.@geschlecht %></r:geschlecht><r:svnr><%= x.Patient.@svnr %></r:svnr><r:titelVorne><%= x.Patient.@titel %></r:titelVorne>
                       <r:vorname><%= x.Patient.@vorname %></r:vorname><r:zuname><%= x.Patient.@nachname %></r:zuname></r:svPatient>
                   <%= From vo In x.Verordnungen Select New XElement(vo) %>
               </r:return>
    End Function

    ''' <summary>The printout: patient, insurer, each line with its dosage and note, the doctor.</summary>
    Private Function Render(x As Rezept) As Byte()
        Dim ins As XElement = Insured(x.Patient)
        Dim lines As New List(Of String) From {
            "e-Rezept " & x.RezId & "   " & If(x.Rezeptart = "P", "Privatrezept", "Kassenrezept"),
            "Ausgestellt am " & x.Datum.ToString("dd.MM.yyyy") & ", gültig bis " & x.Datum.AddMonths(1).ToString("dd.MM.yyyy"), "",
            "Patient: " & Trim(x.Patient.@titel & " " & x.Patient.@vorname & " " & x.Patient.@nachname) & ", geb. " & x.Patient.@geburtsdatum,
            "SV-Nummer: " & x.Patient.@svnr & If(ins Is x.Patient, "", " (mitversichert bei " & ins.@svnr & ")"),
            "Versicherungsträger: " & If(Svt(x.Kvt)?.@text, x.Kvt) & " (" & x.Kvt & ")",
            "Rezeptgebühr: " & If(x.Patient.@rezeptgebbefreit = "true", "befreit", "zu entrichten"), "", "Verordnungen:"}
        For Each vo In x.Verordnungen
            lines.Add(V(vo, "verordnungsId") & ". " & V(vo, "packungsanzahl") & " x " & V(vo, "handelsname") & "  " & V(vo, "packungsgroesse") & " " & V(vo, "packungseinheit") & "  PZN " & V(vo, "pzn"))
            Dim doses = From ds In vo.Descendants().Where(Function(n) n.Name.LocalName = "dosis")
                        Select Trim(V(ds, "menge") & " " & V(ds, "mengenart") & " " & V(Child(ds.Parent, "einnahmezeitpunkt"), "displayname"))
            If doses.Any() Then lines.Add("     Dosierung: " & String.Join(", ", doses))
            If Not String.IsNullOrEmpty(V(vo, "anmerkungen")) Then lines.Add("     Anmerkung: " & V(vo, "anmerkungen"))
        Next
        lines.AddRange({"", "Verordner: " & Trim(x.Vp.@titel & " " & x.Vp.@vorname & " " & x.Vp.@nachname) & ", VPNR " & x.Vp.@vpnr,
                        "Ordination: " & x.Ord.@strasse & ", " & x.Ord.@plz & " " & x.Ord.@stadt,
                        "Fachgebiet: " & Fachgebiet(x.Fach)?.@text & " (" & x.Fach & ")"})
        Return Pdf.Write(lines)
    End Function
End Module
