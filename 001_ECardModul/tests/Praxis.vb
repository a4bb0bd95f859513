Imports System.Data
Imports System.Diagnostics
Imports System.Net
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks
Imports System.Windows.Forms

' A practice folder for one test, made by stubs/host/practice.sh (needs sqlite3, and MONO_IOMAP=all:
' the module joins "\" into its paths). The module starts on it in this process as Form1_Load
' starts it: in the practice's data root, with the temp folder and COMPUTERNAME that practice.sh
' prints, through InitialisiereModul (databases, doctor-number check, hidden window with its card
' polling timer, ini entries). With alsProzess the module runs only as a process of its own
' (Modul()), and this process just reads its ini files and log. The host stand-in (stubs/host)
' runs as a process of its own. Dispose ends the processes, pulls the card of the practice's
' reader, ends the module as closing its window does (BeendeModul) and deletes the folder.
Friend Class Praxis
    Implements IDisposable
    Private Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    ' Mono: the SOAP clients that InitGINAManagers makes switch the configuration to System.Web's,
    ' which without an entry assembly (a test run) finds no file; the REZ2 client reads its
    ' endpoint through it. Konfiguration() puts this process's own back.
    Private Shared ReadOnly KonfigurationsFeld As FieldInfo = Type.GetType("System.Configuration.ConfigurationManager, System.Configuration, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a").GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static)
    Private Shared ReadOnly EigeneKonfiguration As Object = KonfigurationsFeld.GetValue(Nothing)
    Friend ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ecrd-praxis-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Leser As String
    Private ReadOnly AlsProzess As Boolean
    Private ReadOnly Umgebung As New Dictionary(Of String, String)
    Private ReadOnly Ausgaben As New List(Of String)
    Private ReadOnly Prozesse As New List(Of Process)

    ' practice.sh's settings that are given: READER_ID, COMPUTERNAME, GINA_PORT, ARZT_VPNR.
    Friend Sub New(Optional leser As String = Nothing, Optional rechner As String = Nothing, Optional port As String = Nothing, Optional vpnr As String = Nothing, Optional alsProzess As Boolean = False)
        Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") = "all", "run with MONO_IOMAP=all")
        Me.Leser = leser
        Me.AlsProzess = alsProzess
        Dim psi As New ProcessStartInfo("bash", """" & Path.Combine(Repo, "stubs", "host", "practice.sh") & """ """ & Root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' Not the environment of an earlier practice in this process.
        psi.EnvironmentVariables.Remove("COMPUTERNAME")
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
        If alsProzess Then
            ' Where the module's process keeps its ini files and log.
            globalPath = Path.Combine(Root, "W:", "Dental2000")
            globalHostName = Umgebung("COMPUTERNAME")
            globalBehandler = ReadProfile("Modules", "Behandler", "", False)
            globalLocalIniPath = globalPath & "\Lokal\Dental2000" & globalBehandler & "_" & globalHostName & ".ini"
        Else
            For Each kv In Umgebung
                Environment.SetEnvironmentVariable(kv.Key, kv.Value)
            Next
            Directory.SetCurrentDirectory(Root)
            InitialisiereModul(New ECardModul(), "ECRD")
        End If
    End Sub

    Friend Shared Sub Konfiguration()
        KonfigurationsFeld.SetValue(Nothing, EigeneKonfiguration)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In Prozesse
            If Not p.HasExited Then p.Kill() : p.WaitForExit()
            p.Dispose()
        Next
        If Leser IsNot Nothing Then Bediene("pull?reader=" & Leser)
        If Not AlsProzess Then
            aMiscWindow.TickTack.Enabled = False
            Warte(Function() Not globalInTickEvent, 30)
            BeendeModul()
        End If
        ginaServiceManager = Nothing : ginaBaseManager = Nothing : ginaKseManager = Nothing
        ginaAuthManager = Nothing : ginaFdasManager = Nothing : ginaForget4Now = False
        globalReaderCards.Clear()
        globalOCard.Clear()
        Konfiguration()
        Directory.SetCurrentDirectory(Path.GetTempPath())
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

' Base of the test classes that work in an online dialog: a practice (host PC3, reader LESER3)
' with the module started on it, and the dialog that the o-card in LESER3 opens (PIN 1234, ORD-1,
' TB-11, Fachgebiet 21). Then the card polling stops: the tests put their own cards into LESER3.
' Dispose closes the dialog and the practice.
Public MustInherit Class PraxisMitDialog
    Implements IDisposable
    Friend ReadOnly praxis As New Praxis("LESER3", "PC3")
    Protected ReadOnly dialogId As String

    Protected Sub New()
        dialogId = Anmelden("1234", "(ORD-1) Vertragszahnaerztin (TB-11)", "(21)")
        Assert.NotEqual("", dialogId)
        Praxis.Konfiguration()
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

    ' The o-card put into LESER3 while the module polls it (Misc.TickTack_Tick): the PIN window
    ' answered with pin and "merken", then the ordination window with the entry holding ordi and
    ' the Fachgebiet window with the one holding fach, each with "Verwenden". Returns once that
    ' poll has ended, with the polling stopped: the id of the dialog stored ("" if none).
    Friend Function Anmelden(pin As String, ordi As String, fach As String) As String
        Dim beantwortet As Boolean = False
        Using antwort As New Timer With {.Interval = 200}
            AddHandler antwort.Tick, Sub()
                                         Dim p As PinEinabe = Application.OpenForms.OfType(Of PinEinabe)().FirstOrDefault(Function(x) x.Visible)
                                         If p IsNot Nothing Then
                                             p.PIN.Text = pin
                                             p.PinMerken.Checked = True
                                             p.Verwenden.PerformClick()
                                             beantwortet = True
                                         End If
                                         Dim f As Form = Application.OpenForms.OfType(Of WaehleOrdinationID)().FirstOrDefault(Function(x) x.Visible)
                                         If f Is Nothing Then Return
                                         Dim liste As ComboBox = f.Controls(If(f.Controls("Liste").Enabled, "Liste", "ListeFG"))
                                         Dim teil As String = If(liste.Name = "Liste", ordi, fach)
                                         liste.SelectedItem = liste.Items.Cast(Of String)().FirstOrDefault(Function(s) s.Contains(teil))
                                         CType(f.Controls("Verwenden"), Button).PerformClick()
                                     End Sub
            antwort.Start()
            Bediene("insert?reader=LESER3&card=ocard")
            Assert.True(Warte(Function() beantwortet AndAlso Not globalInTickEvent), "the PIN window and the dialog's poll")
        End Using
        aMiscWindow.TickTack.Enabled = False
        Warte(Function() Not globalInTickEvent)
        Return If(Spalte("SELECT dialogid FROM dialoge").SingleOrDefault(), "")
    End Function

    ' The temp database's rows for sql, its "?" bound to werte in order (through the module's
    ' own OleDb classes); Spalte: each row's values joined by blanks.
    Friend Function Zeilen(sql As String, ParamArray werte() As Object) As DataRowCollection
        Dim abfrage As Object = Activator.CreateInstance(GetType(Globals).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), sql, globalTempDB)
        For Each w As Object In werte
            abfrage.SelectCommand.Parameters.AddWithValue("?", w)
        Next
        Dim ds As New DataSet()
        abfrage.Fill(ds)
        Return ds.Tables(0).Rows
    End Function

    Friend Function Spalte(sql As String, ParamArray werte() As Object) As String()
        Return Zeilen(sql, werte).Cast(Of DataRow)().Select(Function(z) String.Join(" ", z.ItemArray)).ToArray()
    End Function

    ' Pumps this thread's window messages until the condition holds or the seconds have passed.
    ' The module's timer ticks and other Async Subs continue in this message loop as under
    ' Application.Run, not in xunit's context, which would hold the test's end until they are done.
    Friend Function Warte(bedingung As Func(Of Boolean), Optional sekunden As Integer = 60) As Boolean
        If Not TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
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
