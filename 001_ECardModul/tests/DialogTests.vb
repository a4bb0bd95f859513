Imports System.Windows.Forms

' The o-card's dialogs with the e-card appliance's stand-in (stubs/gina, on $GINA_PORT): opened by
' CreateGinaDialog, found by SearchOpenOnlineDialog, closed by SchliesseDialoge. The practice's
' only reader is LESER3, where each test puts the o-card (PIN 1234 in stubs/gina/catalogue.xml).
' Needs MONO_IOMAP=all, sqlite3 (practice.sh) and an X display.
<Collection("Globals")>
Public Class DialogTests
    Implements IDisposable
    Private Const Leser As String = "LESER3"
    Private ReadOnly praxis As New Praxis(Leser)

    ' The practice (see Praxis.vb), the module's service managers as its first poll makes them,
    ' the o-card in.
    Public Sub New()
        praxis.OeffneDatenbanken()
        InitGINAManagers()
        Assert.NotNull(ginaAuthManager)
        Bediene("insert?reader=" & Leser & "&card=ocard")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If ginaAuthManager IsNot Nothing Then SchliesseDialoge()
        praxis.Dispose()
    End Sub

    ' The o-card's reader answer to its PIN, as Misc.TickTack_Tick asks for it.
    Private Function Karte(pin As String) As BaseCard
        Return GinaPraxis.Karte("{ ""sigType"":""vp"", ""pin"":""" & pin & """ }", Leser)
    End Function

    ' CreateGinaDialog with its two WaehleOrdinationID windows answered as the user would: the
    ' entry holding ordi, then the one holding fach, each with "Verwenden".
    Private Function NeuerDialog(karte As BaseCard, ordi As String, fach As String) As String
        Using antwort As New Timer With {.Interval = 200}
            AddHandler antwort.Tick, Sub()
                                         Dim f As Form = Application.OpenForms.OfType(Of WaehleOrdinationID)().FirstOrDefault(Function(x) x.Visible)
                                         If f Is Nothing Then Return
                                         Dim liste As ComboBox = f.Controls(If(f.Controls("Liste").Enabled, "Liste", "ListeFG"))
                                         Dim teil As String = If(liste.Name = "Liste", ordi, fach)
                                         liste.SelectedItem = liste.Items.Cast(Of String)().FirstOrDefault(Function(s) s.Contains(teil))
                                         CType(f.Controls("Verwenden"), Button).PerformClick()
                                     End Sub
            antwort.Start()
            Return CreateGinaDialog(Leser, karte)
        End Using
    End Function

    <Fact>
    Public Sub CreateGinaDialog_WithAToken_StoresTheDialogWithTheChosenOrdinationAndFachgebiet()
        Dim id As String = NeuerDialog(Karte("1234"), "(ORD-1) Vertragszahnaerztin (TB-11)", "(22)")
        Assert.NotEqual("", id)
        Assert.Equal({"80400000000000004711 ORD-1 TB-11 22 " & globalHostName & " " & Leser & " up"},
                     Spalte("SELECT cin,ordinationid,taetigkeitid,fachgebietid,hostid,readerid,performing FROM dialoge WHERE dialogid='" & id & "'"))
        Assert.Contains("dialog " & id & " vp 123456 ORD-1 TB-11 open", Bediene("state"))
    End Sub

    <Fact>
    Public Sub SearchOpenOnlineDialog_PassesOverANewerDialogTheStandInDoesNotKnow()
        Dim id As String = NeuerDialog(Karte("1234"), "(ORD-2)", "(21)")
        Threading.Thread.Sleep(1100)
        AppendGinaDialog("UNBEKANNT", "80400000000000004711", "ORD-2", "TB-21", "21", globalHostName, Leser)
        Assert.Equal(id, SearchOpenOnlineDialog())
    End Sub

    <Fact>
    Public Sub SchliesseDialoge_ClosesTheDialogAtTheStandInAndInDialoge()
        Dim id As String = NeuerDialog(Karte("1234"), "(ORD-2)", "(21)")
        SchliesseDialoge()
        Assert.Equal({"closed"}, Spalte("SELECT performing FROM dialoge WHERE dialogid='" & id & "' AND geschlossen IS NOT NULL"))
        Assert.Contains("dialog " & id & " vp 123456 ORD-2 TB-21 closed", Bediene("state"))
    End Sub

    <Fact>
    Public Sub WrongPin_YieldsNoTokenAndNoDialog()
        Dim falsch As BaseCard = Karte("9999")
        Assert.True(String.IsNullOrEmpty(falsch.cardToken), "no token for a wrong PIN")
        Assert.Equal("", NeuerDialog(falsch, "(ORD-2)", "(21)"))
        Assert.Empty(Spalte("SELECT dialogid FROM dialoge"))
    End Sub

End Class
