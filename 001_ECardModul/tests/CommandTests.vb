Imports System.Diagnostics
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

' Commands between the host program and the module: window message + .d2 file in %temp%. The
' host's side is the host stand-in (stubs/host), a process of its own. Needs MONO_IOMAP=all
' (the module joins "\" into its paths), sqlite3 (practice.sh) and an X display.
Public Class CommandTests
    Implements IDisposable
    Private Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Private ReadOnly HostLog As New List(Of String)
    Private ReadOnly Umgebung As New Dictionary(Of String, String)
    Private root As String

    ' A practice folder made by practice.sh; the module's globals as InitialisiereModul sets them there.
    Private Sub Praxis()
        Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") = "all", "run with MONO_IOMAP=all")
        root = Path.Combine(Path.GetTempPath(), "ecrd-befehle-" & Guid.NewGuid().ToString("N"))
        Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Repo, "stubs", "host", "practice.sh") & """ """ & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            For Each m As Match In Regex.Matches(p.StandardOutput.ReadToEnd(), "^export (\w+)=(.*)$", RegexOptions.Multiline)
                Umgebung(m.Groups(1).Value) = m.Groups(2).Value
            Next
            p.WaitForExit()
        End Using
        globalPath = Path.Combine(root, "W:", "Dental2000")
        globalTempDirectory = Umgebung("temp")
        globalHostName = Umgebung("COMPUTERNAME")
        globalMeineKennung = "ECRD"
        globalBehandler = ReadProfile("Modules", "Behandler", "", False)
        globalLocalIniPath = globalPath & "\Lokal\Dental2000" & globalBehandler & "_" & globalHostName & ".ini"
        globalWindowMessage = RegisterWindowMessage("Dental2000WindowMessageNumber")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If root IsNot Nothing Then Directory.Delete(root, True)
    End Sub

    Private Function Starte(exe As String, args As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & args) With {.WorkingDirectory = root, .UseShellExecute = False, .RedirectStandardOutput = True}
        For Each kv In Umgebung
            psi.EnvironmentVariables(kv.Key) = kv.Value
        Next
        Dim p As Process = Process.Start(psi)
        AddHandler p.OutputDataReceived, Sub(o, e)
                                             SyncLock HostLog
                                                 If e.Data IsNot Nothing Then HostLog.Add(e.Data)
                                             End SyncLock
                                         End Sub
        p.BeginOutputReadLine()
        Return p
    End Function

    Private Function Host(args As String) As Process
        Return Starte(Path.Combine(Repo, "stubs", "host", "bin", "Debug", "net48", "HostStandIn.exe"), args)
    End Function

    ' Pumps this process's window messages until the condition holds or 60 s have passed.
    Private Function Warte(bedingung As Func(Of Boolean)) As Boolean
        Dim bis As DateTime = Now.AddSeconds(60)
        Do Until bedingung()
            If Now > bis Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    Private Function HostZeilen(teil As String) As String()
        SyncLock HostLog
            Return HostLog.Where(Function(z) z.Contains(teil)).OrderBy(Function(z) z).ToArray()
        End SyncLock
    End Function

    <Fact>
    Public Sub EuroAts_PostedByTheHost_ReachesTheHiddenWindowAndSetsTheCurrency()
        Praxis()
        globalMainForm = New ECardModul()
        Dim fenster As New Misc()
        fenster.Text = globalMeineKennung
        WriteProfile(globalMeineKennung, "CommunicationsHandle", fenster.Handle.ToInt32().ToString("#0"), True)
        globalWaehrung = 2
        Using p As Process = Host("send ECRD ""EURO ATS""")
            Assert.True(p.WaitForExit(60000))
            Assert.Equal(0, p.ExitCode)
        End Using
        Assert.True(Warte(Function() Directory.GetFiles(globalTempDirectory, "*.d2").Length = 0), "the .d2 file is read and deleted")
        Assert.Equal(0, globalWaehrung)
        fenster.Dispose()
    End Sub

    <Fact>
    Public Sub SendeBefehl_Star_ReachesEveryListedModuleWindow()
        Praxis()
        Using p As Process = Host("run")
            Try
                Assert.True(Warte(Function() HostZeilen(" window ").Length = 4))
                SendeBefehl(New ECardModul(), "*", "REFRESH", 0, 0)
                Warte(Function() HostZeilen(" <- ").Length >= 4)
                Assert.Equal({"BEHA <- REFRESH", "KART <- REFRESH", "MAIN <- REFRESH", "WZIM <- REFRESH"}, HostZeilen(" <- "))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Terminate_PostedByTheHost_EndsTheModuleProcess()
        Praxis()
        Using modul As Process = Starte(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ECardModul.exe"), "")
            Try
                Assert.True(Warte(Function() Val(ReadProfile("ECRD", "CommunicationsHandle", "0", True)) <> 0), "the module registers its window")
                Host("send ECRD TERMINATE").WaitForExit(60000)
                Assert.True(modul.WaitForExit(30000), "TERMINATE ends the module")
                Assert.Equal("0", ReadProfile("ECRD", "CommunicationsHandle", "", True))
            Finally
                If Not modul.HasExited Then modul.Kill()
            End Try
        End Using
    End Sub

End Class
