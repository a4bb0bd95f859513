Imports System.Diagnostics

' Commands between the host program and the module: window message + .d2 file in %temp%. The
' host's side is the host stand-in (stubs/host), a process of its own. Needs MONO_IOMAP=all
' (the module joins "\" into its paths), sqlite3 (practice.sh) and an X display.
Public Class CommandTests
    Implements IDisposable
    Private ReadOnly praxis As New Praxis()

    Public Sub Dispose() Implements IDisposable.Dispose
        praxis.Dispose()
    End Sub

    <Fact>
    Public Sub EuroAts_PostedByTheHost_ReachesTheHiddenWindowAndSetsTheCurrency()
        globalMainForm = New ECardModul()
        Dim fenster As New Misc()
        fenster.Text = globalMeineKennung
        WriteProfile(globalMeineKennung, "CommunicationsHandle", fenster.Handle.ToInt32().ToString("#0"), True)
        globalWaehrung = 2
        Dim p As Process = praxis.Host("send ECRD ""EURO ATS""")
        Assert.True(p.WaitForExit(60000))
        Assert.Equal(0, p.ExitCode)
        Assert.True(Warte(Function() Directory.GetFiles(globalTempDirectory, "*.d2").Length = 0), "the .d2 file is read and deleted")
        Assert.Equal(0, globalWaehrung)
        fenster.Dispose()
    End Sub

    <Fact>
    Public Sub SendeBefehl_Star_ReachesEveryListedModuleWindow()
        praxis.Host("run")
        Assert.True(Warte(Function() praxis.Ausgabe(" window ").Length = 4))
        SendeBefehl(New ECardModul(), "*", "REFRESH", 0, 0)
        Warte(Function() praxis.Ausgabe(" <- ").Length >= 4)
        Assert.Equal({"BEHA <- REFRESH", "KART <- REFRESH", "MAIN <- REFRESH", "WZIM <- REFRESH"}, praxis.Ausgabe(" <- "))
    End Sub

    <Fact>
    Public Sub Terminate_PostedByTheHost_EndsTheModuleProcess()
        Dim modul As Process = praxis.Modul()
        Assert.True(Warte(Function() Val(ReadProfile("ECRD", "CommunicationsHandle", "0", True)) <> 0), "the module registers its window")
        praxis.Host("send ECRD TERMINATE").WaitForExit(60000)
        Assert.True(modul.WaitForExit(30000), "TERMINATE ends the module")
        Assert.Equal("0", ReadProfile("ECRD", "CommunicationsHandle", "", True))
    End Sub

End Class
