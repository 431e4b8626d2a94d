' Sends birthday greetings by SMS to clients whose date of birth falls on a chosen day, then
' records the batch for later display. Loading the form fills the sender-ID list and the default
' template. Button2 loads the matching clients into DG_Clients, and Button1 sends one message per
' valid mobile number under a new batch number. Load_Grid then copies that batch's detail rows
' into Z_Bulk_SMS. All queries share the form-level connection, which each step opens and closes
' around its own query.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Bulk_SMS_Birthday_New
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' This field hides the event handlers' sender parameter and is not read in the shown code.
    ''' </summary>
    Dim sender As Integer
    ''' <summary>
    ''' Bulk_ID is set in Button1_Click and must be set before Load_Grid runs, because Load_Grid
    ''' filters on it.
    ''' </summary>
    Dim Mob, Mobiles_String, Bulk_ID As String

    Private Sub Frm_Bulk_SMS_Birthday_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry by position, so the
        ' order of entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)


        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_2)
        con.Close()
        DG_Temp.DataSource = dt_2


        ' The loop stops before the grid's final row, which is the blank new-row. If the table is
        ' empty, reading that blank row throws, and the empty Catch ends the loop with no items
        ' added.
        Try
            Dim i As Integer = 0
            Do
                CB_Sender_ID.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try


        ' A single sender ID is preselected so the mandatory-sender check passes without the user
        ' picking one.
        If dt_2.Rows.Count = 1 Then CB_Sender_ID.Text = DG_Temp.Item(0, 0).Value.ToString


        If Frm_Main.Bday_SMS_Template.Trim <> "" Then T_SMS_Body_2.Text = Frm_Main.Bday_SMS_Template.Trim


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A row count of one means only the grid's blank new-row is present, so no clients were
        ' loaded.
        If DG_Clients.RowCount = 1 Then
            Cls_Other_Functions.LocalizedMsgBox("No Client were loaded", MsgBoxStyle.Information, "")
            Exit Sub

        ElseIf T_SMS_Body_1.Text = "" Or T_SMS_Body_2.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        Else

            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_2)
            con.Close()
            DG_Temp.DataSource = dt_2

            ' On an empty table, MAX returns NULL, whose string form is empty. That gives batch 1;
            ' otherwise, for example, a maximum of 41 gives batch 42.
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If

            Dim content_returned As String
            Dim index As Short = 0
            Do
                Mob = DG_Clients.Item(0, index).Value.ToString.Trim

                ' Only 8-character numbers are kept. For example, "03123456" drops its leading
                ' zero to become "9613123456", and "71123456" becomes "96171123456". Any other
                ' length jumps to Skip and is not sent.
                If Mob.StartsWith("03") And Mob.Length = 8 Then
                    Mob = "961" & Mob.Substring(1, 7)
                ElseIf Mob.Length = 8 Then
                    Mob = "961" & Mob
                Else
                    GoTo Skip
                End If


                If Mobiles_String = "" Then
                    Mobiles_String = Mob
                Else
                    Mobiles_String = Mobiles_String & "," & Mob
                End If

                ' Column 1 holds the name, matching the Mobile,Name order of the query in
                ' Button2_Click.
                Dim name As String = DG_Clients.Item(1, index).Value.ToString.Trim

                If name = "" Then name = "Valuable Customer"

                ' Each client gets a personalised text of the form Body1 + space + name + comma +
                ' Body2. The number is sent on its own because Mobiles_String is cleared after
                ' every send.
                If Mobiles_String.StartsWith("961") = True Then
                    content_returned = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body_1.Text & " " & name & ", " & T_SMS_Body_2.Text, CB_Sender_ID.Text)
                ElseIf Mobiles_String.Length > 8 Then
                    content_returned = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobiles_String, T_SMS_Body_1.Text & " " & name & ", " & T_SMS_Body_2.Text, CB_Sender_ID.Text)
                End If


                Mobiles_String = ""
Skip:

                index = index + 1
            Loop Until index = DG_Clients.Rows.Count - 1


            ' This message is shown only after the loop has gone through every client.
            Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")
            Load_Grid()
            Me.Close()
        End If

    End Sub


    Sub Load_Grid()
        ' Z_Bulk_SMS is emptied first, so it only ever holds the rows of the current batch.
        sql = "Delete Z_Bulk_SMS"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@bulk_id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@bulk_id", Bulk_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt_3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_3)
        con.Close()
        DG_Temp.DataSource = dt_3

        ' The batch's row count is copied into the Total column of every row inserted below.
        Dim total As String = DG_Temp.Item(0, 0).Value.ToString


        sql = "select * from Bulk_SMS_Details where  Bulk_ID=@bulk_id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@bulk_id", Bulk_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt_2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_2)
        con.Close()
        DG.DataSource = dt_2
        DG.Columns(0).Visible = False


        Dim x As Short = 0
        ' Like the other loops, this stops before the grid's blank last row. Columns 1 to 7 are
        ' copied in order into Bulk_ID through Status, and column 0 is hidden and not copied.
        Do While x < DG.Rows.Count - 1
            con.Open()
            Try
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
            Finally
                con.Close()
            End Try
            x = x + 1
        Loop

        ' This query filters on id '0' to rebind DG so that it shows no batch rows, leaving the
        ' copied data only in Z_Bulk_SMS.
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_1)
        con.Close()
        DG.DataSource = dt_1
        DG.Columns(0).Visible = False

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        ' Every keystroke is swallowed, so a sender ID can only be chosen from the list.
        e.Handled = True
    End Sub

    Private Sub T_SMS_Body_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body_1.KeyPress
        ' Code 39, the apostrophe, is blocked in the first body box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The year is ignored: any client born on the same month and day as DTP_From matches,
        ' provided delete_Flag is '0' and bday_Flag is '1'.
        sql = " select Mobile,Name from Clients where delete_Flag='0' 
            and Month(DOB) = @month and  Day(DOB)= @day 
            and bday_Flag='1' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@month", CDate(DTP_From.Text).Month)
        cmd.Parameters.AddWithValue("@day", CDate(DTP_From.Text).Day)
        adp = New SqlDataAdapter(cmd)
        Dim dt_2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_2)
        con.Close()
        DG_Clients.DataSource = dt_2
    End Sub

    Private Sub T_SMS_Body_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body_2.KeyPress
        ' Typing stops at 120 characters, though Backspace still works. Below that limit, code 38
        ' (the ampersand) is still blocked.
        If Len(T_SMS_Body_2.Text) >= 120 And Not Asc(e.KeyChar) = Keys.Back Then
            e.Handled = True
        Else
            e.Handled = False
            If Asc(e.KeyChar) = 38 Then e.Handled = True Else e.Handled = False
        End If

    End Sub

    Private Sub T_SMS_Body_2_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body_2.TextChanged
        T_Count.Text = T_SMS_Body_2.Text.Length
        ' Pasted text can get past the KeyPress limit, so it is cut back to its first 120
        ' characters here. T_Count is set before the cut, so it briefly shows the longer length.
        If Not Len(T_SMS_Body_2.Text) < 120 Then
            T_SMS_Body_2.Text = T_SMS_Body_2.Text.Substring(0, 120)
        End If
    End Sub
End Class
