Imports System.Diagnostics
Imports System.Drawing
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine

' The jobs of nReport through its own code; the report files are the Crystal stand-in's text format.
Public Class ReportJobsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own empty folder, which
    ''' Dispose removes with everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "nReportTests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' A six-digit mark that a printing test puts into its report, so GedruckterText can pick this
    ''' test's PDF out of a folder that other runs write to as well.
    ''' </summary>
    Private ReadOnly marke As String = New Random().Next(100000, 999999).ToString()

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every window the test left open, report windows included, so the next test's
        ' title lookups and window count see only its own windows. ToList copies first because a
        ' closed form leaves OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Directory.Delete(dir, True)
    End Sub

    Private Function Datei(name As String, ParamArray lines() As String) As String
        Dim p As String = Path.Combine(dir, name)
        File.WriteAllText(p, String.Join(vbLf, lines) & vbLf)
        Return p
    End Function

    Private Function Ini(name As String, report As String, action As String, ParamArray formulas() As String) As String
        ' The job file holds the report path, the two database servers and the action, then one
        ' name=value line per formula in the [formula] section.
        Return Datei(name, {"[report]", "report=" & report, "db1=db1", "db2=db2", "action=" & action, "[formula]"}.Concat(formulas).ToArray())
    End Function

    Private Function Bericht() As String
        ' Two tables point at server alt and one at preise. The tests expect db1, db2, preise, so
        ' the ini's db1 and db2 replace the first two and Preise keeps its own. The layout prints
        ' the three formulas and the tables' servers, which the print tests look for in the PDF.
        Return Datei("bericht.rpt", "[tables]", "Patienten=alt", "Leistungen=alt", "Preise=preise",
                     "[formulas]", "title='ohne'", "nummer=0", "name=''",
                     "[layout]", "{title} {nummer} {name}", "{Patienten} {Leistungen} {Preise}")
    End Function

    Private Shared Function Fenster(text As String) As ReportFenster
        Return Application.OpenForms.OfType(Of ReportFenster)().FirstOrDefault(Function(f) f.Text = text)
    End Function

    Private Shared Function Log() As String
        Return Global.eu.renverel.nReport.My.Forms.MainForm.TextLog.Text
    End Function

    Private Shared Function Formel(report As ReportDocument, name As String) As String
        Return report.DataDefinition.FormulaFields.Item(name).Text
    End Function

    ' The cups-pdf printer (stubs/crystal/printer.sh); returns the PDF folder and the PDFs already there.
    Private Shared Function Drucker(ByRef vorher As String()) As String
        ' The path climbs five folders from the test binaries into the source tree, and the script
        ' must end with 0. The PDFs already there go back through vorher, so only later ones
        ' count.
        Dim script As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/crystal/printer.sh")
        Using p As Process = Process.Start(New ProcessStartInfo("sh", """" & script & """") With {.UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        Dim pdfs As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        vorher = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs, "*.pdf"), New String() {})
        Return pdfs
    End Function

    ' The text of the new PDF that holds this test's mark (waits up to 60 s for cups-pdf).
    Private Function GedruckterText(pdfs As String, vorher As String()) As String
        ' 120 rounds of 500 ms give the 60 s, and DoEvents keeps this process's windows working
        ' meanwhile. On timeout the result is an empty string, so the caller's Contains is what
        ' fails.
        For i As Integer = 1 To 120
            If Directory.Exists(pdfs) Then
                For Each f As String In Directory.GetFiles(pdfs, "*.pdf").Except(vorher)
                    Dim info As New ProcessStartInfo("pdftotext", """" & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                    Using p As Process = Process.Start(info)
                        Dim text As String = p.StandardOutput.ReadToEnd()
                        p.WaitForExit()
                        If text.Contains(marke) Then Return text
                    End Using
                Next
            End If
            Application.DoEvents()
            Thread.Sleep(500)
        Next
        Return ""
    End Function

    <Fact>
    Public Sub JedesIniZeigtSeinenReportMitFormelnUndServern()
        Dim rpt As String = Bericht()
        ' a sets all three formulas. Text values come back in single quotes with an inner
        ' apostrophe doubled, numbers come back bare. b sets only nummer plus a name the report
        ' lacks, and c sets none.
        Dim a As String = Ini("a.ini", rpt, "preview", "title=Zähne putzen", "nummer=42", "name=it's")
        Dim b As String = Ini("b.ini", rpt, "preview", "nummer=7", "fehlt=1")
        Dim c As String = Ini("c.ini", rpt, "preview")

        OeffneNeuenReportAusIni(a)
        OeffneNeuenReportAusIni(b)
        OeffneNeuenReportAusIni(c)

        ' A window is titled by the title formula, or by "Ausgabe " plus the ini path when the ini
        ' sets no title.
        Dim ra As ReportDocument = Fenster("Zähne putzen").ReportAnsicht.ReportSource
        Assert.Equal("'Zähne putzen'", Formel(ra, "title"))
        Assert.Equal("42", Formel(ra, "nummer"))
        Assert.Equal("'it''s'", Formel(ra, "name"))
        Assert.Equal({"db1", "db2", "preise"}, ra.Database.Tables.Select(Function(t) t.LogOnInfo.ConnectionInfo.ServerName))
        Dim rb As ReportDocument = Fenster("Ausgabe " & b).ReportAnsicht.ReportSource
        Assert.Equal("7", Formel(rb, "nummer"))
        ' The unknown formula fehlt changes nothing, and formulas the ini leaves out keep the
        ' report's own values, here 'ohne'.
        Assert.Equal("'ohne'", Formel(rb, "title"))
        Assert.Equal({"db1", "db2", "preise"}, rb.Database.Tables.Select(Function(t) t.LogOnInfo.ConnectionInfo.ServerName))
        Assert.Equal("0", Formel(Fenster("Ausgabe " & c).ReportAnsicht.ReportSource, "nummer"))
        Assert.Contains("preview Zähne putzen " & rpt, Log())
        Assert.Contains("preview  " & rpt, Log())
    End Sub

    <Fact>
    Public Sub PrintDrucktDieSeiteUndDieVorschauBleibt()
        Dim vorher As String() = Nothing
        Dim pdfs As String = Drucker(vorher)
        Dim rpt As String = Bericht()

        OeffneNeuenReportAusIni(Ini("p.ini", rpt, "print", "title=Gedruckt", "nummer=" & marke))

        Assert.NotNull(Fenster("Gedruckt"))
        Dim text As String = GedruckterText(pdfs, vorher)
        Assert.Contains("Gedruckt " & marke, text)
        Assert.Contains("db1 db2 preise", text)
        Assert.Contains("print Gedruckt " & rpt, Log())
    End Sub

    <Fact>
    Public Sub FehlendeDateienWerdenGemeldetUndDieAnderenFensterBleiben()
        Dim fehltIni As String = Path.Combine(dir, "fehlt.ini")
        Dim fehltRpt As String = Path.Combine(dir, "fehlt.rpt")
        Dim c As String = Ini("c.ini", fehltRpt, "preview", "nummer=1")
        Dim a As String = Ini("a.ini", Bericht(), "preview", "title=Bleibt")
        Dim keinRpt As String = Datei("kein.rpt", "kein Bericht")
        Dim d As String = Ini("d.ini", keinRpt, "preview", "nummer=2")
        Dim meldungen As Integer = 0
        ' Closes the message boxes the program shows for the failed reports.
        Dim uhr As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler uhr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is ReportFenster AndAlso Not TypeOf x Is MainForm).ToList()
                                     meldungen += 1
                                     f.Close()
                                 Next
                             End Sub
        uhr.Start()

        OeffneNeuenReportAusIni(c)
        OeffneNeuenReportAusIni(fehltIni)
        OeffneNeuenReportAusIni(a)
        ' c names a missing report, fehltIni does not exist, and d's report file holds no report.
        ' Only a is valid, and it is called between the failures.
        OeffneNeuenReportAusIni(d)
        uhr.Stop()
        Application.DoEvents()

        ' Three of the four calls fail but only two message boxes are expected, while every
        ' failure leaves its line in the log.
        Assert.Equal(2, meldungen)
        ' Failed jobs open no report window, and the later failures leave a's window in place.
        Assert.Equal({"Bleibt"}, Application.OpenForms.OfType(Of ReportFenster)().Select(Function(f) f.Text))
        Assert.Contains(":" & fehltRpt, Log())
        Assert.Contains(":" & keinRpt, Log())
        Assert.Contains("INI Datei fehlt: " & fehltIni, Log())
    End Sub

    <Fact>
    Public Sub EinZweiterStartOeffnetImLaufendenProgramm()
        Dim vorher As String() = Nothing
        Dim pdfs As String = Drucker(vorher)
        Dim rpt As String = Bericht()
        Dim exe As String = GetType(ReportFenster).Assembly.Location
        Dim a As String = Ini("a.ini", rpt, "print", "title=Erster", "nummer=" & marke)
        Dim b As String = Ini("b.ini", rpt, "print", "title=Zweiter", "nummer=" & marke)

        Using erster As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & a & """") With {.UseShellExecute = False})
            Try
                Assert.Contains("Erster " & marke, GedruckterText(pdfs, vorher))
                ' Both ini files carry the same mark, so the first PDF is added to vorher.
                ' Otherwise the second search would return that PDF again.
                vorher = Directory.GetFiles(pdfs, "*.pdf")
                Using zweiter As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & b & """") With {.UseShellExecute = False})
                    ' The second start has to end on its own with code 0, while the first keeps
                    ' running and prints b's report. That shows the job went to the running
                    ' program.
                    Assert.True(zweiter.WaitForExit(30000))
                    Assert.Equal(0, zweiter.ExitCode)
                End Using
                Assert.Contains("Zweiter " & marke, GedruckterText(pdfs, vorher))
                Assert.False(erster.HasExited)
            Finally
                ' Kills the first instance even when an assertion failed, so no program is left
                ' running after the test.
                If Not erster.HasExited Then erster.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DasLogFensterOeffnetWoEsWarSonstMittig()
        Dim erstes As New MainForm()
        erstes.Show()
        erstes.Location = New Point(210, 160)
        erstes.Close()
        ' Reload drops the in-memory setting values and reads the saved ones, so the next window
        ' can only find the position if closing saved it.
        Global.eu.renverel.nReport.My.Settings.Reload()

        Dim zweites As New MainForm()
        zweites.Show()
        Assert.Equal(New Point(210, 160), zweites.Location)
        ' A position far off every screen is not restored, and the third window is centred on the
        ' working area instead.
        zweites.Location = New Point(-5000, -5000)
        zweites.Close()
        Global.eu.renverel.nReport.My.Settings.Reload()

        Dim drittes As New MainForm()
        drittes.Show()
        Dim mitte As Rectangle = Screen.FromControl(drittes).WorkingArea
        Assert.InRange(drittes.Left + drittes.Width \ 2 - (mitte.Left + mitte.Width \ 2), -1, 1)
        Assert.InRange(drittes.Top + drittes.Height \ 2 - (mitte.Top + mitte.Height \ 2), -1, 1)
        drittes.Close()
    End Sub

    <Fact>
    Public Sub GetSetting_GibtFuerEinenFehlendenSchluesselDieVorgabe()
        Dim ini As String = Datei("s.ini", "[report]", "report=x.rpt")
        ' The ini has a [report] section without an action key, so the given default preview is
        ' returned.
        Assert.Equal("preview", eu.renverel.nReport.Globals.GetSetting("report", "action", "preview", ini))
    End Sub
End Class
