Imports System.Windows.Forms

' The module's ini files and window messages through the kernel32/user32 stand-ins (stubs/win32,
' dllmap in ECardModul.exe.config), on a practice (see Praxis.vb). Needs an X display.
<Collection("Globals")>
Public Class Win32Tests
    Implements IDisposable
    Private ReadOnly praxis As New Praxis()

    Public Sub Dispose() Implements IDisposable.Dispose
        praxis.Dispose()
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
        For Each lokal As Boolean In {True, False}
            WriteProfile("ECRD", "Ablage", "W:\Dental2000\Zähne.mdb", lokal)
            Assert.Equal("W:\Dental2000\Zähne.mdb", ReadProfile("ecrd", "ABLAGE", "fehlt", lokal))
            Assert.Equal("fehlt", ReadProfile("ECRD", "Ablage", "fehlt", Not lokal))
            WriteProfile("ECRD", "Ablage", "", lokal)
            Assert.Equal("fehlt", ReadProfile("ECRD", "Ablage", "fehlt", lokal))
        Next
    End Sub

    <Fact>
    Public Sub SendeBefehl_PostsTheRegisteredMessageToTheModuleWindow_WithTheCommandInTheD2File()
        Using wzim As New ModulFenster With {.Text = "WZIM"}
            WriteProfile("WZIM", "CommunicationsHandle", wzim.Handle.ToInt32().ToString("#0"), True)
            SendeBefehl(wzim, "WZIM", "ADD 4711", 0, 0)
            Assert.True(Warte(Function() wzim.Erhalten.Count > 0, 30), "the message reaches WndProc")
            Dim nummer As Integer = wzim.Erhalten(0).WParam.ToInt32()
            Assert.Equal("ECRD", StringAppID(wzim.Erhalten(0).LParam.ToInt32()))
            Dim datei As String = globalTempDirectory & "\ECRD" & globalBehandler & "{0:0000}.d2"
            Assert.Equal("ADD 4711" & vbCrLf & "WZIM" & vbCrLf, File.ReadAllText(String.Format(datei, nummer)))

            ' A handle whose window has another title counts as gone: no file, no message.
            WriteProfile("KART", "CommunicationsHandle", wzim.Handle.ToInt32().ToString("#0"), True)
            SendeBefehl(wzim, "KART", "REFRESH", 0, 0)
            Warte(Function() wzim.Erhalten.Count > 1, 1)
            Assert.Single(wzim.Erhalten)
            Assert.False(File.Exists(String.Format(datei, nummer + 1)))
        End Using
    End Sub

End Class
