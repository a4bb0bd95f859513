' Date-range dialog whose two text boxes accept short digit entries and, on validation, rewrite
' them as yyyy/MM/dd text. The Abbruch and Verwenden buttons then hide the form with Abort or OK
' as its dialog result.
Imports System.ComponentModel


Public Class DatumsBereich

    ''' <summary>
    ''' Entry length picks the format: 2 digits is a day, 4 is DDMM and 6 is DDMMYY. Parts not typed
    ''' come from today. Other lengths are left unchanged, and day and month are not range-checked.
    ''' </summary>
    Private Sub VonDatum_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles VonDatum.Validating, BisDatum.Validating
        Dim tbx As TextBox = CType(sender, TextBox)
        Dim s As String = tbx.Text
        Dim tag As Integer = 0
        Dim monat As Integer = 0
        Dim jahr As Integer = 0
        Dim jetzt As DateTime = Now

        tag = jetzt.Day
        monat = jetzt.Month
        jahr = jetzt.Year

        If e Is Nothing Then Exit Sub
        Select Case Len(s)
            Case 0, 3, 5
                Exit Sub
            Case 2    ' Tag
                If Integer.TryParse(s, tag) Then
                    tbx.Text = jahr.ToString("0000") + "/" + monat.ToString("00") + "/" + tag.ToString("00")
                    e.Cancel = False
                Else
                    ' Cancelling keeps focus in the box and selects the bad text for retyping.
                    e.Cancel = True
                    tbx.SelectAll()
                End If
            Case 4
                If Integer.TryParse(Strings.Left(s, 2), tag) AndAlso Integer.TryParse(Mid(s, 3, 2), monat) Then
                    tbx.Text = jahr.ToString("0000") + "/" + monat.ToString("00") + "/" + tag.ToString("00")
                    e.Cancel = False
                Else
                    e.Cancel = True
                    tbx.SelectAll()
                End If
            Case 6
                If Integer.TryParse(Strings.Left(s, 2), tag) AndAlso
                    Integer.TryParse(Mid(s, 3, 2), monat) AndAlso
                    Integer.TryParse(Mid(s, 5, 2), jahr) Then
                    ' A two-digit year means 20YY, so "010224" becomes "2024/02/01".
                    jahr = jahr + 2000
                    tbx.Text = jahr.ToString("0000") + "/" + monat.ToString("00") + "/" + tag.ToString("00")
                    e.Cancel = False
                Else
                    e.Cancel = True
                    tbx.SelectAll()
                End If
        End Select

    End Sub

    Private Sub DatumsBereich_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CenterToScreen()
        ' Abbruch skips validation, so it still closes the dialog while a box holds unparseable
        ' text.
        Abbruch.CausesValidation = False
        VonDatum.Focus()
        If globalBehandler <> "" Then Me.Text = globalBehandler + ":" + Text
    End Sub

    Private Sub Abbruch_Click(sender As Object, e As EventArgs) Handles Abbruch.Click
        Me.DialogResult = DialogResult.Abort
        ' Hiding rather than closing keeps the form and its entries available after the dialog
        ' returns.
        Me.Hide()
    End Sub

    Private Sub Verwenden_Click(sender As Object, e As EventArgs) Handles Verwenden.Click
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub


End Class
