' Stand-in for the mail server that the alerts and Test Email go to. It hands the SMTP work on to
' the SmtpServer package: it listens on localhost port 25, offers STARTTLS with the certificate
' (a .pfx file) that its one argument names, refuses a message that came without STARTTLS, and
' prints each message that it takes between the lines "---------- MESSAGE FOLLOWS ----------" and
' "------------ END MESSAGE ------------". It does not deliver mail.
Imports System.Buffers
Imports System.Net
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading
Imports SmtpServer
Imports SmtpServer.ComponentModel
Imports SmtpServer.Protocol
Imports SmtpServer.Storage

Module Smtp
    Private Class PrintingStore
        Inherits MessageStore

        Public Overrides Function SaveAsync(ByVal context As ISessionContext, ByVal transaction As IMessageTransaction, ByVal buffer As ReadOnlySequence(Of Byte), ByVal cancellationToken As CancellationToken) As Task(Of SmtpResponse)
            If Not context.Pipe.IsSecure Then Return Task.FromResult(New SmtpResponse(SmtpReplyCode.MailboxUnavailable, "Must issue a STARTTLS command first"))
            Console.WriteLine("---------- MESSAGE FOLLOWS ----------")
            Console.WriteLine(System.Text.Encoding.UTF8.GetString(buffer.ToArray()))
            Console.WriteLine("------------ END MESSAGE ------------")
            Return Task.FromResult(SmtpResponse.Ok)
        End Function
    End Class

    Sub Main(ByVal args As String())
        ' Mono's SmtpClient speaks TLS 1.0 only, so that is offered beside TLS 1.2.
        Dim options = New SmtpServerOptionsBuilder().ServerName("localhost").Endpoint(
            Sub(endpoint) endpoint.Endpoint(New IPEndPoint(IPAddress.Loopback, 25)).Certificate(X509CertificateLoader.LoadPkcs12FromFile(args(0), "")).SupportedSslProtocols(SslProtocols.Tls Or SslProtocols.Tls12)).Build()
        Dim services As New ServiceProvider()
        services.Add(New PrintingStore())
        Call New SmtpServer.SmtpServer(options, services).StartAsync(CancellationToken.None).Wait()
    End Sub
End Module
