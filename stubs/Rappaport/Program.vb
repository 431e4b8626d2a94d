' Stand-in for the Rappaport price sheet service (<host>/HTTP/JSON/Prices/GetPriceSheet.aspx) that Cls_Retrieve_Rappaport_API
' and the Rappaport forms call.
' Usage: Rappaport <port> [price sheets file, default PriceSheets.txt beside the program]
' Listens on 127.0.0.1:<port>. A POST whose body is {"request": {"header": {"username", "password"}, "body": {"shape"}}}
' gets {"response": {"body": {"price": [{"shape", "low_size", "high_size", "color", "clarity", "caratprice", "date"}, ...]}}}:
' every price of that shape's sheets, one entry per size range, colour and clarity. An account the file does not hold, or
' a shape it has no sheet for, gets {"response": {"header": {"error_message"}, "body": {}}}.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json.Nodes

Module Program
    Private ReadOnly Accounts As New Dictionary(Of String, String)
    Private ReadOnly Prices As New List(Of JsonObject)

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: Rappaport <port> [price sheets file]")
            Return 2
        End If
        Load(If(args.Length > 1, args(1), Path.Combine(AppContext.BaseDirectory, "PriceSheets.txt")))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("[rappaport] listening on 127.0.0.1:" & port & ", " & Prices.Count & " prices")
        Do
            Dim ctx = listener.GetContext()
            Dim reply As JsonObject
            Try
                If Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath).Trim().ToLowerInvariant() <> "/http/json/prices/getpricesheet.aspx" Then
                    ctx.Response.StatusCode = 404
                    reply = Refuse("unknown request " & ctx.Request.Url.AbsolutePath)
                Else
                    Using reader As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                        reply = PriceSheet(JsonNode.Parse(reader.ReadToEnd())("request"))
                    End Using
                End If
            Catch ex As Exception When TypeOf ex Is Text.Json.JsonException OrElse TypeOf ex Is NullReferenceException OrElse TypeOf ex Is InvalidOperationException
                ctx.Response.StatusCode = 400
                reply = Refuse("request not understood: " & ex.Message)
            End Try
            Dim body = Encoding.UTF8.GetBytes(reply.ToJsonString())
            ctx.Response.ContentType = "application/json; charset=utf-8"
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        Loop
    End Function

    ' Reads the accounts and expands each sheet (a row per colour, a column per clarity) into one price a cell.
    Private Sub Load(sheets As String)
        Dim clarities As String() = {}
        Dim sheet As String() = Nothing
        For Each line In File.ReadAllLines(sheets).Select(Function(l) l.Trim()).Where(Function(l) l <> "" AndAlso Not l.StartsWith("#"))
            Dim f = line.Split(" "c, StringSplitOptions.RemoveEmptyEntries)
            Select Case f(0)
                Case "account" : Accounts(f(1)) = f(2)
                Case "clarities" : clarities = f.Skip(1).ToArray()
                Case "sheet" : sheet = f
                Case Else
                    For i = 1 To f.Length - 1
                        Prices.Add(New JsonObject From {{"shape", sheet(1)}, {"low_size", Decimal.Parse(sheet(2), Globalization.CultureInfo.InvariantCulture)},
                                   {"high_size", Decimal.Parse(sheet(3), Globalization.CultureInfo.InvariantCulture)}, {"color", f(0)},
                                   {"clarity", clarities(i - 1)}, {"caratprice", Decimal.Parse(f(i), Globalization.CultureInfo.InvariantCulture)}, {"date", sheet(4)}})
                    Next
            End Select
        Next
    End Sub

    Private Function PriceSheet(request As JsonNode) As JsonObject
        Dim user = CStr(request("header")("username")), password = CStr(request("header")("password"))
        If user Is Nothing OrElse Not Accounts.ContainsKey(user) OrElse Accounts(user) <> password Then Return Refuse("invalid username or password")
        Dim shape = CStr(request("body")("shape"))
        Dim found = Prices.Where(Function(p) String.Equals(CStr(p("shape")), shape, StringComparison.OrdinalIgnoreCase)).ToList()
        If found.Count = 0 Then Return Refuse("no price sheet for shape " & shape)
        Console.WriteLine("[rappaport] " & user & ": " & found.Count & " " & shape & " prices")
        Return New JsonObject From {{"response", New JsonObject From {{"body", New JsonObject From {{"price", New JsonArray(found.Select(Function(p) p.DeepClone()).ToArray())}}}}}}
    End Function

    Private Function Refuse(message As String) As JsonObject
        Console.WriteLine("[rappaport] " & message)
        Return New JsonObject From {{"response", New JsonObject From {{"header", New JsonObject From {{"error_message", message}}}, {"body", New JsonObject}}}}
    End Function
End Module
