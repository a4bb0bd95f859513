Imports System.Data
Imports System.Diagnostics
Imports System.Net
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks
Imports System.Windows.Forms

' A practice folder for one test, made by stubs/host/practice.sh (needs sqlite3, and MONO_IOMAP=all:
' the module joins "\" into its paths), with the module's globals as InitialisiereModul sets them
' there; the module and the host stand-in (stubs/host) as processes of their own in it. Dispose
' ends them, pulls the card of the practice's reader, drops the service managers, closes the
' databases and deletes the folder.
Friend Class Praxis
    Implements IDisposable
    Private Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Friend ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ecrd-praxis-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Leser As String
    Private ReadOnly Umgebung As New Dictionary(Of String, String)
    Private ReadOnly Ausgaben As New List(Of String)
    Private ReadOnly Prozesse As New List(Of Process)

    ' practice.sh's settings that are given: READER_ID, COMPUTERNAME, GINA_PORT, ARZT_VPNR.
    Friend Sub New(Optional leser As String = Nothing, Optional rechner As String = Nothing, Optional port As String = Nothing, Optional vpnr As String = Nothing)
        Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") = "all", "run with MONO_IOMAP=all")
        Me.Leser = leser
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(Repo, "stubs", "host", "practice.sh") & """ """ & Root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        If leser IsNot Nothing Then psi.EnvironmentVariables("READER_ID") = leser
        If rechner IsNot Nothing Then psi.EnvironmentVariables("COMPUTERNAME") = rechner
        If port IsNot Nothing Then psi.EnvironmentVariables("GINA_PORT") = port
        If vpnr IsNot Nothing Then psi.EnvironmentVariables("ARZT_VPNR") = vpnr
        Using p As Process = Process.Start(psi)
            For Each m As Match In Regex.Matches(p.StandardOutput.ReadToEnd(), "^export (\w+)=(.*)$", RegexOptions.Multiline)
                Umgebung(m.Groups(1).Value) = m.Groups(2).Value
            Next
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        globalPath = Path.Combine(Root, "W:", "Dental2000")
        globalTempDirectory = Umgebung("temp")
        globalHostName = Umgebung("COMPUTERNAME")
        globalMeineKennung = "ECRD"
        globalBehandler = ReadProfile("Modules", "Behandler", "", False)
        globalLocalIniPath = globalPath & "\Lokal\Dental2000" & globalBehandler & "_" & globalHostName & ".ini"
        globalWindowMessage = RegisterWindowMessage("Dental2000WindowMessageNumber")
    End Sub

    ' Opens both databases of the practice as InitialisiereModul does (the connection class is the
    ' module's own, so it is made through its assembly).
    Friend Sub OeffneDatenbanken()
        Dim verbindung As Type = GetType(Globals).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        globalDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & ReadProfile("ECRD", "DatabasePath", "", False))
        globalDB.Open()
        globalTempDB = Activator.CreateInstance(verbindung, "provider=microsoft.jet.oledb.4.0;data source=" & globalTempDirectory & "\d2temp" & globalBehandler & ".mdb")
        globalTempDB.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In Prozesse
            If Not p.HasExited Then p.Kill() : p.WaitForExit()
            p.Dispose()
        Next
        If Leser IsNot Nothing Then Bediene("pull?reader=" & Leser)
        ginaServiceManager = Nothing : ginaBaseManager = Nothing : ginaKseManager = Nothing
        ginaAuthManager = Nothing : ginaFdasManager = Nothing : ginaForget4Now = False
        globalReaderCards.Clear()
        If globalDB IsNot Nothing Then globalDB.Close() : globalDB = Nothing
        If globalTempDB IsNot Nothing Then globalTempDB.Close() : globalTempDB = Nothing
        Directory.Delete(Root, True)
    End Sub

    ' The module, and the host stand-in with these arguments, in the practice's data root with its
    ' environment; their output lines are collected.
    Friend Function Modul() As Process
        Return Starte(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ECardModul.exe"), "")
    End Function

    Friend Function Host(args As String) As Process
        Return Starte(Path.Combine(Repo, "stubs", "host", "bin", "Debug", "net48", "HostStandIn.exe"), args)
    End Function

    Private Function Starte(exe As String, args As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ " & args) With {.WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardOutput = True}
        For Each kv In Umgebung
            psi.EnvironmentVariables(kv.Key) = kv.Value
        Next
        Dim p As Process = Process.Start(psi)
        Prozesse.Add(p)
        AddHandler p.OutputDataReceived, Sub(o, e)
                                             SyncLock Ausgaben
                                                 If e.Data IsNot Nothing Then Ausgaben.Add(e.Data)
                                             End SyncLock
                                         End Sub
        p.BeginOutputReadLine()
        Return p
    End Function

    ' The started processes' output lines holding teil, sorted.
    Friend Function Ausgabe(teil As String) As String()
        SyncLock Ausgaben
            Return Ausgaben.Where(Function(z) z.Contains(teil)).OrderBy(Function(z) z).ToArray()
        End SyncLock
    End Function

    ' The module's log file so far ("" before it has one).
    Friend Function Log() As String
        Dim datei As String = Path.Combine(globalPath, "Dental2000_" & globalHostName & "_ECRD.log")
        If Not File.Exists(datei) Then Return ""
        Using s As New FileStream(datei, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r As New StreamReader(s)
            Return r.ReadToEnd()
        End Using
    End Function
End Class

' Base of the test classes that work in an online dialog: a practice (host PC3, reader LESER3),
' its databases open and the globals set as InitialisiereModul sets them, the service managers as
' InitGINAManagers makes them, and an addressed dialog (ORD-1, TB-11) of the o-card in LESER3, as
' CreateGinaDialog opens it. Dispose closes the dialog and the practice.
Public MustInherit Class PraxisMitDialog
    Implements IDisposable
    Private ReadOnly praxis As New Praxis("LESER3", "PC3")
    Protected ReadOnly dialogId As String

    Protected Sub New()
        praxis.OeffneDatenbanken()
        globalVPNr = ReadGlobalSetup("ArztVPNR")
        globalEcardModuleForm = New ECardModul()
        globalMainForm = globalEcardModuleForm
        ginaServiceManager = Nothing
        ginaForget4Now = False
        ' Mono: the SOAP clients switch the configuration to System.Web's, which without an entry
        ' assembly (a test run) finds no file; the REZ2 client reads its endpoint through it.
        Dim konfiguration As FieldInfo = Type.GetType("System.Configuration.ConfigurationManager, System.Configuration, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a").GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim vorher As Object = konfiguration.GetValue(Nothing)
        InitGINAManagers()
        konfiguration.SetValue(Nothing, vorher)
        Assert.NotNull(ginaKseManager)

        Bediene("insert?reader=LESER3&card=ocard")
        Dim token As String = Karte("{""sigType"":""vp"",""pin"":""1234""}").cardToken
        dialogId = CObj(ginaAuthManager).authenticateDialog(token, New AUTH.produktInfo With {.herstellerId = "HERSTELLER_ID", .produktId = 53, .produktIdSpecified = True, .produktVersion = "1.4"}, "Pelretec", True, True).dialogId
        CObj(ginaAuthManager).setDialogAddress(dialogId, "ORD-1", "TB-11", Nothing, Nothing, Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' A dialog window that was closed has closed its dialog already.
            CObj(ginaAuthManager).closeDialog(dialogId)
        Catch ex As Exception
        End Try
        praxis.Dispose()
    End Sub
End Class

' The e-card appliance's stand-in (stubs/gina, started by test.sh on GINA_PORT, default 8443) and
' the module's windows: the stand-in's operator API, the card in a reader, waiting, the temp
' database's rows, message boxes and clicks.
Friend Module GinaPraxis
    Friend ReadOnly Port As String = If(Environment.GetEnvironmentVariable("GINA_PORT"), "8443")

    ' The stand-in's operator API (card.sh); off the WinForms thread, whose context would hold
    ' the continuations.
    Friend Function Bediene(befehl As String) As String
        Return Task.Run(Function() Post("operator/" & befehl, "")).Result
    End Function

    ' The card in the reader as the reader's status answers it for this request body.
    Friend Function Karte(json As String, Optional leser As String = "LESER3") As BaseCard
        Return New BaseCard(Task.Run(Function() Post("lanccr/v1/" & leser & "/status", json)).Result)
    End Function

    Private Function Post(pfad As String, inhalt As String) As String
        Using c As New WebClient()
            Return c.UploadString("https://127.0.0.1:" & Port & "/" & pfad, inhalt)
        End Using
    End Function

    ' The temp database's rows for sql; Spalte: each row's values joined by blanks.
    Friend Function Zeilen(sql As String) As DataRowCollection
        Return OpenRecordset(globalTempDB, sql, 0).Tables(0).Rows
    End Function

    Friend Function Spalte(sql As String) As String()
        Dim ds As DataSet = OpenRecordset(globalTempDB, sql)
        Dim werte As String() = ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(z) String.Join(" ", z.ItemArray)).ToArray()
        CloseRecordset(ds)
        Return werte
    End Function

    ' Pumps this thread's window messages until the condition holds or the seconds have passed.
    Friend Function Warte(bedingung As Func(Of Boolean), Optional sekunden As Integer = 60) As Boolean
        Dim bis As DateTime = Now.AddSeconds(sekunden)
        Do Until bedingung()
            If Now > bis Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ' Runs the action and answers the first message box the module opens meanwhile; returns its
    ' text (Nothing if none opened within 60 s).
    Friend Function Antworte(antwort As DialogResult, aktion As Action) As String
        Dim text As String = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If text Is Nothing AndAlso f.GetType().Name = "MessageBoxForm" Then
                                           text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                           f.DialogResult = antwort
                                           Exit For
                                       End If
                                   Next
                               End Sub
            t.Start()
            aktion()
            Warte(Function() text IsNot Nothing)
        End Using
        Return text
    End Function

    Friend Function Feld(fenster As Form, name As String) As Object
        Return fenster.Controls.Find(name, True)(0)
    End Function

    ' A click on the window's button as the user makes it.
    Friend Sub Klick(fenster As Form, name As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Feld(fenster, name), {EventArgs.Empty})
    End Sub
End Module
