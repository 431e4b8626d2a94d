' A form sends one SMS body, under a chosen sender ID, either to the mobiles in Other_Contacts or
' to a single test number, through Cls_Send_SMS_Broadnet.FnSendSMSType3. The Load handler must run
' first, because it creates the shared connection, fills the sender list and shows how many
' contacts qualify. Each send button computes a new Bulk_ID and keeps it in a field. The copy step
' then uses that field to move the matching Bulk_SMS_Details rows into Z_Bulk_SMS. Query results
' are bound to DG_Temp and read back cell by cell, so that grid serves as the scratch holder for
' every lookup.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Bulk_SMS_Other_Contacts_New

    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler; every query opens and closes it around a single call, so no
    ''' method leaves it open.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Dim Mob As String
    ''' <summary>
    ''' Comma-separated list of normalized numbers for the current batch, reset after each send.
    ''' </summary>
    Dim Mobiles_String As String
    ''' <summary>
    ''' Next batch number, kept as a string; set by either send button and read afterwards by
    ''' Load_Grid.
    ''' </summary>
    Dim Bulk_ID As String


    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the body and the sender ID, allocates a new Bulk_ID, then sends to every qualifying
    ''' contact in batches and copies the log.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")


        ElseIf CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")


        Else



            ' On an empty table the max is DBNull, which reads back as "" and yields "1".
            ' Otherwise, for example, a max of 41 goes through CInt to 41 + 1 and is stored as
            ' "42".
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_Temp.DataSource = ds

            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If


            Dim PromoMessage As String
            ' Excludes only numbers of undeleted Clients, while the count shown on load also
            ' excludes Clients_List and filters by prefix, so the displayed total can differ from
            ' the number of rows scanned here.
            sql = " select distinct(Mobile) from Other_Contacts where delete_Flag='0' and Mobile not in ( select mobile from clients where delete_flag='0')  "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds0 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds0)
            con.Close()
            DG_Temp.DataSource = ds0
            Dim Total_Rows As String
            Total_Rows = DG_Temp.RowCount - 1
            Mobiles_String = ""

            Dim x As Int16 = 0
            ' The grid's last row is treated as the blank entry row, hence Count - 1; the same
            ' convention holds for every grid loop in this form.
            Do While x < DG_Temp.Rows.Count - 1

                Mob = DG_Temp.Item(0, x).Value.ToString.Trim


                Dim Valid_Mobile As Boolean = True
                ' "03123456" drops its leading 0 and becomes "9613123456", and "71234567" becomes
                ' "96171234567"; any other prefix or length is skipped without a message.
                If (Mob.StartsWith("03")) And Len(Mob) = 8 Then
                    Mob = "961" + Mob.Substring(1, 7)
                ElseIf (Mob.StartsWith("7")) And Len(Mob) = 8 Then
                    Mob = "961" + Mob
                Else
                    Valid_Mobile = False

                End If
                If Valid_Mobile Then
                    If Mobiles_String = "" Then
                        Mobiles_String = Mob
                    Else
                        Mobiles_String = Mobiles_String + "," + Mob
                    End If
                End If

                x = x + 1

                ' x counts rows scanned, not valid numbers, so a send happens every 100 rows. With
                ' 250 rows there are sends after rows 100 and 200, and the last 50 are flushed
                ' below.
                If x Mod 100 = 0 Then
                    PromoMessage = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
                    Mobiles_String = ""
                End If

            Loop

            ' Sends whatever the final partial batch collected.
            If Mobiles_String <> "" Then
                PromoMessage = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            End If

            Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")


            ' Any error while copying the log is shown to the user and the form still closes.
            Try
                Load_Grid()

            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox("The SMS log could not be copied for printing: " & ex.Message, MsgBoxStyle.Critical, "")
            End Try


        End If

        ' Also runs after a validation message, so a missing body or sender ID closes the form
        ' too.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Relies on Bulk_ID already being set by a send. It replaces Z_Bulk_SMS with that batch's
    ''' rows, each stamped with the batch row count, and then rebinds DG.
    ''' </summary>
    Public Sub Load_Grid()

        ' Clears every row, so Z_Bulk_SMS only ever holds the most recent batch.
        sql = "Delete Z_Bulk_SMS"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)

        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        ' The same count string is written into the Total column of every copied row.
        Dim total As String = DG_Temp.Item(0, 0).Value.ToString


        sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)

        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The columns are copied by position: column 0 is hidden and never copied, and columns 1
        ' to 7 map in order to the insert's Bulk_ID through Status.
        DG.DataSource = dt
        DG.Columns(0).Visible = False

        Dim x As Int16 = 0
        Do While x < DG.Rows.Count - 1


            con.Open()
            ' Each value is passed as the cell's string form, whatever its column type in
            ' Bulk_SMS_Details.
            Using cmd As New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)

                cmd.Parameters.AddWithValue("@val1", total)
                cmd.Parameters.AddWithValue("@val2", DG.Item(1, x).Value.ToString)
                cmd.Parameters.AddWithValue("@val3", DG.Item(2, x).Value.ToString)
                cmd.Parameters.AddWithValue("@val4", DG.Item(3, x).Value.ToString)
                cmd.Parameters.AddWithValue("@val5", DG.Item(4, x).Value.ToString)
                cmd.Parameters.AddWithValue("@val6", DG.Item(5, x).Value.ToString)
                cmd.Parameters.AddWithValue("@val7", DG.Item(6, x).Value.ToString)
                cmd.Parameters.AddWithValue("@val8", DG.Item(7, x).Value.ToString)
                cmd.ExecuteNonQuery()
            End Using
            con.Close()

            x = x + 1

        Loop

        ' Rebinds DG to the rows whose id is '0', which replaces the batch rows just shown.
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG.DataSource = dt2
        DG.Columns(0).Visible = False

    End Sub

    Private Sub Frm_Bulk_SMS_Other_Contacts_New_Load(sender As Object, e As EventArgs) Handles Me.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection string is the first entry in appSettings, whatever its key.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt


        ' Do...Loop Until reads row 0 before testing. With three senders, Rows.Count is 4, so rows
        ' 0 to 2 are added. With no senders, the read of the blank row throws and the empty Catch
        ' leaves the list empty.
        Try
            Dim x As Integer = 0

            Do


                CB_Sender_ID.Items.Add(DG_Temp.Item(0, x).Value.ToString)

                x = x + 1

            Loop Until x = DG_Temp.Rows.Count - 1


        Catch ex As Exception

        End Try

        ' Counts distinct numbers that start with 03, 7, 9 or 8 and appear in neither undeleted
        ' Clients nor undeleted Clients_List.
        sql = " select distinct (Mobile) from Other_Contacts where ( mobile like '03%' or mobile like '7%' or mobile like '9%' or mobile like '8%') and   mobile not in (select distinct (mobile) from Clients where delete_Flag='0'   Union all select distinct (Mobile) from Clients_List where delete_Flag='0' ) "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG_Temp.DataSource = ds

        ' A RowCount of 1 means only the blank entry row is present, so the total is 0.
        If DG_Temp.RowCount <> 1 Then
            T_Total_Clients.Text = DG_Temp.RowCount - 1
        Else
            T_Total_Clients.Text = "0"

        End If


    End Sub

    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress
        ' At 160 or more characters, every key except backspace (code 8) is blocked. Below that,
        ' only the ampersand (code 38) is blocked.
        If 160 <= Len(T_SMS_Body.Text) And Not Asc(e.KeyChar) = 8 Then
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

    ''' <summary>
    ''' Sends the body to the single test number under a fresh Bulk_ID, then copies that batch into
    ''' Z_Bulk_SMS inline, using the same steps as Load_Grid.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim PromoMessage As String

        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")

        ElseIf T_Test_Mobile.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Test Mobile Number is mandatory", MsgBoxStyle.Information, "")

        ElseIf CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")

        Else

            sql = " select max(Bulk_ID) from Bulk_SMS_Details "

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_Temp.DataSource = ds

            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If




            Mob = T_Test_Mobile.Text


            ' Unlike the bulk path, any 8-digit entry not starting with "03" gets 961 prepended,
            ' so "81234567" becomes "96181234567". Any other length shows a message and sends
            ' nothing.
            If (Mob.StartsWith("03")) And Mob.Length = 8 Then
                Mob = "961" + Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" + Mob
            Else
                Cls_Other_Functions.LocalizedMsgBox("Invalid Mobile Number entered")
                Mob = ""

            End If
            Mobiles_String = Mob

            If Mobiles_String <> "" Then
                PromoMessage = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
                Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")


                sql = "Delete Z_Bulk_SMS"
                cmd = New SqlCommand(sql, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)

                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                DG_Temp.DataSource = dt1
                Dim total As String = DG_Temp.Item(0, 0).Value.ToString


                sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)

                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG.DataSource = dt
                DG.Columns(0).Visible = False

                Dim x As Int16 = 0
                ' This loop runs at least once, so it reads row 0 even when the batch has no
                ' detail rows; in that case the read of the blank row throws, and no Try surrounds
                ' it here.
                Do


                    con.Open()
                    Using cmd As New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)

                        cmd.Parameters.AddWithValue("@val1", total)
                        cmd.Parameters.AddWithValue("@val2", DG.Item(1, x).Value.ToString)
                        cmd.Parameters.AddWithValue("@val3", DG.Item(2, x).Value.ToString)
                        cmd.Parameters.AddWithValue("@val4", DG.Item(3, x).Value.ToString)
                        cmd.Parameters.AddWithValue("@val5", DG.Item(4, x).Value.ToString)
                        cmd.Parameters.AddWithValue("@val6", DG.Item(5, x).Value.ToString)
                        cmd.Parameters.AddWithValue("@val7", DG.Item(6, x).Value.ToString)
                        cmd.Parameters.AddWithValue("@val8", DG.Item(7, x).Value.ToString)
                        cmd.ExecuteNonQuery()
                    End Using
                    con.Close()

                    x = x + 1

                Loop Until x = DG.Rows.Count - 1

                ' The test number is cleared only when a send actually took place.
                T_Test_Mobile.Clear()

            End If

        End If



    End Sub

    Private Sub T_Test_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Test_Mobile.KeyPress
        ' Only digits and backspace get through.
        If (Char.IsNumber(e.KeyChar)) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged
        ' The count is shown before truncation. The reassignment below raises this handler again,
        ' which then shows 160.
        T_Count.Text = T_SMS_Body.Text.Length


        ' Covers pasted text, which bypasses the KeyPress limit, by cutting the body to its first
        ' 160 characters.
        If 160 <= Len(T_SMS_Body.Text) Then
            T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 160)
        End If
    End Sub
End Class
