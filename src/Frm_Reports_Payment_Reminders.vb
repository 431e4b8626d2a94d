Imports System.Data.SqlClient
Public Class Frm_Reports_Payment_Reminders
    Dim sql As String
    ''' <summary>
    ''' The connection is created only in the Load handler, so every other method depends on the
    ''' form having loaded. Each query opens it and closes it again around its own command.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public ID As String
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    Dim SMS_Body As String
    Dim MMobile As String
    Dim Bulk_ID As String
    ''' <summary>
    ''' Row index for the SMS send loop in Button4_Click. It is kept at form level and starts at 0.
    ''' </summary>
    Dim Count As Integer = 0
    ''' <summary>
    ''' Lists reminders joined to their clients, where the reminder date lies between the two
    ''' pickers and the reminder is not soft-deleted (delete_flag '0'). It binds the result to DG
    ''' and highlights processed rows. Button1 and Button2 call it again after each update.
    ''' </summary>
    Public Sub Load_Grid()
        sql = " select P.ID,P.Entry_Date,P.Reminder_Date,C.Name,C.Mobile,C.Account_Balance,c.Account_Balance_Gold,Process_Flag From Payment_Reminders p, Clients C" _
              & "  where C.ID=P.C_ID" _
              & " and Reminder_date between @From and @To and p.delete_flag='0' "
        If CB_Pending.Checked = True Then
            ' Pending-only view: any row already checked out (Process_Flag '1') is dropped.
            sql = sql + " and Process_Flag <> '1' "
        End If
        cmd = New SqlCommand(sql, con)
        ' Both dates go in as the pickers' display text, so SQL Server must be able to convert
        ' that text for the BETWEEN comparison.
        cmd.Parameters.AddWithValue("@From", DTP_From.Text)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_datagrid_client As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_datagrid_client)
        con.Close()
        DG.DataSource = dt_datagrid_client
        DG.EditMode = DataGridViewEditMode.EditOnEnter
        DG.Name = "DG1"
        ' Every index on this form treats the query's columns as starting at grid column 1. That
        ' puts ID at 1, Name at 4, Mobile at 5, the two balances at 6 and 7, and Process_Flag at
        ' 8.
        DG.Columns(1).Visible = False
        DG.Rows(0).Selected = False
        ' Colours processed rows sky blue. The last grid row is left out, as it is in the other
        ' handlers. Any error ends the loop through the empty Catch.
        Try
            Dim i As Integer = 0
            Do
                If DG.Item(8, i).Value.ToString.Trim = "1" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.SkyBlue
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i += 1
            Loop Until i = DG.Rows.Count - 1

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the clicked reminder's ID in the public ID field and shows panel P1. Button1 and
    ''' Button2 then act on that ID.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Try
                ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
                P1.Visible = True
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' After a Yes, marks the stored reminder as processed. The user is stamped upper-cased from
    ''' the login form, and the time is stored as text. The grid reloads whatever the answer was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim MsgboxIn_ = "Are you sure you want to Checkout the selected Entry ?"
            Dim MsgboxBnt_ = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
            Dim MsgboxTitle = "Confirm  !"
            Dim Response = Cls_Other_Functions.LocalizedMsgBox(MsgboxIn_, MsgboxBnt_, MsgboxTitle)
            If Response = vbYes Then    ' User chose Yes.
                sql = " update Payment_Reminders set Process_Flag='1',Process_user=@User,Process_date=@Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
            ' Closing here keeps a failed update from leaving the connection open for the
            ' Load_Grid call that follows.
            con.Close()
        End Try
        Call Load_Grid()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim MsgboxIn_ = "Are you sure you want to Update the selected Entry ?"
            Dim MsgboxBnt_ = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
            Dim MsgboxTitle = "Confirm Delete !"
            Dim Response = Cls_Other_Functions.LocalizedMsgBox(MsgboxIn_, MsgboxBnt_, MsgboxTitle)
            If Response = vbYes Then    ' User chose Yes.
                ' This is a soft delete: the row stays in the table, but Load_Grid's
                ' delete_flag='0' filter hides it from then on.
                sql = " update Payment_Reminders set delete_Flag='1',delete_user=@User,delete_date=@Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
            con.Close()
        End Try
        Call Load_Grid()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hides the action panel without changing the selected ID.
        P1.Visible = False
    End Sub

    Private Sub B_Visa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Visa.Click
        Call Load_Grid()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub RB_SMS1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_SMS1.CheckedChanged
        ' Replaces the body with the shared template held on Frm_Main.
        T_SMS_Body.Text = Frm_Main.Client_Report_SMS_Template
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Both the body and the sender are required before any ID is taken or any message is sent.
        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        '--------------------------------get the max bulk sms id
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dttable As New DataTable
        'Open Connection 
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable)
        con.Close()
        ' MAX over an empty table returns one row holding NULL, whose text is empty. That case
        ' starts the numbering at "1"; otherwise a max of "41" becomes "42".
        Bulk_ID = dttable.Rows(0).ItemArray(0).ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        ' Sends one message per grid row, again leaving the last row out. All messages in this run
        ' share the same Bulk_ID.
        Do While Count < DG.RowCount - 1

            Mob = DG.Item(5, Count).Value.ToString.Trim
            MMobile = Mob
            ' Only 8-character numbers change. "03123456" loses its leading 0 and becomes
            ' "9613123456", while "71123456" becomes "96171123456". Numbers of any other length
            ' are sent as they are.
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" & Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" & Mob
            End If

            SMS_Body = T_SMS_Body.Text
            If CB_SMS_Client_Name.Checked Then
                ' The greeting uses the client name from column 4.
                SMS_Body = "Dear " & DG.Item(4, Count).Value.ToString.Trim & ", " & SMS_Body
            End If

            Dim sms As String
            If CB_Balance.Checked = True Then
                Dim CB As String = DG.Item(6, Count).Value.ToString.Trim
                Dim CBG As String = DG.Item(7, Count).Value.ToString.Trim
                ' The balances are compared as text against "0". A value of "0" is skipped, and
                ' "150" adds a line showing the amount.
                If CB <> "0" Then
                    SMS_Body = SMS_Body & vbNewLine & Frm_Main.Main_Currency_Label & " balance :" & CB
                End If
                If CBG <> "0" Then
                    SMS_Body = SMS_Body & vbNewLine & " Gold balance :" & CBG & "(g)"
                End If
            End If
            'send sms
            Try
                ' A failed send is swallowed, so the loop moves on to the next row.
                sms = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mob, SMS_Body, CB_Sender_ID.Text)
            Catch
            End Try
            ' Resets the body to the template so this row's name and balances do not carry into
            ' the next message.
            SMS_Body = T_SMS_Body.Text
            Count += 1

        Loop
        Cls_Other_Functions.LocalizedMsgBox("SMS Sending in Progress...Press Ok and Wait", MsgBoxStyle.Information, "")
        ' The form closes once sending is done; the message box only tells the user it is in
        ' progress.
        Me.Close()
        T_SMS_Body.Clear()
    End Sub

    ''' <summary>
    ''' Applies language and layout, then builds the connection from the first appSettings entry. It
    ''' loads the sender IDs into DG_DROP and copies them into CB_Sender_ID, leaving the grid's last
    ''' row out. A failure while copying is absorbed by the empty Catch.
    ''' </summary>
    Private Sub Frm_Reports_Payment_Reminders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0) 'Sql connection String
        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dttable As New DataTable
        'Open Connection 
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dttable)
        con.Close()
        DG_DROP.DataSource = dttable
        Try
            Dim i As Integer = 0
            Do
                CB_Sender_ID.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
    End Sub
End Class
