' Sends SMS messages through an HTTP gateway and records outcomes in SQL Server. Each of the four
' send functions builds a websms URL with escaped sender, number and text, then reads the reply
' line by line. A line containing "ERROR" goes to Fn_Bulk_SMS_Log_Error. Any other line, with its
' first nine characters dropped, goes to a status function that asks the gateway about that
' response id and inserts one Bulk_SMS_Details row per reply line. The refresh functions later
' query the same status endpoint and overwrite Delivery_Status on one existing row. Base addresses
' and the connection string come from app settings.
Imports System.IO
Imports System.Net

Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System
Imports System.Net.Dns
Imports System.Drawing.Drawing2D
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Configuration
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Public Class Cls_Send_SMS_Broadnet
    Private Shared sql As String
    ''' <summary>
    ''' con, cmd and sql are Shared. The send, status and refresh functions replace con on each call
    ''' and reuse cmd and sql, so overlapping calls would share them. Fn_Bulk_SMS_Log_Error declares
    ''' its own locals instead.
    ''' </summary>
    Private Shared con As SqlConnection
    Private Shared con1 As SqlConnection
    Private Shared cmd As SqlCommand

    Private Shared adp As SqlDataAdapter
    Private Shared status As String

    Private Shared Function QueryValue(value As Object) As String
        Return Uri.EscapeDataString(Convert.ToString(value))
    End Function

    ''' <summary>
    ''' Shows each non-empty line of the balance report through Cls_Other_Functions.LocalizedMsgBox
    ''' and returns Nothing, because response is never assigned. Any failure, including a network
    ''' error, is swallowed by the Catch, so the user then sees no box at all.
    ''' </summary>
    Public Shared Function FnBalanceReport(response1 As String)
        Dim response As HttpWebResponse = Nothing
        Try

       
            ' Unlike the send functions, this URL carries the user id and password as fixed text
            ' rather than values from Frm_Main.
            Dim Url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway") & "/websmpp/balanceReport?userid=YOUR_BALANCE_USER&password=YOUR_BALANCE_PASSWORD"

            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
            Dim Response2 As System.Net.WebResponse = Request.GetResponse()
            Dim ResponseStream As System.IO.Stream = Response2.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(ResponseStream)

            Dim line = ""
            Dim i As Integer = 0
            While (line IsNot Nothing)
                i = i + 1
                line = reader.ReadLine()
                ' In Visual Basic, Nothing compared with "" counts as equal. So when the stream
                ' ends, the final Nothing line skips the body and the While test ends the loop
                ' without an exception.
                If line <> "" Then
                    Cls_Other_Functions.LocalizedMsgBox(line.Trim)
                End If
            End While
            reader.Close()
        Catch ex As Exception
        End Try
        Return response
    End Function


    ''' <summary>
    ''' Records a send the gateway rejected. It writes one Bulk_SMS_Details row with the gateway's
    ''' error text as Response_Code and Status "Not Delivered", then one Bulk_SMS_Failure row with
    ''' Status "R0". Database errors are not caught here and go to the calling send function. It
    ''' returns 1.
    ''' </summary>
    Public Shared Function Fn_Bulk_SMS_Log_Error(response As String, Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String)
        Dim con As SqlConnection
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Values longer than 250 characters are cut to their first 249 before both inserts. A
        ' 300-character value is stored as 249 characters, while a value of exactly 250 characters
        ' is kept whole.
        If Mobile_Number.Length > 250 Then
            Mobile_Number = Mobile_Number.Substring(0, 249)
        End If
        Dim sql As String
        sql = "Insert into Bulk_SMS_Details  (Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) 
                   values ( @Bulk_ID,@Entry_Date,@Sender_ID,@Mobile,@Body,@Response,@Status)"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sql, con)
        ' Entry_Date is Now as text in the current culture's format, sent as NVarChar, so its
        ' stored layout follows the machine's regional settings.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)

        cmd.Parameters.Add("@Bulk_ID", SqlDbType.NVarChar).Value = Bulk_Id
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile_Number
        cmd.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Message
        cmd.Parameters.Add("@Sender_ID", SqlDbType.NVarChar).Value = SenderID
        cmd.Parameters.Add("@Response", SqlDbType.NVarChar).Value = response
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Not Delivered"
        ' The connection is closed after the first insert and reopened for the second. The two
        ' inserts run with no transaction, so the detail row stays even if the failure insert
        ' throws.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        sql = "insert into Bulk_SMS_Failure  (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status)  values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,@Status)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Bulk_ID", SqlDbType.NVarChar).Value = Bulk_Id
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile_Number
        cmd.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Message
        cmd.Parameters.Add("@Sender_ID", SqlDbType.NVarChar).Value = SenderID
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "R0"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Return 1
    End Function


    ''' <summary>
    ''' Asks the international gateway for the status of response_id and inserts one
    ''' Bulk_SMS_Details row per non-empty reply line. Each row has Status "Delivered", the trimmed
    ''' line as Delivery_Status, and the id as Response_Code, so a three-line reply writes three
    ''' rows. Network and database errors are not caught here, so the calling send function decides
    ''' what happens to them. It returns 1.
    ''' </summary>
    Public Shared Function Fn_Bulk_SMS_Status_API_International(response_id As String, Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String)
        With con
            con = New SqlConnection
            con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        End With


        ' response_id goes through QueryValue, so an id containing spaces or '&' still reaches the
        ' gateway as one respid value.
        Dim Url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway International") & "/websmpp/websmsstatus?respid=" & QueryValue(response_id)

        Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
        Dim Response As System.Net.WebResponse = Request.GetResponse()
        Dim ResponseStream As System.IO.Stream = Response.GetResponseStream()

        Dim reader As StreamReader = New StreamReader(ResponseStream)

        Dim line = ""
        Dim i As Integer = 0
        While (line IsNot Nothing)
            i = i + 1
            line = reader.ReadLine()
            If line <> "" Then
                ' This is the same 250/249 cut as in Fn_Bulk_SMS_Log_Error. It sits inside the
                ' loop but changes the value only on the first pass, because after that the length
                ' is 249.
                If Mobile_Number.Length > 250 Then
                    Mobile_Number = Mobile_Number.Substring(0, 249)
                End If
             
                sql = "insert into Bulk_SMS_Details  (Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status,Delivery_Status) " &
                " values ( @Bulk_ID,@Entry_Date,@Sender_ID,@Mobile,@Body,@Response,@Status,@Delivery_Status)"


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)

                cmd.Parameters.Add("@Bulk_ID", SqlDbType.NVarChar).Value = Bulk_Id
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile_Number
                cmd.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Message
                cmd.Parameters.Add("@Sender_ID", SqlDbType.NVarChar).Value = SenderID
                cmd.Parameters.Add("@Response", SqlDbType.NVarChar).Value = response_id
                cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Delivered"
                cmd.Parameters.Add("@Delivery_Status", SqlDbType.NVarChar).Value = line.Trim
                ' Opening and closing around each insert leaves the Shared connection closed, so
                ' the next reply line can open it again without error.
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


           
            End If
        End While
        reader.Close()

        Return 1

    End Function
    ''' <summary>
    ''' Works like Fn_Bulk_SMS_Status_API_International but against the "SMS Gateway" base address.
    ''' FnSendSMSTJS, FnSendSMSType3 and FnSendSMSType4 call it with the id cut from each non-error
    ''' send line.
    ''' </summary>
    Public Shared Function Fn_Bulk_SMS_Status_API(response_id As String, Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String)
        With con
            con = New SqlConnection
            con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        End With


        Dim Url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway") & "/websmpp/websmsstatus?respid=" & QueryValue(response_id)

        Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
        Dim Response As System.Net.WebResponse = Request.GetResponse()
        Dim ResponseStream As System.IO.Stream = Response.GetResponseStream()

        Dim reader As StreamReader = New StreamReader(ResponseStream)

        Dim line = ""
        Dim i As Integer = 0
        While (line IsNot Nothing)
            i = i + 1
            line = reader.ReadLine()
            If line <> "" Then
                If Mobile_Number.Length > 250 Then
                    Mobile_Number = Mobile_Number.Substring(0, 249)
                End If
             
                sql = "insert into Bulk_SMS_Details  (Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status,Delivery_Status) " &
                " values ( @Bulk_ID,@Entry_Date,@Sender_ID,@Mobile,@Body,@Response,@Status,@Delivery_Status)"


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)

                cmd.Parameters.Add("@Bulk_ID", SqlDbType.NVarChar).Value = Bulk_Id
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile_Number
                cmd.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Message
                cmd.Parameters.Add("@Sender_ID", SqlDbType.NVarChar).Value = SenderID
                cmd.Parameters.Add("@Response", SqlDbType.NVarChar).Value = response_id
                cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Delivered"
                cmd.Parameters.Add("@Delivery_Status", SqlDbType.NVarChar).Value = line.Trim
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


           
            End If
        End While
        reader.Close()

        Return 1

    End Function


    ''' <summary>
    ''' Re-queries the gateway for response_id and writes each non-empty reply line into
    ''' Delivery_Status of the Bulk_SMS_Details row whose Id matches. Every line runs its own
    ''' UPDATE, so when there are several lines the row ends up holding the last one. An Id that
    ''' matches no row updates nothing and raises no error. It returns 1.
    ''' </summary>
    Public Shared Function Fn_Bulk_SMS_Refresh_Delivery_Status_API(response_id As String, Bulk_SMS_Details_ID As String)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim Url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway") & "/websmpp/websmsstatus?respid=" & QueryValue(response_id)

        Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
        Dim Response As System.Net.WebResponse = Request.GetResponse()
        Dim ResponseStream As System.IO.Stream = Response.GetResponseStream()

        Dim reader As StreamReader = New StreamReader(ResponseStream)

        Dim line = ""
        Dim i As Integer = 0
        While (line IsNot Nothing)
            i = i + 1
            line = reader.ReadLine()
            If line <> "" Then
             
                sql = "Update  Bulk_SMS_Details set Delivery_Status = @Delivery_Status where Id =@ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Bulk_SMS_Details_ID
                cmd.Parameters.Add("@Delivery_Status", SqlDbType.NVarChar).Value = line.Trim
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End While
        reader.Close()

        Return 1

    End Function

    ''' <summary>
    ''' Works like Fn_Bulk_SMS_Refresh_Delivery_Status_API, but the status request goes to the "SMS
    ''' Gateway International" base address and the update targets the same table.
    ''' </summary>
    Public Shared Function Fn_Bulk_SMS_Refresh_Delivery_Status_API_International(response_id As String, Bulk_SMS_Details_ID As String)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim Url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway International") & "/websmpp/websmsstatus?respid=" & QueryValue(response_id)

        Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
        Dim Response As System.Net.WebResponse = Request.GetResponse()
        Dim ResponseStream As System.IO.Stream = Response.GetResponseStream()

        Dim reader As StreamReader = New StreamReader(ResponseStream)

        Dim line = ""
        Dim i As Integer = 0
        While (line IsNot Nothing)
            i = i + 1
            line = reader.ReadLine()
            If line <> "" Then

                sql = "Update  Bulk_SMS_Details set Delivery_Status = @Delivery_Status where Id =@ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Bulk_SMS_Details_ID
                cmd.Parameters.Add("@Delivery_Status", SqlDbType.NVarChar).Value = line.Trim
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End While
        reader.Close()

        Return 1

    End Function
    ''' <summary>
    ''' Sends through the international gateway with the Frm_Main user name and password and type=3,
    ''' then routes each reply line to the error logger or to Fn_Bulk_SMS_Status_API_International.
    ''' Every exception is swallowed. The return type is String, so the 1 returned reaches callers
    ''' as "1" whatever the outcome.
    ''' </summary>
    Public Shared Function FnSendSMSType_International(Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String) As String
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim UserName = Frm_Main.User_Name
        Dim Password = Frm_Main.Password

        Dim response As HttpWebResponse = Nothing

        Try
            ' The query string is built piece by piece, and each value goes through QueryValue, so
            ' an '=' or '&' inside a message cannot split it into extra parameters.
            Dim url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway International") & "/websmpp/websms?user="
            url += QueryValue(UserName) + "&pass="
            url += QueryValue(Password) + "&sid="
            url += QueryValue(SenderID) + "&mno="
            url += QueryValue(Mobile_Number) + "&type=3&text="
            url += QueryValue(Message)
            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Dim Response2 As System.Net.WebResponse = Request.GetResponse()

            Dim ResponseStream As System.IO.Stream = Response2.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(ResponseStream)

            Dim line = ""

            While (line IsNot Nothing)

                line = reader.ReadLine()
                If line <> "" Then
                    ' A line is treated as a rejection if "ERROR" appears anywhere in it, and it
                    ' is logged with its trimmed text. Every other non-empty line is treated as a
                    ' success that carries a response id.
                    If line.Contains("ERROR") Then
                        Fn_Bulk_SMS_Log_Error(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    Else
                        ' Substring(9) drops a fixed nine-character prefix, and the rest, trimmed,
                        ' becomes the response id. A 14-character line gives characters 10 to 14,
                        ' and a line of exactly nine gives an empty id. A shorter line makes
                        ' Substring throw, which ends the loop.
                        line = line.Substring(9)
                        Fn_Bulk_SMS_Status_API_International(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    End If
                End If
            End While
            reader.Close()
            ' Because this call is inside the Try, the Frm_Main counter is refreshed only when the
            ' whole reply was read and logged without an exception.
            Frm_Main.Load_Orders_Counter()

        Catch ex As Exception
        End Try

        Return 1

    End Function
    ''' <summary>
    ''' Sends like FnSendSMSType3, except that the user and pass parameters are fixed text in the
    ''' URL, so the Frm_Main name and password read below do not reach the gateway.
    ''' Load_Orders_Counter comes after the Try, so the counter is refreshed even when the send
    ''' fails.
    ''' </summary>
    Public Shared Function FnSendSMSTJS(Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String) As String
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        Dim UserName = Frm_Main.User_Name

        Dim Password = Frm_Main.Password
        Dim response As HttpWebResponse = Nothing

        Try
            Dim url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway") & "/websmpp/websms?user="
            url += "YOUR_SMS_USER&pass="
            url += "YOUR_SMS_PASSWORD&sid="
            url += QueryValue(SenderID) + "&mno="
            url += QueryValue(Mobile_Number) + "&type=3&text="
            url += QueryValue(Message)
            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Dim Response2 As System.Net.WebResponse = Request.GetResponse()

            Dim ResponseStream As System.IO.Stream = Response2.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(ResponseStream)

            Dim line = ""

            While (line IsNot Nothing)

                line = reader.ReadLine()
                If line <> "" Then
                    If line.Contains("ERROR") Then
                        Fn_Bulk_SMS_Log_Error(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    Else
                        line = line.Substring(9)
                        Fn_Bulk_SMS_Status_API(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    End If
                End If
            End While
            reader.Close()


        Catch ex As Exception
        End Try

        Frm_Main.Load_Orders_Counter()
        Return 1

    End Function
    ''' <summary>
    ''' Sends with the Frm_Main user name and password and type=3 to the "SMS Gateway" address.
    ''' Non-error lines go to Fn_Bulk_SMS_Status_API and "ERROR" lines to Fn_Bulk_SMS_Log_Error.
    ''' Exceptions are swallowed, and Load_Orders_Counter runs afterwards whether or not one was
    ''' caught.
    ''' </summary>
    Public Shared Function FnSendSMSType3(Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String) As String
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        Dim UserName = Frm_Main.User_Name

        Dim Password = Frm_Main.Password
        Dim response As HttpWebResponse = Nothing

        Try
            Dim url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway") & "/websmpp/websms?user="
            url += QueryValue(UserName) + "&pass="
            url += QueryValue(Password) + "&sid="
            url += QueryValue(SenderID) + "&mno="
            url += QueryValue(Mobile_Number) + "&type=3&text="
            url += QueryValue(Message)
            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Dim Response2 As System.Net.WebResponse = Request.GetResponse()

            Dim ResponseStream As System.IO.Stream = Response2.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(ResponseStream)

            Dim line = ""

            While (line IsNot Nothing)

                line = reader.ReadLine()
                If line <> "" Then
                    If line.Contains("ERROR") Then
                        Fn_Bulk_SMS_Log_Error(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    Else
                        line = line.Substring(9)
                        Fn_Bulk_SMS_Status_API(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    End If
                End If
            End While
            reader.Close()


        Catch ex As Exception
        End Try

        Frm_Main.Load_Orders_Counter()
        Return 1

    End Function

    ''' <summary>
    ''' Works like FnSendSMSType3 except that it sends type=4 and has no Try block. Any network,
    ''' parsing or database exception therefore goes straight to the caller, and Load_Orders_Counter
    ''' is not reached.
    ''' </summary>
    Public Shared Function FnSendSMSType4(Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String) As String
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        Dim UserName = Frm_Main.User_Name

        Dim Password = Frm_Main.Password
        Dim response As HttpWebResponse = Nothing

   
            Dim url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway") & "/websmpp/websms?user="
            url += QueryValue(UserName) + "&pass="
            url += QueryValue(Password) + "&sid="
            url += QueryValue(SenderID) + "&mno="
            url += QueryValue(Mobile_Number) + "&type=4&text="
            url += QueryValue(Message)
            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Dim Response2 As System.Net.WebResponse = Request.GetResponse()

            Dim ResponseStream As System.IO.Stream = Response2.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(ResponseStream)

            Dim line = ""

            While (line IsNot Nothing)

                line = reader.ReadLine()
                If line <> "" Then
                    If line.Contains("ERROR") Then
                        Fn_Bulk_SMS_Log_Error(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    Else
                        ' As in the other send functions, the first nine characters are dropped
                        ' and the rest becomes the response id. Here a non-empty line shorter than
                        ' nine characters throws out to the caller.
                        line = line.Substring(9)
                        Fn_Bulk_SMS_Status_API(line.Trim, Bulk_Id, Mobile_Number, Message, SenderID)
                    End If
                End If
            End While
            reader.Close()


     
        Frm_Main.Load_Orders_Counter()
        Return 1

    End Function

End Class
