Imports System.Reflection

' The o-card's dialogs with the e-card appliance's stand-in (stubs/gina, on $GINA_PORT): opened by
' the module's card polling with the PIN window (Anmelden in Praxis.vb), watched by
' PruefeDialogeTimer_Tick, found by SearchOpenOnlineDialog, closed by SchliesseDialoge. The
' practice's only reader is LESER3 (PIN 1234 in stubs/gina/catalogue.xml). Needs MONO_IOMAP=all,
' sqlite3 (practice.sh) and an X display.
<Collection("Globals")>
Public Class DialogTests
    Implements IDisposable
    ''' <summary>
    ''' The same reader is used for the Praxis setup and for the extra dialog row.
    ''' </summary>
    Private Const Leser As String = "LESER3"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh Praxis.
    ''' </summary>
    Private ReadOnly praxis As New Praxis(Leser)

    Public Sub Dispose() Implements IDisposable.Dispose
        If ginaAuthManager IsNot Nothing Then SchliesseDialoge()
        praxis.Dispose()
    End Sub

    ' A newer 'up' row of this host for a dialog that the stand-in does not know.
    Private Sub UnbekannterDialog()
        ' Waiting just over a second gives the appended row a later time than the row Anmelden
        ' wrote, even if times are kept to the second.
        Threading.Thread.Sleep(1100)
        AppendGinaDialog("UNBEKANNT", "80400000000000004711", "ORD-2", "TB-21", "21", globalHostName, Leser)
    End Sub

    <Fact>
    Public Sub OCard_WithItsPinRemembered_OpensTheDialogWithTheChosenOrdinationAndFachgebiet()
        ' Arguments are the PIN, the ordination choice and the Fachgebiet choice; the result is
        ' the dialog id, or "" when no dialog opened.
        Dim id As String = Anmelden("1234", "(ORD-1) Vertragszahnaerztin (TB-11)", "(22)")
        Assert.NotEqual("", id)
        ' Spalte returns each row as its columns joined by spaces, so this expects exactly one
        ' dialog row marked up.
        Assert.Equal({"80400000000000004711 ORD-1 TB-11 22 " & globalHostName & " " & Leser & " up"},
                     Spalte("SELECT cin,ordinationid,taetigkeitid,fachgebietid,hostid,readerid,performing FROM dialoge WHERE dialogid=?", id))
        Assert.Contains("dialog " & id & " vp 123456 ORD-1 TB-11 open", Bediene("state"))
        Assert.Equal({"80400000000000004711 1234"}, Spalte("SELECT cin,pin FROM pins"))
        ' The card is recorded at the reader as card type 2 with patient number 0.
        Assert.Equal({Leser & " 2 80400000000000004711 0"}, Spalte("SELECT readerid,cardtype,cin,patnr FROM ecards"))
    End Sub

    <Fact>
    Public Sub OCard_WithAWrongPin_OpensNoDialogAndRemembersNoPin()
        Assert.Equal("", Anmelden("9999", "(ORD-2)", "(21)"))
        Assert.Empty(Spalte("SELECT dialogid FROM dialoge"))
        Assert.Empty(Spalte("SELECT pin FROM pins"))
    End Sub

    <Fact>
    Public Sub PruefeDialoge_OpensTheOnlineDialogsWindow_AndDeletesANewerRowTheStandInDoesNotKnow()
        Dim id As String = Anmelden("1234", "(ORD-2)", "(21)")
        UnbekannterDialog()
        Dim modul As ECardModul = globalEcardModuleForm
        ' The private timer handler is invoked through reflection, with the form as sender, to run
        ' a single tick without waiting for the timer.
        GetType(ECardModul).GetMethod("PruefeDialogeTimer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(modul, {modul, EventArgs.Empty})
        Try
            ' Only the known dialog remains; the newer unknown row has been deleted.
            Assert.Equal({id}, Spalte("SELECT dialogid FROM dialoge"))
            Dim fenster As KonsultationEintragen = Assert.Single(modul.ListOfKonsultationEintragen)
            Assert.Equal({id, "ORD-2", "LESER3"}, {fenster.MeineDialogId, fenster.MeineOrdiId, fenster.MeinKartenLeser})
            Assert.True(fenster.Visible)
        Finally
            ' The windows are disposed while globalBeendeModul is True, and it is reset afterwards
            ' so later tests in the shared collection see False.
            globalBeendeModul = True
            modul.ListOfKonsultationEintragen.ForEach(Sub(f) f.Dispose())
            globalBeendeModul = False
        End Try
    End Sub

    <Fact>
    Public Sub SearchOpenOnlineDialog_PassesOverANewerDialogTheStandInDoesNotKnow()
        Dim id As String = Anmelden("1234", "(ORD-2)", "(21)")
        UnbekannterDialog()
        ' The older, known dialog is returned even though a newer row exists.
        Assert.Equal(id, SearchOpenOnlineDialog())
    End Sub

    <Fact>
    Public Sub SchliesseDialoge_ClosesTheDialogAtTheStandInAndInDialoge()
        Dim id As String = Anmelden("1234", "(ORD-2)", "(21)")
        SchliesseDialoge()
        ' Closing sets performing to closed and fills geschlossen on the same row.
        Assert.Equal({"closed"}, Spalte("SELECT performing FROM dialoge WHERE dialogid=? AND geschlossen IS NOT NULL", id))
        Assert.Contains("dialog " & id & " vp 123456 ORD-2 TB-21 closed", Bediene("state"))
    End Sub

End Class
