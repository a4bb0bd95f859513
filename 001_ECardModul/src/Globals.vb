' Holds the module's process-wide state and the routines that set it up and tear it down.
' InitialisiereModul must run first: it sets culture and TLS, fixes the working directory, derives
' the ini paths, and opens the main and temporary Jet databases. It ends the process if either
' database fails to open or the ArztVPNR setting is rejected, then creates the hidden Misc window
' and registers the module in the shared ini. ReadProfile and WriteProfile pick between the shared
' ini and the per-host ini, and WriteLogFile writes next to the shared ini. BeendeModul undoes
' start-up: timers, reader data, published handle, service objects, then both connections.
Imports System.Globalization
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Module Globals

    Public globalVPNr As String = ""
    ''' <summary>
    ''' The ANSI variants are used, so strings are marshalled as single-byte buffers;
    ''' RegisterWindowMessage returns the same number for the same string in every process that
    ''' calls it.
    ''' </summary>
    Public Declare Function RegisterWindowMessage Lib "user32" Alias "RegisterWindowMessageA" (ByVal lpString As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' lpReturnedString is filled in place, so callers must pass a string already sized to at least
    ''' nSize characters, as ReadProfile does with Space(1000).
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer

    ''' <summary>
    ''' Window handles are taken as 32-bit Integer, matching the ToInt32 form in which
    ''' InitialisiereModul writes the Misc handle to the local ini.
    ''' </summary>
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Public Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Receives the message number registered for the shared message name in InitialisiereModul; it
    ''' stays 0 until then.
    ''' </summary>
    Public globalWindowMessage As Long = 0

    Public aMiscWindow As Misc = Nothing
    Public globalLocalIniPath As String = ""
    Public globalPath As String = ""
    Public globalTempDirectory As String = ""
    Public globalBehandler As String = ""
    Public globalMeineKennung As String = ""
    Public globalDB As System.Data.OleDb.OleDbConnection = Nothing
    Public globalTempDB As System.Data.OleDb.OleDbConnection = Nothing
    Public globalHostName As String = ""
    ''' <summary>
    ''' Both dictionaries are created empty at load time, so they are never Nothing.
    ''' </summary>
    Public globalReaderCards As Dictionary(Of String, BaseCard) = New Dictionary(Of String, BaseCard)()
    Public globalLeserDataSet As DataSet = Nothing
    Public globalOCard As Dictionary(Of String, BaseCard) = New Dictionary(Of String, BaseCard)()

    Public globalMainForm As System.Windows.Forms.Form = Nothing
    Public globalEcardModuleForm As ECardModul = Nothing

    Public globalWaehrung As Integer = 2

    Public globalModalCount As Integer = 0
    Public globalInTickEvent As Boolean = False
    Public globalInTickEventAsyncAvoid As Boolean = False
    Public globalBeendeModul As Boolean = False
    Public globalGinaDialogOnline As Boolean = False

    ''' <summary>
    ''' Unlike the other dictionaries, this one has no initializer and stays Nothing until assigned.
    ''' </summary>
    Public globalCRSIpMaps As Dictionary(Of String, ReaderEntry)
    Public ginaServiceManager As MANAGER.ServiceManager = Nothing
    Public ginaBaseManager As BASE.BaseService = Nothing
    Public ginaKseManager As KSE.KseService = Nothing
    Public ginaGinaManager As GINA.GinaService = Nothing
    Public ginaAuthManager As AUTH.AuthService = Nothing
    Public ginaFdasManager As FDAS.FdasService = Nothing
    Public ginaREZManager As REZ.RezService = Nothing
    Public ginaABSManager As ABS.AbsService = Nothing
    Public ginaEBSManager As EBS.EbsService = Nothing

    Public ginaUseCRS As Boolean = False

    Public ginaForget4Now As Boolean = False

    Public ginaLastErrorCode As String = ""
    Public ginaLastErrorInt As Integer = 0
    Public ginaLastErrorMsg As String = ""
    Public ginaHostIPAddress As String = ""

    ''' <summary>
    ''' The caller arguments are filled in automatically at each call site, so callers pass only the
    ''' message. Each entry looks like "yyMMdd HH:mm:ss Globals.vb:ReadProfile:159 text". Any error
    ''' is swallowed, so logging can never make the caller fail.
    ''' </summary>
    Sub WriteLogFile(s As String, <CallerMemberName> Optional memberName As String = Nothing, <CallerFilePath> Optional sourcefilePath As String = Nothing,
           <CallerLineNumber> Optional sourceLineNumber As Integer = 0)
        Dim filenameOnly = System.IO.Path.GetFileName(sourcefilePath)
        Dim s1 As System.IO.StreamWriter = Nothing
        ' The log sits in globalPath and is named per host and per module; before
        ' InitialisiereModul sets these globals, the name is built from empty strings.
        Dim filename As String = globalPath + "\" + "Dental2000" + "_" + globalHostName + "_" + globalMeineKennung + ".log"

        Try
            If Not System.IO.File.Exists(filename) Then
                s1 = System.IO.File.CreateText(filename)
            Else
                Dim fiA As System.IO.FileInfo = New System.IO.FileInfo(filename)
                ' Rotation: once the file reaches 20,480,000 bytes, it is deleted and a new one is
                ' started, so earlier entries are lost rather than archived.
                If fiA.Length >= 20480000 Then
                    fiA.Delete()
                    s1 = System.IO.File.CreateText(filename)
                Else
                    s1 = System.IO.File.AppendText(filename)
                End If
            End If
            Dim mscope As String = filenameOnly + ":" + memberName
            If String.IsNullOrWhiteSpace(mscope) Then
                mscope = "-"
            End If
            s1.WriteLine(Now.ToString("yyMMdd HH:mm:ss") + " " + mscope + ":" + CStr(sourceLineNumber) + " " + s)
            s1.Close()
            s1 = Nothing
        Catch ex As Exception
            If IsObject(s1) Then
                s1.Close()
                s1 = Nothing
            End If
        End Try

    End Sub

    Function ReplaceLosthostURL(url As String, host As String, https As Boolean) As String
        If LCase$(Left$(url, 4)) <> "http" Then
            Return url
        End If
        WriteLogFile("url=" + url)
        Dim resultURL As String = ""
        Dim i1 As Integer = InStr(url, "//")
        Dim i2 As Integer = 0
        If i1 Then
            i2 = InStr(i1 + 2, url, "/")
        End If

        resultURL = IIf(https, "https://", "http://")
        resultURL = resultURL + host
        If i2 = 0 Then
            resultURL = resultURL + "/"
        Else
            resultURL = resultURL + Mid$(url, i2)
        End If

        WriteLogFile("re-url=" + resultURL)

        Return resultURL
    End Function

    ''' <summary>
    ''' Reads COMPUTERNAME, then trims and upper-cases it; it falls back to "DEMO" when the variable
    ''' is unset or blank.
    ''' </summary>
    Public Function GetHostname() As String
        Dim s As String = " "
        s = UCase(Trim(Environ("COMPUTERNAME")))
        If s = "" Then
            s = "DEMO"
        End If
        GetHostname = s
    End Function

    ''' <summary>
    ''' locally selects the per-host ini (globalLocalIniPath); otherwise the shared ini in
    ''' globalPath is used. The API result is not checked.
    ''' </summary>
    Sub WriteProfile(section As String, key As String, content As String, locally As Boolean)
        Dim fn As String
        Dim s As String = ""
        Dim r As Long = 0
        If locally Then
            fn = globalLocalIniPath
        Else
            fn = globalPath + "\" + "Dental2000.ini"
        End If
        ' Passing Nothing instead of an empty string makes the Win32 call delete the key, so
        ' writing "" removes the entry.
        If content = "" Then
            r = WritePrivateProfileString(section, key, Nothing, fn)
        Else
            r = WritePrivateProfileString(section, key, content, fn)
        End If
    End Sub

    ''' <summary>
    ''' Returns "" when the API copies nothing, so an empty stored value and an empty default look
    ''' the same. Values longer than the 1000-character buffer come back truncated. Every read is
    ''' logged with its file and result.
    ''' </summary>
    Function ReadProfile(section As String, key As String, defval As String, locally As Boolean) As String
        Dim fn As String
        Dim s As String = ""
        Dim r As Long = 0
        If locally Then
            fn = globalLocalIniPath
        Else
            fn = globalPath + "\" + "Dental2000.ini"
        End If
        s = Space(1000)
        ' r is the number of characters copied, which is why only Left$(s, r) is kept from the
        ' space-filled buffer.
        r = GetPrivateProfileString(section, key, defval, s, 1000, fn)
        If r > 0 Then
            s = Trim$(Left$(s, r))
        Else
            s = ""
        End If
        WriteLogFile("ReadProfile(" + section + "," + key + "," + defval + "," + fn + ")=" + s)
        ReadProfile = s
    End Function

    ''' <summary>
    ''' AbrFlag switches from table einstellungen to abreinstellungen. Single quotes in the name are
    ''' doubled for the SQL literal. Wert is returned only when exactly one row matches; no row or
    ''' duplicate rows both give "".
    ''' </summary>
    Public Function ReadGlobalSetup(Einstellung As String, Optional flags As Integer = 0, Optional AbrFlag As Boolean = False) As String

        Dim Wert As String
        Dim sdb As System.Data.DataSet
        ReadGlobalSetup = ""

        Wert = ""
        Dim SQLString As String
        SQLString = "SELECT *" & IIf(Not AbrFlag, " FROM einstellungen", " FROM abreinstellungen") & " WHERE einstellung='" & Replace(Einstellung, "'", "''") & "'"

        sdb = OpenRecordset(globalDB, SQLString, 0)

        Dim anz As Integer
        anz = NumberOfRecords(sdb)
        If anz = 1 Then
            Wert = sdb.Tables(0).Rows(0)("wert").ToString() & ""
        End If

        CloseRecordset(sdb)

        ReadGlobalSetup = Wert

    End Function

    ''' <summary>
    ''' Steps run in a fixed order because later ones depend on earlier globals: globalPath and
    ''' globalBehandler must exist before any ini path, and both connections must be open before the
    ''' leser query. afrm must really be an ECardModul, because the assignment to
    ''' globalEcardModuleForm converts it and throws otherwise.
    ''' </summary>
    Sub InitialisiereModul(ByRef afrm As System.Windows.Forms.Form, kennung As String)
        Dim SQLString As String
        Dim DatabasePath As String

        Dim DataAccessString As String = ""

        Dim provider As String = ""

        ' Sets German (Austria) formatting for dates, numbers and UI text on the calling thread
        ' only; other threads keep their own culture.
        Dim appCultureInfo = New CultureInfo("de-AT")
        Thread.CurrentThread.CurrentCulture = appCultureInfo
        Thread.CurrentThread.CurrentUICulture = appCultureInfo

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        globalMainForm = afrm
        globalEcardModuleForm = afrm
        globalMeineKennung = kennung
        globalHostName = GetHostname().ToUpper()

        globalPath = CurDir()
        ' This is a case-insensitive prefix check. If the current directory is outside the fixed
        ' install directory, both directory and drive are switched, and globalPath is read again
        ' so that ini and log paths point there.
        If LCase$(Left$(globalPath, Len("W:\Dental2000"))) <> LCase$("W:\Dental2000") Then
            ChDir("W:\Dental2000")
            ChDrive("W:\Dental2000")
            globalPath = CurDir()
        End If
        globalTempDirectory = Environ("temp")
        globalBehandler = ReadProfile("Modules", "Behandler", "", False)

        Dim winDirectory As String
        winDirectory = Space(500)
        Dim r5 As Integer
        r5 = GetWindowsDirectory(winDirectory, 500)
        globalLocalIniPath = Left$(winDirectory, r5) + "\" + "Dental2000" + globalBehandler + ".ini"
        globalLocalIniPath = globalPath + "\" + "Lokal\" + "Dental2000" + globalBehandler + "_" + globalHostName + ".ini"
        WriteLogFile("Pfad " + globalPath)
        WriteLogFile("Hostname " + globalHostName)
        WriteLogFile("Temp " + globalTempDirectory)
        WriteLogFile("Behandler " + globalBehandler)
        WriteLogFile("Local Ini " + globalLocalIniPath)

        ' The main database path comes from the shared ini section named after this module. When
        ' it is missing, a default built from globalBehandler is used and written back, so later
        ' starts read it from the ini.
        DatabasePath = ReadProfile(globalMeineKennung, "DatabasePath", "", False)
        If DatabasePath = "" Then
            DatabasePath = "W:\Dental2000" + globalBehandler + "\" + "Dental2000" + globalBehandler + ".mdb"
            WriteProfile(globalMeineKennung, "DatabasePath", DatabasePath, False)
        End If
        WriteLogFile("Global DB " + DatabasePath)


        DataAccessString = "provider=microsoft.jet.oledb.4.0;mode=16;data source="
        DataAccessString = "provider=microsoft.jet.oledb.4.0;data source="

        Try
            globalDB = New System.Data.OleDb.OleDbConnection(DataAccessString + DatabasePath)
            globalDB.Open()
            WriteLogFile("Global DB " + DataAccessString + DatabasePath + " OK")

            ' The schema rows are written to the log only as a diagnostic; nothing below reads dt.
            Dim dt As DataTable = globalDB.GetSchema()
            WriteLogFile("DB Schema OK")
            If IsObject(dt) Then
                WriteLogFile("scheme = " + dt.ToString() + " " + dt.Rows.Count.ToString("#0"))

                For Each c As DataColumn In dt.Columns
                    WriteLogFile("col " + c.Caption + "-" + c.ColumnName)
                Next
                For Each r As DataRow In dt.Rows

                    Dim dtsp As String = ""
                    For Each o As Object In r.ItemArray
                        dtsp = dtsp + o.ToString() + ","
                    Next
                    WriteLogFile("row " + dtsp)

                Next

            End If


        Catch ex As Exception
            ' A failed open leaves the connection as Nothing, which the checks further down turn
            ' into process exit.
            globalDB = Nothing
            DumpStack(ex)
        End Try

        ' The helper database lives in the user's temp directory, one file per globalBehandler,
        ' and it holds the leser table queried below.
        DatabasePath = globalTempDirectory + "\" + "d2temp" + globalBehandler + ".mdb"
        WriteLogFile("Local DB " + DatabasePath)

        Try
            globalTempDB = New System.Data.OleDb.OleDbConnection(DataAccessString + DatabasePath)
            globalTempDB.Open()
            WriteLogFile("Local DB " + DataAccessString + DatabasePath + " OK")

            Dim dt As DataTable = globalTempDB.GetSchema()
            WriteLogFile("DB Schema OK")
            If IsObject(dt) Then
                WriteLogFile("scheme = " + dt.ToString() + " " + dt.Rows.Count.ToString("#0"))

                For Each c As DataColumn In dt.Columns
                    WriteLogFile("col " + c.Caption + "-" + c.ColumnName)
                Next
                For Each r As DataRow In dt.Rows
                    Dim dtsp As String = ""
                    For Each o As Object In r.ItemArray
                        dtsp = dtsp + o.ToString() + ","
                    Next
                    WriteLogFile("row " + dtsp)
                Next

            End If

        Catch ex As Exception
            globalTempDB = Nothing
            DumpStack(ex)
        End Try

        ' End stops the process right away, so nothing after this point runs without both
        ' connections. globalBeendeModul is set first for any code that still checks it.
        If globalDB Is Nothing Then
            WriteLogFile("Datenbank fehlt")
            globalBeendeModul = True
            Windows.Forms.Application.Exit()
            End
        End If

        If globalTempDB Is Nothing Then
            WriteLogFile("Hilfs-Datenbank fehlt")
            globalBeendeModul = True
            Windows.Forms.Application.Exit()
            End
        End If

        provider = ReadGlobalSetup("ArztVPNR", 1, False)
        ' Start-up is refused when ArztVPNR equals any of these four values; otherwise the trimmed
        ' value becomes globalVPNr.
        If (provider = "126327" OrElse provider = "008500" OrElse provider = "203445" OrElse provider = "102406") Then
            WriteLogFile("Falsche Konfiguration")
            globalBeendeModul = True
            Windows.Forms.Application.Exit()
            End
        End If

        globalVPNr = Trim$(provider)

        globalWindowMessage = RegisterWindowMessage("Dental2000WindowMessageNumber")
        aMiscWindow = New Misc()
        aMiscWindow.Text = globalMeineKennung
        aMiscWindow.Visible = False

        ' The main timer starts at once; TickTack1min gets its interval but stays disabled here.
        aMiscWindow.TickTack.Interval = 3125
        aMiscWindow.TickTack.Enabled = True
        aMiscWindow.TickTack1min.Interval = 10125
        aMiscWindow.TickTack1min.Enabled = False

        ' The hidden window's handle is published as CommunicationsHandle in the per-host ini;
        ' BeendeModul writes "0" there again on shutdown.
        WriteProfile(globalMeineKennung, "CommunicationsHandle", aMiscWindow.Handle.ToInt32().ToString("#0"), True)
        WriteLogFile("Modul " + globalMeineKennung)
        WriteLogFile("Pfad " + globalPath)
        WriteLogFile("Handle " + aMiscWindow.Handle.ToInt32().ToString("#0"))

        WriteProfile(globalMeineKennung, "ProgramPath", My.Application.Info.DirectoryPath + "\" + My.Application.Info.AssemblyName + ".exe", True)
        WriteProfile("Versionen", globalMeineKennung, My.Application.Info.Version.Major.ToString("#0") + "." +
                     My.Application.Info.Version.Minor.ToString("#0") + "." +
                     My.Application.Info.Version.MinorRevision.ToString("#0000") + " " + My.Application.Info.ProductName, False)

        ' Loads the reader rows for this host, ordered by readerid, into globalLeserDataSet, which
        ' stays open until BeendeModul.
        SQLString = "SELECT * FROM leser WHERE hostid='" + Replace(globalHostName, "'", "''") + "' ORDER BY readerid"
        globalLeserDataSet = OpenRecordset(globalTempDB, SQLString, 0)

        Dim anz As Integer
        anz = NumberOfRecords(globalLeserDataSet)
        If anz >= 1 Then

            For Each rw As DataRow In globalLeserDataSet.Tables(0).Rows
                WriteLogFile("Leser in Datenbank " + rw("readerid").ToString())
            Next
        End If
        Dim i As Integer

        i = 1
        ' Scans Module1, Module2, and so on in the shared ini and stops at the first slot that is
        ' empty or already holds this module's name, then writes the name there. A restart
        ' therefore reuses its slot instead of adding a duplicate.
        Do
            Dim entry As String = "Module" + i.ToString("#0")
            DataAccessString = ReadProfile("Modules", entry, "", False)
            If DataAccessString = "" Or DataAccessString = globalMeineKennung Then
                WriteProfile("Modules", entry, globalMeineKennung, False)
                Exit Do
            End If
            i = i + 1
        Loop

    End Sub

    ''' <summary>
    ''' Timers are disabled before the window closes, so no tick runs during teardown. The service
    ''' objects are disposed in reverse order of dependency, and the service manager goes last. The
    ''' database connections close only after the services are released.
    ''' </summary>
    Sub BeendeModul()
        WriteLogFile("Modul beenden Anfang")
        If IsObject(aMiscWindow) Then
            aMiscWindow.TickTack.Enabled = False
            aMiscWindow.TickTack1min.Enabled = False
            aMiscWindow.Close()
            aMiscWindow.Dispose()
            aMiscWindow = Nothing
        End If

        If IsObject(globalLeserDataSet) Then
            CloseRecordset(globalLeserDataSet)
        End If

        WriteProfile(globalMeineKennung, "CommunicationsHandle", "0", True)

        ' Service disposal runs only when the service manager, base and KSE objects all exist.
        If IsObject(ginaServiceManager) And IsObject(ginaBaseManager) And IsObject(ginaKseManager) Then
            ginaAuthManager.Dispose()
            ginaAuthManager = Nothing
            ginaGinaManager.Dispose()
            ginaGinaManager = Nothing
            ginaFdasManager.Dispose()
            ginaFdasManager = Nothing
            ginaREZManager.Dispose()
            ginaREZManager = Nothing
            ginaKseManager.Dispose()
            ginaKseManager = Nothing
            ginaBaseManager.Dispose()
            ginaBaseManager = Nothing
            ginaServiceManager.Dispose()
            ginaServiceManager = Nothing
        End If

        If IsObject(globalDB) Then
            globalDB.Close()
            globalDB.Dispose()
            globalDB = Nothing
        End If

        If IsObject(globalTempDB) Then
            globalTempDB.Close()
            globalTempDB.Dispose()
            globalTempDB = Nothing
        End If

        If IsObject(aMiscWindow) Then
            aMiscWindow.Close()
            aMiscWindow.Dispose()
            aMiscWindow = Nothing
        End If
        WriteLogFile("Modul beenden Ende")

    End Sub

    Public Function SecureExecute(ByRef db As System.Data.OleDb.OleDbConnection, s As String, options As Integer, ignoreErrors As String) As Integer
        Return 0

    End Function


End Module
