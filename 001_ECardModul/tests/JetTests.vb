Imports System.Data
Imports System.Diagnostics

' The module on a practice folder (stubs/host/practice.sh, see Praxis.vb) of host PC1, whose
' appliance address (port 9443) nothing answers: its start, and its databases through the Jet
' stand-in (stubs/jet). Needs MONO_IOMAP=all (the module joins "\" into its paths), sqlite3 and
' an X display.
<Collection("Globals")>
Public Class JetTests
    Implements IDisposable
    Private praxis As Praxis

    Public Sub Dispose() Implements IDisposable.Dispose
        If praxis IsNot Nothing Then praxis.Dispose()
    End Sub

    <Fact>
    Public Sub Start_OnAPracticeFolder_RegistersTheModuleAndLoadsTheReaders()
        praxis = New Praxis(rechner:="PC1", port:="9443")
        Dim modul As Process = praxis.Modul()
        Assert.True(Warte(Function() modul.HasExited OrElse (praxis.Log().Contains("Leser in Datenbank LESER1") AndAlso ReadProfile("Modules", "Module1", "", False) <> "")), "the module loads the readers of this host")
        Assert.False(modul.HasExited, "the module keeps running")
        Assert.NotEqual(0, Val(ReadProfile("ECRD", "CommunicationsHandle", "0", True)))
        Assert.EndsWith("ECardModul.exe", ReadProfile("ECRD", "ProgramPath", "", True))
        Assert.EndsWith(" ECardModul", ReadProfile("Versionen", "ECRD", "", False))
        Assert.Equal("ECRD", ReadProfile("Modules", "Module1", "", False))
    End Sub

    <Fact>
    Public Sub Start_WithARefusedArztVPNR_EndsWithoutAWindow()
        praxis = New Praxis(rechner:="PC1", port:="9443", vpnr:="126327")
        Assert.True(praxis.Modul().WaitForExit(60000), "the module ends")
        Assert.Contains("Falsche Konfiguration", praxis.Log())
        Assert.Equal("", ReadProfile("ECRD", "ProgramPath", "", True))
    End Sub

    <Fact>
    Public Sub CheckAndCreatePatNr_WithAnECard_CreatesOnePatientAndFindsItAgain()
        praxis = New Praxis(rechner:="PC1", port:="9443")
        praxis.OeffneDatenbanken()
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
        praxis = New Praxis(rechner:="PC1", port:="9443")
        praxis.OeffneDatenbanken()
        Assert.Equal("127.0.0.1:9443", ReadGlobalSetup("GinaBoxAdresse"))
        Assert.Equal("", ReadGlobalSetup("GinaBoxHTTPS"))
    End Sub

End Class
