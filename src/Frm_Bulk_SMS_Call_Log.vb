' Sends a typed SMS body either to every phone number in tap_log that is not an active client or
' to a single test number, and then copies the saved send results into Z_Bulk_SMS. The Load
' handler must run first: it creates the shared connection con, fills the sender list and shows
' the number of matching phone numbers. Each send takes a new batch number, one above the largest
' Bulk_ID in Bulk_SMS_Details, and hands it with comma-joined numbers to FnSendSMSType3. The bulk
' path then calls Load_Grid, which reads the rows stored for that batch back through the DG grid
' into Z_Bulk_SMS.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Bulk_SMS_Call_Log
    Dim sql As String
    ''' <summary>
    ''' Shared by every handler and opened and closed around each command; it is only assigned in
    ''' the Load handler, so no query can run before that.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim sender As Integer
    Dim Mob As String
    Private Mobiles_String As String
    ''' <summary>
    ''' Set by each send button and read later by Load_Grid, so the number must be set before
    ''' Load_Grid is called.
    ''' </summary>
    Dim Bulk_ID As String

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The body and a sender must both be chosen before a batch number is taken or anything is
        ' sent.
        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", vbInformation + vbOKOnly, "")
            Exit Sub
        End If
        If CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", vbInformation + vbOKOnly, "")
            Exit Sub
        End If
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG_Temp.DataSource = DT1
        ' With no rows, MAX returns NULL and its text is empty, so the first batch becomes 1;
        ' otherwise a largest value of 41 gives 42.
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        ' Keeps distinct numbers with the listed prefixes and drops any number that appears on a
        ' Clients row with delete_Flag '0'.
        sql = " select distinct (Mobile) from tap_log where " &
           "( mobile like '00961%' or mobile like '03%' " &
           "or mobile like '7%' or mobile like '9%' " &
           "or mobile like '8%') " &
           "and mobile not in (select distinct (mobile) from Clients where delete_Flag='0'    ) "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim res As String
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Temp.DataSource = DT
        Dim temp As String = DG_Temp.RowCount - 1
        Dim x As Integer = 0
        Mobiles_String = ""
        ' Rows are read up to Rows.Count - 1, so the grid's last row is not visited.
        Do While x < DG_Temp.Rows.Count - 1
            Mob = DG_Temp.Item(0, x).Value.ToString.Trim
            ' Normalises to a 961 prefix: "03123456" becomes "9613123456", "0096170123456" becomes
            ' "96170123456" and "70123456" becomes "96170123456". Any other 8-character number
            ' starting with 0, and any other length, is skipped through label 1000.
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" & Mob.Substring(1, 7)
            ElseIf Mob.StartsWith("00961") And Mob.Length > 10 Then
                Mob = "961" & Mob.Substring(5)
            ElseIf Mob.StartsWith("0") And Mob.Length = 8 Then
                GoTo 1000
            ElseIf Mob.Length = 8 Then
                Mob = "961" & Mob
            Else
                GoTo 1000
            End If
            If Mobiles_String = "" Then
                Mobiles_String = Mob
            Else
                Mobiles_String = Mobiles_String & "," & Mob
            End If
1000:
            x = x + 1
            ' Counts every row read, including skipped ones, so a send happens after each 100
            ' rows. The comma list is then reset, and a batch may hold fewer than 100 numbers.
            If x Mod 100 = 0 Then
                res = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
                Mobiles_String = ""
            End If
        Loop
        ' The status message and Load_Grid run only when numbers remain after the last full
        ' hundred. If the list is empty at this point, the form closes without refreshing
        ' Z_Bulk_SMS.
        If Not Mobiles_String = "" Then
            res = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", vbInformation + vbOKOnly, "")
            Load_Grid()
        End If

        Close()
    End Sub

    ''' <summary>
    ''' Empties Z_Bulk_SMS and counts the Bulk_SMS_Details rows for the current Bulk_ID. It then
    ''' inserts one Z_Bulk_SMS row per detail row, with that count stored as Total on each row.
    ''' </summary>
    Public Sub Load_Grid()
        sql = "Delete Z_Bulk_SMS"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
        adp = New SqlDataAdapter(cmd)
        Dim DT0 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT0)
        con.Close()
        DG_Temp.DataSource = DT0
        ' The count is kept as text and repeated on every inserted row.
        Dim Total As String = DG_Temp.Item(0, 0).Value.ToString
        sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG.DataSource = DT
        ' The first column of the result is hidden. Grid columns 1 to 7 are read below as the
        ' batch, date, sender, mobile, body, response code and status.
        DG.Columns(0).Visible = False
        Dim x As Short = 0
        Dim DT1 As DataTable
        ' Do...Loop Until runs the body before testing, so row 0 is always read. The connection is
        ' opened for each row, and the Finally block closes it even when an insert fails.
        Do
            con.Open()
            Try
            Using insertCmd As New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) " &
                                           "VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)

                insertCmd.Parameters.AddWithValue("@val1", Total)
                insertCmd.Parameters.AddWithValue("@val2", DG.Item(1, x).Value.ToString)
                insertCmd.Parameters.AddWithValue("@val3", DG.Item(2, x).Value.ToString)
                insertCmd.Parameters.AddWithValue("@val4", DG.Item(3, x).Value.ToString)
                insertCmd.Parameters.AddWithValue("@val5", DG.Item(4, x).Value.ToString)
                insertCmd.Parameters.AddWithValue("@val6", DG.Item(5, x).Value.ToString)
                insertCmd.Parameters.AddWithValue("@val7", DG.Item(6, x).Value.ToString)
                insertCmd.Parameters.AddWithValue("@val8", DG.Item(7, x).Value.ToString)
                insertCmd.ExecuteNonQuery()
            End Using
            Finally
                con.Close()
            End Try
            x = x + 1
        Loop Until x = DG.Rows.Count - 1
        ' Rebinds DG to the detail rows whose id is '0' after the copy, replacing the batch rows
        ' it showed.
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        DT1 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG.DataSource = DT1
        DG.Columns(0).Visible = False
        ' Closes the form itself, so the later Close in the bulk send button acts on an already
        ' closing form.
        Close()
    End Sub

    Private Sub Frm_Bulk_SMS_Call_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, My.Forms.Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Uses the first appSettings entry as the connection string, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT0 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT0)
        con.Close()
        DG_Temp.DataSource = DT0
        Dim DT1 As DataTable
        ' The empty Catch hides any error raised while reading sender rows, so the combo box keeps
        ' whatever was added before the error.
        Try
            Dim x As Integer = 0
            Do
                CB_Sender_ID.Items.Add(DG_Temp.Item(0, x).Value.ToString)
                x = x + 1
            Loop Until x = DG_Temp.Rows.Count - 1
        Catch

        End Try
        ' Same prefix filter as the bulk send but without the Clients exclusion, so the total
        ' shown can be larger than the number of recipients.
        sql = " select distinct (Mobile) from tap_log where " &
           "( mobile like '00961%' or mobile like '03%' " &
           "or mobile like '7%' or mobile like '9%' " &
           "or mobile like '8%') " &
           " "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        DT1 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG_Temp.DataSource = DT1
        ' Subtracts one from the grid row count, in the same way the loops stop one row short.
        T_Total_Clients.Text = (DG_Temp.RowCount - 1)
    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        ' Rejects every typed key, so a sender can only be picked from the list.
        e.Handled = True
    End Sub

    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress
        ' Once the body reaches 160 characters, only backspace (code 8) is accepted. The ampersand
        ' (code 38) is always rejected, even below the limit.
        If Len(T_SMS_Body.Text) >= 160 And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        Else
            e.Handled = False
            If Asc(e.KeyChar) = 38 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If
    End Sub

    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged
        T_Count.Text = T_SMS_Body.Text.Length
        ' Truncates to 160 characters as well, which also covers text that is pasted and so never
        ' passes through KeyPress. The counter is updated before the cut, so after a 170-character
        ' paste it shows 170.
        If Not Len(T_SMS_Body.Text) < 160 Then
            T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 160)
        End If
    End Sub

    ''' <summary>
    ''' Sends the body to the one number in the test box as a batch of its own, then refreshes
    ''' Z_Bulk_SMS in the same way as Load_Grid. The form stays open, and the number box is cleared
    ''' afterwards.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", vbInformation + vbOKOnly, "")
            Exit Sub
        End If
        If T_Test_Mobile.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Test Mobile Number is mandatory", vbInformation + vbOKOnly, "")
            Exit Sub
        End If
        If CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", vbInformation + vbOKOnly, "")
            Exit Sub
        End If
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG_Temp.DataSource = DT1
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        Mob = T_Test_Mobile.Text
        ' Handles fewer input forms than the bulk path: "03123456" becomes "9613123456", and any
        ' other 8-digit entry such as "01234567" is only prefixed, giving "96101234567". Entries
        ' of any other length are refused.
        If Mob.StartsWith("03") And Mob.Length = 8 Then
            Mob = "961" & Mob.Substring(1, 7)
        ElseIf Mob.Length = 8 Then
            Mob = "961" & Mob
        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Mobile Number entered")
            Exit Sub
        End If
        Mobiles_String = Mob

        ' Always true at this point, because a number was assigned above or the method had already
        ' exited.
        If Not Mobiles_String = "" Then
            Dim y As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", vbInformation + vbOKOnly, "")

            sql = "Delete Z_Bulk_SMS"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT0 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT0)
            con.Close()
            DG_Temp.DataSource = DT0
            Dim Total As String = DG_Temp.Item(0, 0).Value.ToString
            sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG.DataSource = DT
            DG.Columns(0).Visible = False
            Dim x As Short = 0
            ' Unlike Load_Grid, this copy loop has no Try/Finally, so a failed insert leaves con
            ' open and ends the handler. It also leaves DG showing the batch rows.
            Do
                con.Open()
                Using insertCmd As New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) " &
                                               "VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)

                    insertCmd.Parameters.AddWithValue("@val1", Total)
                    insertCmd.Parameters.AddWithValue("@val2", DG.Item(1, x).Value.ToString)
                    insertCmd.Parameters.AddWithValue("@val3", DG.Item(2, x).Value.ToString)
                    insertCmd.Parameters.AddWithValue("@val4", DG.Item(3, x).Value.ToString)
                    insertCmd.Parameters.AddWithValue("@val5", DG.Item(4, x).Value.ToString)
                    insertCmd.Parameters.AddWithValue("@val6", DG.Item(5, x).Value.ToString)
                    insertCmd.Parameters.AddWithValue("@val7", DG.Item(6, x).Value.ToString)
                    insertCmd.Parameters.AddWithValue("@val8", DG.Item(7, x).Value.ToString)
                    insertCmd.ExecuteNonQuery()
                End Using
                con.Close()
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
            T_Test_Mobile.Clear()
        End If
    End Sub

    Private Sub T_Test_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Test_Mobile.KeyPress
        ' Accepts characters that Char.IsNumber treats as numeric, plus backspace, so letters and
        ' symbols cannot be typed.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

End Class
