' Saves e-card consultation data and e-prescriptions as rows in the local konsultation table,
' writes a prescription printout to a PDF file and opens it, and closes this host's open dialogs.
' Both KonsultationSpeichern overloads open globalTempDB and, inside one transaction, delete the
' row with the same konsultationsid and then insert a fresh one, so saving again replaces the row
' instead of adding a second. Errors are logged through DumpStack and WriteLogFile and the
' transaction is rolled back; nothing is rethrown, so callers get no failure signal.
' SchliesseDialoge also purges dialog rows older than fourteen days, and TextWert supplies empty
' strings for missing text values.
Imports ECardModul.REZ2
Imports ECardModul.INB

Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json

Partial Module Globals


    ''' <summary>
    ''' Copies one consultation receipt into the konsultation table, keyed by konsultationsBeleg.id,
    ''' together with the caller's patient and insurer numbers. Date strings are parsed by position,
    ''' and versichertenKategorie must be numeric; bad input throws inside the Try, is logged and
    ''' rolled back, and leaves any earlier row for that id in place.
    ''' </summary>
    Public Sub KonsultationSpeichern(patnr As Integer, kassenr As Integer, ByRef kons As Global.ECardModul.KSE.konsultationsdaten)
        Dim transaction As OleDb.OleDbTransaction = Nothing
        Dim success As Boolean = False
        Dim sQuery As String = ""

        ' Dumps every receipt field to the log before anything is written, so the input is on
        ' record even when parsing or the insert fails later.
        WriteLogFile("kons:" & kons.konsultationsBeleg.abrechnungsPeriode & "," &
                        kons.angehoerigenDaten.nachname & "," &
                        kons.angehoerigenDaten.vorname & "," &
                        kons.angehoerigenDaten.druckNachname & "/" &
                        kons.angehoerigenDaten.druckVorname & "," &
                         kons.versichertenDaten.nachname & "," &
                        kons.versichertenDaten.vorname & "," &
                        kons.versichertenDaten.druckNachname & "/" &
                        kons.versichertenDaten.druckVorname & "," &
    kons.konsultationsBeleg.anspruchsart & "," &
    kons.konsultationsBeleg.bearbeitungsDatum & "," &
    kons.konsultationsBeleg.behandlungsDatum & "," &
    kons.konsultationsBeleg.behandlungsfallCode & "," &
    kons.konsultationsBeleg.bezugsBereich & "," &
    kons.konsultationsBeleg.bundeslandCode & "," &
    kons.konsultationsBeleg.fachgebietsCode & "," &
    kons.konsultationsBeleg.id & "," &
    kons.konsultationsBeleg.konsultationsartCode & "," &
    kons.konsultationsBeleg.kostenanteilbefreit.ToString() & "," &
    kons.konsultationsBeleg.leistungsrechtlichesLimitGeprueft & "," &
    kons.konsultationsBeleg.leistungsSvtCode & "," &
    kons.konsultationsBeleg.ordNummer.ToString("#0") & "," &
    kons.konsultationsBeleg.originalSvtCode & "," &
    kons.konsultationsBeleg.overLimit.ToString() & "," &
    kons.konsultationsBeleg.rezeptgebbefreit.ToString() & "," &
    kons.konsultationsBeleg.status & "," &
    kons.konsultationsBeleg.svNummer & "," &
    kons.konsultationsBeleg.svNummerAbgeleitet & "," &
    kons.konsultationsBeleg.txnNummer.ToString("#0") & "," &
    kons.konsultationsBeleg.versichertenKategorie & "," &
    kons.konsultationsBeleg.versichertenartCode & "," &
    kons.konsultationsBeleg.versichertenKategorie & "," &
    kons.konsultationsBeleg.version.ToString("#0") & "," &
    kons.konsultationsBeleg.vpNummer, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2577)

        ' From 1 To 1 gives a single pass, and both branches at the end leave the loop after that
        ' pass.
        For retries As Integer = 1 To 1
            Try

                ' The connection must be open before BeginTransaction, because an OleDb
                ' transaction can only start on an open connection.
                OpenDB(globalTempDB)

                transaction = globalTempDB.BeginTransaction()

                ' Removing the old row first and in the same transaction as the insert means a
                ' failed insert rolls the delete back too, so the previous version of the
                ' consultation survives.
                sQuery = "DELETE FROM konsultation WHERE konsultationsid=?"
                Dim command As New OleDb.OleDbCommand(sQuery, globalTempDB, transaction)
                command.Parameters.Add(New OleDb.OleDbParameter("?", CStr(kons.konsultationsBeleg.id)))
                WriteLogFile("sql " & sQuery, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2622)

                command.ExecuteNonQuery()
                command.Dispose()

                ' Positions are read as day in characters 1–2, month in 3–4 and year in the last
                ' four characters. A string that is not in that day-month-year digit form makes
                ' Integer.Parse or the DateTime constructor throw, which ends in the Catch below.
                Dim dBearbeitung As DateTime = New DateTime(Integer.Parse(Right(kons.konsultationsBeleg.bearbeitungsDatum, 4)), Integer.Parse(Mid(kons.konsultationsBeleg.bearbeitungsDatum, 3, 2)), Integer.Parse(Left(kons.konsultationsBeleg.bearbeitungsDatum, 2)))
                Dim dBehandlung As DateTime = New DateTime(Integer.Parse(Right(kons.konsultationsBeleg.behandlungsDatum, 4)), Integer.Parse(Mid(kons.konsultationsBeleg.behandlungsDatum, 3, 2)), Integer.Parse(Left(kons.konsultationsBeleg.behandlungsDatum, 2)))
                ' Parsing and reformatting with "#0" normalises the category text; for example
                ' "01" parses to 1 and is stored as "1". A non-numeric value throws here, before
                ' the insert.
                Dim vk As Integer = Integer.Parse(kons.konsultationsBeleg.versichertenKategorie)


                ' OleDb binds "?" placeholders by position, not by name. The 27 Parameters.Add
                ' calls below must therefore follow this column list exactly; inserting or moving
                ' a column means moving its parameter to the same place.
                sQuery = "INSERT INTO konsultation " &
