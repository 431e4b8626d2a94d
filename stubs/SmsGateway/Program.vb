' Stand-in for the SMS gateways the program calls: the Broadnet web SMS gateway (http://<gateway>/websmpp/...) that
' Cls_Send_SMS_Broadnet calls (App.config's "SMS Gateway" and "SMS Gateway International") and infobip's HTTP and JSON
' interfaces (/api/v3/sendsms/plain, /sms/1/text/single) that Cls_Send_2SMS, Cls_Send_2SMS_Arabic and the support
' toolbox call ("SMS Gateway Infobip").
' Usage: SmsGateway <port> <log file> [starting balance, default 1000]
' Listens on 127.0.0.1:<port> and answers, one plain-text line each:
'   /websmpp/websms?user=&pass=&sid=&mno=<n>[,<n>...]&type=3|4&text=   "Response: <id>" or "ERROR: <reason>"
'   /websmpp/websmsstatus?respid=<id>                                   the message's status
'   /websmpp/balanceReport?userid=&password=                            the balance left and the messages sent
' and for infobip:
'   /api/v3/sendsms/plain?user=&password=&sender=&SMSText=&GSM=<n>[,<n>...]   XML, one <result> line a number: status 0
'                                                  (sent), -5 (no user or password), -2 (no credit), -23 (refused)
'   POST /sms/1/text/single {"from","to","text"} with an authorization header (any)   JSON: the message id and its status
' Each accepted message gets a fresh id, is kept in memory and appended to the log file (one tab-separated line:
' time, id, sender, numbers, type, cost, text); it costs one credit per recipient and part (160 characters a part
' for type 3, 70 for type 4 unicode). On start the log's messages are read back and their cost taken off the balance.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json.Nodes
Imports System.Web

Module Program
    Private ReadOnly Messages As New Dictionary(Of String, String)
    Private Balance As Integer = 1000
    Private LogPath As String

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) OrElse
           (args.Length > 2 AndAlso Not Integer.TryParse(args(2), Balance)) Then
            Console.Error.WriteLine("usage: SmsGateway <port> <log file> [starting balance]")
            Return 2
        End If
        LogPath = Path.GetFullPath(args(1))
        If File.Exists(LogPath) Then ' messages of earlier runs keep their status and their cost
            For Each f In File.ReadAllLines(LogPath).Select(Function(l) l.Split(vbTab))
                Messages(f(1)) = "DELIVERED to " & f(3).Split(","c).Length & " number(s)"
                Balance -= CInt(f(5))
            Next
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("[smsgateway] listening on 127.0.0.1:" & port & ", log " & LogPath & ", balance " & Balance)
        Do
            Dim ctx = listener.GetContext()
            Dim reply As String
            Dim q = HttpUtility.ParseQueryString(ctx.Request.Url.Query)
            SyncLock Messages
                Select Case ctx.Request.Url.AbsolutePath.ToLowerInvariant()
                    Case "/websmpp/websms"
                        reply = If(String.IsNullOrEmpty(q("user")) OrElse String.IsNullOrEmpty(q("pass")), "ERROR: missing user or password",
                                   Send(q("sid"), q("mno"), q("type"), q("text")))
                    Case "/websmpp/websmsstatus" : reply = Status(q("respid"))
                    Case "/websmpp/balancereport"
                        reply = If(String.IsNullOrEmpty(q("userid")), "ERROR: missing userid",
                                   "Balance: " & Balance & vbCrLf & "Messages sent: " & Messages.Count)
                    Case "/api/v3/sendsms/plain"
                        Dim sent = If(String.IsNullOrEmpty(q("user")) OrElse String.IsNullOrEmpty(q("password")), "ERROR: missing user or password",
                                      Send(q("sender"), q("GSM"), "3", q("SMSText")))
                        Dim code = If(sent.StartsWith("Response: "), "0", If(sent.Contains("password"), "-5", If(sent.Contains("balance"), "-2", "-23")))
                        Dim id = If(code = "0", sent.Substring(10), "")
                        reply = "<results>" & vbLf & String.Join(vbLf, If(q("GSM"), "").Split(","c).Select(Function(n) "<result><status>" & code &
                                "</status><messageid>" & id & "</messageid><destination>" & n.Trim() & "</destination></result>")) & vbLf & "</results>"
                    Case "/sms/1/text/single"
                        Dim body = JsonNode.Parse(New StreamReader(ctx.Request.InputStream).ReadToEnd())
                        Dim sent = If(ctx.Request.Headers("authorization") Is Nothing, "ERROR: missing authorization",
                                      Send(body("from")?.ToString(), body("to")?.ToString(), "3", body("text")?.ToString()))
                        If Not sent.StartsWith("Response: ") Then ctx.Response.StatusCode = If(sent.Contains("authorization"), 401, 400)
                        reply = If(sent.StartsWith("Response: "), "{""messages"":[{""to"":""" & body("to")?.ToString() & """,""status"":{""groupName"":""PENDING"",""name"":""MESSAGE_ACCEPTED""},""messageId"":""" & sent.Substring(10) & """}]}",
                                   "{""requestError"":{""serviceException"":{""text"":""" & sent.Substring(7) & """}}}")
                    Case Else
                        ctx.Response.StatusCode = 404
                        reply = "ERROR: unknown request " & ctx.Request.Url.AbsolutePath
                End Select
            End SyncLock
            Dim bytes = Encoding.UTF8.GetBytes(reply & vbCrLf)
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Function

    Private Function Send(sender As String, mno As String, type As String, text As String) As String
        text = If(text, "")
        If text = "" Then Return "ERROR: empty text"
        Dim numbers = If(mno, "").Split(","c, StringSplitOptions.RemoveEmptyEntries Or StringSplitOptions.TrimEntries)
        If numbers.Length = 0 Then Return "ERROR: missing mno"
        For Each n In numbers
            If Not n.TrimStart("+"c).All(AddressOf Char.IsDigit) OrElse n.TrimStart("+"c) = "" Then Return "ERROR: invalid mno " & n
        Next
        Dim partSize = If(type = "4", 70, 160)
        Dim cost = numbers.Length * CInt(Math.Ceiling(text.Length / partSize))
        If cost > Balance Then Return "ERROR: insufficient balance"
        Balance -= cost
        Dim id = Guid.NewGuid().ToString("N")
        Messages(id) = "DELIVERED to " & numbers.Length & " number(s)"
        File.AppendAllText(LogPath, String.Join(vbTab, Date.Now.ToString("s"), id, sender, String.Join(",", numbers),
                           type, cost, text.Replace(vbCr, "\r").Replace(vbLf, "\n")) & vbLf)
        Return "Response: " & id
    End Function

    Private Function Status(respid As String) As String
        If respid Is Nothing OrElse Not Messages.ContainsKey(respid) Then Return "ERROR: unknown respid " & respid
        Return Messages(respid)
    End Function
End Module
