' Hosts the ECard module's main window, which shows GINA and card-reader status and opens a
' consultation window for each online dialog recorded for this host. Two timers drive it: one
' redraws reader and error status and the window title, and the other polls the temporary
' database's dialog table, checks each dialog's state through the base manager and publishes the
' result in globalGinaDialogOnline, which the first timer then shows. Both timers share
' globalInTickEvent so that only one runs its body at a time. Commands from other modules arrive
' through VerarbeiteLokalenBefehl, and buttons trigger consultation fetches, manager release and
' dialog closing.
Imports ECardModul.MANAGER
Public Class ECardModul
    Implements ID2MainFormInterface
    ''' <summary>
    ''' Consultation windows opened by the dialog timer; it searches this list by dialog id so that
    ''' a dialog never gets a second window.
    ''' </summary>
    Public ListOfKonsultationEintragen As New List(Of KonsultationEintragen)
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitialisiereModul(Me, "ECRD")
        AllgemeinLog.AppendText("Behandler: " & globalBehandler & vbNewLine)
        AllgemeinLog.AppendText("INI-Datei: " & globalLocalIniPath & vbNewLine)
        If globalDB IsNot Nothing Then
            AllgemeinLog.AppendText("Datenbank: " & globalDB.DataSource & vbNewLine)
        End If
        If globalTempDB IsNot Nothing Then
            AllgemeinLog.AppendText("Temp-DB: " & globalTempDB.DataSource & vbNewLine)
        End If
        ' The intervals are in milliseconds, about 5 and 10 seconds; because the periods differ,
        ' the shared flag decides which tick runs when they meet.
        PruefeReaktivierenTimer.Enabled = True
        PruefeReaktivierenTimer.Interval = 5053
        PruefeDialogeTimer.Enabled = True
        PruefeDialogeTimer.Interval = 9877
        Dim ginaUrl As String
        ginaUrl = ReadGlobalSetup("GinaBoxAdresse", 0, False)
        AllgemeinLog.AppendText("GINA: " & ginaUrl & vbNewLine)
        AllgemeinLog.Focus()
    End Sub
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' TERMINATE or UPDATE sets globalBeendeModul before closing, so a shutdown by command
        ' skips the question; a user close must be confirmed, and No is the default button.
        If globalBeendeModul = False Then
            If (MsgBox("Möchten Sie das ECard Modul beenden?", vbQuestion + vbYesNo + vbDefaultButton2) <> vbYes) Then
                e.Cancel = True
                Return
            End If
        End If
        BeendeModul()
    End Sub
    ''' <summary>
    ''' Returns rc, which stays 0 in every branch shown; unknown commands are ignored.
    ''' </summary>
    Public Function VerarbeiteLokalenBefehl(sender As String, kommando As String) As Integer Implements ID2MainFormInterface.VerarbeiteLokalenBefehl
        Dim rc As Integer = 0
        Dim befehl As String = ""
        Dim oParam As String = ""
        Dim oDate As DateTime
        Static myId As Integer = 0
        ' HoleToken fills befehl and oParam from kommando; the command word is matched
        ' case-insensitively through UCase.
        HoleToken(kommando, befehl, oParam)
        WriteLogFile("verarbeitelokalenbefehl " & kommando & "," & befehl & "," & oParam, "VerarbeiteLokalenBefehl", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 94)

        Select Case UCase(befehl)
            ' Sets the flag first so that FormClosing does not ask for confirmation, then runs
            ' BeendeModul through Close.
            Case "TERMINATE", "UPDATE"
                globalBeendeModul = True
                Me.Close()
                Application.Exit()
                End
            Case "KONS"
                Dim dialogid As String
                ' oParam must be parseable as a date or Parse throws; the same date serves as both
                ' start and end, so one day is queried.
                oDate = DateTime.Parse(oParam)
                Dim oDateBis As DateTime = DateTime.Parse(oDate)
                dialogid = SearchOpenOnlineDialog()
                ' With no open online dialog the command ends silently, unlike the Abgleichen
                ' button, which tells the user.
                If (dialogid = "") Then
                    Exit Select
                End If
                If (FetchKonsultationen(dialogid, oDate, oDateBis, "", False)) Then

                    ' After a successful fetch the four modules WZIM, BEHA, KART and MAIN are told
                    ' to reload their data.
                    SendeBefehl(globalMainForm, "WZIM", "REFRESH", wfNormal, 0)
                    SendeBefehl(globalMainForm, "BEHA", "REFRESH", wfNormal, 0)
                    SendeBefehl(globalMainForm, "KART", "REFRESH", wfNormal, 0)
                    SendeBefehl(globalMainForm, "MAIN", "REFRESH", wfNormal, 0)
                Else
                    Call globalMainForm.Activate()
                    MsgBox("Leider ist bei der Abfrage ein Problem aufgetreten:" & vbNewLine & ginaLastErrorCode & vbNewLine & ginaLastErrorMsg, MsgBoxStyle.Critical)
                End If
            Case "DCLOSE"
                SchliesseDialoge()
        End Select
        Return (rc)

    End Function

    Private Sub PruefeReaktivierenTimer_Tick(sender As Object, e As EventArgs) Handles PruefeReaktivierenTimer.Tick
        ' Returns at once while this or the dialog timer has the shared flag set, so the two
        ' bodies never interleave.
        If globalInTickEvent = True Then
            Exit Sub
        End If
        globalInTickEvent = True
        KartenLeserLog.Clear()
        ' The log starts with the timestamp, so the length check below is always true and each
        ' reader entry begins on its own line.
        KartenLeserLog.AppendText(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        For Each cardReaderName As String In globalReaderCards.Keys
            If Len(KartenLeserLog.Text) > 0 Then
                KartenLeserLog.AppendText(vbNewLine)
            End If
            KartenLeserLog.AppendText(cardReaderName & ":" & globalReaderCards(cardReaderName).ToString)
        Next
        GINAFehlerZuletzt.Text = ginaLastErrorInt.ToString("#0") & " " & ginaLastErrorCode & " " & ginaLastErrorMsg
        ' globalGinaDialogOnline is written by the dialog timer, so the title can lag up to one
        ' dialog-timer period behind the real state.
        If (globalGinaDialogOnline) Then
            ' Prefixes the practitioner and a colon only when globalBehandler is not empty.
            Me.Text = IIf(globalBehandler = "", "", globalBehandler & ":") & "ECard Modul (ONLINE)"
        Else
            Me.Text = IIf(globalBehandler = "", "", globalBehandler & ":") & "ECard Modul"
        End If
        globalInTickEvent = False


    End Sub

    Private Sub GinaReaktivieren_Click(sender As Object, e As EventArgs) Handles GinaReaktivieren.Click
        ' Acts only while ginaForget4Now is set: each of the five managers that exists is disposed
        ' and cleared, then the flag is reset; otherwise the button only moves focus.
        If ginaForget4Now = True Then
            If IsObject(ginaServiceManager) = True Then
                AllgemeinLog.AppendText("GINA Service Manager freigeben" & vbNewLine)
                ginaServiceManager.Dispose()
                ginaServiceManager = Nothing
            End If

            If IsObject(ginaBaseManager) = True Then
                AllgemeinLog.AppendText("GINA Base Manager freigeben" & vbNewLine)
                ginaBaseManager.Dispose()
                ginaBaseManager = Nothing
            End If
            If IsObject(ginaKseManager) = True Then
                AllgemeinLog.AppendText("GINA KSE Manager freigeben" & vbNewLine)
                ginaKseManager.Dispose()
                ginaKseManager = Nothing
            End If
            If IsObject(ginaAuthManager) = True Then
                AllgemeinLog.AppendText("GINA AUTH Manager freigegeben" & vbNewLine)
                ginaAuthManager.Dispose()
                ginaAuthManager = Nothing
            End If

            If IsObject(ginaFdasManager) = True Then
                AllgemeinLog.AppendText("GINA FDAS Manager freigegeben" & vbNewLine)
                ginaFdasManager.Dispose()
                ginaFdasManager = Nothing
            End If

            ginaForget4Now = False
        End If

        AllgemeinLog.Focus()
    End Sub

    Private Sub DialogeSchliessen_Click(sender As Object, e As EventArgs) Handles DialogeSchliessen.Click
        Dim myCursor As Cursor

        myCursor = Cursor.Current
        ' The previous cursor is saved and restored so that the wait cursor is shown only while
        ' SchliesseDialoge runs.
        Cursor.Current = Cursors.WaitCursor

        AllgemeinLog.AppendText("Dialoge schliessen" & vbNewLine)
        Call SchliesseDialoge()
        AllgemeinLog.AppendText("Dialoge geschlossen" & vbNewLine)
        Cursor.Current = myCursor
        AllgemeinLog.Focus()
    End Sub

    Private Sub PruefeDialogeTimer_Tick(sender As Object, e As EventArgs) Handles PruefeDialogeTimer.Tick
        Dim dialogid As String = ""
        Dim ordiid As String = ""
        Dim taetid As String = ""
        Dim facgebietID As String = ""
        Dim leserId As String = ""
        Dim matchFound As Boolean = False
        Dim keineDialoge As Boolean
        Dim dialogOnline As Boolean

        If (globalInTickEvent = True) Then
            Exit Sub
        End If
        globalInTickEvent = True
        DialogeLog.Clear()
        Dim sql As String
        Dim ds As DataSet
        Dim row As DataRow
        Dim dd As DateTime
        Dim nOrd As Integer
        ' Newest dialogs come first; all rows, including those of other hosts, are listed in the
        ' log before the host filter.
        sql = "SELECT * FROM dialoge WHERE performing='up' ORDER BY datum DESC"
        ds = OpenRecordset(globalTempDB, sql, 0)
        nOrd = NumberOfRecords(ds)

        If (nOrd > 0) Then
            For Each row In ds.Tables(0).Rows()
                ' Both flags are reset per row; matchFound first means the service state is ONLINE
                ' and later is reused to mean a window for the dialog already exists.
                matchFound = False : keineDialoge = False
                dd = CDate(row("datum"))
                DialogeLog.AppendText(dd.ToString("yy-MM-dd HH:mm:ss") & " " & row("ordinationid").ToString & " " & row("cin").ToString & vbNewLine)
                ' Only dialogs recorded by this host are checked and may get a window here.
                If Not row("hostid").ToString = globalHostName Then
                    Continue For
                End If
                dialogid = row("dialogid").ToString
                ordiid = row("ordinationid").ToString
                taetid = row("taetigkeitid").ToString
                facgebietID = row("fachgebietid").ToString
                leserId = row("readerid").ToString
                Try
                    ' A dialog counts as online when checkStatus returns a SERVICESTATE property
                    ' whose value is ONLINE, compared case-insensitively.
                    For Each prop In ginaBaseManager.checkStatus(dialogid)
                        WriteLogFile("prop(" & dialogid & "): " & prop.key & "=" & prop.value, "PruefeDialogeTimer_Tick", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 249)
                        If (UCase(prop.key) = "SERVICESTATE") AndAlso (UCase(prop.value) = "ONLINE") Then
                            matchFound = True
                        End If
                    Next
                Catch ex As Exception
                    DumpStack(ex, "PruefeDialogeTimer_Tick", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 255)
                    ' Any exception from the status check marks the dialog as gone, and its row is
                    ' deleted below.
                    keineDialoge = True
                End Try
                If (keineDialoge = True) Then
                    ' The positional ? parameters are filled in the order they are added: host
                    ' name first, then dialog id; a missing host name is passed as an empty
                    ' string.
                    sql = "DELETE  FROM dialoge WHERE hostid=? " &
                        "  AND performing='up' " &
                        "  AND dialogid=?"
                    WriteLogFile("should do " & sql, "PruefeDialogeTimer_Tick", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 264)
                    Dim command As New OleDb.OleDbCommand(sql, globalTempDB)
                    command.Parameters.AddWithValue("@hostid", If(globalHostName, ""))
                    command.Parameters.AddWithValue("@dialogid", dialogid)
                    WriteLogFile("sql " & sql, "PruefeDialogeTimer_Tick", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 266)
                    command.ExecuteNonQuery()
                    command.Dispose()
                End If

                If (matchFound = True) Then
                    matchFound = False
                    ' Set for any online dialog of this host; since it starts False each tick,
                    ' globalGinaDialogOnline drops to False when no row qualifies.
                    dialogOnline = True
                    WriteLogFile("Suche dialog " & dialogid, "PruefeDialogeTimer_Tick", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 274)
                    For Each ayKon As KonsultationEintragen In ListOfKonsultationEintragen
                        If (ayKon.MeineDialogId = dialogid) Then
                            matchFound = True
                            Exit For
                        End If
                    Next
                    ' A new window gets the dialog, ordination, activity, specialty and reader ids
                    ' from the row before it is shown and added to the list.
                    If Not matchFound Then
                        WriteLogFile("neuer winform dialog " & dialogid & " " & ordiid, "PruefeDialogeTimer_Tick", "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\ECardModul.vb", 282)
                        Dim frmK As New KonsultationEintragen
                        frmK.MeineDialogId = dialogid
                        frmK.MeineOrdiId = ordiid
                        frmK.MeineTaetigkeitId = taetid
                        frmK.MeinFachgebietId = facgebietID
                        frmK.MeinKartenLeser = leserId
                        ListOfKonsultationEintragen.Add(frmK)
                        frmK.Show()
                        frmK.BringToFront()
                    End If
                End If
            Next
        End If
        CloseRecordset(ds)
        ' Publishes this tick's result for the status timer and the window title.
        globalGinaDialogOnline = dialogOnline
        globalInTickEvent = False



    End Sub

    Private Sub Abgleichen_Click(sender As Object, e As EventArgs) Handles Abgleichen.Click
        Dim vonDatum As DateTime
        Dim bisDatum As DateTime
        Dim dialogid As String
        vonDatum = Now()
        bisDatum = Now()
        ' An empty id means no online dialog is open here, which leads to the warning at the end.
        dialogid = SearchOpenOnlineDialog()
        If (dialogid <> "") Then
            Dim dlgDatumsBereich As New DatumsBereich
            ' The escaped slashes keep a literal slash whatever the culture's date separator;
            ' start and end both default to today.
            dlgDatumsBereich.VonDatum.Text = vonDatum.ToString("yyyy\/MM\/dd")
            dlgDatumsBereich.BisDatum.Text = dlgDatumsBereich.VonDatum.Text
            dlgDatumsBereich.VonDatum.Focus()
            dlgDatumsBereich.TaeglicherDurchgang.Enabled = True
            dlgDatumsBereich.TaeglicherDurchgang.Checked = True
            ' los gehts
            If (dlgDatumsBereich.ShowDialog() = DialogResult.OK) Then
                If (DateTime.TryParse(dlgDatumsBereich.VonDatum.Text, vonDatum)) Then
                    If (DateTime.TryParse(dlgDatumsBereich.BisDatum.Text, bisDatum)) Then

                        ' Daily mode issues one fetch per day with that day as both start and end:
                        ' a three-day range gives three calls; AddDays(1).Date moves to the next
                        ' midnight.
                        If dlgDatumsBereich.TaeglicherDurchgang.Checked Then
                            While (vonDatum <= bisDatum)
                                ' Results are ignored here, so the refresh below is sent even when
                                ' single days failed.
                                FetchKonsultationen(dialogid, vonDatum, vonDatum, "", True)
                                vonDatum = vonDatum.AddDays(1).Date
                            End While

                            SendeBefehl(globalMainForm, "WZIM", "REFRESH", wfNormal, 0)
                            SendeBefehl(globalMainForm, "BEHA", "REFRESH", wfNormal, 0)
                            SendeBefehl(globalMainForm, "KART", "REFRESH", wfNormal, 0)
                            SendeBefehl(globalMainForm, "MAIN", "REFRESH", wfNormal, 0)
                        ElseIf (FetchKonsultationen(dialogid, vonDatum, bisDatum, "", dlgDatumsBereich.TaeglicherDurchgang.Checked)) Then

                            SendeBefehl(globalMainForm, "WZIM", "REFRESH", wfNormal, 0)
                            SendeBefehl(globalMainForm, "BEHA", "REFRESH", wfNormal, 0)
                            SendeBefehl(globalMainForm, "KART", "REFRESH", wfNormal, 0)
                            SendeBefehl(globalMainForm, "MAIN", "REFRESH", wfNormal, 0)
                        Else


                            ' The main form is activated first so the error box appears in front
                            ' of it.
                            Call globalMainForm.Activate()
                            MsgBox("Leider ist bei der Abfrage ein Problem aufgetreten:" & vbNewLine & ginaLastErrorCode & vbNewLine & ginaLastErrorMsg, MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            End If


        Else
            MsgBox("Entweder ist kein Dialog hier geöffnet, oder kein Dialog ONLINE verbunden! Bitte stecken Sie zuerst die OCard um einen Dialog zu eröffnen!", MsgBoxStyle.Exclamation)
        End If
        AllgemeinLog.Focus()
    End Sub

    Private Sub CardTest_Click(sender As Object, e As EventArgs) Handles CardTest.Click
        ' Both caches are emptied before anything else, whether or not the service query below
        ' runs.
        globalReaderCards.Clear()
        globalOCard.Clear()
        AllgemeinLog.Focus()

        ' Services are listed only when managers are not in the forget state and a service manager
        ' exists; each entry shows description, endpoint URL, name and type.
        If ginaForget4Now = False Then

            If IsObject(ginaServiceManager) = True Then

                AllgemeinLog.AppendText("Services abfragen" & vbNewLine)
                For Each ayService As MANAGER.service In ginaServiceManager.getServices()
                    AllgemeinLog.AppendText("Service: " & ayService.description & "; " & ayService.endPointURL & "; " & ayService.name & "; " & ayService.type & vbNewLine)
                Next
            End If
        End If

    End Sub
End Class
