' Wraps OleDb transaction handling, null checks, exception logging and the opening of an
' authenticated card dialog, and records card reads and opened dialogs in the temporary database.
' CreateGinaDialog drives the main path: it authenticates with the card token, lets the user pick
' an ordination and tätigkeit (and later a fachgebiet) through one WaehleOrdinationID form, binds
' that address to the dialog, and stores the result with AppendGinaDialog. Each remote call
' reports failures through DumpStack and ExceptionGINACode, which fill the shared
' ginaLastErrorCode, ginaLastErrorInt and ginaLastErrorMsg values. A dialog that gets no address
' is closed again, so callers receive either a usable dialog id or an empty string.
Imports System.Runtime.CompilerServices
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports ECardModul.SIGNATURE
Imports System
Imports System.Net.NetworkInformation
Imports ECardModul.AUTH

Partial Module Globals

    ''' <summary>
    ''' Opens a ReadCommitted transaction on db and returns it, or Nothing when BeginTransaction
    ''' throws, so callers must check the result before using it.
    ''' </summary>
    Public Function BeginTransaction(ByRef db As OleDbConnection) As OleDbTransaction
        Dim Transaction As OleDb.OleDbTransaction = Nothing
        Try
            Transaction = db.BeginTransaction(Data.IsolationLevel.ReadCommitted)
        Catch e As Exception
            DumpStack(e)
            Try
                Transaction.Rollback()
            Catch ex As Exception
                DumpStack(ex)
            End Try
            If Transaction IsNot Nothing Then Transaction.Dispose()
            Transaction = Nothing
        End Try
        Return Transaction
    End Function
    ''' <summary>
    ''' Commits trans and clears the caller's variable through ByRef in both outcomes; returns 0 on
    ''' success or when trans is Nothing or DBNull, and -1 when Commit throws, after a rollback has
    ''' been attempted.
    ''' </summary>
    Public Function CommitTransaction(ByRef db As OleDbConnection, ByRef trans As OleDbTransaction) As Integer
        If IsObject(trans) Then
            Try
                trans.Commit()
                trans.Dispose()
                trans = Nothing
            Catch e As Exception
                DumpStack(e)
                Try
                    trans.Rollback()
                Catch ex As Exception
                    DumpStack(ex)
                End Try
                CommitTransaction = -1
                trans.Dispose()
                trans = Nothing
            End Try
        End If
        Return CommitTransaction
    End Function
    ''' <summary>
    ''' Rolls back trans and clears the caller's variable; on failure it tries a second rollback,
    ''' logs both errors and returns -1, otherwise 0.
    ''' </summary>
    Public Function CancelTransaction(ByRef db As OleDbConnection, ByRef trans As OleDbTransaction) As Integer
        If IsObject(trans) Then
            Try
                trans.Rollback()
                trans.Dispose()
                trans = Nothing
            Catch e As Exception
                DumpStack(e)
                Try
                    trans.Rollback()
                Catch ex As Exception
                    DumpStack(ex)
                End Try
                CancelTransaction = -1
                trans.Dispose()
                trans = Nothing
            End Try
        End If
        Return CancelTransaction
    End Function

    ''' <summary>
    ''' Treats both Nothing and DBNull.Value as "no object", so database fields and object
    ''' references can share one check.
    ''' </summary>
    Public Function IsObject(ByRef obj As Object) As Boolean
        If obj Is Nothing Then
            IsObject = False
        Else
            If DBNull.Value.Equals(obj) Then
                IsObject = False
            Else
                IsObject = True
            End If
        End If
        Return IsObject
    End Function

    ''' <summary>
    ''' Exact inverse of IsObject; the result is returned through the implicit function-name
    ''' variable.
    ''' </summary>
    Public Function IsNothing(ByRef obj As Object) As Boolean
        If obj Is Nothing Then
            IsNothing = True
        Else
            If DBNull.Value.Equals(obj) Then
                IsNothing = True
            Else
                IsNothing = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Reads code, errorcode and message out of a SoapException detail into the ByRef outputs,
    ''' which are reset first, so a non-SOAP exception leaves them empty and returns False.
    ''' </summary>
    Public Function ExceptionGINACode(ByRef ex As Exception, ByRef errcode As String, ByRef errint As Integer, ByRef errmsg As String) As Boolean
        Dim errfound As Boolean = False
        errcode = ""
        errint = 0
        errmsg = ""
        Dim soapEx As SoapException = TryCast(ex, SoapException)
        If IsObject(soapEx) Then
            Dim de As XmlNode = soapEx.Detail
            If IsObject(de) Then
                Dim nl As Xml.XmlNodeList = de.SelectNodes("//*")
                If IsObject(nl) Then
                    For Each node As XmlNode In nl
                        Dim name As String = LCase(node.Name)
                        If IsObject(node.Prefix) Then
                            If Len(node.Prefix) > 0 Then
                                ' Strips the namespace prefix from the lower-cased name, e.g.
                                ' "ns1:Code" with prefix "ns1" becomes Mid("ns1:code", 5) =
                                ' "code".
                                name = Mid(name, Len(node.Prefix) + 2)
                            End If
                        End If
                        Select Case name
                            Case "code"
                                errcode = node.InnerXml & ""
                                ' Only a code element marks the error as found; errorcode or
                                ' message alone leave the result False.
                                errfound = True
                            Case "errorcode"
                                ' A non-numeric errorcode makes Int32.Parse throw out of this
                                ' function to the caller.
                                errint = [Int32].Parse(node.InnerXml)
                            Case "message"
                                errmsg = node.InnerXml & ""
                        End Select
                    Next
                End If
            End If
        End If
        ' Errors with code CA-02111 are still returned as found but are not written to the log.
        If errfound And UCase(errcode) <> "CA-02111" Then
            WriteLogFile("gina error:" & errint.ToString("#0") & " " & errcode & " " & errmsg)
        End If
        Return errfound
    End Function
    ''' <summary>
    ''' The Caller* attributes supply the calling member and line when callers leave them out, so
    ''' each log entry shows where the exception was caught, with HResult as eight hex digits.
    ''' </summary>
    Public Sub DumpStack(ByRef ex As Exception, <CallerMemberName> Optional memberName As String = Nothing, <CallerFilePath> Optional sourcefilePath As String = Nothing, <CallerLineNumber()> Optional sourceLineNumber As Integer = 0)
        WriteLogFile("Ausnahme  " & memberName & ":" & sourceLineNumber.ToString("#0") & " " & ex.HResult.ToString("X8") & " " & ex.Message)
    End Sub
    ''' <summary>
    ''' Returns the new dialog id only when an address could be set on the dialog; an empty string
    ''' means no card, failed authentication or no chosen address.
    ''' </summary>
    Public Function CreateGinaDialog(ByRef rdr As String, ByRef ec As BaseCard) As String
        If ec Is Nothing Then Return ""
        Dim dialogid As String = ""
        Dim sysOrdiid As String = ReadGlobalSetup("arztvorname", 0, False)
        Dim sysTaetid As String = ReadGlobalSetup("arztnachname", 0, False)
        WriteLogFile("gina create dialog d2 '" & sysOrdiid & "' '" & sysTaetid & "'")
        WriteLogFile("gina create dialog ocard '" & ec.vorname & "' '" & ec.nachname & "'")

        WriteLogFile("createdialog " & ec.cardToken)
        Dim pinfo As New AUTH.produktInfo
        pinfo.produktId = 53
        pinfo.produktVersion = "1.4"
        pinfo.produktIdSpecified = True
        pinfo.herstellerId = "HERSTELLER_ID"

        Dim vpCin As String = "Pelretec" 'dedicate cin as Produkt-Id

        Dim ordiId As String = ""
        Dim taetigId As String = ""
        Dim fachgebietid As String = ""
        Dim addressSet As Boolean = False
        Dim dialogData As AUTH.dialogData = Nothing
        Try
            ' Failures here leave dialogData as Nothing, which skips all address selection below
            ' and leads to the empty-string return.
            dialogData = ginaAuthManager.authenticateDialog(ec.cardToken, pinfo, vpCin, True, True)
            dialogid = dialogData.dialogId
            WriteLogFile("get dialogid " & dialogData.dialogId)
        Catch ex As Exception
            DumpStack(ex)
            ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)

        End Try
        If IsObject(dialogData) Then
            If IsObject(dialogData.vp) Then
                Dim vp As AUTH.vertragspartnerV2 = dialogData.vp
                WriteLogFile("check ordi " & dialogid)
                ' Builds one list entry for every ordination and tätigkeitsbereich pair, so the
                ' user picks both ids with a single selection.
                If vp.ordination.Count >= 1 Then
                    ' *** Benutzer muss entscheiden 
                    Dim nfrm As New WaehleOrdinationID
                    nfrm.Liste.Items.Clear()
                    nfrm.ListeFG.Items.Clear()
                    nfrm.ListeFG.Enabled = False
                    For Each ordination As AUTH.ordination In vp.ordination
                        For Each bereich As AUTH.taetigkeitsBereich In ordination.taetigkeitsBereich
                            nfrm.Liste.Items.Add(ordination.strasse & ", " & ordination.stadt _
                                                        & " (" & ordination.ordinationId & ") " _
                                                        & bereich.anzeigeText & " (" & bereich.id & ")")
                        Next
                    Next
                    ' Preselects the first entry so that confirming without a click still yields a
                    ' selection.
                    If nfrm.Liste.Items.Count > 0 Then nfrm.Liste.SelectedIndex = 0
                    If nfrm.ShowDialog = DialogResult.OK Then
                        Dim pos1 As Integer
                        Dim pos2 As Integer
                        Dim pos3 As Integer
                        Dim pos4 As Integer
                        Dim zeile As String = CStr(nfrm.Liste.Items(nfrm.Liste.SelectedIndex))
                        ' Recovers the ids from the display text by bracket positions, e.g.
                        ' "Hauptstr 1, Wien (123) Allgemein (45)" gives ordiId "123" and taetigId
                        ' "45".
                        pos1 = InStr(zeile, "(")
                        pos2 = InStr(pos1, zeile, ")")
                        pos3 = InStr(pos2, zeile, "(")
                        pos4 = InStr(pos3, zeile, ")")
                        If pos1 > 0 And pos2 > pos1 Then
                            ordiId = Mid(zeile, pos1 + 1, pos2 - pos1 - 1)
                        End If
                        If pos3 > 0 And pos4 > pos3 Then
                            taetigId = Mid(zeile, pos3 + 1, pos4 - pos3 - 1)
                        End If

                        ' setDialogAddress needs all three values; if any is empty the address
                        ' stays unset and the dialog is closed below.
                        If dialogid <> "" And ordiId <> "" And taetigId <> "" Then
                            Try
                                ginaAuthManager.setDialogAddress(dialogid, ordiId, taetigId, Nothing, Nothing, Nothing)
                                addressSet = True
                                WriteLogFile("gina setaddress " & dialogid & "," & ordiId & "," & fachgebietid)
                            Catch ex As Exception
                                DumpStack(ex)
                                ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                            End Try
                            If addressSet Then
                                ' The fachgebiete depend on the chosen ordination and tätigkeit,
                                ' so they can only be fetched after the address has been set.
                                Dim baseProperties As BASE.baseProperty() = Nothing
                                Try
                                    baseProperties = ginaBaseManager.getFachgebieteByOrdId(dialogid, ordiId, taetigId)
                                Catch ex As Exception
                                    DumpStack(ex)
                                    ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                                End Try
                                If baseProperties IsNot Nothing Then
                                    For Each fg As BASE.baseProperty In baseProperties
                                        nfrm.ListeFG.Items.Add(fg.text & " (" & fg.code & ")")
                                    Next
                                    nfrm.ListeFG.Enabled = True
                                    If nfrm.ListeFG.Items.Count > 0 Then nfrm.ListeFG.SelectedIndex = 0
                                    ' The same form is shown a second time with the first list
                                    ' locked, so only the fachgebiet can still change.
                                    nfrm.Liste.Enabled = False
                                    If nfrm.ShowDialog = DialogResult.OK Then
                                        zeile = CStr(nfrm.ListeFG.Items(nfrm.ListeFG.SelectedIndex))
                                        pos1 = InStr(zeile, "(")
                                        pos2 = InStr(pos1, zeile, ")")
                                        ' Cancelling this second dialog leaves fachgebietid empty
                                        ' while addressSet stays True, so the dialog is kept and
                                        ' recorded without a fachgebiet.
                                        fachgebietid = Mid(zeile, pos1 + 1, pos2 - pos1 - 1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The form is released whatever the user chose, including when both dialogs
                    ' were cancelled.
                    nfrm.Hide()
                    nfrm.Dispose()
                    nfrm = Nothing
                ElseIf vp.ordination.Count = 1 Then
                    ordiId = vp.ordination(0).ordinationId
                    taetigId = vp.ordination(0).taetigkeitsBereich(0).id
                    If dialogid <> "" And ordiId <> "" And taetigId <> "" Then
                        Try
                            ginaAuthManager.setDialogAddress(dialogid, ordiId, taetigId, Nothing, Nothing, Nothing)
                            addressSet = True
                            WriteLogFile("gina setaddress " & dialogid & "," & ordiId & "," & fachgebietid)
                        Catch ex As Exception
                            DumpStack(ex)
                            ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                        End Try
                        If addressSet Then
                            ' Takes the first returned fachgebiet without asking; an empty or
                            ' missing result throws here, outside any Try block.
                            fachgebietid = ginaBaseManager.getFachgebieteByOrdId(dialogid, ordiId, taetigId)(0).code
                        End If
                    End If
                End If
            End If
        End If

        ' An opened dialog without an address is closed on the server and the id is cleared, so
        ' the caller never gets a half-configured dialog.
        If Not addressSet Then
            If dialogid <> "" Then
                Try
                    ginaAuthManager.closeDialog(dialogid)
                    WriteLogFile("gina close " & dialogid)
                Catch ex As Exception
                    DumpStack(ex)
                    ExceptionGINACode(ex, ginaLastErrorCode, ginaLastErrorInt, ginaLastErrorMsg)
                End Try
                dialogid = ""
            End If
        Else
            ' Only dialogs with an address are recorded, together with the global host name and
            ' the reader the card was read from.
            AppendGinaDialog(dialogid, ec.cin, ordiId, taetigId, fachgebietid, globalHostName, rdr)
        End If

        Return dialogid
    End Function
    ''' <summary>
    ''' Inserts one row per card read into the ecards table and returns its identity value, or 0
    ''' when anything in the insert or the identity query fails.
    ''' </summary>
    Public Function AppendLogECard(ByRef reader As String, ByRef ec As BaseCard, ByVal patnr As Integer) As Integer
        AppendLogECard = 0
        ' Turns geburtsdatum in dd.mm.yyyy layout into a sortable yyyymmdd integer, e.g.
        ' "03.07.1985" gives 1985*10000 + 7*100 + 3 = 19850703; a shorter or non-numeric value
        ' throws before the Try block.
        Dim gd As Integer = (Int32.Parse(Mid(ec.geburtsdatum, 7, 4)) * 10000) + (Int32.Parse(Mid(ec.geburtsdatum, 4, 2)) * 100) + (Int32.Parse(Mid(ec.geburtsdatum, 1, 2)))
        Dim sSql As String = "INSERT INTO ecards (datum,readerid,cardtype,cin,csn,geburtsdatum,vorname,vornamelatin1, " _
                                & "geschlechtcode,titel,titellatin1,nachname,nachnamelatin1,titelhinten, " _
                                & "titelhintenlatin1,svnummer,patnr) VALUES ( " _
                                & "Now(),?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        Try
            ' OleDb binds ? placeholders by position, so the AddWithValue calls must stay in the
            ' column order of the INSERT; the parameter names are ignored.
            Dim cmd As New OleDbCommand(sSql, globalTempDB)
            cmd.Parameters.AddWithValue("readerid", reader & "")
            ' Any card type other than "e-card" is stored as 2, just as any geschlechtCode other
            ' than "M" is.
            cmd.Parameters.AddWithValue("cardtype", IIf(ec.cardType = "e-card", 1, 2))
            cmd.Parameters.AddWithValue("cin", ec.cin & "")
            cmd.Parameters.AddWithValue("csn", ec.csn)
            cmd.Parameters.AddWithValue("geburtsdatum", gd)
            cmd.Parameters.AddWithValue("vorname", ec.vorname & "")
            cmd.Parameters.AddWithValue("vornamelatin1", ec.vornameLatin1 & "")
            cmd.Parameters.AddWithValue("geschlechtcode", IIf(ec.geschlechtCode = "M", 1, 2))
            cmd.Parameters.AddWithValue("titel", ec.titel & "")
            cmd.Parameters.AddWithValue("titellatin1", ec.titelLatin1 & "")
            cmd.Parameters.AddWithValue("nachname", ec.nachname & "")
            cmd.Parameters.AddWithValue("nachnamelatin1", ec.nachnameLatin1 & "")
            cmd.Parameters.AddWithValue("titelhinten", ec.titelHinten & "")
            cmd.Parameters.AddWithValue("titelhintenlatin1", ec.titelHintenLatin1 & "")
            cmd.Parameters.AddWithValue("svnummer", ec.nummer & "")
            cmd.Parameters.AddWithValue("patnr", patnr)
            WriteLogFile("sql " & sSql)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            'Die vergebene ID abholen.
            sSql = "SELECT @@IDENTITY"
            Dim cmdID As New OleDbCommand(sSql, globalTempDB)
            AppendLogECard = CInt(cmdID.ExecuteScalar)
            WriteLogFile("sql " & sSql & " = " & CStr(AppendLogECard))
            cmdID.Dispose()
            WriteLogFile("log ecard " & AppendLogECard.ToString("#0") & "=" & ec.cin)
        Catch ex As Exception
            DumpStack(ex)
            WriteLogFile("sql:" & sSql)
        End Try
        Return AppendLogECard
    End Function
    ''' <summary>
    ''' Records an opened dialog in the dialoge table with the database's current time and the fixed
    ''' performing value 'up'; the result is 0 in every path, so failures show only in the log.
    ''' </summary>
    Public Function AppendGinaDialog(ByVal dialogid As String, ByVal cin As String, ByVal ordiid As String, ByVal taetigkeitid As String, ByVal fachgebietid As String, ByVal hostid As String, ByVal readerid As String) As Integer
        AppendGinaDialog = 0
        Dim sSql As String = "" _
                                & "INSERT INTO dialoge (dialogid,datum,cin,ordinationid,taetigkeitid,fachgebietid,hostid,readerid,performing) VALUES (" _
                                & "?, " _
                                & "Now()" _
                                & ",?,?,?,?,?,?,'" _
                                & "up" _
                                & "')"
        Try
            Dim cmd As New OleDbCommand(sSql, globalTempDB)
            ' Parameter order must match the six ? placeholders that follow the dialogid
            ' placeholder; appending "" turns Nothing arguments into empty strings.
            cmd.Parameters.AddWithValue("dialogid", dialogid & "")
            cmd.Parameters.AddWithValue("cin", cin & "")
            cmd.Parameters.AddWithValue("ordinationid", ordiid & "")
            cmd.Parameters.AddWithValue("taetigkeitid", taetigkeitid & "")
            cmd.Parameters.AddWithValue("fachgebietid", fachgebietid & "")
            cmd.Parameters.AddWithValue("hostid", hostid & "")
            cmd.Parameters.AddWithValue("readerid", readerid & "")
            WriteLogFile("ins " & cmd.CommandText)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cmd = Nothing
        Catch ex As Exception
            DumpStack(ex)
            WriteLogFile("sql:" & sSql)
        End Try
        Return AppendGinaDialog
    End Function
End Module
