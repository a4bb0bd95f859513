' Part of the e-card appliance stand-in (see Program.vb): the catalogue (catalogue.xml) and the
' state that the real appliance keeps (cards in readers, tokens, dialogs, consultations,
' prescriptions), in memory; plus the card-reader REST API and the operator API.
Imports System.Text.Json
Imports Microsoft.AspNetCore.Http

Public Class Insertion
    Public Reader As String
    Public Card As XElement
    Public Handle As String
    Public Token As String
End Class

Public Class TokenInfo
    ''' <summary>"vp" (o-card and its PIN), "ecard" (e-card in a reader), "svnr" (o-card and a typed SV number)</summary>
    Public Kind As String
    Public Card As XElement
    Public Svnr As String
    Public Reader As String
    Public Handle As String
End Class

Public Class Dialog
    Public Id As String
    Public Vp As XElement
    Public Ord As XElement
    Public Tb As XElement
    Public Closed As Boolean
End Class

Public Class Konsultation
    Public Id As Long
    Public Txn As Long
    Public Vp As XElement
    Public Ord As XElement
    Public Fach As String
    Public Fall As String
    Public Datum As Date
    Public Bearbeitet As Date
    Public Patient As XElement
    Public Svt As String
    Public Art As String
    Public Status As String = "1"
End Class

Public Class Rezept
    Public RezId As String
    Public Vp As XElement
    Public Ord As XElement
    Public Datum As Date
    Public Patient As XElement
    Public Fach As String
    Public Kvt As String
    Public Rezeptart As String
    Public Verordnungen As List(Of XElement)
    Public Pdf As Byte()
    Public StorniertAm As Date?
End Class

Public Module State
    Public ReadOnly Lock As New Object
    Public Cat As XElement
    Public ReadOnly Inserted As New Dictionary(Of String, Insertion)
    Public ReadOnly Tokens As New Dictionary(Of String, TokenInfo)
    Public ReadOnly FailedPins As New Dictionary(Of String, Integer)
    Public ReadOnly Dialogs As New Dictionary(Of String, Dialog)
    Public ReadOnly Konsultationen As New List(Of Konsultation)
    Public ReadOnly Rezepte As New List(Of Rezept)
    ''' <summary>Set by the operator: every SOAP call answers a fault, as an appliance without its services.</summary>
    Public Offline As Boolean
    Private lastNumber As Long = 1000000

    Sub Load(file As String)
        Cat = XElement.Load(file)
    End Sub

    Function NextNumber() As Long
        lastNumber += 1
        Return lastNumber
    End Function

    ''' <summary>Random upper-case letters and digits, e.g. tokens, dialog and prescription ids.</summary>
    Function NewId(length As Integer) As String
        Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ0123456789"
        Dim b(length - 1) As Char
        For i As Integer = 0 To length - 1
            b(i) = chars(Security.Cryptography.RandomNumberGenerator.GetInt32(chars.Length))
        Next
        Return New String(b)
    End Function

    Function Person(svnr As String) As XElement
        Return Cat.<persons>.<person>.FirstOrDefault(Function(p) p.@svnr = svnr)
    End Function

    ''' <summary>The insured person: a co-insured relative's is the one named in versichert.</summary>
    Function Insured(p As XElement) As XElement
        Return If(p.@versichert Is Nothing, p, Person(p.@versichert))
    End Function

    Function Vp(id As String) As XElement
        Return Cat.<vps>.<vp>.FirstOrDefault(Function(v) v.@id = id)
    End Function

    Function Fachgebiet(code As String) As XElement
        Return Cat.<fachgebiete>.<fachgebiet>.FirstOrDefault(Function(f) f.@code = code)
    End Function

    Function Svt(code As String) As XElement
        Return Cat.<svts>.<svt>.FirstOrDefault(Function(s) s.@code = code)
    End Function

    ''' <summary>The token's entry while it is valid: a VP token as long as the stand-in runs, a
    ''' card token as long as its card stays in its reader.</summary>
    Function ValidToken(token As String) As TokenInfo
        If token Is Nothing OrElse Not Tokens.ContainsKey(token) Then Return Nothing
        Dim t As TokenInfo = Tokens(token)
        If t.Kind = "vp" Then Return t
        If Inserted.ContainsKey(t.Reader) AndAlso Inserted(t.Reader).Handle = t.Handle Then Return t
        Return Nothing
    End Function

    Function NewToken(kind As String, ins As Insertion, svnr As String) As String
        Dim token As String = NewId(32)
        Tokens(token) = New TokenInfo With {.Kind = kind, .Card = ins.Card, .Svnr = svnr, .Reader = ins.Reader, .Handle = ins.Handle}
        Return token
    End Function
