' Stand-in for the SMTP mail server that C_Send_Email's SmtpClient sends through (host and port from VELTENIX_App_Config).
' Usage: SmtpServer <port> <mail folder>
' Listens on 127.0.0.1:<port>; takes EHLO/HELO, AUTH LOGIN/PLAIN (any user and password), MAIL FROM, RCPT TO, DATA,
' RSET, NOOP and QUIT (no STARTTLS), and writes each message it accepts into the folder as <time>-<n>.eml, with
' the envelope sender and recipients in X-Sender/X-Receiver lines before the message as sent.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Private Folder As String
    Private Count As Integer

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: SmtpServer <port> <mail folder>")
            Return 2
        End If
        Folder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Folder)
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
        Using stream = client.GetStream(), r As New StreamReader(stream, Encoding.Latin1),
              w As New StreamWriter(stream, Encoding.Latin1) With {.NewLine = vbCrLf, .AutoFlush = True}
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
                        Case "EHLO" : w.WriteLine("250-127.0.0.1" & vbCrLf & "250-AUTH LOGIN PLAIN" & vbCrLf & "250 8BITMIME")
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
            Catch ex As IOException
            End Try
        End Using
        client.Close()
    End Sub

    ' The address inside "FROM:<a@b>" / "TO:<a@b>".
    Private Function Address(arg As String) As String
        Dim s = arg.Substring(arg.IndexOf(":"c) + 1).Trim()
        Dim e = s.IndexOf(">"c)
        Return If(e > 0, s.Substring(0, e).TrimStart("<"c), s)
    End Function
End Module
