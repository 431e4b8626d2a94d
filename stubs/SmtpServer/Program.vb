' Stand-in for the SMTP mail server that C_Send_Email's SmtpClient sends through (host and port from VELTENIX_App_Config).
' Usage: SmtpServer <port> <mail folder>
' Listens on 127.0.0.1:<port>; takes EHLO/HELO, STARTTLS, AUTH LOGIN/PLAIN (any user and password), MAIL FROM, RCPT TO,
' DATA, RSET, NOOP and QUIT, and writes each message it accepts into the folder as <time>-<n>.eml, with the envelope
' sender and recipients in X-Sender/X-Receiver lines before the message as sent.
' The program's SmtpClient (EnableSsl) asks for STARTTLS, and under Mono it offers TLS 1.0 only: the stand-in makes a
' self-signed certificate for 127.0.0.1 at each start, writes it to <mail folder>/smtp-cert.pem for the caller to trust
' (cert-sync --user), and points OpenSSL at openssl-tls1.cnf beside it, which lets TLS 1.0 through.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Security.Authentication
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module Program
    Private Folder As String
    Private Count As Integer
    Private Certificate As X509Certificate2

    ' OpenSSL reads OPENSSL_CONF from the C environment when .NET first loads it (Environment.SetEnvironmentVariable
    ' does not reach that environment).
    <DllImport("libc")>
    Private Function setenv(name As String, value As String, overwrite As Integer) As Integer
    End Function

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: SmtpServer <port> <mail folder>")
            Return 2
        End If
        Folder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Folder)
        setenv("OPENSSL_CONF", Path.Combine(AppContext.BaseDirectory, "openssl-tls1.cnf"), 1)
        ' A name of its own for each stand-in and start: cert-sync files certificates by the hash of their name, and drops
        ' a new one whose name it already holds.
        Dim request As New CertificateRequest("CN=127.0.0.1, OU=SmtpServer " & Date.Now.ToString("yyyyMMddHHmmssfff"), RSA.Create(2048), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
        Dim names As New SubjectAlternativeNameBuilder()
        names.AddIpAddress(IPAddress.Loopback)
        request.CertificateExtensions.Add(names.Build())
        Certificate = request.CreateSelfSigned(DateTimeOffset.Now, DateTimeOffset.Now.AddYears(1))
        File.WriteAllText(Path.Combine(Folder, "smtp-cert.pem"), Certificate.ExportCertificatePem() & vbLf)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("[smtpserver] listening on 127.0.0.1:" & port & ", mail folder " & Folder)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim th As New Thread(Sub() Session(client)) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    Private Sub Session(client As TcpClient)
        ' Latin-1 keeps every byte of the message as it came.
        Using client
            Dim stream As Stream = client.GetStream()
            Dim r As New StreamReader(stream, Encoding.Latin1)
            Dim w As New StreamWriter(stream, Encoding.Latin1) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim from As String = Nothing
            Dim rcpts As New List(Of String)
            w.WriteLine("220 127.0.0.1 SMTP ready")
            Try
                Do
                    Dim line = r.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                    Dim arg = If(line.Length > verb.Length, line.Substring(verb.Length + 1).Trim(), "")
                    Select Case verb
                        Case "EHLO" : w.WriteLine("250-127.0.0.1" & vbCrLf & If(TypeOf stream Is SslStream, "", "250-STARTTLS" & vbCrLf) & "250-AUTH LOGIN PLAIN" & vbCrLf & "250 8BITMIME")
                        Case "STARTTLS"
                            w.WriteLine("220 Ready to start TLS")
                            Dim tls As New SslStream(stream)
                            tls.AuthenticateAsServer(Certificate, False, SslProtocols.Tls Or SslProtocols.Tls11 Or SslProtocols.Tls12, False)
                            stream = tls
                            r = New StreamReader(stream, Encoding.Latin1)
                            w = New StreamWriter(stream, Encoding.Latin1) With {.NewLine = vbCrLf, .AutoFlush = True}
                            from = Nothing : rcpts.Clear()
                        Case "HELO" : w.WriteLine("250 127.0.0.1")
                        Case "AUTH"
                            Dim parts = arg.Split(" "c)
                            Select Case parts(0).ToUpperInvariant()
                                Case "LOGIN"
                                    If parts.Length < 2 Then w.WriteLine("334 VXNlcm5hbWU6") : r.ReadLine()
                                    w.WriteLine("334 UGFzc3dvcmQ6") : r.ReadLine()
                                    w.WriteLine("235 Authentication succeeded")
                                Case "PLAIN"
                                    If parts.Length < 2 Then w.WriteLine("334 ") : r.ReadLine()
                                    w.WriteLine("235 Authentication succeeded")
                                Case Else : w.WriteLine("504 Unrecognized authentication type")
                            End Select
                        Case "MAIL"
                            from = Address(arg) : rcpts.Clear()
                            w.WriteLine("250 OK")
                        Case "RCPT"
                            If from Is Nothing Then w.WriteLine("503 MAIL first") : Continue Do
                            rcpts.Add(Address(arg))
                            w.WriteLine("250 OK")
                        Case "DATA"
                            If rcpts.Count = 0 Then w.WriteLine("503 RCPT first") : Continue Do
                            w.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim sb As New StringBuilder()
                            sb.Append("X-Sender: " & from & vbCrLf)
                            For Each t In rcpts
                                sb.Append("X-Receiver: " & t & vbCrLf)
                            Next
                            Do
                                Dim d = r.ReadLine()
                                If d Is Nothing OrElse d = "." Then Exit Do
                                sb.Append(If(d.StartsWith("."), d.Substring(1), d) & vbCrLf)
                            Loop
                            Dim name = Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Interlocked.Increment(Count) & ".eml"
                            File.WriteAllText(Path.Combine(Folder, name), sb.ToString(), Encoding.Latin1)
                            Console.WriteLine("[smtpserver] " & from & " -> " & String.Join(", ", rcpts) & ": " & name)
                            from = Nothing : rcpts.Clear()
                            w.WriteLine("250 OK queued as " & name)
                        Case "RSET"
                            from = Nothing : rcpts.Clear()
                            w.WriteLine("250 OK")
                        Case "NOOP" : w.WriteLine("250 OK")
                        Case "QUIT"
                            w.WriteLine("221 Bye")
                            Exit Do
                        Case Else : w.WriteLine("502 Command not implemented")
                    End Select
                Loop
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is AuthenticationException
                Console.WriteLine("[smtpserver] " & ex.Message)
            End Try
        End Using
    End Sub

    ' The address inside "FROM:<a@b>" / "TO:<a@b>".
    Private Function Address(arg As String) As String
        Dim s = arg.Substring(arg.IndexOf(":"c) + 1).Trim()
        Dim e = s.IndexOf(">"c)
        Return If(e > 0, s.Substring(0, e).TrimStart("<"c), s)
    End Function
End Module
