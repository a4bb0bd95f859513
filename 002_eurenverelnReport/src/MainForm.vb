''' <summary>
''' Main window that remembers its screen position between runs, opens a report for each .ini path
''' passed on the command line, and keeps a time-stamped log that report windows append to through
''' AddLogLine.
''' </summary>
Public Class MainForm

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = False
        My.Settings.LocationX = Me.Location.X
        My.Settings.LocationY = Me.Location.Y
        My.Settings.Save()
    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim reportGeoeffnet As Boolean = False
        Dim startLocation As Point = New Point
        startLocation.X = My.Settings.LocationX
        startLocation.Y = My.Settings.LocationY

        Dim fits As Boolean = False
        ' The saved top-left point is used only if some connected screen contains it; a position
        ' saved on a monitor that is now unplugged falls back to centering.
        For Each scr As Screen In Screen.AllScreens
            If scr.Bounds.Contains(startLocation) Then
                fits = True
                Exit For
            End If
        Next
        If fits Then
            Me.Location = startLocation
        Else
            Me.CenterToScreen()
        End If

        ' Aufrufparameter durchsuchen nach *.ini
        For Each kmd As String In My.Application.CommandLineArgs
            ' The suffix check ignores case, so REPORT.INI also matches, and every matching
            ' argument opens its own report.
            If Microsoft.VisualBasic.Right(LCase(kmd), 4) = ".ini" Then
                OeffneNeuenReportAusIni(kmd)
                reportGeoeffnet = True
            End If
        Next

        ' für testzwecke lokale datei
        Dim hnameLowerCase As String = LCase(System.Net.Dns.GetHostName)
        If Not reportGeoeffnet AndAlso hnameLowerCase = "dispoxp" Then
            OeffneNeuenReportAusIni("c:\temp\print085291,25452.ini")
            reportGeoeffnet = True
        End If
    End Sub

    Public Sub AddLogLine(ByVal msg As String)
        ' Each line starts with the 24-hour hour and minute, e.g. "14:05 ".
        TextLog.AppendText(Now.ToString("HH:mm "))
        TextLog.AppendText(msg)
        TextLog.AppendText(vbCrLf)
    End Sub
End Class
