' Window that loads a Crystal Reports file named in an .ini file, points its first two tables at
' the servers given there, and fills formula fields from the ini's formula section, then shows the
' report and optionally prints it. The constructor stores the ini path that Load reads. The loaded
' ReportDocument is held in _report from Load until FormClosing disposes it, and FindFormula looks
' up fields in it.
Imports CrystalDecisions.CrystalReports.Engine

Public Class ReportFenster
    Private _iniFile As String = ""
    Private _report As ReportDocument = Nothing

    Public Sub New(inifile As String)
        _iniFile = inifile
        Me.InitializeComponent()
    End Sub

    Private Sub ReportFenster_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = False

        If Not _report Is Nothing Then
            _report.Dispose()
            _report = Nothing
        End If
    End Sub

    Private Sub ReportFenster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Ausgabe " & _iniFile

        ' lies aus ini
        Dim sReportDatei As String = GetSetting("report", "report", "", _iniFile)
        Dim sServer1 As String = GetSetting("report", "db1", "", _iniFile)
        Dim sServer2 As String = GetSetting("report", "db2", "", _iniFile)
        Dim sAction As String = GetSetting("report", "action", "preview", _iniFile)

        Dim iLoc As Integer = 0
        Dim sTitle As String = ""

        _report = New ReportDocument
        Try
            ' On failure, _report is disposed and set to Nothing; the check below then hides the
            ' window and skips all later steps.
            _report.Load(sReportDatei, CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
        Catch ex As Exception
            _report.Dispose()
            _report = Nothing
            MsgBox("Leider kann die Datei " & sReportDatei & " nicht geöffnet werden." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            MainForm.AddLogLine(ex.Message & ":" & sReportDatei)
        End Try
        If _report Is Nothing Then
            Me.Hide()
            Exit Sub
        End If

        ' tabellen neu kenschnüren
        iLoc = 1
        ' iLoc counts tables from 1: the first table gets the db1 server and the second gets db2.
        ' Any further table keeps the logon stored in the report.
        For Each tb As Table In _report.Database.Tables
            Dim objTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo
            objTableLogOnInfo = tb.LogOnInfo

            If iLoc = 1 Then
                objTableLogOnInfo.ConnectionInfo.AllowCustomConnection = True
                objTableLogOnInfo.ConnectionInfo.Type = CrystalDecisions.Shared.ConnectionInfoType.MetaData
                objTableLogOnInfo.ConnectionInfo.ServerName = sServer1
                objTableLogOnInfo.ConnectionInfo.IntegratedSecurity = True
                tb.ApplyLogOnInfo(objTableLogOnInfo)
            ElseIf iLoc = 2 Then
                objTableLogOnInfo.ConnectionInfo.AllowCustomConnection = True
                objTableLogOnInfo.ConnectionInfo.Type = CrystalDecisions.Shared.ConnectionInfoType.MetaData
                objTableLogOnInfo.ConnectionInfo.ServerName = sServer2
                objTableLogOnInfo.ConnectionInfo.IntegratedSecurity = True
                tb.ApplyLogOnInfo(objTableLogOnInfo)
            End If

            iLoc += 1
        Next

        ' The formula names are split on Chr(0). Appending one more Chr(0) ends the last name:
        ' "title" Chr(0) "count" yields title, then count, and then the empty remainder ends the
        ' loop.
        Dim allFields As String = GetSetting("formula", , "", _iniFile) & Chr(0)
        Dim nextIndex As Integer = 0
        Do
            nextIndex = InStr(allFields, Chr(0))
            If nextIndex = 0 Then Exit Do

            Dim fieldName As String = Strings.Left(allFields, nextIndex - 1).Trim
            allFields = Mid(allFields, nextIndex + 1)
            Dim formula As FormulaFieldDefinition = FindFormula(fieldName)
            ' Blank names, and names with no matching formula field in the report, are skipped.
            If formula Is Nothing Then Continue Do
            Dim fieldValue As String = GetSetting("formula", fieldName, "", _iniFile).Trim

            ' sind alles zahlen
            Dim allDigits As Boolean = True
            ' An empty value has no characters, so it counts as all digits and becomes empty
            ' formula text. Values such as -5 or 1.5 fail the check and are quoted.
            For Each c As Char In fieldValue
                If Not Char.IsDigit(c) Then
                    allDigits = False
                    Exit For
                End If
            Next
            ' wenn nur zahlen, setze so wie der, sonst mit hochkommata drum
            If allDigits Then
                formula.Text = fieldValue ' Werte ...
            Else
                If LCase(fieldName) = "title" Then
                    sTitle = fieldValue
                    Me.Text = fieldValue
                End If
                ' The value becomes a formula string literal with single quotes doubled, so
                ' O'Brien becomes 'O''Brien'.
                fieldValue = "'" & fieldValue.Replace("'", "''") & "'"
                formula.Text = fieldValue
            End If

        Loop

        ' in ansicht laden
        ReportAnsicht.ReportSource = _report


        ' drucke ggf
        If LCase(sAction) = "print" Then
            ' Prints one copy, collated, pages 1 to 999.
            _report.PrintToPrinter(1, True, 1, 999)
        End If

        ' logline
        MainForm.AddLogLine(sAction & " " & sTitle & " " & sReportDatei)

    End Sub

    Private Function FindFormula(name As String) As FormulaFieldDefinition
        If name = "" Then Return Nothing
        ' Names are compared ordinally, ignoring case, and the first match is returned.
        For Each f As FormulaFieldDefinition In _report.DataDefinition.FormulaFields
            If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
        Next
        Return Nothing
    End Function

End Class
