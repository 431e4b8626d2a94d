' Sends plain-text email over SMTP with SSL and records the outcome in the Email_Logging table.
' Three functions read the sender account, encrypted password, server and port from shared members
' of Frm_Main, and decrypt the password through Security1.decryptString before building the
' credential. The remaining function uses a fixed account. After a successful send, those three
' insert a "Mail Sent" row. The two with a Catch block insert a "Failed to Send Email" row instead
' when anything in the Try fails. The logged employee is read from Frm_Login's T_USER text box, so
' that form's text must be set before any logging send runs.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Mail
Public Class C_Send_Email

    ''' <summary>
    ''' Sends through a fixed account and host, writes no log row, shows no message, and never reads
    ''' MsgPopup. It returns 1 once Send completes. Any exception is swallowed and control reaches
    ''' End Function, so the result is then the Integer default 0.
    ''' </summary>
    Public Shared Function Fn_Send_Email_VELTENIX(ByVal MsgPopup As String, ByVal Subject As String, ByVal Body As String, ByVal Email As String) As Integer

        Try
            Dim SmtpServer As New SmtpClient()
            Dim mail As New MailMessage()
            ' UseDefaultCredentials is set to False before Credentials is assigned, because
            ' setting it afterwards would clear the explicit credential.
            SmtpServer.UseDefaultCredentials = False
            SmtpServer.Credentials = New Net.NetworkCredential("reporter@vendor.example", Security1.decryptString(""))
            SmtpServer.Port = "587"
            SmtpServer.EnableSsl = True
            SmtpServer.Host = "mail.vendor.example"
            mail = New MailMessage()
            mail.From = New MailAddress("reporter@vendor.example")
            mail.To.Add(Email)
            mail.Subject = Subject
            mail.IsBodyHtml = False
            mail.Body = Body
            SmtpServer.Send(mail)
            Return 1
        Catch
        End Try

    End Function

    ''' <summary>
    ''' Returns 1 only when the mail is sent and the success row is written. Otherwise it writes a
    ''' failure row and returns 0, because the Catch block has no Return.
    ''' </summary>
    Public Shared Function Fn_Send_Email_No_Attachment(ByVal MsgPopup As String, ByVal Subject As String, ByVal Body As String, ByVal Email As String) As Integer

        Try
            Dim SmtpServer As New SmtpClient()
            Dim mail As New MailMessage()
            SmtpServer.UseDefaultCredentials = False
            ' Frm_Main.Email_Password holds the encrypted form. If decryption fails, decryptString
            ' returns the exception's message text rather than throwing, and that text is passed
            ' on as the password.
            SmtpServer.Credentials = New Net.NetworkCredential(Frm_Main.Email_User, Security1.decryptString(Frm_Main.Email_Password))
            SmtpServer.Port = Frm_Main.SMTP_PORT
            SmtpServer.EnableSsl = True
            SmtpServer.Host = Frm_Main.SMTP_SERVER
            mail = New MailMessage()
            mail.From = New MailAddress(Frm_Main.Email_User)
            mail.To.Add(Email)
            mail.Subject = Subject
            mail.IsBodyHtml = False
            mail.Body = Body
            SmtpServer.Send(mail)

            Dim conn As New SqlConnection()
            With conn
                Dim QueryInsertion As String
                Dim CMD As SqlCommand
                ' The connection string is the first appSettings entry by position, so reordering
                ' appSettings in the config file changes which value is used.
                .ConnectionString = ConfigurationManager.AppSettings.Get(0)
                QueryInsertion = " Insert into Email_Logging (Email_To, Subject, Body, Entry_Date,Employee,Status) values (
           @Email_To, @Subject, @Body, @Entry_Date,@Employee,@Status) "
                CMD = New SqlCommand(QueryInsertion, conn)

                CMD.Parameters.Add("@Email_To", SqlDbType.NVarChar).Value = Email
                CMD.Parameters.Add("@Subject", SqlDbType.NVarChar).Value = Subject
                CMD.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Body
                ' The date is stored as text from CStr(Now), so its format follows the current
                ' culture rather than a fixed pattern.
                CMD.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                ' Upper-casing stores "admin" and "Admin" alike as "ADMIN".
                CMD.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                CMD.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Mail Sent"

                Conn.Open()
                CMD.ExecuteNonQuery()
                Conn.Close()
            End With
            ' Only the exact text "1" after trimming shows the popup: " 1 " shows it, while "0" or
            ' "yes" do not.
            If MsgPopup.Trim = "1" Then
                Cls_Other_Functions.LocalizedMsgBox("Mail Sent") 'تم ارسال الايميل بنجاح ...
            End If

            Return 1
        Catch

            'ADDING LOGS OF MAILS NOT SENT 
            Dim conn As New SqlConnection()
            With conn
                Dim QueryInsertion As String
                Dim CMD As SqlCommand
                .ConnectionString = ConfigurationManager.AppSettings.Get(0)
                QueryInsertion = " Insert into Email_Logging (Email_To, Subject, Body, Entry_Date,Employee,Status) values (
           @Email_To, @Subject, @Body, @Entry_Date,@Employee,@Status) "
                CMD = New SqlCommand(QueryInsertion, conn)

                CMD.Parameters.Add("@Email_To", SqlDbType.NVarChar).Value = Email
                CMD.Parameters.Add("@Subject", SqlDbType.NVarChar).Value = Subject
                CMD.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Body
                CMD.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                CMD.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                CMD.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Failed to Send Email"

                Conn.Open()
                CMD.ExecuteNonQuery()
                Conn.Close()
            End With
        End Try

    End Function

    ''' <summary>
    ''' This function has no Try block, so a failure in attaching, sending or logging propagates to
    ''' the caller and no failure row is written. It returns 1 only when every step succeeds.
    ''' </summary>
    Public Shared Function Fn_Send_Email(ByVal MsgPopup As String, ByVal Subject As String, ByVal Body As String, ByVal File_Dir_Name As String, ByVal Email As String) As Integer

        Dim SmtpServer As New SmtpClient()
        Dim mail As New MailMessage()
        SmtpServer.UseDefaultCredentials = False
        SmtpServer.Credentials = New Net.NetworkCredential(Frm_Main.Email_User, Security1.decryptString(Frm_Main.Email_Password))
        SmtpServer.Port = Frm_Main.SMTP_PORT
        SmtpServer.EnableSsl = True
        SmtpServer.Host = Frm_Main.SMTP_SERVER
        mail = New MailMessage()
        mail.From = New MailAddress(Frm_Main.Email_User)
        mail.To.Add(Email)
        mail.Subject = Subject
        mail.IsBodyHtml = False
        mail.Body = Body
        Dim Attachment As System.Net.Mail.Attachment
        ' File_Dir_Name is opened from disk as a file path, so a missing or unreadable file throws
        ' here before anything is sent.
        Attachment = New System.Net.Mail.Attachment(File_Dir_Name)
        mail.Attachments.Add(Attachment)
        SmtpServer.Send(mail)

        Dim conn As New SqlConnection()
        With conn
            Dim QueryInsertion As String
            Dim CMD As SqlCommand
            .ConnectionString = ConfigurationManager.AppSettings.Get(0)
            QueryInsertion = " Insert into Email_Logging (Email_To, Subject, Body, Entry_Date,Employee,Status) values (
           @Email_To, @Subject, @Body, @Entry_Date,@Employee,@Status) "
            CMD = New SqlCommand(QueryInsertion, conn)

            CMD.Parameters.Add("@Email_To", SqlDbType.NVarChar).Value = Email
            CMD.Parameters.Add("@Subject", SqlDbType.NVarChar).Value = Subject
            CMD.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Body
            CMD.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            CMD.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            CMD.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Mail Sent"

            Conn.Open()
            CMD.ExecuteNonQuery()
            Conn.Close()
        End With
        If MsgPopup.Trim = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Mail Sent") 'تم ارسال الايميل بنجاح ...
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Uses one value as both the From address and the SMTP user name, so the two always match.
    ''' Logging, popup and return values follow Fn_Send_Email_No_Attachment.
    ''' </summary>
    Public Shared Function Fn_Send_Email_Other(ByVal MsgPopup As String, ByVal Subject As String, ByVal Body As String, ByVal Email As String) As Integer

        Try
            ' Domain_Name is appended by plain concatenation, so the setting must carry everything
            ' after Email_User, including any separator.
            Dim Sender_Email As String = Frm_Main.Email_User + ConfigurationManager.AppSettings.Get("Domain_Name")
            Dim Email_Password As String = Security1.decryptString(Frm_Main.Email_Password)

            Dim smtpAddress As String = Frm_Main.SMTP_SERVER
            ' SMTP_PORT is converted to Integer here, so a non-numeric value throws and ends in
            ' the failure log.
            Dim portNumber As Integer = Frm_Main.SMTP_PORT

            Dim from_email As New MailAddress(Sender_Email) 'Must be the same as UserName above
            ' Email must hold a single address: the MailAddress constructor rejects a
            ' comma-separated list, whereas To.Add in the other functions accepts one.
            Dim to_email As New MailAddress(Email)
            Dim message As New MailMessage(from_email, to_email)

            message.Subject = Subject
            message.Body = Body


            Dim smtp As New SmtpClient(smtpAddress, portNumber)
            smtp.UseDefaultCredentials = False
            smtp.Credentials = New NetworkCredential(Sender_Email, Email_Password)
            smtp.EnableSsl = True
            smtp.Send(message)
            'Add Values into the log
            Dim conn As New SqlConnection()
            With conn
                Dim QueryInsertion As String
                Dim CMD As SqlCommand
                .ConnectionString = ConfigurationManager.AppSettings.Get(0)


                QueryInsertion = " Insert into Email_Logging (Email_To, Subject, Body, Entry_Date,Employee,Status) values (
           @Email_To, @Subject, @Body, @Entry_Date,@Employee,@Status) "
                CMD = New SqlCommand(QueryInsertion, conn)

                CMD.Parameters.Add("@Email_To", SqlDbType.NVarChar).Value = Email
                CMD.Parameters.Add("@Subject", SqlDbType.NVarChar).Value = Subject
                CMD.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Body
                CMD.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                CMD.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                CMD.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Mail Sent"

                Conn.Open()
                CMD.ExecuteNonQuery()
                Conn.Close()
            End With

            If MsgPopup.Trim = "1" Then
                ' This call passes an information icon and an empty title, unlike the
                ' single-argument calls in the other senders.
                Cls_Other_Functions.LocalizedMsgBox("Email Sent Successfully", vbInformation, "")
            End If

            Return 1
        Catch
            'ADDING LOGS OF MAILS NOT SENT 
            Dim conn As New SqlConnection()
            With conn
                Dim QueryInsertion As String
                Dim CMD As SqlCommand
                .ConnectionString = ConfigurationManager.AppSettings.Get(0)

                QueryInsertion = " Insert into Email_Logging (Email_To, Subject, Body, Entry_Date,Employee,Status) values (
           @Email_To, @Subject, @Body, @Entry_Date,@Employee,@Status) "
                CMD = New SqlCommand(QueryInsertion, conn)

                CMD.Parameters.Add("@Email_To", SqlDbType.NVarChar).Value = Email
                CMD.Parameters.Add("@Subject", SqlDbType.NVarChar).Value = Subject
                CMD.Parameters.Add("@Body", SqlDbType.NVarChar).Value = Body
                CMD.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                CMD.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                CMD.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "Failed to Send Email"

                Conn.Open()
                CMD.ExecuteNonQuery()
                Conn.Close()
            End With

        End Try

    End Function

End Class
