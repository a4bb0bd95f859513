''' <summary>
''' A Windows Forms dialog that records a consultation for the card in one reader and can search for
''' or issue e-prescriptions for that card. The five public properties feed UpdateDialogElemente,
''' which moves _SchrittImDialog from step 0 (all ids present, specialty list filled, timer started)
''' to step 1 and then to step 2 (consultation types and insurers loaded). The TickTack timer polls
''' globalReaderCards for the reader's card and switches the card fields and buttons on or off.
''' PruefenBtn_Click and RezeptAusstellen_Click ask the reader for a fresh card token over HTTPS,
''' and they set globalInTickEventAsyncAvoid while waiting so the timer pauses. The consultation
''' result updates the patient rows in globalTempDB and other modules.
''' </summary>
Public Class KonsultationEintragen
    ''' <summary>
    ''' Re-entrancy guard: while it is True, the SelectedIndexChanged handlers skip
    ''' UpdateDialogElemente, the timer skips its poll and FormClosing closes without asking.
    ''' </summary>
    Dim _loadingForm As Boolean
    ''' <summary>
    ''' Patient number found by the last SVNR lookup in RezeptSuchen_Click or
    ''' RezeptAusstellen_Click.
    ''' </summary>
    Dim _patnr As Integer

    ''' <summary>
    ''' Dialog step: 0 until all five ids are set, 1 once the specialty box is filled, 2 once
    ''' consultation types have loaded. StepLbl shows it as "n/5".
    ''' </summary>
    Dim _SchrittImDialog As Integer = 0
    Dim _MeineDialogId As String = ""
    Dim _MeineOrdiId As String = ""
    Dim _MeineTaetigkeitId As String = ""
    Dim _MeinFachgebietId As String = ""
    Dim _MeinKartenLeser As String = ""
    Dim _AktuelleKarte As String
    ''' <summary>
    ''' Insurer list loaded in step 1. After a consultation, PruefenBtn_Click searches it to turn a
    ''' leistungsSvtCode into its kurzbezeichnung. It stays Nothing if getSVTs threw.
    ''' </summary>
    Dim _svtPropertyList As FDAS.svtProperty() = Nothing

    ''' <summary>
    ''' Key into globalReaderCards and into globalCRSIpMaps, and part of the reader status URL.
    ''' </summary>
    Public Property MeinKartenLeser As String
        Get
            Return _MeinKartenLeser
        End Get
        Set(value As String)
            _MeinKartenLeser = value

            ' Each setter saves and restores _loadingForm around UpdateDialogElemente, so that the
            ' SelectedIndex changes made inside it do not re-enter it through the combo box
            ' handlers. The caller's own flag value is kept, not forced to False.
            Dim vLastLoading As Boolean = _loadingForm
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = vLastLoading
        End Set
    End Property

    Public Property MeinFachgebietId As String
        Get
            Return _MeinFachgebietId
        End Get
        Set(value As String)
            _MeinFachgebietId = value

            Dim vLastLoading As Boolean = _loadingForm
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = vLastLoading
        End Set
    End Property

    Public Property MeineTaetigkeitId As String
        Get
            Return _MeineTaetigkeitId
        End Get
        Set(value As String)
            _MeineTaetigkeitId = value

            Dim vLastLoading As Boolean = _loadingForm
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = vLastLoading
        End Set
    End Property

    Public Property MeineDialogId As String
        Get
            Return _MeineDialogId
        End Get
        Set(value As String)
            _MeineDialogId = value

            Dim vLastLoading As Boolean = _loadingForm
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = vLastLoading
        End Set
    End Property

    Public Property MeineOrdiId As String
        Get
            Return _MeineOrdiId
        End Get
        Set(value As String)
            _MeineOrdiId = value

            Dim vLastLoading As Boolean = _loadingForm
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = vLastLoading
        End Set
    End Property

    Private Sub KonsultationEintragen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag is set before UpdateDialogElemente because setting FachgruppeCbx.SelectedIndex
        ' at step 0 raises SelectedIndexChanged, which would otherwise call the method again at
        ' step 1.
        _loadingForm = True

        Me.CenterToScreen()
        UpdateDialogElemente()

        _loadingForm = False
    End Sub

    ''' <summary>
    ''' Advances the dialog by at most one step per call, based on _SchrittImDialog. At step 2 or
    ''' above it does nothing. Callers set _loadingForm first so the combo box events it raises are
    ''' ignored.
    ''' </summary>
    Private Sub UpdateDialogElemente()
        ' Step 0 advances only when all five ids are non-empty. Because the properties may be set
        ' one at a time, the earlier calls fall through without effect until the last id arrives.
        If _SchrittImDialog = 0 Then
            If MeineDialogId <> "" Then
                If MeineOrdiId <> "" Then
                    If MeineTaetigkeitId <> "" Then
                        If MeinFachgebietId <> "" Then
                            If MeinKartenLeser <> "" Then
                                ' Title example: dialog "D1", ordi "O1", reader "R1" and
                                ' globalBehandler "X" give "X:Dialog:D1 Ordi:O1 Leser:R1".
                                Me.Text = "Dialog:" & MeineDialogId & " Ordi:" & MeineOrdiId & " Leser:" & MeinKartenLeser
                                If globalBehandler <> "" Then
                                    Me.Text = globalBehandler & ":" & Me.Text
                                End If

                                ' Index 0 is the "-" placeholder with value "0". The only real
                                ' choice is the given specialty, so a user selection of index 1
                                ' triggers step 1.
                                FachgruppeCbx.Items.Add(New ComboBoxItem("-", "0"))
                                FachgruppeCbx.Items.Add(New ComboBoxItem(MeinFachgebietId, MeinFachgebietId))
                                FachgruppeCbx.SelectedIndex = 0
                                FachgruppeCbx.Enabled = True

                                KartenInfoTbx.Text = Nothing
                                SVNRTbx.Text = Nothing

                                ' Setting step 1 here means the SelectedIndexChanged raised by a
                                ' later user pick runs the step-1 branch.
                                _SchrittImDialog = 1
                                StepLbl.Text = _SchrittImDialog & "/5"

                                ' The timer starts only once the dialog is fully configured, so
                                ' card polling never runs for a half-set dialog.
                                TickTack.Enabled = True
                                TickTack.Interval = 357
                            End If
                        End If
                    End If
                End If
            End If

        ElseIf _SchrittImDialog = 1 Then
            ' Index 0 is the placeholder, so nothing loads until a real specialty is chosen.
            Dim vActIndex As Integer = FachgruppeCbx.SelectedIndex

            If vActIndex > 0 Then
                Dim vFachgruppenId As String = CType(FachgruppeCbx.Items(vActIndex), ComboBoxItem).Value

                If Not String.IsNullOrWhiteSpace(vFachgruppenId) Then
                    '-------------------------------------------------------------------------------------------------------------------
                    Dim vListKonsultationsArten As FDAS.behandlungsfallZusatzProperty() = Nothing
                    Try
                        ' On failure the exception is only logged and the list stays Nothing,
                        ' which keeps the dialog at step 1.
                        vListKonsultationsArten = ginaFdasManager.getBehandlungsfaelleByFachgebietZusatz(vFachgruppenId)
                    Catch ex As Exception
                        DumpStack(ex)
                    End Try

                    ' The placeholder is always added first, so index 0 means no consultation
                    ' type. PruefenBtn_Click refuses to run with index 0.
                    KonsulArtCbx.Items.Add(New ComboBoxItem("-", "0"))
                    KonsulArtCbx.Enabled = True

                    'Konsultation Cbx
                    If vListKonsultationsArten IsNot Nothing Then
                        For Each vKA As FDAS.behandlungsfallZusatzProperty In vListKonsultationsArten
                            KonsulArtCbx.Items.Add(New ComboBoxItem(vKA.baseProperty.text, vKA.baseProperty.code))
                        Next

                        ' Step 2 is reached only when the service returned a list. An empty list
                        ' still counts.
                        _SchrittImDialog = 2
                        StepLbl.Text = _SchrittImDialog & "/5"
                    End If
                    KonsulArtCbx.SelectedIndex = 0

                    'Kassa
                    KassenCbx.Items.Add(New ComboBoxItem("automatisch", "0"))
                    ' Index 0, "automatisch" with value "0", makes PruefenBtn_Click pass Nothing
                    ' as the insurer so none is forced.
                    KassenCbx.Enabled = True
                    Try
                        ' Stored in a field because PruefenBtn_Click later maps insurer codes to
                        ' short names with it.
                        _svtPropertyList = ginaFdasManager.getSVTs()
                    Catch ex As Exception
                        DumpStack(ex)
                    End Try
                    ' If(_svtPropertyList, …) substitutes an empty array, so a failed getSVTs
                    ' leaves only the "automatisch" entry.
                    For Each vSvt As FDAS.svtProperty In If(_svtPropertyList, New FDAS.svtProperty() {})
                        KassenCbx.Items.Add(New ComboBoxItem(vSvt.kurzbezeichnung & " (" & vSvt.code & ")", vSvt.code))
                    Next
                    KassenCbx.SelectedIndex = 0

                    ' Locking the specialty box is what PruefenBtn_Click checks. A consultation is
                    ' only allowed while FachgruppeCbx is disabled.
                    FachgruppeCbx.Enabled = False
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Polls the card in this dialog's reader and updates the card display and buttons. It reads
    ''' globalReaderCards and does not touch the reader itself.
    ''' </summary>
    Private Sub TickTack_Tick(sender As Object, e As EventArgs) Handles TickTack.Tick
        ' globalInTickEventAsyncAvoid is set by the button handlers while they await the reader,
        ' and globalInTickEvent prevents overlapping ticks.
        If globalInTickEventAsyncAvoid Then Return
        If globalInTickEvent Then Return

        globalInTickEvent = True

        ' The global flag is cleared before leaving, or every later tick would return early.
        If _loadingForm Then
            globalInTickEvent = False
            Return
        End If

        ' Marks the form as busy, so the UpdateDialogElemente call and any combo box events during
        ' the poll do not re-enter.
        _loadingForm = True

        '-----------
        If MeinKartenLeser <> "" Then
            ' A reader with no entry in globalReaderCards leaves the display as it was.
            If globalReaderCards.ContainsKey(MeinKartenLeser) Then
                Dim vCard As BaseCard = globalReaderCards(MeinKartenLeser)

                ' An o-card has no SVNR of its own, so the SVNR box is opened for typing and the
                ' card's VPNR is shown instead.
                If vCard.cardType = "o-card" Then
                    SVNRTbx.Enabled = True
                    KartenInfoTbx.Text = Trim(vCard.titel & " " & vCard.vorname & " " & vCard.nachname) & Environment.NewLine & vCard.VPNR & " (o-card)"
                    PruefenBtn.Enabled = True
                    RezeptSuchen.Enabled = True
                    RezeptAusstellen.Enabled = True

                ElseIf vCard.cardType = "e-card" Then
                    ' For an e-card the SVNR comes from the card and the box is locked, so lookups
                    ' and the consultation use the card's number.
                    SVNRTbx.Enabled = False
                    SVNRTbx.Text = vCard.nummer
                    KartenInfoTbx.Text = Trim(vCard.titel & " " & vCard.vorname & " " & vCard.nachname) & Environment.NewLine & vCard.nummer & " (e-card)"
                    PruefenBtn.Enabled = True
                    RezeptSuchen.Enabled = True
                    RezeptAusstellen.Enabled = True
                Else
                    ' With no usable card, a dialog past step 2 is pulled back to step 2 and the
                    ' action buttons are disabled. UpdateDialogElemente does nothing at step 2, so
                    ' its call changes only a dialog still at step 0 or 1.
                    If _SchrittImDialog > 2 Then _SchrittImDialog = 2
                    SVNRTbx.Text = Nothing
                    KartenInfoTbx.Text = Nothing
                    PruefenBtn.Enabled = False
                    RezeptSuchen.Enabled = False
                    RezeptAusstellen.Enabled = False

                    UpdateDialogElemente()
                End If
            End If
        End If


        ' Both flags are cleared on every path through the handler.
        _loadingForm = False
        globalInTickEvent = False
    End Sub

    ''' <summary>
    ''' Only user-driven changes advance the dialog. Changes made while _loadingForm is True are
    ''' ignored.
    ''' </summary>
    Private Sub FachgruppeCbx_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FachgruppeCbx.SelectedIndexChanged
        If Not _loadingForm Then
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = False
        End If
    End Sub

    ''' <summary>
    ''' The same guard applies here. Once the dialog is at step 2, UpdateDialogElemente does
    ''' nothing, so this handler has no visible effect there.
    ''' </summary>
    Private Sub KonsulArtCbx_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KonsulArtCbx.SelectedIndexChanged
        If Not _loadingForm Then
            _loadingForm = True
            UpdateDialogElemente()
            _loadingForm = False
        End If
    End Sub


    ''' <summary>
    ''' Tears the dialog down in three independent steps, each with its own error handling: closing
    ''' the remote dialog, leaving the module's list and marking the dialog row closed in the
    ''' database.
    ''' </summary>
    Private Sub KonsultationEintragen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Unless ginaForget4Now is set, the remote dialog is closed. A failure is logged and does
        ' not stop the local cleanup.
        If Not ginaForget4Now Then
            Try
                ginaAuthManager.closeDialog(MeineDialogId)
            Catch ex As Exception
                DumpStack(ex)
            End Try
        End If

        ' Removes this form from the module's list of open consultation dialogs so it is no longer
        ' referenced there.
        If globalEcardModuleForm.ListOfKonsultationEintragen.Contains(Me) Then
            globalEcardModuleForm.ListOfKonsultationEintragen.Remove(Me)
        End If

        'Dialog abmelden
        Try
            ' The single ? placeholder is filled by position, so the name "@dialogid" does not
            ' matter to OleDb. A Nothing id is sent as an empty string.
            Dim vSql As String = "UPDATE dialoge SET performing='closed', geschlossen=Now() WHERE dialogid= ?"
            Dim sqlCmd As New OleDb.OleDbCommand(vSql, globalTempDB)
            sqlCmd.Parameters.AddWithValue("@dialogid", If(MeineDialogId, ""))
            Try
                WriteLogFile("sql " & vSql)
                sqlCmd.ExecuteNonQuery()
            Catch ex As Exception
                DumpStack(ex)
                WriteLogFile("sql:" & vSql)
            End Try
            sqlCmd.Dispose()
            sqlCmd = Nothing
        Catch ex As Exception
            DumpStack(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation unless the whole module is ending or the form is busy loading.
    ''' </summary>
    Private Sub KonsultationEintragen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If globalBeendeModul Then
            Return
        End If

        If _loadingForm Then
            e.Cancel = False
            Return
        End If

        ' DefaultButton2 makes "No", which cancels the close, the default answer.
        Dim vResult As MsgBoxResult = MsgBox("Möchten Sie dieses Dialogfenster mit dem GINA-System beenden?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question)

        If vResult = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Finds the patient for the SVNR in the box, then searches the e-prescriptions this ordination
    ''' created for that SVNR and shows them in ERezepteUebersicht.
    ''' </summary>
    Private Sub RezeptSuchen_Click(sender As Object, e As EventArgs) Handles RezeptSuchen.Click
        Dim TmpDataSet As DataSet = Nothing
        Threading.Thread.Sleep(500)

        Dim vStr As String = ""
        vStr = vStr & "SELECT patnr"
        vStr = vStr & "  FROM Patienten"
        ' Single quotes are doubled so an SVNR containing ' stays inside the SQL string literal.
        vStr = vStr & " WHERE patientsvnr='" & Replace(SVNRTbx.Text, "'", "''") & "'"
        TmpDataSet = OpenRecordset(globalTempDB, vStr, 0)
        ' Exactly one match is required. Zero or several matching patients end the search with a
        ' message.
        If NumberOfRecords(TmpDataSet) <> 1 Then
            MsgBox("Leider gibt es keinen oder zwei oder mehrere Patienten mit der SVNR " & SVNRTbx.Text & "!")
            Beep()
            CloseRecordset(TmpDataSet)
            Exit Sub
        End If

        ' The patient number is stored but not otherwise used in this method.
        _patnr = CInt(TmpDataSet.Tables(0).Rows(0).Item("patnr"))

        Dim vRez As New REZ2.suchkriterienSelbsterstellteRezepte
        ' The search range runs from today back 88 days, both formatted as dd.MM.yyyy.
        vRez.bis = Date.Now.Date.ToString("dd.MM.yyyy")
        vRez.ordinationsId = MeineOrdiId
        vRez.svnr = SVNRTbx.Text
        vRez.von = Date.Now.Date.AddDays(-88).ToString("dd.MM.yyyy")

        Dim vRezSvc As New REZ2.RezServiceClient
        Dim vResult As REZ2.eRezeptVerordnerReferenz() = Nothing

        Try
            WriteLogFile("Suche " & ObjectDumper.Dump(vRez, 6, 2, " "c))
            ' The service call uses this dialog's id. If it throws, the exception is dumped to the
            ' log and vResult stays Nothing, so no window opens.
            vResult = vRezSvc.selbsterstellteERezepteSuchen(MeineDialogId, vRez)
            ' The log line records the number of results, or "nix" when there is no result object.
            WriteLogFile("Gefunden " & If(IsObject(vResult), Enumerable.Count(vResult) & "", "nix"))

            If IsObject(vResult) Then
                If Enumerable.Count(vResult) > 0 Then
                    For Each vElement In vResult
                        WriteLogFile("Rezept " & ObjectDumper.Dump(vElement, 6, 2, " "c))
                    Next
                End If
            End If
        Catch ex As Exception
            WriteLogFile("Exception " & ObjectDumper.Dump(ex, 6, 2, " "c))
        End Try

        CloseRecordset(TmpDataSet)

        If IsObject(vResult) Then
            If Enumerable.Count(vResult) > 0 Then
                ' The overview gets the dialog id so it can act within the same session. It is
                ' shown modally and disposed afterwards.
                Dim vFrm As ERezepteUebersicht = New ERezepteUebersicht With {.MeineDialogId = _MeineDialogId, .Results = vResult}
                vFrm.ShowDialog()
                vFrm.Close()
                vFrm.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a consultation: validates the choices, asks the reader for a fresh card token, sends
    ''' the consultation, then syncs patients and related data in globalTempDB and tells other
    ''' modules about the patient.
    ''' </summary>
    Private Async Sub PruefenBtn_Click(sender As Object, e As EventArgs) Handles PruefenBtn.Click
        ' A consultation type other than the placeholder must be chosen.
        If Not KonsulArtCbx.Enabled OrElse KonsulArtCbx.SelectedIndex < 1 Then
            Beep()
            Return
        End If

        ' The specialty box must already be locked by step 1 and must hold a real specialty.
        ' Otherwise the handler only beeps.
        If FachgruppeCbx.Enabled OrElse FachgruppeCbx.SelectedIndex < 1 Then
            Beep()
            Return
        End If

        ' The combo box values are codes: the specialty id and the consultation type code from
        ' getBehandlungsfaelleByFachgebietZusatz.
        Dim vFachgruppe As String = CType(FachgruppeCbx.SelectedItem, ComboBoxItem).Value
        Dim vKonsultationsArt As String = CType(KonsulArtCbx.SelectedItem, ComboBoxItem).Value

        ' Without a card currently known for this reader there is no token to fetch, so the
        ' handler returns silently.
        If MeinKartenLeser = "" OrElse Not globalReaderCards.ContainsKey(MeinKartenLeser) Then
            Return
        End If

        ' The result fields are cleared first, so a failed attempt leaves no data from an earlier
        ' patient on screen.
        VersicherterTbx.Text = Nothing
        VersicherungTbx.Text = Nothing
        AngehoerigerTbx.Text = Nothing
        KonsultationTbx.Text = Nothing
        RezeptgebuehrBefreitTbx.Text = Nothing
        KostenanteilBefreitTbx.Text = Nothing
        AnspruchsArtTbx.Text = Nothing
        DatumTbx.Text = Nothing

        Dim vErgebnis As KSE.ergebnisKonsultationFoto = Nothing
        Dim vCard As BaseCard = globalReaderCards(MeinKartenLeser)
        Dim vErrorCode As String = ""
        Dim vErrorInt As Integer = 0
        Dim vErrorMsg As String = ""
        Dim vKassa As String = Nothing

        ' "automatisch" at index 0 leaves vKassa Nothing.
        If KassenCbx.SelectedIndex > 0 Then
            vKassa = CType(KassenCbx.SelectedItem, ComboBoxItem).Value
        End If

        '--- Prüfen ob die Karte okay ist ----------------------------------------------------
        globalInTickEventAsyncAvoid = True
        ' globalInTickEventAsyncAvoid is already True here, so the timer stays paused across the
        ' Await calls below. Every exit past this point clears it again.
        Threading.Thread.Sleep(500)
        WriteLogFile("check " & MeinKartenLeser)
        ' A reader listed in globalCRSIpMaps is asked at its own IP address. Any other reader is
        ' asked through ginaHostIPAddress in the Else branch.
        If ginaUseCRS AndAlso globalCRSIpMaps.Count > 0 AndAlso globalCRSIpMaps.ContainsKey(MeinKartenLeser) Then
            WriteLogFile("globalCRSIpMaps " & MeinKartenLeser)

            Dim vLeser As ReaderEntry = globalCRSIpMaps(MeinKartenLeser)
            If vLeser Is Nothing Then
            Else
                WriteLogFile("globalCRSIpMaps check " & vLeser.ToString)
                Dim vRequest As String = Nothing

                Dim vHttpClient As New System.Net.Http.HttpClient
                Dim vResponse As System.Net.Http.HttpResponseMessage = Nothing
                Try
                    ' The JSON body carries the typed SVNR for an o-card and globalVPNr for any
                    ' other card type.
                    If vCard.cardType = "o-card" Then
                        vRequest = "{ ""svnr"":""" & SVNRTbx.Text & """ }"
                    Else
                        vRequest = "{ ""vpnr"":""" & globalVPNr & """ }"
                    End If

                    Dim vUrlToSend As String = "https://" & vLeser.ip & "/lanccr/v1/" & MeinKartenLeser & "/status"
                    ' A reader of type "GINO" uses a different status path, without the reader
                    ' name in it.
                    If vLeser.type = "GINO" Then
                        vUrlToSend = "https://" & vLeser.ip & "/gino/v2/status"
                    End If
                    WriteLogFile("send " & vUrlToSend & " " & vRequest)
                    ' The status is fetched with an async POST. The handler yields here and
                    ' resumes on the UI thread.
                    vResponse = Await vHttpClient.PostAsync(vUrlToSend, New System.Net.Http.StringContent(vRequest, System.Text.Encoding.UTF8, "application/json"))

                    If IsObject(vResponse) Then
                        ' Once a response arrives, the cached card is dropped. An empty body
                        ' leaves vCard Nothing, which is treated as failure below.
                        vCard = Nothing
                        Dim vResponseString As String = Await vResponse.Content.ReadAsStringAsync()
                        If Not String.IsNullOrWhiteSpace(vResponseString) Then
                            ' The card is rebuilt from the response body, so the token used below
                            ' is the one the reader just returned.
                            vCard = New BaseCard(vResponseString)
                        End If
                    End If

                    vHttpClient.Dispose()
                    vHttpClient = Nothing
                Catch ex As Exception
                    WriteLogFile("check NOT OK on " & MeinKartenLeser)
                    ' A failed request is logged and recorded in the global last-error fields.
                    ' vCard then keeps the card from globalReaderCards, or Nothing if the response
                    ' had already arrived.
                    ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                Finally
                    ' Finally disposes the response and the client if they are still referenced.
                    If vResponse IsNot Nothing Then vResponse.Dispose()
                    If vHttpClient IsNot Nothing Then vHttpClient.Dispose()
                End Try
            End If
        Else
            ' The fallback path uses the same request body and response handling, sent to
            ' ginaHostIPAddress with the reader name in the URL.
            Dim vRequest As String = Nothing

            Dim vHTTPClient As New System.Net.Http.HttpClient
            Dim vResponse As System.Net.Http.HttpResponseMessage = Nothing
            Try
                If vCard.cardType = "o-card" Then
                    vRequest = "{ ""svnr"":""" & SVNRTbx.Text & """ }"
                Else
                    vRequest = "{ ""vpnr"":""" & globalVPNr & """ }"
                End If

                Dim vUrlToSend As String = "https://" & ginaHostIPAddress & "/lanccr/v1/" & MeinKartenLeser & "/status"
                WriteLogFile("send " & vUrlToSend & " " & vRequest)
                vResponse = Await vHTTPClient.PostAsync(vUrlToSend, New System.Net.Http.StringContent(vRequest, System.Text.Encoding.UTF8, "application/json"))

                If IsObject(vResponse) Then
                    vCard = Nothing
                    Dim vResponseString As String = Await vResponse.Content.ReadAsStringAsync()
                    If Not String.IsNullOrWhiteSpace(vResponseString) Then
                        vCard = New BaseCard(vResponseString)
                    End If
                End If

                vHTTPClient.Dispose()
                vHTTPClient = Nothing
            Catch ex As Exception
                WriteLogFile("check NOT OK on " & MeinKartenLeser)
                ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
            Finally
                If vResponse IsNot Nothing Then vResponse.Dispose()
                If vHTTPClient IsNot Nothing Then vHTTPClient.Dispose()
            End Try
        End If

        ' Without a token the consultation is not attempted. The timer is released and the user
        ' hears a beep.
        If vCard Is Nothing OrElse String.IsNullOrWhiteSpace(vCard.cardToken) Then
            Beep()
            globalInTickEventAsyncAvoid = False
        Else
            'Konsultation durchführen
            Try
                ' The date is sent as today in dd.MM.yyyy. The token from the fresh status
                ' replaces any cached token. A failure is turned into code, number and message for
                ' the check below.
                vErgebnis = ginaKseManager.doKonsultation(MeineDialogId, SVNRTbx.Text, vKassa, Nothing, vFachgruppe, vKonsultationsArt, Nothing, Date.Now.ToString("dd.MM.yyyy"), Nothing, vCard.cardToken, False, True)
            Catch ex As Exception
                DumpStack(ex)
                ExceptionGINACode(ex, vErrorCode, vErrorInt, vErrorMsg)
            End Try

            ' The timer is released before any message box, so polling continues while a dialog is
            ' open.
            globalInTickEventAsyncAvoid = False

            ' An error is shown only when both a code and a message were filled in. Otherwise the
            ' result, if any, is processed.
            If vErrorCode <> "" And vErrorMsg <> "" Then
                MessageBox.Show(vErrorCode & " " & vErrorMsg, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                If IsObject(vErgebnis) Then
                    If IsObject(vErgebnis.ergebnisKonsultation) Then
                        If IsObject(vErgebnis.ergebnisKonsultation.konsultationsDaten) Then
                            Dim vKonsu As KSE.konsultationsdaten = vErgebnis.ergebnisKonsultation.konsultationsDaten
                            WriteLogFile("konsultation  " & ObjectDumper.Dump(vKonsu, 6, 2, " "c))

                            Dim vAngehoeriger As KSE.svPersonV2 = vKonsu.angehoerigenDaten
                            Dim vVersicherter As KSE.svPersonV2 = vKonsu.versichertenDaten
                            Dim TmpDataSet As DataSet = Nothing
                            Dim vPatNr As Integer = 0
                            Dim vGebDatum As Integer = 0
                            Dim vSvnr As String = ""
                            Dim vAngPatNr As Integer = 0
                            Dim vAngGebDatum As Integer = 0
                            Dim vAngSvnr As String = ""
                            Dim vJahr As Integer = 0
                            Dim vSql As String = ""

                            ' A receipt with status "2" or "STORNIERT" is handed to
                            ' KonsultationLoeschen. None of the patient handling below runs for
                            ' it.
                            If vKonsu.konsultationsBeleg.status = "2" OrElse vKonsu.konsultationsBeleg.status = "STORNIERT" Then
                                KonsultationLoeschen(vKonsu)
                            Else
                                ' Without separate dependent data the insured person is treated as
                                ' the patient. Equal SV numbers then skip all dependent-specific
                                ' work below.
                                If vAngehoeriger Is Nothing AndAlso vVersicherter IsNot Nothing Then
                                    vAngehoeriger = vVersicherter
                                End If

                                ' The Check* calls run before the fields are read, and the checked
                                ' objects are written back into vKonsu for the saving and display
                                ' steps.
                                CheckKonsultation(vKonsu)
                                CheckPerson(vAngehoeriger)
                                CheckPerson(vVersicherter)
                                vKonsu.angehoerigenDaten = vAngehoeriger
                                vKonsu.versichertenDaten = vVersicherter

                                vPatNr = 0
                                vGebDatum = 0
                                vSvnr = vVersicherter.svNummer
                                vAngPatNr = 0
                                vAngGebDatum = 0
                                vAngSvnr = vAngehoeriger.svNummer
                                vJahr = 0

                                Dim vKassenNr As Integer
                                Dim vSvtName As String

                                'Geburtsdatum Versicherter
                                If IsObject(vVersicherter.geburtsdatum) AndAlso Len(vVersicherter.geburtsdatum) = 10 Then
                                    ' A 10-character date dd.MM.yyyy becomes an integer yyyymmdd.
                                    ' For example, "15.03.1985" gives 1985*10000 + 3*100 + 15 =
                                    ' 19850315.
                                    vGebDatum = Integer.Parse(Mid(vVersicherter.geburtsdatum, 7, 4)) * 10000 + Integer.Parse(Mid(vVersicherter.geburtsdatum, 4, 2)) * 100 + Integer.Parse(Strings.Left(vVersicherter.geburtsdatum, 2))
                                Else
                                    ' Without a usable date, the birth date is read from SV number
                                    ' characters 5-6 (day), 7-8 (month) and 9-10 (two-digit year),
                                    ' with the year first taken as 20xx.
                                    vJahr = 2000 + Integer.Parse(Mid(vVersicherter.svNummer, 9, 2))
                                    ' A year later than the current one moves back a century. For
                                    ' example, digits "150385" give 2085, which becomes 1985, and
                                    ' vGebDatum = 19850315.
                                    If vJahr > Now.Year Then
                                        vJahr = vJahr - 100
                                    End If
                                    vGebDatum = vJahr * 10000 + Integer.Parse(Mid(vVersicherter.svNummer, 7, 2)) * 100 + Integer.Parse(Mid(vVersicherter.svNummer, 5, 2))
                                End If

                                'Geburtsdatum Angehöriger
                                If IsObject(vAngehoeriger.geburtsdatum) AndAlso Len(vAngehoeriger.geburtsdatum) = 10 Then
                                    ' The same conversion and SV number fallback are used for the
                                    ' dependent.
                                    vAngGebDatum = Integer.Parse(Mid(vAngehoeriger.geburtsdatum, 7, 4)) * 10000 + Integer.Parse(Mid(vAngehoeriger.geburtsdatum, 4, 2)) * 100 + Integer.Parse(Strings.Left(vAngehoeriger.geburtsdatum, 2))
                                Else
                                    vJahr = 2000 + Integer.Parse(Mid(vAngehoeriger.svNummer, 9, 2))
                                    If vJahr > Now.Year Then
                                        vJahr = vJahr - 100
                                    End If
                                    vAngGebDatum = vJahr * 10000 + Integer.Parse(Mid(vAngehoeriger.svNummer, 7, 2)) * 100 + Integer.Parse(Mid(vAngehoeriger.svNummer, 5, 2))
                                End If

                                ' A dependent without a date gets one rebuilt from the integer.
                                ' 19850315 becomes "15.03.1985" through Mod 100, \100 Mod 100 and
                                ' \10000.
                                If vAngehoeriger.geburtsdatum Is Nothing OrElse Len(vAngehoeriger.geburtsdatum) = 0 Then
                                    vAngehoeriger.geburtsdatum = (vAngGebDatum Mod 100).ToString("00") & "." & ((vAngGebDatum \ 100) Mod 100).ToString("00") & "." & (vAngGebDatum \ 10000).ToString("0000")
                                End If

                                TmpDataSet = Nothing
                                ' The dependent gets a lookup of its own only when it is a
                                ' different person from the insured.
                                If vSvnr <> vAngSvnr Then
                                    ' Patients are matched on both birth date and SV number. The
                                    ' result is 0 for no match, the patnr for one match and -1 for
                                    ' several.
                                    vSql = "SELECT patnr FROM patienten WHERE patientgeburtsdatum=" & vAngGebDatum.ToString("#0") & " AND patientsvnr='" & Replace(vAngSvnr, "'", "''") & "' ORDER BY patnr"
                                    TmpDataSet = OpenRecordset(globalTempDB, vSql, 0)
                                    If NumberOfRecords(TmpDataSet) = 1 Then
                                        vAngPatNr = CInt(TmpDataSet.Tables(0).Rows(0).Item("patnr"))
                                    ElseIf NumberOfRecords(TmpDataSet) > 1 Then
                                        vAngPatNr = -1
                                    End If
                                    CloseRecordset(TmpDataSet)
                                End If

                                ' The same three-way lookup is done for the insured person.
                                vSql = "SELECT patnr FROM patienten WHERE patientgeburtsdatum=" & vGebDatum.ToString("#0") & " AND patientsvnr='" & Replace(vSvnr, "'", "''") & "' ORDER BY patnr"
                                TmpDataSet = OpenRecordset(globalTempDB, vSql, 0)
                                If NumberOfRecords(TmpDataSet) = 1 Then
                                    vPatNr = CInt(TmpDataSet.Tables(0).Rows(0).Item("patnr"))
                                ElseIf NumberOfRecords(TmpDataSet) > 1 Then
                                    vPatNr = -1
                                End If
                                CloseRecordset(TmpDataSet)

                                Threading.Thread.Sleep(0)
                                Threading.Thread.Sleep(50)
                                Threading.Thread.Sleep(0)

                                ' A new patient is created only for a separate dependent with no
                                ' match. A result of -1 from several matches creates nothing.
                                If vSvnr <> vAngSvnr And vAngPatNr = 0 Then
                                    vAngPatNr = PatientenAnlegen(vAngehoeriger, vAngGebDatum, 0)
                                End If

                                ' With no match the insured is created and linked to the
                                ' dependent's number. An existing insured gets the link recorded
                                ' through PatientenVersicherterAnlegen. vPatNr = -1 takes neither
                                ' branch.
                                If vSvnr <> "" And vPatNr = 0 Then
                                    vPatNr = PatientenAnlegen(vVersicherter, vGebDatum, vAngPatNr)
                                ElseIf vSvnr <> "" And vPatNr > 0 Then
                                    PatientenVersicherterAnlegen(vPatNr, vAngPatNr)
                                End If

                                ' Names are updated for both numbers, which may be 0 or -1 when no
                                ' single patient was found.
                                PatientenNamenAnpassen(vPatNr, vVersicherter)
                                PatientenNamenAnpassen(vAngPatNr, vAngehoeriger)

                                ' vKassenNr starts at 0 and is filled by
                                ' PatientenScheinDatenAktualisieren before KonsultationSpeichern
                                ' stores the consultation with it.
                                vKassenNr = 0
                                PatientenScheinDatenAktualisieren(vPatNr, vKonsu, vKassenNr)
                                KonsultationSpeichern(vPatNr, vKassenNr, vKonsu)

                                'Anzeige
                                vSvtName = vKonsu.konsultationsBeleg.leistungsSvtCode
                                ' The insurer code is replaced by its short name when
                                ' _svtPropertyList contains it. Otherwise the code itself is
                                ' shown.
                                For Each vSvt As FDAS.svtProperty In If(_svtPropertyList, New FDAS.svtProperty() {})
                                    If vSvt.code = vSvtName Then
                                        vSvtName = vSvt.kurzbezeichnung
                                        Exit For
                                    End If
                                Next

                                ' Example: code "X" and state "9" with a short name "K" show "X/9
                                ' K " followed by the state name from BundeslandFuerCode.
                                VersicherungTbx.Text = s(vKonsu.konsultationsBeleg.leistungsSvtCode) & "/" & s(vKonsu.konsultationsBeleg.bundeslandCode) & " " & vSvtName & " " & BundeslandFuerCode(vKonsu.konsultationsBeleg.bundeslandCode)

                                If IsObject(vKonsu.versichertenDaten) Then
                                    ' Any gender other than "M" is shown as "Frau". The title,
                                    ' names and birth date are trimmed together into one line.
                                    VersicherterTbx.Text = IIf(s(vKonsu.versichertenDaten.geschlecht) = "M", "Herr", "Frau") & " " & Trim(s(vKonsu.versichertenDaten.titelVorne) & " " & s(vKonsu.versichertenDaten.vorname) & " " & s(vKonsu.versichertenDaten.nachname) & ", " & s(vKonsu.versichertenDaten.geburtsdatum))
                                End If

                                If IsObject(vKonsu.angehoerigenDaten) Then
                                    AngehoerigerTbx.Text = IIf(s(vKonsu.angehoerigenDaten.geschlecht) = "M", "Herr", "Frau") & " " & Trim(s(vKonsu.angehoerigenDaten.titelVorne) & " " & s(vKonsu.angehoerigenDaten.vorname) & " " & s(vKonsu.angehoerigenDaten.nachname) & ", " & s(vKonsu.angehoerigenDaten.geburtsdatum))
                                End If

                                ' An anspruchsart of "S" is shown as "Sachleistungsberechtigt".
                                ' Any other value is shown as "Geldleistungsberechtigt".
                                AnspruchsArtTbx.Text = IIf(vKonsu.konsultationsBeleg.anspruchsart = "S", "Sachleistungsberechtigt", "Geldleistungsberechtigt")
                                DatumTbx.Text = s(vKonsu.konsultationsBeleg.behandlungsDatum) & " Bearbeitungsdatum:" & s(vKonsu.konsultationsBeleg.bearbeitungsDatum)
                                KonsultationTbx.Text = s(vKonsu.konsultationsBeleg.fachgebietsCode) & ", " & s(vKonsu.konsultationsBeleg.konsultationsartCode) & ", " & s(vKonsu.konsultationsBeleg.behandlungsfallCode) & ", " & s(vKonsu.konsultationsBeleg.bezugsBereich)
                                ' An exemption counts only when its Specified flag is also set.
                                ' Otherwise the field stays empty.
                                KostenanteilBefreitTbx.Text = IIf(vKonsu.konsultationsBeleg.kostenanteilbefreitSpecified AndAlso vKonsu.konsultationsBeleg.kostenanteilbefreit, "Befreit", "")
                                RezeptgebuehrBefreitTbx.Text = IIf(vKonsu.konsultationsBeleg.rezeptgebbefreitSpecified AndAlso vKonsu.konsultationsBeleg.rezeptgebbefreit, "Befreit", "")

                                ' Other modules are notified only for a single known patient.
                                ' Duplicates (-1) and unresolved cases (0) are skipped. The
                                ' commands go in order to WZIM (add), KART (seek) and MAIN
                                ' (refresh), with pauses in between.
                                If vPatNr > 0 Then
                                    Threading.Thread.Sleep(200)
                                    SendeBefehl(globalMainForm, "WZIM", "ADD " & vPatNr.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                    Threading.Thread.Sleep(200)
                                    SendeBefehl(globalMainForm, "KART", "ECRDSEEK " & vPatNr.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                    Threading.Thread.Sleep(200)
                                    SendeBefehl(globalMainForm, "MAIN", "REFRESH", wfNormal, 0)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Resetting the boxes runs whenever a token was obtained, including after an error:
            ' back to "automatisch" and to the first real consultation type.
            KassenCbx.SelectedIndex = 0
            ' Index 1 assumes at least one consultation type exists beyond the placeholder, which
            ' the step-2 guard at the start of this handler implies.
            KonsulArtCbx.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Fetches a fresh card token in the same way as PruefenBtn_Click, finds the patient by SVNR,
    ''' then opens ERezeptAusstellen modally for that patient.
    ''' </summary>
    Private Async Sub RezeptAusstellen_Click(sender As Object, e As EventArgs) Handles RezeptAusstellen.Click
        Dim vCard As BaseCard
        ' Without a card known for this reader the handler returns before pausing the timer.
        If MeinKartenLeser = "" OrElse Not globalReaderCards.ContainsKey(MeinKartenLeser) Then
            Return
        End If
        ' The cached card is used only to pick the request body. The status response replaces it
        ' below.
        vCard = globalReaderCards(MeinKartenLeser)

        Dim TmpDataSet As DataSet = Nothing

        '--- Prüfen ob die Karte okay ist ----------------------------------------------------
        globalInTickEventAsyncAvoid = True
        ' globalInTickEventAsyncAvoid is set just above, so the timer pauses across the awaits.
        ' Each return below clears it again.
        Threading.Thread.Sleep(500)
        WriteLogFile("check " & MeinKartenLeser)
        ' Reader routing matches PruefenBtn_Click: CRS readers at their own IP, GINO readers on
        ' the gino path and all others through ginaHostIPAddress.
        If ginaUseCRS AndAlso globalCRSIpMaps.Count > 0 AndAlso globalCRSIpMaps.ContainsKey(MeinKartenLeser) Then
            WriteLogFile("globalCRSIpMaps " & MeinKartenLeser)

            Dim vLeser As ReaderEntry = globalCRSIpMaps(MeinKartenLeser)
            If vLeser Is Nothing Then
            Else
                WriteLogFile("globalCRSIpMaps check " & vLeser.ToString)
                Dim vRequest As String = Nothing

                ' Create a request using a URL that can receive a post.   
                Dim vHttpClient As New System.Net.Http.HttpClient
                Dim vResponse As System.Net.Http.HttpResponseMessage = Nothing
                Try
                    If vCard.cardType = "o-card" Then
                        vRequest = "{ ""svnr"":""" & SVNRTbx.Text & """ }"
                    Else
                        vRequest = "{ ""vpnr"":""" & globalVPNr & """ }"
                    End If

                    Dim vUrlToSend As String = "https://" & vLeser.ip & "/lanccr/v1/" & MeinKartenLeser & "/status"
                    If vLeser.type = "GINO" Then
                        vUrlToSend = "https://" & vLeser.ip & "/gino/v2/status"
                    End If
                    WriteLogFile("send " & vUrlToSend & " " & vRequest)
                    ' The handler yields here and resumes on the UI thread after the reader
                    ' answers.
                    vResponse = Await vHttpClient.PostAsync(vUrlToSend, New System.Net.Http.StringContent(vRequest, System.Text.Encoding.UTF8, "application/json"))

                    If IsObject(vResponse) Then
                        ' A response with an empty body leaves vCard Nothing, which ends the
                        ' handler with a beep.
                        vCard = Nothing
                        Dim vResponseString As String = Await vResponse.Content.ReadAsStringAsync()
                        If Not String.IsNullOrWhiteSpace(vResponseString) Then
                            vCard = New BaseCard(vResponseString)
                        End If
                    End If

                    '----------------------------------------------------------------------------------------------------
                    vHttpClient.Dispose()
                    vHttpClient = Nothing
                    '----------------------------------------------------------------------------------------------------
                Catch ex As Exception
                    '----------------------------------------------------------------------------------------------------
                    WriteLogFile("check NOT OK on " & MeinKartenLeser)
                    ' On failure the cached card stays in vCard, or Nothing if the response had
                    ' already arrived.
                    ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                    '----------------------------------------------------------------------------------------------------

                Finally
                    If vResponse IsNot Nothing Then vResponse.Dispose()
                    If vHttpClient IsNot Nothing Then vHttpClient.Dispose()
                End Try
            End If
        Else
            ' Fallback path through ginaHostIPAddress, with the reader name in the URL.
            Dim vRequest As String = Nothing

            ' Create a request using a URL that can receive a post.   
            Dim vHTTPClient As New System.Net.Http.HttpClient
            Dim vResponse As System.Net.Http.HttpResponseMessage = Nothing
            Try
                If vCard.cardType = "o-card" Then
                    vRequest = "{ ""svnr"":""" & SVNRTbx.Text & """ }"
                Else
                    vRequest = "{ ""vpnr"":""" & globalVPNr & """ }"
                End If

                Dim vUrlToSend As String = "https://" & ginaHostIPAddress & "/lanccr/v1/" & MeinKartenLeser & "/status"
                WriteLogFile("send " & vUrlToSend & " " & vRequest)
                vResponse = Await vHTTPClient.PostAsync(vUrlToSend, New System.Net.Http.StringContent(vRequest, System.Text.Encoding.UTF8, "application/json"))

                If IsObject(vResponse) Then
                    vCard = Nothing
                    Dim vResponseString As String = Await vResponse.Content.ReadAsStringAsync()
                    If Not String.IsNullOrWhiteSpace(vResponseString) Then
                        vCard = New BaseCard(vResponseString)
                    End If
                End If

                '----------------------------------------------------------------------------------------------------
                vHTTPClient.Dispose()
                vHTTPClient = Nothing
                '----------------------------------------------------------------------------------------------------
            Catch ex As Exception
                '----------------------------------------------------------------------------------------------------
                WriteLogFile("check NOT OK on " & MeinKartenLeser)
                ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                '----------------------------------------------------------------------------------------------------

            Finally
                If vResponse IsNot Nothing Then vResponse.Dispose()
                If vHTTPClient IsNot Nothing Then vHTTPClient.Dispose()
            End Try
        End If


        ' A token is required before any patient lookup or prescription.
        If vCard Is Nothing OrElse String.IsNullOrWhiteSpace(vCard.cardToken) Then
            Beep()
            globalInTickEventAsyncAvoid = False
            Return
        End If

        '-----------
        Dim vStr As String = ""
        vStr = vStr & "SELECT patnr"
        vStr = vStr & "  FROM Patienten"
        vStr = vStr & " WHERE patientsvnr='" & Replace(SVNRTbx.Text, "'", "''") & "'"
        TmpDataSet = OpenRecordset(globalTempDB, vStr, 0)
        ' As in RezeptSuchen_Click, exactly one patient must carry the SVNR in the box.
        If NumberOfRecords(TmpDataSet) <> 1 Then
            MsgBox("Leider gibt es keinen oder zwei oder mehrere Patienten mit der SVNR " & SVNRTbx.Text & "!")
            Beep()
            globalInTickEventAsyncAvoid = False
            Return
        End If

        ' The matched patient number is passed to the prescription form.
        _patnr = CInt(TmpDataSet.Tables(0).Rows(0).Item("patnr"))
        '-----------

        Dim vCalled As ERezeptAusstellen = New ERezeptAusstellen
        ' The prescription form gets the dialog, the ordination and the specialty of this dialog.
        vCalled.PatNr = _patnr
        vCalled.MeineDialogId = _MeineDialogId
        vCalled.MeineOrdiId = _MeineOrdiId
        vCalled.Fachgebiet = _MeinFachgebietId
        ' The token is passed only for an e-card. For an o-card, CardToken is not set here.
        If vCard.cardType = "e-card" Then
            vCalled.CardToken = vCard.cardToken
        End If
        ' The modal form blocks here. The data set is closed and the timer released only after it
        ' returns.
        vCalled.ShowDialog()
        vCalled.Dispose()

        CloseRecordset(TmpDataSet)

        globalInTickEventAsyncAvoid = False
    End Sub

End Class
