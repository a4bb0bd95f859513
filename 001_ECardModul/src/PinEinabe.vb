''' <summary>
''' Modal dialog for entering a PIN: on load it centres itself, focuses the PIN field and, when
''' globalBehandler is non-empty, prefixes the window title with it, then reports Abort or OK to its
''' caller.
''' </summary>
Public Class PinEinabe
    Private Sub PinEinabe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CenterToScreen()
        PIN.Focus()
        If globalBehandler <> "" Then
            Me.Text = globalBehandler & ":" & Me.Text
        End If
    End Sub

    Private Sub Abbruch_Click(sender As Object, e As EventArgs) Handles Abbruch.Click
        Me.DialogResult = DialogResult.Abort
        Hide()
    End Sub

    Private Sub Verwenden_Click(sender As Object, e As EventArgs) Handles Verwenden.Click
        Me.DialogResult = DialogResult.OK
        Hide()
    End Sub


End Class
