''' <summary>
''' Centers itself, focuses Liste and prefixes its title with Globals.globalBehandler when that is
''' non-empty. Verwenden and Abbruch both only hide the form, so the instance and its list selection
''' stay available afterwards.
''' </summary>
Public Class WaehleOrdinationID


    Private Sub WaehleOrdinationID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        Liste.Focus()

        If Globals.globalBehandler <> "" Then
            Me.Text = Globals.globalBehandler & ":" & Me.Text
        End If
    End Sub


    Private Sub Verwenden_Click(sender As Object, e As EventArgs) Handles Verwenden.Click
        Hide()
    End Sub

    Private Sub Abbruch_Click(sender As Object, e As EventArgs) Handles Abbruch.Click
        Hide()
    End Sub
End Class
