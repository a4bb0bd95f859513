Imports System.Diagnostics

' The module's start as a process of its own on a practice folder (stubs/host/practice.sh, see
' Praxis.vb) of host PC1, whose appliance address (port 9443) nothing answers; its databases
' through the Jet stand-in (stubs/jet). Needs MONO_IOMAP=all (the module joins "\" into its
' paths), sqlite3 and an X display.
<Collection("Globals")>
Public Class JetTests
    Implements IDisposable
    Private praxis As Praxis

    Public Sub Dispose() Implements IDisposable.Dispose
        If praxis IsNot Nothing Then praxis.Dispose()
    End Sub

    <Fact>
    Public Sub Start_OnAPracticeFolder_RegistersTheModuleAndLoadsTheReaders()
        praxis = New Praxis(rechner:="PC1", port:="9443", alsProzess:=True)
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
        praxis = New Praxis(rechner:="PC1", port:="9443", vpnr:="126327", alsProzess:=True)
        Assert.True(praxis.Modul().WaitForExit(60000), "the module ends")
        Assert.Contains("Falsche Konfiguration", praxis.Log())
        Assert.Equal("", ReadProfile("ECRD", "ProgramPath", "", True))
    End Sub

End Class
