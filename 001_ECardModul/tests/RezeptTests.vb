Imports System.Data
Imports System.Diagnostics
Imports System.Windows.Forms

' e-prescriptions through the module's windows and its WCF client REZ2 against the appliance's
' stand-in (see PraxisMitDialog in Praxis.vb). The client reads its endpoint from this
' assembly's App.config (https://127.0.0.1:8443, as the module's).
<Collection("Globals")>
Public Class RezeptTests
    Inherits PraxisMitDialog

    ' The module's own REZ2 client, as its windows make it.
    Private Function Rez() As Object
        Return Activator.CreateInstance(GetType(Globals).Assembly.GetType("ECardModul.REZ2.RezServiceClient"))
    End Function

    ' The text of a PDF (pdftotext from poppler-utils).
    Private Function PdfText(datei As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & datei & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub Ausstellen_ForAPatientKnownOnlyFromHerECard_StoresThePrescription_WritesItsKonsultationRowAndItsPdf()
        ' Mag. Sabine Huber's e-card in LESER3: the practice knows her only from it, as the card
        ' polling creates her (CheckAndCreatePatNr).
        Bediene("insert?reader=LESER3&card=huber")
        Dim ecard As BaseCard = Karte("{""vpnr"":""123456""}")
        Dim patnr As Integer = CheckAndCreatePatNr(ecard)
        Using fenster As New ERezeptAusstellen With {.PatNr = patnr, .MeineDialogId = dialogId, .MeineOrdiId = "ORD-1", .Fachgebiet = "21", .CardToken = ecard.cardToken}
            fenster.Show()
            Assert.Equal("Sabine, Huber, 2345050791, 0", Feld(fenster, "PatientInfoLabel").Text)
            ' More than 20 hits: the "++++" row after the 21st is no drug, so adding it adds nothing.
            Feld(fenster, "MedSucheText").Text = "ibu"
            Klick(fenster, "MedSuchenButten")
            Feld(fenster, "MedikamenteListBox").SelectedIndex = 21
            Assert.Equal("++++", Feld(fenster, "MedikamenteListBox").Text)
            Klick(fenster, "HinzufuegenButton")
            Assert.Empty(CType(Feld(fenster, "VerordnungenListView"), ListView).Items)
            Feld(fenster, "MedSucheText").Text = "aspirin"
            Klick(fenster, "MedSuchenButten")
            Assert.Equal("ASPIRIN 500MG TABL | ST | 20 | 3310001", Feld(fenster, "MedikamenteListBox").Text)
            Feld(fenster, "MengeACMtxt").Text = "1"
            Feld(fenster, "MengeHStxt").Text = "2"
            Feld(fenster, "MedikamentAnmerkungText").Text = "bei Schmerzen"
            Klick(fenster, "HinzufuegenButton")
            Klick(fenster, "AusstellenButton")
            Assert.Equal(DialogResult.OK, fenster.DialogResult)
        End Using

        Dim zeile As DataRow = Zeilen("SELECT * FROM konsultation")(0)
        Dim id As String = zeile("konsultationsid").ToString()
        Assert.Equal(patnr & " 0 RZ RZ 2345050791 " & id & " 123456", zeile("patnr") & " " & zeile("kassenr") & " " & zeile("konsultationsartcode") & " " & zeile("behandlungsfallcode") & " " & zeile("svnummer") & " " & zeile("txnnummer") & " " & zeile("vpnummer"))
        Assert.Equal(Date.Today, CDate(zeile("behandlungsdatum")))
        Dim pdf As String = PdfText(Directory.GetFiles(globalTempDirectory, "Rezept-" & id & "-*.pdf").Single())
        Assert.Contains("e-Rezept " & id, pdf)
        Assert.Contains("Patient: Mag. Sabine Huber", pdf)
        Assert.Contains("1 x ASPIRIN 500MG TABL", pdf)
        Assert.Contains("Dosierung: 1 Stück Morgens, 2 Stück Nachts", pdf)
        Dim gespeichert As Object = Rez().verordnerERezeptRezIdAbfragen(dialogId, id, False)
        Assert.Equal("3310001 bei Schmerzen", gespeichert.verordnungen(0).pzn & " " & gespeichert.verordnungen(0).anmerkungen)
    End Sub

    <Fact>
    Public Sub Stornieren_InTheOverview_CancelsAtTheAppliance_AndTheNextOverviewShowsTheCancelDate()
        ' A prescription for Franz Steiner (no e-card: by his SV number), as the o-card dialog issues it.
        Dim erfassung As New REZ2.eRezeptErfassung With {.svnr = "6789140470", .fachgebiet = "21", .kvt = "15", .rezeptart = "K", .verschreibenderArzt = globalVPNr,
            .verordnungen = {New REZ2.verordnung With {.pzn = "3310003", .handelsname = "PARACETAMOL GENERICON 500MG TABL", .heilmittelart = "ASP", .packungsanzahl = "1"}}}
        Dim id As String = Rez().eRezeptSpeichern(dialogId, erfassung, False).rezId
        Dim heute As String = Date.Today.ToString("dd.MM.yyyy")
        Dim suche As Object = Rez().selbsterstellteERezepteSuchen(dialogId, New REZ2.suchkriterienSelbsterstellteRezepte With {.von = heute, .bis = heute, .ordinationsId = "ORD-1", .svnr = "6789140470"})

        Using liste As New ERezepteUebersicht With {.MeineDialogId = dialogId, .Results = suche}
            liste.Show()
            Dim zeilen As ListView.ListViewItemCollection = CType(Feld(liste, "RezeptListView"), ListView).Items
            Dim zeile As ListViewItem = zeilen.Cast(Of ListViewItem).Single(Function(z) z.SubItems(1).Text = id)
            Assert.Equal("PARACETAMOL GENERICON 500MG TABL", zeile.SubItems(2).Text)
            Assert.Equal("", zeile.SubItems(3).Text)
            zeile.Selected = True
            Klick(liste, "StornoBtn")
            Assert.DoesNotContain(id, zeilen.Cast(Of ListViewItem).Select(Function(z) z.SubItems(1).Text))
        End Using

        Using liste As New ERezepteUebersicht With {.MeineDialogId = dialogId, .Results = suche}
            liste.Show()
            Dim zeile As ListViewItem = CType(Feld(liste, "RezeptListView"), ListView).Items.Cast(Of ListViewItem).Single(Function(z) z.SubItems(1).Text = id)
            Assert.Equal(Date.Today.ToString("ddMMyyyy"), zeile.SubItems(3).Text)
            ' Stored as a consultation, a cancelled prescription is an 'RS' row.
            KonsultationSpeichern(0, 5, zeile.Tag)
        End Using
        Assert.Equal("RS", Zeilen("SELECT konsultationsartcode FROM konsultation WHERE konsultationsid=?", id)(0)(0))
    End Sub

End Class
