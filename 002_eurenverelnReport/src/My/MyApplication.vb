' When the program is started again while already running, the new instance's .ini arguments are
' handed to the running instance, which opens a report for each.
Namespace My
    Partial Friend Class MyApplication

        Private Sub StartedInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            For Each kmd As String In e.CommandLine
                If Microsoft.VisualBasic.Right(LCase(kmd), 4) = ".ini" Then
                    eu.renverel.nReport.Globals.OeffneNeuenReportAusIni(kmd)
                End If
            Next
        End Sub
    End Class

End Namespace
