' Builds a report of client anniversaries that fall in a month-and-day window and sends messages
' to the clients found. Load fills the sender-ID and anniversary-type combo boxes through the
' hidden grid DG_Temp. Button2 queries Clients joined with Client_Anniversary_List into DG. The
' SMS and WhatsApp actions read mobile numbers from DG, while the email action runs its own query
' through Calculate_Clients into DG_Temp1. The form-level fields sql, con, cmd and adp are reused
' by every query, so each handler rebuilds the command before opening the shared connection.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Clients_Anniversary

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private sender As Integer
    Dim Mob, Mobiles_String, SMS_Body As String
    Dim MMobile As String
    Dim Bulk_ID As String
    ''' <summary>
    ''' Row index for the bulk SMS loop. It starts at 0 and is advanced only by Button1_Click_3, so
    ''' it carries its value across clicks on the same form instance.
    ''' </summary>
    Dim Count As Integer = 0
    Public Email
    Dim OpenFileDialog1 As New OpenFileDialog

    Private Sub Frm_Reports_Clients_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' to deny clients of having  ' as part of their name
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Frm_Reports_Clients_Anniversary_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        Call ControlCustomizer.LayoutConfigFromMain(Me)

        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The connection string is the first entry in appSettings, so reordering the config file
        ' changes which setting is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        P_SMS.Visible = True


        'Fill up Sender ID Combo Box
        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt22 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt22)
        con.Close()
        ' DG_Temp is only a staging grid. Each combo box is filled by reading its column 0 row by
        ' row.
        DG_Temp.DataSource = dt22
        Try
            Dim i As Integer = 0
            ' Reads rows 0 up to Rows.Count - 2. If the index runs past the last row, the
            ' exception is absorbed by the empty Catch, which simply ends the fill.
            Do
                ' Do this at least once, and keep doing it until program says stop
                Me.CB_Sender_ID.Items.Add(DG_Temp(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count() - 1 ' Stop when this is true 
        Catch
        End Try
        'Fill up Anniversary Types  Combo Box
        sql = " select Distinct(Type) FROM client_anniversary_list where delete_flag=0 "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Try
            Dim i As Integer = 0
            Do
                ' Do this at least once, and keep doing it until program says stop
                Me.CB_Anniversary_Type.Items.Add(DG_Temp(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count() - 1 ' Stop when this is true 
        Catch
        End Try


    End Sub


    Private Sub CB_Send_SMS_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Send_SMS.CheckedChanged
        If CB_Send_SMS.Checked = True Then
            P_SMS.Visible = True
        Else
            P_SMS.Visible = False
        End If
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            ' Client995 = "1" selects the statement form variant that also needs the gold account
            ' from column 7. Otherwise only columns 1, 2 and 6 are passed. Any failure, including
            ' no selected row, shows the selection message.
            If Frm_Main.Client995 = "1" Then
                Frm_Accounts_Client_Statement_995.Receiver = "Clients Report"
                Frm_Accounts_Client_Statement_995.T_Client_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement_995.T_NAME.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement_995.T_Account.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement_995.T_Account_995.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement_995.Show()
            Else
                Frm_Accounts_Client_Statement.Receiver = "Clients Report"
                Frm_Accounts_Client_Statement.T_Client_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement.T_NAME.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement.T_Account.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Statement.Show()
            End If
        Catch
            Call Cls_Other_Functions.LocalizedMsgBox("Client Row must be selected")
        End Try
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Try
            If DG.Item("Instagram", DG.SelectedRows(0).Index).Value.ToString <> "" Then
                If DG.Item("Instagram", DG.SelectedRows(0).Index).Value.ToString.StartsWith("https://www.instagram.com/") Then
                    Dim url2 As String = DG.Item("Instagram", DG.SelectedRows(0).Index).Value.ToString
                    System.Diagnostics.Process.Start(url2)
                Else
                    Dim ss As String = DG.Item("Instagram", DG.SelectedRows(0).Index).Value.ToString
                    Dim url1 As String = "https://www.instagram.com/" & ss & ""
                    System.Diagnostics.Process.Start(url1)
                End If
            Else
                Call Cls_Other_Functions.LocalizedMsgBox("Instagram Address is not saved for " & DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
            End If
        Catch
        End Try
    End Sub

    Private Sub CB_SEND_EMAIL_CheckedChanged(sender As Object, e As EventArgs) Handles CB_SEND_EMAIL.CheckedChanged
        If CB_SEND_EMAIL.Checked = True Then
            P_Email.Visible = True
        Else
            P_Email.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Collects the distinct email addresses of non-deleted clients that contain "@" into DG_Temp1.
    ''' It applies the same name/mobile and anniversary-type filters as Button2, but not the date
    ''' window.
    ''' </summary>
    Public Sub Calculate_Clients()
        sql = " select distinct (email) " &
            " from CLIENTS where  
delete_flag='0' and email like '%@%'  "


        If T_LookUp.Text <> "" Then
            sql &= " And (name Like @LookUp  or Mobile like  @LookUp)  "
        End If
        If CB_Anniversary_Type.Text <> "" Then
            sql &= " And ID In (select CA.C_ID from Client_Anniversary_List CA where CA.Type Like @Type)  "
        End If
        cmd = New SqlCommand(sql, con)
        ' Both filters are wrapped in % so they match any substring, for example "sam" matches
        ' "Samir" and "Osama".
        If T_LookUp.Text <> "" Then cmd.Parameters.AddWithValue("@LookUp", "%" & T_LookUp.Text & "%")
        If CB_Anniversary_Type.Text <> "" Then cmd.Parameters.AddWithValue("@Type", "%" & CB_Anniversary_Type.Text & "%")
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp1.DataSource = dt2
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If T_EMAIL_BODY.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("EMAIL Body is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_EMAIL_SUBJECT.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Email Subject is mandatory", MsgBoxStyle.Information, "")
        Else
            ' The recipient list is recomputed here, so it reflects the current filter boxes
            ' rather than the rows shown in DG.
            Call Calculate_Clients()
            Dim E_Subject As String = T_EMAIL_SUBJECT.Text
            Dim E_Body As String = T_EMAIL_BODY.Text
            Dim i As Int16 = 0
            ' With one row or fewer nothing is sent. Otherwise rows 0 through Rows.Count - 2 are
            ' mailed, one call per address.
            If DG_Temp1.Rows.Count > 1 Then
                Do

                    Email = DG_Temp1.Item(0, i).Value.ToString.Trim
                    ' An empty T_Directory means no file was chosen in B_Browse, so the
                    ' attachment-free send is used.
                    If T_Directory.Text = "" Then
                        'If attachement file is not found
                        C_Send_Email.Fn_Send_Email_No_Attachment("0", E_Subject, E_Body, Email)
                    Else
                        C_Send_Email.Fn_Send_Email("0", E_Subject, E_Body, T_Directory.Text, Email)
                    End If
                    i = i + 1
                Loop Until i = DG_Temp1.Rows.Count() - 1 ' Stop when this is true 
            End If
            Call Cls_Other_Functions.LocalizedMsgBox("Email Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")
            T_EMAIL_BODY.Clear()
            CB_SEND_EMAIL.Checked = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CB_SMS.CheckedChanged
        ' Runs on both checking and unchecking, so either action overwrites any typed SMS body
        ' with the template from Frm_Main.
        T_SMS_Body.Text = Frm_Main.Client_Report_SMS_Template
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Dim MOB_Number As String
        If DG.Item("Mobile", DG.SelectedRows(0).Index).Value.ToString <> "" And T_SMS_Body.Text <> "" Then
            MOB_Number = DG.Item("Mobile", DG.SelectedRows(0).Index).Value.ToString
            ' A local number starting with "03" loses its leading 0 before "961" is prepended. For
            ' example, "03123456" becomes "9613123456", while another 8-digit number such as
            ' "71123456" becomes "96171123456". Numbers of any other length open nothing.
            If MOB_Number.StartsWith("03") And MOB_Number.Length = 8 Then
                MOB_Number = "961" & MOB_Number.Substring(1, 7)
                Dim url As String = "https://api.whatsapp.com/send?phone=" & MOB_Number & "&text=" & Uri.EscapeDataString(T_SMS_Body.Text)
                System.Diagnostics.Process.Start(url)

            ElseIf MOB_Number.Length = 8 Then
                MOB_Number = "961" & MOB_Number
                Dim url As String = "https://api.whatsapp.com/send?phone=" & MOB_Number & "&text=" & Uri.EscapeDataString(T_SMS_Body.Text)
                System.Diagnostics.Process.Start(url)

            End If
        End If
    End Sub

    Private Sub B_Client_360_Click(sender As Object, e As EventArgs) Handles B_Client_360.Click
        ' Open Client 360 Form
        If DG.SelectedRows.Count = 0 Then
            Call Cls_Other_Functions.LocalizedMsgBox("Client Row must be selected")
            Exit Sub
        End If
        Frm_Customer_360.C_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        Frm_Customer_360.Show()
    End Sub

    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click
        ' Cancelling the dialog leaves FileName unchanged, and the dialog object lives for the
        ' form's lifetime, so T_Directory keeps the last chosen path or becomes empty.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        T_Directory.Text = OpenFileDialog1.FileName
    End Sub
    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        ' to deny clients of having  ' as part of their name
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' "MMdd" produces a zero-padded month-day string, so ordinal comparison follows calendar
        ' order within a year and the year of both pickers and of stored dates is ignored.
        Dim FromMD As String = Format(CDate(DTP_FROM.Text), "MMdd")
        Dim ToMD As String = Format(CDate(DTP_TO.Text), "MMdd")
        sql = "Select C.ID, C.Name, C.Mobile, CA.Date, CA.Type, C.account_balance, C.Account_Balance_Gold, C.Instagram
               From Clients C, Client_Anniversary_List CA 
               Where C.ID = CA.C_ID "
        ' When From is later than To, the window wraps over the year end. For example, From =
        ' "1220" and To = "0110" gives 1220 > 0110, so the else branch matches dates on or after
        ' Dec 20 or on or before Jan 10.
        If String.CompareOrdinal(FromMD, ToMD) <= 0 Then
            sql &= " And FORMAT(CA.Date, 'MMdd') Between '" & FromMD & "' And '" & ToMD & "'"
        Else
            sql &= " And (FORMAT(CA.Date, 'MMdd') >= '" & FromMD & "' Or FORMAT(CA.Date, 'MMdd') <= '" & ToMD & "')"
        End If
        If T_LookUp.Text <> "" Then
            sql &= " And (C.Name Like @LookUp  or C.Mobile like  @LookUp)  "
        End If
        If CB_Anniversary_Type.Text <> "" Then
            sql &= " And (CA.Type Like @Type)  "
        End If
        cmd = New SqlCommand(sql, con)
        If T_LookUp.Text <> "" Then cmd.Parameters.AddWithValue("@LookUp", "%" & T_LookUp.Text & "%")
        If CB_Anniversary_Type.Text <> "" Then cmd.Parameters.AddWithValue("@Type", "%" & CB_Anniversary_Type.Text & "%")
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        ' The Finally closes the shared connection even if the query fails, so later handlers can
        ' open it again.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt2


        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With
        ' The indexes used across this form read column 1 as client ID, 2 as name, 3 as mobile, 6
        ' and 7 as the two balances and 8 as Instagram. These columns are hidden except name and
        ' mobile, so the other handlers depend on this column order.
        DG.Columns(1).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(8).Visible = False

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click_3(sender As Object, e As EventArgs) Handles Button1.Click
        If T_SMS_Body.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Sender_ID.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
        Else
            ' All messages from one click share a single batch number, one above the current
            ' maximum in Bulk_SMS_Details.
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt22 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt22)
            con.Close()
            Bulk_ID = dt22.Rows(0).ItemArray(0).ToString
            ' An empty table yields DBNull, which ToString turns into "", so the first batch is
            ' "1". Otherwise, for example, "41" becomes 42, which is stored back into the string
            ' field as "42".
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If

            ' Sends one SMS per DG row from Count up to RowCount - 2. The GoTo jumps back to
            ' Repeat until Count reaches RowCount - 1.
            If Count < DG.RowCount - 1 Then
Repeat:

                Mob = DG.Item(3, Count).Value.ToString.Trim
                MMobile = Mob
                ' Same number conversion as the WhatsApp button, but a number that is not 8 digits
                ' is sent unchanged.
                If Mob.StartsWith("03") And Mob.Length = 8 Then
                    Mob = "961" & Mob.Substring(1, 7)
                ElseIf Mob.Length = 8 Then
                    Mob = "961" & Mob
                End If


                SMS_Body = T_SMS_Body.Text

                ' The name is prefixed per client. For example, the name "Rami" with the body
                ' "Happy anniversary" gives "Dear Rami, Happy anniversary".
                If CB_SMS_Client_Name.Checked Then
                    SMS_Body = "Dear " & DG.Item(2, Count).Value.ToString.Trim & ", " & SMS_Body
                End If

                ' A failed send for one number is ignored, and the loop continues with the next
                ' row.
                Try
                    Dim Result As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mob, SMS_Body, CB_Sender_ID.Text)
                Catch
                End Try

                ' Resets the body so the previous client's name prefix is not carried into the
                ' next message.
                SMS_Body = T_SMS_Body.Text

                Count += 1
                If Count <> DG.RowCount - 1 Then GoTo Repeat
            End If

            Call Cls_Other_Functions.LocalizedMsgBox("SMS Sending in Progress...Press Ok and Wait", MsgBoxStyle.Information, "")
            ' The form closes right after the confirmation message, so clearing the body
            ' afterwards only affects this closing instance.
            Me.Close()
            T_SMS_Body.Clear()
        End If

    End Sub


End Class
