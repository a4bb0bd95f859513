' Stand-in for the practice's e-card appliance (GINA box): the SOAP services servicemanager, auth,
' base, fdas, kse and the prescription service of the WCF client REZ2, the card-reader REST API
' /lanccr/v1/<reader>/status and an operator API (/operator/...), over HTTPS on 127.0.0.1.
' Not the real appliance: its catalogue is catalogue.xml, its state is kept in memory (State.vb).
' Start: GinaStub [--port 8443] [--cert certs/server.crt --key certs/server.key] [--catalogue file]
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Hosting
Imports Microsoft.AspNetCore.Http
Imports Microsoft.Extensions.Logging

Module Program
    Function Main(args As String()) As Integer
        Dim port As Integer = CInt(If(Environment.GetEnvironmentVariable("GINA_PORT"), "8443"))
        Dim here As String = AppContext.BaseDirectory
        Dim cert As String = IO.Path.Combine(here, "certs", "server.crt")
        Dim key As String = IO.Path.Combine(here, "certs", "server.key")
        Dim catalogue As String = IO.Path.Combine(here, "catalogue.xml")
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--cert" : cert = args(i + 1)
                Case "--key" : key = args(i + 1)
                Case "--catalogue" : catalogue = args(i + 1)
            End Select
        Next
        State.Load(catalogue)

        Dim builder = WebApplication.CreateBuilder()
        builder.Logging.ClearProviders()
        Dim certificate = X509Certificate2.CreateFromPemFile(cert, key)
        builder.WebHost.ConfigureKestrel(Sub(o) o.Listen(IPAddress.Loopback, port, Sub(l) l.UseHttps(certificate)))
        Dim app = builder.Build()
        app.Run(New RequestDelegate(AddressOf Handle))
        System.Console.WriteLine("GINA stand-in on https://127.0.0.1:" & port & " catalogue " & catalogue)
        app.Run()
        Return 0
    End Function

    ''' <summary>One entry for every request: card readers, operator API, else SOAP by the body.</summary>
    Async Function Handle(ctx As HttpContext) As Task
        Dim path As String = ctx.Request.Path.Value
        Dim body As String
        Using rd As New IO.StreamReader(ctx.Request.Body, Text.Encoding.UTF8)
            body = Await rd.ReadToEndAsync()
        End Using
        Dim status As Integer = 200
        Dim contentType As String = "text/xml; charset=utf-8"
        Dim answer As String
        Dim what As String = ""
        If path.StartsWith("/lanccr/v1/") AndAlso path.EndsWith("/status") AndAlso ctx.Request.Method = "POST" Then
            Dim reader As String = path.Substring(11, path.Length - 18)
            answer = Readers.Status(reader, body, status)
            contentType = "application/json; charset=utf-8"
            what = body
        ElseIf path.StartsWith("/operator/") Then
            answer = Operators.Run(path.Substring(10), ctx.Request.Query, status)
            contentType = "text/plain; charset=utf-8"
        ElseIf ctx.Request.Method = "POST" Then
            answer = Soap.Handle(body, "https://" & ctx.Request.Host.Value, status, what)
        Else
            status = 404
            answer = ""
        End If
        System.Console.WriteLine(Date.Now.ToString("HH:mm:ss") & " " & ctx.Request.Method & " " & path & " " & what & " -> " & status)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ' One request a connection: on Mono a synchronous WCF call on the UI thread that reuses a
        ' connection of the module's card polling (HttpClient) can wait until its timeout.
        ctx.Response.Headers("Connection") = "close"
        Await ctx.Response.WriteAsync(answer)
    End Function
End Module
