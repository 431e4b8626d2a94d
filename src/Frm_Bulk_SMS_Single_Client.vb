' Sends one SMS to a single mobile number through Cls_Send_SMS_Broadnet. On load, sender IDs from
' Setup_Sender_Id fill CB_Sender_ID, and three message templates are read from Frm_Main; the radio
' buttons copy one of them into T_SMS_Body. On send, the next Bulk_ID is worked out from
' Bulk_SMS_Details, the number is converted to the 961 form and the message may get a greeting
' before it is dispatched. Every query shares the con field, which is opened and closed around
' each call. Load_Grid copies the Bulk_SMS_Details rows of the current Bulk_ID into Z_Bulk_SMS.
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class Frm_Bulk_SMS_Single_Client
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    Dim Bulk_ID As String
    Dim SMS1 As String
    Dim SMS2 As String
    Dim SMS3 As String


    Private Sub Frm_Bulk_SMS_Single_Client_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection

        ' The connection string is taken by position, as the first appSettings entry, so the order
        ' of entries in the config file decides which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)


        ' The templates are read once, when the form loads; RB_CHECK copies these stored values
        ' into the body box.
        SMS1 = Frm_Main.SMS1
        SMS2 = Frm_Main.SMS2
        SMS3 = Frm_Main.SMS3

        RB_SMS1.Text = Frm_Main.SMS1_Name
        RB_SMS2.Text = Frm_Main.SMS2_Name
        RB_SMS3.Text = Frm_Main.SMS3_Name
        sql = " select Sender_Id FROM Setup_Sender_Id "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)


        Dim table As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        con.Close()

        DG_Temp.DataSource = table
        ' The post-test loop stops when j reaches Rows.Count - 1. With 3 grid rows it adds rows 0
        ' and 1, then stops at j = 2. With 1 row it adds row 0, j becomes 1 and never equals 0, so
        ' the next read fails and the empty Catch ends the loop.
        Try
            Dim j As Integer
            j = 0
            Do
                CB_Sender_ID.Items.Add(DG_Temp.Item(0, j).Value.ToString)
                j = j + 1
            Loop Until j = DG_Temp.Rows.Count - 1

        Catch
        End Try
        ' When exactly one sender ID exists it is preselected, so the user need not choose it.
        If table.Rows.Count = 1 Then
            CB_Sender_ID.Text = DG_Temp.Item(0, 0).Value.ToString
        End If

    End Sub

    ''' <summary>
    ''' Bulk_ID must already be set, as it is by the send click. Z_Bulk_SMS is emptied first, so it
    ''' only ever holds the rows of one batch, each stamped with the batch's row count as Total.
    ''' </summary>
    Sub Load_Grid()
        sql = "Delete Z_Bulk_SMS"
        cmd = New SqlCommand(sql, con)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        sql = "select Count(*) from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)

        adp = New SqlDataAdapter(cmd)


        Dim table As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        con.Close()

        DG_Temp.DataSource = table
        Dim sms_Total As String
        sms_Total = DG_Temp.Item(0, 0).Value.ToString


        sql = "select * from Bulk_SMS_Details where  Bulk_ID=@Bulk_ID"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)

        adp = New SqlDataAdapter(cmd)


        Dim table1 As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table1)
        con.Close()

        DG.DataSource = table1
        DG.Columns(0).Visible = False
        Dim x As Short
        x = 0
        ' The same post-test bound applies here: rows 0 to Rows.Count - 2 are copied. Grid columns
        ' 1 to 7 are read by position and mapped onto Bulk_ID through Status, so the column order
        ' of Bulk_SMS_Details must match this list.
        Do
            con.Open()
            Using cmd As New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)
                cmd.Parameters.AddWithValue("@val1", sms_Total)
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

        ' Binding the result for id '0' clears the grid but keeps its column layout, so Columns(0)
        ' still exists to be hidden below.
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim table12 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table12)
        con.Close()
        DG.DataSource = table12


        DG.Columns(0).Visible = False
    End Sub


    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()

    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        ' All typing is discarded, so a sender ID can only come from the list.
        e.Handled = True
    End Sub

    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress
        ' At 160 characters only backspace (code 8) is still accepted. Code 38, the ampersand, is
        ' always rejected.
        If Len(T_SMS_Body.Text) >= 160 And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = 38 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged

        ' When the greeting option is on, the body is cut to 120 characters instead of 160, which
        ' leaves room for the "Dear name, " prefix added at send time.
        T_Count.Text = T_SMS_Body.Text.Length
        If CB_SMS_Client_Name.Checked = False Then
            If Len(T_SMS_Body.Text) >= 160 Then
                T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 160)
                Exit Sub
            End If
        Else
            If Len(T_SMS_Body.Text) >= 120 Then
                T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 120)
                Exit Sub
            End If
        End If

    End Sub

    Private Sub T_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile.KeyPress

        ' Only digits and backspace reach the box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            '-- Backspace key is pressing
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub RB_SMS1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_SMS1.CheckedChanged
        RB_CHECK()

    End Sub
    ''' <summary>
    ''' If no radio button is checked, as after a send, the body is left untouched.
    ''' </summary>
    Sub RB_CHECK()
        If RB_SMS1.Checked = True Then
            T_SMS_Body.Text = SMS1
        ElseIf RB_SMS2.Checked = True Then
            T_SMS_Body.Text = SMS2

        ElseIf RB_SMS3.Checked = True Then
            T_SMS_Body.Text = SMS3

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Send.Click
        If T_SMS_Body.Text = "" Then
            LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Sender_ID.Text = "" Then
            LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Hiding Send blocks repeat clicks. It comes back only when the number is invalid or
        ' BP_Refresh is clicked.
        B_Send.Visible = False
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)


        Dim table As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        con.Close()


        DG_Temp.DataSource = table

        ' On an empty table MAX returns DBNull, whose ToString gives "", so the first batch gets
        ' 1. Otherwise a stored maximum of 41 gives 42.
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"

        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        Mob = T_Mobile.Text

        ' For example, "03123456" becomes "961" & "3123456" = "9613123456", losing its leading
        ' zero, and "71123456" becomes "96171123456". Numbers longer than 8 digits pass unchanged,
        ' and so do shorter ones, which are rejected below.
        If Mob.StartsWith("03") And Mob.Length = 8 Then
            Mob = "961" & Mob.Substring(1, 7)
        ElseIf Mob.Length = 8 Then
            Mob = "961" & Mob
        ElseIf Mob.Length > 8 Then

            Mob = Mob
        End If
        Dim SMS_Text As String = T_SMS_Body.Text
        If CB_SMS_Client_Name.Checked = True Then

            ' For example, the name "Sam" with body "Hi" gives "Dear Sam, Hi".
            SMS_Text = "Dear " & T_Name.Text & ", " & T_SMS_Body.Text


        End If
        Dim Send_Result As String
        ' Numbers starting with "961" go through FnSendSMSType3, and other numbers longer than 8
        ' digits go through the international call. A number shorter than 8 digits matches neither
        ' branch, so the user is told, nothing is sent and the form is kept.
        If Mob.ToString.StartsWith("961") Then
            Send_Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mob, SMS_Text, CB_Sender_ID.Text)
        ElseIf Mob.Length > 8 Then
            Send_Result = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mob, SMS_Text, CB_Sender_ID.Text)

        Else
            LocalizedMsgBox("Invalid Mobile Number entered", MsgBoxStyle.Information, "")
            B_Send.Visible = True
            Exit Sub
        End If
        LocalizedMsgBox("SMS Sending in Progress...Press Ok and Wait", MsgBoxStyle.Information, "")

        ' Unchecking all three buttons runs RB_CHECK with nothing checked, so the body is cleared
        ' explicitly afterwards.
        RB_SMS1.Checked = False
        RB_SMS2.Checked = False
        RB_SMS3.Checked = False
        T_Mobile.Clear()
        T_Name.Clear()
        T_SMS_Body.Clear()
        BP_Lookup.Focus()


    End Sub

    Private Sub CB_Sender_ID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Sender_ID.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Refresh only brings back the Send button hidden by the send click.
    ''' </summary>
    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        B_Send.Visible = True
    End Sub

    Private Sub RB_SMS2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_SMS2.CheckedChanged
        RB_CHECK()

    End Sub

    Private Sub RB_SMS3_CheckedChanged(sender As Object, e As EventArgs) Handles RB_SMS3.CheckedChanged
        RB_CHECK()

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_Lookup.Click

        ' Receiver is set before the lookup form is shown. Show is non-modal, so this handler
        ' returns at once.
        Frm_LookUp.Receiver = "Single SMS"
        Frm_LookUp.Show()
    End Sub
End Class
