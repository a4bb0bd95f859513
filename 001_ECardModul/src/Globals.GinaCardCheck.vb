' Polls each configured card reader over HTTPS and reacts when a different card appears in it. For
' each reader row it posts the practice number to a mapped host (LANCCR or GINO endpoint) or to
' the default host, and parses any non-blank reply into a BaseCard. It then compares the card's
' cin with the last card kept for that reader in globalReaderCards. A changed e-card is resolved
' to a patient and announced to the waiting room, record and treatment modules as the row's flags
' allow. A changed o-card is routed to an online dialog, and readers returning no card get an
' empty BaseCard stored.
Imports System.ServiceModel
Imports System.Math
Imports System.Net.Http
Imports System.Text
Imports System.Threading
Imports ECardModul.ECA.EventAlertWSClient
Imports Newtonsoft.Json

Partial Module Globals

#Region "GINACardCheck"
    ''' <summary>
    ''' Readers are awaited one after another, so a single call polls them in sequence. A failing
    ''' reader is logged and its error is recorded through ExceptionGINACode without ending the
    ''' loop.
    ''' </summary>
    Public Async Function CheckGINACards() As Task(Of Boolean)
        ' Nothing is polled unless ginaBaseManager is an object.
        If IsObject(ginaBaseManager) Then
            ' use a new client for this csn
            Dim readerId As String = ""
            Dim wartezimmerFlag As Boolean
            Dim karteiFlag As Boolean
            Dim behandlungFlag As Boolean
            Dim röntgenFlag As Boolean
            Dim ocardFlag As Boolean
            Dim ecardFlag As Boolean
            ' Declared outside the loop, but both request paths reset it to Nothing first, so a
            ' card from the previous reader cannot be reused for this one.
            Dim retBaseCard As BaseCard = Nothing

            ' With no reader records the function does nothing.
            If NumberOfRecords(globalLeserDataSet) >= 1 Then
                For Each row As System.Data.DataRow In globalLeserDataSet.Tables(0).Rows

                    Dim client As HttpClient
                    Dim retResponseMessage As HttpResponseMessage
                    Dim entry As ReaderEntry

                    readerId = row.Item("readerid").ToString
                    ' A flag is set for any stored value other than the Boolean False, so True and
                    ' DBNull both enable it.
                    wartezimmerFlag = row.Item("wartezimmerflag").Equals(False) = False
                    karteiFlag = row.Item("karteiflag").Equals(False) = False
                    behandlungFlag = row.Item("behandlungflag").Equals(False) = False
                    röntgenFlag = row.Item("röntgenflag").Equals(False) = False
                    ocardFlag = row.Item("ocardflag").Equals(False) = False
                    ecardFlag = row.Item("ecardflag").Equals(False) = False

                    WriteLogFile("check " & readerId)
                    ' The per-reader map is used only when CRS is on and holds this reader id.
                    ' Otherwise the default host is queried with the LANCCR path.
                    If ginaUseCRS AndAlso globalCRSIpMaps.Count > 0 AndAlso globalCRSIpMaps.ContainsKey(readerId) Then
                        WriteLogFile("globalCRSIpMaps " & readerId)
                        entry = globalCRSIpMaps.Item(readerId)
                        ' If the map entry is Nothing, no request is sent and this reader is
                        ' treated as having no card.
                        retBaseCard = Nothing
                        If Not entry Is Nothing Then
                            WriteLogFile("globalCRSIpMaps check " & entry.ToString)
                            Try
                                retBaseCard = Nothing

                                'Send Marker to GINA
                                client = New HttpClient
                                ' With globalVPNr "123" the body is { "vpnr" : "123" }.
                                Dim requestBody As String = "{ ""vpnr"" : """ & globalVPNr & """ }"
                                Dim ginaUrl As String = "https://" & entry.ip & "/lanccr/v1/" & readerId & "/status"
                                ' GINO entries use a fixed status path that does not include the
                                ' reader id.
                                If entry.type = "GINO" Then
                                    ginaUrl = "https://" & entry.ip & "/gino/v2/status"
                                End If
                                Dim strResponseMessage As String = ""
                                WriteLogFile("send " & ginaUrl)
                                ' A network or TLS failure throws here and goes to the Catch,
                                ' leaving retBaseCard Nothing, so the reader is then handled as
                                ' empty.
                                retResponseMessage = Await client.PostAsync(ginaUrl, New StringContent(requestBody, Encoding.UTF8, "application/json"))
                                If IsObject(retResponseMessage) Then
                                    strResponseMessage = Await retResponseMessage.Content.ReadAsStringAsync()
                                    WriteLogFile("got " & strResponseMessage)
                                    If Not String.IsNullOrWhiteSpace(strResponseMessage) Then
                                        retBaseCard = New BaseCard(strResponseMessage)
                                    End If
                                End If
                                client.Dispose()
                                client = Nothing

                            Catch ex As Exception
                                WriteLogFile("check NOT OK on " & readerId)
                                ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                            Finally
                                ' The client is set to Nothing after normal disposal, so this only
                                ' disposes when an exception skipped those lines; the response is
                                ' always disposed here.
                                If client IsNot Nothing Then client.Dispose()
                                client = Nothing
                                If retResponseMessage IsNot Nothing Then retResponseMessage.Dispose()
                                retResponseMessage = Nothing
                            End Try
                        End If
                    Else
                        'Send Marker to GINA
                        Try
                            retBaseCard = Nothing

                            client = New HttpClient
                            ' Same request as the mapped path, but sent to ginaHostIPAddress and
                            ' without the extra logging.
                            Dim requestBody As String = "{ ""vpnr"" : """ & globalVPNr & """ }"
                            Dim ginaUrl As String = "https://" & ginaHostIPAddress & "/lanccr/v1/" & readerId & "/status"
                            Dim strResponseMessage As String = ""
                            retResponseMessage = Await client.PostAsync(ginaUrl, New StringContent(requestBody, Encoding.UTF8, "application/json"))
                            If IsObject(retResponseMessage) Then
                                strResponseMessage = Await retResponseMessage.Content.ReadAsStringAsync()
                                If Not String.IsNullOrWhiteSpace(strResponseMessage) Then
                                    retBaseCard = New BaseCard(strResponseMessage)
                                End If
                            End If
                            client.Dispose()
                            client = Nothing

                        Catch ex As Exception
                            WriteLogFile("check NOT OK on " & readerId)
                            ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                        Finally
                            If client IsNot Nothing Then client.Dispose()
                            client = Nothing
                            If retResponseMessage IsNot Nothing Then retResponseMessage.Dispose()
                            retResponseMessage = Nothing
                        End Try
                    End If

                    ' A card counts as present only when a BaseCard was built and its cin is not
                    ' empty.
                    If IsObject(retBaseCard) AndAlso retBaseCard.cin <> "" Then
                        Dim newCard As Boolean = False
                        ' Built but not used further in this method.
                        Dim retBaseCardShortString As String = retBaseCard.cardType & ", " & retBaseCard.vorname & ", " & retBaseCard.nachname & ", " & retBaseCard.nummer
                        ' we got a card
                        If globalReaderCards.ContainsKey(readerId) Then
                            ' check if different card
                            If globalReaderCards(readerId).cin <> retBaseCard.cin Then
                                ' Actions run only when the cin differs from the stored card.
                                ' Example: reader R1 holds cin A; a poll returning A does nothing,
                                ' while a poll returning B stores B and triggers the card handling
                                ' once.
                                newCard = True
                                ' store different card
                                globalReaderCards(readerId) = retBaseCard
                            End If
                        Else
                            ' The first card seen on a reader is always new.
                            globalReaderCards.Add(readerId, retBaseCard)
                            newCard = True
                        End If
                        If newCard Then
                            WriteLogFile("card " & readerId & " " & retBaseCard.cardType & "," & retBaseCard.cin & "," & retBaseCard.csn & "," & retBaseCard.geburtsdatum & "," & retBaseCard.geschlechtCode & "," & retBaseCard.nachname & " (" & retBaseCard.nachnameLatin1 & "), " & retBaseCard.nummer & "," & retBaseCard.titel & "," & retBaseCard.titelHinten & "," & retBaseCard.titelHintenLatin1 & "," & retBaseCard.titelLatin1 & "," & retBaseCard.vorname & " (" & retBaseCard.vornameLatin1 & ")")

                            ' Card type is compared in lower case, so "E-Card" also matches; a
                            ' card matching neither branch is only logged.
                            If ecardFlag AndAlso LCase(retBaseCard.cardType) = "e-card" Then
                                Dim ekg_patid As Integer

                                'check if patient exists and get ekg_patid
                                ekg_patid = CheckAndCreatePatNr(retBaseCard)

                                'append to log
                                AppendLogECard(readerId, retBaseCard, ekg_patid)

                                ' send patient id to waiting room, records and treatment
                                ' only for patients if patid > 0
                                If ekg_patid > 0 Then
                                    ' Sleep blocks the thread running this continuation for half a
                                    ' second before and after each command, spacing the module
                                    ' commands.
                                    Thread.Sleep(500)
                                    If wartezimmerFlag Then
                                        ' "#0" formats the id without grouping, e.g. 42 becomes
                                        ' "ADD 42".
                                        SendeBefehl(globalMainForm, "WZIM", "ADD " & ekg_patid.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                        Thread.Sleep(500)
                                    End If

                                    If karteiFlag Then
                                        SendeBefehl(globalMainForm, "KART", "ECRDSEEK " & ekg_patid.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                        Thread.Sleep(500)
                                    End If

                                    If behandlungFlag Then
                                        SendeBefehl(globalMainForm, "BEHA", "ECRDSEEK " & ekg_patid.ToString("#0"), wfOeffneModul Or wfAktiviereModul, 0)
                                        Thread.Sleep(500)
                                    End If
                                End If
                            ElseIf ocardFlag AndAlso LCase(retBaseCard.cardType) = "o-card" Then
                                Dim ekg_patid As Integer
                                Dim dialogId As String

                                ' O-cards are logged with patient id 0 because no patient lookup
                                ' is done for them.
                                ekg_patid = 0

                                'append to log
                                AppendLogECard(readerId, retBaseCard, ekg_patid)

                                ' search open online dialog -> reuse it if found
                                dialogId = SearchOpenOnlineDialog()

                                ' An open online dialog is reused; only when none is found is a
                                ' new dialog created from the card data.
                                If dialogId = "" Then
                                    ' open new dialog and set fields
                                    dialogId = CreateGinaDialog(readerId, retBaseCard)
                                Else
                                    WriteLogFile("dialogid " & dialogId & " recycled")
                                End If
                            End If
                        End If
                    Else
                        ' we got no card
                        If globalReaderCards.ContainsKey(readerId) Then
                            ' The key is kept and its card replaced by an empty BaseCard. A card
                            ' inserted later is then compared with this placeholder rather than
                            ' with the removed card.
                            globalReaderCards(readerId) = New BaseCard
                        Else
                            globalReaderCards.Add(readerId, New BaseCard)
                        End If
                    End If
                Next
            End If
        End If
    End Function

#End Region

End Module
