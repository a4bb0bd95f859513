Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Text

Module Globals
    ''' <summary>
    ''' The ANSI entry point is used, so strings pass through the system code page.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" _
        (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String,
         <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String,
         <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String,
         ByVal lpReturnedString() As Byte,
         ByVal nSize As Int32,
         ByVal lpFileName As String) As Int32


    Public Function GetSetting(ByVal appname As String,
                               Optional ByVal keyname As String = Nothing,
                               Optional ByVal defval As String = "",
                               Optional ByVal filename As String = "") As String

        ' Set up a byte buffer to hold the returned value (a StringBuilder would stop at the first NUL of a list).
        Dim rt(1023) As Byte
        Dim ret As Int32 = 0

        ' Check what is provided in the appname and keyname fields and
        ' call the GetPrivateProfileString API function to retrieve the string.
        If Appname Is Nothing OrElse Appname = "" Then
            ' If appname is missing, app names are returned.
            ret = GetPrivateProfileString(Nothing, keyname, defval, rt, rt.Length, filename)
        ElseIf keyname Is Nothing OrElse keyname = "" Then
            ' If keyname is missing, key names in an app are returned.
            ret = GetPrivateProfileString(appname, Nothing, defval, rt, rt.Length, filename)
        Else
            ' If both appname and keyname are given,  the value for that key is returned.
            ret = GetPrivateProfileString(appname, keyname, defval, rt, rt.Length, filename)
        End If

        ' If the API method returns a value greater than zero, data is returned.
        If ret > 0 Then
            ' ret counts the copied characters without the terminating null, so Left cuts the
            ' buffer to that length; a list keeps its NUL-separated names without the last NUL.
            ' Results are capped by the 1024-byte buffer.
            Return Trim(Left(Encoding.Default.GetString(rt), ret).TrimEnd(Chr(0)))
        Else
            ' Reached only when the copied string is empty, for example an empty value with an
            ' empty defval.
            Return defval
        End If

    End Function

    Public Sub OeffneNeuenReportAusIni(ByVal inifile As String)
        If (System.IO.File.Exists(inifile)) Then
            Dim dlgR As New ReportFenster(inifile)
            dlgR.Show()
            ' A window whose report failed to load is closed once Show is done: a Close inside Load makes Show throw on Mono.
            If dlgR.ReportAnsicht.ReportSource Is Nothing Then dlgR.Close()
        Else
            MainForm.AddLogLine("INI Datei fehlt: " + inifile)
        End If
    End Sub
    Function Main(cmdArgs() As String) As Integer

        If (cmdArgs.Length > 0) Then
            For i As Integer = 0 To UBound(cmdArgs)
                Dim arg As String = cmdArgs(i)
                ' Comparison ignores case; arguments not ending in ".ini" are skipped silently.
                If (Right$(LCase$(arg), 4) = ".ini") Then
                    OeffneNeuenReportAusIni(arg)
                End If
            Next
        End If

        ' Always 0, even when files were missing.
        Return (0)
    End Function
    Function PathOfFilename(ByVal aPath As String) As String


        Dim position As Integer = 0
        Dim tempposition As Integer = 0

        Do

            ' Walks forward to the last backslash: for "C:\a\b.ini" position ends at 5, giving
            ' "C:\a" here.
            tempposition = InStr(position + 1, aPath, "\")

            If tempposition > 0 Then
                position = tempposition
            Else
                Exit Do
            End If

        Loop

        ' A path without a backslash has no folder part and yields "".
        If position > 0 Then
            PathOfFilename = Left(aPath, position - 1)
        Else
            PathOfFilename = ""
        End If

    End Function

    Function FilenameOf(ByVal apath As String) As String

        Dim position As Integer = 0
        Dim tempposition As Integer = 0

        Do

            tempposition = InStr(position + 1, apath, "\")

            If tempposition > 0 Then
                position = tempposition
            Else
                Exit Do
            End If

        Loop

        If position > 0 Then
            FilenameOf = Mid(apath, position + 1)
        Else
            ' Without a backslash the whole input counts as the file name; only "\" is a
            ' separator.
            FilenameOf = apath
        End If

    End Function

End Module
