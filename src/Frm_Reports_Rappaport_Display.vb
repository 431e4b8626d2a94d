' Fetches a diamond price sheet for one shape from the Rappaport web service and lists its rows in
' the grid DG. Each shape button decrypts the stored credentials, posts a JSON request, keeps the
' reply text in Result and then calls Load_Array, which parses Result; Result must therefore be
' set before Load_Array runs. Rows are appended and never cleared, so pressing both buttons shows
' round and pear rows together.
Imports System.Data.SqlClient
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class Frm_Reports_Rappaport_Display
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim TargetDT As DataTable
    ''' <summary>
    ''' Raw reply text from the latest request, shared between the button handlers and Load_Array.
    ''' </summary>
    Dim Result As String


    Private Sub Frm_Reports_Rappaport_Display_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, My.Forms.Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
    End Sub

    ''' <summary>
    ''' Turns each element of response.body.price into one grid row in the column order shape,
    ''' low_size, high_size, color, clarity, caratprice, date, so DG's columns must follow that
    ''' order. A Result that is not a JSON object makes JObject.Parse throw.
    ''' </summary>
    Public Sub Load_Array()
        Dim results As String = Result
        Dim jsonObject As JObject = JObject.Parse(results)
        ' A reply with no response.body.price (an error reply) leaves prices as Nothing and lists
        ' nothing.
        Dim prices As JArray = CType(jsonObject.SelectToken("response.body.price"), JArray)
        If prices Is Nothing Then Exit Sub
        For Each price As JToken In prices
            ' A price entry missing any of these keys gives Nothing from the indexer, and ToString
            ' then throws.
            Dim shapeName As String = price("shape").ToString()
            Dim low_size As String = price("low_size").ToString()
            Dim high_size As String = price("high_size").ToString()
            Dim color As String = price("color").ToString()
            Dim clarity As String = price("clarity").ToString()
            Dim caratprice As String = price("caratprice").ToString()
            Dim datevalue As String = price("date").ToString()
            DG.Rows.Add(New Object() {shapeName, low_size, high_size, color, clarity, caratprice, datevalue})
        Next
    End Sub

    Private Sub B_Check_Selling_Price_Click(sender As Object, e As EventArgs) Handles B_Check_Selling_Price.Click
        Dim GET_Shape As String
        Dim GET_Rappaport_User_Name As String
        Dim GET_Rappaport_Password As String

        ' The pear button's handler matches this one except for this value.
        GET_Shape = "round"
        ' The credentials are kept encrypted on the main form and decrypted on each request.
        GET_Rappaport_User_Name = Security1.decryptString(My.Forms.Frm_Main.Rappaport_User_Name)
        GET_Rappaport_Password = Security1.decryptString(My.Forms.Frm_Main.Rappaport_Password)

        ' The body is built by concatenation; with shape "round" it ends in "body": { "shape":
        ' "round" }.
        Dim replcode As String = "{ ""request"": {  ""header"": {  ""username"": """ + GET_Rappaport_User_Name + """, ""password"": """ + GET_Rappaport_Password + """ }, ""body"": { ""shape"": """ + GET_Shape + """ }}}"
        ' The base address comes from the "Rappaport Prices" app setting, with the price-sheet
        ' path appended.
        Dim uri As String = System.Configuration.ConfigurationManager.AppSettings.Get("Rappaport Prices") & "/HTTP/JSON/Prices/GetPriceSheet.aspx "
        Dim request As Net.WebRequest = Net.WebRequest.Create(uri)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        Dim stream As IO.Stream = request.GetRequestStream()
        Dim posting As String = replcode
        ' ASCII encoding turns any non-ASCII character in the credentials into '?'.
        Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(posting)
        stream.Write(bytes, 0, bytes.Length)
        stream.Close()
        ' An HTTP error status makes GetResponse throw WebException, so Load_Array is not reached
        ' and the grid is unchanged.
        Using response As Net.WebResponse = request.GetResponse()
            Using reader As New IO.StreamReader(response.GetResponseStream())
                Result = reader.ReadToEnd
            End Using
        End Using
        ' Runs only after Result holds this reply.
        Load_Array()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim GET_Shape As String
        Dim GET_Rappaport_User_Name As String
        Dim GET_Rappaport_Password As String

        ' Only this shape differs from the round handler.
        GET_Shape = "pear"
        GET_Rappaport_User_Name = Security1.decryptString(My.Forms.Frm_Main.Rappaport_User_Name)
        GET_Rappaport_Password = Security1.decryptString(My.Forms.Frm_Main.Rappaport_Password)

        Dim replcode As String = "{ ""request"": {  ""header"": {  ""username"": """ + GET_Rappaport_User_Name + """, ""password"": """ + GET_Rappaport_Password + """ }, ""body"": { ""shape"": """ + GET_Shape + """ }}}"
        Dim uri As String = System.Configuration.ConfigurationManager.AppSettings.Get("Rappaport Prices") & "/HTTP/JSON/Prices/GetPriceSheet.aspx "
        Dim request As Net.WebRequest = Net.WebRequest.Create(uri)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        Dim stream As IO.Stream = request.GetRequestStream()
        Dim posting As String = replcode
        Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(posting)
        stream.Write(bytes, 0, bytes.Length)
        stream.Close()
        Using response As Net.WebResponse = request.GetResponse()
            Using reader As New IO.StreamReader(response.GetResponseStream())
                Result = reader.ReadToEnd
            End Using
        End Using
        Load_Array()
    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles Bp_Refresh.Click

        ' Requests round and then pear through the shared class; this handler does not add
        ' anything to DG.
        Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("round")
        Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("pear")

    End Sub

End Class
