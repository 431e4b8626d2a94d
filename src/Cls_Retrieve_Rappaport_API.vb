' Fetches a price sheet for one shape from a web service and replaces that shape's rows in the
' price table with it. Credentials come from Frm_Main when it already holds them, and otherwise
' from the first row of the configuration table. Either way they pass through
' Security1.decryptString before use. They are wrapped with the shape in a JSON request and posted
' to the address held in the prices app setting. The reply's price array is then written inside
' one transaction, and the caller gets "Success", or the raw reply text when no price array is
' present.
Imports System.Data
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Public Class Cls_Retrieve_Rappaport_API
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter


    Public Shared Function Retrieve_Rappaport_API(ByVal Shape As String) As String
        Dim sql As String
        Dim SqlCon As New SqlClient.SqlConnection
        ' AppSettings.Get(0) picks the first appSettings entry by position, so the connection
        ' string has to stay first in the configuration file.
        SqlCon.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim SqlCmd As SqlClient.SqlCommand
        Dim Rappaport_User_Name As String
        Dim Rappaport_Password As String
        ' An empty user name is the signal to load credentials from the database;
        ' Frm_Main.Rappaport_Password is read only when the user name is non-empty.
        If Frm_Main.Rappaport_User_Name = "" Then
            sql = "SELECT  Rappaport_User_Name, Rappaport_Password
                    FROM     VELTENIX_App_Config order by id Asc"
            SqlCmd = New SqlClient.SqlCommand(sql, SqlCon)
            Dim sqlDa As New SqlClient.SqlDataAdapter(SqlCmd)
            Dim VELTENIX_App_Config As New DataTable
            SqlCon.Open()
            Try
            sqlDa.SelectCommand.ExecuteNonQuery()
            sqlDa.Fill(VELTENIX_App_Config)
            Finally
            SqlCon.Close()
            End Try
            ' Only the first row, the lowest id, is used; an empty table makes Rows(0) throw,
            ' after Finally has already closed the connection.
            Rappaport_User_Name = Security1.decryptString(CType(VELTENIX_App_Config.Rows(0).ItemArray.GetValue(0), String))
            Rappaport_Password = Security1.decryptString(CType(VELTENIX_App_Config.Rows(0).ItemArray.GetValue(1), String))
        Else
            Rappaport_User_Name = Security1.decryptString(Frm_Main.Rappaport_User_Name)
            Rappaport_Password = Security1.decryptString(Frm_Main.Rappaport_Password)
        End If
        ' Serialized without indentation, giving
        ' {"request":{"header":{"username":...,"password":...},"body":{"shape":...}}}.
        Dim data = New JObject(
            New JProperty("request", New JObject(
                New JProperty("header", New JObject(
                    New JProperty("username", Rappaport_User_Name),
                    New JProperty("password", Rappaport_Password))),
                New JProperty("body", New JObject(
                    New JProperty("shape", Shape)))))).ToString(Newtonsoft.Json.Formatting.None)
        Dim url = System.Configuration.ConfigurationManager.AppSettings.Get("Rappaport Prices") & "/HTTP/JSON/Prices/GetPriceSheet.aspx "
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        ' Get the request stream.
        Dim dataStream As IO.Stream = request.GetRequestStream()
        ' Create POST data and convert it to a byte array.
        Dim strPostData As String = data
        ' Encoding.ASCII replaces any character outside 7-bit ASCII in the credentials or shape
        ' with '?' before sending.
        Dim byteArray As Byte() = System.Text.Encoding.ASCII.GetBytes(strPostData)
        ' Write the data to the request stream.
        dataStream.Write(byteArray, 0, byteArray.Length)
        ' Close the Stream object.
        dataStream.Close()
        ' Get the response.
        Dim response As System.Net.WebResponse = request.GetResponse()
        Dim reader As New IO.StreamReader(response.GetResponseStream)
        Dim result As String = reader.ReadToEnd()
        reader.Close()
        response.Close()
        Dim msg As String = result

        Dim nResponse As JObject = JObject.Parse(msg)
        Dim rppnArray As JArray = nResponse.SelectToken("response.body.price")
        ' A missing response.body.price token leaves the stored rows untouched and returns the
        ' reply itself instead of "Success", so the caller sees the service's error payload.
        If rppnArray IsNot Nothing Then
            sql = "Delete Gems_Rappaport where shape=@Shape "

            SqlCon.Open()
            ' The delete and every insert share this transaction; if any statement throws, Commit
            ' is skipped and closing the connection in Finally rolls the delete back, so the old
            ' rows for the shape remain.
            Dim SqlTran As SqlClient.SqlTransaction = SqlCon.BeginTransaction()
            Try
            SqlCmd = New SqlClient.SqlCommand(sql, SqlCon, SqlTran)
            SqlCmd.Parameters.Add("@Shape", SqlDbType.NVarChar).Value = Shape
            SqlCmd.ExecuteNonQuery()
            ' Rows are deleted by the requested Shape, but each insert uses the shape that the
            ' price item reports. Every value is stored as text, and a missing field gives
            ' Nothing, so its ToString throws.
            For Each rppn As JToken In rppnArray
                Dim Shp As String = rppn("shape").ToString
                Dim Low_Size As String = rppn("low_size").ToString
                Dim High_Size As String = rppn("high_size").ToString
                Dim color As String = rppn("color").ToString
                Dim Clarity As String = rppn("clarity").ToString
                Dim CaratPrice As String = rppn("caratprice").ToString
                Dim Hdate As String = rppn("date").ToString
                sql = "insert into Gems_Rappaport  (Entry_Date,Shape, Low_Size, High_Size, 
            Color, Clarity, CaratPrice,DateValue)  values ( @Entry_Date,@Shape, @Low_Size, @High_Size, 
            @Color, @Clarity, @CaratPrice,@DateValue)"
                SqlCmd = New SqlClient.SqlCommand(sql, SqlCon, SqlTran)
                ' Entry_Date is the local time formatted as a string under the current culture.
                SqlCmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CType(Now, String)
                SqlCmd.Parameters.Add("@Shape", SqlDbType.NVarChar).Value = Shp
                SqlCmd.Parameters.Add("@Low_Size", SqlDbType.NVarChar).Value = Low_Size
                SqlCmd.Parameters.Add("@High_Size", SqlDbType.NVarChar).Value = High_Size
                SqlCmd.Parameters.Add("@color", SqlDbType.NVarChar).Value = color
                SqlCmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = Clarity
                SqlCmd.Parameters.Add("@CaratPrice", SqlDbType.NVarChar).Value = CaratPrice
                SqlCmd.Parameters.Add("@DateValue", SqlDbType.NVarChar).Value = Hdate

                SqlCmd.ExecuteNonQuery()
            Next
            SqlTran.Commit()
            Finally
            SqlCon.Close()
            End Try
        Else
            Return msg
        End If
        Return "Success"
    End Function
End Class
