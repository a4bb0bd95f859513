Imports System.Data
Imports System.Diagnostics
Imports System.Text.RegularExpressions

' The module on a practice folder (stubs/host/practice.sh): its start, and its databases through
' the Jet stand-in (stubs/jet). Needs MONO_IOMAP=all (the module joins "\" into its paths), sqlite3
' and an X display.
<Collection("Globals")>
Public Class JetTests
    Implements IDisposable
    Private Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Private root As String

    ' A practice made by practice.sh; returns the environment it prints and sets the globals as
    ' InitialisiereModul does.
    Private Function Praxis(Optional vpnr As String = "123456") As Dictionary(Of String, String)
        Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") = "all", "run with MONO_IOMAP=all")
        root = Path.Combine(Path.GetTempPath(), "ecrd-jet-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo(Path.Combine(Repo, "stubs", "host", "practice.sh"), """" & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("ARZT_VPNR") = vpnr
        psi.EnvironmentVariables("GINA_PORT") = "9443"
        psi.EnvironmentVariables("COMPUTERNAME") = "PC1"
        Dim env As New Dictionary(Of String, String)
        Using p As Process = Process.Start(psi)
            For Each m As Match In Regex.Matches(p.StandardOutput.ReadToEnd(), "^export (\w+)=(.*)$", RegexOptions.Multiline)
                env(m.Groups(1).Value) = m.Groups(2).Value
            Next
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        globalPath = Path.Combine(root, "W:", "Dental2000")
        globalTempDirectory = env("temp")
        globalHostName = env("COMPUTERNAME")
        globalMeineKennung = "ECRD"
        globalBehandler = ReadProfile("Modules", "Behandler", "", False)
        globalLocalIniPath = globalPath & "\Lokal\Dental2000" & globalBehandler & "_" & globalHostName & ".ini"
        Return env
    End Function

    ' The module as its own process in the practice's data root.
    Private Function Starte(env As Dictionary(Of String, String)) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ECardModul.exe") & """") With {.WorkingDirectory = root, .UseShellExecute = False}
        For Each kv In env
            psi.EnvironmentVariables(kv.Key) = kv.Value
        Next
        Return Process.Start(psi)
    End Function

    Private Function Log() As String
        Dim datei As String = Path.Combine(globalPath, "Dental2000_" & globalHostName & "_ECRD.log")
        Return If(File.Exists(datei), File.ReadAllText(datei), "")
    End Function

    ' Opens both databases of the practice as InitialisiereModul does (the connection class is the
    ' module's own, so it is made through its assembly).
    Private Sub OeffneDatenbanken()
        Dim verbindung As Type = GetType(Globals).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        globalDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & ReadProfile("ECRD", "DatabasePath", "", False))
        globalDB.Open()
        globalTempDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & globalTempDirectory & "\d2temp" & globalBehandler & ".mdb")
        globalTempDB.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If globalDB IsNot Nothing Then globalDB.Close() : globalDB = Nothing
        If globalTempDB IsNot Nothing Then globalTempDB.Close() : globalTempDB = Nothing
        If root IsNot Nothing Then Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub Start_OnAPracticeFolder_RegistersTheModuleAndLoadsTheReaders()
        Dim env = Praxis()
        Using modul As Process = Starte(env)
            Try
                Dim bis As DateTime = Now.AddSeconds(60)
                Do Until Log().Contains("Leser in Datenbank LESER1") AndAlso ReadProfile("Modules", "Module1", "", False) <> ""
                    Assert.False(modul.HasExited, "the module keeps running")
                    Assert.True(Now < bis, "the module loads the readers of this host")
                    Threading.Thread.Sleep(100)
                Loop
                Assert.NotEqual(0, Val(ReadProfile("ECRD", "CommunicationsHandle", "0", True)))
                Assert.EndsWith("ECardModul.exe", ReadProfile("ECRD", "ProgramPath", "", True))
                Assert.EndsWith(" ECardModul", ReadProfile("Versionen", "ECRD", "", False))
                Assert.Equal("ECRD", ReadProfile("Modules", "Module1", "", False))
            Finally
                If Not modul.HasExited Then modul.Kill() : modul.WaitForExit()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Start_WithARefusedArztVPNR_EndsWithoutAWindow()
        Dim env = Praxis("126327")
        Using modul As Process = Starte(env)
            Dim beendet As Boolean = modul.WaitForExit(60000)
            If Not beendet Then modul.Kill() : modul.WaitForExit()
            Assert.True(beendet, "the module ends")
        End Using
        Assert.Contains("Falsche Konfiguration", Log())
        Assert.Equal("", ReadProfile("ECRD", "ProgramPath", "", True))
    End Sub

    <Fact>
    Public Sub CheckAndCreatePatNr_WithAnECard_CreatesOnePatientAndFindsItAgain()
        Praxis()
        OeffneDatenbanken()
        Dim karte As New BaseCard("{""cardType"":""e-card"",""cin"":""4711"",""csn"":""0815"",""nummer"":""1234150380"",""geburtsdatum"":""15.03.1980"",""vorname"":""Max"",""nachname"":""Huber"",""geschlecht"":""M""}")
        Dim patnr As Integer = CheckAndCreatePatNr(karte)
        Assert.True(patnr > 1, "a new patient number after the practice's patient 1")
        Assert.Equal(patnr, CheckAndCreatePatNr(karte))
        Dim ds As DataSet = OpenRecordset(globalTempDB, "SELECT patnr,patientnachname,patientvorname,patientgeburtsdatum,patientsex FROM patienten WHERE patientsvnr='1234150380'")
        Assert.Equal(1, NumberOfRecords(ds))
        Dim zeile As DataRow = ds.Tables(0).Rows(0)
        Assert.Equal(patnr, CInt(zeile("patnr")))
        Assert.Equal("Huber Max 19800315 1", zeile("patientnachname") & " " & zeile("patientvorname") & " " & zeile("patientgeburtsdatum") & " " & zeile("patientsex"))
        CloseRecordset(ds)
    End Sub

    <Fact>
    Public Sub ReadGlobalSetup_ReturnsAStoredSettingAndEmptyForAMissingOne()
        Praxis()
        OeffneDatenbanken()
        Assert.Equal("127.0.0.1:9443", ReadGlobalSetup("GinaBoxAdresse"))
        Assert.Equal("", ReadGlobalSetup("GinaBoxHTTPS"))
    End Sub

End Class
