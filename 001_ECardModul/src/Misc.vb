''' <summary>
''' Hooks the window's message loop and runs two timers, so the form can take commands from other
''' program parts and watch card readers for inserted cards. Commands come in as a registered window
''' message: the WParam picks a temp file whose first line is the command, which goes first to the
''' global handler and then to the form's local handler. The one-minute timer checks open dialogs
''' recorded in the temp database and sets globalGinaDialogOnline. The fast timer polls each
''' configured reader over HTTPS and acts when a reader reports a new card number. Both timers share
''' globalInTickEvent, so at most one of them does work at a time.
''' </summary>
Public Class Misc

    ''' <summary>
    ''' Initialised to -1, outside the 0-59 range of minute values; no code in this class reads or
    ''' writes it.
    ''' </summary>
    Private letzteMinute As Integer = -1

    ''' <summary>
    ''' Any message that is neither &amp;H1C nor globalWindowMessage leaves msg empty, so only the
    ''' base handler runs for it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Dim msg As String = ""

        ' Here I will filter the messages that I receive and take action.
        If m.Msg = &H1C Then
            ' A nonzero WParam counts as activation; a zero WParam writes nothing.
            Dim bActive As Boolean = (m.WParam.ToInt32() <> 0)
            If bActive Then

                ' Stores this module's identifier under Modules/ActiveModule in the profile, so
                ' the value names whichever module was activated last.
                WriteProfile("Modules", "ActiveModule", globalMeineKennung, True)
            End If
        ElseIf m.Msg = globalWindowMessage Then

            ' LParam carries a numeric application id, which StringAppID turns into the text
            ' prefix of the command file name.
            Dim AppLink As String = StringAppID(m.LParam.ToInt32())

            ' A WParam of 10000 reads no file, so msg stays empty and the rest of the branch does
            ' nothing.
            If m.WParam.ToInt32() <> 10000 Then
                ' WParam is padded to four digits; with directory C:\Temp, AppLink ABC,
                ' globalBehandler 01 and WParam 7 the path is C:\Temp\ABC010007.d2.
                Dim FileName As String = globalTempDirectory & "\" & AppLink & globalBehandler & m.WParam.ToInt32().ToString("0000") & ".d2"
                msg = ReadFileString(FileName)
                ' Only the text before the first line feed is used, trimmed by MyTrim, so any
                ' further lines in the file are dropped.
                msg = MyTrim(Split(msg, vbLf)(0))
                ' Deleting the file once it is read means each command is handled at most once,
                ' even if the message is sent again.
                IO.File.Delete(FileName)
            End If

            ' The global handler gets the raw message, with any leading "*" still on it; the star
            ' is removed only for the local handler.
            If msg <> "" Then
                VerarbeiteGlobalenBefehl(globalMainForm, globalMeineKennung, msg)
            End If
            If msg <> "" Then

                ' A leading "*" asks for the window to be brought forward: the star is removed,
                ' and a hidden or minimised form is shown and restored before it is activated.
                If Strings.Left(msg, 1) = "*" Then
                    msg = Mid(msg, 2)

                    If Not globalMainForm.Visible Then
                        globalMainForm.Show()
                    End If
                    If globalMainForm.WindowState <> FormWindowState.Normal Then
                        globalMainForm.WindowState = FormWindowState.Normal
                    End If

                    ' AppActivate finds the window by its title text, so this depends on
                    ' globalMainForm.Text at the moment of the call.
                    AppActivate(globalMainForm.Text)
                End If

                ' While globalModalCount is above zero the local command is dropped and the user
                ' hears a beep; the command is not queued for later.
                If globalModalCount > 0 Then
                    Beep()
                Else
                    CType(globalMainForm, ECardModul).VerarbeiteLokalenBefehl(globalMeineKennung, msg)
                End If
            End If
        End If

        ' The base handler runs for every message, including the ones handled above, so normal
        ' form behaviour such as activation goes on as usual.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Checks the dialogs in the temp database that are marked performing='up' for this host, and
    ''' deletes any whose status query throws.
    ''' </summary>
    Private Sub TickTack1min_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TickTack1min.Tick
        ' globalInTickEvent is shared with TickTack_Tick; while the async handler is paused at an
        ' Await, this tick sees the flag and does nothing.
        If Not globalInTickEvent Then
            globalInTickEvent = True
            If Not ginaForget4Now Then
                Dim actDialog As String = ""
                Dim actOrd As String = ""

                ' Rows come newest first (datum DESC); the host name's quotes are doubled so it
                ' fits inside the SQL literal.
                Dim sqlstring As String = "SELECT dialogid,ordinationid FROM dialoge WHERE hostid='" & Replace(globalHostName, "'", "''") & "'" & " AND performing='up'" & " ORDER BY datum DESC"
                Dim RS As DataSet = OpenRecordset(globalTempDB, sqlstring, 0)
                Dim actPerformOnline As Boolean = False
                Dim doDel As Boolean = False

                ' When there are no rows, actPerformOnline stays False, and globalGinaDialogOnline
                ' is set to False after the block.
                If NumberOfRecords(RS) >= 1 Then
                    For Each datarow As Data.DataRow In RS.Tables(0).Rows
                        actDialog = datarow("dialogid").ToString
                        actOrd = datarow("ordinationid").ToString
                        ' The flags are reset for each row, so after the loop actPerformOnline
                        ' holds the result for the last row read, which is the oldest dialog under
                        ' this ordering.
                        actPerformOnline = False : doDel = False
                        Try
                            ' checkStatus returns key/value properties for the dialog, and each
                            ' one is written to the log.
                            Dim property_s() As Global.ECardModul.BASE.[property] = ginaBaseManager.checkStatus(actDialog)
                            For Each p As Global.ECardModul.BASE.[property] In property_s
                                WriteLogFile("prop(" & actDialog & "): " & p.key & "=" & p.value, "TickTack1min_Tick")
                                ' Keys and values are compared in upper case, so
                                ' "serviceState"/"online" also counts; any other value leaves the
                                ' flag False.
                                If UCase(p.key) = "SERVICESTATE" AndAlso UCase(p.value) = "ONLINE" Then
                                    actPerformOnline = True
                                End If
                            Next
                        Catch ex As Exception
                            ' Any exception from checkStatus marks the dialog for deletion, so a
                            ' dialog that can no longer be queried is removed from the table.
                            DumpStack(ex, "TickTack1min_Tick")
                            doDel = True
                        End Try

                        ' The delete matches host, state and dialog id, so only the failed
                        ' dialog's rows for this host go.
                        If doDel Then
                            sqlstring = "DELETE " _
                            & " FROM dialoge" _
                            & " WHERE hostid='" & Replace(globalHostName, "'", "''") & "' " _
                            & "  AND performing='up' " _
                            & "  AND dialogid='" & Replace(actDialog, "'", "''") & "'"

                            WriteLogFile("should do " & sqlstring, "TickTack1min_Tick")

                            Dim comm2 = New OleDb.OleDbCommand(sqlstring, globalTempDB)
                            WriteLogFile("sql " & sqlstring, "TickTack1min_Tick")
                            comm2.ExecuteNonQuery()
                            comm2.Dispose()
                        End If
                    Next
                End If
                CloseRecordset(RS)
                ' The result is written to the shared flag only after the recordset is closed, and
                ' it is only written here, once per tick.
                globalGinaDialogOnline = actPerformOnline
            Else
                ' While ginaForget4Now is set, no dialog is checked and the online flag is forced
                ' to False.
                globalGinaDialogOnline = False
            End If

            ' The flag is cleared only at the end of the tick; if anything above throws, it stays
            ' True and both timer handlers skip their work from then on.
            globalInTickEvent = False
        End If
    End Sub

    ''' <summary>
    ''' On each tick, reads the status of every configured reader and runs the actions set for it
    ''' when a reader reports a card number different from the one it reported last.
    ''' </summary>
    Private Async Sub TickTack_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TickTack.Tick
        ' While globalInTickEventAsyncAvoid is set, the tick returns at once and does no work.
        If globalInTickEventAsyncAvoid Then
            Await Task.Delay(0)
        ElseIf Not globalInTickEvent Then
            ' The guard flag is set before the first Await; as an Async Sub this handler goes back
            ' to the message loop at each Await, and the flag stops further ticks of either timer
            ' from starting alongside it.
            globalInTickEvent = True
            Await Task.Delay(0)
            If Not ginaForget4Now Then
                ' InitGINAManagers runs on each tick, and the readers are polled only when
                ' ginaBaseManager is an object afterwards.
                InitGINAManagers()
                If IsObject(ginaBaseManager) Then

                    Dim actReaderId As String = ""
                    Dim WZFlag As Boolean = False
                    Dim KAFlag As Boolean = False
                    Dim BHFlag As Boolean = False
                    Dim ROFlag As Boolean = False
                    Dim OCFlag As Boolean = False
                    Dim ECFlag As Boolean = False
                    Dim actBaseCard As BaseCard = Nothing

                    ' globalLeserDataSet holds one row per reader, with its id and the flags that
                    ' choose which modules react to a card on it.
                    If NumberOfRecords(globalLeserDataSet) >= 1 Then

                        For Each drSub As Data.DataRow In globalLeserDataSet.Tables(0).Rows
                            actReaderId = drSub("readerid").ToString
                            ' A column counts as set unless it equals Boolean False, so any other
                            ' stored value switches the flag on.
                            WZFlag = Not drSub("wartezimmerflag").Equals(False)
                            KAFlag = Not drSub("karteiflag").Equals(False)
                            BHFlag = Not drSub("behandlungflag").Equals(False)
                            ROFlag = Not drSub("röntgenflag").Equals(False)
                            OCFlag = Not drSub("ocardflag").Equals(False)
                            ECFlag = Not drSub("ecardflag").Equals(False)

                            WriteLogFile("check " & actReaderId & " " & ginaUseCRS.ToString, "TickTack_Tick")

                            ' A reader listed in globalCRSIpMaps, while CRS is in use, is asked at
                            ' its own mapped address; every other reader goes to
                            ' ginaHostIPAddress.
                            If ginaUseCRS AndAlso globalCRSIpMaps.Count > 0 AndAlso globalCRSIpMaps.ContainsKey(actReaderId) Then
                                WriteLogFile("globalCRSIpMaps " & actReaderId, "TickTack_Tick")
                                Dim actCRSIp As ReaderEntry = globalCRSIpMaps(actReaderId)

                                If Not actCRSIp Is Nothing Then

                                    WriteLogFile("globalCRSIpMaps check " & actCRSIp.ToString, "TickTack_Tick")

                                    Dim bClient As New System.Net.Http.HttpClient()
                                    Dim response As System.Net.Http.HttpResponseMessage = Nothing
                                    Try
                                        actBaseCard = Nothing
                                        Dim sendCr As String = "{ ""vpnr"" : """ & globalVPNr & """ }"
                                        ' GINO entries use the gino/v2/status path, which has no
                                        ' reader id in it; every other type uses
                                        ' lanccr/v1/<readerid>/status.
                                        Dim actUrl As String = "https://" & actCRSIp.ip & "/lanccr/v1/" & actReaderId & "/status"
                                        If actCRSIp.type = "GINO" Then
                                            actUrl = "https://" & actCRSIp.ip & "/gino/v2/status"
                                        End If

                                        Dim back As String = ""
                                        WriteLogFile("send " & actUrl, "TickTack_Tick")
                                        ' The body sends the configured VPNr as JSON; a non-empty
                                        ' reply is parsed into a BaseCard.
                                        response = Await bClient.PostAsync(actUrl, New System.Net.Http.StringContent(sendCr, System.Text.Encoding.UTF8, "application/json"))
                                        If IsObject(response) Then
                                            back = Await response.Content.ReadAsStringAsync()
                                            WriteLogFile("got " & back, "TickTack_Tick")
                                            If Not String.IsNullOrWhiteSpace(back) Then
                                                actBaseCard = New BaseCard(back)
                                            End If
                                        End If

                                        bClient.Dispose()
                                        bClient = Nothing

                                    Catch ex As Exception
                                        WriteLogFile("check NOT OK on " & actReaderId, "TickTack_Tick")
                                        ' A failed request or parse leaves actBaseCard as Nothing;
                                        ' the error details go into the gina error fields and the
                                        ' loop goes on to the next reader.
                                        ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                                    Finally
                                        ' Dispose is called both here and in the Try body when the
                                        ' request works; bClient is set to Nothing after the first
                                        ' call, so the Finally skips it on that path.
                                        If response IsNot Nothing Then response.Dispose()
                                        If bClient IsNot Nothing Then bClient.Dispose()
                                    End Try
                                End If

                            Else

                                ' Same status request as above, aimed at the host address, with no
                                ' GINO path and no send/receive log lines.
                                Dim bClient As New System.Net.Http.HttpClient()
                                Dim response As System.Net.Http.HttpResponseMessage = Nothing
                                Try
                                    actBaseCard = Nothing
                                    Dim sendCr As String = "{ ""vpnr"" : """ & globalVPNr & """ }"
                                    Dim actUrl As String = "https://" & ginaHostIPAddress & "/lanccr/v1/" & actReaderId & "/status"
                                    Dim back As String = ""
                                    response = Await bClient.PostAsync(actUrl, New System.Net.Http.StringContent(sendCr, System.Text.Encoding.UTF8, "application/json"))
                                    If IsObject(response) Then
                                        back = Await response.Content.ReadAsStringAsync()
                                        If Not String.IsNullOrWhiteSpace(back) Then
                                            actBaseCard = New BaseCard(back)
                                        End If
                                    End If

                                    bClient.Dispose()
                                    bClient = Nothing
                                Catch ex As Exception
                                    WriteLogFile("check NOT OK on " & actReaderId, "TickTack_Tick")
                                    ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                                Finally
                                    If response IsNot Nothing Then response.Dispose()
                                    If bClient IsNot Nothing Then bClient.Dispose()
                                End Try
                            End If

                            ' Only a card with a non-empty cin is acted on; a failed read or an
                            ' empty slot goes to the Else branch below.
                            If IsObject(actBaseCard) AndAlso actBaseCard.cin <> "" Then
                                Dim doOutput As Boolean = False

                                ' globalReaderCards keeps the last card per reader, so a card left
                                ' in the reader starts its actions once, not on every tick.
                                If globalReaderCards.ContainsKey(actReaderId) Then
                                    If globalReaderCards(actReaderId).cin <> actBaseCard.cin Then
                                        doOutput = True
                                        globalReaderCards(actReaderId) = actBaseCard
                                    End If
                                Else
                                    globalReaderCards.Add(actReaderId, actBaseCard)
                                    doOutput = True
                                End If

                                ' Every field of the card is logged before any action is taken.
                                If doOutput Then

                                    WriteLogFile("card " & actReaderId & " " & actBaseCard.cardType & "," & actBaseCard.cin & "," & actBaseCard.csn & "," & actBaseCard.geburtsdatum & "," & actBaseCard.geschlechtCode & "," & actBaseCard.nachname & "," & actBaseCard.nachnameLatin1 & "," & actBaseCard.nummer & "," & actBaseCard.titel & "," & actBaseCard.titelHinten & "," & actBaseCard.titelHintenLatin1 & "," & actBaseCard.titelLatin1 & "," & actBaseCard.vorname & "," & actBaseCard.vornameLatin1, "TickTack_Tick")

                                    ' The card type is compared in lower case; e-card actions need
                                    ' the reader's ecardflag and o-card actions need its
                                    ' ocardflag.
                                    If ECFlag AndAlso LCase(actBaseCard.cardType) = "e-card" Then
                                        ' CheckAndCreatePatNr maps the card to a patient number; a
                                        ' value of zero or less stops all module commands below.
                                        Dim newPat As Integer = CheckAndCreatePatNr(actBaseCard)

                                        AppendLogECard(actReaderId, actBaseCard, newPat)

                                        If newPat > 0 Then
                                            ' Each command is sent after a 500 ms pause, and these
                                            ' pauses block the thread this handler runs on.
                                            Threading.Thread.Sleep(500)
                                            If WZFlag Then
                                                ' Depending on the flags, the patient is added to
                                                ' WZIM with ADD, or looked up in KART and BEHA with
                                                ' ECRDSEEK, each asking to open and activate the
                                                ' module.
                                                SendeBefehl(globalMainForm, "WZIM", "ADD " & newPat.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                                Threading.Thread.Sleep(500)
                                            End If
                                            If KAFlag Then
                                                SendeBefehl(globalMainForm, "KART", "ECRDSEEK " & newPat.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                                Threading.Thread.Sleep(500)
                                            End If
                                            If BHFlag Then
                                                SendeBefehl(globalMainForm, "BEHA", "ECRDSEEK " & newPat.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                                Threading.Thread.Sleep(500)
                                            End If
                                        End If
                                    ElseIf OCFlag AndAlso LCase(actBaseCard.cardType) = "o-card" Then
                                        ' An o-card is logged with patient number 0, because no
                                        ' patient is linked to it.
                                        AppendLogECard(actReaderId, actBaseCard, 0)

                                        ' An open online dialog found by SearchOpenOnlineDialog is
                                        ' reused, and the PIN step and dialog creation are
                                        ' skipped.
                                        Dim DialogId As String = SearchOpenOnlineDialog()
                                        If DialogId = "" Then

                                            ' A card already unlocked in this session is taken
                                            ' from globalOCard by cin, so the PIN is not asked for
                                            ' again.
                                            If globalOCard.ContainsKey(actBaseCard.cin) Then
                                                actBaseCard = globalOCard(actBaseCard.cin)
                                            Else
                                                Dim PIN As String = ""

                                                ' A stored PIN is used only when exactly one row
                                                ' matches the cin; no row, or more than one, leads
                                                ' to the PIN prompt.
                                                Dim sqlstring As String = "SELECT pin FROM pins WHERE cin='" & Replace(actBaseCard.cin, "'", "''") & "'"
                                                Dim RS As DataSet = OpenRecordset(globalTempDB, sqlstring, 0)

                                                ' Setting sqlstring to empty here means a PIN read
                                                ' from the table is not appended again below.
                                                If NumberOfRecords(RS) = 1 Then
                                                    Dim Row As Data.DataRow = RS.Tables(0).Rows(0)
                                                    If IsObject(Row(0)) Then
                                                        PIN = RS.Tables(0).Rows(0)(0).ToString
                                                    End If
                                                    sqlstring = ""

                                                Else
                                                    ' The prompt shows the doctor's name and cin; if it
                                                    ' is cancelled, PIN stays empty and no signed status
                                                    ' request is sent.
                                                    Dim frmPIN As New PinEinabe
                                                    frmPIN.OCardArztname.Text = actBaseCard.titel & " " & actBaseCard.vorname & " " & actBaseCard.nachname
                                                    frmPIN.OCardInfo.Text = actBaseCard.cin
                                                    frmPIN.PIN.Text = String.Empty
                                                    If frmPIN.ShowDialog() = DialogResult.OK Then
                                                        PIN = frmPIN.PIN.Text.Trim
                                                    End If
                                                    ' A non-empty sqlstring is used further down as the
                                                    ' sign that the user ticked PinMerken.
                                                    If frmPIN.PinMerken.Checked Then
                                                        sqlstring = "INSERT INTO pins (cin, pin) VALUES ('" & Replace(actBaseCard.cin, "'", "''") & "','" & Replace(PIN, "'", "''") & "')"
                                                    Else
                                                        sqlstring = ""
                                                    End If
                                                    frmPIN.Hide()
                                                    frmPIN.Dispose()
                                                End If
                                                CloseRecordset(RS)

                                                If PIN <> "" Then

                                                    ' Once a PIN is known, the card is read again with a
                                                    ' signature request, and the card from the first
                                                    ' read is dropped.
                                                    actBaseCard = Nothing
                                                    If ginaUseCRS AndAlso globalCRSIpMaps.Count > 0 AndAlso globalCRSIpMaps.ContainsKey(actReaderId) Then
                                                        WriteLogFile("globalCRSIpMaps " & actReaderId, "TickTack_Tick")
                                                        Dim actCRSIp As ReaderEntry = globalCRSIpMaps(actReaderId)
                                                        If Not actCRSIp Is Nothing Then
                                                            WriteLogFile("globalCRSIpMaps check " & actCRSIp.ToString, "TickTack_Tick")
                                                            Dim bClient As New System.Net.Http.HttpClient()
                                                            Dim response As System.Net.Http.HttpResponseMessage = Nothing
                                                            Try
                                                                actBaseCard = Nothing
                                                                ' This body asks for a "vp" signature with the PIN
                                                                ' in place of the VPNr; the addresses and paths are
                                                                ' the same as in the first status request.
                                                                Dim sendCr As String = "{ ""sigType"":""vp"", ""pin"":""" & PIN & """ }"
                                                                Dim actUrl As String = "https://" & actCRSIp.ip & "/lanccr/v1/" & actReaderId & "/status"
                                                                If actCRSIp.type = "GINO" Then
                                                                    actUrl = "https://" & actCRSIp.ip & "/gino/v2/status"
                                                                End If
                                                                Dim back As String = ""
                                                                WriteLogFile("send " & actUrl, "TickTack_Tick")
                                                                response = Await bClient.PostAsync(actUrl, New System.Net.Http.StringContent(sendCr, System.Text.Encoding.UTF8, "application/json"))
                                                                If IsObject(response) Then
                                                                    back = Await response.Content.ReadAsStringAsync()
                                                                    WriteLogFile("got " & back, "TickTack_Tick")
                                                                    If Not String.IsNullOrWhiteSpace(back) Then
                                                                        actBaseCard = New BaseCard(back)
                                                                    End If

                                                                End If

                                                                bClient.Dispose()
                                                                bClient = Nothing
                                                            Catch ex As Exception
                                                                WriteLogFile("check NOT OK on " & actReaderId, "TickTack_Tick")
                                                                ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                                                            Finally
                                                                If response IsNot Nothing Then response.Dispose()
                                                                If bClient IsNot Nothing Then bClient.Dispose()
                                                            End Try
                                                        End If

                                                    Else

                                                        Dim bClient As New System.Net.Http.HttpClient()
                                                        Dim response As System.Net.Http.HttpResponseMessage = Nothing
                                                        Try
                                                            actBaseCard = Nothing
                                                            ' Same signed request as above, aimed at the host
                                                            ' address.
                                                            Dim sendCr As String = "{ ""sigType"":""vp"", ""pin"":""" & PIN & """ }"
                                                            Dim actUrl As String = "https://" & ginaHostIPAddress & "/lanccr/v1/" & actReaderId & "/status"
                                                            WriteLogFile("send " & actUrl, "TickTack_Tick")
                                                            Dim back As String = ""
                                                            response = Await bClient.PostAsync(actUrl, New System.Net.Http.StringContent(sendCr, System.Text.Encoding.UTF8, "application/json"))
                                                            If IsObject(response) Then
                                                                back = Await response.Content.ReadAsStringAsync()
                                                                If Not String.IsNullOrWhiteSpace(back) Then
                                                                    actBaseCard = New BaseCard(back)
                                                                End If

                                                            End If

                                                            bClient.Dispose()
                                                            bClient = Nothing
                                                        Catch ex As Exception
                                                            WriteLogFile("check NOT OK on " & actReaderId, "TickTack_Tick")
                                                            ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                                                        Finally
                                                            If response IsNot Nothing Then response.Dispose()
                                                            If bClient IsNot Nothing Then bClient.Dispose()
                                                        End Try
                                                    End If

                                                    ' A card is cached only when the reply carries a
                                                    ' cardToken; without one, later ticks ask for the
                                                    ' PIN again.
                                                    If IsObject(actBaseCard) AndAlso Not String.IsNullOrWhiteSpace(actBaseCard.cardToken) Then
                                                        globalOCard.Add(actBaseCard.cin, actBaseCard)

                                                        ' AppendPINOCard runs only for a PIN typed into the
                                                        ' prompt with PinMerken ticked, and only after the
                                                        ' signed request has returned a token.
                                                        If sqlstring <> "" And PIN <> "" Then
                                                            AppendPINOCard(actBaseCard.cin, PIN)
                                                        End If
                                                    End If
                                                End If
                                            End If

                                            ' With no PIN, actBaseCard is still the card from the
                                            ' status read; if the signed request failed, it is
                                            ' Nothing when the dialog is created.
                                            WriteLogFile("try create dialog", "TickTack_Tick")
                                            DialogId = CreateGinaDialog(actReaderId, actBaseCard)

                                        Else
                                            WriteLogFile("dialogid " & DialogId & " recycled", "TickTack_Tick")
                                        End If

                                    End If

                                End If
                            Else
                                ' When no card number is read, the cache gets a fresh BaseCard, so
                                ' the next card number is compared against that object and not the
                                ' card read before it.
                                If globalReaderCards.ContainsKey(actReaderId) Then
                                    globalReaderCards(actReaderId) = New BaseCard
                                Else
                                    globalReaderCards.Add(actReaderId, New BaseCard)
                                End If
                            End If

                        Next

                    End If
                End If
            End If

            ' Reached on every path inside the guard, including when ginaForget4Now is set or no
            ' manager exists.
            globalInTickEvent = False
        End If
    End Sub

End Class
