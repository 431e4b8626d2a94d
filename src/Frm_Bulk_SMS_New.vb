' Windows form that sends one SMS text to client mobile numbers, or to a single test number,
' through Cls_Send_SMS_Broadnet. On load it opens its connection from the first appSetting, fills
' the sender ID, group and warehouse lists, and counts the clients the current filter would reach.
' The group box takes precedence over the warehouse box, and with both empty every active client
' plus every active Clients_List number is used. Sending first derives a new Bulk_ID, then
' normalises each number and sends local and international numbers in separate batched calls. The
' Mob, Mobiles_String and Mobiles_String_Int fields are shared between the bulk and test send
' paths.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Bulk_SMS_New
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Working copy of one number while it is normalised by the bulk or test send.
    ''' </summary>
    Dim Mob As String
    ''' <summary>
    ''' Comma-separated batch of numbers starting with 961, passed to FnSendSMSType3; emptied after
    ''' each send.
    ''' </summary>
    Dim Mobiles_String As String
    ''' <summary>
    ''' Comma-separated batch of other numbers, passed to FnSendSMSType_International; emptied after
    ''' each send.
    ''' </summary>
    Dim Mobiles_String_Int As String
    ''' <summary>
    ''' Next free id, computed as max(Bulk_ID) + 1 before each send and passed to every send call of
    ''' that run.
    ''' </summary>
    Dim Bulk_ID As String
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Send.Click
        If T_SMS_Body.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Sender_ID.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' The send button is hidden for the rest of the run, and the form closes at the end of
        ' this handler.
        B_Send.Visible = False
        ' Calculate BULKID
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        ' An empty Bulk_SMS_Details gives a NULL max, which reads as "" and starts numbering at 1;
        ' otherwise a max of 41 becomes 42.
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        ' Same filter as Calculate_Clients, so the count shown on the form matches the numbers
        ' sent: group first, then warehouse, else all clients. Numbers starting 01, 09 or 04 are
        ' excluded in every branch.
        If Not CB_Group.Text = "" Then
            sql = " select distinct (Mobile) from Clients where delete_Flag='0' and Groups =@Group
                            and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%')
                            "
        ElseIf Not CB_Warehouse.Text = "" Then
            sql = " select distinct (Mobile) from Clients where delete_Flag='0' 
                and warehouse =@Warehouse
                and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%')
                        "
        Else
            ' The NOT IN removes Clients numbers that also appear in Clients_List, so UNION ALL
            ' does not list such a number twice.
            sql = " select distinct (Mobile) from Clients where delete_Flag='0'
                    and mobile not in (select distinct (Mobile) from Clients_List where delete_Flag='0') 
                    and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%') " &
                        " Union all select distinct (Mobile) from Clients_List where delete_Flag='0'
                        and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%')
                            "
        End If
        cmd = New SqlCommand(sql, con)
        ' Both parameters are always added; each query text refers to at most one of them.
        cmd.Parameters.AddWithValue("@Group", CB_Group.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Dim Count, Result As String
        Count = DG_Temp.RowCount - 1
        Dim iCounter As Integer = 0
        ' Reading stops one row short of Rows.Count, so the last grid row is not read.
        Do Until iCounter = DG_Temp.Rows.Count - 1
            Mob = DG_Temp.Item(0, iCounter).Value.ToString.Trim
            ' "03123456" becomes "9613123456" (leading 0 dropped), "71123456" becomes
            ' "96171123456", and longer numbers are kept as they are. Shorter numbers are left
            ' alone and are then dropped by the length check below.
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" & Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" & Mob
            ElseIf Mob.Length > 8 Then
                Mob = Mob
            End If
            If Mob.Length >= 8 Then
                ' A prefix of 961 selects the local batch; any other number of 8 or more
                ' characters goes to the international batch.
                If Mob.StartsWith("961") Then
                    If Mobiles_String = "" Then
                        Mobiles_String = Mob
                    Else
                        Mobiles_String = Mobiles_String & "," & Mob
                    End If
                Else
                    If Mobiles_String_Int = "" Then
                        Mobiles_String_Int = Mob
                    Else
                        Mobiles_String_Int = Mobiles_String_Int & "," & Mob
                    End If
                End If
            End If
            iCounter = iCounter + 1
            ' After every tenth row read, both batches are flushed, so one call carries at most
            ' ten numbers.
            If iCounter Mod 10 = 0 Then
                If Not Mobiles_String = "" Then
                    Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
                    Mobiles_String = ""
                End If
                If Not Mobiles_String_Int = "" Then
                    Result = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobiles_String_Int, T_SMS_Body.Text, CB_Sender_ID.Text)
                    Mobiles_String_Int = ""
                End If
            End If
        Loop
        ' Flushes whatever the last partial batch of fewer than ten rows left behind.
        If Not Mobiles_String = "" Then
            Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
        End If
        If Not Mobiles_String_Int = "" Then
            Result = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobiles_String_Int, T_SMS_Body.Text, CB_Sender_ID.Text)
        End If
        Call Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears Z_Bulk_SMS and copies every Bulk_SMS_Details row of the current Bulk_ID into it,
    ''' adding that Bulk_ID's total row count to each copy.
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
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Dim Total As String
        ' Count of rows for this Bulk_ID, stored as Total on every copied row.
        Total = DG_Temp.Item(0, 0).Value.ToString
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
        Dim iCounter As Int16 = 0
        ' Grid columns 1 to 7 map to Bulk_ID through Status. Column 0 is hidden and not copied.
        ' Do...Loop Until runs the body once before the first test.
        Do
            con.Open()
            Using cmd1 As New SqlCommand("INSERT INTO Z_Bulk_SMS (Total,Bulk_ID, Trasaction_Date, Sender_ID, Mobile_Number, SMS_Body, Response_Code, Status) VALUES(@val1, @val2,@val3, @val4,@val5, @val6,@val7,@val8)", con)
                cmd1.Parameters.AddWithValue("@val1", Total)
                cmd1.Parameters.AddWithValue("@val2", DG(1, iCounter).Value.ToString)
                cmd1.Parameters.AddWithValue("@val3", DG(2, iCounter).Value.ToString)
                cmd1.Parameters.AddWithValue("@val4", DG(3, iCounter).Value.ToString)
                cmd1.Parameters.AddWithValue("@val5", DG(4, iCounter).Value.ToString)
                cmd1.Parameters.AddWithValue("@val6", DG(5, iCounter).Value.ToString)
                cmd1.Parameters.AddWithValue("@val7", DG(6, iCounter).Value.ToString)
                cmd1.Parameters.AddWithValue("@val8", DG(7, iCounter).Value.ToString)
                cmd1.ExecuteNonQuery()
            End Using
            con.Close()
            iCounter = iCounter + 1
        Loop Until iCounter = DG.Rows.Count - 1
        ' Rebinds the grid to an id='0' query before the form closes.
        sql = "select * from Bulk_SMS_Details where  id='0'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG.DataSource = dt3
        DG.Columns(0).Visible = False
        Me.Close()
    End Sub
    Private Sub Frm_Bulk_SMS_New_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection must exist before CB_Warehouse.Text is set below, because that raises
        ' TextChanged, which runs Calculate_Clients against con.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        'Warehouse
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse box is locked only when Gen_Update_Warehouse is OFF and Dynamic_Warehouse
        ' is not 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not Frm_Main.Dynamic_Warehouse = 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Starting on the default warehouse means the no-filter branch of Calculate_Clients is
        ' reached only after both boxes are cleared.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        'Sender ID
        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Try
            Dim i As Integer = 0
            ' The body runs before the test, so an empty table makes the read of row 0 throw. The
            ' empty Catch swallows that and leaves the list empty.
            Do
                CB_Sender_ID.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try
        ' With exactly one sender ID configured, it is preselected.
        If dt.Rows.Count = 1 Then
            CB_Sender_ID.Text = DG_Temp.Item(0, 0).Value.ToString
        End If
        'Group
        sql = " select Groups FROM Setup_Group where delete_Flag='0' order by Groups asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG.DataSource = dt1
        Try
            Dim i As Integer = 0
            ' Same pattern as the sender list: stops one row short of Rows.Count, and an empty
            ' table is absorbed by the Catch.
            Do
                CB_Group.Items.Add(DG.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch ex As Exception

        End Try
        Call Calculate_Clients()
    End Sub
    ''' <summary>
    ''' Runs the same recipient query as the bulk send and shows how many numbers it returns. It is
    ''' rerun whenever the group or warehouse box changes.
    ''' </summary>
    Sub Calculate_Clients()
        If Not CB_Group.Text = "" Then
            sql = " select distinct (Mobile) from Clients where delete_Flag='0'
and Groups =@Group
  and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%')
"
        ElseIf Not CB_Warehouse.Text = "" Then
            sql = " select distinct (Mobile) from Clients where delete_Flag='0'
                        and warehouse =@Warehouse
  and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%')
                    "
        Else
            sql = " select distinct (Mobile) from Clients where delete_Flag='0' " &
                  "  and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%') and mobile not in (select distinct (Mobile) from Clients_List where delete_Flag='0') " &
                  " Union all select distinct (Mobile) from Clients_List where delete_Flag='0' " &
                  "  and (Mobile not like '01%' and mobile not like '09%' and mobile not like '04%') "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Group", CB_Group.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' Shows RowCount - 1, one less than the grid's row count.
        T_Total_Clients.Text = DG_Temp.RowCount - 1
    End Sub
    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        ' Every keystroke is discarded, so a sender ID can only be picked from the list.
        e.Handled = True
    End Sub
    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress
        ' At 160 characters only backspace (code 8) is accepted.
        If Len(T_SMS_Body.Text) >= 160 And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If
        ' The ampersand (code 38) is always rejected.
        If Asc(e.KeyChar) = 38 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged
        ' The count is set before truncating. A paste of 170 characters shows 170 until the
        ' assignment below cuts the text to 160, which raises this handler again and shows 160.
        T_Count.Text = T_SMS_Body.Text.Length
        If Not Len(T_SMS_Body.Text) < 160 Then
            T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 160)
        End If
    End Sub
    ''' <summary>
    ''' Sends the current body to the one number in T_Test_Mobile, using a fresh Bulk_ID computed
    ''' the same way as in the bulk send.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If T_SMS_Body.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Test_Mobile.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Test Mobile Number is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Sender_ID.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Calculate BULKID
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If
        ' Same normalisation as the bulk loop but without the length check. A 7-digit entry is
        ' sent unchanged, and because it lacks the 961 prefix it goes to the international call.
        Mob = T_Test_Mobile.Text
        If Mob.StartsWith("03") And Mob.Length = 8 Then
            Mob = "961" & Mob.Substring(1, 7)
        ElseIf Mob.Length = 8 Then
            Mob = "961" & Mob
        ElseIf Mob.Length > 8 Then
            Mob = Mob
        End If
        Mobiles_String = Mob
        If Not Mobiles_String = "" Then
            Dim Result As String
            If Mobiles_String.StartsWith("961") Then
                Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            Else
                Result = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)
            End If
            Call Cls_Other_Functions.LocalizedMsgBox("SMS Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")
            ' Clearing Mobiles_String keeps it empty, so a later bulk send starts with no leftover
            ' test number.
            T_Test_Mobile.Clear()
            Mobiles_String = ""
        End If
    End Sub
    Private Sub T_Test_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Test_Mobile.KeyPress
        ' Only digit characters and backspace reach the box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged
        Call Calculate_Clients()
    End Sub
    Private Sub CB_Group_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Group.KeyPress

    End Sub

    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged
        Call Calculate_Clients()
    End Sub
    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Typing in either box reruns the count on every change, in addition to the
    ''' SelectedIndexChanged handlers.
    ''' </summary>
    Private Sub CB_Warehouse_TextChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.TextChanged
        Call Calculate_Clients()
    End Sub
    Private Sub CB_Group_TextChanged(sender As Object, e As EventArgs) Handles CB_Group.TextChanged
        Call Calculate_Clients()
    End Sub
End Class