"(konsultationsid,patnr,kassenr,abrechnungsperiode, " &
"anspruchsart,bearbeitungsdatum,behandlungsdatum,behandlungsfallcode, " &
"bezugsbereich,bundeslandcode,fachgebietscode,konsultationsartcode, " &
"kostenanteilbefreit,leistungssvtcode,leistungsrechtlicheslimit, " &
"ordnummer,originalsvtcode,rezeptgebbefreit,status,svnummer,svnummerabgeleitet, " &
"txnnummer,verrechnungssvtcode,versichertenkategorie,versichertenartcode, " &
"version,vpnummer) " &
"VALUES " &
"(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                Dim command2 As New OleDb.OleDbCommand(sQuery, globalTempDB, transaction)
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.id)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", patnr))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", kassenr))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.abrechnungsPeriode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.anspruchsart)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", dBearbeitung))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", dBehandlung))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.behandlungsfallCode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.bezugsBereich)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.bundeslandCode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.fachgebietsCode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.konsultationsartCode)))
                ' The two boolean flags are stored as 1 or 0, not as Boolean values.
                command2.Parameters.Add(New OleDb.OleDbParameter("?", IIf(kons.konsultationsBeleg.kostenanteilbefreit, 1, 0)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.leistungsSvtCode)))
                ' The limit-checked value goes into the leistungsrechtlicheslimit column as text
                ' through TextWert.
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.leistungsrechtlichesLimitGeprueft)))
                ' ordNummer, txnNummer and version are passed as numbers, while the remaining
                ' receipt fields go through TextWert as strings.
                command2.Parameters.Add(New OleDb.OleDbParameter("?", kons.konsultationsBeleg.ordNummer))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.originalSvtCode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", IIf(kons.konsultationsBeleg.rezeptgebbefreit, 1, 0)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.status)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.svNummer)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.svNummerAbgeleitet)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", kons.konsultationsBeleg.txnNummer))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.verrechnungsSvtCode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", vk.ToString("#0")))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.versichertenartCode)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", kons.konsultationsBeleg.version))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(kons.konsultationsBeleg.vpNummer)))
                WriteLogFile("sql " & sQuery, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2675)
                command2.ExecuteNonQuery()
                command2.Dispose()

                ' Commit makes the delete and the insert visible together. The transaction is then
                ' disposed and cleared so the Catch path does not touch a finished transaction.
                transaction.Commit()
                transaction.Dispose()
                transaction = Nothing

                success = True

            Catch ex As Exception
                ' Logs the exception and the last statement text held in sQuery, which shows
                ' whether the delete or the insert failed.
                DumpStack(ex, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2683)
                WriteLogFile("sql:" & sQuery, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2684)
                Try
                    ' If BeginTransaction was never reached, transaction is Nothing and this call
                    ' throws. The inner Try catches and logs that exception, so the handler itself
                    ' cannot fail.
                    transaction.Rollback()
                Catch exTransact As Exception
                    DumpStack(exTransact, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2688)
                End Try
                If transaction IsNot Nothing Then transaction.Dispose()
                transaction = Nothing

            End Try

            ' Both branches exit, so the outcome in success does not change the flow.
            If success Then
                Exit For
            Else
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' Stores an e-prescription as a konsultation row keyed by rezId. Fields with no counterpart in
    ''' a prescription are written as fixed literals in the SQL, and only 14 values are bound as
    ''' parameters.
    ''' </summary>
    Public Sub KonsultationSpeichern(patnr As Integer, kassenr As Integer, ByRef rezept As Global.ECardModul.REZ2.eRezeptVerordner)
        Dim transaction As OleDb.OleDbTransaction = Nothing
        Dim success As Boolean = False
        Dim sQuery As String = ""

        WriteLogFile("Speichere Rezept als Konsultation " & ObjectDumper.Dump(rezept, 6, 2, " "c), System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2704)

        For retries As Integer = 1 To 1
            Try

                OpenDB(globalTempDB)

                transaction = globalTempDB.BeginTransaction()

                sQuery = "DELETE FROM konsultation WHERE konsultationsid=?"
                Dim command As New OleDb.OleDbCommand(sQuery, globalTempDB, transaction)
                ' Deletes the row by the raw rezId, while the insert below binds TextWert(rezId).
                ' Both refer to the same key, so a re-saved prescription replaces its earlier row.
                command.Parameters.Add(New OleDb.OleDbParameter("?", rezept.rezId))
                WriteLogFile("sql " & sQuery, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2716)

                command.ExecuteNonQuery()
                command.Dispose()

                ' erstell aus Rezept eine konsultation

                Dim dBearbeitung As DateTime = New DateTime(Integer.Parse(Right(rezept.ausstellungsdatum, 4)), Integer.Parse(Mid(rezept.ausstellungsdatum, 3, 2)), Integer.Parse(Left(rezept.ausstellungsdatum, 2)))
                ' A prescription has only its issue date, so that date also serves as the
                ' treatment date.
                Dim dBehandlung As DateTime = New DateTime(Integer.Parse(Right(rezept.ausstellungsdatum, 4)), Integer.Parse(Mid(rezept.ausstellungsdatum, 3, 2)), Integer.Parse(Left(rezept.ausstellungsdatum, 2)))
                Dim vk As Integer = Integer.Parse(rezept.svAnspruch.versicherungskategorie)
                ' The entry date defaults to the issue date and is replaced by storniertAm only
                ' for cancelled prescriptions.
                Dim dEintrag As DateTime = dBearbeitung

                ' A prescription counts as cancelled only when both storniert and storniertAm are
                ' non-blank. In that case the row takes the cancellation date as bearbeitungsdatum
                ' and is coded 'RS' instead of 'RZ' in both behandlungsfallcode and
                ' konsultationsartcode.
                If String.IsNullOrWhiteSpace(rezept.storniert) = False AndAlso String.IsNullOrWhiteSpace(rezept.storniertAm) = False Then
                    dEintrag = New DateTime(Integer.Parse(Right(rezept.storniertAm, 4)), Integer.Parse(Mid(rezept.storniertAm, 3, 2)), Integer.Parse(Left(rezept.storniertAm, 2)))
                    sQuery = "INSERT INTO konsultation " &
"(konsultationsid,patnr,kassenr,abrechnungsperiode, " &
"anspruchsart,bearbeitungsdatum,behandlungsdatum,behandlungsfallcode, " &
"bezugsbereich,bundeslandcode,fachgebietscode,konsultationsartcode, " &
"kostenanteilbefreit,leistungssvtcode,leistungsrechtlicheslimit, " &
"ordnummer,originalsvtcode,rezeptgebbefreit,status,svnummer,svnummerabgeleitet, " &
"txnnummer,verrechnungssvtcode,versichertenkategorie,versichertenartcode, " &
"version,vpnummer) " &
"VALUES " &
"(?, ?, ?, '', '', ?, ?, 'RS', '', '', ?, 'RS', 0, ?, '', '', '', ?, '1', ?, '', ?, ?, ?, ?, '0', ?)"
                Else
                    ' This statement is identical to the cancelled variant except for the two 'RZ'
                    ' codes. Status is always '1' and version always '0', and abrechnungsperiode,
                    ' anspruchsart and the other unused columns get empty strings.
                    sQuery = "INSERT INTO konsultation " &
"(konsultationsid,patnr,kassenr,abrechnungsperiode, " &
"anspruchsart,bearbeitungsdatum,behandlungsdatum,behandlungsfallcode, " &
"bezugsbereich,bundeslandcode,fachgebietscode,konsultationsartcode, " &
"kostenanteilbefreit,leistungssvtcode,leistungsrechtlicheslimit, " &
"ordnummer,originalsvtcode,rezeptgebbefreit,status,svnummer,svnummerabgeleitet, " &
"txnnummer,verrechnungssvtcode,versichertenkategorie,versichertenartcode, " &
"version,vpnummer) " &
"VALUES " &
"(?, ?, ?, '', '', ?, ?, 'RZ', '', '', ?, 'RZ', 0, ?, '', '', '', ?, '1', ?, '', ?, ?, ?, ?, '0', ?)"
                End If

                ' The 14 parameters fill the "?" slots in order: id, patnr, kassenr,
                ' bearbeitungsdatum, behandlungsdatum, fachgebietscode, leistungssvtcode,
                ' rezeptgebbefreit, svnummer, txnnummer, verrechnungssvtcode,
                ' versichertenkategorie, versichertenartcode and vpnummer.
                Dim command2 As New OleDb.OleDbCommand(sQuery, globalTempDB, transaction)
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.rezId)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", patnr))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", kassenr))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", dEintrag))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", dBehandlung))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.fachgebiet)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.svAnspruch.kvt)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", IIf(rezept.svAnspruch.rezeptgebuehrenbefreit, 1, 0)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.svPatient.svnr)))
                ' rezId fills txnnummer as well as konsultationsid.
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.rezId)))
                ' kvt fills both verrechnungssvtcode and, in the earlier parameter,
                ' leistungssvtcode.
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.svAnspruch.kvt)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", vk.ToString("#0")))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.svAnspruch.versicherungsart)))
                command2.Parameters.Add(New OleDb.OleDbParameter("?", TextWert(rezept.aussteller.vpnr)))
                WriteLogFile("sql " & sQuery, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2815)
                command2.ExecuteNonQuery()
                command2.Dispose()

                transaction.Commit()
                transaction.Dispose()
                transaction = Nothing

                success = True

            Catch ex As Exception
                ' Same error handling as the other overload: the error is logged and the
                ' transaction rolled back, and the caller is not notified.
                DumpStack(ex, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2823)
                WriteLogFile("sql:" & sQuery, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2824)
                Try
                    transaction.Rollback()
                Catch exTransact As Exception
                    DumpStack(exTransact, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2828)
                End Try
                If transaction IsNot Nothing Then transaction.Dispose()
                transaction = Nothing

            End Try

            If success Then
                Exit For
            Else
                Exit For
            End If
        Next

    End Sub


    ''' <summary>
    ''' Writes the prescription's printout bytes to a PDF in globalTempDirectory and opens it with
    ''' the program the shell associates with the file. Every failure, including a missing
    ''' rezeptAusdruck, is only logged.
    ''' </summary>
    Public Sub RezeptDrucken(ByRef rezept As eRezeptVerordner)
        ' The name combines the upper-cased rezId with a timestamp to the second, so printing the
        ' same prescription twice in one second produces the same file name.
        Dim sFilename As String = globalTempDirectory & "\Rezept-" & rezept.rezId.ToUpper() & "-" & DateTime.Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try
            ' Removes a leftover file of that name first, because FileMode.CreateNew below throws
            ' if the file already exists. A failed delete is ignored on purpose, and CreateNew
            ' then reports the problem.
            System.IO.File.Delete(sFilename)
        Catch ex As Exception
        End Try

        Try

            Dim ms As New MemoryStream(rezept.rezeptAusdruck)

            Using fs = New FileStream(sFilename, FileMode.CreateNew)
                fs.Write(rezept.rezeptAusdruck, 0, rezept.rezeptAusdruck.Length)
            End Using

            WriteLogFile("REZEPT OK " & sFilename & " " & ObjectDumper.Dump(rezept, 6, 2, " "c), System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2853)
            ' Waits a second after writing before the file is handed to the shell to open.
            System.Threading.Thread.Sleep(1000)
            System.Diagnostics.Process.Start(sFilename)

        Catch e As Exception
            WriteLogFile("REZEPT open error " & e.Message, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2857)
        End Try

    End Sub

    ''' <summary>
    ''' Closes every dialog that the dialoge table still lists as open for this host, marks each one
    ''' closed, and then deletes rows dated more than fourteen days back.
    ''' </summary>
    Public Sub SchliesseDialoge()
        Dim sSQL As String
        Dim cmd As OleDb.OleDbCommand = Nothing


        ' Each pass reads the open dialogs again and handles them. The loop stops as soon as a
        ' query finds none, or after 100 passes if rows keep appearing.
        For getretry As Integer = 1 To 100
            ' Restricting the query to globalHostName keeps the cleanup to dialogs this machine
            ' opened.
            sSQL = "SELECT dialogid FROM dialoge WHERE performing<>'closed' AND hostid='" & globalHostName & "'"
            Dim lTemp As DataSet = OpenRecordset(globalTempDB, sSQL, 0)
            Dim nAnzahl As Integer = NumberOfRecords(lTemp)

            If nAnzahl > 0 Then

                For Each dRow As DataRow In lTemp.Tables(0).Rows
                    ' IIf evaluates both arguments, so ToString always runs. A DBNull value gives
                    ' "", and the row is then skipped.
                    Dim dialogid As String = IIf(IsObject(dRow("dialogid")), dRow("dialogid").ToString(), "")
                    Try
                        If dialogid <> "" Then
                            WriteLogFile("Schliesse " & dialogid, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2901)
                            ginaAuthManager.closeDialog(dialogid)
                        End If
                    Catch e As Exception
                        DumpStack(e, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2905)
                    End Try
                    ' The row is marked closed even when closeDialog threw, so a dialog that
                    ' cannot be closed is not picked up again on every later pass.
                    If dialogid <> "" Then
                        sSQL = "UPDATE dialoge SET performing='closed', geschlossen=Now() WHERE dialogid= ?"
                        cmd = New OleDb.OleDbCommand(sSQL, globalTempDB)
                        cmd.Parameters.Add(New OleDb.OleDbParameter("?", dialogid))
                        With cmd
                            Try
                                WriteLogFile("sql " & sSQL, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2915)
                                .ExecuteNonQuery()
                            Catch err As Exception
                                DumpStack(err, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2918)
                                WriteLogFile("sql:" & sSQL, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2919)
                            End Try
                            .Dispose()
                        End With
                        cmd = Nothing

                    End If


                Next

            Else
                WriteLogFile("Keine offenen Dialoge", System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2926)
                lTemp.Dispose()
                lTemp = Nothing
                Exit For
            End If
        Next
        ' DB aufräumen 
        Dim dDate As DateTime
        ' The cutoff is midnight today minus 14 days. For example, a run at any hour removes every
        ' row whose datum lies before midnight fourteen days earlier, while rows from that day
        ' onward remain.
        dDate = DateTime.Now()
        dDate = dDate.Date()
        dDate = dDate.AddDays(-14)

        sSQL = "DELETE   FROM dialoge WHERE datum<?"
        cmd = New OleDb.OleDbCommand(sSQL, globalTempDB)
        cmd.Parameters.Add(New OleDb.OleDbParameter("?", dDate))

        With cmd
            Try
                WriteLogFile("sql " & sSQL, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2940)
                ' A failed purge is logged and otherwise ignored, like the updates above.
                .ExecuteNonQuery()
            Catch err As Exception
                DumpStack(err, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2943)
                WriteLogFile("sql:" & sSQL, System.Reflection.MethodBase.GetCurrentMethod.Name, "N:\Devel\ECardModule\ECardModule\WindowsApplication1\WindowsApplication1\Globals.vb", 2944)
            End Try
            .Dispose()
        End With
        cmd = Nothing

    End Sub

    ''' <summary>
    ''' Turns Nothing into an empty string so text columns receive "" instead of no value. Any other
    ''' value is converted with CStr.
    ''' </summary>
    Private Function TextWert(wert As Object) As String
        If wert Is Nothing Then Return ""
        Return CStr(wert)
    End Function


End Module
