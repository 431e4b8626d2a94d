' Sends one SMS as an HTTP GET to the gateway address in the SMS gateway app setting and logs the
' outcome in the database. The user name, password, sender, text and number are escaped by
' EncodeQueryValue into the query string. The reply is read line by line; each line holding a
' status tag yields a status code and a destination number. The code decides the Status text
' written to Bulk_SMS_Details, and every code other than "0" also adds a row to Bulk_SMS_Failure.
' The return value is empty unless parsing or a database write threw.
Imports System.Data.SqlClient

Public Class Cls_Send_2SMS
    ''' <summary>
    ''' These are Shared, so each call to FnSendSMS replaces con, cmd, sql and status; concurrent
    ''' calls would share one connection object.
    ''' </summary>
    Private Shared sql As String
    Private Shared con As SqlConnection
    Private Shared cmd As SqlCommand
    Private Shared adp As SqlDataAdapter

    Private Shared status As String

    ''' <summary>
    ''' Bulk_Id groups the logged rows, and the rows record the destination the reply reports rather
    ''' than Mobile_Number. Exceptions from creating the request or from GetResponse are not caught
    ''' here and reach the caller. Failures while handling a reply line become the returned text
    ''' instead.
    ''' </summary>
    Public Shared Function FnSendSMS(ByVal Bulk_Id As String, ByVal Mobile_Number As String, ByVal Message As String, ByVal SenderID As String) As String


        Dim res As String = ""
        con = New SqlConnection()
        ' Get(0) reads the first appSettings entry by position, which must be the connection
        ' string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' Gateway credentials are taken from Frm_Main and sent as stored, without a decryption
        ' step.
        Dim User_Name = Frm_Main.User_Name
        Dim Password = Frm_Main.Password
        ' Escaping keeps spaces, '&' or '+' in the text or password from splitting the query; for
        ' example "Hi & bye" is sent as "Hi%20%26%20bye".
        Dim url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway Infobip") & "/api/v3/sendsms/plain?user=" & EncodeQueryValue(User_Name) & "&password=" & EncodeQueryValue(Password) & "&sender=" & EncodeQueryValue(SenderID) & "&SMSText=" & EncodeQueryValue(Message) & "&GSM=" & EncodeQueryValue(Mobile_Number)

        Dim request As Net.WebRequest = Net.WebRequest.Create(url)
        Dim response As Net.WebResponse = request.GetResponse()

        Dim data As IO.Stream = response.GetResponseStream()
        Dim reader As IO.StreamReader = New IO.StreamReader(data)
        Dim responseFromServer As String = ""


        Dim CountNumber As Integer = 0
        ' Read the content.
        Try

        ' ReadLine returns Nothing at end of stream, and that Nothing is still passed to Contains,
        ' which throws. The catch closes the connection and leaves res alone because of the
        ' Nothing check, and the loop condition then stops the loop.
        While Not (responseFromServer Is Nothing)
            CountNumber = CountNumber + 1
            responseFromServer = reader.ReadLine()
            Try
                ' Status and destination are both looked up on this same line, so the reply must
                ' carry them together on one line.
                If responseFromServer.Contains("<status>") Then
                    ' 8 is the length of "<status>", so index points just past the opening tag;
                    ' for "<status>0</status>" index is 8, index2 is 9 and status becomes "0".
                    Dim index As Integer = responseFromServer.IndexOf("<status>") + 8
                    Dim index2 As Integer = responseFromServer.IndexOf("</status>")
                    status = responseFromServer.Substring(index, index2 - index)


                    Dim Destination As String
                    ' 13 is the length of "<destination>". If this line lacks that tag, IndexOf
                    ' gives -1, so index is 12 and index2 is -1. Substring then throws, and its
                    ' message becomes the return value.
                    index = responseFromServer.IndexOf("<destination>") + 13
                    index2 = responseFromServer.IndexOf("</destination>")
                    Destination = responseFromServer.Substring(index, index2 - index)
                    Dim insertquery As String
                    ' Every branch writes the same Bulk_SMS_Details row, differing only in the
                    ' Status text; "0" is the only code not also logged to Bulk_SMS_Failure.
                    If status = "0" Then ' success                        
                        con.Open()
                        insertquery = "INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)"
                        Using insertCommand As SqlCommand = New SqlCommand(insertquery, con)
                            insertCommand.Parameters.AddWithValue("@val1", Bulk_Id)
                            insertCommand.Parameters.AddWithValue("@val2", CType(Now, String))
                            insertCommand.Parameters.AddWithValue("@val3", SenderID)
                            insertCommand.Parameters.AddWithValue("@val4", Destination)
                            insertCommand.Parameters.AddWithValue("@val5", Message)
                            insertCommand.Parameters.AddWithValue("@val6", status)
                            insertCommand.Parameters.AddWithValue("@val7", "Delivered")
                            CountNumber = insertCommand.ExecuteNonQuery()
                        End Using
                        con.Close()
                    ElseIf status = "-5" Then ' wrond user name and password
                        con.Open()
                        insertquery = "INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)"
                        Using insertCommand As SqlCommand = New SqlCommand(insertquery, con)
                            insertCommand.Parameters.AddWithValue("@val1", Bulk_Id)
                            insertCommand.Parameters.AddWithValue("@val2", CType(Now, String))
                            insertCommand.Parameters.AddWithValue("@val3", SenderID)
                            insertCommand.Parameters.AddWithValue("@val4", Destination)
                            insertCommand.Parameters.AddWithValue("@val5", Message)
                            insertCommand.Parameters.AddWithValue("@val6", status)
                            insertCommand.Parameters.AddWithValue("@val7", "Invalid User Name Or Password")
                            CountNumber = insertCommand.ExecuteNonQuery()
                        End Using
                        con.Close()
                        ' The failure row uses a fresh command on the connection closed just
                        ' above, reopened around the insert; its Status column is always the
                        ' literal '0'.
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CType(Now, String))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", Destination)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf status = "-2" Then ' NO MESSAGE CREDIT
                        con.Open()
                        insertquery = "INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)"
                        Using insertCommand As SqlCommand = New SqlCommand(insertquery, con)
                            insertCommand.Parameters.AddWithValue("@val1", Bulk_Id)
                            insertCommand.Parameters.AddWithValue("@val2", CType(Now, String))
                            insertCommand.Parameters.AddWithValue("@val3", SenderID)
                            insertCommand.Parameters.AddWithValue("@val4", Destination)
                            insertCommand.Parameters.AddWithValue("@val5", Message)
                            insertCommand.Parameters.AddWithValue("@val6", status)
                            insertCommand.Parameters.AddWithValue("@val7", "NOT Enough Credits")
                            CountNumber = insertCommand.ExecuteNonQuery()
                        End Using
                        con.Close()
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CType(Now, String))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", Destination)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf status = "-26" Then ' COMMUNICATION ERROR
                        con.Open()
                        insertquery = "INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)"
                        Using insertCommand As SqlCommand = New SqlCommand(insertquery, con)
                            insertCommand.Parameters.AddWithValue("@val1", Bulk_Id)
                            insertCommand.Parameters.AddWithValue("@val2", CType(Now, String))
                            insertCommand.Parameters.AddWithValue("@val3", SenderID)
                            insertCommand.Parameters.AddWithValue("@val4", Destination)
                            insertCommand.Parameters.AddWithValue("@val5", Message)
                            insertCommand.Parameters.AddWithValue("@val6", status)
                            insertCommand.Parameters.AddWithValue("@val7", "Communication Error")
                            CountNumber = insertCommand.ExecuteNonQuery()
                        End Using
                        con.Close()
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CType(Now, String))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", Destination)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf status = "-23" Then ' Error Processing
                        con.Open()
                        insertquery = "INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)"
                        Using insertCommand As SqlCommand = New SqlCommand(insertquery, con)
                            insertCommand.Parameters.AddWithValue("@val1", Bulk_Id)
                            insertCommand.Parameters.AddWithValue("@val2", CType(Now, String))
                            insertCommand.Parameters.AddWithValue("@val3", SenderID)
                            insertCommand.Parameters.AddWithValue("@val4", Destination)
                            insertCommand.Parameters.AddWithValue("@val5", Message)
                            insertCommand.Parameters.AddWithValue("@val6", status)
                            insertCommand.Parameters.AddWithValue("@val7", "Error Processing")
                            CountNumber = insertCommand.ExecuteNonQuery()
                        End Using
                        con.Close()
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CType(Now, String))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", Destination)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Else
                        con.Open()
                        insertquery = "INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)"
                        Using insertCommand As SqlCommand = New SqlCommand(insertquery, con)
                            insertCommand.Parameters.AddWithValue("@val1", Bulk_Id)
                            insertCommand.Parameters.AddWithValue("@val2", CType(Now, String))
                            insertCommand.Parameters.AddWithValue("@val3", SenderID)
                            insertCommand.Parameters.AddWithValue("@val4", Destination)
                            insertCommand.Parameters.AddWithValue("@val5", Message)
                            insertCommand.Parameters.AddWithValue("@val6", status)
                            insertCommand.Parameters.AddWithValue("@val7", "NOT Delivered")
                            CountNumber = insertCommand.ExecuteNonQuery()
                        End Using
                        con.Close()
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CType(Now, String))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", Destination)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If


                End If
            Catch ex As Exception
                ' Closing here keeps a failure between Open and Close in a branch from leaving the
                ' shared connection open, since the next line's Open would throw on an already
                ' open connection.
                con.Close()
                ' Each caught exception overwrites res, so only the last message is returned.
                If responseFromServer IsNot Nothing Then res = ex.Message
            End Try

        End While
        Finally
            ' Closing the reader and the response in Finally releases the HTTP response even when
            ' an exception escapes the per-line catch.
            reader.Close()
            response.Close()
        End Try
        ' Waits for a line on standard input before the method returns.
        Console.ReadLine()
        ' An empty result only means no exception occurred, whatever status codes the gateway
        ' sent; delivery outcomes must be read from Bulk_SMS_Details.
        Return res

    End Function

    ''' <summary>
    ''' Nothing becomes an empty string; any other value is converted with ToString and
    ''' percent-escaped by Uri.EscapeDataString, so "a b" becomes "a%20b".
    ''' </summary>
    Private Shared Function EncodeQueryValue(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return Uri.EscapeDataString(value.ToString())
    End Function

End Class
