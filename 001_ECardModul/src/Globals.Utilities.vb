' Database, messaging and text helpers shared by the module's forms. OpenRecordset fills a DataSet
' through a freshly opened OleDbConnection and tucks the adapter and SQL into its
' ExtendedProperties so CloseRecordset can dispose both; IsEOF and NumberOfRecords read only the
' first table. SendeBefehl routes a command either to the local form or to another module's
' window: it writes the command to a numbered temp file and posts that number as a window message,
' starting the module first if allowed. CheckAndCreatePatNr uses the recordset helpers to find a
' patient by birth date and social insurance number and creates one when none matches.
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading

Partial Module Globals

#Region "Deklarationen"


#End Region

#Region "DB-Utilities"

    ''' <summary>
    ''' Returns Nothing instead of throwing when the fill fails, so callers must test the result,
    ''' though NumberOfRecords and IsEOF already treat Nothing as empty. The adapter stored under
    ''' "__rs__" stays alive until CloseRecordset disposes it.
    ''' </summary>
    Public Function OpenRecordset(ByRef db As OleDbConnection, ByVal s As String, Optional ByVal options As Integer = 0) As DataSet
        Dim rs As OleDbDataAdapter
        Dim ds As DataSet

        OpenDB(db)
        rs = New OleDbDataAdapter(s, db)
        ds = New DataSet
        Try
            WriteLogFile("rs fill " & s)
            rs.Fill(ds)
            WriteLogFile("rs dataset count " & NumberOfRecords(ds).ToString("#0"))
            ds.ExtendedProperties.Add("__rs__", rs)
            ds.ExtendedProperties.Add("__sql__", s)
        Catch ex As Exception
            DumpStack(ex)
            WriteLogFile("sql: " & s)
            WriteLogFile("ex:  " & ex.Message)
            rs.Dispose()
            rs = Nothing
            ds.Dispose()
            ds = Nothing
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Same as the overload above, but the select command joins the given transaction; OleDb
    ''' refuses to run a command without it while the connection has a pending local transaction.
    ''' </summary>
    Public Function OpenRecordset(ByRef db As OleDbConnection, ByRef trans As OleDbTransaction, ByVal s As String, ByVal options As Integer) As DataSet
        Dim rs As OleDbDataAdapter
        Dim ds As DataSet


        OpenDB(db)
        rs = New OleDbDataAdapter(s, db)
        ds = New DataSet
        rs.SelectCommand.Transaction = trans
        Try
            WriteLogFile("rs fill " & s)
            rs.Fill(ds)
            WriteLogFile("rs dataset count " & NumberOfRecords(ds).ToString("#0"))
            ds.ExtendedProperties.Add("__rs__", rs)
            ds.ExtendedProperties.Add("__sql__", s)
        Catch ex As Exception
            DumpStack(ex)
            WriteLogFile("sql: " & s)
            WriteLogFile("ex:  " & ex.Message)
            rs.Dispose()
            rs = Nothing
            ds.Dispose()
            ds = Nothing
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Disposes the DataSet and any adapter stored with it by OpenRecordset. Because ds is ByRef,
    ''' the caller's variable ends up Nothing, so a second call on it simply returns.
    ''' </summary>
    Public Sub CloseRecordset(ByRef ds As DataSet)
        Dim rs As OleDbDataAdapter

        If ds Is Nothing Then
            Exit Sub
        End If
        rs = Nothing
        If ds.ExtendedProperties.ContainsKey("__rs__") Then

            ' TryCast gives Nothing if the property holds something other than an adapter.
            rs = TryCast(ds.ExtendedProperties("__rs__"), OleDbDataAdapter)
            ds.Dispose()
            ds = Nothing
            If IsObject(rs) Then
                rs.Dispose()
                rs = Nothing
            End If
        Else
            ds.Dispose()
            ds = Nothing
        End If
    End Sub
    ''' <summary>
    ''' True when there is no first table or it has no rows; tables after the first are ignored.
    ''' </summary>
    Public Function IsEOF(ByRef ds As DataSet) As Boolean
        If ds Is Nothing Then
            Return True
        End If
        If ds.Tables Is Nothing Then
            Return True
        End If
        If ds.Tables.Count = 0 Then
            Return True
        End If
        If ds.Tables(0).Rows Is Nothing Then
            Return True
        End If
        If ds.Tables(0).Rows.Count = 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Counts rows of the first table only, and gives 0 for a Nothing DataSet, which is how a
    ''' failed OpenRecordset shows up.
    ''' </summary>
    Public Function NumberOfRecords(ByRef ds As DataSet) As Integer
        If ds Is Nothing Then
            Return 0
        End If
        If ds.Tables Is Nothing Then
            Return 0
        End If
        If ds.Tables.Count = 0 Then
            Return 0
        End If
        If ds.Tables(0).Rows Is Nothing Then
            Return 0
        End If
        Return ds.Tables(0).Rows.Count
    End Function
    ''' <summary>
    ''' Loops on the connection state until it is Open: a broken connection is closed and reopened,
    ''' a closed one is opened, and busy states wait one second before checking again. A Nothing
    ''' connection is left alone.
    ''' </summary>
    Public Sub OpenDB(ByRef db As OleDbConnection)
        If Not (db Is Nothing) Then
Try_Again:
            Select Case db.State
                Case ConnectionState.Broken
                    db.Close()
                    GoTo Try_Again
                Case ConnectionState.Closed
                    db.Open()
                Case ConnectionState.Connecting
                    Thread.Sleep(1000)
                    GoTo try_again
                Case ConnectionState.Fetching
                    Thread.Sleep(1000)
                    GoTo try_again
                ' Already open: leave the Select and return without touching the connection.
                Case ConnectionState.Open
                Case ConnectionState.Open Or ConnectionState.Connecting
                    GoTo try_again
                Case ConnectionState.Open Or ConnectionState.Executing
                    GoTo try_again
                Case ConnectionState.Executing
                    Thread.Sleep(1000)
                    GoTo try_again
                Case ConnectionState.Connecting Or ConnectionState.Executing
                    GoTo try_again
                Case ConnectionState.Open Or ConnectionState.Connecting Or ConnectionState.Executing
                    GoTo try_again
                Case Else
                    GoTo try_again

            End Select

        End If
    End Sub

#End Region

#Region "Utilities"
    ''' <summary>
    ''' Returns 0 in all cases except a failed post of a DODRAG command, which gives -1. stufe is
    ''' the recursion depth; every recursive call adds one, and calls past depth 9 are dropped,
    ''' which bounds the broadcast and restart recursion.
    ''' </summary>
    Public Function SendeBefehl(ByRef afrm As Windows.Forms.Form, ByVal empf As String, ByVal kmd As String, ByVal flags As Integer, ByVal stufe As Integer) As Integer
        ' Static, so the counter persists across calls and numbers every outgoing message; it
        ' cycles 1..9999 and feeds both the temp file name and the posted wParam.
        Static cMessageNummer As Integer = 0
        Dim hwnd As Integer
        Dim count As Integer
        Dim s As String
        Dim ExtraKlick As Boolean = False
        Dim SingleApp As String
        Dim retval As Integer
        Dim pos As Integer
        Dim ziel As String

        If stufe > 9 Then
            WriteLogFile("sendebefehl rekursion abgebrochen " & stufe.ToString("#0"))
            Return 0
        End If

        retval = 0
        ' In single-app mode MAIN is first told to refresh, and later the window handle and
        ' program path are looked up in the MAIN section instead of the receiver's own section.
        SingleApp = ReadProfile("MAIN", "SingleApp", "0", True)
        If SingleApp = "1" Then
            ExtraKlick = True
            If empf <> "MAIN" Then
                SendeBefehl(afrm, "MAIN", "REFRESH", wfOeffneModul, stufe + 1)
                System.Threading.Thread.Sleep(1000)
            End If
        End If
        s = ""
        pos = InStr(empf, "|")
        ziel = ""
        ' A receiver written as "module|message" becomes a TRANSFER command to MAIN, e.g. empf
        ' "ABCD|X", flags 1, kmd "GO" gives kmd "TRANSFER ABCD X 1 GO", and MAIN may be started to
        ' deliver it.
        If pos > 0 Then
            ' in der form module:message geschrieben
            ' &&
            ' versuche, das modul zum start zu überreden
            kmd = "TRANSFER " & Left$(empf, pos - 1) & " " & Mid$(empf, pos + 1) & " " & flags.ToString("#0") & " " & kmd
            empf = "MAIN"
            flags = wfOeffneModul
        End If
        cMessageNummer = cMessageNummer + 1
        If cMessageNummer > 9999 Then
            cMessageNummer = 1
        End If
        WriteLogFile("sendebefehl #" & stufe.ToString("#0") & " #" & cMessageNummer.ToString("#0") & " empf=" & empf & " kmd=" & kmd)
        ' "" resolves to the active module from the profile and "." to this module; "*" sends to
        ' every ModuleN entry including this one, "+" to all but this one.
        Select Case empf
            Case ""
                empf = ReadProfile("Modules", "ActiveModule", globalMeineKennung, True)
            Case "."
                empf = globalMeineKennung
            Case "*", "+"
                count = 1
                Do
                    s = ReadProfile("Modules", "Module" & count.ToString("#0"), "", False)
                    ' Module entries are read from Module1 upward until the first empty one, so a
                    ' gap ends the list.
                    If s = "" Then Exit Do
                    If s <> globalMeineKennung Or empf <> "+" Then
                        SendeBefehl(afrm, s, kmd, flags, stufe + 1)
                    End If
                    count = count + 1
                Loop
                Return retval
        End Select
        If empf = globalMeineKennung Then
            ' afrm must be an ECardModul instance or the cast throws. A leading "*" on the command
            ' asks for the main window to be brought to the front and restored.
            CType(afrm, ECardModul).VerarbeiteLokalenBefehl(globalMeineKennung, kmd)
            If kmd <> "" Then
                If Left$(kmd, 1) = "*" Then
                    kmd = Mid$(kmd, 2)
                    AppActivate(globalMainForm.Text)
                    globalMainForm.WindowState = Windows.Forms.FormWindowState.Normal
                End If
            End If
            retval = 0
        Else
            ' The stored handle must parse as an integer; a missing entry gives 0 and means no
            ' running window.
            hwnd = Integer.Parse(ReadProfile(IIf(ExtraKlick, "MAIN", empf), "CommunicationsHandle", "0", True)) ' hindergrundinstanz
            If hwnd = 0 Then
                WriteLogFile("MAIN CommHandle 0 (" & stufe.ToString("#0") & ") " & empf & " nicht vorhanden")
            Else
                ziel = Space(200)
                count = GetWindowText(hwnd, ziel, Len(ziel))
                ziel = Trim$(Left$(ziel, count))
                WriteLogFile("hwnd " & hwnd & " windowtext >" & ziel & "<")
                ' The handle is only trusted if the window's title equals the receiver name (or
                ' MAIN in single-app mode); otherwise it is treated as no window and may trigger a
                ' restart.
                If IIf(ExtraKlick, "MAIN", empf) <> ziel Then
                    hwnd = 0
                End If
            End If
            If hwnd > 0 Then
                If UCase(Left$(kmd, 6)) = "DODRAG" Then
                    ' Drag requests carry no file; wParam 10000 lies outside the 1..9999 message
                    ' numbers, so it never collides with a file message.
                    If PostMessage(hwnd, globalWindowMessage, 10000, LongAppID(globalMeineKennung)) = 0 Then
                        retval = -1
                    End If
                Else
                    If (flags And wfAktiviereModul) <> 0 Then
                        kmd = "*" & kmd
                    End If
                    ' The file name joins this module's id, the handler and the four-digit message
                    ' number, e.g. number 42 gives "...0042.d2"; the receiver finds the file from
                    ' the number in wParam and the sender id in lParam.
                    ziel = globalTempDirectory & "\" & globalMeineKennung & globalBehandler & cMessageNummer.ToString("0000") & ".d2"
                    s = kmd + vbCrLf + empf + vbCrLf
                    If WriteFileString(ziel, s) = 0 Then
                        If PostMessage(hwnd, globalWindowMessage, cMessageNummer, LongAppID(globalMeineKennung)) = 0 Then
                            WriteLogFile("send failed " & ziel & " " & kmd & " " & globalWindowMessage.ToString("#0") & " " & cMessageNummer.ToString("#0") & " " & LongAppID(globalMeineKennung).ToString("#0") & " :" & Err.LastDllError.ToString("#0"))
                            ' A post that fails leaves nobody to read the file, so it is removed
                            ' here.
                            SecureDeleteFile(ziel)
                        Else
                            WriteLogFile("send " & ziel & " " & kmd)
                            WriteLogFile("post " & hwnd.ToString("#0") & " " & cMessageNummer.ToString("#0"))
                        End If
                    Else
                        WriteLogFile("write failed " & ziel & " " & kmd)
                    End If
                End If
            Else
                ' kein fenster vorhanden
                If (flags And wfOeffneModul) <> 0 Then
                    ' The module is launched with or without focus depending on wfAktiviereModul,
                    ' then after two seconds the same command is sent again one level deeper,
                    ' which now finds the new window if it has registered its handle.
                    ziel = ReadProfile(IIf(ExtraKlick, "MAIN", empf), "ProgramPath", "", True)
                    If ziel <> "" Then
                        hwnd = 0
                        Try
                            hwnd = Shell(ziel, IIf((flags And wfAktiviereModul) <> 0, AppWinStyle.NormalFocus, AppWinStyle.NormalNoFocus))
                            WriteLogFile("shell exec " & hwnd.ToString("#0") & " " & ziel)
                            System.Threading.Thread.Sleep(2000)
                            SendeBefehl(afrm, empf, kmd, flags, stufe + 1)
                        Catch ex As Exception
                            DumpStack(ex)
                            WriteLogFile("shell failed " & ziel)
                        End Try
                    End If
                Else
                    If (flags And wfMussOffenSein) <> 0 Then
                        ' externes programm auch nicht starten
                    End If
                End If
            End If
        End If
        Return retval
    End Function

    ''' <summary>
    ''' Always returns 0; a failed delete is only logged.
    ''' </summary>
    Public Function SecureDeleteFile(ByVal fname As String) As Integer
        Dim retval As Integer

        retval = 0
        Try
            File.Delete(fname)
        Catch ex As Exception
            WriteLogFile("del file " & fname & " yields " & ex.Message)
        End Try
        Return retval
    End Function

    ''' <summary>
    ''' Packs exactly four characters into one Integer, first character highest; "ABCD" gives
    ''' 65*16777216+66*65536+67*256+68 = 1094861636. Any other length gives 0.
    ''' </summary>
    Public Function LongAppID(ByVal s As String) As Integer
        Dim retval As Integer

        retval = 0
        If Len(s) = 4 Then
            Do While s <> ""
                retval = retval * 256 + Asc(Left$(s, 1))
                s = Mid$(s, 2)
            Loop
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Inverse of LongAppID: peels off the low byte into a character until nothing is left, so
    ''' 1094861636 yields "ABCD" and 0 yields "".
    ''' </summary>
    Public Function StringAppID(ByVal s As Integer) As String
        Dim retval As String

        retval = ""
        Do While s <> 0
            retval = ChrW(s Mod 256) & retval
            s = s \ 256
        Loop
        Return retval
    End Function

    ''' <summary>
    ''' Overwrites fname with fmsg; returns 0 on success and -1 after logging any exception.
    ''' File.Delete does not throw when the file is absent, so a first write works.
    ''' </summary>
    Public Function WriteFileString(ByRef fname As String, ByRef fmsg As String) As Integer
        Dim fout As StreamWriter
        Dim retval As Integer

        retval = 0
        fout = Nothing
        Try
            File.Delete(fname)
            fout = New StreamWriter(fname, False)
            fout.Write(fmsg)
            fout.Close()
            fout.Dispose()
        Catch ex As Exception
            DumpStack(ex)
            WriteLogFile("Ausnahme  " & ex.Message)
            If IsObject(fout) Then
                fout.Close()
                fout.Dispose()
            End If
            retval = -1
        End Try
        fout = Nothing
        Return retval
    End Function

    ''' <summary>
    ''' Returns the whole file text, or "" when reading fails, which callers cannot tell apart from
    ''' an empty file.
    ''' </summary>
    Public Function ReadFileString(ByRef fname As String) As String
        Dim fin As StreamReader
        Dim retval As String

        retval = ""
        fin = Nothing
        Try
            fin = New StreamReader(fname)
            retval = fin.ReadToEnd()
            fin.Close()
            fin.Dispose()
        Catch ex As Exception
            DumpStack(ex)
            If IsObject(fin) Then
                fin.Close()
                fin.Dispose()
            End If
        End Try
        fin = Nothing
        Return retval
    End Function

    ''' <summary>
    ''' Handles commands shared by all modules. Clearing the ByRef kommando marks it as consumed;
    ''' REFRESH, SEEK and unknown commands leave it intact for the caller to process.
    ''' </summary>
    Public Sub VerarbeiteGlobalenBefehl(ByRef afrm As Windows.Forms.Form, ByVal sender As String, ByRef kommando As String)
        Dim befehl As String
        Dim parm As String
        Static letzteWaehrung As Integer = 0

        befehl = ""
        parm = ""
        HoleToken(kommando, befehl, parm)

        Select Case UCase$(befehl)

            Case "BEGINDRAG"

                kommando = ""

            Case "DODRAG"

                kommando = ""

            Case "ENDDRAG"

                kommando = ""

            Case "EURO"

                ' Only ATS and EUR change globalWaehrung; any other parameter leaves it unchanged
                ' but the command is still consumed.
                If UCase$(parm) = "ATS" Then
                    globalWaehrung = 0
                Else
                    If UCase$(parm) = "EUR" Then
                        globalWaehrung = 2
                    End If
                End If
                kommando = ""

            Case "REFRESH"


            Case "SEEK"

        End Select
    End Sub
    ''' <summary>
    ''' Splits at the first space or tab, whichever comes first, and drops further leading blanks
    ''' from the rest: "EURO \tEUR" gives befehl "EURO" and parm "EUR". Without a separator the
    ''' whole text is the command and parm is "".
    ''' </summary>
    Public Sub HoleToken(ByVal kommando As String, ByRef befehl As String, ByRef parm As String)
        Dim pos1 As Integer, pos2 As Integer, pos As Integer

        pos1 = InStr(kommando, " ")
        pos2 = InStr(kommando, Chr(9))
        If pos1 > 0 Or pos2 > 0 Then
            If pos1 <= 0 Then
                pos = pos2
            ElseIf pos2 > 0 And pos2 < pos1 Then
                pos = pos2
            Else
                pos = pos1
            End If
            befehl = Left$(kommando, pos - 1)
            parm = Mid$(kommando, pos + 1)
            Do While Left$(parm, 1) = Chr(9) Or Left$(parm, 1) = Chr(32)
                ' blanks und tabs im zweiten teil eliminieren
                parm = Mid$(parm, 2)
            Loop
        Else
            befehl = kommando
            parm = ""
        End If
    End Sub
    ''' <summary>
    ''' Trims spaces, tabs, CR and LF from both ends at once, moving each end inward until both
    ''' sides hit a non-blank character; an all-blank or empty string returns "".
    ''' </summary>
    Public Function MyTrim(ByRef s As String) As String
        Dim start As Integer, ende As Integer
        Dim vblank As Boolean, nblank As Boolean
        Dim vchar As Char, nchar As Char

        start = 1
        ende = s.Length
        Do
            vblank = False
            nblank = False
            If start > ende Then
                Return ""
            End If
            vchar = Mid$(s, start, 1)
            nchar = Mid$(s, ende, 1)
            If vchar = " "c Or vchar = Chr(9) Or vchar = Chr(10) Or vchar = Chr(13) Then vblank = True
            If nchar = " "c Or nchar = Chr(9) Or nchar = Chr(10) Or nchar = Chr(13) Then nblank = True
            If Not vblank And Not nblank Then
                Return Mid$(s, start, 1 + ende - start)
            End If
            If vblank Then
                start = start + 1
            End If
            If nblank Then
                ende = ende - 1
            End If
        Loop
    End Function
    ''' <summary>
    ''' Returns an existing patient number, a newly created one, -1 when several matches cannot be
    ''' resolved, or 0 when the card data is unusable. Both birth date and number must be exactly
    ''' ten characters.
    ''' </summary>
    Public Function CheckAndCreatePatNr(ByRef ec As BaseCard) As Integer
        Dim SvNummer As Integer
        Dim GebumNr As Integer
        Dim sqlZulesen As String
        Dim rsZulesen As DataSet
        Dim retval As Integer
        Dim viele As Integer
        Dim nPatnr As Integer
        Dim nLoeschzahl As Integer
        Dim sMsgBox As String

        retval = 0
        If IsObject(ec) Then
            Dim socialCard As BaseCard = ec
            If socialCard.geburtsdatum.Length = 10 AndAlso socialCard.nummer.Length = 10 Then
                ' Reads the date as day at 1-2, month at 4-5 and year at 7-10, so "24.12.1980"
                ' becomes 19801224, the numeric form stored in patientgeburtsdatum.
                GebumNr = Integer.Parse(Mid$(socialCard.geburtsdatum, 7, 4)) * 10000 + Integer.Parse(Mid$(socialCard.geburtsdatum, 4, 2)) * 100 + Integer.Parse(Left$(socialCard.geburtsdatum, 2))

                ' Doubling single quotes keeps a quote in the card number from ending the SQL
                ' literal.
                sqlZulesen = "SELECT patnr,patientnachname,patientvorname,flaggelöscht FROM patienten" & " WHERE patientgeburtsdatum=" & GebumNr.ToString("00000000") & " AND patientsvnr='" & Replace(socialCard.nummer, "'", "''") & "'" & " AND flaggelöscht=0"
                rsZulesen = OpenRecordset(globalTempDB, sqlZulesen, 0)
                viele = NumberOfRecords(rsZulesen)
                Select Case viele
                    Case 0
                        WriteLogFile("Kein Patient mit " & sqlZulesen)
                        ' nix gefunden, anlegen
                    Case 1
                        retval = CInt(rsZulesen.Tables(0).Rows(0).Item(0))
                        WriteLogFile("Ein Patient mit " & retval.ToString("#0") & " " & sqlZulesen)
                    ' Several rows are accepted only if exactly one is not flagged deleted;
                    ' otherwise the user sees the list of matches and -1 is returned so no patient
                    ' is created.
                    Case Else
                        WriteLogFile("X Patienten mit " & sqlZulesen)
                        ' mehr gefunden, prüfen
                        nPatnr = 0
                        nLoeschzahl = 0
                        SvNummer = 0
                        sMsgBox = "Es gibt mehrere Patienten mit dieser SVNR:" + vbCrLf
                        For Each rowPat As DataRow In rsZulesen.Tables(0).Rows
                            Dim flaggelöscht As Boolean = CBool(rowPat.Item(3))
                            sMsgBox = sMsgBox & CInt(rowPat.Item(0)).ToString("#0") & " " & rowPat.Item(2).ToString & ", " & rowPat.Item(1).ToString & IIf(flaggelöscht, " (gelöscht)", "") & vbCrLf
                            If Not flaggelöscht Then
                                nPatnr += 1
                                SvNummer = CInt(rowPat.Item(0))
                            End If
                            nLoeschzahl += IIf(flaggelöscht, 1, 0)
                        Next
                        If nPatnr = 1 And SvNummer > 0 Then
                            retval = SvNummer
                        Else
                            MsgBox(sMsgBox, MsgBoxStyle.Critical)
                            retval = -1
                        End If
                End Select
                CloseRecordset(rsZulesen)

                ' Only the zero case reaches here, meaning no usable match. Latin-1 print forms
                ' replace first and last name only when both are present, while each title is
                ' replaced on its own.
                If retval = 0 Then
                    Dim p As New KSE.svPersonV2
                    p.geburtsdatum = socialCard.geburtsdatum
                    p.geschlecht = socialCard.geschlechtCode
                    p.nachname = socialCard.nachname
                    p.vorname = socialCard.vorname
                    p.svNummer = socialCard.nummer
                    p.titelHinten = socialCard.titelHinten
                    p.titelVorne = socialCard.titel
                    p.druckVorname = socialCard.vornameLatin1
                    p.druckNachname = socialCard.nachnameLatin1
                    p.druckTitelVorne = socialCard.titelLatin1
                    p.druckTitelHinten = socialCard.titelHintenLatin1
                    If Not String.IsNullOrWhiteSpace(socialCard.vornameLatin1) AndAlso Not String.IsNullOrWhiteSpace(socialCard.nachnameLatin1) Then
                        p.vorname = socialCard.vornameLatin1
                        p.nachname = socialCard.nachnameLatin1
                        WriteLogFile("Pat change name " & socialCard.cin & " " & socialCard.vornameLatin1 & " " & socialCard.nachnameLatin1)
                    End If
                    If Not String.IsNullOrWhiteSpace(socialCard.titelLatin1) Then
                        p.titelVorne = socialCard.titelLatin1
                    End If
                    If Not String.IsNullOrWhiteSpace(socialCard.titelHintenLatin1) Then
                        p.titelHinten = socialCard.titelHintenLatin1
                    End If
                    CheckPerson(p)
                    ' GebumNr is passed along so the new record carries the same numeric birth
                    ' date used in the lookup.
                    retval = PatientenAnlegen(p, GebumNr, 0)
                End If
            End If
        End If

        Return retval
    End Function
#End Region

End Module
