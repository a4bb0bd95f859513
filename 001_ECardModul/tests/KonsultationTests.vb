Imports System.Data
Imports System.Windows.Forms

' Consultations in an online dialog with the e-card appliance's stand-in (see PraxisMitDialog in
' Praxis.vb): fetched for a day on the host's KONS, recorded in the dialog's window. Needs MONO_IOMAP=all, sqlite3 and an X display.
<Collection("Globals")>
Public Class KonsultationTests
    Inherits PraxisMitDialog

    ' KONS with the day, sent by the host stand-in to the module's window; returns once the host's
    ' windows have received the n-th REFRESH each.
    Private Sub KonsVomHost(tag As Date, n As Integer)
        praxis.Host("send ECRD ""KONS " & tag.ToString("dd.MM.yyyy") & """")
        Assert.True(Warte(Function() praxis.Ausgabe(" <- REFRESH").Length = 4 * n), "REFRESH to WZIM, BEHA, KART, MAIN")
    End Sub

    <Fact>
    Public Sub Kons_FromTheHost_StoresThatDaysConsultationsAndPatients_DeletesACancelledOne_AndRefreshes()
        praxis.Host("run")
        Assert.True(Warte(Function() praxis.Ausgabe(" window ").Length = 4), "the host's windows")
        ' A day of its own, recorded as by another workstation: co-insured Lena Berger and Jürgen
        ' Müller (print name Mueller).
        Dim tag As Date = Date.Today.AddDays(-New Random().Next(30, 3000))
        Dim lena As String = Bediene("konsultation?svnr=3456220615&datum=" & tag.ToString("dd.MM.yyyy")).Split(" "c)(1).Trim()
        Dim mueller As String = Bediene("konsultation?svnr=5678101285&datum=" & tag.ToString("dd.MM.yyyy")).Split(" "c)(1).Trim()

        KonsVomHost(tag, 1)
        Assert.Equal({"BEHA <- REFRESH", "KART <- REFRESH", "MAIN <- REFRESH", "WZIM <- REFRESH"}, praxis.Ausgabe(" <- "))
        Dim pat As New Dictionary(Of String, DataRow)
        For Each z As DataRow In Zeilen("SELECT patnr, patientsvnr, patientnachname, patientvorname, patientgeburtsdatum, kassenr, versicherternr, versicherterverwand FROM patienten")
            pat(z("patientsvnr").ToString()) = z
        Next
        Assert.Equal("Berger Lena 20150622 1 9", pat("3456220615")("patientnachname") & " " & pat("3456220615")("patientvorname") & " " & pat("3456220615")("patientgeburtsdatum") & " " & pat("3456220615")("kassenr") & " " & pat("3456220615")("versicherterverwand"))
        Assert.Equal(pat("1234120380")("patnr"), pat("3456220615")("versicherternr"))
        Assert.Equal("Mueller Jürgen 4", pat("5678101285")("patientnachname") & " " & pat("5678101285")("patientvorname") & " " & pat("5678101285")("kassenr"))
        Dim kons = Zeilen("SELECT patnr, kassenr, behandlungsdatum, svnummerabgeleitet FROM konsultation WHERE konsultationsid=?", lena)
        Assert.Equal(1, kons.Count)
        Assert.Equal(pat("3456220615")("patnr"), kons(0)("patnr"))
        Assert.Equal(tag, CDate(kons(0)("behandlungsdatum")))
        Assert.Equal("1234120380", kons(0)("svnummerabgeleitet"))
        Assert.Equal(1, Zeilen("SELECT patnr FROM konsultation WHERE konsultationsid=? AND kassenr=4", mueller).Count)

        Bediene("storno?id=" & mueller)
        KonsVomHost(tag, 2)
        Assert.Equal(0, Zeilen("SELECT patnr FROM konsultation WHERE konsultationsid=?", mueller).Count)
        Assert.Equal(1, Zeilen("SELECT patnr FROM konsultation WHERE konsultationsid=?", lena).Count)
    End Sub

    <Fact>
    Public Sub Konsultation_InTheDialogWindow_ShowsAFaultThenIsStoredAndComesBackInTheNextGetKonsultationsdaten()
        Bediene("insert?reader=LESER3&card=gruber")
        ' The reader shows no card yet while the window waits for the Fachgruppe.
        globalReaderCards("LESER3") = New BaseCard
        Using fenster As New KonsultationEintragen With {.MeineDialogId = dialogId, .MeineOrdiId = "ORD-1", .MeineTaetigkeitId = "TB-11", .MeinFachgebietId = "21", .MeinKartenLeser = "LESER3"}
            fenster.Show()
            Feld(fenster, "KartenInfoTbx").Text = "-"
            Assert.True(Warte(Function() Feld(fenster, "KartenInfoTbx").Text = ""), "a tick that finds no card")
            Feld(fenster, "FachgruppeCbx").SelectedIndex = 1
            Assert.True(Feld(fenster, "KonsulArtCbx").Items.Count > 1, "the consultation types of the Fachgruppe")
            globalReaderCards("LESER3") = Karte("{""vpnr"":""123456""}")
            Feld(fenster, "KonsulArtCbx").SelectedIndex = 1
            Assert.True(Warte(Function() Feld(fenster, "SVNRTbx").Text = "4567300158"), "the e-card's SV number")
            ' Josef Gruber is insured with the SVS (40), not with ÖGK Niederösterreich (12).
            Dim kassen As Object = Feld(fenster, "KassenCbx")
            kassen.SelectedIndex = Enumerable.Range(0, kassen.Items.Count).First(Function(i) kassen.Items(i).ToString().EndsWith("(12)"))
            Assert.Equal("KSE-00047 Kein Leistungsanspruch beim Versicherungsträger 12", Antworte(DialogResult.OK, Sub() Klick(fenster, "PruefenBtn")))
            Assert.Equal(0, Zeilen("SELECT patnr FROM konsultation").Count)

            Klick(fenster, "PruefenBtn")
            Assert.True(Warte(Function() Feld(fenster, "KonsultationTbx").Text <> ""), "the consultation's result")
            Assert.StartsWith("40/1 SVS-GW Wien", Feld(fenster, "VersicherungTbx").Text)
            Assert.Equal("Geldleistungsberechtigt", Feld(fenster, "AnspruchsArtTbx").Text)
            globalBeendeModul = True
        End Using
        globalBeendeModul = False
        ' Claim type G at code 40: the patient's insurer is the one with kuerzel SVA2.
        Dim kons = Zeilen("SELECT k.konsultationsid, p.kassenr FROM konsultation k, patienten p WHERE k.patnr=p.patnr AND p.patientsvnr=? AND k.kassenr=41", "4567300158")
        Assert.Equal(1, kons.Count)
        Assert.Equal(41, CInt(kons(0)("kassenr")))
        Dim suche As New KSE.suchFilter With {.datumVon = Date.Today.ToString("dd.MM.yyyy"), .datumBis = Date.Today.ToString("dd.MM.yyyy"), .SVNummer = "4567300158"}
        Dim daten As KSE.konsultationsdaten() = CObj(ginaKseManager).getKonsultationsdaten(dialogId, suche, "MODIFIZIERBAR", "2").konsultationsDaten
        Assert.Contains(kons(0)("konsultationsid").ToString(), daten.Select(Function(x) x.konsultationsBeleg.id.ToString()))
    End Sub

End Class
