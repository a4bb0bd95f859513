' Stand-in for the host program of the practice suite, whose module the e-card module is.
' It opens hidden module windows (MAIN, WZIM, KART, BEHA by default), registers each handle as
' [<id>] CommunicationsHandle in the practice's local ini, logs every command such a window
' gets ("<window> <- <command>", in its own window and on stdout), and sends commands to a
' module the way the module's SendeBefehl does: a .d2 file in %temp%, then the registered
' window message with the file number and the packed sender id.
'   mono HostStandIn.exe run [ids...]            windows; a typed line "<to> <command>" is sent
'   mono HostStandIn.exe send <to> <command> [<from>]   one command, sender MAIN by default
' Run it in the practice data root with MONO_IOMAP=all, temp and
' COMPUTERNAME set as for the module; ini files and messages go through the kernel32/user32
' stand-ins of stubs/win32 (dllmap in App.config).
Public Module HostStandIn
    Declare Function RegisterWindowMessage Lib "user32" Alias "RegisterWindowMessageA" (ByVal lpString As String) As Integer
    Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public WindowMessage As Integer
    Public Behandler As String
    Public LocalIni As String
    Public SharedIni As String
    Public TempDirectory As String
    Private LogBox As TextBox
    Private Nummer As Integer = 0

    Function Main(args() As String) As Integer
        ' The practice folder, the temp folder and the local ini as the module's InitialisiereModul finds them;
        ' started by the module (ProgramPath), it already runs in the practice folder.
        Dim praxis As String = CurDir()
        If LCase$(Left$(praxis, Len("W:\Dental2000"))) <> LCase$("W:\Dental2000") AndAlso Not LCase$(Replace(praxis, "\", "/")).EndsWith("w:/dental2000") Then
            ChDir("W:\Dental2000")
            praxis = CurDir()
        End If
        TempDirectory = Environ("temp")
        Dim host As String = UCase(Trim(Environ("COMPUTERNAME")))
        If host = "" Then host = "DEMO"
        SharedIni = praxis & "\Dental2000.ini"
        Behandler = ReadIni("Modules", "Behandler", SharedIni)
        LocalIni = praxis & "\Lokal\Dental2000" & Behandler & "_" & host & ".ini"
        WindowMessage = RegisterWindowMessage("Dental2000WindowMessageNumber")

        If args.Length >= 3 AndAlso args(0) = "send" Then
            Return Sende(args(1), args(2), If(args.Length > 3, args(3), "MAIN"))
        ElseIf args.Length >= 1 AndAlso args(0) = "run" Then
            Dim ids As String() = If(args.Length > 1, args.Skip(1).ToArray(), {"MAIN", "WZIM", "KART", "BEHA"})
            Application.Run(New HostFenster(ids))
            Return 0
        End If
        Console.Error.WriteLine("usage: HostStandIn.exe run [ids...] | send <to> <command> [<from>]")
        Return 2
    End Function

    Function ReadIni(section As String, key As String, file As String) As String
        Dim s As String = Space(1000)
        Dim n As Integer = GetPrivateProfileString(section, key, "", s, 1000, file)
        Return Trim$(Left$(s, n))
    End Function

    Sub Melde(zeile As String)
        Console.WriteLine(zeile)
        Console.Out.Flush()
        If LogBox IsNot Nothing Then LogBox.AppendText(zeile & vbCrLf)
    End Sub

    ' As SendeBefehl: <temp>\<sender><Behandler><nnnn>.d2 holds the command and the recipient,
    ' then the registered message goes to the recipient's handle with nnnn and the packed sender.
    Function Sende(empf As String, kmd As String, absender As String) As Integer
        Dim hwnd As Integer = Val(ReadIni(empf, "CommunicationsHandle", LocalIni))
        If hwnd = 0 Then
            Melde(empf & " has no window (CommunicationsHandle 0 in " & LocalIni & ")")
            Return 1
        End If
        Dim datei As String
        Do
            Nummer = Nummer Mod 9999 + 1
            datei = Path.Combine(TempDirectory, absender & Behandler & Nummer.ToString("0000") & ".d2")
        Loop While File.Exists(datei)
        File.WriteAllText(datei, kmd & vbCrLf & empf & vbCrLf)
        If PostMessage(hwnd, WindowMessage, Nummer, LongAppID(absender)) = 0 Then
            File.Delete(datei)
            Melde(absender & " -> " & empf & " " & kmd & ": post failed")
            Return 1
        End If
        Melde(absender & " -> " & empf & " " & kmd)
        Return 0
    End Function

    Function LongAppID(s As String) As Integer
        Dim id As Integer = 0
        If Len(s) = 4 Then
            For Each c As Char In s
                id = id * 256 + Asc(c)
            Next
        End If
        Return id
    End Function

    Function StringAppID(id As Integer) As String
        Dim s As String = ""
        Do While id <> 0
            s = ChrW(id Mod 256) & s
            id = id \ 256
        Loop
        Return s
    End Function

    ' The visible window: the log, and a line "<to> <command>" that is sent with sender MAIN.
    Class HostFenster
        Inherits Form
        Private ReadOnly Module_ As New List(Of ModulFenster)

        Sub New(ids As String())
            Text = "Host stand-in"
            ClientSize = New Drawing.Size(640, 400)
            LogBox = New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
            Dim eingabe As New TextBox With {.Dock = DockStyle.Bottom}
            AddHandler eingabe.KeyDown, Sub(o, e)
                                            If e.KeyCode <> Keys.Enter Then Return
                                            Dim teile As String() = eingabe.Text.Trim().Split(New Char() {" "c}, 2)
                                            If teile.Length = 2 Then Sende(teile(0), teile(1), "MAIN")
                                            eingabe.Clear()
                                        End Sub
            Controls.Add(LogBox)
            Controls.Add(eingabe)
            For Each id As String In ids
                Module_.Add(New ModulFenster(id))
            Next
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            For Each m As ModulFenster In Module_
                WritePrivateProfileString(m.Text, "CommunicationsHandle", "0", LocalIni)
            Next
            MyBase.OnFormClosed(e)
        End Sub
    End Class

    ' A hidden module window: registered like the module registers its own.
    Class ModulFenster
        Inherits Form

        Sub New(id As String)
            Text = id
            Visible = False
            WritePrivateProfileString(id, "CommunicationsHandle", Handle.ToInt32().ToString("#0"), LocalIni)
            ' A module started by Shell(ProgramPath) when it has no window: here this program with that one window.
            WritePrivateProfileString(id, "ProgramPath", """" & Application.ExecutablePath & """ run " & id, LocalIni)
            ' Its id in the shared ini's module list: the first free ModuleN slot or the one it holds.
            Dim i As Integer = 1
            Do Until ReadIni("Modules", "Module" & i, SharedIni) = "" OrElse ReadIni("Modules", "Module" & i, SharedIni) = id
                i += 1
            Loop
            WritePrivateProfileString("Modules", "Module" & i, id, SharedIni)
            Melde(id & " window " & Handle.ToInt32().ToString("#0") & " in " & LocalIni)
        End Sub

        ' As Misc.WndProc: wParam numbers the file of the sender packed in lParam; it is read and deleted.
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = WindowMessage Then
                Dim kmd As String = "DODRAG"
                Dim empf As String = Text
                If m.WParam.ToInt32() <> 10000 Then
                    Dim datei As String = Path.Combine(TempDirectory, StringAppID(m.LParam.ToInt32()) & Behandler & m.WParam.ToInt32().ToString("0000") & ".d2")
                    Dim zeilen As String() = {"(no file " & datei & ")", Text}
                    If File.Exists(datei) Then
                        zeilen = File.ReadAllText(datei).Split(New String() {vbCrLf}, StringSplitOptions.None)
                        File.Delete(datei)
                    End If
                    kmd = zeilen(0)
                    If zeilen.Length > 1 Then empf = zeilen(1)
                End If
                Melde(Text & " <- " & kmd & If(empf <> Text, " (for " & empf & ")", ""))
            End If
            MyBase.WndProc(m)
        End Sub
    End Class
End Module