End Module

''' <summary>POST /lanccr/v1/&lt;reader&gt;/status: the card in the reader as JSON.</summary>
Public Module Readers
    Function Status(reader As String, body As String, ByRef code As Integer) As String
        SyncLock State.Lock
            If Not Cat.<readers>.<reader>.Any(Function(r) r.@id = reader) Then
                code = 404
                Return ""
            End If
            ' No card: an answer without cin.
            If Not Inserted.ContainsKey(reader) Then Return "{}"
            Dim req As New Dictionary(Of String, String)
            Try
                For Each p As JsonProperty In JsonDocument.Parse(body).RootElement.EnumerateObject()
                    req(p.Name) = p.Value.ToString()
                Next
            Catch ex As Exception
                code = 400
                Return ""
            End Try
            Dim ins As Insertion = Inserted(reader)
            Dim c As XElement = ins.Card
            Dim j As New Dictionary(Of String, Object) From {{"handle", ins.Handle}, {"cardType", c.@type}, {"cin", c.@cin}, {"csn", c.@csn}}
            Dim holder As XElement
            If c.@type = "e-card" Then
                holder = Person(c.@svnr)
                j("nummer") = c.@svnr
                j("token") = New Dictionary(Of String, String) From {{"value", ins.Token}}
                If req.ContainsKey("vpnr") Then j("vpnr") = req("vpnr")
            Else
                holder = Vp(c.@vp)
                j("vpnr") = holder.@vpnr
                If req.ContainsKey("sigType") AndAlso req("sigType") = "vp" Then
                    ' A token only for the card's own PIN.
                    If req.ContainsKey("pin") AndAlso req("pin") = c.@pin Then
                        FailedPins(c.@cin) = 0
                        j("token") = New Dictionary(Of String, String) From {{"value", NewToken("vp", ins, Nothing)}}
                    Else
                        FailedPins(c.@cin) = If(FailedPins.ContainsKey(c.@cin), FailedPins(c.@cin), 0) + 1
                    End If
                ElseIf req.ContainsKey("svnr") AndAlso req("svnr") <> "" Then
                    j("svnr") = req("svnr")
                    j("token") = New Dictionary(Of String, String) From {{"value", NewToken("svnr", ins, req("svnr"))}}
                End If
            End If
            j("titel") = If(holder.@titel, "")
            j("titelLatin1") = If(holder.@titel, "")
            j("vorname") = holder.@vorname
            j("vornameLatin1") = holder.@vorname
            j("nachname") = holder.@nachname
            j("nachnameLatin1") = If(holder.@druckNachname, holder.@nachname)
            j("geburtsdatum") = holder.@geburtsdatum
            j("geschlecht") = If(holder.@geschlecht, If(holder.@anrede = "F", "W", "M"))
            Return JsonSerializer.Serialize(j)
        End SyncLock
    End Function
End Module

''' <summary>/operator/...: insert, pull, state, konsultation (as another workstation would record
''' one), storno (cancels a consultation), offline and online (the SOAP services).</summary>
Public Module Operators
    Function Run(cmd As String, q As IQueryCollection, ByRef code As Integer) As String
        SyncLock State.Lock
            Try
                Select Case cmd
                    Case "insert"
                        Dim reader As String = q("reader")
                        Dim card As XElement = Cat.<cards>.<card>.FirstOrDefault(Function(c) c.@id = q("card") OrElse c.@cin = q("card"))
                        If card Is Nothing OrElse Not Cat.<readers>.<reader>.Any(Function(r) r.@id = reader) Then Throw New ArgumentException("unknown reader or card")
                        For Each other In Inserted.Where(Function(i) i.Value.Card Is card).ToList()
                            Inserted.Remove(other.Key)
                        Next
                        Dim ins As New Insertion With {.Reader = reader, .Card = card, .Handle = NewId(8)}
                        Inserted(reader) = ins
                        If card.@type = "e-card" Then ins.Token = NewToken("ecard", ins, card.@svnr)
                        Return "inserted " & card.@type & " " & card.@cin & " into " & reader & vbLf
                    Case "pull"
                        Return If(Inserted.Remove(q("reader").ToString), "pulled ", "empty ") & q("reader").ToString & vbLf
                    Case "konsultation"
                        Dim p As XElement = Person(q("svnr"))
                        Dim v As XElement = If(q.ContainsKey("vpnr"), Cat.<vps>.<vp>.FirstOrDefault(Function(x) x.@vpnr = q("vpnr")), Cat.<vps>.<vp>.First())
                        If p Is Nothing OrElse v Is Nothing Then Throw New ArgumentException("unknown svnr or vpnr")
                        Dim ord As XElement = v.<ordination>.First()
                        Dim fach As String = If(q.ContainsKey("fach"), q("fach").ToString, ord.<tb>.<fach>.First().@code)
                        Dim datum As Date = If(q.ContainsKey("datum"), Date.ParseExact(q("datum"), "dd.MM.yyyy", Nothing), Date.Today)
                        Dim k As Konsultation = Soap.Record(v, ord, fach, Fachgebiet(fach).<fall>.First().@code, datum, p, "2")
                        Return "konsultation " & k.Id & vbLf
                    Case "storno"
                        Dim k As Konsultation = Konsultationen.First(Function(x) x.Id.ToString = q("id"))
                        k.Status = "2"
                        Return "storniert " & k.Id & vbLf
                    Case "offline", "online"
                        Offline = (cmd = "offline")
                        Return "services " & cmd & vbLf
                    Case "state"
                        Dim sb As New Text.StringBuilder(If(Offline, "services offline", "services online") & vbLf)
                        For Each r In Cat.<readers>.<reader>
                            sb.Append("reader " & r.@id & ": " & If(Inserted.ContainsKey(r.@id), Inserted(r.@id).Card.@type & " " & Inserted(r.@id).Card.@cin & " (" & Inserted(r.@id).Card.@id & ")", "-") & vbLf)
                        Next
                        For Each d In Dialogs.Values
                            sb.Append("dialog " & d.Id & " vp " & d.Vp.@vpnr & " " & If(d.Ord Is Nothing, "-", d.Ord.@id & " " & d.Tb.@id) & If(d.Closed, " closed", " open") & vbLf)
                        Next
                        For Each k In Konsultationen
                            sb.Append("konsultation " & k.Id & " " & k.Datum.ToString("dd.MM.yyyy") & " " & k.Patient.@svnr & " vp " & k.Vp.@vpnr & " status " & k.Status & vbLf)
                        Next
                        For Each r In Rezepte
                            sb.Append("rezept " & r.RezId & " " & r.Datum.ToString("dd.MM.yyyy") & " " & r.Patient.@svnr & " " & r.Verordnungen.Count & " Verordnungen" & If(r.StorniertAm.HasValue, " storniert " & r.StorniertAm.Value.ToString("dd.MM.yyyy"), "") & vbLf)
                        Next
                        Return sb.ToString()
                    Case Else
                        code = 404
                        Return "unknown operator command" & vbLf
                End Select
            Catch ex As Exception
                code = 400
                Return ex.Message & vbLf
            End Try
        End SyncLock
    End Function
End Module
