' Stand-in for the gem labs' certificate look-ups that the Gems PO form calls (Frm_Operations_PO_Gems HRD_Import and
' IGI_Import): HRD's report service and IGI's report details.
' Usage: GemLabs <port> [stones file, default Stones.txt beside the program]
' Listens on 127.0.0.1:<port> and answers a certificate number with the stone the file holds for that lab, as a JSON list
' of one report:
'   GET /Diamond/GetReport?reportNumber=<n>   HRD: basicInfo (shape, carat, grades, cut, colourResult), extraInfo.measurements,
'                                             laserInscriptions
'   GET /report/details?r=<n>                 IGI, with an Ocp-Apim-Subscription-Key header (any key): a lab-grown diamond
'                                             report for a number starting LG, a coloured gemstone report for any other
' A number the lab does not hold gets 404.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json.Nodes
Imports System.Web

Module Program
    Private ReadOnly Stones As New List(Of Dictionary(Of String, String))

    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 1 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: GemLabs <port> [stones file]")
            Return 2
        End If
        Dim lines = File.ReadAllLines(If(args.Length > 1, args(1), Path.Combine(AppContext.BaseDirectory, "Stones.txt"))).Where(Function(l) l.Trim() <> "" AndAlso Not l.StartsWith("#")).ToList()
        Dim names = lines(0).Split(vbTab)
        For Each line In lines.Skip(1)
            Dim f = line.Split(vbTab)
            Stones.Add(Enumerable.Range(0, names.Length).ToDictionary(Function(i) names(i), Function(i) If(f(i).Trim() = "-", "", f(i).Trim())))
        Next
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("[gemlabs] listening on 127.0.0.1:" & port & ", " & Stones.Count & " stones")
        Do
            Dim ctx = listener.GetContext()
            Dim q = HttpUtility.ParseQueryString(ctx.Request.Url.Query)
            Dim report As JsonObject = Nothing
            Select Case ctx.Request.Url.AbsolutePath.ToLowerInvariant()
                Case "/diamond/getreport" : report = Hrd(Find("HRD", q("reportNumber")))
                Case "/report/details"
                    If String.IsNullOrEmpty(ctx.Request.Headers("Ocp-Apim-Subscription-Key")) Then
                        ctx.Response.StatusCode = 401
                    Else
                        report = Igi(Find("IGI", q("r")))
                    End If
            End Select
            If report Is Nothing AndAlso ctx.Response.StatusCode = 200 Then ctx.Response.StatusCode = 404
            Dim body = Encoding.UTF8.GetBytes(If(report Is Nothing, "[]", New JsonArray(report).ToJsonString()))
            Console.WriteLine("[gemlabs] " & ctx.Request.Url.PathAndQuery & " -> " & ctx.Response.StatusCode)
            ctx.Response.ContentType = "application/json; charset=utf-8"
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        Loop
    End Function

    Private Function Find(lab As String, number As String) As Dictionary(Of String, String)
        Return Stones.FirstOrDefault(Function(s) s("lab") = lab AndAlso String.Equals(s("number"), If(number, "").Trim(), StringComparison.OrdinalIgnoreCase))
    End Function

    ' HRD writes the size as "length - width x height mm" and no fluorescence as "nil".
    Private Function Hrd(s As Dictionary(Of String, String)) As JsonObject
        If s Is Nothing Then Return Nothing
        Return New JsonObject From {
            {"reportNumber", s("number")},
            {"basicInfo", New JsonObject From {
                {"shape", s("shape")}, {"carat", s("carat") & " ct"}, {"clarityGrade", s("clarity")},
                {"cut", New JsonObject From {{"proportions", s("cut")}, {"polish", s("polish")}, {"symmetry", s("symmetry")}}},
                {"colourResult", New JsonObject From {{"colourGrade", s("color")}, {"fluorescenceLongWave", If(s("fluorescence") = "" OrElse s("fluorescence") = "None", "nil", s("fluorescence"))}}}}},
            {"extraInfo", New JsonObject From {{"measurements", New JsonObject From {
                {"sizeMeasurements", s("length") & " - " & s("width") & " x " & s("height") & " mm"}, {"totalDepth", s("depth")}, {"tableWidth", s("table")}}}}},
            {"laserInscriptions", New JsonObject From {{"laserInscriptions", New JsonArray(s("inscription").Split("|"c, StringSplitOptions.RemoveEmptyEntries).Select(Function(i) JsonValue.Create(i)).ToArray())}}}}
    End Function

    ' IGI writes the size as "length x width x height mm"; its lab-grown reports name their fields in words.
    Private Function Igi(s As Dictionary(Of String, String)) As JsonObject
        If s Is Nothing Then Return Nothing
        Dim size = s("length") & " x " & s("width") & " x " & s("height") & " mm"
        If s("number").StartsWith("LG", StringComparison.OrdinalIgnoreCase) Then
            Return New JsonObject From {
                {"REPORT NUMBER", s("number")}, {"SHAPE AND CUT", s("shape")}, {"CARAT WEIGHT", s("carat") & " Carats"},
                {"COLOR GRADE", s("color")}, {"CLARITY GRADE", s("clarity")}, {"CUT GRADE", s("cut")}, {"POLISH", s("polish")},
                {"SYMMETRY", s("symmetry")}, {"Measurements", size}, {"Table Size", s("table")}, {"Total Depth", s("depth")},
                {"FLUORESCENCE", s("fluorescence")}, {"Inscription(s)", s("inscription")}}
        End If
        Return New JsonObject From {
            {"VARIETY", s("variety")}, {"SHAPE_AND_CUT", s("shape")}, {"WEIGHT", s("carat") & " CARATS"}, {"MEASUREMENTS", size}, {"COLOR", s("color")}}
    End Function
End Module
