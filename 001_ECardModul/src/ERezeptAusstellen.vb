' Implements a prescription-entry dialog. Setting PatNr loads the patient, the insuring person and
' the fund from the local database into labels and fields. The user then searches medicines
' through the REZ2 service and adds the chosen ones, with per-time-of-day quantities, to an
' in-memory list of verordnung objects shown in VerordnungenListView. The issue button bundles
' that list with the card token or SVNR, the fund code and the prescriber, and sends it with
' eRezeptSpeichern; a returned rezId leads to a stored consultation and a printout. _loadingForm
' is raised around programmatic control changes so the dosage combo handler ignores them, and
' MeineDialogId must be set before searching or issuing because both service calls pass it.
Imports System.ServiceModel
Imports ECardModul.FDAS
Imports ECardModul.REZ2

Public Class ERezeptAusstellen
    ''' <summary>
    ''' True while code itself is changing controls; DosierungComboBox_SelectedIndexChanged does
    ''' nothing while it is set.
    ''' </summary>
    Private _loadingForm As Boolean
    Private _patnr As Integer
    Private _versnr As Integer
    Private _patsvnr As String
    ''' <summary>
    ''' SVNR of the insuring person, filled only when versicherternr points to a different patient
    ''' whose row is found; otherwise it keeps its earlier value.
    ''' </summary>
    Private _parentsvnr As String
    Private _kassenr As Integer
    ''' <summary>
    ''' The setter queries Patienten, then the insuring patient, then Kassen, and writes the results
    ''' into the info labels and the _patsvnr, _versnr, _parentsvnr and _kassenr fields that
    ''' AusstellenButton_Click reads later.
    ''' </summary>
    Public Property PatNr As Integer
        Get
            Return _patnr
        End Get
        Set(value As Integer)
            _patnr = value
            ' The caller's flag is saved and restored rather than reset to False, so setting PatNr
            ' while another routine holds the flag does not clear it early.
            Dim saveLoad As Boolean = _loadingForm
            _loadingForm = True
            ' Patientendaten laden
            Dim sql As String
            sql = ""
            sql &= "SELECT *"
            sql &= " FROM Patienten"
            sql &= " WHERE patnr=" & PatNr
            ' Patientendaten versichertendaten und kassendaten aufbereiten
            patientDS = OpenRecordset(globalTempDB, sql, 0)
            ' Labels and fields are filled only when exactly one row matches; with zero or several
            ' rows, every label and field keeps its previous content.
            If NumberOfRecords(patientDS) = 1 Then
                Dim infoTxt As String
                infoTxt = ""
                infoTxt &= patientDS.Tables(0).Rows(0).Item("patientvorname").ToString & ", "
                infoTxt &= patientDS.Tables(0).Rows(0).Item("patientnachname").ToString & ", "
                infoTxt &= patientDS.Tables(0).Rows(0).Item("patientsvnr").ToString & ", "
                infoTxt &= patientDS.Tables(0).Rows(0).Item("scheintyp").ToString
                _patsvnr = patientDS.Tables(0).Rows(0).Item("patientsvnr").ToString
                Me.PatientInfoLabel.Text = infoTxt
                ' The default text stays unless a distinct insuring person is found below.
                Me.VersInfoLabel.Text = "Selbstversichert"
                Me.KasseInfoLabel.Text = ""
                _versnr = patientDS.Tables(0).Rows(0).Item("versicherternr")
                ' versicherternr equal to the patient's own number, or 0, means self-insured.
                ' Example: patnr 17 with versicherternr 17 skips this block; versicherternr 42
                ' loads patient 42 into VersInfoLabel.
                If Not _versnr = _patnr AndAlso Not _versnr = 0 Then
                    ' versicherten anzeigen
                    sql = "SELECT *"
                    sql &= " FROM Patienten"
                    sql &= " WHERE patnr=" & _versnr
                    versichertDS = OpenRecordset(globalTempDB, sql, 0)
                    If NumberOfRecords(versichertDS) = 1 Then
                        infoTxt = ""
                        infoTxt &= versichertDS.Tables(0).Rows(0).Item("patientvorname").ToString & ", "
                        infoTxt &= versichertDS.Tables(0).Rows(0).Item("patientnachname").ToString & ", "
                        infoTxt &= versichertDS.Tables(0).Rows(0).Item("patientsvnr").ToString & ", "
                        infoTxt &= versichertDS.Tables(0).Rows(0).Item("scheintyp").ToString
                        Me.VersInfoLabel.Text = infoTxt
                        _parentsvnr = versichertDS.Tables(0).Rows(0).Item("patientsvnr").ToString
                    End If
                End If
                ' Kassendaten holen
                _kassenr = patientDS.Tables(0).Rows(0).Item("kassenr")
                kassaDS = OpenRecordset(globalTempDB, "SELECT * FROM Kassen WHERE kassenr=" & _kassenr, 0)
                If NumberOfRecords(kassaDS) = 1 Then
                    Me.KasseInfoLabel.Text = "" & kassaDS.Tables(0).Rows(0).Item("kassenr") & " " & kassaDS.Tables(0).Rows(0).Item("abrechnungscode") & " " & kassaDS.Tables(0).Rows(0).Item("kuerzel") & " " & kassaDS.Tables(0).Rows(0).Item("beschreibung")
                    ' AusstellenButton_Click sends this label's text as kvt, so the label doubles
                    ' as storage for the request.
                    Me.KassaCodeLabel.Text = "" & kassaDS.Tables(0).Rows(0).Item("abrechnungscode")

                End If
            End If
            _loadingForm = saveLoad
        End Set
    End Property
    Private _SchrittImDialog As Integer = 0
    Private _MeineDialogId As String = ""
    ''' <summary>
    ''' Passed as the first argument to both medikamentenSuche and eRezeptSpeichern.
    ''' </summary>
    Public Property MeineDialogId As String
        Get
            Return _MeineDialogId
        End Get
        Set(value As String)
            _MeineDialogId = value
        End Set
    End Property
    Private _MeineOrdiId As String = ""
    Public Property MeineOrdiId As String
        Get
            Return _MeineOrdiId
        End Get
        Set(value As String)
            _MeineOrdiId = value
        End Set
    End Property
    Private _MeinKartenLeser As String = ""
    Private _AktuelleKarte As String
    Private _svtPropertyList As FDAS.svtProperty() = Nothing
    Private _patnrKasse As Integer
    Private _patnrKasseKvt As String
    Private _cardToken As String
    ''' <summary>
    ''' When non-blank, the request identifies the patient by this token instead of by SVNR.
    ''' </summary>
    Public Property CardToken As String
        Get
            Return _cardToken
        End Get
        Set(value As String)
            _cardToken = value
        End Set
    End Property
    Private _fachgebiet As String
    Public Property Fachgebiet As String
        Get
            Return _fachgebiet
        End Get
        Set(value As String)
            _fachgebiet = value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilt from scratch on every issue click.
    ''' </summary>
    Dim eRezeptBody As REZ2.eRezeptErfassung
    Dim patientDS As DataSet = Nothing
    Dim versichertDS As DataSet = Nothing
    Dim kassaDS As DataSet = Nothing
    ''' <summary>
    ''' Search results in the same order as the list box rows, so HinzufuegenButton_Click maps the
    ''' selected row index straight into this list.
    ''' </summary>
    Dim medikamentSuche As List(Of REZ2.arzneimittel)
    ''' <summary>
    ''' Kept in step with VerordnungenListView: entry i here is row i there, which
    ''' EntfernenButton_Click relies on when it removes by index.
    ''' </summary>
    Dim verordnungenListe As List(Of REZ2.verordnung)

    Private Sub ERezeptAusstellen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _loadingForm = True
        ' form zentrieren

        Me.CenterToScreen()
        ' Other handlers assume this list exists, so the form must be loaded before any button is
        ' used.
        verordnungenListe = New List(Of REZ2.verordnung)
        Me.MedikamenteListBox.Items.Clear()
        Me.MedikamenteListBox.Enabled = False
        _loadingForm = False
    End Sub

    ''' <summary>
    ''' Closes the recordsets and hides the form with Abort; the form is hidden, not disposed, so
    ''' the caller can still read it.
    ''' </summary>
    Private Sub AbbrechenButton_Click(sender As Object, e As EventArgs) Handles AbbrechenButton.Click
        If IsObject(patientDS) Then CloseRecordset(patientDS)
        If IsObject(kassaDS) Then CloseRecordset(kassaDS)
        If IsObject(versichertDS) Then CloseRecordset(versichertDS)
        Me.DialogResult = DialogResult.Abort
        Me.Hide()
    End Sub

    Private Sub AusstellenButton_Click(sender As Object, e As EventArgs) Handles AusstellenButton.Click
        ' Nothing happens unless at least one verordnung has been added.
        If Me.verordnungenListe.Count > 0 Then
            eRezeptBody = New REZ2.eRezeptErfassung
            ' The request carries either the card token or the patient's SVNR, never both.
            If Not String.IsNullOrWhiteSpace(_cardToken) Then
                eRezeptBody.cardToken = CardToken
            Else
                eRezeptBody.svnr = _patsvnr
            End If
            ' Uses the same self-insured test as the PatNr setter, plus a non-empty _parentsvnr,
            ' before adding the derived SVNR.
            If Not Me._patnr = Me._versnr AndAlso Not Me._versnr = 0 AndAlso Not String.IsNullOrEmpty(Me._parentsvnr) Then
                eRezeptBody.svnrAbgeleitet = Me._parentsvnr
            End If
            eRezeptBody.fachgebiet = Fachgebiet
            ' The birth date is stored as an integer yyyymmdd. Example: 19850423 gives 23 from Mod
            ' 100, 4 from (\100) Mod 100 and 1985 from \10000, so the text is "23.04.1985".
            Dim pdate As Integer = patientDS.Tables(0).Rows(0).Item("patientgeburtsdatum")
            Dim datetxt As String
            datetxt = "" & (pdate Mod 100).ToString("00") & "." & ((pdate \ 100) Mod 100).ToString("00") & "." & (pdate \ 10000).ToString("0000")

            eRezeptBody.verordnungen = verordnungenListe.ToArray
            eRezeptBody.kvt = KassaCodeLabel.Text

            eRezeptBody.verschreibenderArzt = globalVPNr
            ' Rezeptart is "P" when the private checkbox is ticked and "K" otherwise.
            eRezeptBody.rezeptart = IIf(PrivatRezeptCbx.Checked, "P", "K")
            Dim eRezeptResponse As REZ2.eRezeptVerordner = Nothing
            Dim rezServClient As New REZ2.RezServiceClient

            ' The full request is dumped to the log before it is sent.
            WriteLogFile("REZEPT " & ObjectDumper.Dump(eRezeptBody, 8, 2, " "c), "AusstellenButton_Click", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 192)

            Try
                ' Only a non-blank rezId leads to the consultation being stored and printed; it is
                ' uppercased first so both calls get the same form.
                eRezeptResponse = rezServClient.eRezeptSpeichern(MeineDialogId, eRezeptBody, False)
                If Not String.IsNullOrWhiteSpace(eRezeptResponse.rezId) Then
                    eRezeptResponse.rezId = eRezeptResponse.rezId.ToUpper
                    KonsultationSpeichern(PatNr, _kassenr, eRezeptResponse)
                    RezeptDrucken(eRezeptResponse)
                End If
            Catch ex1 As FaultException(Of REZ2.dialogExceptionContent)
                MessageBox.Show("Exception " & ex1.Detail.code & " " & ex1.Detail.message)
                WriteLogFile("Exception " & ex1.Message & ObjectDumper.Dump(ex1, 6, 2, " "c), 8, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 210)

            Catch ex1 As FaultException(Of REZ2.rezExceptionContent)
                MessageBox.Show("Exception " & ex1.Detail.code & " " & ex1.Detail.message)
                WriteLogFile("Exception " & ex1.Message & ObjectDumper.Dump(ex1, 6, 2, " "c), 8, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 213)
            Catch ex As Exception
                MessageBox.Show("Exception " & ex.Message)
                WriteLogFile("Exception " & ex.Message & ObjectDumper.Dump(ex, 6, 2, " "c), "AusstellenButton_Click", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 216)
            End Try

            ' Any non-Nothing response closes the dialog with OK, including one with a blank rezId
            ' or one received before a later call in the Try threw.
            If Not eRezeptResponse Is Nothing Then
                If IsObject(patientDS) Then CloseRecordset(patientDS)
                If IsObject(kassaDS) Then CloseRecordset(kassaDS)
                If IsObject(versichertDS) Then CloseRecordset(versichertDS)
                Me.DialogResult = DialogResult.OK
                Me.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the search inputs and every verordnung, clearing both the list and the view so they
    ''' stay in step.
    ''' </summary>
    Private Sub LeerenButton_Click(sender As Object, e As EventArgs) Handles LeerenButton.Click
        _loadingForm = True
        Me.MedSucheText.Text = ""
        Me.MedikamenteListBox.Items.Clear()
        Me.MedikamenteListBox.Enabled = False
        Me.MedikamentNurTagesbedarfCheckBox.Checked = False
        Me.MedikamentMIRCheckBox.Checked = False
        Me.MedikamentAnmerkungText.Text = ""

        Me.VerordnungenListView.Items.Clear()
        Me.verordnungenListe.Clear()
        _loadingForm = False
    End Sub

    Private Sub MedSuchenButten_Click(sender As Object, e As EventArgs) Handles MedSuchenButten.Click
        Dim meds As String = Me.MedSucheText.Text
        ' A blank entry only refocuses the box and beeps.
        If String.IsNullOrWhiteSpace(meds) Then
            Me.MedSucheText.Focus()
            Beep()
            Exit Sub
        End If
        meds = meds.Trim
        ' The trimmed term needs at least three characters. Example: "  ab " trims to "ab", length
        ' 2, and is rejected.
        If meds.Length < 3 Then
            Me.MedSucheText.Focus()
            Beep()
            Exit Sub
        End If
        Dim RezClient As New REZ2.RezServiceClient
        Me.MedikamenteListBox.Items.Clear()
        medikamentSuche = New List(Of REZ2.arzneimittel)
        Try
            WriteLogFile("B", "MedSuchenButten_Click", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 280)
            ' The interaction checkbox is passed as the last argument; the second and fourth
            ' arguments are Nothing.
            Dim retArr() As REZ2.arzneimittel = RezClient.medikamentenSuche(_MeineDialogId, Nothing, meds, Nothing, MedikamentWechselWirksamCheckBox.Checked)
            WriteLogFile("C", "MedSuchenButten_Click", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 282)

            If IsObject(retArr) AndAlso retArr.Count > 0 Then
                Dim count As Integer = 0
                For Each m As REZ2.arzneimittel In retArr
                    medikamentSuche.Add(m)
                    WriteLogFile("Mittel " & ObjectDumper.Dump(m, 6, 2, " "c), "MedSuchenButten_Click", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 288)
                    Me.MedikamenteListBox.Items.Add(m.handelsname & " | " & m.packungseinheit & " | " & m.packungsgroesse & " | " & m.pzn)
                    count += 1
                    ' count rises after each add, so the loop stops after the 21st medicine and
                    ' appends "++++". The list box then has 22 rows, but medikamentSuche holds
                    ' only 21 entries.
                    If count > 20 Then
                        Me.MedikamenteListBox.Items.Add("++++")
                        Exit For
                    End If
                Next
                If count > 0 Then
                    Me.MedikamenteListBox.SelectedIndex = 0
                    ' This runs with _loadingForm False, so the combo handler fires; index 0 there
                    ' clears and disables MengenArtTxt and MedMengeTxt.
                    Me.DosierungComboBox.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler " & ex.HResult.ToString("x8") & " " & ex.Message, MsgBoxStyle.Critical)
            WriteLogFile("Exception " & ObjectDumper.Dump(ex, 6, 2, " "c), "MedSuchenButten_Click", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ERezeptAusstellen.vb", 303)
        End Try
        ' The list box is enabled even after an error or an empty result, and the inputs are then
        ' reset under the flag.
        Me.MedikamenteListBox.Enabled = True
        _loadingForm = True
        Me.MedSucheText.Text = ""
        Me.MedikamentWechselWirksamCheckBox.Checked = False
        Me.MedikamentWechselWirksamCheckBox.Checked = False
        Me.MedikamentNurTagesbedarfCheckBox.Checked = False
        Me.MedikamentMIRCheckBox.Checked = False
        Me.MedikamentAnmerkungText.Text = ""
        Me.MengeACMtxt.Text = ""
        Me.MengeACDtxt.Text = ""
        Me.MengeACVtxt.Text = ""
        Me.MengeHStxt.Text = ""
        _loadingForm = False

    End Sub

    Private Sub EntfernenButton_Click(sender As Object, e As EventArgs) Handles EntfernenButton.Click
        ' auswahl in liste entfernen
        If Me.VerordnungenListView.Items.Count > 0 AndAlso Me.VerordnungenListView.SelectedIndices.Count > 0 Then
            ' Only the first selected row is removed, even if several are selected.
            Dim sel As Integer = Me.VerordnungenListView.SelectedIndices.Item(0)
            If sel >= 0 Then
                Dim i As Integer
                _loadingForm = True
                Me.verordnungenListe.RemoveAt(sel)
                ' listview neu füllen 
                Me.VerordnungenListView.Items.Clear()
                i = 1
                For Each eliste In Me.verordnungenListe
                    Dim viewitem As New ListViewItem(i.ToString)
                    viewitem.SubItems.Add(eliste.pzn)
                    viewitem.SubItems.Add(eliste.handelsname)
                    Dim dosisName As String = ""
                    If IsObject(eliste.einnahmeregel) Then
                        If IsObject(eliste.einnahmeregel.einzelDosierungen) Then
                            ' The dose column joins each menge with "-". Example: morning 1 and
                            ' evening 2 gives "1-2".
                            For Each dos In eliste.einnahmeregel.einzelDosierungen
                                If dosisName <> "" Then dosisName &= "-"
                                dosisName &= dos.dosis.menge
                            Next
                        End If
                    End If
                    viewitem.SubItems.Add(dosisName)
                    viewitem.SubItems.Add(eliste.anmerkungen)
                    Me.VerordnungenListView.Items.Add(viewitem)
                    i += 1
                Next
                ' textfelder und liste leeren
                Me.MedSucheText.Text = ""
                Me.MedikamentWechselWirksamCheckBox.Checked = False
                Me.MedikamenteListBox.Items.Clear()
                Me.MedikamenteListBox.Enabled = False
                Me.MedikamentNurTagesbedarfCheckBox.Checked = False
                Me.MedikamentMIRCheckBox.Checked = False
                Me.MedikamentAnmerkungText.Text = ""
                Me.MengeACMtxt.Text = ""
                Me.MengeACDtxt.Text = ""
                Me.MengeACVtxt.Text = ""
                Me.MengeHStxt.Text = ""
                _loadingForm = False
            End If
        End If
    End Sub

    Private Sub HinzufuegenButton_Click(sender As Object, e As EventArgs) Handles HinzufuegenButton.Click
        ' The upper bound excludes the "++++" row, whose index equals medikamentSuche.Count.
        If Me.MedikamenteListBox.SelectedIndex >= 0 AndAlso Me.MedikamenteListBox.SelectedIndex < medikamentSuche.Count Then
            Dim med As REZ2.arzneimittel = medikamentSuche(Me.MedikamenteListBox.SelectedIndex)
            Dim verord As New REZ2.verordnung
            verord.anmerkungen = Me.MedikamentAnmerkungText.Text
            verord.pzn = med.pzn
            verord.handelsname = med.handelsname
            ' Every verordnung gets heilmittelart "ASP" and packungsanzahl "1".
            verord.heilmittelart = "ASP"
            verord.packungsanzahl = "1"
            Select Case DosierungComboBox.SelectedIndex
                Case 1, 2
                Case 3, 4

            End Select

            ' einnahmeregel is created only when at least one quantity field has text; otherwise
            ' it stays Nothing and the view shows an empty dose.
            If Not String.IsNullOrWhiteSpace(Me.MengeACMtxt.Text) OrElse Not String.IsNullOrWhiteSpace(Me.MengeACDtxt.Text) OrElse
            Not String.IsNullOrWhiteSpace(Me.MengeACVtxt.Text) OrElse Not String.IsNullOrWhiteSpace(Me.MengeHStxt.Text) Then
                verord.einnahmeregel = New REZ2.dosierung
                ' The upper bound is the number of filled fields minus one. Example: morning and
                ' evening filled gives 2 - 1 = 1, so indices 0 to 1.
                Dim einnArray(0 To 0 + IIf(String.IsNullOrWhiteSpace(Me.MengeACMtxt.Text), 0, 1) + IIf(String.IsNullOrWhiteSpace(Me.MengeACDtxt.Text), 0, 1) + IIf(String.IsNullOrWhiteSpace(Me.MengeACVtxt.Text), 0, 1) + IIf(String.IsNullOrWhiteSpace(Me.MengeHStxt.Text), 0, 1) - 1) As REZ2.einzeldosierung
                ' z is the next free slot, so filled fields are packed without gaps in the order
                ' ACM, ACD, ACV, HS. Example: morning "1" and evening "2" put ACM at 0 and ACV at
                ' 1.
                Dim z As Integer = 0
                If Not String.IsNullOrWhiteSpace(Me.MengeACMtxt.Text) Then
                    einnArray(z) = New REZ2.einzeldosierung
                    einnArray(z).dosis = New REZ2.dosis
                    einnArray(z).dosis.mengenart = "Stück"
                    ' The quantity is the trimmed text, not parsed, so any text passes through to
                    ' the service.
                    einnArray(z).dosis.menge = IIf(String.IsNullOrWhiteSpace(Me.MengeACMtxt.Text), "0", Me.MengeACMtxt.Text.Trim)
                    einnArray(z).einnahmezeitpunkt = New REZ2.code
                    einnArray(z).einnahmezeitpunkt.code1 = "ACM"
                    einnArray(z).einnahmezeitpunkt.codesystem = "2.16.840.1.113883.5.139"
                    einnArray(z).einnahmezeitpunkt.displayname = "Morgens"
                    z += 1
                End If
                If Not String.IsNullOrWhiteSpace(Me.MengeACDtxt.Text) Then
                    einnArray(z) = New REZ2.einzeldosierung
                    einnArray(z).dosis = New REZ2.dosis
                    einnArray(z).dosis.mengenart = "Stück"
                    einnArray(z).dosis.menge = IIf(String.IsNullOrWhiteSpace(Me.MengeACDtxt.Text), "0", Me.MengeACDtxt.Text.Trim)
                    einnArray(z).einnahmezeitpunkt = New REZ2.code
                    einnArray(z).einnahmezeitpunkt.code1 = "ACD"
                    einnArray(z).einnahmezeitpunkt.codesystem = "2.16.840.1.113883.5.139"
                    einnArray(z).einnahmezeitpunkt.displayname = "Mittags"
                    z += 1
                End If
                If Not String.IsNullOrWhiteSpace(Me.MengeACVtxt.Text) Then
                    einnArray(z) = New REZ2.einzeldosierung
                    einnArray(z).dosis = New REZ2.dosis
                    einnArray(z).dosis.mengenart = "Stück"
                    einnArray(z).dosis.menge = IIf(String.IsNullOrWhiteSpace(Me.MengeACVtxt.Text), "0", Me.MengeACVtxt.Text.Trim)
                    einnArray(z).einnahmezeitpunkt = New REZ2.code
                    einnArray(z).einnahmezeitpunkt.code1 = "ACV"
                    einnArray(z).einnahmezeitpunkt.codesystem = "2.16.840.1.113883.5.139"
                    einnArray(z).einnahmezeitpunkt.displayname = "Abends"
                    z += 1
                End If
                ' HS is the last slot, so z is not advanced afterwards.
                If Not String.IsNullOrWhiteSpace(Me.MengeHStxt.Text) Then
                    einnArray(z) = New REZ2.einzeldosierung
                    einnArray(z).dosis = New REZ2.dosis
                    einnArray(z).dosis.mengenart = "Stück"
                    einnArray(z).dosis.menge = IIf(String.IsNullOrWhiteSpace(Me.MengeHStxt.Text), "0", Me.MengeHStxt.Text.Trim)
                    einnArray(z).einnahmezeitpunkt = New REZ2.code
                    einnArray(z).einnahmezeitpunkt.code1 = "HS"
                    einnArray(z).einnahmezeitpunkt.codesystem = "2.16.840.1.113883.5.139"
                    einnArray(z).einnahmezeitpunkt.displayname = "Nachts"
                End If

                verord.einnahmeregel.einzelDosierungen = einnArray

            End If


            verordnungenListe.Add(verord)

            ' The count after the add is the new row's 1-based number, matching its 0-based index
            ' in verordnungenListe plus one.
            Dim pos As Integer = verordnungenListe.Count
            Dim viewitem As New ListViewItem(pos.ToString)
            viewitem.SubItems.Add(verord.pzn)
            viewitem.SubItems.Add(verord.handelsname)
            Dim dosistxt As String = ""
            If IsObject(verord.einnahmeregel) Then
                If IsObject(verord.einnahmeregel.einzelDosierungen) Then
                    pos = 0
                    For Each ed As REZ2.einzeldosierung In verord.einnahmeregel.einzelDosierungen
                        If dosistxt <> "" Then dosistxt &= "-"
                        dosistxt &= ed.dosis.menge
                    Next

                End If
            End If
            viewitem.SubItems.Add(dosistxt)
            viewitem.SubItems.Add(verord.anmerkungen)
            Me.VerordnungenListView.Items.Add(viewitem)
            ' Medisuchtext leeren Medikmentliste entfernen checkboxes runter
            ' textfelder und liste leeren
            _loadingForm = True
            Me.MedSucheText.Text = ""
            Me.MedikamentWechselWirksamCheckBox.Checked = False
            Me.MedikamenteListBox.Items.Clear()
            Me.MedikamenteListBox.Enabled = False
            Me.MedikamentNurTagesbedarfCheckBox.Checked = False
            Me.MedikamentMIRCheckBox.Checked = False
            Me.MedikamentAnmerkungText.Text = ""
            Me.MengeACMtxt.Text = ""
            Me.MengeACDtxt.Text = ""
            Me.MengeACVtxt.Text = ""
            Me.MengeHStxt.Text = ""
            _loadingForm = False
        End If
    End Sub

    ''' <summary>
    ''' Both branches clear MengenArtTxt and MedMengeTxt; any index above 0 enables them for input,
    ''' while index 0 or none (-1) disables them.
    ''' </summary>
    Private Sub DosierungComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DosierungComboBox.SelectedIndexChanged
        If Not _loadingForm Then
            _loadingForm = True
            If Me.DosierungComboBox.SelectedIndex > 0 Then
                Me.MengenArtTxt.Text = ""
                Me.MedMengeTxt.Text = ""
                Me.MengenArtTxt.Enabled = True
                Me.MedMengeTxt.Enabled = True
            Else
                Me.MengenArtTxt.Text = ""
                Me.MedMengeTxt.Text = ""
                Me.MengenArtTxt.Enabled = False
                Me.MedMengeTxt.Enabled = False
            End If
            _loadingForm = False
        End If

    End Sub
End Class
