Imports System.Data
Imports System.Diagnostics
Imports System.Net
Imports System.Text.RegularExpressions

' The module against the e-card appliance's stand-in (stubs/gina, on $GINA_PORT, default 8443):
' card polling (Misc.TickTack_Tick) and the service managers (InitGINAManagers). The practice's
' only reader is LESER2; the tests put their own cards in and pull them. Needs MONO_IOMAP=all,
' sqlite3 (practice.sh) and an X display.
<Collection("Globals")>
Public Class GinaTests
    Implements IDisposable
    Friend Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Friend Shared ReadOnly Port As String = If(Environment.GetEnvironmentVariable("GINA_PORT"), "8443")
    Private Const Leser As String = "LESER2"
    Private ReadOnly HostLog As New List(Of String)
    Private ReadOnly Prozesse As New List(Of Process)
    Private Umgebung As Dictionary(Of String, String)
    Private root As String

    ' A practice folder made by practice.sh for the stand-in and one reader; the module's globals
    ' and both databases as InitialisiereModul sets them there. Returns the environment it prints.
    Friend Shared Function Praxis(leser As String, ByRef root As String) As Dictionary(Of String, String)
        Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") = "all", "run with MONO_IOMAP=all")
        root = Path.Combine(Path.GetTempPath(), "ecrd-gina-" & Guid.NewGuid().ToString("N"))
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(Repo, "stubs", "host", "practice.sh") & """ """ & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("GINA_PORT") = Port
        psi.EnvironmentVariables("READER_ID") = leser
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
        Dim verbindung As Type = GetType(Globals).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        globalDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & ReadProfile("ECRD", "DatabasePath", "", False))
        globalDB.Open()
        globalTempDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & globalTempDirectory & "\d2temp" & globalBehandler & ".mdb")
        globalTempDB.Open()
        Return env
    End Function

    ' The stand-in's operator API (what stubs/gina/card.sh calls).
    Friend Shared Function Bediene(befehl As String) As String
        Using c As New WebClient()
            Return c.UploadString("https://127.0.0.1:" & Port & "/operator/" & befehl, "")
        End Using
    End Function

    ' Closes the databases and drops the managers, so the next test starts without them.
    Friend Shared Sub Aufraeumen(root As String)
        ginaServiceManager = Nothing : ginaBaseManager = Nothing : ginaKseManager = Nothing
        ginaAuthManager = Nothing : ginaFdasManager = Nothing : ginaForget4Now = False
        If globalDB IsNot Nothing Then globalDB.Close() : globalDB = Nothing
        If globalTempDB IsNot Nothing Then globalTempDB.Close() : globalTempDB = Nothing
        If root IsNot Nothing Then Directory.Delete(root, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In Prozesse
            If Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
        Bediene("pull?reader=" & Leser)
        Aufraeumen(root)
    End Sub

    Private Function Starte(exe As String, args As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & args) With {.WorkingDirectory = root, .UseShellExecute = False, .RedirectStandardOutput = True}
        For Each kv In Umgebung
            psi.EnvironmentVariables(kv.Key) = kv.Value
        Next
        Dim p As Process = Process.Start(psi)
        Prozesse.Add(p)
        AddHandler p.OutputDataReceived, Sub(o, e)
                                             SyncLock HostLog
                                                 If e.Data IsNot Nothing Then HostLog.Add(e.Data)
                                             End SyncLock
                                         End Sub
        p.BeginOutputReadLine()
        Return p
    End Function

    Private Shared Function Warte(bedingung As Func(Of Boolean)) As Boolean
        Dim bis As DateTime = Now.AddSeconds(60)
        Do Until bedingung()
            If Now > bis Then Return False
            Threading.Thread.Sleep(100)
        Loop
        Return True
    End Function

    ' The host's lines holding teil, sorted; Befehle: the commands its module windows received.
    Private Function Zeilen(teil As String) As String()
        SyncLock HostLog
            Return HostLog.Where(Function(z) z.Contains(teil)).OrderBy(Function(z) z).ToArray()
        End SyncLock
    End Function

    Private Function Befehle() As String()
        Return Zeilen(" <- ")
    End Function

    ' How often the module has polled the reader so far (its log line before each request).
    Private Function Abfragen() As Integer
        Dim datei As String = Path.Combine(globalPath, "Dental2000_" & globalHostName & "_ECRD.log")
        If Not File.Exists(datei) Then Return 0
        Using s As New FileStream(datei, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r As New StreamReader(s)
            Return Regex.Matches(r.ReadToEnd(), "check " & Leser & " ").Count
        End Using
    End Function

    Private Function Spalte(sql As String) As String()
        Dim ds As DataSet = OpenRecordset(globalTempDB, sql)
        Dim werte As String() = ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(z) String.Join(" ", z.ItemArray)).ToArray()
        CloseRecordset(ds)
        Return werte
    End Function

    ' The host stand-in and the module as their own processes; returns once the module polls.
    Private Sub StarteModul()
        Umgebung = Praxis(Leser, root)
        Bediene("pull?reader=" & Leser)
        Starte(Path.Combine(Repo, "stubs", "host", "bin", "Debug", "net48", "HostStandIn.exe"), "run")
        Assert.True(Warte(Function() Zeilen(" window ").Length = 4), "the host's windows")
        Dim modul As Process = Starte(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ECardModul.exe"), "")
        Assert.True(Warte(Function() modul.HasExited OrElse Abfragen() >= 2), "the module polls " & Leser)
        Assert.False(modul.HasExited)
    End Sub

    <Fact>
    Public Sub ECard_PutIntoTheReader_CreatesOnePatientAndSendsItsCommands()
        StarteModul()
        Bediene("insert?reader=" & Leser & "&card=berger")
        Assert.True(Warte(Function() Befehle().Length = 3), "commands for WZIM, KART, BEHA")
        Dim patnr As String = Assert.Single(Spalte("SELECT patnr FROM patienten WHERE patientsvnr='1234120380'"))
        Assert.Equal({"BEHA <- *ECRDSEEK " & patnr, "KART <- *ECRDSEEK " & patnr, "WZIM <- *ADD " & patnr}, Befehle())
        ' The second time the card is read, the patient is found, not created again.
        Bediene("pull?reader=" & Leser)
        Dim n As Integer = Abfragen()
        Assert.True(Warte(Function() Abfragen() >= n + 2), "the module polls the empty reader")
        Bediene("insert?reader=" & Leser & "&card=berger")
        Assert.True(Warte(Function() Befehle().Length = 6), "the commands again")
        Assert.Equal({patnr}, Spalte("SELECT patnr FROM patienten WHERE patientsvnr='1234120380'"))
        Assert.Equal({Leser & " 1 " & patnr, Leser & " 1 " & patnr}, Spalte("SELECT readerid,cardtype,patnr FROM ecards"))
    End Sub

    <Fact>
    Public Sub EmptyReader_CreatesNoPatientAndSendsNothing()
        StarteModul()
        Dim n As Integer = Abfragen()
        Assert.True(Warte(Function() Abfragen() >= n + 3), "the module keeps polling")
        Assert.Empty(Befehle())
        Assert.Empty(Spalte("SELECT id FROM ecards"))
        Assert.Equal({"1"}, Spalte("SELECT patnr FROM patienten"))
    End Sub

    <Fact>
    Public Sub GetServices_Faulting_SetsGinaForget4NowWithTheFaultsCode()
        Praxis(Leser, root)
        Bediene("offline")
        Try
            InitGINAManagers()
        Finally
            Bediene("online")
        End Try
        Assert.True(ginaForget4Now)
        Assert.Equal("CA-00002", ginaLastErrorCode)
        Assert.Null(ginaServiceManager)
    End Sub

End Class
