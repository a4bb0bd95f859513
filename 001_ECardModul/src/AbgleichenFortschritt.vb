''' <summary>
''' Centers the window on load, focuses Fortschrittsbalken and, when globalBehandler is non-empty,
''' prefixes the title with it and a colon.
''' </summary>
Public Class AbgleichenFortschritt

    Private Sub AbgleichenFortschritt_Load(sender As Object, e As EventArgs) Handles Me.Load
        CenterToScreen()
        Fortschrittsbalken.Focus()
        If globalBehandler <> "" Then
            Me.Text = globalBehandler + ":" + Me.Text
        End If

    End Sub

End Class
