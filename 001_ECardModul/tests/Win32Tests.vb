Imports System.Diagnostics
Imports System.Windows.Forms

' The module's ini files and window messages through the kernel32/user32 stand-ins (stubs/win32,
' dllmap in ECardModul.exe.config). Needs an X display.
<Collection("Globals")>
Public Class Win32Tests

    ' The globals as InitialisiereModul sets them: shared ini in W:\Dental2000, local ini under Lokal.
    Private Shared Sub Praxis()
        Dim root As String = Path.Combine(Path.GetTempPath(), "ecrd-win32-" & Guid.NewGuid().ToString("N"))
        globalPath = Path.Combine(root, "W:", "Dental2000")
        Directory.CreateDirectory(Path.Combine(globalPath, "Lokal"))
        globalTempDirectory = Path.Combine(root, "temp")
        Directory.CreateDirectory(globalTempDirectory)
        globalBehandler = "1"
        globalHostName = "PC1"
        globalMeineKennung = "ECRD"
        globalLocalIniPath = globalPath & "\Lokal\Dental20001_PC1.ini"
        globalWindowMessage = RegisterWindowMessage("Dental2000WindowMessageNumber")
    End Sub

    ' A module window as the host program has it: a hidden form titled with the module id.
    Private Class ModulFenster
        Inherits Form
        Public ReadOnly Erhalten As New List(Of Message)

        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = globalWindowMessage Then Erhalten.Add(m)
            MyBase.WndProc(m)
        End Sub
    End Class

    <Fact>
    Public Sub Profile_WritesReadsBackAndDeletesAKey_InTheLocalAndTheSharedIni()
        Praxis()
        For Each lokal As Boolean In {True, False}
            WriteProfile("ECRD", "DatabasePath", "W:\Dental2000\Zähne.mdb", lokal)
            Assert.Equal("W:\Dental2000\Zähne.mdb", ReadProfile("ecrd", "DATABASEPATH", "fehlt", lokal))
            Assert.Equal("fehlt", ReadProfile("ECRD", "DatabasePath", "fehlt", Not lokal))
            WriteProfile("ECRD", "DatabasePath", "", lokal)
            Assert.Equal("fehlt", ReadProfile("ECRD", "DatabasePath", "fehlt", lokal))
        Next
        Assert.True(File.Exists(Path.Combine(globalPath, "Lokal", "Dental20001_PC1.ini")))
        Assert.True(File.Exists(Path.Combine(globalPath, "Dental2000.ini")))
    End Sub

    <Fact>
    Public Sub SendeBefehl_PostsTheRegisteredMessageToTheModuleWindow_WithTheCommandInTheD2File()
        Praxis()
        Using wzim As New ModulFenster With {.Text = "WZIM"}
            WriteProfile("WZIM", "CommunicationsHandle", wzim.Handle.ToInt32().ToString("#0"), True)
            SendeBefehl(wzim, "WZIM", "ADD 4711", 0, 0)
            Assert.True(Warte(Function() wzim.Erhalten.Count > 0, 30), "the message reaches WndProc")
            Dim nummer As Integer = wzim.Erhalten(0).WParam.ToInt32()
            Assert.Equal("ECRD", StringAppID(wzim.Erhalten(0).LParam.ToInt32()))
            Assert.Equal("ADD 4711" & vbCrLf & "WZIM" & vbCrLf, File.ReadAllText(globalTempDirectory & "\ECRD1" & nummer.ToString("0000") & ".d2"))

            ' A handle whose window has another title counts as gone: no file, no message.
            WriteProfile("KART", "CommunicationsHandle", wzim.Handle.ToInt32().ToString("#0"), True)
            SendeBefehl(wzim, "KART", "REFRESH", 0, 0)
            Warte(Function() wzim.Erhalten.Count > 1, 1)
            Assert.Single(wzim.Erhalten)
            Assert.False(File.Exists(globalTempDirectory & "\ECRD1" & (nummer + 1).ToString("0000") & ".d2"))
        End Using
    End Sub

    <Fact>
    Public Sub RegisterWindowMessage_GivesTheSameNumberInAnotherProcess()
        Dim hier As Integer = RegisterWindowMessage("Dental2000WindowMessageNumber")
        Assert.InRange(hier, &HC000, &HFFFF)
        Dim skript As String = Path.GetTempFileName()
        File.WriteAllText(skript, "print(Type.GetType(""ECardModul.Globals, ECardModul"").GetMethod(""RegisterWindowMessage"").Invoke(null, new object[] {""Dental2000WindowMessageNumber""}));")
        Dim psi As New ProcessStartInfo("csharp", "-r:""" & GetType(ECardModul).Assembly.Location & """ """ & skript & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(psi)
            Assert.Equal(hier.ToString(), p.StandardOutput.ReadToEnd().Trim())
        End Using
    End Sub

End Class
