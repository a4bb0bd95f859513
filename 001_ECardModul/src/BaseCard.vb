' BaseCard holds one card's data, built either empty or from a JSON string whose string-valued
' entries are copied into matching backing fields by their leaf key name. Parsing walks every
' token of the parsed object, so values nested at any depth are picked up, and the raw text is
' kept unchanged in the json property. The properties read and write those same fields directly,
' and ToString formats the fields into a one-line label chosen by cardType. Later setters can
' overwrite anything the constructor filled in.
Option Strict Off
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.ServiceModel
Imports System.ServiceModel.Description
Public Class BaseCard
    ''' <summary>
    ''' Raw JSON text given to the constructor or set through json; it is never re-parsed, so
    ''' setting it later does not change the other fields.
    ''' </summary>
    Private jsonContainer As String
    Private cardTypeField As String
    Private cinField As String
    Private csnField As String
    Private geburtsdatumField As String
    Private geschlechtCodeField As String
    Private nachnameField As String
    Private nachnameLatin1Field As String
    Private nummerField As String
    Private titelField As String
    Private titelHintenField As String
    Private titelHintenLatin1Field As String
    Private titelLatin1Field As String
    Private vornameField As String
    Private vornameLatin1Field As String
    Private cardHandleField As String
    Private vpCardTokenField As String
    Private pinCodeField As String
    Private vpnrNumField As String
    ''' <summary>
    ''' Starts one day before construction and moves to the current time only when a "vpnr" value is
    ''' parsed, so after construction it equals the creation time only if that key was present.
    ''' </summary>
    Private updateDateTimeField As Date
    Private svNummerField As String
    Private signaturField As String
    ''' <summary>
    ''' Builds a comma-joined label: for cardType "e-card" with titel "T", vorname "V", nachname
    ''' "N", nummer "7" it gives "T V,N,7"; "o-card" ends with ",OC" instead of the number; any
    ''' other type, including the default "-leer-", returns "-leer-". Trim drops the leading space
    ''' when titel is Nothing or empty.
    ''' </summary>
    Public Overrides Function ToString() As String
        If cardType = "e-card" Then
            Return Trim(titel & " " & vorname & "," & nachname & "," & nummer)
        ElseIf cardType = "o-card" Then
            Return Trim(titel & " " & vorname & "," & nachname & ",OC")
        Else
            Return "-leer-"
        End If
    End Function
    ''' <summary>
    ''' Sets the same defaults as the JSON constructor; fields not named here stay Nothing, so
    ''' callers must expect Nothing from most getters.
    ''' </summary>
    Public Sub New()
        cardType = "-leer-"
        handle = ""
        cin = ""
        updateDateTimeField = DateTime.Now.AddDays(-1)
        svNummerField = ""
        vpnrNumField = ""
    End Sub
    ''' <summary>
    ''' Builds a card from JSON text; empty or whitespace input leaves only the defaults, and the
    ''' text is stored before parsing so json is kept even if parsing throws.
    ''' </summary>
    Public Sub New(jsonString As String)
        cardType = "-leer-"
        handle = ""
        cin = ""
        updateDateTimeField = DateTime.Now.AddDays(-1)
        svNummerField = ""
        vpnrNumField = ""
        If Not String.IsNullOrWhiteSpace(jsonString) Then
            jsonContainer = jsonString
            ' Any parse or read error ends filling at that point; fields already copied keep their
            ' values and the rest keep their defaults.
            Try
                Dim jsonObject As JObject = JObject.Parse(jsonString)
                If IsObject(jsonObject) Then
                    Using reader As JsonReader = jsonObject.CreateReader
                        While reader.Read
                            ' Only string tokens are copied, so a numeric or boolean value such as
                            ' "vpnr": 5 is skipped and its field keeps its default.
                            If IsObject(reader.Path) AndAlso IsObject(reader.Value) And reader.TokenType = JsonToken.String Then
                                ' Logs each accepted entry, masking values whose path ends in
                                ' "value" as "***" because that key carries the card token.
                                WriteLogFile("json " & CInt(reader.TokenType) & " " & reader.Path & "=" & If(reader.Path.EndsWith("value"), "***", reader.Value.ToString), ".ctor")
                                Dim fName As String = reader.Path
                                ' Keeps only the part after the last dot, so "card.cin" and "cin"
                                ' both map to cin; a path without a dot, such as one ending in an
                                ' array index, stays whole and matches no case.
                                Dim index As Integer = fName.LastIndexOf(".")
                                If index >= 0 Then
                                    fName = fName.Substring(index + 1)
                                End If
                                ' Matching is on the leaf name alone, so when the same key appears
                                ' at several depths the last one read wins; titelHinten,
                                ' titelHintenLatin1 and pin have no case and are never filled from
                                ' JSON.
                                Select Case fName
                                    Case "handle"
                                        cardHandleField = reader.Value.ToString
                                    Case "cardType"
                                        cardTypeField = reader.Value.ToString
                                    Case "nummer"
                                        nummerField = reader.Value.ToString
                                    Case "cin"
                                        cinField = reader.Value.ToString
                                    Case "csn"
                                        csnField = reader.Value.ToString
                                    Case "titel"
                                        titelField = reader.Value.ToString

                                    Case "titelLatin1"
                                        titelLatin1Field = reader.Value.ToString

                                    Case "vorname"
                                        vornameField = reader.Value.ToString
                                    Case "vornameLatin1"
                                        vornameLatin1Field = reader.Value.ToString
                                    Case "nachname"
                                        nachnameField = reader.Value.ToString
                                    Case "nachnameLatin1"
                                        nachnameLatin1Field = reader.Value.ToString
                                    Case "geburtsdatum"
                                        geburtsdatumField = reader.Value.ToString
                                    Case "geschlecht"
                                        geschlechtCodeField = reader.Value.ToString
                                    Case "value"
                                        vpCardTokenField = reader.Value.ToString
                                    ' Storing a VPNR also stamps updateTime with the current time,
                                    ' the only place the constructor changes it from its default.
                                    Case "vpnr"
                                        vpnrNumField = reader.Value.ToString
                                        updateDateTimeField = DateTime.Now

                                    Case "svnr"
                                        svNummerField = reader.Value.ToString
                                    Case "sig"
                                        signaturField = reader.Value.ToString
                                End Select
                            End If
                        End While
                    End Using
                    ' The token is guarded against Nothing so the log line below can report its
                    ' length without printing the token itself.
                    Dim vpCardToken As String = ""
                    If vpCardTokenField IsNot Nothing Then vpCardToken = vpCardTokenField
                    WriteLogFile("ec set " & handle & " " & cardType & " " & cin & " " & vorname & " " & nachname & " " & vpnrNumField & " " & vpCardToken.Length, ".ctor")
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Property json As String
        Get
            Return jsonContainer
        End Get
        Set(value As String)
            jsonContainer = value
        End Set
    End Property
    Public Property handle As String
        Get
            Return cardHandleField
        End Get
        Set(value As String)
            cardHandleField = value
        End Set
    End Property
    Public Property cardType As String
        Get
            Return cardTypeField
        End Get
        Set(value As String)
            cardTypeField = value
        End Set
    End Property
    Public Property cin As String
        Get
            Return cinField
        End Get
        Set(value As String)
            cinField = value
        End Set
    End Property
    Public Property csn As String
        Get
            Return csnField
        End Get
        Set(value As String)
            csnField = value
        End Set
    End Property
    Public Property geburtsdatum As String
        Get
            Return geburtsdatumField
        End Get
        Set(value As String)
            geburtsdatumField = value
        End Set
    End Property
    Public Property geschlechtCode As String
        Get
            Return geschlechtCodeField
        End Get
        Set(value As String)
            geschlechtCodeField = value
        End Set
    End Property
    Public Property nachname As String
        Get
            Return nachnameField
        End Get
        Set(value As String)
            nachnameField = value
        End Set
    End Property
    Public Property nachnameLatin1 As String
        Get
            Return nachnameLatin1Field
        End Get
        Set(value As String)
            nachnameLatin1Field = value
        End Set
    End Property
    Public Property nummer As String
        Get
            Return nummerField
        End Get
        Set(value As String)
            nummerField = value
        End Set
    End Property
    Public Property titel As String
        Get
            Return titelField
        End Get
        Set(value As String)
            titelField = value
        End Set
    End Property
    Public Property titelHinten As String
        Get
            Return titelHintenField
        End Get
        Set(value As String)
            titelHintenField = value
        End Set
    End Property
    Public Property titelHintenLatin1 As String
        Get
            Return titelHintenLatin1Field
        End Get
        Set(value As String)
            titelHintenLatin1Field = value
        End Set
    End Property
    Public Property titelLatin1 As String
        Get
            Return titelLatin1Field
        End Get
        Set(value As String)
            titelLatin1Field = value
        End Set
    End Property
    Public Property vorname As String
        Get
            Return vornameField
        End Get
        Set(value As String)
            vornameField = value
        End Set
    End Property
    Public Property vornameLatin1 As String
        Get
            Return vornameLatin1Field
        End Get
        Set(value As String)
            vornameLatin1Field = value
        End Set
    End Property
    ''' <summary>
    ''' a VP Card Token from e- oder o-Card
    ''' </summary>

    Public Property cardToken As String
        Get
            Return vpCardTokenField
        End Get
        Set(value As String)
            vpCardTokenField = value
        End Set
    End Property
    Public Property pin As String
        Get
            Return pinCodeField
        End Get
        Set(value As String)
            pinCodeField = value
        End Set
    End Property
    ''' <summary>
    ''' Set by the constructor only when a "vpnr" value is parsed; otherwise it holds the
    ''' construction time minus one day until a caller sets it.
    ''' </summary>
    Public Property updateTime As Date
        Get
            Return updateDateTimeField
        End Get
        Set(value As Date)
            updateDateTimeField = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to "" rather than Nothing, unlike most other fields, and is filled from the JSON
    ''' key "svnr".
    ''' </summary>
    Public Property SVNR As String
        Get
            Return svNummerField
        End Get
        Set(value As String)
            svNummerField = value
        End Set
    End Property
    Public Property signatur As String
        Get
            Return signaturField
        End Get
        Set(value As String)
            signaturField = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to "" and is filled from the JSON key "vpnr"; setting it here does not touch
    ''' updateTime.
    ''' </summary>
    Public Property VPNR As String
        Get
            Return vpnrNumField
        End Get
        Set(value As String)
            vpnrNumField = value
        End Set
    End Property
End Class
