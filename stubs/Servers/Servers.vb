' Stand-in for the outside servers that Mesimot talks to and that can't be had here (see README):
' - SMTP on port 587 of this machine, for smtp.gmail.com: EHLO, STARTTLS with a certificate for
'   smtp.gmail.com, AUTH LOGIN and PLAIN, MAIL FROM, RCPT TO and DATA; each message is stored
'   whole, as it was sent, as an .eml file in the mail folder.
' - HTTP on port 80, for the vendor's ad list: the files of the web folder, by their path.
' - HTTPS on port 443, each name with its own certificate, chosen by the name that the client asks
'   for: for the vendor's contact form (www.tasksite.example), GET /contact/ gives a page with the
'   form, and each POST there is stored as it was sent, its url-encoded fields, as a .txt file in
'   the contact folder; for the vendor's download site (www.downloads.example), the files of the
'   downloads folder, by their path.
' Usage: Servers <mail folder> <web folder> <SMTP certificate .crt> <its key .key> <contact folder>
' <contact form certificate .crt> <its key .key> <downloads folder> <download site certificate .crt>
' <its key .key>, with OPENSSL_CONF naming openssl.cnf beside this file, which lets TLS 1.0 in, as
' Mono's SmtpClient asks for it.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading.Tasks

Module Servers
    ''' <summary>The TLS versions that the stand-ins take: from 1.0, which Mono's SmtpClient asks for.</summary>
    Friend Const Protocols As SslProtocols = SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12 Or SslProtocols.Tls13

    Sub Main(args As String())
        Dim mailFolder As String = Path.GetFullPath(args(0))
        Dim webFolder As String = Path.GetFullPath(args(1))
        Dim certificate As X509Certificate2 = X509Certificate2.CreateFromPemFile(args(2), args(3))
        Directory.CreateDirectory(mailFolder)
        Dim contactFolder As String = Path.GetFullPath(args(4))
        Directory.CreateDirectory(contactFolder)
        Dim downloadsFolder As String = Path.GetFullPath(args(7))
        Dim certificates As New Dictionary(Of String, X509Certificate2) From {
            {"www.tasksite.example", X509Certificate2.CreateFromPemFile(args(5), args(6))},
            {"www.downloads.example", X509Certificate2.CreateFromPemFile(args(8), args(9))}}

        Listen(587, Sub(client) Call New SmtpSession(client, mailFolder, certificate).Run())
        Console.WriteLine("SMTP on port 587; messages go to " & mailFolder)
        Listen(443, Sub(client) Https(client, certificates, contactFolder, downloadsFolder))
        Console.WriteLine("HTTPS on port 443; contact form posts go to " & contactFolder & ", downloads from " & downloadsFolder)

        Dim web As New HttpListener()
        web.Prefixes.Add("http://*:80/")
        web.Start()
        Console.WriteLine("HTTP on port 80; files from " & webFolder)
        Do
            Serve(web.GetContext(), webFolder)
        Loop
    End Sub

    ''' <summary>Listens on a port of this machine and serves each client on a task of its own.</summary>
    Private Sub Listen(port As Integer, serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Task.Run(Sub()
                     Do
                         Dim client As TcpClient = listener.AcceptTcpClient()
                         Task.Run(Sub() serve(client))
                     Loop
                 End Sub)
    End Sub

    ''' <summary>The file of a folder that a URL's path names, or Nothing when there is none.</summary>
    Private Function WebFile(folder As String, urlPath As String) As String
        Dim file As String = Path.GetFullPath(Path.Combine(folder, Uri.UnescapeDataString(urlPath.Split("?"c)(0)).TrimStart("/"c)))
        Return If(file.StartsWith(folder & Path.DirectorySeparatorChar) AndAlso IO.File.Exists(file), file, Nothing)
    End Function

    Private Sub Serve(context As HttpListenerContext, webFolder As String)
        Dim file As String = WebFile(webFolder, context.Request.Url.AbsolutePath)
        If file IsNot Nothing Then
            Dim body As Byte() = IO.File.ReadAllBytes(file)
            context.Response.ContentLength64 = body.Length
            context.Response.OutputStream.Write(body, 0, body.Length)
        Else
            context.Response.StatusCode = 404
        End If
        context.Response.Close()
    End Sub

    ''' <summary>One HTTPS request, to the contact form or the download site, answered and closed.</summary>
    Private Sub Https(client As TcpClient, certificates As Dictionary(Of String, X509Certificate2), contactFolder As String, downloadsFolder As String)
        Using client
            Dim tls As New SslStream(client.GetStream())
            tls.AuthenticateAsServer(New SslServerAuthenticationOptions With {
                .ServerCertificateSelectionCallback = Function(sender, host) certificates(host), .EnabledSslProtocols = Protocols})
            Dim reader As New StreamReader(tls, Encoding.ASCII)
            Dim request As String() = reader.ReadLine().Split(" "c)
            Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Do
                Dim line As String = reader.ReadLine()
                If String.IsNullOrEmpty(line) Then Exit Do
                headers(line.Substring(0, line.IndexOf(":"c))) = line.Substring(line.IndexOf(":"c) + 1).Trim()
            Loop
            Dim status As String = "200 OK"
            Dim page As String
            If tls.TargetHostName = "www.downloads.example" Then
                Dim file As String = WebFile(downloadsFolder, request(1))
                Dim body As Byte() = If(file Is Nothing, {}, IO.File.ReadAllBytes(file))
                Send(tls, $"HTTP/1.1 {If(file Is Nothing, "404 Not Found", status)}{vbCrLf}Content-Length: {body.Length}{vbCrLf}Connection: close{vbCrLf}{vbCrLf}")
                tls.Write(body, 0, body.Length)
                Return
            ElseIf Not request(1).Split("?"c)(0) = "/contact/" Then
                status = "404 Not Found"
                page = ""
            ElseIf request(0) = "POST" Then
                If headers.GetValueOrDefault("Expect") = "100-continue" Then Send(tls, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                Dim body(CInt(headers.GetValueOrDefault("Content-Length", "0")) - 1) As Char
                reader.ReadBlock(body, 0, body.Length)
                File.WriteAllText(Path.Combine(contactFolder, Date.Now.ToString("yyyyMMdd-HHmmss-") & Guid.NewGuid().ToString("N") & ".txt"), New String(body))
                page = "<!DOCTYPE html>" & vbCrLf & "<html><body>Thank you for your message.</body></html>" & vbCrLf
            Else
                page = "<!DOCTYPE html>" & vbCrLf & "<html><body><form method=""post"">" & vbCrLf &
                    String.Concat({"your-name", "your-email", "your-subject", "your-message"}.Select(Function(id) $"<input id=""{id}"" name=""{id}"">" & vbCrLf)) &
                    "<input type=""submit"">" & vbCrLf & "</form></body></html>" & vbCrLf
            End If
            Send(tls, $"HTTP/1.1 {status}{vbCrLf}Content-Type: text/html; charset=utf-8{vbCrLf}Content-Length: {Encoding.UTF8.GetByteCount(page)}{vbCrLf}Connection: close{vbCrLf}{vbCrLf}{page}")
        End Using
    End Sub

    ''' <summary>Writes text to a client as UTF-8, at once.</summary>
    Friend Sub Send(stream As Stream, text As String)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub

End Module

''' <summary>One SMTP conversation with a client, as a mail submission server holds it.</summary>
Class SmtpSession
    Private ReadOnly Client As TcpClient
    Private ReadOnly MailFolder As String
    Private ReadOnly Certificate As X509Certificate2
    Private Stream As Stream
    Private Reader As StreamReader
    Private Secure, LoggedIn As Boolean
    Private Sender As String
    Private ReadOnly Recipients As New List(Of String)

    Public Sub New(client As TcpClient, mailFolder As String, certificate As X509Certificate2)
        Me.Client = client
        Me.MailFolder = mailFolder
        Me.Certificate = certificate
        Stream = client.GetStream()
        Reader = New StreamReader(Stream, Encoding.UTF8)
    End Sub

    Public Sub Run()
        Using Client
            Reply("220 smtp.gmail.com ESMTP stand-in ready")
            Do
                Dim line As String = Reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                Dim argument As String = If(line.Length > verb.Length, line.Substring(verb.Length + 1), "")
                Select Case verb
                    Case "EHLO"
                        Reply("250-smtp.gmail.com at your service")
                        Reply(If(Secure, "250-AUTH LOGIN PLAIN", "250-STARTTLS"))
                        Reply("250 8BITMIME")
                    Case "STARTTLS"
                        Reply("220 2.0.0 Ready to start TLS")
                        Dim tls As New SslStream(Stream)
                        tls.AuthenticateAsServer(Certificate, False, Protocols, False)
                        Stream = tls
                        Reader = New StreamReader(Stream, Encoding.UTF8)
                        Secure = True
                    Case "AUTH"
                        If Not Secure Then Reply("530 5.7.0 Must issue a STARTTLS command first.") Else Authenticate(argument)
                    Case "MAIL"
                        If Not LoggedIn Then
                            Reply("530 5.7.0 Authentication Required.")
                        Else
                            Sender = argument
                            Recipients.Clear()
                            Reply("250 2.1.0 OK")
                        End If
                    Case "RCPT"
                        If Sender Is Nothing Then
                            Reply("503 5.5.1 MAIL first.")
                        Else
                            Recipients.Add(argument)
                            Reply("250 2.1.5 OK")
                        End If
                    Case "DATA"
                        If Recipients.Count = 0 Then Reply("503 5.5.1 RCPT first.") Else Store()
                    Case "QUIT"
                        Reply("221 2.0.0 closing connection")
                        Exit Do
                    Case Else
                        Reply("502 5.5.1 Unrecognized command.")
                End Select
            Loop
        End Using
    End Sub

    ''' <summary>AUTH PLAIN or LOGIN: any user with a password is let in.</summary>
    Private Sub Authenticate(argument As String)
        Dim parts As String() = argument.Split(" "c)
        Dim user, password As String
        Select Case parts(0).ToUpperInvariant()
            Case "PLAIN"
                Dim fields As String() = Decode(If(parts.Length > 1, parts(1), Ask(""))).Split(ChrW(0))
                user = fields(1)
                password = fields(2)
            Case "LOGIN"
                user = Decode(If(parts.Length > 1, parts(1), Ask("VXNlcm5hbWU6")))
                password = Decode(Ask("UGFzc3dvcmQ6"))
            Case Else
                Reply("504 5.7.4 Unrecognized authentication type.")
                Return
        End Select
        LoggedIn = user <> "" AndAlso password <> ""
        Reply(If(LoggedIn, "235 2.7.0 Accepted", "535 5.7.8 Username and Password not accepted."))
    End Sub

    ''' <summary>DATA: the message up to the lone dot, stored whole as an .eml file.</summary>
    Private Sub Store()
        Reply("354 Go ahead")
        Dim message As New StringBuilder()
        Do
            Dim line As String = Reader.ReadLine()
            If line Is Nothing OrElse line = "." Then Exit Do
            message.Append(If(line.StartsWith("."), line.Substring(1), line)).Append(vbCrLf)
        Loop
        File.WriteAllText(Path.Combine(MailFolder, Date.Now.ToString("yyyyMMdd-HHmmss-") & Guid.NewGuid().ToString("N") & ".eml"), message.ToString())
        Sender = Nothing
        Recipients.Clear()
        Reply("250 2.0.0 OK queued")
    End Sub

    Private Function Ask(challenge As String) As String
        Reply("334 " & challenge)
        Return Reader.ReadLine()
    End Function

    Private Shared Function Decode(base64 As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(base64))
    End Function

    Private Sub Reply(line As String)
        Send(Stream, line & vbCrLf)
    End Sub
End Class
