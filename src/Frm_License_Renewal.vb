' Lets a user renew or re-activate the license row for this machine's counter, but only after
' proving they hold a one-time code. On load, the form reads the connection string and counter
' from app settings and shows the motherboard serial as the client key. Requesting a code creates
' a random five-digit value, sends it by SMS and email, and starts a five-minute timer that clears
' it. Saving or activating writes to the License table only when the typed code matches the stored
' one, so a code must be requested first.
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Text
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports System.Configuration


Public Class Frm_License_Renewal
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim pB As Integer
    Dim service As ServiceController
    ''' <summary>
    ''' Set by the caller before the form is shown: "Expire" reveals the Proceed button and "Not
    ''' Valid" reveals the Activate Counter button.
    ''' </summary>
    Public Receiver As String
    Public Server_NAME As String
    Public Instance_Name As String
    ''' <summary>
    ''' Pending one-time code. It is empty when none is outstanding, set by the request button and
    ''' cleared by the timer tick.
    ''' </summary>
    Dim OTP_Generated As String
    Private Sub Frm_License_Renewal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Frm_LOGO.Timer1.Stop()
        Frm_LOGO.Timer1.Enabled = False
        Frm_LOGO.Visible = False
        con = New SqlConnection
        ' Reads the first appSettings entry by position, so the connection string must stay first
        ' in the config file.
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))
        Dim Counter = ConfigurationManager.AppSettings.Get("Counter")
        T_Counter.Text = Counter
        T_Client_Key.Text = SystemSerialNumber()
        If Receiver = "Expire" Then
            B_Proceed.Visible = True
        Else
            B_Proceed.Visible = False
        End If
        If Receiver = "Not Valid" Then
            B_Activate_Counter.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Reads every Win32_BaseBoard instance through WMI and joins their serial numbers with ", ".
    ''' For example, boards "A" and "B" build ", A, B", which becomes "A, B". If no board is found,
    ''' the result is an empty string.
    ''' </summary>
    Private Function SystemSerialNumber() As String
        Dim oMs As Object
        oMs = GetObject("WinMgmts:")
        Dim sSerialNumber As String = ""
        Dim oItems As Object = oMs.InstancesOf("Win32_BaseBoard")
        For Each oItem As Object In oItems
            sSerialNumber &= ", " & oItem.SerialNumber
        Next
        ' Drops the leading ", " added before the first serial.
        If sSerialNumber.Length > 0 Then _
        sSerialNumber = sSerialNumber.Substring(2)
        Return sSerialNumber
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' Checks run in a fixed order: a code was requested, a code was typed, the codes match,
        ' both keys are filled, and Key1 fits this machine. The first failure shows its message
        ' and stops.
        If OTP_Generated = "" Then
            Cls_Other_Functions.LocalizedMsgBox(("Request and OTP First!"))

        Else
            If T_OTP.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox(("OTP Code is mandatory!"))

            Else
                If T_OTP.Text <> OTP_Generated Then
                    Cls_Other_Functions.LocalizedMsgBox(("Invalid OTP Code"))
                Else

                    If T_Key1.Text = "" Then
                        Cls_Other_Functions.LocalizedMsgBox(("Key1 is mandatory"))

                    Else

                        If T_Key2.Text = "" Then
                            Cls_Other_Functions.LocalizedMsgBox(("Key2 is mandatory"))

                        Else
                            ' Key1 must equal the encrypted client key, which ties the license to
                            ' this board's serial.
                            If (T_Key1.Text) <> Security1.encryptString(T_Client_Key.Text) Then
                                Cls_Other_Functions.LocalizedMsgBox(("Incorrect Key Provided"))

                            Else
                                ' Both keys are stored only on the row whose Counter matches this
                                ' installation's counter.
                                sql = "Update License set License_Key=@License_Key, License_Key2 =@License_Key2 where Counter =@Counter"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@License_Key", T_Key1.Text)
                                cmd.Parameters.AddWithValue("@License_Key2", T_Key2.Text)
                                cmd.Parameters.AddWithValue("@Counter", T_Counter.Text)


                                con.Open()
                                cmd.ExecuteNonQuery()
                                con.Close()

                                ' With no WHERE clause, this writes Key2 to every row of License,
                                ' not just this counter's row.
                                sql = "Update License set License_Key2 =@License_Key2 "
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@License_Key2", T_Key2.Text)


                                con.Open()
                                cmd.ExecuteNonQuery()
                                con.Close()
                                Cls_Other_Functions.LocalizedMsgBox("License successfully Updated")
                                Frm_LOGO.Close()
                            End If
                        End If

                    End If
                End If
            End If

        End If

    End Sub
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Frm_LOGO.Close()
    End Sub

    Private Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click
        Frm_Login.Show()
        Me.Hide()
    End Sub

    Private Sub T_Key1_TextChanged(sender As Object, e As EventArgs) Handles T_Key1.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Renew.Click

        Panel1.Visible = True
    End Sub

    Private Sub T_Key2_TextChanged(sender As Object, e As EventArgs) Handles T_Key2.TextChanged

    End Sub
    ''' <summary>
    ''' Returns the physical address of the first interface the system lists, as a hex string
    ''' without separators.
    ''' </summary>
    Public Function getMacAddress()
        Dim network() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()

        getMacAddress = network(0).GetPhysicalAddress().ToString
    End Function

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles B_Activate_Counter.Click

        If OTP_Generated = "" Then
            Cls_Other_Functions.LocalizedMsgBox(("Request and OTP First!"))

        Else
            If T_OTP.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox(("OTP Code is mandatory!"))

            Else
                If T_OTP.Text <> OTP_Generated Then
                    Cls_Other_Functions.LocalizedMsgBox(("Invalid OTP"))
                Else


                    ' Activation stores the encrypted client key as License_Key, the same value
                    ' Save compares Key1 against.
                    sql = "Update License set License_Key=@License_Key
            where Counter =@Counter"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@License_Key", Security1.encryptString(T_Client_Key.Text))
                    cmd.Parameters.AddWithValue("@Counter", T_Counter.Text)


                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    ' Any failure to start the application is ignored, so Frm_LOGO still closes.
                    Try
                        Process.Start(Frm_Main.Application_Location)
                    Catch
                    End Try

                    Frm_LOGO.Close()

                End If
            End If
        End If
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only one code may be pending at a time. A new one can be requested after the timer
        ' clears the old one.
        If OTP_Generated <> "" Then
            Cls_Other_Functions.LocalizedMsgBox(("OTP already Generated!"))
        Else
            Dim rndBytes(3) As Byte
            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
                rng.GetBytes(rndBytes)
            End Using
            ' Four random bytes become an unsigned integer. Taking it mod 89999 and adding 10000
            ' gives 10000 to 99998. For example, 200000 mod 89999 is 20002, so the code is 30002.
            OTP_Generated = (10000 + CInt(BitConverter.ToUInt32(rndBytes, 0) Mod 89999UI)).ToString

            Dim Client_NAME = ConfigurationManager.AppSettings.Get("Name")
            Dim Counter = ConfigurationManager.AppSettings.Get("Counter")
            Dim message1 As String
            message1 = "Generated OTP for Client " & Client_NAME & ", for Counter " & Counter & " on " & Now() & " Generated OTP " & OTP_Generated
            Cls_Send_SMS_Broadnet.FnSendSMSTJS(0, 5550100199, message1, "VELTENIX OTP")
            C_Send_Email.Fn_Send_Email_VELTENIX(1, "VELTENIX OTP", message1, "support@vendor.example")

            ' 300000 ms is five minutes, after which Timer1_Tick discards the code.
            Timer1.Interval = 300000
            Timer1.Start()
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Clearing the code makes the Save and Activate buttons ask for a new request. Stopping
        ' the timer keeps the tick from firing again.
        OTP_Generated = String.Empty
        Timer1.Stop()
    End Sub

    Private Sub T_Key1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Key1.KeyPress
        ' Character code 39 is the apostrophe. Marking it handled keeps it from being typed into
        ' the key box.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub


    Private Sub T_Key2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Key2.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub
End Class
