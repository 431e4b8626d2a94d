' Lists the Bulk_SMS_Failure rows still pending within a date range, lets the user cancel one row
' or all of them, and resends pending rows through Cls_Send_SMS_Broadnet. Load builds one shared
' SqlConnection from the first appSettings entry and shows the pending count. Every later query
' reuses that connection, opening and closing it around each command. The grid filled by
' B_Load_Details_Click is the working set. Cancelling and sending read row IDs, numbers and bodies
' from it by column index, write status '2' or '1' back, and then reload it.
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Net.Dns
Imports System.Data.OleDb
Imports System.Configuration

Public Class Frm_Bulk_SMS_Reprocess_Pending
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Entry_Date As String
    ''' <summary>
    ''' Bulk_ID is set once per send run, and the other three are refreshed for each grid row inside
    ''' Send_SMS_To_Client's loop.
    ''' </summary>
    Dim Bulk_ID, Mobile, message_Body, Mobiles_String, Result As String
    Private Sub Frm_Bulk_SMS_Reprocess_Pending_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Language Localization
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        'Control Layout from Main
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection must exist before Count_Pending below, since every query method uses it.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Call Count_Pending()
    End Sub
    Sub Count_Pending()
        'Check Pending SMS 
        sql = "select count(ID) FROM Bulk_SMS_Failure where Status='0' "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        L_Pending_SMS.Text = "Pending SMS: ".ToUpper + DG_Temp.Item(0, 0).Value.ToString
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try


            ' Header clicks give RowIndex -1 and are ignored. ID is read from index 1 and Mobile
            ' from index 4, so the query's columns start after grid column 0.
            If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Exit Sub
            Dim a = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Cancel the selected SMS ?", 276, "Confirm Cnacellation !")
            If a = MsgBoxResult.Yes Then
                ' Writing status '2' removes the row from the reloaded grid, which lists only '0'
                ' and 'R0' rows.
                sql = " update Bulk_SMS_Failure set status ='2',Reprocess_By=@Reprocess_By,Reprocess_Date=@Reprocess_Date where Id= @Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Reprocess_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Reprocess_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Id", DG.Item(1, e.RowIndex).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Call B_Load_Details_Click(Nothing, Nothing)

            End If

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub Send_SMS_To_Client()

        'Get Bulk SMS unique ID
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' An empty Bulk_SMS_Details table gives a null MAX whose text is empty, so numbering
        ' starts at 1. Otherwise a max of 41 gives 42, and every message sent in this run shares
        ' that ID.
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        ' Any error ends the loop with a message, and rows already updated keep their new status.
        Try
            Dim i As Integer = 0
            ' One timestamp taken before the loop is stamped on every row updated in this run.
            Entry_Date = Now
            Do
                Mobile = DG.Item(4, i).Value.ToString
                message_Body = DG.Item(5, i).Value.ToString

                Result = ""
                ' Column 7 holds Status. For an 'R0' row nothing is sent and Result stays empty.
                If DG.Item(7, i).Value.ToString = "0" Then
                    ' For example, "96170123456" goes through FnSendSMSType3 and the ten-digit
                    ' "4412345678" through FnSendSMSType_International. "12345" matches neither,
                    ' so it is left unsent.
                    If Mobile.StartsWith("961") Then 'publishing SMS through Broadnet SMS API
                        Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, message_Body, Frm_Main.Sender_ID)
                    ElseIf Mobile.Length > 8 Then
                        Result = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, message_Body, Frm_Main.Sender_ID)
                    End If
                End If
                ' Only a row sent here is marked '1'; 'R0' and skipped rows stay pending.
                If Result = "1" Then
                    sql = " update Bulk_SMS_Failure set status ='1',Reprocess_By=@Reprocess_By,Reprocess_Date=@Reprocess_Date where Id= @Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Reprocess_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Reprocess_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Id", DG.Item(1, i).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                i += 1
            Loop Until i = DG.RowCount - 1

            ' Reloading drops the rows just marked '1' and keeps the unsent ones.
            Call B_Load_Details_Click(Nothing, Nothing)

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click
        sql = "Select ID,Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status from Bulk_SMS_Failure where Status " &
        " in ('0','R0') and entry_date between @From_Date and @To_Date"
        cmd = New SqlCommand(sql, con)
        ' BETWEEN is inclusive, so the range runs from the first second of the From day to the
        ' last second of the To day. Picking the same day in both pickers lists that whole day.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The hidden columns are ID and Sender_ID. ID stays readable by index for the updates.
        DG.Columns(1).Visible = False
        DG.Columns(6).Visible = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try


            Dim a = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Cancel all the SMS in the Grid ?", 276, "Confirm Cnacellation !")
            If a = MsgBoxResult.Yes Then
                Dim i As Integer = 0
                ' Every row cancelled in one pass shares this single Reprocess_Date.
                Dim date1 As String = Now
                Do
                    ' Rows are cancelled whatever their status, so 'R0' rows listed in the grid
                    ' are set to '2' as well.
                    sql = " update Bulk_SMS_Failure set status ='2',Reprocess_By=@Reprocess_By,Reprocess_Date=@Reprocess_Date where Id= @Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Reprocess_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Reprocess_Date", date1)
                    cmd.Parameters.AddWithValue("@Id", DG.Item(1, i).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    i += 1
                Loop Until i = DG.RowCount - 1
                Call B_Load_Details_Click(Nothing, Nothing)

            End If

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim a = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to proceed with sending the pending SMS ?",
                                276, "Confirm SMS Sending !")
        If a = MsgBoxResult.Yes Then
            ' Sending runs only on a Yes answer, and any other answer leaves the table and grid
            ' unchanged.
            Call Send_SMS_To_Client()

        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
