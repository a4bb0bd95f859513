' Writes consultation and insured-person data into the patienten and konsultation tables reached
' through globalTempDB. PatientenScheinDatenAktualisieren maps a consultation's SVT code to a
' kassen row, derives a submission date from the stored value, the billing period and the
' treatment date, and then rewrites the patient row. PatientenAnlegen assigns the next patient
' number and fills its master fields. PatientenVersicherterAnlegen links a patient to an insured
' patient, and KonsultationLoeschen deletes a consultation by id. All four open globalTempDB and
' run their writes in one OleDb transaction; on an exception they log the stack and SQL and roll
' back, so none of that call's writes remain.
Partial Module Globals


    ''' <summary>
    ''' kassenr is an output only: its incoming value is overwritten with the found kassen number,
    ''' or -1 when none matches, in which case the patient row is left untouched.
    ''' </summary>
    Public Sub PatientenScheinDatenAktualisieren(patnr As Integer, ByRef kons As KSE.konsultationsdaten, ByRef kassenr As Integer)
        Dim success As Boolean = False
        Dim sql As String
        Dim kuerzel As String = ""
        Dim svt As String = kons.konsultationsBeleg.leistungsSvtCode
        Dim mkv As Integer = 0
        Dim bundesland As Integer = 0
        ' A Nothing code becomes empty so the string range checks cannot fail. For a code in
        ' 41..49 or 51..59 the last digit goes to mkv and the code is folded to "40" or "50"; for
        ' example "43" gives mkv 3 and svt "40". Codes 11..19 also set mkv (15 gives 5) but keep
        ' their own code.
        svt = If(svt, "")
        If (svt >= "41" And svt <= "49") Then
            mkv = Val(svt) - 40
            svt = "40"
        ElseIf (svt >= "51" And svt <= "59") Then
            mkv = Val(svt) - 50
            svt = "50"
        ElseIf (svt >= "11" And svt <= "19") Then
            mkv = Val(svt) - 10
        End If

        ' When several kassen rows share the code, ORDER BY makes the one with the lowest kassenr
        ' win.
        sql = "SELECT kassenr,kuerzel,AbrechnungsBundesland FROM kassen WHERE abrechnungscode='" & Replace(svt, "'", "''") & "' ORDER BY kassenr"
        Dim tds As DataSet
        tds = OpenRecordset(globalTempDB, sql, 0)
        If (NumberOfRecords(tds) >= 1) Then
            kassenr = CInt(tds.Tables(0).Rows(0)(0))
            kuerzel = tds.Tables(0).Rows(0)(1).ToString()
            bundesland = CInt(tds.Tables(0).Rows(0)(2))
        Else
            kassenr = -1
        End If
        CloseRecordset(tds)

        ' For code "40" with anspruchsart "G", the kasse is replaced by the row with kuerzel SVA2,
        ' which must be unique. bundesland keeps the value read by the first lookup.
        If (svt = "40") AndAlso (kons.konsultationsBeleg.anspruchsart = "G") Then
            kassenr = 0 : kuerzel = ""
            sql = "SELECT kassenr,kuerzel FROM kassen WHERE kuerzel='SVA2'"
            tds = OpenRecordset(globalTempDB, sql, 0)
            If (NumberOfRecords(tds) = 1) Then
                kassenr = CInt(tds.Tables(0).Rows(0)(0))
                kuerzel = tds.Tables(0).Rows(0)(1).ToString()
            Else
                kassenr = -1
            End If
            CloseRecordset(tds)
            WriteLogFile("Pat SVA2:" & patnr.ToString("#0") & " " & kassenr.ToString("#0") & " " & kuerzel)
        End If
        If (kassenr < 0) Then
            WriteLogFile("Pat keine Kasse " & patnr.ToString("#0") & " für " & kons.konsultationsBeleg.leistungsSvtCode)
            Return
        End If


        Dim scheintyp As Integer = 0
        Dim sonderscheintyp As Integer = 0
        Dim abgabedatum As DateTime = Nothing
        ' Values already stored for the patient; when there is no single matching row they stay at
        ' 0 and at DateTime's default, whose year fails the later "> 1900" test.
        sql = "SELECT abgabeam,scheintyp,sonderscheintyp FROM patienten WHERE patnr=" & patnr.ToString("#0")
        tds = OpenRecordset(globalTempDB, sql, 0)
        If (NumberOfRecords(tds) = 1) Then
            If (IsObject(tds.Tables(0).Rows(0)(0))) Then
                abgabedatum = CDate(tds.Tables(0).Rows(0)(0))
            End If
            If (IsObject(tds.Tables(0).Rows(0)(1))) Then
                scheintyp = CInt(tds.Tables(0).Rows(0)(1))
            End If
            If (IsObject(tds.Tables(0).Rows(0)(2))) Then
                sonderscheintyp = CInt(tds.Tables(0).Rows(0)(2))
            End If
        End If
        CloseRecordset(tds)

        ' abrechnungsPeriode is read as four year digits and then two more digits. A trailing "Q"
        ' turns the second part from a quarter into that quarter's first month, e.g. quarter 2
        ' gives 1 + 1*3 = 4.
        Dim abjahr As Integer = Integer.Parse(Microsoft.VisualBasic.Left(kons.konsultationsBeleg.abrechnungsPeriode, 4))
        Dim abmonat As Integer = Integer.Parse(Microsoft.VisualBasic.Mid(kons.konsultationsBeleg.abrechnungsPeriode, 5, 2))
        If (Microsoft.VisualBasic.Right(kons.konsultationsBeleg.abrechnungsPeriode, 1) = "Q") Then
            abmonat = 1 + ((abmonat - 1) * 3)
        End If

        Dim bhdatum As String = kons.konsultationsBeleg.behandlungsDatum
        ' behandlungsDatum is read as DDMMYYYY: day from characters 1-2, month from 3-4, year from
        ' 5-8. A malformed value throws here, before any write.
        Dim bhabDatum As New DateTime(Integer.Parse(Microsoft.VisualBasic.Mid(bhdatum, 5, 4)), Integer.Parse(Microsoft.VisualBasic.Mid(bhdatum, 3, 2)), Integer.Parse(Microsoft.VisualBasic.Left(bhdatum, 2)))

        WriteLogFile("behandlungsdatum=" & bhdatum & " abgabedatum=" & abgabedatum.ToLongDateString() & " bhdatum=" & bhabDatum.ToLongDateString() & " abjahr=" & abjahr & " abmonat=" & abmonat)

        ' A stored date is kept only if its month is not before the billing month, and then only
        ' if the treatment date is not earlier. A stored date from before the billing month, or no
        ' stored date, is replaced by the treatment date.
        If (DateAndTime.Year(abgabedatum) > 1900) Then
            If (abgabedatum.Year * 100 + abgabedatum.Month >= abjahr * 100 + abmonat) Then
                If (bhabDatum < abgabedatum) Then abgabedatum = bhabDatum
            Else
                abgabedatum = bhabDatum
            End If
        Else
            abgabedatum = bhabDatum
        End If


        Dim abtrans As OleDb.OleDbTransaction = Nothing
        Dim sqlstep As Integer = 1

        If Not (success) Then

            Try
                OpenDB(globalTempDB)
                ' Every UPDATE below shares this transaction, so the patient row changes all
                ' together or not at all.
                abtrans = globalTempDB.BeginTransaction()
                ' The ? markers are positional in OleDb, so parameters must be added in the order
                ' they appear; a Nothing category is written as an empty string.
                sql = "UPDATE patienten SET scheinvorhanden=-1, zuzahlungsbefreit=0, erwerbsart=? WHERE patnr=" & patnr.ToString("#0")
                Dim cmd As New OleDb.OleDbCommand(sql, globalTempDB, abtrans)
                cmd.Parameters.AddWithValue("?", If(kons.konsultationsBeleg.versichertenKategorie, ""))
                WriteLogFile("sql " & sql)
                cmd.ExecuteNonQuery()
                cmd.Dispose()

                If (DateAndTime.Year(abgabedatum) > 1900) Then
                    ' Access date literal in #month/day/year# form, built field by field so the
                    ' result does not depend on the current culture.
                    sql = "UPDATE patienten SET abgabeam=#" & abgabedatum.Month.ToString("#0") & "/" & abgabedatum.Day.ToString("#0") & "/" & abgabedatum.Year.ToString("#0") & "# WHERE patnr=" & patnr.ToString("#0")
                    cmd = New OleDb.OleDbCommand(sql, globalTempDB, abtrans)
                    WriteLogFile("sql " & sql)
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If

                ' kassenland takes the digit from the SVT code first, then the Bundesland from the
                ' kassen row; if both are 0 only kassenr is changed.
                If (kassenr > 0) Then
                    If (mkv <> 0) Then
                        sql = "UPDATE patienten SET kassenr=" & kassenr.ToString("#0") & " ,kassenland=" & mkv.ToString("#0") & " WHERE patnr=" & patnr.ToString("#0")
                    ElseIf (bundesland <> 0) Then
                        sql = "UPDATE patienten SET kassenr=" & kassenr.ToString("#0") & " ,kassenland=" & bundesland.ToString("#0") & " WHERE patnr=" & patnr.ToString("#0")
                    Else
                        sql = "UPDATE patienten SET kassenr=" & kassenr.ToString("#0") & " WHERE patnr=" & patnr.ToString("#0")
                    End If
                    cmd = New OleDb.OleDbCommand(sql, globalTempDB, abtrans)
                    WriteLogFile("sql " & sql)
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If


                ' Values read earlier are written back unchanged unless scheintyp is below 1.
                If (scheintyp < 1) Then
                    scheintyp = 1 : sonderscheintyp = 0 ' default setzen
                End If
                sql = "UPDATE patienten SET scheintyp=" & scheintyp.ToString("#0") & " , sonderscheintyp=" & sonderscheintyp.ToString("#0") & " WHERE patnr=" & patnr.ToString("#0")
                cmd = New OleDb.OleDbCommand(sql, globalTempDB, abtrans)
                cmd.ExecuteNonQuery() : cmd.Dispose()

                ' A mismatch between the card names and the print names is only logged, ignoring
                ' case; it does not change which names are stored.
                If (LCase(kons.versichertenDaten.vorname) <> LCase(kons.versichertenDaten.druckVorname)) OrElse (LCase(kons.versichertenDaten.nachname) <> LCase(kons.versichertenDaten.druckNachname)) Then
                    WriteLogFile("Kons check Namen " & kons.versichertenDaten.vorname & "," & kons.versichertenDaten.nachname & " zu " & kons.versichertenDaten.druckVorname & "," & kons.versichertenDaten.druckNachname)
                End If
                Dim vorname As String
                Dim nachname As String
                ' The print names are used unless both are empty. If only one is present, the
                ' other is stored as an empty string, not taken from the card.
                If (String.IsNullOrEmpty(kons.versichertenDaten.druckVorname) AndAlso String.IsNullOrEmpty(kons.versichertenDaten.druckNachname)) Then
                    vorname = kons.versichertenDaten.vorname
                    nachname = kons.versichertenDaten.nachname
                Else
                    vorname = kons.versichertenDaten.druckVorname
                    nachname = kons.versichertenDaten.druckNachname
                End If
                sql = "UPDATE patienten SET Patientvorname=?, Patientnachname=? WHERE patnr=" & patnr.ToString("#0")
                cmd = New OleDb.OleDbCommand(sql, globalTempDB, abtrans)
                cmd.Parameters.AddWithValue("?", If(vorname, ""))
                cmd.Parameters.AddWithValue("?", If(nachname, ""))
                WriteLogFile("sql " & sql)
                cmd.ExecuteNonQuery() : cmd.Dispose()

                ' The transaction is cleared only after Commit succeeds, so the handler below
                ' never sees a committed transaction.
                abtrans.Commit() : abtrans.Dispose() : abtrans = Nothing
                success = True

            Catch ex As Exception
                ' Rollback sits in its own Try because abtrans is still Nothing if OpenDB or
                ' BeginTransaction failed. The caller gets no failure signal, and kassenr keeps
                ' its looked-up value.
                DumpStack(ex, )
                WriteLogFile("sql:" & sql)
                Try
                    abtrans.Rollback()
                Catch ex1 As Exception
                    DumpStack(ex1, )
                End Try
                If (abtrans IsNot Nothing) Then abtrans.Dispose()
                abtrans = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the new patient number, or 0 if any step failed. A nonzero verwandter links the new
    ''' patient to that insured patient; 0 makes the patient their own insured person.
    ''' </summary>
    Public Function PatientenAnlegen(ByRef pers As KSE.svPersonV2, geburtsdatum As Integer, verwandter As Integer) As Integer
        Dim patnrN As Integer = 0
        Dim anlTrans As OleDb.OleDbTransaction = Nothing
        Dim sql As String = ""
        Dim success As Integer = 0
        Dim behandler As Integer = 1

        ' The setting is converted with Val, and any result outside 1..9, including 0 from an
        ' empty value, falls back to behandler 1.
        behandler = Val(If(ReadGlobalSetup("OrdinationsNurBehandlerX", 1, False), ""))
        If (behandler > 0 And behandler < 10) Then behandler = behandler Else behandler = 1
        Dim sqlstep As Integer = 1
        Try
            OpenDB(globalTempDB)
            anlTrans = globalTempDB.BeginTransaction()
            sql = "SELECT MAX(patnr) AS X FROM patienten"
            Dim cmd As New OleDb.OleDbCommand(sql, globalTempDB, anlTrans)
            ' The new number is one above the current maximum and is read inside the same
            ' transaction as the insert that uses it.
            patnrN = 1 + CInt(cmd.ExecuteScalar)
            WriteLogFile("sql " & sql & " = " & patnrN)
            cmd.Dispose()

            ' Only the key is inserted here; the following UPDATE in the same transaction fills
            ' the remaining fields, so a failure there removes the row as well.
            sql = "INSERT INTO patienten (patnr) VALUES (" & patnrN.ToString("#0") & ")"
            cmd = New OleDb.OleDbCommand(sql, globalTempDB, anlTrans)
            WriteLogFile("sql " & sql)
            cmd.ExecuteNonQuery() : cmd.Dispose()

            Dim nachname As String
            Dim vorname As String
            If (String.IsNullOrEmpty(pers.druckNachname) AndAlso String.IsNullOrEmpty(pers.druckVorname)) Then
                nachname = pers.nachname
                vorname = pers.vorname
            Else
                nachname = pers.druckNachname
                vorname = pers.druckVorname
            End If
            ' Any geschlecht other than "M" is stored as 2. The four ? parameters below must be
            ' added in the order surname, first name, SV number, title to match their positions
            ' here.
            sql = "UPDATE patienten SET " &
            "patientnachname=?," &
            " patientvorname=?," &
            " patientsex=" & IIf(pers.geschlecht = "M", "1", "2") & "," &
            " patientgeburtsdatum=" & geburtsdatum.ToString("#0") & "," &
            " patientsvnr=?," &
            " patienttitel=?," &
            " versicherternr=" & IIf(verwandter <> 0, verwandter.ToString("#0"), patnrN.ToString("#0")) & "," &
            " versicherterverwand=" & IIf(verwandter <> 0, "9", "0") & "," &
            " behandlungvorquartale=1," &
            " behandlungabgeschlossen=1," &
            " wahlbehandler=" & behandler & " " &
            "WHERE patnr=" & patnrN.ToString("#0")
            cmd = New OleDb.OleDbCommand(sql, globalTempDB, anlTrans)
            cmd.Parameters.AddWithValue("?", If(nachname, ""))
            cmd.Parameters.AddWithValue("?", If(vorname, ""))
            cmd.Parameters.AddWithValue("?", If(pers.svNummer, ""))
            cmd.Parameters.AddWithValue("?", If(pers.druckTitelVorne, ""))
            WriteLogFile("sql " & sql)
            cmd.ExecuteNonQuery() : cmd.Dispose()

            anlTrans.Commit() : anlTrans.Dispose() : anlTrans = Nothing
            ' The new number is returned only once the commit has succeeded; every failure path
            ' leaves success at 0.
            success = patnrN
        Catch ex As Exception
            DumpStack(ex, )
            WriteLogFile("sql:" & sql)
            Try
                anlTrans.Rollback()
            Catch ex1 As Exception
                DumpStack(ex1, )
            End Try
            If (anlTrans IsNot Nothing) Then anlTrans.Dispose()
            anlTrans = Nothing
        End Try

        Return success
    End Function

    ''' <summary>
    ''' A versnr of 0 or equal to patnr makes the patient their own insured person with relation 0.
    ''' Any other value links to versnr with relation 9; for example patnr 12 with versnr 7 stores 7
    ''' and 9, while versnr 12 stores 12 and 0.
    ''' </summary>
    Public Sub PatientenVersicherterAnlegen(patnr As Integer, versnr As Integer)
        Dim updTrans As OleDb.OleDbTransaction = Nothing
        Dim success As Boolean = False
        Dim sql As String = ""
        Dim sqlstep As Integer = 1
        Try
            OpenDB(globalTempDB)
            updTrans = globalTempDB.BeginTransaction()

            sql = "UPDATE patienten SET " &
                  " versicherternr=" & IIf(versnr <> patnr And versnr <> 0, versnr.ToString("#0"), patnr.ToString("#0")) & "," &
                  " versicherterverwand=" & IIf(versnr <> patnr And versnr <> 0, "9", "0") & " " &
                  "WHERE patnr=" & patnr.ToString("#0")
            Dim cmd As New OleDb.OleDbCommand(sql, globalTempDB, updTrans)
            WriteLogFile("sql " & sql)
            cmd.ExecuteNonQuery() : cmd.Dispose()

            updTrans.Commit() : updTrans.Dispose() : updTrans = Nothing
            success = True
        Catch ex As Exception
            DumpStack(ex, )
            WriteLogFile("sql:" & sql)
            Try
                updTrans.Rollback()
            Catch ex1 As Exception
                DumpStack(ex1, )
            End Try
            If (updTrans IsNot Nothing) Then updTrans.Dispose()
            updTrans = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Deletes every konsultation row whose konsultationsid matches the document id compared as
    ''' text; no matching row is not treated as an error.
    ''' </summary>
    Public Sub KonsultationLoeschen(ByRef kons As KSE.konsultationsdaten)
        Dim updTrans As OleDb.OleDbTransaction = Nothing
        Dim success As Boolean = False
        Dim sql As String = ""
        Dim sqlstep As Integer = 1
        Try
            OpenDB(globalTempDB)
            updTrans = globalTempDB.BeginTransaction()

            sql = "DELETE FROM konsultation WHERE konsultationsid=?"
            Dim cmd As New OleDb.OleDbCommand(sql, globalTempDB, updTrans)
            cmd.Parameters.AddWithValue("?", If(CStr(kons.konsultationsBeleg.id), ""))
            WriteLogFile("sql " & sql)
            cmd.ExecuteNonQuery() : cmd.Dispose()

            updTrans.Commit() : updTrans.Dispose() : updTrans = Nothing
            success = True
        Catch ex As Exception
            DumpStack(ex, )
            WriteLogFile("sql:" & sql)
            Try
                updTrans.Rollback()
            Catch ex1 As Exception
                DumpStack(ex1, )
            End Try
            If (updTrans IsNot Nothing) Then updTrans.Dispose()
            updTrans = Nothing
        End Try

    End Sub


End Module
