' Lists rows of the Scheduled_Messages table in a grid, filtered by schedule date range,
' warehouse, status and message type, and lets the user send or soft-delete either the selected
' message or every listed one. Load sets up the connection and the warehouse list, and
' B_Load_Details fills the grid. Each action that changes rows reruns B_Load_Details to refresh
' the grid and then hides the per-row buttons, which reappear when a cell's content is clicked.
' All handlers share the sql, cmd, con and transaction fields, and each opens and closes the
' shared connection itself.
Imports System.Data.SqlClient

Public Class Frm_Operations_Scheduled_Messages
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Used by the two bulk handlers; a transaction is begun only when the shared connection was
    ''' found closed.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' String flag, "0" or "1", set by the bulk delete so the grid is refreshed only after a
    ''' successful commit.
    ''' </summary>
    Dim Transaction_Failed As String = "0"

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Frm_Operations_Scheduled_Messages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        '-----------------------------------connection---------------------
        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        '---------------populate warehouse combobox------------------
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        ' The list is bound to the main form's user warehouse table, shows its "Warehouse" column,
        ' and starts on the default warehouse.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns.Item("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub
    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click
        ' Only rows with delete_Flag '0' are returned, so soft-deleted entries drop out of every
        ' reload.
        sql = " SELECT  ID, Entry_Date, Schedule_Date, Mobile, Message_Body, Message_Type, 
         Process_Flag, Process_Date,  Created_By, Warehouse, Sender_ID, Counter, Processed_By
        FROM     Scheduled_Messages 
         Where Schedule_Date Between @From_Date and @To_Date  
        and delete_Flag='0'  "

        ' Each optional filter adds its clause only when its combo has text, so an empty combo
        ' means no filter on that column.
        If CB_Warehouse.Text <> "" Then
            sql &= " and  Warehouse = @Warehouse "
        End If
        If CB_Status.Text <> "" Then
            ' "Pending" maps to Process_Flag '0', and any other non-empty status text maps to '1'.
            If CB_Status.Text = "Pending" Then
                sql &= " and  Process_Flag = '0' "
            Else
                sql &= " and  Process_Flag = '1' "
            End If

        End If

        If CB_Type.Text <> "" Then
            sql &= " and  Message_Type = @Message_Type "
        End If

        cmd = New SqlCommand(sql, con)
        ' The bounds are text built from the pickers' text, so the whole days are covered; for
        ' example, From becomes its date plus 00:00:00 AM and To becomes its date plus 11:59:59
        ' PM, and the server converts both strings.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text & " 11:59:59 PM")
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        If CB_Type.Text <> "" Then
            cmd.Parameters.AddWithValue("@Message_Type", CB_Type.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt As New DataTable()
        ' The connection is opened before Fill, so Fill leaves it open, and the Finally block
        ' closes it after both the ExecuteNonQuery run and the Fill run of the same select.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The ID column is hidden from view but stays in the grid, where the other handlers read
        ' it.
        DG.DataSource = dt
        DG.Rows(0).Selected = False
        DG.Columns("ID").Visible = False

    End Sub

    Private Sub B_Send_Message_Click(sender As Object, e As EventArgs) Handles B_Send_Message.Click
        Dim Mobile, Message_Body, Sender_ID As String

        ' Values come from the first selected row and are looked up by column name, so the grid's
        ' column order does not matter.
        Dim ID As String = DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString
        Message_Body = DG.Item("Message_Body", DG.SelectedRows.Item(0).Index).Value.ToString
        Sender_ID = DG.Item("Sender_ID", DG.SelectedRows.Item(0).Index).Value.ToString
        Mobile = DG.Item("Mobile", DG.SelectedRows.Item(0).Index).Value.ToString
        Dim message_Type As String = DG.Item("Message_Type", DG.SelectedRows.Item(0).Index).Value.ToString
        ' Only the types "SMS" and "Whatsapp" are handled; a row of any other type is left
        ' unchanged and nothing is shown.
        If message_Type = "SMS" Then
            ' The row is then marked processed, whatever text the send helper returns.
            Dim StatusMsg As String = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, Message_Body, Sender_ID)
            sql = " Update Scheduled_Messages Set Process_Flag='1', Process_Date =@Process_Date,
                    Processed_By =@Processed_By
                    Where ID =@ID 
                    "
            cmd = New SqlCommand(sql, con)
            ' The date goes in as text from CStr(Now()), so its format follows the machine's
            ' culture settings.
            cmd.Parameters.AddWithValue("@Process_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Processed_By", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@ID", ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Reloading with the current filters shows the row under its new status, and the
            ' buttons stay hidden until another cell is clicked.
            B_Load_Details_Click(Nothing, Nothing)
            B_Cancel_Message.Visible = False
            B_Send_Message.Visible = False
        ElseIf message_Type = "Whatsapp" Then
            ' The phone number goes in as it is and the body is URL-escaped, so "Hi there" becomes
            ' "Hi%20there". The row is marked processed once the link is handed to the default
            ' handler.
            Dim whatsApp_url As String = "https://api.whatsapp.com/send?phone=" + Mobile + "&text=" + Uri.EscapeDataString(Message_Body)
            Process.Start(whatsApp_url)
            sql = " Update Scheduled_Messages Set Process_Flag='1', Process_Date =@Process_Date,
                    Processed_By =@Processed_By
                    Where ID =@ID 
                    "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Process_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Processed_By", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@ID", ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Load_Details_Click(Nothing, Nothing)
            B_Cancel_Message.Visible = False
            B_Send_Message.Visible = False
        End If
    End Sub

    Private Sub B_Cancel_Message_Click(sender As Object, e As EventArgs) Handles B_Cancel_Message.Click
        Dim msg_button As Object = "Are you sure you want to Delete the Selected Entry ?"
        ' The flags add up to Critical 16 + YesNo 4 + DefaultButton2 256 = 276, which makes No the
        ' default answer.
        Dim msg_style As Object = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        Dim msg_title As Object = "Confirm Delete !"
        Dim msg_result As Object = Cls_Other_Functions.LocalizedMsgBox(CStr(msg_button), CType(CInt(msg_style), MsgBoxStyle), CStr(msg_title))
        If msg_result = MsgBoxResult.Yes Then
            Dim ID As String = DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString
            ' This is a soft delete: the row stays in the table with its audit fields set, and the
            ' load query then excludes it.
            sql = " Update Scheduled_Messages Set Delete_Flag='1', Delete_Date =@Delete_Date,
                    Delete_User =@Delete_User
                    Where ID =@ID 
                    "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@ID", ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Load_Details_Click(Nothing, Nothing)
            B_Cancel_Message.Visible = False
            B_Send_Message.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the per-row buttons; the target row is whichever grid row is selected when one of them
    ''' is pressed.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        B_Send_Message.Visible = True
        B_Cancel_Message.Visible = True
    End Sub

    ''' <summary>
    ''' Soft-deletes every listed row inside one transaction, so a failure on any row rolls back all
    ''' of them, shows a message, and leaves the grid as it was.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim msg_button As Object = "Are you sure you want to Delete the Selected Entry ?"
        Dim msg_style As Object = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        Dim msg_title As Object = "Confirm Delete !"
        Dim msg_result As Object = Cls_Other_Functions.LocalizedMsgBox(CStr(msg_button), CType(CInt(msg_style), MsgBoxStyle), CStr(msg_title))
        If msg_result = MsgBoxResult.Yes Then

            Try
                ' A transaction is begun only when the connection is closed. Both paths of this
                ' handler close it afterwards, so each new run starts fresh.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction
                End If

                Transaction_Failed = "0"
                Dim x As Integer = 0
                ' The body runs before the test, so indexes 0 to Rows.Count - 2 are visited; with
                ' 4 grid rows, rows 0, 1 and 2 are updated.
                Do
                    Dim ID As String = DG.Item("ID", x).Value.ToString

                    sql = " Update Scheduled_Messages Set Delete_Flag='1', Delete_Date =@Delete_Date,
                    Delete_User =@Delete_User
                    Where ID =@ID 
                    "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@ID", ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    x = x + 1
                Loop Until x = DG.Rows.Count - 1
                ' The commit happens only after every visited row has been updated.
                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                ' Marks the failure so that the refresh below is skipped.
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            If Transaction_Failed = "0" Then
                B_Load_Details_Click(Nothing, Nothing)
                B_Cancel_Message.Visible = False
                B_Send_Message.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends every listed SMS row and marks each one processed; rows of type "Whatsapp" reach the
    ''' empty branch and stay pending.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim msg_button As Object = "Are you sure you want to Proceed ?"
        Dim msg_style As Object = MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2
        Dim msg_title As Object = "Confirm !"
        Dim msg_result As Object = Cls_Other_Functions.LocalizedMsgBox(CStr(msg_button), CType(CInt(msg_style), MsgBoxStyle), CStr(msg_title))
        If msg_result = MsgBoxResult.Yes Then


            Try

                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction
                End If
                Dim x As Integer = 0
                ' Same bounds as the bulk delete, so indexes 0 to Rows.Count - 2 are processed.
                Do
                    Dim ID As String = DG.Item("ID", x).Value.ToString
                    Dim Message_Body As String = DG.Item("Message_Body", x).Value.ToString
                    Dim Sender_ID As String = DG.Item("Sender_ID", x).Value.ToString
                    Dim Mobile As String = DG.Item("Mobile", x).Value.ToString
                    Dim message_Type As String = DG.Item("Message_Type", x).Value.ToString
                    If message_Type = "SMS" Then
                        ' The SMS goes out before its row is updated, and each row's update is
                        ' committed at once, so a later failing row does not revert rows already
                        ' sent to Pending.
                        Dim StatusMsg As String = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, Message_Body, Sender_ID)

                        sql = " Update Scheduled_Messages Set Process_Flag='1', Process_Date =@Process_Date,
                    Processed_By =@Processed_By
                    Where ID =@ID 
                    "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Process_Date", CStr(Now()))
                        cmd.Parameters.AddWithValue("@Processed_By", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@ID", ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        transaction.Commit()
                        ' A fresh transaction is opened at once so that the next row's update has
                        ' one to join.
                        transaction = con.BeginTransaction
                    ElseIf message_Type = "Whatsapp" Then
                    End If

                    x = x + 1
                Loop Until x = DG.Rows.Count - 1
                ' This ends the transaction left open after the last row; it holds no updates when
                ' the final rows were not SMS, or when no SMS row was found.
                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    ' Only the current row's uncommitted update is undone, because earlier SMS
                    ' rows were already committed one by one.
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            ' Reloaded after a failure too, so rows already sent and committed are not sent again.
            B_Load_Details_Click(Nothing, Nothing)
            B_Cancel_Message.Visible = False
            B_Send_Message.Visible = False
        End If

    End Sub

End Class
