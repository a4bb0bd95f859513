' Sets up the GINA web-service proxies and keeps small helpers that use them and the local temp
' database. InitGINAManagers creates the shared proxy objects (ginaServiceManager, ginaBaseManager
' and the rest) from the configured box address. SearchOpenOnlineDialog then depends on
' ginaBaseManager to ask each stored dialog for its state. AppendPINOCard and
' SearchOpenOnlineDialog both work on globalTempDB, through the pins and dialoge tables.
' CheckKonsultation and CheckPerson fix up request objects in place before they are sent, and s
' and BundeslandFuerCode are small string helpers.
Imports System.Drawing.Printing
Imports System.Net
Imports System.Net.Http
Imports System.Runtime.InteropServices
Imports System.ServiceModel
Imports System.Web
Imports System.Web.Services.Protocols
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports ECardModul.ABS
Imports ECardModul.BASE
Imports ECardModul.FDAS
Imports ECardModul.MANAGER
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module Globals


    ' DB

    ' local hostname

    Public Sub AppendPINOCard(cin As String, pin As String)
        Dim trans As System.Data.OleDb.OleDbTransaction = Nothing
        Dim sqlstr As String = ""

        Dim commitedOK As Boolean = False

        Dim tries As Integer = 1
        Try

            ' The transaction is bound to globalTempDB, so the connection must be open before
            ' BeginTransaction.
            OpenDB(globalTempDB)
            trans = globalTempDB.BeginTransaction()

            ' --- Eigentliche Transaktionsarbeit starten --- START ---

            ' DELETE pin from table
            sqlstr = "DELETE FROM pins WHERE cin=?"
            ' Each command gets the transaction object; without it the command would not join the
            ' open transaction.
            Dim sqlcmd As New System.Data.OleDb.OleDbCommand(sqlstr, globalTempDB, trans)
            ' OleDb binds "?" placeholders by position, not by name, so the order of AddWithValue
            ' calls must match the SQL. A Nothing cin is stored as an empty string.
            sqlcmd.Parameters.AddWithValue("@cin", If(cin, ""))
            WriteLogFile("sql " & sqlstr)
            sqlcmd.ExecuteNonQuery()
            sqlcmd.Dispose()

            ' Insert the values
            sqlstr = "INSERT INTO pins (cin,pin) VALUES (?, ? )"
            ' Runs only after the delete, so the new row cannot be removed by it. The row becomes
            ' visible only on Commit.
            Dim sqlcmd2 As New System.Data.OleDb.OleDbCommand(sqlstr, globalTempDB, trans)
            sqlcmd2.Parameters.AddWithValue("@cin", If(cin, ""))
            sqlcmd2.Parameters.AddWithValue("@pin", If(pin, ""))
            WriteLogFile("sql " & sqlstr)
            sqlcmd2.ExecuteNonQuery()
            sqlcmd2.Dispose()

            ' --- Eigentliche Transaktionsarbeit ENDE ---

            ' --- Transaktion abschliessen --- START ---

            ' Commit transaction
            trans.Commit()

            ' Dispose transaction object
            trans.Dispose()

            ' nullify transaction
            trans = Nothing

            commitedOK = True

        Catch ex As Exception
            ' If the failure came before BeginTransaction, trans is still Nothing and the rollback
            ' attempt throws; the inner Catch logs that too.
            DumpStack(ex)

            Try
                trans.Rollback()
            Catch ex2 As Exception
                DumpStack(ex2)
            End Try

            ' Disposal is guarded separately because the Rollback above may itself have thrown.
            If trans IsNot Nothing Then trans.Dispose()
            trans = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the id of the newest dialog stored for this host whose live status reports
    ''' SERVICESTATE = ONLINE, or "" if there is none. Example: rows A (newest, offline) and B
    ''' (online) give B. The order comes from ORDER BY datum DESC.
    ''' </summary>
    Public Function SearchOpenOnlineDialog() As String
        Dim sSql As String
        Dim dialogID As String = ""

        ' The host name is built into the SQL string, so single quotes are doubled to keep the
        ' literal intact.
        sSql = "SELECT dialogid FROM dialoge WHERE hostid='" & Replace(globalHostName, "'", "''") & "' AND performing='up' ORDER BY datum DESC"
        Dim reader As System.Data.DataSet
        reader = OpenRecordset(globalTempDB, sSql)

        If NumberOfRecords(reader) < 1 Then
            ' do nothing
        Else
            ' search for an online service
            Dim onlinedialog As Boolean = False
            For Each dr As System.Data.DataRow In reader.Tables(0).Rows
                dialogID = dr("dialogid").ToString()
                ' A failing status call for one dialog is only logged; the loop moves on to the
                ' next, older dialog.
                Try
                    Dim p As BASE.[property]() = ginaBaseManager.checkStatus(dialogID)
                    For Each prop As BASE.[property] In p
                        WriteLogFile("prop(" & dialogID & "): " & prop.key & "=" & prop.value)

                        ' Key and value are compared in upper case, so "ServiceState"/"online"
                        ' also matches.
                        If UCase(prop.key) = "SERVICESTATE" Then
                            If UCase(prop.value) = "ONLINE" Then
                                onlinedialog = True
                                ' break for loop
                                Exit For
                            End If
                        End If
                    Next
                Catch ex As Exception
                    DumpStack(ex)
                End Try

                ' break for for loop
                If onlinedialog = True Then
                    ' The Exit For inside the property loop leaves only that inner loop; this
                    ' second check stops the walk over rows.
                    Exit For
                End If

                ' Clearing the id here means a loop that ends without a match returns "" rather
                ' than the last dialog it checked.
                dialogID = ""
            Next
        End If
        CloseRecordset(reader)

        Return dialogID
    End Function


    ''' <summary>
    ''' ByRef lets a Nothing argument be replaced by a new object that the caller then holds. Only
    ''' string fields that are Nothing become ""; values already set are left untouched, with no
    ''' trimming.
    ''' </summary>
    Public Sub CheckKonsultation(ByRef kons As KSE.konsultationsdaten)
        ' Sicher stellen, dass konsultation nicht leer ist, sonst SOAP Fehler
        If kons Is Nothing Then
            kons = New KSE.konsultationsdaten
        End If

        If kons.konsultationsBeleg Is Nothing Then
            kons.konsultationsBeleg = New KSE.konsultationsBeleg
        End If

        If kons.konsultationsBeleg.abrechnungsPeriode Is Nothing Then kons.konsultationsBeleg.abrechnungsPeriode = ""
        If kons.konsultationsBeleg.abstimmungsBeleg Is Nothing Then kons.konsultationsBeleg.abstimmungsBeleg = ""
        If kons.konsultationsBeleg.anspruchsart Is Nothing Then kons.konsultationsBeleg.anspruchsart = ""
        If kons.konsultationsBeleg.bearbeitungsDatum Is Nothing Then kons.konsultationsBeleg.bearbeitungsDatum = ""
        If kons.konsultationsBeleg.behandlungsDatum Is Nothing Then kons.konsultationsBeleg.behandlungsDatum = ""
        If kons.konsultationsBeleg.behandlungsfallCode Is Nothing Then kons.konsultationsBeleg.behandlungsfallCode = ""
        If kons.konsultationsBeleg.bezugsBereich Is Nothing Then kons.konsultationsBeleg.bezugsBereich = ""
        If kons.konsultationsBeleg.bundeslandCode Is Nothing Then kons.konsultationsBeleg.bundeslandCode = ""
        If kons.konsultationsBeleg.fachgebietsCode Is Nothing Then kons.konsultationsBeleg.fachgebietsCode = ""
        If kons.konsultationsBeleg.konsultationsartCode Is Nothing Then kons.konsultationsBeleg.konsultationsartCode = ""
        If kons.konsultationsBeleg.leistungsrechtlichesLimitGeprueft Is Nothing Then kons.konsultationsBeleg.leistungsrechtlichesLimitGeprueft = ""
        If kons.konsultationsBeleg.leistungsSvtCode Is Nothing Then kons.konsultationsBeleg.leistungsSvtCode = ""
        If kons.konsultationsBeleg.originalSvtCode Is Nothing Then kons.konsultationsBeleg.originalSvtCode = ""
        If kons.konsultationsBeleg.signaturFormatClient Is Nothing Then kons.konsultationsBeleg.signaturFormatClient = ""
        If kons.konsultationsBeleg.signaturFormatServer Is Nothing Then kons.konsultationsBeleg.signaturFormatServer = ""
        If kons.konsultationsBeleg.status Is Nothing Then kons.konsultationsBeleg.status = ""
        If kons.konsultationsBeleg.svNummer Is Nothing Then kons.konsultationsBeleg.svNummer = ""
        If kons.konsultationsBeleg.svNummerAbgeleitet Is Nothing Then kons.konsultationsBeleg.svNummerAbgeleitet = ""
        If kons.konsultationsBeleg.verrechnungsSvtCode Is Nothing Then kons.konsultationsBeleg.verrechnungsSvtCode = ""
        If kons.konsultationsBeleg.versichertenartCode Is Nothing Then kons.konsultationsBeleg.versichertenartCode = ""
        If kons.konsultationsBeleg.versichertenKategorie Is Nothing Then kons.konsultationsBeleg.versichertenKategorie = ""
        If kons.konsultationsBeleg.vpNummer Is Nothing Then kons.konsultationsBeleg.vpNummer = ""
    End Sub

    ''' <summary>
    ''' Fills and trims the person fields in place, then logs them. Missing sex defaults to "M", a
    ''' missing surname to "-Nachname-" and a missing first name to "-Vorname-"; every other missing
    ''' field becomes "".
    ''' </summary>
    Public Sub CheckPerson(ByRef pers As KSE.svPersonV2)
        ' Sicher stellen, dass person nicht leer ist, sonst SOAP Fehler
        If pers Is Nothing Then
            pers = New KSE.svPersonV2
        End If

        If pers.druckNachname Is Nothing Then
            pers.druckNachname = ""
        Else
            pers.druckNachname = pers.druckNachname.Trim()
        End If

        If pers.druckTitelHinten Is Nothing Then
            pers.druckTitelHinten = ""
        Else
            pers.druckTitelHinten = pers.druckTitelHinten.Trim()
        End If

        If pers.druckTitelVorne Is Nothing Then
            pers.druckTitelVorne = ""
        Else
            pers.druckTitelVorne = pers.druckTitelVorne.Trim()
        End If

        If pers.druckVorname Is Nothing Then
            pers.druckVorname = ""
        Else
            pers.druckVorname = pers.druckVorname.Trim()
        End If

        If pers.geburtsdatum Is Nothing Then
            pers.geburtsdatum = ""
        Else
            pers.geburtsdatum = pers.geburtsdatum.Trim()
        End If

        If pers.geschlecht Is Nothing Then
            pers.geschlecht = "M"
        Else
            ' Sex is trimmed and upper-cased, e.g. " w " becomes "W".
            pers.geschlecht = pers.geschlecht.Trim().ToUpper()
        End If

        If pers.nachname Is Nothing Then
            pers.nachname = "-Nachname-"
        Else
            ' Only Nothing gets a placeholder; a whitespace-only name trims down to "", not to
            ' "-Nachname-".
            pers.nachname = pers.nachname.Trim()
        End If

        If pers.vorname Is Nothing Then
            pers.vorname = "-Vorname-"
        Else
            pers.vorname = pers.vorname.Trim()
        End If

        If pers.svNummer Is Nothing Then
            pers.svNummer = ""
        Else
            pers.svNummer = pers.svNummer.Trim()
        End If

        If pers.titelHinten Is Nothing Then
            pers.titelHinten = ""
        Else
            pers.titelHinten = pers.titelHinten.Trim()
        End If
        If pers.titelVorne Is Nothing Then
            pers.titelVorne = ""
        Else
            pers.titelVorne = pers.titelVorne.Trim()
        End If

        ' Fields are logged comma-separated in this fixed order, so empty fields show up as
        ' adjacent commas.
        WriteLogFile("pers:" &
                     pers.druckNachname & "," &
                     pers.druckTitelHinten & "," &
                     pers.druckTitelVorne & "," &
                     pers.druckVorname & "," &
                     pers.geburtsdatum & "," &
                     pers.geschlecht & "," &
                     pers.nachname & "," &
                     pers.svNummer & "," &
                     pers.titelHinten & "," &
                     pers.titelVorne & "," &
                     pers.vorname)
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing, empty or whitespace-only input and the trimmed text otherwise, e.g.
    ''' "  abc " gives "abc". The IsNullOrWhiteSpace test already covers Nothing.
    ''' </summary>
    Public Function s(str As String) As String
        If str Is Nothing OrElse String.IsNullOrWhiteSpace(str) Then
            Return String.Empty
        End If

        Return str.Trim()
    End Function

    ''' <summary>
    ''' Maps a numeric code 1–9 to a federal state name; every other value gives "Ausland".
    ''' </summary>
    Public Function BundeslandFuerCode(str As String) As String

        ' Val reads the leading number and ignores the rest, so "05" gives 5 ("Steiermark") and
        ' "abc" or "" gives 0 ("Ausland"). CInt rounds fractions, so "3.7" gives 4. A value beyond
        ' the Integer range throws OverflowException.
        Select Case CInt(Val(str))
            Case 1 : Return "Wien"
            Case 2 : Return "Niederösterreich"
            Case 3 : Return "Burgenland"
            Case 4 : Return "Oberösterreich"
            Case 5 : Return "Steiermark"
            Case 6 : Return "Kärnten"
            Case 7 : Return "Salzburg"
            Case 8 : Return "Tirol"
            Case 9 : Return "Vorarlberg"
        End Select

        Return "Ausland"

    End Function

    ''' <summary>
    ''' As an Async Sub it returns to the caller at the first unfinished Await, so callers cannot
    ''' wait for it to finish or catch its errors. Work is skipped while ginaServiceManager is set,
    ''' so a successful run happens once per process.
    ''' </summary>
    Public Async Sub InitGINAManagers()
        ' Urgs - öffters Sleep hilft gegen Lost Host
        Await System.Threading.Tasks.Task.Delay(0)

        If ginaServiceManager Is Nothing Then

            ' An empty setup value leads to the Else branch below, which sets ginaForget4Now and
            ' creates no proxies.
            Dim nextGinaBoxAdresse As String = ReadGlobalSetup("GinaBoxAdresse")
            Dim nexthttps As Boolean

            nexthttps = Val(ReadGlobalSetup("GinaBoxHTTPS")) > 0

            nexthttps = True

            ' NEU NEU NEU ... 
            ' docker hat ein zertifikat ohne "SN=..." das mag der
            ' TLS handshake nicht !! --- somit weg damit
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

            If nextGinaBoxAdresse <> "" Then
                ' Stores the configured box address for other code, whether or not the proxies are
                ' later created.
                ginaHostIPAddress = nextGinaBoxAdresse

                If nextGinaBoxAdresse = "services.ecard.sozialversicherung.at" Then
                    ' Only this address switches on the reader-mapping mode and loads the reader
                    ' list; any other address goes straight to proxy creation.
                    ginaUseCRS = True
                    ' crs/1/readers
                    globalCRSIpMaps = New Dictionary(Of String, ReaderEntry)

                    Dim out As String
                    out = ""

                    Dim client As HttpClient = Nothing
                    Dim responseR As HttpResponseMessage = Nothing
                    Try
                        client = New HttpClient
                        Dim urlR As String = "https://services.ecard.sozialversicherung.at/crs/1/readers"

                        WriteLogFile("send " & urlR)
                        responseR = Await client.GetAsync(urlR)
                        If IsObject(responseR) Then
                            out = Await responseR.Content.ReadAsStringAsync()
                            WriteLogFile("received " & out)

                            If Not String.IsNullOrWhiteSpace(out) Then
                                Dim jarray As JArray
                                jarray = JArray.Parse(out)

                                ' Each array element is one reader object; SelectToken with ?.
                                ' gives Nothing for any missing field.
                                For Each jreader As JObject In jarray
                                    Dim rdrid As String = jreader.SelectToken("id")?.ToString()
                                    Dim ip0 As String = jreader.SelectToken("ip[0]")?.ToString()
                                    Dim rdrip As String = jreader.SelectToken("checkIp")?.ToString()
                                    Dim rdrtype As String = jreader.SelectToken("type")?.ToString()

                                    ' Entries need id, checkIp and type; ip[0] is optional and may
                                    ' be passed on as Nothing.
                                    If Not String.IsNullOrWhiteSpace(rdrid) AndAlso Not String.IsNullOrWhiteSpace(rdrip) AndAlso Not String.IsNullOrWhiteSpace(rdrtype) Then
                                        WriteLogFile("add readerentry " & rdrid)
                                        Dim ren As New ReaderEntry(rdrid, ip0, rdrip, rdrtype)
                                        ' Dictionary.Add throws on a duplicate id. The outer Catch
                                        ' then ends the loop, and the entries added before stay in
                                        ' the map.
                                        globalCRSIpMaps.Add(rdrid, ren)
                                        WriteLogFile("Reader " & ren.ToString)
                                        WriteLogFile("globalCRSIpMaps " & globalCRSIpMaps.Count.ToString)
                                    End If
                                Next
                            End If

                        End If

                        client.Dispose()
                        client = Nothing
                    Catch ex As Exception
                        ' A failed reader download is recorded in the ginaLastError* variables but
                        ' does not stop the proxy creation below.
                        ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                    Finally
                        ' Both objects are disposed here as well, so a failure after creation
                        ' still releases them.
                        If responseR IsNot Nothing Then responseR.Dispose()
                        If client IsNot Nothing Then client.Dispose()
                    End Try

                End If

                WriteLogFile("Hole Servicemanagers")
                Try
                    ' Each proxy keeps its default Url with the host part rewritten by
                    ' ReplaceLosthostURL, using the configured address and the https flag.
                    ginaServiceManager = New MANAGER.ServiceManager
                    ginaServiceManager.Url = ReplaceLosthostURL(ginaServiceManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("Service " & ginaServiceManager.Url & " " & ginaServiceManager.ToString)

                    ginaBaseManager = New BASE.BaseService
                    ginaBaseManager.Url = ReplaceLosthostURL(ginaBaseManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("Base " & ginaBaseManager.Url & " " & ginaBaseManager.ToString)

                    ginaKseManager = New KSE.KseService
                    ginaKseManager.Url = ReplaceLosthostURL(ginaKseManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("KSE " & ginaKseManager.Url & " " & ginaKseManager.ToString)

                    ginaAuthManager = New AUTH.AuthService
                    ginaAuthManager.Url = ReplaceLosthostURL(ginaAuthManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("AUTH " & ginaAuthManager.Url & " " & ginaAuthManager.ToString)

                    ginaFdasManager = New FDAS.FdasService
                    ginaFdasManager.Url = ReplaceLosthostURL(ginaFdasManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("FDAS " & ginaFdasManager.Url & " " & ginaFdasManager.ToString)

                    ginaGinaManager = New GINA.GinaService
                    ginaGinaManager.Url = ReplaceLosthostURL(ginaGinaManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("GINA " & ginaGinaManager.Url & " " & ginaGinaManager.ToString)

                    ginaREZManager = New REZ.RezService
                    ginaREZManager.Url = ReplaceLosthostURL(ginaREZManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("REZ " & ginaREZManager.Url & " " & ginaREZManager.ToString)

                    ginaABSManager = New ABS.AbsService
                    ginaABSManager.Url = ReplaceLosthostURL(ginaABSManager.Url, nextGinaBoxAdresse, nexthttps)
                    WriteLogFile("ABS " & ginaABSManager.Url & " " & ginaABSManager.ToString)

                    WriteLogFile("GetServices")
                    ' The first real call to the box; if it fails, the Catch below undoes the
                    ' shared state.
                    Dim services() As Global.ECardModul.MANAGER.service = ginaServiceManager.getServices()
                    For Each svc As Global.ECardModul.MANAGER.service In services
                        WriteLogFile("Service: " & svc.description & "; " & svc.endPointURL & "; " & svc.name & "; " & svc.type)
                    Next

                Catch ex As Exception
                    DumpStack(ex)
                    WriteLogFile("Managers failed " & ex.Message)
                    ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)

                    ' Clearing ginaServiceManager lets a later call pass the Nothing check and try
                    ' again; ginaForget4Now tells other code the box is unavailable for now.
                    ginaServiceManager = Nothing
                    ginaBaseManager = Nothing
                    ginaKseManager = Nothing
                    ginaForget4Now = True
                End Try
            Else

                ' this should be prevented
                ginaForget4Now = True
            End If
        Else
            ' we are already instanced 
        End If

        ' Urgs - öffters Sleep hilft gegen Lost Host
        Await System.Threading.Tasks.Task.Delay(0)

    End Sub

End Module
