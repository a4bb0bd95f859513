' Fetches consultation records for a date range, and optionally for one SV number, through
' ginaKseManager. It matches each record's insured person and relative to rows in the local
' patienten table, creating or linking them as needed, and stores the consultation. It then checks
' the local behandlungen table for open insurer services charged to a different Kasse than the
' consultation grants. FetchKonsultationen runs two phases in order: the first loop fills the
' dictionary versbehadata, and the second loop reads only that dictionary and offers, per patient,
' to move mismatched services and their tariff prices to the consultation's Kasse.
' PatientenNamenAnpassen aligns a patient's stored names with the print names of a person record,
' and every database access goes through globalTempDB.
Imports System.Data.OleDb

Partial Module Globals

    ''' <summary>
    ''' Returns True when the service delivered an empty list, or when at least one consultation was
    ''' recorded with a Kasse of 0 or above. It returns False when the request threw, or when every
    ''' record was cancelled or rejected. vondatumx and bisdatumx are passed ByRef, but this
    ''' function only reads them.
    ''' </summary>
    Public Function FetchKonsultationen(dialogid As String, ByRef vondatumx As Date, ByRef bisdatumx As Date, svnr As String, taeglicherDurchgang As Boolean) As Boolean
        FetchKonsultationen = False

        Dim suchfilter As New KSE.suchFilter
        Dim schritt As Integer = 0
        Dim myResult As KSE.konsultationsdaten()
        Dim mySql As String = ""
        Dim dtx As String = ""
        ' The service receives both dates as dd.MM.yyyy strings. dtx only feeds the progress text:
        ' a single date when both ends are equal, otherwise "von bis".
        With suchfilter
            If IsObject(vondatumx) Then
                If IsObject(bisdatumx) Then
                    .datumVon = vondatumx.ToString("dd.MM.yyyy")
                    .datumBis = bisdatumx.ToString("dd.MM.yyyy")
                    If vondatumx <> bisdatumx Then
                        dtx = .datumVon & " bis " & .datumBis
                    Else
                        dtx = .datumVon
                    End If
                End If
            End If
        End With
        ' Only a full 10-character SV number narrows the search. Any other length, including an
        ' empty string, fetches every patient in the range and also switches the requested scope
        ' in the service call from MODIFIZIERBAR to ALLE.
        If Len(svnr) = 10 Then

            suchfilter.SVNummer = svnr

        End If


        ' Key is the local patient number; the value is "behandlungsDatum:Vorname Nachname:"
        ' followed by one three-digit Kasse code plus ";" per distinct Kasse, for example
        ' "...:Vorname Nachname:007;012;". The second phase parses exactly this layout.
        Dim versbehadata As Dictionary(Of Integer, String)
        Dim myForm As AbgleichenFortschritt
        Dim saveCursor As Cursor
        versbehadata = New Dictionary(Of Integer, String)
        myForm = New AbgleichenFortschritt
        myForm.Text = myForm.Text & " " & vondatumx.ToString("yyyy-MM-dd") & " " & bisdatumx.ToString("yyyy-MM-dd")
        myForm.Fortschrittsbalken.Maximum = 100
        myForm.Fortschrittsbalken.Minimum = 0
        myForm.Fortschrittsbalken.Value = 0
        myForm.Fortschrittsbalken.Enabled = False
        myForm.InfoZeile.Text = "Anfrage abschicken " & dtx
        myForm.Show()
        myForm.Refresh()
        ' The wait cursor stays active through both phases and the saved cursor is restored only
        ' at the very end.
        saveCursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        myResult = Nothing
        Try
            ' If the call throws, the exception is logged and handed to ExceptionGINACode together
            ' with the ginaLastError variables, and myResult stays Nothing.
            myResult = ginaKseManager.getKonsultationsdaten(dialogid, suchfilter, IIf(Len(svnr) = 10, "MODIFIZIERBAR", "ALLE"), "2").konsultationsDaten
        Catch ex As Exception
            DumpStack(ex)
            ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
        End Try
        If IsObject(myResult) Then
            If myResult.Count >= 0 Then
                ' An empty result counts as success. The jump skips the first loop but not the
                ' second phase, which then runs over an empty dictionary and only opens and closes
                ' its form.
                If myResult.Count = 0 Then
                    FetchKonsultationen = True
                    Call WriteLogFile("Keine Konsultationen in dem Zeitraum vorhanden.")
                    GoTo myEndeFetch
                End If

                ' The bar gets one step per record plus one, but schritt only advances for
                ' consultations that end up in the dictionary, so the bar may not reach its
                ' maximum.
                myForm.Fortschrittsbalken.Maximum = myResult.Count + 1
                myForm.Fortschrittsbalken.Enabled = True
                myForm.Refresh()
                Threading.Thread.Sleep(0)
                Threading.Thread.Sleep(50)
                Threading.Thread.Sleep(0)
                schritt = 1

                For Each x As KSE.konsultationsdaten In myResult
                    Dim kid As String
                    Dim persona As KSE.svPersonV2
                    Dim personv As KSE.svPersonV2
                    Dim patv As Integer
                    Dim gebdumv As Integer
                    Dim patsvnrv As String
                    Dim verssvnrv As String
                    Dim patsvnra As Integer
                    Dim gebdumifsvnrv As Integer
                    Dim patsvnra2 As String

                    Dim patienten_tabelle As DataSet
                    Dim myPat As Integer
                    Dim verssvnrnr As Integer
                    Dim versa As Integer
                    Dim gebdumifsvnra As Integer
                    Dim gebduma As Integer
                    Dim whereField As String
                    Dim mySVNRDeklariert As Boolean

                    kid = x.konsultationsBeleg.id
                    persona = x.angehoerigenDaten
                    personv = x.versichertenDaten
                    ' In VB a local declared inside a loop body without an initializer keeps its
                    ' value from the previous iteration, so every per-record variable is reset
                    ' here before use.
                    patienten_tabelle = Nothing
                    patv = 0
                    gebdumv = 0
                    patsvnrv = ""
                    patsvnra = 0
                    versa = 0
                    patsvnra2 = ""
                    mySVNRDeklariert = False
                    whereField = "patient"

                    ' Cancelled consultations, with status "2" or "STORNIERT", are removed locally
                    ' and skip all patient matching, saving and the dictionary.
                    If x.konsultationsBeleg.status = "2" _
                    Or x.konsultationsBeleg.status = "STORNIERT" Then
                        KonsultationLoeschen(x)
                        GoTo myBigLoopNext
                    End If

                    ' Without a relative record the insured person stands in for it, so both SV
                    ' numbers are equal and the relative lookup and creation below are skipped.
                    If persona Is Nothing And personv IsNot Nothing Then
                        persona = personv
                    End If

                    CheckKonsultation(x)
                    CheckPerson(persona)
                    CheckPerson(personv)

                    ' Writes the possibly substituted person objects back into the record, so the
                    ' stored consultation and the log line below see the same data.
                    x.angehoerigenDaten = persona
                    x.versichertenDaten = personv

                    patv = 0
                    gebdumv = 0
                    patsvnrv = personv.svNummer

                    patsvnra = 0
                    versa = 0
                    patsvnra2 = persona.svNummer
                    gebdumifsvnra = 0

                    ' Birth dates are packed as year*10000 + month*100 + day so they match the
                    ' integer column patientgeburtsdatum. The text form must be exactly 10
                    ' characters as dd.MM.yyyy. Otherwise the date comes from SV number digits
                    ' 5-10, read as day, month and two-digit year. If neither source is usable,
                    ' the value stays 0.
                    If IsObject(personv.geburtsdatum) AndAlso Len(personv.geburtsdatum) = 10 Then
                        gebdumv = Integer.Parse(Mid(personv.geburtsdatum, 7, 4)) * 10000 _
                        + Integer.Parse(Mid(personv.geburtsdatum, 4, 2)) * 100 _
                        + Integer.Parse(Left(personv.geburtsdatum, 2))
                    ElseIf Len(personv.svNummer) >= 10 Then
                        ' Two-digit years default to the 2000s and fall back one century when that
                        ' would be in the future: digits 85 give 2085, which is later than the
                        ' current year, so 1985 is used.
                        gebdumifsvnrv = 2000 + Integer.Parse(Mid(personv.svNummer, 9, 2))
                        If gebdumifsvnrv > Now.Year Then gebdumifsvnrv = gebdumifsvnrv - 100
                        gebdumv = (gebdumifsvnrv * 10000 _
                            + Integer.Parse(Mid(personv.svNummer, 7, 2)) * 100 _
                            + Integer.Parse(Mid(personv.svNummer, 5, 2)))
                    End If

                    ' Same derivation for the relative, with gebdumifsvnra holding the year first
                    ' and then the packed date.
                    If IsObject(persona.geburtsdatum) AndAlso Len(persona.geburtsdatum) = 10 Then
                        gebdumifsvnra = Integer.Parse(Mid(persona.geburtsdatum, 7, 4)) * 10000 _
                        + Integer.Parse(Mid(persona.geburtsdatum, 4, 2)) * 100 _
                        + Integer.Parse(Left(persona.geburtsdatum, 2))
                    ElseIf Len(persona.svNummer) >= 10 Then
                        gebdumifsvnra = 2000 + Integer.Parse(Mid(persona.svNummer, 9, 2))
                        If gebdumifsvnra > Now.Year Then gebdumifsvnra = gebdumifsvnra - 100
                        gebdumifsvnra = (gebdumifsvnra * 10000 _
                            + Integer.Parse(Mid(persona.svNummer, 7, 2)) * 100 _
                            + Integer.Parse(Mid(persona.svNummer, 5, 2)))
                    End If

                    ' A missing relative birth date is filled by unpacking the integer back into
                    ' dd.MM.yyyy: Mod 100 gives the day, (\100) Mod 100 the month, and \10000 the
                    ' year. A value of 0 produces "00.00.0000".
                    If persona.geburtsdatum Is Nothing _
                    OrElse Len(persona.geburtsdatum) = 0 Then
                        persona.geburtsdatum = (gebdumifsvnra Mod 100).ToString("00") _
                        & "." & ((gebdumifsvnra \ 100) Mod 100).ToString("00") _
                        & "." & (gebdumifsvnra \ 10000).ToString("0000")

                    End If

                    patienten_tabelle = Nothing

                    ' The relative is searched only when its SV number differs from the insured
                    ' person's. Lookup convention: exactly one row gives its patnr, several rows
                    ' give -1 for ambiguous, and none leaves 0. Apostrophes are doubled because
                    ' the values are embedded in the SQL text.
                    If patsvnrv <> patsvnra2 Then
                        mySql = "SELECT patnr FROM patienten " _
                        & "WHERE patientgeburtsdatum=" & gebdumifsvnra.ToString("#0") & " " _
                        & "AND patientsvnr='" & Replace(patsvnra2, "'", "''") & "' " _
                        & "ORDER BY patnr"
                        patienten_tabelle = OpenRecordset(globalTempDB, mySql, 0)
                        If NumberOfRecords(patienten_tabelle) = 1 Then
                            patsvnra = patienten_tabelle.Tables(0).Rows(0).Item("patnr")
                        ElseIf NumberOfRecords(patienten_tabelle) > 1 Then
                            patsvnra = -1
                        End If
                        Call CloseRecordset(patienten_tabelle)
                    End If

                    ' The insured person is always looked up, using the same 1 / several / none
                    ' convention as above.
                    mySql = "SELECT patnr FROM patienten " _
                        & "WHERE patientgeburtsdatum=" & gebdumv.ToString("#0") & " " _
                        & "AND patientsvnr='" & Replace(patsvnrv, "'", "''") & "' " _
                        & "ORDER BY patnr"
                    patienten_tabelle = OpenRecordset(globalTempDB, mySql, 0)
                    If NumberOfRecords(patienten_tabelle) = 1 Then
                        patv = patienten_tabelle.Tables(0).Rows(0).Item("patnr")
                    ElseIf NumberOfRecords(patienten_tabelle) > 1 Then
                        patv = -1
                    End If
                    Call CloseRecordset(patienten_tabelle)

                    myForm.Fortschrittsbalken.Value = schritt
                    myForm.InfoZeile.Text = patv.ToString("#0") & " " & personv.vorname & ", " & personv.nachname
                    myForm.Refresh()
                    Threading.Thread.Sleep(0)
                    Threading.Thread.Sleep(50)
                    Threading.Thread.Sleep(0)


                    ' A relative is created only when nothing matched. An ambiguous -1 is kept and
                    ' passed on as the relative number in the calls below.
                    If patsvnrv <> patsvnra2 And (patsvnra = 0) Then
                        patsvnra = PatientenAnlegen(persona, gebdumifsvnra, 0)
                    End If

                    ' An insured person with a non-empty SV number is created when unmatched,
                    ' receiving the relative's number, or linked to that number when found. An
                    ' ambiguous -1 triggers neither branch, and patv stays -1 for the rest of this
                    ' iteration.
                    If patsvnrv <> "" And (patv = 0) Then
                        patv = PatientenAnlegen(personv, gebdumv, patsvnra)
                    ElseIf patsvnrv <> "" And (patv > 0) Then
                        PatientenVersicherterAnlegen(patv, patsvnra)
                    End If
                    ' Both calls change names only when exactly one patient row carries the given
                    ' number.
                    PatientenNamenAnpassen(patv, personv)
                    PatientenNamenAnpassen(patsvnra, persona)
                    Dim kasseX As Integer
                    ' kasseX starts at 0, is passed to PatientenScheinDatenAktualisieren, and the
                    ' value it holds afterwards is stored with the consultation and decides the
                    ' branch below.
                    kasseX = 0
                    PatientenScheinDatenAktualisieren(patv, x, kasseX)
                    KonsultationSpeichern(patv, kasseX, x)
                    WriteLogFile("pat=" & patv & ",vers=" & patsvnra & ",kasse=" & kasseX _
                        & ",perd=" & x.konsultationsBeleg.abrechnungsPeriode _
                        & ",art=" & x.konsultationsBeleg.anspruchsart _
                        & ",stat=" & x.konsultationsBeleg.status _
                        & "," & x.konsultationsBeleg.behandlungsDatum _
                        & ",sv=" & x.konsultationsBeleg.svNummer _
                        & ",svabg=" & x.konsultationsBeleg.svNummerAbgeleitet _
                        & ",vers=" & x.versichertenDaten.nachname _
                        & "," & x.versichertenDaten.vorname _
                        & "," & x.versichertenDaten.svNummer _
                        & ",angh=" & x.angehoerigenDaten.nachname _
                        & "," & x.angehoerigenDaten.vorname _
                        & "," & x.angehoerigenDaten.svNummer)


                    ' Only a Kasse of 0 or above is recorded. The first consultation of a patient
                    ' fixes the date and name in the entry, and later ones only append Kasse codes
                    ' not yet present. IndexOf > 0 works because the prefix is never empty. For
                    ' example, "...:007;" plus Kasse 12 becomes "...:007;012;", while a second 7
                    ' is not appended.
                    If kasseX >= 0 Then
                        schritt = schritt + 1
                        Dim suchdi, suchda As String
                        suchdi = x.konsultationsBeleg.behandlungsDatum & ":" & personv.vorname & " " & personv.nachname & ":"
                        suchda = kasseX.ToString("000") & ";"
                        If versbehadata.ContainsKey(patv) = False Then
                            suchdi = suchdi & suchda
                            versbehadata.Add(patv, suchdi)
                        Else
                            suchdi = versbehadata(patv)
                            If Not suchdi.IndexOf(suchda) > 0 Then
                                suchdi = suchdi & suchda
                                versbehadata(patv) = suchdi
                            End If
                        End If
                        WriteLogFile("beha info: " & patv.ToString("#0") & "=" & suchdi)
                        FetchKonsultationen = True
                    End If

