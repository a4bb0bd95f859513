Imports System.Diagnostics
Imports System.Text.RegularExpressions

' Commands between the host program and the module: window message + .d2 file in %temp%. The
' host's side is the host stand-in (stubs/host), a process of its own. Needs MONO_IOMAP=all
' (the module joins "\" into its paths), sqlite3 (practice.sh) and an X display.
<Collection("Globals")>
Public Class CommandTests
    Implements IDisposable
    ''' <summary>
    ''' Created inside each test, and released in Dispose after the test.
    ''' </summary>
    Private praxis As Praxis

    Public Sub Dispose() Implements IDisposable.Dispose
        praxis.Dispose()
    End Sub

    <Fact>
    Public Sub EuroAts_PostedByTheHost_ReachesTheHiddenWindowAndSetsTheCurrency()
        praxis = New Praxis()
        ' Set to a non-zero value first so that the final assertion of 0 shows the command changed
        ' it.
        globalWaehrung = 2
        Dim p As Process = praxis.Host("send ECRD ""EURO ATS""")
        Assert.True(p.WaitForExit(60000))
        Assert.Equal(0, p.ExitCode)
        Assert.True(Warte(Function() Directory.GetFiles(globalTempDirectory, "*.d2").Length = 0), "the .d2 file is read and deleted")
        ' This is checked only after the .d2 file is gone, so the module has already processed the
        ' command.
        Assert.Equal(0, globalWaehrung)
    End Sub

    <Fact>
    Public Sub SendeBefehl_Star_ReachesEveryListedModuleWindow()
        praxis = New Praxis()
        praxis.Host("run")
        ' Four " window " lines in the output mean four module windows are listed.
        Assert.True(Warte(Function() praxis.Ausgabe(" window ").Length = 4))
        ' "*" addresses every listed module from this test process's own main form.
        SendeBefehl(globalMainForm, "*", "REFRESH", 0, 0)
        Warte(Function() praxis.Ausgabe(" <- ").Length >= 4)
        ' All four modules must each receive REFRESH exactly once, matching this order.
        Assert.Equal({"BEHA <- REFRESH", "KART <- REFRESH", "MAIN <- REFRESH", "WZIM <- REFRESH"}, praxis.Ausgabe(" <- "))
    End Sub

    <Fact>
    Public Sub SendeBefehl_ToAModuleWhoseWindowIsGone_StartsItByItsProgramPath_AndTheCommandArrives()
        praxis = New Praxis()
        Dim beha As Process = praxis.Host("run BEHA")
        Assert.True(Warte(Function() praxis.Ausgabe("BEHA window ").Length = 1))
        ' After the kill, BEHA is still listed but has no window, so SendeBefehl has to start it
        ' by its program path.
        beha.Kill()
        beha.WaitForExit()
        Try
            SendeBefehl(globalMainForm, "BEHA", "ECRDSEEK 5", 5, 0)
            ' Read and deleted by the started module's window.
            Dim gesendet As Match = Regex.Match(praxis.Log(), "send (\S+\.d2) \*ECRDSEEK 5")
            Assert.True(gesendet.Success, "the command is posted to the started module")
            ' The path captured from the log names the .d2 file posted to the started module; its
            ' disappearance shows that the module read it.
            Assert.True(Warte(Function() Not File.Exists(gesendet.Groups(1).Value), 30), "the started module reads the command")
        Finally
            ' Every process the log records as "shell exec <pid>" is killed even if an assertion
            ' failed, and a process that has already ended only raises an exception that is
            ' ignored.
            For Each m As Match In Regex.Matches(praxis.Log(), "shell exec (\d+) ")
                Try
                    Process.GetProcessById(CInt(m.Groups(1).Value)).Kill()
                Catch ex As Exception
                End Try
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Terminate_PostedByTheHost_EndsTheModuleProcess()
        praxis = New Praxis(alsProzess:=True)
        Dim modul As Process = praxis.Modul()
        ' Val turns missing or non-numeric text into 0, so a non-zero handle means the window is
        ' registered.
        Assert.True(Warte(Function() Val(ReadProfile("ECRD", "CommunicationsHandle", "0", True)) <> 0), "the module registers its window")
        praxis.Host("send ECRD TERMINATE").WaitForExit(60000)
        Assert.True(modul.WaitForExit(30000), "TERMINATE ends the module")
        ' The empty default would make a missing entry fail here, so the module must have written
        ' "0" back itself.
        Assert.Equal("0", ReadProfile("ECRD", "CommunicationsHandle", "", True))
    End Sub

End Class
