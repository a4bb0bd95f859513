' Rules the module's jobs rest on: command tokens and appliance URLs, on a practice (see Praxis.vb).
<Collection("Globals")>
Public Class RulesTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own practice, which Dispose
    ''' releases again.
    ''' </summary>
    Private ReadOnly praxis As New Praxis()

    Public Sub Dispose() Implements IDisposable.Dispose
        praxis.Dispose()
    End Sub

    <Fact>
    Public Sub HoleToken_SplitsCommandAndParameterAtFirstBlankOrTab()
        Dim befehl As String = "", parm As String = ""
        ' Blanks and tabs around the split are dropped from both parts, but a blank inside the
        ' parameter, as after the date, stays.
        HoleToken("EURO " & vbTab & " ATS", befehl, parm)
        Assert.Equal("EURO", befehl)
        Assert.Equal("ATS", parm)
        HoleToken("KONS" & vbTab & "01.02.2026 x", befehl, parm)
        Assert.Equal("KONS", befehl)
        Assert.Equal("01.02.2026 x", parm)
        ' Without a blank or tab, the whole text is the command and the parameter is empty.
        HoleToken("TERMINATE", befehl, parm)
        Assert.Equal("TERMINATE", befehl)
        Assert.Equal("", parm)
    End Sub

    <Fact>
    Public Sub ReplaceLosthostURL_PutsTheApplianceAddressInPlaceOfTheHost()
        ' The flag picks https (True) or http (False), and text without localhost comes back
        ' unchanged.
        Assert.Equal("https://127.0.0.1:8443/servicemanager/1", ReplaceLosthostURL("https://localhost/servicemanager/1", "127.0.0.1:8443", True))
        Assert.Equal("http://10.0.0.5/base/1", ReplaceLosthostURL("https://localhost/base/1", "10.0.0.5", False))
        Assert.Equal("soap.client", ReplaceLosthostURL("soap.client", "127.0.0.1", True))
    End Sub

End Class