' Jump target for cancelled consultations, so they skip straight to the next record.
myBigLoopNext:
                Next
            End If
        End If
' Reached after the loop and from the empty-result jump. The first progress form is discarded and
' a fresh one is built for the second phase.
myEndeFetch:
        myForm.Hide()
        myForm.Dispose()
        myForm = Nothing

        myForm = New AbgleichenFortschritt
        myForm.Fortschrittsbalken.Maximum = 100
        myForm.Fortschrittsbalken.Minimum = 0
        myForm.Fortschrittsbalken.Value = 0
        myForm.Fortschrittsbalken.Enabled = False
        myForm.InfoZeile.Text = "Behandlungen abgleichen"
        myForm.Show()
        myForm.Refresh()
        myForm.Fortschrittsbalken.Maximum = versbehadata.Count + 1
        myForm.Fortschrittsbalken.Enabled = True
        myForm.Refresh()
        ' Keys are visited by position in the dictionary's enumeration order. One entry represents
        ' one patient, with the date and name of that patient's first recorded consultation.
        For schritt = 0 To versbehadata.Keys.Count - 1
            Dim myPType As Byte = 0
            Dim myBTag As Byte = 0
            Dim myPluscheck As String
            Dim myPnr As Integer
            Dim myKasse As Integer
            Dim myLapos As Integer
            Dim hasDifferentKassen As DataSet
            Dim myResponse As Integer
            Dim monat As Integer
            Dim jahr As Integer
            Dim tag As Integer
            Dim mykeys As Dictionary(Of Integer, String).KeyCollection
            mykeys = versbehadata.Keys
            myPnr = mykeys(schritt)
            myForm.Fortschrittsbalken.Value = schritt
            myForm.InfoZeile.Text = versbehadata(myPnr)
            myForm.Refresh()
            myPluscheck = versbehadata(myPnr)
            WriteLogFile("pat u. tag: " & schritt.ToString("#0") & "=" & myPnr.ToString("#0") & " " & versbehadata(myPnr))
            Threading.Thread.Sleep(20)
            monat = 0
            jahr = 0
            tag = 0
            ' The first eight characters of the entry are read as two-digit day, two-digit month
            ' and four-digit year. TryParse leaves 0 in any part that is not numeric.
            Integer.TryParse(myPluscheck.Substring(0, 2), tag)
            Integer.TryParse(myPluscheck.Substring(2, 2), monat)
            Integer.TryParse(myPluscheck.Substring(4, 4), jahr)
            mySql = ""
            ' Selects open insurer services for this patient and date. These are entries with
            ' leistungnr from 1 to 99 or one of the listed codes, leistungsart 0 or 3, plannr 0,
            ' marked for Kasse billing, not yet billed and not deleted. Kasse filters are appended
            ' below.
            mySql = mySql & "SELECT *"
            mySql = mySql & "  FROM behandlungen"
            mySql = mySql & " WHERE patnr=" & myPnr.ToString("#0")
            mySql = mySql & "   AND datum=Dateserial(" & jahr.ToString("#0") & "," & monat.ToString("#0") & "," & tag.ToString("#0") & ")"
            mySql = mySql & "   AND leistungnr>0"
            mySql = mySql & "   AND (leistungnr<100 OR leistungnr IN (9962, 9965, 9972, 9982, 9992))"
            mySql = mySql & "   AND leistungsart IN (0,3)"
            mySql = mySql & "   AND plannr=0"
            mySql = mySql & "   AND abzurechnenkasse"
            mySql = mySql & "   AND NOT abgerechnetkasse"
            mySql = mySql & "   AND NOT flaggelöscht"
            ' Parses the Kasse codes after the last colon. Each step skips one separator character
            ' and reads three digits. The first code becomes the target myKasse, and every code
            ' adds "kassenr<>code", so the query returns only services charged elsewhere. For
            ' example, ":007;012;" yields myKasse 7 and the filters <>7 and <>12. If no code
            ' parses, myKasse stays -1.
            myLapos = myPluscheck.LastIndexOf(":")
            myKasse = -1
            WriteLogFile("h=" & myPluscheck & " p=" & myLapos.ToString("#0"))
            Do
                myLapos = myLapos + 1
                If myLapos >= myPluscheck.Length Then Exit Do
                Dim testKasseAsNumber As Integer = 0
                WriteLogFile("substring " & myLapos.ToString("#0") & "=" & myPluscheck.Substring(myLapos, 3))
                If Not Integer.TryParse(myPluscheck.Substring(myLapos, 3), testKasseAsNumber) Then Exit Do
                If myKasse < 0 Then
                    myKasse = Integer.Parse(myPluscheck.Substring(myLapos, 3))
                End If
                mySql = mySql & " AND kassenr<>" & testKasseAsNumber.ToString("#0")
                myLapos = myLapos + 3
            Loop
            WriteLogFile("prüfe " & mySql)
            hasDifferentKassen = Nothing
            hasDifferentKassen = OpenRecordset(globalTempDB, mySql, 0)
            ' Any returned row means services on that date are charged to a Kasse the consultation
            ' does not list. The patient name shown is the text between the first and last colon
            ' of the entry.
            If NumberOfRecords(hasDifferentKassen) > 0 Then
                Dim DisText As String = ""
                Dim patName As String = versbehadata(myPnr).Substring(1 + versbehadata(myPnr).IndexOf(":"), versbehadata(myPnr).LastIndexOf(":") - versbehadata(myPnr).IndexOf(":") - 1)
                Dim ChangeAtDate As String = tag.ToString("#0") & "." & monat.ToString("#0") & "." & jahr.ToString("#0")
                DisText = DisText & "Es sind Kassenleistungen am " & ChangeAtDate & " bei " & myPnr.ToString("#0") & " " & patName & " vorhanden, die bei anderen "
                DisText = DisText & "Kassen abgerechnet werden, als durch die Konsultation bewilligt wird!" & vbCrLf & vbCrLf
                DisText = DisText & "Sollen diese Kassenleistungen auf die Kasse der Konsultation geändert werden?"
                myResponse = MsgBox(DisText, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)

                ' Yes rewrites the rows, No leaves this patient unchanged and moves on, and Cancel
                ' ends the whole second phase.
                If myResponse = MsgBoxResult.Yes Then
                    For Each hasdr1 As DataRow In hasDifferentKassen.Tables(0).Rows
                        If CInt(hasdr1("kassenr")) <> myKasse Then
                            Dim mybehaNr As Integer
                            Dim myleistungnr As Integer
                            Dim mydatum As Date
                            Dim mydoppelttarif As Boolean
                            Dim mykassenpr As Double
                            Dim myprivatpr As Double
                            Dim mypaufschlagpr As Double
                            Dim myFoundTarif As Boolean

                            mybehaNr = CInt(hasdr1("behandlungsnr"))
                            myleistungnr = CInt(hasdr1("leistungnr"))
                            mydatum = CDate(hasdr1("datum"))
                            mydoppelttarif = CBool(hasdr1("doppeltertarif"))
                            mykassenpr = 0
                            myprivatpr = 0
                            mypaufschlagpr = 0
                            myFoundTarif = False
                            ' Tariffs are read newest first, so the first row whose giltab is not
                            ' after the treatment date is the one in force on that day. Newer
                            ' tariffs starting after the treatment are passed over.
                            mySql = ""
                            mySql = mySql & "SELECT *"
                            mySql = mySql & "  FROM tarife"
                            mySql = mySql & " WHERE kassenr=" & myKasse.ToString
                            mySql = mySql & "   AND leistungnr=" & myleistungnr.ToString
                            mySql = mySql & " ORDER BY giltab DESC"
                            Dim tarife As DataSet
                            tarife = Nothing
                            tarife = OpenRecordset(globalTempDB, mySql, 0)
                            If NumberOfRecords(tarife) > 0 Then
                                For Each hasdr2 As DataRow In tarife.Tables(0).Rows
                                    If CDate(hasdr2("giltab")) <= mydatum Then
                                        mykassenpr = CDbl(hasdr2("kassepreis"))
                                        myprivatpr = CDbl(hasdr2("privatpreis"))
                                        mypaufschlagpr = CDbl(hasdr2("aufschlagpreis"))
                                        myFoundTarif = True
                                        Exit For
                                    End If
                                Next
                            End If
                            CloseRecordset(tarife)

                            ' Without a tariff valid on that date the row is left entirely
                            ' untouched, including its Kasse.
                            If myFoundTarif Then
                                Dim myGesampr As Double

                                ' The total is the sum of the Kasse, private and surcharge prices.
                                ' InvariantCulture keeps a decimal point in the SQL literal
                                ' whatever the machine's locale.
                                myGesampr = mykassenpr + myprivatpr + mypaufschlagpr
                                mySql = ""
                                mySql = mySql & "UPDATE behandlungen"
                                mySql = mySql & "   SET gesamtpreis=" & myGesampr.ToString("#0.00", System.Globalization.CultureInfo.InvariantCulture) & " ,"
                                mySql = mySql & "       kassenpreis=" & mykassenpr.ToString("#0.00", System.Globalization.CultureInfo.InvariantCulture) & " ,"
                                mySql = mySql & "       privataufschlag=" & mypaufschlagpr.ToString("#0.00", System.Globalization.CultureInfo.InvariantCulture) & " ,"
                                mySql = mySql & "       kassenr=" & myKasse.ToString("#0", System.Globalization.CultureInfo.InvariantCulture)
                                mySql = mySql & " WHERE behandlungsnr=" & mybehaNr.ToString

                                WriteLogFile("beha mod " & mySql)

                                ' Each service row is updated in its own transaction, so a failure
                                ' rolls back only that row and the loop continues. The inner Try
                                ' absorbs a failing rollback, including the case where the failure
                                ' came before BeginTransaction and trans is still Nothing.
                                Dim trans As OleDbTransaction = Nothing
                                Try
                                    OpenDB(globalTempDB)
                                    trans = globalTempDB.BeginTransaction()
                                    Dim cmda As New OleDbCommand(mySql, globalTempDB, trans)
                                    WriteLogFile("sql " & mySql)
                                    cmda.ExecuteNonQuery()
                                    cmda.Dispose()
                                    trans.Commit()
                                    trans.Dispose()
                                    trans = Nothing

                                Catch ex As Exception
                                    DumpStack(ex)
                                    WriteLogFile("sql error:" & mySql)
                                    Try
                                        trans.Rollback()
                                    Catch ex1 As Exception
                                        DumpStack(ex1)
                                    End Try
                                    If trans IsNot Nothing Then trans.Dispose()
                                    trans = Nothing
                                End Try
                            End If
                        End If
                    Next
                ElseIf myResponse = MsgBoxResult.Cancel Then
                    Exit For
                End If
            End If
            CloseRecordset(hasDifferentKassen)
        Next
        myForm.Hide()
        myForm.Dispose()
        myForm = Nothing
        ' Restores the cursor saved before the first phase, once both phases have finished or been
        ' cancelled.
        Cursor.Current = saveCursor

        Return FetchKonsultationen
    End Function

    ''' <summary>
    ''' Overwrites a patient's stored first and last name with the print names from vers. This
    ''' happens only when exactly one row has patnr versn, both print names are non-blank, and at
    ''' least one of them differs from the stored value ignoring case. Numbers 0 or -1 from
    ''' FetchKonsultationen change nothing unless such a row exists.
    ''' </summary>
    Public Sub PatientenNamenAnpassen(versn As Integer, ByRef vers As KSE.svPersonV2)

        Dim mySql As String
        Dim replaceNames As Boolean
        Dim oldnam, oldvor As String
        mySql = "SELECT patnr,patientvorname,patientnachname FROM patienten WHERE patnr=" & versn.ToString("#0")
        replaceNames = False
        oldvor = ""
        oldnam = ""
        Dim patienten_tabelle As DataSet
        patienten_tabelle = OpenRecordset(globalTempDB, mySql, 0)
        If NumberOfRecords(patienten_tabelle) = 1 Then
            If IsObject(patienten_tabelle.Tables(0).Rows(0).Item(1)) Then
                oldvor = patienten_tabelle.Tables(0).Rows(0).Item(1).ToString
            End If
            If IsObject(patienten_tabelle.Tables(0).Rows(0).Item(2)) Then
                oldnam = patienten_tabelle.Tables(0).Rows(0).Item(2).ToString
            End If
            If (Not String.IsNullOrWhiteSpace(vers.druckVorname)) _
            AndAlso (Not String.IsNullOrWhiteSpace(vers.druckNachname)) Then
                If LCase(oldvor) <> LCase(vers.druckVorname) _
                OrElse LCase(oldnam) <> LCase(vers.druckNachname) Then
                    replaceNames = True
                End If
            End If
        End If
        Call CloseRecordset(patienten_tabelle)
        If replaceNames = True Then
            Call WriteLogFile("Druckname check " & oldvor & "," & oldnam & " zu " & vers.druckVorname & "," & vers.druckNachname)
            Dim trans As OleDbTransaction = Nothing
            Try
                ' OleDb binds "?" placeholders by position, so the parameters must be added in the
                ' order nachname, vorname, patnr.
                mySql = "UPDATE patienten SET patientnachname=?, patientvorname=? WHERE patnr=?"
                OpenDB(globalTempDB)
                trans = globalTempDB.BeginTransaction()
                Dim ModCmd As New OleDbCommand(mySql, globalTempDB, trans)
                ModCmd.Parameters.AddWithValue("?", vers.druckNachname)
                ModCmd.Parameters.AddWithValue("?", vers.druckVorname)
                ModCmd.Parameters.AddWithValue("?", versn)
                WriteLogFile("sql " & mySql)
                ModCmd.ExecuteNonQuery()
                ModCmd.Dispose()
                trans.Commit()
                trans.Dispose()
                trans = Nothing

            Catch ex As Exception
                DumpStack(ex)
                WriteLogFile("sql:" & mySql)
                Try
                    trans.Rollback()
                Catch ex1 As Exception
                    DumpStack(ex1)
                End Try
                If trans IsNot Nothing Then trans.Dispose()
                trans = Nothing
            End Try
            ' This entry is written whether or not the update succeeded, and it logs the ordinary
            ' names of vers rather than the print names that were written.
            Call WriteLogFile("ren: " & versn.ToString("#0") & vers.vorname & "," & vers.nachname & " ersetzt " & oldvor & "," & oldnam)
        End If

    End Sub

End Module
