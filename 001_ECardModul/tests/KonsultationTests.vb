Imports System.Data
Imports System.Diagnostics
Imports System.Net
Imports System.Reflection
Imports System.Threading.Tasks
Imports System.Windows.Forms

' The module against the e-card appliance's stand-in (stubs/gina, started by test.sh on GINA_PORT,
' default 8443): a practice folder of its own (reader LESER3), the SOAP clients as InitGINAManagers
' makes them, and an online dialog of the o-card's VP opened through the module's AUTH client.
' Needs MONO_IOMAP=all, sqlite3 and an X display.
Friend Module GinaPraxis
    Friend ReadOnly Port As String = If(Environment.GetEnvironmentVariable("GINA_PORT"), "8443")

    ' A practice made by practice.sh, its databases open and the globals set as InitialisiereModul
    ' sets them; returns the data root.
    Friend Function Praxis() As String
        Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") = "all", "run with MONO_IOMAP=all")
        Dim repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
        Dim root As String = Path.Combine(Path.GetTempPath(), "ecrd-gina-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo(Path.Combine(repo, "stubs", "host", "practice.sh"), """" & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("READER_ID") = "LESER3"
        psi.EnvironmentVariables("GINA_PORT") = Port
        psi.EnvironmentVariables("COMPUTERNAME") = "PC3"
        Using p As Process = Process.Start(psi)
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        globalPath = Path.Combine(root, "W:", "Dental2000")
        globalTempDirectory = Path.Combine(root, "temp")
        globalHostName = "PC3"
        globalMeineKennung = "ECRD"
        globalBehandler = ReadProfile("Modules", "Behandler", "", False)
        globalLocalIniPath = globalPath & "\Lokal\Dental2000" & globalBehandler & "_" & globalHostName & ".ini"
        Dim verbindung As Type = GetType(Globals).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        globalDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & ReadProfile("ECRD", "DatabasePath", "", False))
        globalDB.Open()
        globalTempDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & globalTempDirectory & "\d2temp" & globalBehandler & ".mdb")
        globalTempDB.Open()
        globalVPNr = ReadGlobalSetup("ArztVPNR")
        globalEcardModuleForm = New ECardModul()
        globalMainForm = globalEcardModuleForm
        ginaServiceManager = Nothing
        ginaForget4Now = False
        ' Mono: the SOAP clients switch the configuration to System.Web's, which without an entry
        ' assembly (a test run) finds no file; the REZ2 client reads its endpoint through it.
        Dim konfiguration As FieldInfo = Type.GetType("System.Configuration.ConfigurationManager, System.Configuration, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a").GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim vorher As Object = konfiguration.GetValue(Nothing)
        InitGINAManagers()
        konfiguration.SetValue(Nothing, vorher)
        Assert.NotNull(ginaKseManager)
        Return root
    End Function

    ' An addressed dialog (ORD-1, TB-11) of the o-card in LESER3, as CreateGinaDialog opens it.
    Friend Function Dialog() As String
        Bediene("insert?reader=LESER3&card=ocard")
        Dim token As String = Karte("{""sigType"":""vp"",""pin"":""1234""}").cardToken
        Dim id As String = CObj(ginaAuthManager).authenticateDialog(token, New AUTH.produktInfo With {.herstellerId = "HERSTELLER_ID", .produktId = 53, .produktIdSpecified = True, .produktVersion = "1.4"}, "Pelretec", True, True).dialogId
        CObj(ginaAuthManager).setDialogAddress(id, "ORD-1", "TB-11", Nothing, Nothing, Nothing)
        Return id
    End Function

    Friend Sub Fertig(root As String, dialogId As String)
        Try
            ' A dialog window that was closed has closed its dialog already.
            If dialogId IsNot Nothing Then CObj(ginaAuthManager).closeDialog(dialogId)
        Catch ex As Exception
        End Try
        Bediene("pull?reader=LESER3")
        globalReaderCards.Clear()
        If globalDB IsNot Nothing Then globalDB.Close() : globalDB = Nothing
        If globalTempDB IsNot Nothing Then globalTempDB.Close() : globalTempDB = Nothing
        If root IsNot Nothing Then Directory.Delete(root, True)
    End Sub

    ' The stand-in's operator API (card.sh); off the WinForms thread, whose context would hold
    ' the continuations.
    Friend Function Bediene(befehl As String) As String
        Return Task.Run(Function() Post("operator/" & befehl, "")).Result
    End Function

    ' The card in LESER3 as the reader's status answers it for this request body.
    Friend Function Karte(json As String) As BaseCard
        Return New BaseCard(Task.Run(Function() Post("lanccr/v1/LESER3/status", json)).Result)
    End Function

    Private Function Post(pfad As String, inhalt As String) As String
        Using c As New WebClient()
            Return c.UploadString("https://127.0.0.1:" & Port & "/" & pfad, inhalt)
        End Using
    End Function

    Friend Function Zeilen(sql As String) As DataRowCollection
        Return OpenRecordset(globalTempDB, sql, 0).Tables(0).Rows
    End Function

    ' Pumps this thread's window messages until the condition holds or 60 s have passed.
    Friend Function Warte(bedingung As Func(Of Boolean)) As Boolean
        Dim bis As DateTime = Now.AddSeconds(60)
        Do Until bedingung()
            If Now > bis Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ' Runs the action and answers the first message box the module opens meanwhile; returns its
    ' text (Nothing if none opened within 60 s).
    Friend Function Antworte(antwort As DialogResult, aktion As Action) As String
        Dim text As String = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If text Is Nothing AndAlso f.GetType().Name = "MessageBoxForm" Then
                                           text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                           f.DialogResult = antwort
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            aktion()
            Warte(Function() text IsNot Nothing)
        End Using
        Return text
    End Function

    Friend Function Feld(fenster As Form, name As String) As Object
        Return fenster.Controls.Find(name, True)(0)
    End Function

    ' A click on the window's button as the user makes it.
    Friend Sub Klick(fenster As Form, name As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Feld(fenster, name), {EventArgs.Empty})
    End Sub
End Module

<Collection("Globals")>
Public Class KonsultationTests
    Implements IDisposable
    Private ReadOnly root As String = Praxis()
    Private ReadOnly dialogId As String = Dialog()

    Public Sub Dispose() Implements IDisposable.Dispose
        Fertig(root, dialogId)
    End Sub

    <Fact>
    Public Sub FetchKonsultationen_ForADay_StoresItsConsultationsAndPatients_AndDeletesACancelledOne()
        ' A day of its own, recorded as by another workstation: co-insured Lena Berger and Jürgen
        ' Müller (print name Mueller).
        Dim tag As Date = Date.Today.AddDays(-New Random().Next(30, 3000))
        Dim lena As String = Bediene("konsultation?svnr=3456220615&datum=" & tag.ToString("dd.MM.yyyy")).Split(" "c)(1).Trim()
        Dim mueller As String = Bediene("konsultation?svnr=5678101285&datum=" & tag.ToString("dd.MM.yyyy")).Split(" "c)(1).Trim()

        Assert.True(FetchKonsultationen(dialogId, tag, tag, "", True))
        Dim pat As New Dictionary(Of String, DataRow)
        For Each z As DataRow In Zeilen("SELECT patnr, patientsvnr, patientnachname, patientvorname, patientgeburtsdatum, kassenr, versicherternr, versicherterverwand FROM patienten")
            pat(z("patientsvnr").ToString()) = z
        Next
        Assert.Equal("Berger Lena 20150622 1 9", pat("3456220615")("patientnachname") & " " & pat("3456220615")("patientvorname") & " " & pat("3456220615")("patientgeburtsdatum") & " " & pat("3456220615")("kassenr") & " " & pat("3456220615")("versicherterverwand"))
        Assert.Equal(pat("1234120380")("patnr"), pat("3456220615")("versicherternr"))
        Assert.Equal("Mueller Jürgen 4", pat("5678101285")("patientnachname") & " " & pat("5678101285")("patientvorname") & " " & pat("5678101285")("kassenr"))
        Dim kons = Zeilen("SELECT patnr, kassenr, behandlungsdatum, svnummerabgeleitet FROM konsultation WHERE konsultationsid='" & lena & "'")
        Assert.Equal(1, kons.Count)
        Assert.Equal(pat("3456220615")("patnr"), kons(0)("patnr"))
        Assert.Equal(tag, CDate(kons(0)("behandlungsdatum")))
        Assert.Equal("1234120380", kons(0)("svnummerabgeleitet"))
        Assert.Equal(1, Zeilen("SELECT patnr FROM konsultation WHERE konsultationsid='" & mueller & "' AND kassenr=4").Count)

        Bediene("storno?id=" & mueller)
        Assert.True(FetchKonsultationen(dialogId, tag, tag, "", True))
        Assert.Equal(0, Zeilen("SELECT patnr FROM konsultation WHERE konsultationsid='" & mueller & "'").Count)
        Assert.Equal(1, Zeilen("SELECT patnr FROM konsultation WHERE konsultationsid='" & lena & "'").Count)
    End Sub

    <Fact>
    Public Sub Konsultation_InTheDialogWindow_ShowsAFaultThenIsStoredAndComesBackInTheNextGetKonsultationsdaten()
        Bediene("insert?reader=LESER3&card=gruber")
        globalReaderCards("LESER3") = Karte("{""vpnr"":""123456""}")
        Using fenster As New KonsultationEintragen With {.MeineDialogId = dialogId, .MeineOrdiId = "ORD-1", .MeineTaetigkeitId = "TB-11", .MeinFachgebietId = "21", .MeinKartenLeser = "LESER3"}
            fenster.Show()
            Feld(fenster, "FachgruppeCbx").SelectedIndex = 1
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
        Dim kons = Zeilen("SELECT k.konsultationsid, p.kassenr FROM konsultation k, patienten p WHERE k.patnr=p.patnr AND p.patientsvnr='4567300158' AND k.kassenr=41")
        Assert.Equal(1, kons.Count)
        Assert.Equal(41, CInt(kons(0)("kassenr")))
        Dim suche As New KSE.suchFilter With {.datumVon = Date.Today.ToString("dd.MM.yyyy"), .datumBis = Date.Today.ToString("dd.MM.yyyy"), .SVNummer = "4567300158"}
        Dim daten As KSE.konsultationsdaten() = CObj(ginaKseManager).getKonsultationsdaten(dialogId, suche, "MODIFIZIERBAR", "2").konsultationsDaten
        Assert.Contains(kons(0)("konsultationsid").ToString(), daten.Select(Function(x) x.konsultationsBeleg.id.ToString()))
    End Sub

End Class
