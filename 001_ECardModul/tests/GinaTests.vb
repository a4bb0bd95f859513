Imports System.Text.RegularExpressions

' The module against the e-card appliance's stand-in (stubs/gina, on $GINA_PORT, default 8443):
' card polling (Misc.TickTack_Tick, the timer that InitialisiereModul starts) and the service
' managers (InitGINAManagers). The practice's only reader is LESER2; the tests put their own cards
' in and pull them. Needs MONO_IOMAP=all, sqlite3 (practice.sh) and an X display.
<Collection("Globals")>
Public Class GinaTests
    Implements IDisposable
    Private Const Leser As String = "LESER2"
    Private ReadOnly praxis As New Praxis(Leser)

    Public Sub Dispose() Implements IDisposable.Dispose
        praxis.Dispose()
    End Sub

    ' The commands the host's module windows received, sorted.
    Private Function Befehle() As String()
        Return praxis.Ausgabe(" <- ")
    End Function

    ' How often the module has polled the reader so far (its log line before each request).
    Private Function Abfragen() As Integer
        Return Regex.Matches(praxis.Log(), "check " & Leser & " ").Count
    End Function

    ' The host stand-in's windows; returns once the module polls the empty reader.
    Private Sub StarteHost()
        Bediene("pull?reader=" & Leser)
        praxis.Host("run")
        Assert.True(Warte(Function() praxis.Ausgabe(" window ").Length = 4), "the host's windows")
        Assert.True(Warte(Function() Abfragen() >= 2), "the module polls " & Leser)
    End Sub

    <Fact>
    Public Sub ECard_PutIntoTheReader_CreatesOnePatientAndSendsItsCommands()
        StarteHost()
        Bediene("insert?reader=" & Leser & "&card=berger")
        Assert.True(Warte(Function() Befehle().Length = 3), "commands for WZIM, KART, BEHA")
        Dim patnr As String = Assert.Single(Spalte("SELECT patnr FROM patienten WHERE patientsvnr=?", "1234120380"))
        Assert.Equal({"BEHA <- *ECRDSEEK " & patnr, "KART <- *ECRDSEEK " & patnr, "WZIM <- *ADD " & patnr}, Befehle())
        ' The second time the card is read, the patient is found, not created again.
        Bediene("pull?reader=" & Leser)
        Dim n As Integer = Abfragen()
        Assert.True(Warte(Function() Abfragen() >= n + 2), "the module polls the empty reader")
        Bediene("insert?reader=" & Leser & "&card=berger")
        Assert.True(Warte(Function() Befehle().Length = 6), "the commands again")
        Assert.Equal({patnr}, Spalte("SELECT patnr FROM patienten WHERE patientsvnr=?", "1234120380"))
        Assert.Equal({Leser & " 1 " & patnr, Leser & " 1 " & patnr}, Spalte("SELECT readerid,cardtype,patnr FROM ecards"))
    End Sub

    <Fact>
    Public Sub EmptyReader_CreatesNoPatientAndSendsNothing()
        StarteHost()
        Dim n As Integer = Abfragen()
        Assert.True(Warte(Function() Abfragen() >= n + 3), "the module keeps polling")
        Assert.Empty(Befehle())
        Assert.Empty(Spalte("SELECT id FROM ecards"))
        Assert.Equal({"1"}, Spalte("SELECT patnr FROM patienten"))
    End Sub

    <Fact>
    Public Sub GetServices_Faulting_SetsGinaForget4NowWithTheFaultsCode()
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
