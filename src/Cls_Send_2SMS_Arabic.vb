' Sends one SMS through an HTTP gateway, whose base address comes from the "SMS Gateway Infobip"
' app setting, and records the result in SQL Server. FnSendSMS builds a GET URL from the Frm_Main
' user name and password plus the sender, text and number, each escaped by QueryValue. It then
' reads the reply line by line and writes one Bulk_SMS_Details row for every line that carries a
' <status> element. Any status other than "0" also gets a Bulk_SMS_Failure row. The connection
' string is the first app setting, and the connection, command and SQL text sit in Shared fields
' that every call reuses.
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
Public Class Cls_Send_2SMS_Arabic
    ''' <summary>
    ''' These fields are Shared. Each FnSendSMS call replaces con, and the failure inserts reuse cmd
    ''' and sql, so two calls running at the same time would share one connection and one command.
    ''' </summary>
    Private Shared sql As String
    Private Shared con As SqlConnection
  
    Private Shared cmd As SqlCommand

    Private Shared adp As SqlDataAdapter


    ''' <summary>
    ''' Returns Message1, which nothing assigns after its empty start, so callers always get an
    ''' empty string and the outcome shows only in the database rows. Errors while creating the
    ''' request or reaching the gateway happen outside the Try and go to the caller.
    ''' </summary>
    Public Shared Function FnSendSMS(Bulk_Id As String, Mobile_Number As String, Message As String, SenderID As String) As String

        Dim Message1 As String = ""
        con = New SqlConnection
        ' AppSettings.Get(0) takes the first appSettings entry by position, so reordering the
        ' config file changes which value becomes the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim UserName = Frm_Main.User_Name

        Dim Password = Frm_Main.Password

        ' Every value goes through QueryValue, so an '&' inside a message cannot start a new query
        ' parameter: "A&B" is sent as "A%26B".
        Dim url As String = System.Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway Infobip") & "/api/v3/sendsms/plain?user=" & QueryValue(UserName) & "&Password =" & QueryValue(Password) & "&sender=" & QueryValue(SenderID) & "&SMSText=" & QueryValue(Message) & "&GSM=" & QueryValue(Mobile_Number)

        Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
        Dim Response As System.Net.WebResponse = Request.GetResponse()

        Dim ResponseStream As System.IO.Stream = Response.GetResponseStream()

        Dim reader As StreamReader = New StreamReader(ResponseStream)

        Dim line = ""
        Dim i As Integer = 0
        ' line starts as an empty string, so the loop runs at least once. At end of stream
        ' ReadLine returns Nothing and the Contains call below throws. The Catch swallows that
        ' exception, and the While test then ends the loop.
        While (line IsNot Nothing)
            i = i + 1
            line = reader.ReadLine()

            ' The Try covers one reply line. A malformed line or a failed insert is dropped
            ' without notice, and reading goes on with the next line.
            Try
                If line.Contains("<status>") Then

                    Dim status, dst As String
                    ' 8 and 13 are the lengths of "<status>" and "<destination>", so start lands
                    ' just past each opening tag. For
                    ' "<status>0</status><destination>123</destination>": start = 8 and last = 9,
                    ' giving status "0". Then start = 18 + 13 = 31 and last = 34, giving dst
                    ' "123".
                    Dim start As Integer = line.IndexOf("<status>") + 8
                    Dim last As Integer = line.IndexOf("</status>")
                    status = line.Substring(start, last - start)
                    ' If a line has no <destination> tag, IndexOf returns -1, so start becomes 12
                    ' and last becomes -1. Substring then throws, and the Catch drops the whole
                    ' line without writing any row.
                    start = line.IndexOf("<destination>") + 13
                    last = line.IndexOf("</destination>")
                    dst = line.Substring(start, last - start)

                    ' Rows are logged against dst, the number the gateway echoes back, not against
                    ' Mobile_Number. The status must match exactly, so "0 " with a space would
                    ' fall to the final Else.
                    If status = "0" Then
                        ' The connection is opened and closed around each insert. It must be
                        ' closed before the failure insert calls Open again, because opening an
                        ' already open SqlConnection throws.
                        con.Open()
                        Using com As New SqlCommand("INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)", con)


                            com.Parameters.AddWithValue("@val1", Bulk_Id)
                            ' Trasaction_Date gets Now as text in the current culture's format, so
                            ' the stored layout depends on the machine's regional settings.
                            com.Parameters.AddWithValue("@val2", CStr(Now))
                            com.Parameters.AddWithValue("@val3", SenderID)
                            com.Parameters.AddWithValue("@val4", dst)
                            com.Parameters.AddWithValue("@val5", Message)
                            com.Parameters.AddWithValue("@val6", status)
                            com.Parameters.AddWithValue("@val7", "Delivered")
                            i = com.ExecuteNonQuery
                        End Using
                        con.Close()

                    ElseIf status = "-5" Then
                        con.Open()
                        Using com As New SqlCommand("INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)", con)


                            com.Parameters.AddWithValue("@val1", Bulk_Id)
                            com.Parameters.AddWithValue("@val2", CStr(Now))
                            com.Parameters.AddWithValue("@val3", SenderID)
                            com.Parameters.AddWithValue("@val4", dst)
                            com.Parameters.AddWithValue("@val5", Message)
                            com.Parameters.AddWithValue("@val6", status)
                            com.Parameters.AddWithValue("@val7", "Invalid User Name or Password")
                            i = com.ExecuteNonQuery
                        End Using
                        con.Close()
                        ' After the detail row, this branch writes a Bulk_SMS_Failure row with a
                        ' literal Status of '0' through the Shared sql and cmd on the same
                        ' connection. This is why con was closed just above and is reopened below.
                        ' The detail row and the failure row are separate statements with no
                        ' transaction.
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", dst)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf status = "-2" Then
                        con.Open()
                        Using com As New SqlCommand("INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)", con)


                            com.Parameters.AddWithValue("@val1", Bulk_Id)
                            com.Parameters.AddWithValue("@val2", CStr(Now))
                            com.Parameters.AddWithValue("@val3", SenderID)
                            com.Parameters.AddWithValue("@val4", dst)
                            com.Parameters.AddWithValue("@val5", Message)
                            com.Parameters.AddWithValue("@val6", status)
                            com.Parameters.AddWithValue("@val7", "NOT Enough Credits")
                            i = com.ExecuteNonQuery
                        End Using
                        con.Close()
                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", dst)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf status = "-26" Then
                        con.Open()
                        Using com As New SqlCommand("INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)", con)


                            com.Parameters.AddWithValue("@val1", Bulk_Id)
                            com.Parameters.AddWithValue("@val2", CStr(Now))
                            com.Parameters.AddWithValue("@val3", SenderID)
                            com.Parameters.AddWithValue("@val4", dst)
                            com.Parameters.AddWithValue("@val5", Message)
                            com.Parameters.AddWithValue("@val6", status)
                            com.Parameters.AddWithValue("@val7", "Communication Error")
                            i = com.ExecuteNonQuery
                        End Using
                        con.Close()

                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", dst)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    ElseIf status = "-23" Then
                        con.Open()
                        Using com As New SqlCommand("INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)", con)


                            com.Parameters.AddWithValue("@val1", Bulk_Id)
                            com.Parameters.AddWithValue("@val2", CStr(Now))
                            com.Parameters.AddWithValue("@val3", SenderID)
                            com.Parameters.AddWithValue("@val4", dst)
                            com.Parameters.AddWithValue("@val5", Message)
                            com.Parameters.AddWithValue("@val6", status)
                            com.Parameters.AddWithValue("@val7", "Error Processing")
                            i = com.ExecuteNonQuery
                        End Using
                        con.Close()

                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", dst)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()


                    Else
                        ' Any status string not matched above is stored with Response_Code set to
                        ' that raw string and Status set to "NOT Delivered", and it also gets a
                        ' failure row.
                        con.Open()
                        Using com As New SqlCommand("INSERT INTO Bulk_SMS_Details ( Bulk_ID,Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7)", con)


                            com.Parameters.AddWithValue("@val1", Bulk_Id)
                            com.Parameters.AddWithValue("@val2", CStr(Now))
                            com.Parameters.AddWithValue("@val3", SenderID)
                            com.Parameters.AddWithValue("@val4", dst)
                            com.Parameters.AddWithValue("@val5", Message)
                            com.Parameters.AddWithValue("@val6", status)
                            com.Parameters.AddWithValue("@val7", "NOT Delivered")
                            i = com.ExecuteNonQuery
                        End Using
                        con.Close()

                        sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_Id)
                        cmd.Parameters.AddWithValue("@Mobile", dst)
                        cmd.Parameters.AddWithValue("@Body", Message)
                        cmd.Parameters.AddWithValue("@Sender_ID", SenderID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If


                End If
            Catch ex As Exception
            End Try

        End While
        System.Console.ReadLine()
        Return Message1
    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. Uri.EscapeDataString percent-encodes
    ''' every character outside the unreserved set as UTF-8 bytes, so "a b&amp;c" becomes
    ''' "a%20b%26c" and non-Latin letters become multi-byte escapes.
    ''' </summary>
    Private Shared Function QueryValue(value As Object) As String
        Return Uri.EscapeDataString(Convert.ToString(value))
    End Function


End Class
