' Shows a dialog listing e-prescriptions, built from the references the caller puts in Results and
' the session id in MeineDialogId before showing the form. On load, each reference is fetched
' through one RezServiceClient. Prescriptions that have orders go into Rezepte and into their
' row's Tag. The cancel and print buttons act on the selected row's Tag, and RefreshListe redraws
' the rows from Rezepte alone.
Imports ECardModul.REZ2

Public Class ERezepteUebersicht
    ''' <summary>
    ''' Must be set before the form loads, because Load reads Results.Count with no null check.
    ''' </summary>
    Public Results As eRezeptVerordnerReferenz() = Nothing
    Public Rezepte As List(Of REZ2.eRezeptVerordner) = Nothing
    ''' <summary>
    ''' Session id passed as the first argument to every service call in this form.
    ''' </summary>
    Public MeineDialogId As String = String.Empty

    Private Sub SchliessenBtn_Click(sender As Object, e As EventArgs) Handles SchliessenBtn.Click
        ' Hiding rather than closing leaves the form object, and so Rezepte, available to the
        ' caller after the dialog returns.
        DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub ERezepteUebersicht_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RezeptListView.Items.Clear()
        Rezepte = New List(Of REZ2.eRezeptVerordner)
        WriteLogFile("hole " + Results.Count.ToString + " Rezepte")
        ' One proxy is reused for every fetch in the loop, with one service call per reference.
        Dim proxy = New REZ2.RezServiceClient
        For i = 0 To Results.Count - 1
            ' Row columns are issue date, rezId, joined trade names and cancellation date.
            Dim ListItem As New ListViewItem(Results(i).ausstellungsdatum)
            ListItem.SubItems.Add(Results(i).rezId)
            Dim rezept As REZ2.eRezeptVerordner = Nothing
            Try
                rezept = proxy.verordnerERezeptRezIdAbfragen(MeineDialogId, Results(i).rezId, False)
                If IsObject(rezept) Then
                    If IsObject(rezept.verordnungen) Then
                        ' A prescription is kept and tagged only if it has at least one order;
                        ' otherwise its row still appears, but without a Tag.
                        If rezept.verordnungen.Count > 0 Then
                            WriteLogFile("Rezept " + CStr(i + 1) + " " + Results(i).rezId + " erfolgreich geholt")
                            Rezepte.Add(rezept)
                            ListItem.Tag = rezept
                            Dim mname As String = ""
                            ' Trade names are joined with commas, e.g. orders "A" and "B" give
                            ' "A,B".
                            For Each rez As REZ2.verordnung In rezept.verordnungen
                                If mname <> "" Then
                                    mname += ","
                                End If
                                mname += rez.handelsname
                            Next
                            ListItem.SubItems.Add(mname)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' A failed fetch is only logged, so the row is still added with the data it
                ' already has.
                WriteLogFile("Exception hole Rezept " + Results(i).rezId)
            End Try
            ' Empty when the service call failed or returned nothing.
            ListItem.SubItems.Add(If(IsObject(rezept), rezept.storniertAm, ""))
            RezeptListView.Items.Add(ListItem)
        Next
        RezeptListView.Refresh()
    End Sub
    Public Sub RefreshListe()
        RezeptListView.Items.Clear()
        ' Rebuilds rows only from Rezepte, so rows for prescriptions without orders are not shown
        ' again, and no cancellation column is written.
        For i = 0 To Rezepte.Count - 1
            Dim ListItem As New ListViewItem(Rezepte(i).ausstellungsdatum)
            ListItem.SubItems.Add(Rezepte(i).rezId)
            ListItem.Tag = Rezepte(i)
            Try
                Dim mname As String = ""
                For Each rez As REZ2.verordnung In Rezepte(i).verordnungen
                    If mname <> "" Then
                        mname += ","
                    End If
                    mname += rez.handelsname
                Next
                ListItem.SubItems.Add(mname)
            Catch ex As Exception
                WriteLogFile("Exception zeige Rezept " + Results(i).rezId)
            End Try
            RezeptListView.Items.Add(ListItem)
        Next
        RezeptListView.Refresh()
    End Sub

    Private Sub RefreshBtn_Click(sender As Object, e As EventArgs) Handles RefreshBtn.Click
        RefreshListe()
    End Sub

    Private Sub StornoBtn_Click(sender As Object, e As EventArgs) Handles StornoBtn.Click
        If RezeptListView.Items.Count > 0 Then
            ' Uses the first selected row, or -1 when nothing is selected, so the button then does
            ' nothing.
            Dim index = If(RezeptListView.SelectedIndices.Count > 0, RezeptListView.SelectedIndices(0), -1)
            If index >= 0 Then
                Dim proxy = New RezServiceClient
                Try
                    Dim rez As REZ2.eRezeptVerordner = RezeptListView.Items(index).Tag
                    ' Local removal happens only after the service call returns without throwing.
                    proxy.selbsterstelltesERezeptStornieren(MeineDialogId, rez.rezId)
                    ' The row's prescription leaves Rezepte and its row leaves the list.
                    Rezepte.Remove(rez)
                    RezeptListView.Items.RemoveAt(index)
                Catch ex As Exception
                    WriteLogFile("Exception loesche " + RezeptListView.Items(index).SubItems(1).Text)
                End Try
            End If
        End If
    End Sub
    Private Sub FetchBtn_Click(sender As Object, e As EventArgs) Handles FetchBtn.Click
        If RezeptListView.Items.Count > 0 Then
            Dim index = If(RezeptListView.SelectedIndices.Count > 0, RezeptListView.SelectedIndices(0), -1)
            If index >= 0 Then
                Try
                    Dim rez As REZ2.eRezeptVerordner = RezeptListView.Items(index).Tag
                    If IsObject(rez) Then
                        ' The printout counts as available only when it is longer than 1000
                        ' characters; for example, a length of 1000 shows the message instead.
                        If IsObject(rez.rezeptAusdruck) AndAlso rez.rezeptAusdruck.Length > 1000 Then
                            RezeptDrucken(rez)
                        Else
                            MsgBox("Leider ist das PDF für dieses Rezept nicht mehr abrufbar!", MsgBoxStyle.Exclamation, "Rezept öffnen")
                        End If
                    Else
                        MsgBox("Leider ist das PDF für dieses Rezept nicht mehr abrufbar!", MsgBoxStyle.Exclamation, "Rezept öffnen")
                    End If
                Catch ex As Exception
                    WriteLogFile("Exception loesche " + RezeptListView.Items(index).SubItems(1).Text)
                End Try
            End If
        End If
    End Sub
End Class
