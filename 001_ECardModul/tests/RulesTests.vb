' Rules the module's jobs rest on: command tokens, module ids, trimming, appliance URLs, card JSON.
Public Class RulesTests

    <Fact>
    Public Sub HoleToken_SplitsCommandAndParameterAtFirstBlankOrTab()
        Dim befehl As String = "", parm As String = ""
        HoleToken("EURO " & vbTab & " ATS", befehl, parm)
        Assert.Equal("EURO", befehl)
        Assert.Equal("ATS", parm)
        HoleToken("KONS" & vbTab & "01.02.2026 x", befehl, parm)
        Assert.Equal("KONS", befehl)
        Assert.Equal("01.02.2026 x", parm)
        HoleToken("TERMINATE", befehl, parm)
        Assert.Equal("TERMINATE", befehl)
        Assert.Equal("", parm)
    End Sub

    <Fact>
    Public Sub AppID_PacksFourCharactersAndBack()
        Assert.Equal(&H45435244, LongAppID("ECRD"))
        Assert.Equal("WZIM", StringAppID(LongAppID("WZIM")))
        Assert.Equal(0, LongAppID("ECR"))
    End Sub

    <Fact>
    Public Sub MyTrim_RemovesBlanksTabsAndLineEndsAtBothEnds()
        Assert.Equal("TERMINATE x", MyTrim(" " & vbTab & "TERMINATE x" & vbCrLf))
        Assert.Equal("", MyTrim(vbCrLf & "  " & vbTab))
    End Sub

    <Fact>
    Public Sub ReplaceLosthostURL_PutsTheApplianceAddressInPlaceOfTheHost()
        Assert.Equal("https://127.0.0.1:8443/servicemanager/1", ReplaceLosthostURL("https://localhost/servicemanager/1", "127.0.0.1:8443", True))
        Assert.Equal("http://10.0.0.5/base/1", ReplaceLosthostURL("https://localhost/base/1", "10.0.0.5", False))
        Assert.Equal("soap.client", ReplaceLosthostURL("soap.client", "127.0.0.1", True))
    End Sub

    <Fact>
    Public Sub BaseCard_ReadsAnECardFromTheReaderJson()
        Dim card As New BaseCard("{""cardType"":""e-card"",""cin"":""C1"",""karte"":{""nummer"":""1234010180"",""vorname"":""Anna"",""nachname"":""Berger"",""geburtsdatum"":""01.01.1980""},""token"":{""value"":""T-1""},""age"":3}")
        Assert.Equal("e-card", card.cardType)
        Assert.Equal("C1", card.cin)
        Assert.Equal("1234010180", card.nummer)
        Assert.Equal("T-1", card.cardToken)
        Assert.Equal("Anna,Berger,1234010180", card.ToString())
        Assert.Equal("-leer-", New BaseCard("{""cin"":""""}").ToString())
    End Sub

End Class
