' Runs the tracking, notification and stone-entry actions of a settings order form, sharing the
' con and con2 connections, the cmd and adp objects and the sql field, each opened and closed
' around one statement at a time. Posting a status copies the order's Tracking_Details row read
' over con into Tracking_Details over con2, sends email or SMS tracking links, then flags the row
' as posted over con. Adding or deleting an item-detail entry writes Setting_Order_Item_Details
' and, for provided and returned stones, moves the supplier's Account_Balance and appends a
' Supplier_Statement line. The discount and weight boxes recompute their results as the user
' types.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports System.Configuration

Partial Public Class Frm_Operations_Setting_Order
    Inherits Form

    ''' <summary>
    ''' The row is keyed by S_PID and Frm_Main.Business_Name, so those must be set
    ''' (Push_Online_Status sets S_PID) before the button is used. A matching row must already exist
    ''' over con, because both branches below read DT_Temp.Rows(0) and would throw on an empty
    ''' table.
    ''' </summary>
    Private Sub B_Post_Status_Click(sender As Object, e As EventArgs) Handles B_Post_Status.Click
        sql = " Select Shop_Name, Order_Number, Start_Date, Expected_End_Date, Order_Description, Status1, 
            Status1_Flag, Status2, Status2_Flag, Status3, Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag
             From Tracking_Details Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_Number", S_PID & "")
        cmd.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name & "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT_Temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Temp)
        con.Close()

        ' The source row is shown in DG_TEMP, and DT_Temp stays the only source of the values
        ' written over con2 below.
        DG_TEMP.DataSource = DT_Temp

        ' The same key is looked up over con2 only to decide between updating and inserting, so
        ' one order never gets a second row there.
        sql = "Select  Shop_Name, Order_Number, Start_Date, Expected_End_Date, Order_Description, 
            Status1, Status1_Flag, 
            Status2, Status2_Flag, 
            Status3, Status3_Flag, 
            Status4, Status4_Flag, 
            Status5, Status5_Flag
             From Tracking_Details Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        cmd2 = New SqlClient.SqlCommand(sql, con2)
        cmd2.Parameters.AddWithValue("@Order_Number", S_PID & "")
        cmd2.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name & "")
        adp2 = New SqlClient.SqlDataAdapter(cmd2)
        Dim DT_Temp2 As New DataTable
        con2.Open()
        adp2.SelectCommand.ExecuteNonQuery()
        adp2.Fill(DT_Temp2)
        con2.Close()
        ' On update only the end date, description and the five flags are copied. The status names
        ' and start date reach con2 only through the insert branch, when the row is first created.
        If DT_Temp2.Rows.Count > 0 Then
            sql = " Update  Tracking_Details Set
                Expected_End_Date =@Expected_End_Date , 
                Order_Description =@Order_Description , 
                Status1_Flag=@Status1_Flag ,  
                Status2_Flag=@Status2_Flag ,  
                Status3_Flag=@Status3_Flag , 
                Status4_Flag=@Status4_Flag , 
                Status5_Flag=@Status5_Flag 
                    Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
            cmd2 = New SqlClient.SqlCommand(sql, con2)
            cmd2.Parameters.AddWithValue("@Expected_End_Date", DT_Temp.Rows(0).Item("Expected_End_Date").ToString)
            cmd2.Parameters.AddWithValue("@Order_Description", DT_Temp.Rows(0).Item("Order_Description").ToString)
            cmd2.Parameters.AddWithValue("@Status1_Flag", DT_Temp.Rows(0).Item("Status1_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status2_Flag", DT_Temp.Rows(0).Item("Status2_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status3_Flag", DT_Temp.Rows(0).Item("Status3_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status4_Flag", DT_Temp.Rows(0).Item("Status4_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status5_Flag", DT_Temp.Rows(0).Item("Status5_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Order_Number", S_PID & "")
            cmd2.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name & "")
            con2.Open()
            cmd2.ExecuteNonQuery()
            con2.Close()
        Else
            ' First post for this order: every column, including Shop_Name and Order_Number, is
            ' copied as text from the con row, so both rows share the same key.
            sql = " insert into   Tracking_Details (Shop_Name, Order_Number, Start_Date, Expected_End_Date,
                    Order_Description, Status1, 
            Status1_Flag, Status2, Status2_Flag, Status3, Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag)
                values (@Shop_Name ,
                @Order_Number ,
                @Start_Date ,
                @Expected_End_Date ,
                @Order_Description ,
                @Status1 ,
                @Status1_Flag ,
                @Status2 ,
                @Status2_Flag ,
                @Status3 ,
                @Status3_Flag ,
                @Status4 ,
                @Status4_Flag ,
                @Status5 ,
                @Status5_Flag               
)
            "
            cmd2 = New SqlClient.SqlCommand(sql, con2)
            cmd2.Parameters.AddWithValue("@Shop_Name", DT_Temp.Rows(0).Item("Shop_Name").ToString)
            cmd2.Parameters.AddWithValue("@Order_Number", DT_Temp.Rows(0).Item("Order_Number").ToString)
            cmd2.Parameters.AddWithValue("@Start_Date", DT_Temp.Rows(0).Item("Start_Date").ToString)
            cmd2.Parameters.AddWithValue("@Expected_End_Date", DT_Temp.Rows(0).Item("Expected_End_Date").ToString)
            cmd2.Parameters.AddWithValue("@Order_Description", DT_Temp.Rows(0).Item("Order_Description").ToString)
            cmd2.Parameters.AddWithValue("@Status1", DT_Temp.Rows(0).Item("Status1").ToString)
            cmd2.Parameters.AddWithValue("@Status1_Flag", DT_Temp.Rows(0).Item("Status1_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status2", DT_Temp.Rows(0).Item("Status2").ToString)
            cmd2.Parameters.AddWithValue("@Status2_Flag", DT_Temp.Rows(0).Item("Status2_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status3", DT_Temp.Rows(0).Item("Status3").ToString)
            cmd2.Parameters.AddWithValue("@Status3_Flag", DT_Temp.Rows(0).Item("Status3_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status4", DT_Temp.Rows(0).Item("Status4").ToString)
            cmd2.Parameters.AddWithValue("@Status4_Flag", DT_Temp.Rows(0).Item("Status4_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status5", DT_Temp.Rows(0).Item("Status5").ToString)
            cmd2.Parameters.AddWithValue("@Status5_Flag", DT_Temp.Rows(0).Item("Status5_Flag").ToString)
            con2.Open()
            cmd2.ExecuteNonQuery()
            con2.Close()
        End If

        ' The notification goes out before the posted flag is written, so a failure while sending
        ' leaves Post_Status unchanged in the database.
        Send_Notification()

        ' The form field and the red/green panel switch to posted at once, before the database
        ' update below runs.
        Post_Status = "1"
        P_RED_GREEN.BackColor = Color.ForestGreen
        ' This marks the row as posted over con, after either branch.
        sql = " Update  Tracking_Details Set
               Post_Status='1'
                    Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_Number", S_PID & "")
        cmd.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name & "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Posted Successfully")


    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Only hides the online status panel. Nothing is saved.
        P_Online_Status.Visible = False

    End Sub

    ''' <summary>
    ''' Builds one tracking link and sends it by email and/or SMS, depending on the two checkboxes.
    ''' Both boxes are cleared at the end, so a later post sends nothing unless the user ticks them
    ''' again.
    ''' </summary>
    Public Sub Send_Notification()

        ' Shop name and order number are escaped with Uri.EscapeDataString, so spaces or '&' in
        ' either value cannot break the query string.
        MyURLLINK = "http://order-tracking.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(Frm_Main.Business_Name & "") & "&Order_Number=" & Uri.EscapeDataString(S_PID & "")

        ' Any exception from the shortener is caught and the full link is rebuilt, so a failing
        ' shortener never stops the notification.
        Try
            MyURLLINK = Cls_Other_Functions.ShrinkURL(MyURLLINK)
        Catch
            MyURLLINK = "http://order-tracking.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(Frm_Main.Business_Name & "") & "&Order_Number=" & Uri.EscapeDataString(S_PID & "")
        End Try

        If CB_Email_Notification.Checked = True Then
            Dim Subject As String
            Dim Email_Body As String
            Subject = Frm_Main.Soft_Name & " - Settings Order Tracking"
            ' The greeting uses T_Client_Name.Text, and Email is the recipient address passed to
            ' the mail helper along with the subject and body.
            Email_Body = "Dear " & T_Client_Name.Text & "," & vbNewLine & vbNewLine &
                "Click on the below link to track your Settings order" & vbNewLine & vbNewLine & MyURLLINK & vbNewLine & vbNewLine & "Best Regards," & vbNewLine & vbNewLine & Frm_Main.Business_Name & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine &
                "       Powered by BrimeLia www.vendor-site.example +10000000000"

            C_Send_Email.Fn_Send_Email_No_Attachment("1", Subject, Email_Body, Email)
        End If

        If CB_SMS_Notification.Checked = True Then
            Dim Message As String
            Dim GetResponse2 As String

            Message = "Dear " & T_Client_Name.Text & "," & vbNewLine & vbNewLine &
                "Click on the below link to track your Settings order" & vbNewLine & vbNewLine & MyURLLINK

            ' Mobile is rewritten to an international form before sending. An 8-character "03"
            ' number loses its leading zero, so "03123456" becomes "9613123456". Any other
            ' 8-character number keeps every digit, so "71123456" becomes "96171123456". Numbers
            ' longer than 8 go to the international sender unchanged, and shorter ones send
            ' nothing.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
                GetResponse2 = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, Message, Frm_Main.Sender_ID)
            ElseIf Mobile.Length = 8 Then
                ' Mobile itself is overwritten here. A second call in the same session sees more
                ' than 8 characters and takes the international branch.
                Mobile = "961" & Mobile
                GetResponse2 = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, Message, Frm_Main.Sender_ID)
            ElseIf Mobile.Length > 8 Then
                Dim MobileInternational As String
                MobileInternational = Mobile
                Mobile = MobileInternational
                GetResponse2 = Cls_Send_SMS_Broadnet.FnSendSMSType_International("0", Mobile, Message, Frm_Main.Sender_ID)
            Else
            End If

        End If
        CB_Email_Notification.Checked = False
        CB_SMS_Notification.Checked = False

    End Sub
    ''' <summary>
    ''' Chooses between showing an existing tracking record and creating a new one for the order
    ''' selected in DG_Invoice. It assumes a row is selected, since SelectedRows(0) throws when none
    ''' is.
    ''' </summary>
    Public Sub Push_Online_Status()
        ' Column 1 of DG_Invoice holds the order id. The "Settings-" prefix makes the Order_Number
        ' key that every Tracking_Details query in this form uses.
        S_PID = "Settings-" & DG_Invoice.Item(1, DG_Invoice.SelectedRows(0).Index).Value.ToString
        S_PDescription = DG_Invoice.Item(2, DG_Invoice.SelectedRows(0).Index).Value.ToString
        S_PEntry_Date = Entry_Date
        sql = "Select count(ID) From Tracking_Details
            Where Order_Number =@Order_Number and Shop_Name =@Shop_Name 
"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_Number", S_PID & "")
        cmd.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name & "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT_Temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Temp)
        con.Close()
        ' count(ID) always returns one row, so Rows(0) is present. A count above zero means a
        ' record exists for this shop and order, so it is loaded with its QR code; otherwise a new
        ' one is created.
        If DT_Temp.Rows(0).Item(0) > 0 Then
            Load_Local_Status_Grid()
            Load_QR_Code()

        Else
            Create_Online_Status()

        End If

    End Sub

    Private Sub CB_Return_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Return.CheckedChanged
        ' Return and broken are exclusive, because B_Add_Item_Details_Click_1 tests CB_Broken
        ' first.
        If CB_Return.Checked = True Then CB_Broken.Checked = False

    End Sub
    ''' <summary>
    ''' Editing either weight box recomputes the loss.
    ''' </summary>
    Private Sub T_D_Weight_CT_TextChanged(sender As Object, e As EventArgs) Handles T_D_Weight_CT.TextChanged
        Trigger_Weight_Loss()
    End Sub

    Private Sub T_D_Weight_Before_TextChanged(sender As Object, e As EventArgs) Handles T_D_Weight_Before.TextChanged
        Trigger_Weight_Loss()
    End Sub

    Private Sub DG_Order_Items_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Order_Items.CellContentClick

        ' The grid's last row is treated as the empty entry row. Clicking it reloads the item list
        ' instead of reading empty cells into the editors.
        If DG_Order_Items.SelectedRows(0).Index <> DG_Order_Items.RowCount - 1 Then
            ' Columns 1 to 10 map in order to the item id, description, employee, weights before
            ' and after, weight in ct, loss, charge, status and entry time. The grid's column
            ' order must match.
            Order_Item_ID = DG_Order_Items.Item(1, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            CB_D_Item_Description.Text = DG_Order_Items.Item(2, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            CB_D_Employee.Text = DG_Order_Items.Item(3, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            T_D_Weight_Before.Text = DG_Order_Items.Item(4, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            T_D_Weight_After.Text = DG_Order_Items.Item(5, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            T_D_Weight_CT.Text = DG_Order_Items.Item(6, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            T_D_Weight_Loss.Text = DG_Order_Items.Item(7, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            T_D_Charge.Text = DG_Order_Items.Item(8, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            CB_D_Status.Text = DG_Order_Items.Item(9, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            Entry_Date_Time = DG_Order_Items.Item(10, DG_Order_Items.SelectedRows(0).Index).Value.ToString
            ' A "Completed" item becomes read-only: every edit button is hidden and the details
            ' grid is disabled. Other statuses allow update, delete, print and adding details. Add
            ' is hidden in both cases because an existing item is selected.
            If CB_D_Status.Text = "Completed" Then
                B_Add_Item.Visible = False
                B_Update_Item.Visible = False
                B_Delete_Item.Visible = False
                B_Print_Order_Item.Visible = False
                B_Add_Item_Details.Visible = False
                DG_Order_Item_Details.Enabled = False
            Else
                B_Add_Item.Visible = False
                B_Update_Item.Visible = True
                B_Delete_Item.Visible = True
                B_Print_Order_Item.Visible = True
                B_Add_Item_Details.Visible = True
                DG_Order_Item_Details.Enabled = True
            End If

            ' The item number box and Order_Item_ID are set before Load_Order_Item_Details runs,
            ' so the details grid loads for this item.
            T_D_Item_Number.Text = Order_Item_ID
            Load_Order_Item_Details()
        Else

            B_Refresh_Items_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Any content click in the details grid asks to delete the selected entry. DefaultButton2
    ''' makes No the default answer.
    ''' </summary>
    Private Sub DG_Order_Item_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Order_Item_Details.CellContentClick

        Dim TXT_Message2 = "Are you sure you want to Delete the selected Entry ?"
        Dim Flags2 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim Title2 = "Confirm Delete !"
        Dim Response2 = Cls_Other_Functions.LocalizedMsgBox(TXT_Message2, Flags2, Title2)
        If Response2 = MsgBoxResult.Yes Then
            Order_Item_Details_ID = DG_Order_Item_Details.Item(1, DG_Order_Item_Details.SelectedRows(0).Index).Value.ToString

            ' The delete is soft: the row stays, with Delete_Flag '1' and the time and upper-cased
            ' login user recorded.
            sql = "Update Setting_Order_Item_Details set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID= @ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", Order_Item_Details_ID & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Column 4 holds the entry type, column 9 the supplier id written to S_ID, and column
            ' 8 the amount. These feed the balance reversal below.
            Dim S_Type As String = DG_Order_Item_Details.Item(4, DG_Order_Item_Details.SelectedRows(0).Index).Value.ToString
            S_ID = DG_Order_Item_Details.Item(9, DG_Order_Item_Details.SelectedRows(0).Index).Value.ToString
            Dim Amount As String = DG_Order_Item_Details.Item(8, DG_Order_Item_Details.SelectedRows(0).Index).Value.ToString

            ' Only provided and returned entries touched the supplier balance when added, so only
            ' they are reversed. Deleting a 'QTY BROKEN' entry changes no balance.
            If S_Type = "QTY PROVIDED" Or S_Type = "QTY RETURNED" Then
                sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id=@ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", S_ID & "")
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                Dim Old_Account_Balance As String = dt.Rows(0).Item(0).ToString
                Dim Old_Account_Balance_In_Gold As String = dt.Rows(0).Item(1).ToString

                If S_Type = "QTY PROVIDED" Then

                    ' Reverses the credit made when the entry was added. With a balance of 600 and
                    ' a stored price of 100, the new balance is 600 - 100 = 500. The string
                    ' operands are converted to numbers implicitly, so a non-numeric cell throws
                    ' here.
                    Dim New_Account_Balance As String = Old_Account_Balance - Amount
                    sql = "Update Suppliers set Account_Balance = @Account_Balance where id =@ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", New_Account_Balance)
                    cmd.Parameters.AddWithValue("@ID", S_ID & "")
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The statement line keeps the grams columns unchanged (before = after =
                    ' current gold balance) and carries Priority '2' and the order id in R_ID,
                    ' like the lines written when entries are added.
                    sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,
                    Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,@Debit_Dollar,'0',
                 @Balance_Before_Dollar,@Balance_After_Dollar,
                 '0','0',@Balance_Grams,@Balance_Grams,'SETTINGS DELETED',@S_ID,@R_ID,'2')"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Client_Name.Text & "-" & CB_D_Shape.Text & "-" & CB_D_Size.Text & "-" & T_D_Qty.Text & "-" & T_D_Weight_CT.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Old_Account_Balance)
                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", New_Account_Balance)
                    cmd.Parameters.AddWithValue("@Balance_Grams", Old_Account_Balance_In_Gold)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    cmd.Parameters.AddWithValue("@R_ID", T_O_ID.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                ElseIf S_Type = "QTY RETURNED" Then

                    ' Returned entries were stored with a negative price. With a balance of 400
                    ' and a stored -100, the result is 400 - (-100) = 500, which undoes the
                    ' earlier reduction.
                    Dim New_Account_Balance As String = Old_Account_Balance - Amount
                    sql = "Update Suppliers set Account_Balance = @Account_Balance where id =@ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", New_Account_Balance)
                    cmd.Parameters.AddWithValue("@ID", S_ID & "")
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,
                    Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',@Credit_Dollar,
                 @Balance_Before_Dollar,@Balance_After_Dollar,
                 '0','0',@Balance_Grams,@Balance_Grams,'SETTINGS RETURNED DELETED',@S_ID,@R_ID,'2')"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Client_Name.Text & "-" & CB_D_Shape.Text & "-" & CB_D_Size.Text & "-" & T_D_Qty.Text & "-" & T_D_Weight_CT.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Credit_Dollar", Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Old_Account_Balance)
                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", New_Account_Balance)
                    cmd.Parameters.AddWithValue("@Balance_Grams", Old_Account_Balance_In_Gold)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                    cmd.Parameters.AddWithValue("@R_ID", T_O_ID.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If
            End If
            ' The grid is reloaded after the writes so the soft-deleted entry disappears, and the
            ' add button comes back for a fresh entry.
            Load_Order_Item_Details()
            Clear_Order_Item_Details_Fields()
            B_Add_Item_Details.Visible = True

        End If

    End Sub

    Private Sub T_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Discount.TextChanged
        Trigger_Discount()
    End Sub
    ''' <summary>
    ''' Applies a percentage discount to the subtotal, but only while dis is 0. Empty subtotal or
    ''' total boxes are first set to "0" so the arithmetic has numbers.
    ''' </summary>
    Public Sub Trigger_Discount()
        Try
            If T_Subtotal.Text = "" Then T_Subtotal.Text = "0"
            If T_Total.Text = "" Then T_Total.Text = "0"

            If dis = 0 Then

                ' Setting the discount box to "0" raises T_Discount_TextChanged again. That nested
                ' call takes the Else branch with a zero discount and leaves the total equal to
                ' the subtotal.
                If T_Discount.Text = "" Then
                    T_Discount.Text = "0"
                    T_Total.Text = T_Subtotal.Text
                Else
                    ' The text boxes are converted implicitly. A subtotal of 200 with a 15
                    ' discount gives 200 - 200 * 0.01 * 15 = 170, then rounded to 2 decimals.
                    T_Total.Text = T_Subtotal.Text - T_Subtotal.Text * 0.01 * T_Discount.Text
                    T_Total.Text = Math.Round(CDbl(T_Total.Text), 2)

                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Soft-deletes the whole order by O_ID and closes the form only when the user confirms. Its
    ''' items and details are left as they are.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Delete_Setting_Order.Click
        Dim TXT_Message2 = "Are you sure you want to Delete the Setting order ?"
        Dim Flags2 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim Title2 = "Confirm Delete !"
        Dim Response2 = Cls_Other_Functions.LocalizedMsgBox(TXT_Message2, Flags2, Title2)
        If Response2 = MsgBoxResult.Yes Then

            sql = "Update Setting_Orders set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where O_ID= @O_ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Mandatory fields are checked in order (shape, quantity, price, supplier), and the first
    ''' missing one stops the method with a message. An empty stone weight is then treated as 0.
    ''' </summary>
    Private Sub B_Add_Item_Details_Click_1(sender As Object, e As EventArgs) Handles B_Add_Item_Details.Click
        If CB_D_Shape.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Shape is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_D_Qty.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Provided Qty is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Stones_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_D_Weight_Stone.Text = "" Then T_D_Weight_Stone.Text = "0"

        ' Broken is tested before return, so broken wins if both were ticked. Broken stones are
        ' recorded with a negative quantity, weight and price, but the supplier balance is not
        ' touched.
        If CB_Broken.Checked = True Then
            T_D_Qty.Text = CInt(T_D_Qty.Text) * -1
            ' Grams come from carats at 5 ct per gram (1 ct = 0.2 g) and are computed before the
            ' weight is negated, so Total_Weight_G stays positive. A weight of 2.5 ct gives 0.5 g.
            Total_Weight_Grams = T_D_Weight_Stone.Text / 5
            T_D_Weight_Stone.Text = T_D_Weight_Stone.Text * -1
            T_Stones_Price.Text = T_Stones_Price.Text * -1
            sql = " Insert into Setting_Order_Item_Details (S_ID,Type,OI_ID,O_ID,Entry_Date,C_ID, Shape,Qty,Size,Weight_Ct,Total_Weight_G,Delete_Flag,Price)  Values ( @S_ID,'QTY BROKEN',@OI_ID, @O_ID,@Entry_Date,@C_ID,  @Shape,@Qty,@Size,@Weight_Ct,@Total_Weight_G,'0',@Price )"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
            cmd.Parameters.AddWithValue("@OI_ID", Order_Item_ID & "")
            cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@Shape", CB_D_Shape.Text)
            cmd.Parameters.AddWithValue("@Qty", T_D_Qty.Text)
            cmd.Parameters.AddWithValue("@Size", CB_D_Size.Text)
            cmd.Parameters.AddWithValue("@Weight_Ct", T_D_Weight_Stone.Text)
            cmd.Parameters.AddWithValue("@Total_Weight_G", Total_Weight_Grams & "")
            cmd.Parameters.AddWithValue("@Price", T_Stones_Price.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        ElseIf CB_Return.Checked = True Then
            ' For a return the quantity, weight and price boxes are negated in place. With
            ' quantity 3, weight 2.5 and price 100, the row stores -3, -2.5 and -100, and the
            ' boxes show these values until the fields are cleared.
            T_D_Qty.Text = CInt(T_D_Qty.Text) * -1
            Total_Weight_Grams = T_D_Weight_Stone.Text / 5
            T_D_Weight_Stone.Text = T_D_Weight_Stone.Text * -1
            T_Stones_Price.Text = T_Stones_Price.Text * -1
            sql = " Insert into Setting_Order_Item_Details (S_ID,Type,OI_ID,O_ID,Entry_Date,C_ID, Shape,Qty,Size,Weight_Ct,Total_Weight_G,Delete_Flag,Price)  Values ( @S_ID,'QTY RETURNED',@OI_ID, @O_ID,@Entry_Date,@C_ID,  @Shape,@Qty,@Size,@Weight_Ct,@Total_Weight_G,'0',@Price)"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
            cmd.Parameters.AddWithValue("@OI_ID", Order_Item_ID & "")
            cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@Shape", CB_D_Shape.Text)
            cmd.Parameters.AddWithValue("@Qty", T_D_Qty.Text)
            cmd.Parameters.AddWithValue("@Size", CB_D_Size.Text)
            cmd.Parameters.AddWithValue("@Weight_Ct", T_D_Weight_Stone.Text)
            cmd.Parameters.AddWithValue("@Total_Weight_G", Total_Weight_Grams & "")
            cmd.Parameters.AddWithValue("@Price", T_Stones_Price.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' The supplier row is read after the detail insert. Rows(0) assumes S_ID matches an
            ' existing supplier.
            sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id=@ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", S_ID & "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim Old_Account_Balance As String = dt.Rows(0).Item(0).ToString
            Dim Old_Account_Balance_In_Gold As String = dt.Rows(0).Item(1).ToString


            ' The price is already negative, so adding it lowers the balance. A balance of 500
            ' with a price of -100 gives 400.
            Dim New_Account_Balance As String = CDbl(Old_Account_Balance) + CDbl(T_Stones_Price.Text)
            sql = "Update Suppliers set Account_Balance = @Account_Balance where id =@ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", New_Account_Balance)
            cmd.Parameters.AddWithValue("@ID", S_ID & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The return is logged as a debit of the negated price, with the dollar balances
            ' before and after and the gold balance unchanged.
            sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,
                    Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,@Debit_Dollar,'0',
                 @Balance_Before_Dollar,@Balance_After_Dollar,
                 '0','0',@Balance_Grams,@Balance_Grams,'SETTINGS RETURN',@S_ID,@R_ID,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            ' The remark joins client, shape, size, the already negated quantity and the
            ' T_D_Weight_CT box (not the stone weight box) with '-' between them.
            cmd.Parameters.AddWithValue("@Remarks", T_Client_Name.Text & "-" & CB_D_Shape.Text & "-" & CB_D_Size.Text & "-" & T_D_Qty.Text & "-" & T_D_Weight_CT.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Debit_Dollar", T_Stones_Price.Text)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Old_Account_Balance)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", New_Account_Balance)
            cmd.Parameters.AddWithValue("@Balance_Grams", Old_Account_Balance_In_Gold)
            cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
            cmd.Parameters.AddWithValue("@R_ID", T_O_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Else
            ' Provided stones keep positive values, and grams again come from the carat weight /
            ' 5.
            Total_Weight_Grams = T_D_Weight_Stone.Text / 5
            sql = " Insert into Setting_Order_Item_Details (S_ID,Type,OI_ID,O_ID,Entry_Date,C_ID, Shape,Qty,Size,Weight_Ct,Total_Weight_G,Delete_Flag,Price)  Values (@S_ID, 'QTY PROVIDED',@OI_ID, @O_ID,@Entry_Date,@C_ID,  @Shape,@Qty,@Size,@Weight_Ct,@Total_Weight_G,'0',@Price )"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
            cmd.Parameters.AddWithValue("@OI_ID", Order_Item_ID & "")
            cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@Shape", CB_D_Shape.Text)
            cmd.Parameters.AddWithValue("@Qty", T_D_Qty.Text)
            cmd.Parameters.AddWithValue("@Size", CB_D_Size.Text)
            cmd.Parameters.AddWithValue("@Weight_Ct", T_D_Weight_Stone.Text)
            cmd.Parameters.AddWithValue("@Total_Weight_G", Total_Weight_Grams & "")
            cmd.Parameters.AddWithValue("@Price", T_Stones_Price.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id=@ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", S_ID & "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim Old_Account_Balance As String = dt.Rows(0).Item(0).ToString
            Dim Old_Account_Balance_In_Gold As String = dt.Rows(0).Item(1).ToString

            ' A provided entry credits the supplier with the stone price. A balance of 500 with a
            ' price of 100 gives 600, and Button4 reverses this on delete.
            Dim New_Account_Balance As String = CDbl(T_Stones_Price.Text) + CDbl(Old_Account_Balance)
            sql = "Update Suppliers set Account_Balance = @Account_Balance where id =@ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", New_Account_Balance)
            cmd.Parameters.AddWithValue("@ID", S_ID & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,
                    Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',@Credit_Dollar,
                 @Balance_Before_Dollar,@Balance_After_Dollar,
                 '0','0',@Balance_Grams,@Balance_Grams,'SETTINGS',@S_ID,@R_ID,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Client_Name.Text & "-" & CB_D_Shape.Text & "-" & CB_D_Size.Text & "-" & T_D_Qty.Text & "-" & T_D_Weight_CT.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Credit_Dollar", T_Stones_Price.Text)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Old_Account_Balance)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", New_Account_Balance)
            cmd.Parameters.AddWithValue("@Balance_Grams", Old_Account_Balance_In_Gold)
            cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
            cmd.Parameters.AddWithValue("@R_ID", T_O_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        ' Both flags are cleared so the next entry defaults to provided. The details grid is
        ' reloaded and the input fields cleared for the next entry.
        CB_Broken.Checked = False
        CB_Return.Checked = False
        Load_Order_Item_Details()
        Clear_Order_Item_Details_Fields()

    End Sub
End Class
