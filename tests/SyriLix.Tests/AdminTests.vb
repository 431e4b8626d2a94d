Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>Logs in through the program's own Frm_Login (the default instance the program reads back) to its main window.</summary>
Friend NotInheritable Class MainWindow
    ''' <summary>A fresh Frm_Login and Frm_Main (so Main's Load runs for this user); returns the shown main window or Nothing.</summary>
    Shared Function Login(user As String, password As String) As Frm_Main
        Session.Forms.Frm_Main = Nothing
        Session.Forms.Frm_Login = Nothing
        Session.Forms.Frm_LOGO.Default_Warehouse = "MAIN" ' what Frm_LOGO's Load reads from License once the licence check passes
        Dim form As Frm_Login = Session.Forms.Frm_Login
        form.Show()
        Dialogs.Pump(200)
        form.T_USER.SelectedItem = user
        form.t_password.Text = password
        form.B_OK.PerformClick()
        Dialogs.Pump(300)
        Return Application.OpenForms.OfType(Of Frm_Main).FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks a control or menu item and returns the forms it opened.</summary>
    Shared Function Opened(click As Action, Optional ms As Integer = 300) As List(Of Form)
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
        click()
        Dialogs.Pump(ms)
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso Not before.Contains(f) AndAlso f.GetType().Name <> "MessageBoxForm").ToList()
    End Function

    ''' <summary>File > New User / Employee: saves a user through Frm_New_User (password as typed, profile by name).</summary>
    Shared Sub NewUser(main As Frm_Main, name As String, password As String, profile As String)
        Dim form As Frm_New_User = MainWindow.Opened(Sub() main.MI_New_User.PerformClick()).OfType(Of Frm_New_User).Single()
        form.T_User.Text = name
        form.T_Password.Text = password
        form.CB_Access_Right.Text = profile
        form.B_Save.PerformClick()
        Dialogs.Pump(100)
    End Sub

    ''' <summary>A click on a switch as Windows delivers it: Click, then MouseClick (which flips it).</summary>
    Shared Sub Click_Toggle(t As Toggle)
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(Control).GetMethod("OnClick", flags).Invoke(t, {EventArgs.Empty})
        t.GetType().GetMethod("OnMouseClick", flags).Invoke(t, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub
End Class

''' <summary>Login, main window and menus, users, admin configuration, support toolbox, tools/help, UI language.</summary>
<Collection("Program")>
Public Class AdminTests

    <Fact>
    Public Sub login_takes_the_right_password_only()
        Using d As New Dialogs
            Assert.Null(MainWindow.Login("ADMIN", "wrong"))
            Assert.True(Session.Forms.Frm_Login.L_Invalid.Visible)
            Assert.Equal("", Session.Forms.Frm_Login.t_password.Text)
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Assert.NotNull(main)
            Assert.Contains("ADMIN", main.Text)
            Assert.False(Session.Forms.Frm_Login.Visible)
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' The home panel's item check shows a gold piece's price (its labour and the day's gram price were two strings
    ''' joined, "10.00" and "48.22", so the check failed; the margin setting was not seeded) and judges a price under cost;
    ''' the repair order check finds an order by its number and saves its delivery (its panel open to a pending order);
    ''' a production order is found by its P number.
    ''' </summary>
    <Fact>
    Public Sub home_panel_checks_an_items_price_and_delivers_a_repair_order()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim order As String
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            main.T_S_REF_NUMBER.Text = Intake(d, "5")
            d.Shown.Clear()
            Raise(main, "T_S_REF_NUMBER_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.Equal("291.10", main.T_Selling_Price.Text)
            main.T_Check_Selling_Price.Text = "1"
            Assert.Equal("Price Not Accepted - Under Cost", main.L_PRICE_VALIDITY.Text)
            Raise(main, "B_CLR_Click")
            order = Scalar("insert into Product (Client_ID, Status, Type, Total_Selling_Price, Delivery_Status, Delete_Flag) values (@p0, 'Finished', 'Repair', 40, 'Pending', '0'); select scope_identity()", NewClient(Unique("HOME CLIENT"), "0")).ToString
            main.T_O_Number.Text = "R" & order
            Raise(main, "T_O_Number_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.Equal("Delivery Status: Pending", main.L_O_Delivery_Status.Text)
            Assert.True(main.P_O_Delivery.Enabled)
            main.T_O_D_Delivered_To.Text = "SELF"
            Raise(main, "Button4_Click_1")
            Assert.Empty(d.Shown)
            Dim client As String = Unique("PRODUCTION CLIENT")
            main.T_O_Number.Text = "P" & Scalar("insert into Production_Order (C_ID, Status, T_Total_Selling, Delivery_Status, Delete_Flag) values (@p0, 'New', 75, 'Pending', '0'); select scope_identity()", NewClient(client, "0")).ToString
            Raise(main, "T_O_Number_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.Empty(d.Shown)
            Assert.Equal("Client: " & client, main.L_O_Client.Text)
        End Using
        Assert.Equal("SELF", Scalar("select Delivered_To from Product where ID=@p0", order).ToString)
    End Sub

    ''' <summary>
    ''' The home panel's item check of a bulk gold item after a piece: the bulk item's cost box shows 0 (its query reads
    ''' no cost), not the piece's cost.
    ''' </summary>
    <Fact>
    Public Sub home_panel_check_of_a_bulk_item_does_not_show_the_previous_items_cost()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim bulk As String = Unique("BULK")
        Table("insert into Inventory (Inventory_Type, G_Item_Type, Barcode, Description, Warehouse, Qty, Delete_Flag, G_Stock_Type, G_Weight_Gold, G_Loss, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Margin_Profit, Secondary_Currency_Flag) values ('Purchase Order', 'Bulk', @p0, 'bulk chain', 'MAIN', 1, '0', '18K', 20, 0, 0, 5, 0, '0')", bulk)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            main.T_S_REF_NUMBER.Text = Intake(d, "5")
            Raise(main, "T_S_REF_NUMBER_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.NotEqual(0D, CDec(main.T_Cost_Price.Text))
            Raise(main, "B_CLR_Click")
            main.T_S_REF_NUMBER.Text = bulk
            Raise(main, "T_S_REF_NUMBER_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
            Assert.Contains("/g", main.T_Selling_Price.Text)
            Assert.Equal("0", main.T_Cost_Price.Text)
            Raise(main, "B_CLR_Click")
        End Using
    End Sub

    ''' <summary>
    ''' The home panel's order check delivers an instalment, then a repair order of the same ID, each with a photo: the
    ''' instalment's delivery leaves that product's photo alone (Instalments keeps none), and the repair order's delivery
    ''' is recorded on its product with its photo (the instalment's lookup was kept, so it went to Instalments).
    ''' </summary>
    <Fact>
    Public Sub home_panel_delivers_an_instalment_then_a_repair_order_each_on_its_own_record()
        Login()
        Dim main As Frm_Main = Forms.Frm_Main
        Dim cid As String = NewClient(Unique("DELIVERY CLIENT"), "0")
        Dim pid As Integer = 0, iid As Integer = 0
        While pid = 0 OrElse pid <> iid
            If pid <= iid Then
                pid = CInt(Scalar("insert into Product (Client_ID, Status, Type, Total_Selling_Price, Delivery_Status, Delete_Flag) values (@p0, 'Finished', 'Repair', 40, 'Pending', '1'); select scope_identity()", cid))
            Else
                iid = CInt(Scalar("insert into Instalments (Entry_Date, Ref, Ref_Number, C_ID, Product, Description, Amount, Paid_Amount, Status, Delete_Flag, Delivery_Status) values (@p0, 1, 'IO1', @p1, 'RING', 'ring', 300, 0, 'Pending', '1', 'Pending'); select scope_identity()", Now, cid))
            End If
        End While
        Table("update Product set Delete_Flag='0' where ID=@p0", pid)
        Table("update Instalments set Delete_Flag='0' where ID=@p0", iid)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            For Each number As String In {"I" & iid, "R" & pid}
                main.T_O_Number.Text = number
                Raise(main, "T_O_Number_KeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                Assert.Equal("Delivery Status: Pending", main.L_O_Delivery_Status.Text)
                main.PB_Image2.BackgroundImage = New Drawing.Bitmap(40, 30)
                main.T_O_D_Delivered_To.Text = "SELF"
                Raise(main, "Button4_Click_1")
                If number.StartsWith("I") Then
                    Assert.Equal("Finished", Scalar("select Delivery_Status from Instalments where ID=@p0", iid).ToString)
                    Assert.True(IsDBNull(Scalar("select Image2 from Product where ID=@p0", pid)))
                End If
            Next
            Assert.Empty(d.Shown)
        End Using
        Dim delivered As DataRow = Table("select Delivery_Status, Delivered_To, Image2 from Product where ID=@p0", pid).Rows(0)
        Assert.Equal({"Finished", "SELF"}, {delivered("Delivery_Status").ToString, delivered("Delivered_To").ToString})
        Assert.False(IsDBNull(delivered("Image2")))
    End Sub

    ''' <summary>
    ''' The home panel's Scheduled MSG counter counts the messages still to send: the SMS and WhatsApp messages that
    ''' Sales New schedules for a sale are counted (their inserts set no status), and the SMS then sent from Scheduled
    ''' Messages (which the counter opens) no longer is; Pending SMS keeps the failed SMS count.
    ''' </summary>
    <Fact>
    Public Sub home_panel_counts_the_message_a_sale_schedules()
        Login()
        Dim client As String = Unique("SCHEDULE CLIENT"), scheduled As String = Forms.Frm_Main.Schedule_Sales_Message
        NewClient(client, "0")
        Using d As New Dialogs
            Dim so As Frm_Operations_Sales_Order = NewSale(client, Intake(d, "2"))
            so.CB_Send_SMS.Checked = True
            so.CB_Send_Whatsapp.Checked = True
            d.Answer = DialogResult.Yes
            Forms.Frm_Main.Schedule_Sales_Message = "1"
            Try
                so.B_Cash.PerformClick()
                Dialogs.Pump(800)
            Finally
                Forms.Frm_Main.Schedule_Sales_Message = scheduled
            End Try
            ClosePrints()
        End Using
        Forms.Frm_Main.Load_Orders_Counter()
        Assert.NotEqual("Scheduled MSG: 0", Forms.Frm_Main.L_Scheduled_Messages.Text)
        Assert.Equal("Scheduled MSG: " & Scalar("select count(ID) from Scheduled_Messages where Process_Flag='0' and Delete_Flag='0'").ToString, Forms.Frm_Main.L_Scheduled_Messages.Text)
        Assert.Equal("Pending SMS: " & Scalar("select count(ID) from Bulk_SMS_Failure where Status in ('0','R0')").ToString, Forms.Frm_Main.L_Pending_SMS.Text)
        Dim counted As Integer = CInt(Forms.Frm_Main.L_Scheduled_Messages.Text.Split(":"c)(1))
        Dim sms As String = Scalar("select max(ID) from Scheduled_Messages where Message_Type='SMS' and Process_Flag='0'").ToString
        Dim sm As Frm_Operations_Scheduled_Messages = MainWindow.Opened(Sub() Raise(Forms.Frm_Main, "L_Scheduled_Messages_DoubleClick")).OfType(Of Frm_Operations_Scheduled_Messages).Single()
        Click(sm.B_Load_Details)
        Dim row As DataGridViewRow = sm.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow AndAlso r.Cells("ID").Value.ToString = sms)
        row.Selected = True
        Raise(sm, "DG_CellContentClick", New DataGridViewCellEventArgs(0, row.Index))
        Click(sm.B_Send_Message)
        sm.Close()
        Assert.Equal("1", Scalar("select Process_Flag from Scheduled_Messages where ID=@p0", sms).ToString.Trim)
        Forms.Frm_Main.Load_Orders_Counter()
        Assert.Equal("Scheduled MSG: " & (counted - 1), Forms.Frm_Main.L_Scheduled_Messages.Text)
    End Sub

    ''' <summary>
    ''' Reprocess Pending SMS (Pending SMS's double-click) sends the pending ('0') SMS of a Lebanese number and marks it
    ''' reprocessed; an SMS it does not send (one the gateway refused, 'R0', or a number too short for either route)
    ''' stays pending.
    ''' </summary>
    <Fact>
    Public Sub reprocess_pending_sms_marks_only_the_sms_it_sent()
        Login()
        Dim body As String = Unique("Pending SMS")
        Dim ids As String() = {("96170123456", "0"), ("96170123457", "R0"), ("1234", "0")}.Select(Function(r) Scalar("insert into Bulk_SMS_Failure (Entry_Date, Bulk_ID, Mobile, Body, Sender_ID, Status) values (@p0, 1, @p1, @p2, 'SYRILIX', @p3); select scope_identity()", Now, r.Item1, body, r.Item2).ToString).ToArray()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim rp As Frm_Bulk_SMS_Reprocess_Pending = MainWindow.Opened(Sub() Raise(Forms.Frm_Main, "L_Pending_SMS_DoubleClick")).OfType(Of Frm_Bulk_SMS_Reprocess_Pending).Single()
            Click(rp.B_Load_Details)
            Click(rp.Button2)
            rp.Close()
        End Using
        Assert.Equal({"1", "R0", "0"}, ids.Select(Function(id) Scalar("select Status from Bulk_SMS_Failure where ID=@p0", id).ToString.Trim))
    End Sub

    ''' <summary>After login the configured main screen (Template_Lite, Al Obvezo), else a Stock user's profile, picks the main window shown.</summary>
    <Fact>
    Public Sub login_shows_the_configured_main_window_variant()
        Using d As New Dialogs
            Try
                For Each c In {("Template_Lite", "Admin", GetType(Frm_Main_Template_Lite)), ("Al Obvezo", "Admin", GetType(Frm_Main_Al_Obvezo)), ("Default", "Stock", GetType(Frm_Main_Stock_Only))}
                    Table("update VELTENIX_App_Config set Default_Main_Screen=@p0", c.Item1)
                    Dim user As String = Unique("VARIANT")
                    Table("insert into Users (User_Name, Password, Profile, Warehouse, Delete_Flag, Access_Right, Layout_Template_ID, Default_Language) select @p0, Password, @p1, Warehouse, '0', Access_Right, Layout_Template_ID, Default_Language from Users where User_Name='ADMIN'", user, c.Item2)
                    Assert.Null(MainWindow.Login(user, "admin"))
                    Dim shown As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Visible AndAlso f.GetType().Name.StartsWith("Frm_Main"))
                    Assert.IsType(c.Item3, shown)
                    shown.Hide()
                    shown.Dispose() ' a variant left open would ask its closing questions when the run ends
                Next
            Finally
                Table("update VELTENIX_App_Config set Default_Main_Screen='Default'")
            End Try
            MainWindow.Login("ADMIN", "admin").Hide()
        End Using
    End Sub

    ''' <summary>A user with no profile is told so once and stopped there (the login went on with an empty profile and its second message).</summary>
    <Fact>
    Public Sub login_with_no_profile_stops_at_its_message()
        Dim user As String = Unique("NOPROFILE")
        Table("insert into Users (User_Name, Password, Warehouse, Delete_Flag, Access_Right, Layout_Template_ID, Default_Language) select @p0, Password, Warehouse, '0', Access_Right, Layout_Template_ID, Default_Language from Users where User_Name='ADMIN'", user)
        Using d As New Dialogs
            Try
                MainWindow.Login(user, "admin")
                Assert.Equal({"Profile not configured; Contact You admin"}, d.Shown)
            Finally
                For Each f As Frm_Main In Application.OpenForms.OfType(Of Frm_Main).ToList()
                    f.Hide()
                    f.Dispose()
                Next
                MainWindow.Login("ADMIN", "admin").Hide()
            End Try
        End Using
    End Sub

    ''' <summary>Start Day soft-deletes an earlier day's uninvoiced order also when it carries the new day's order ID (both had to differ, so it stayed live).</summary>
    <Fact>
    Public Sub start_day_drops_an_earlier_days_open_order_with_the_new_order_id()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim closed As Object = Session.Scalar("select max(order_ID) from Operation_Day where Status='1' and Operation_Day=@p0", Today)
            Dim newId As Integer = If(IsDBNull(closed), 0, CInt(closed)) + 1
            Dim open As Integer = CInt(Session.Scalar("select count(*) from Operation_Day where Status='0' and Operation_Day=@p0 and order_id=@p1", Today, newId))
            Dim stale As String = Session.Scalar("insert into Order_Main (C_ID, O_Date, O_Status, Total, Operation_Day, Operation_Day_Order_ID, Shift_ID, I_ID, Delete_Flag) values (0, @p0, '0', 10, @p1, @p2, '1', 0, '0'); select scope_identity()", CStr(Now), Today.AddDays(-3), newId).ToString
            Try
                main.DAY_FLAG = 0
                main.MI_Start_Day.PerformClick()
                Dialogs.Pump()
                Assert.Contains("Start DAY Successfully Done!", d.Shown)
                Assert.Equal("1", Session.Scalar("select Delete_Flag from Order_Main where ID=@p0", stale).ToString.Trim)
            Finally
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Setup_Exchange_Rates OrElse TypeOf x Is Frm_Setup_Funds).ToList()
                    f.Close()
                Next
                Session.Table("delete from Operation_Day where Status='0' and Operation_Day=@p0 and order_id=@p1", Today, newId)
                For i As Integer = 1 To open
                    Session.Table("insert into Operation_Day (Operation_Day, Status, order_id) values (@p0, '0', @p1)", Today, newId)
                Next
                MainWindow.Login("ADMIN", "admin").Hide()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub new_user_and_user_maintenance_save_and_list()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1U" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
            MainWindow.NewUser(main, name, "pw1", "Sales")
            Assert.Contains("Entry successfully Saved", d.Shown)
            Assert.Equal("Sales", Session.Scalar("select Profile from Users where User_Name=@p0", name))
            ' the same name again is refused
            MainWindow.NewUser(main, name.ToLower, "pw2", "Sales")
            Assert.True(Application.OpenForms.OfType(Of Frm_New_User).Single().L_User_Exist.Visible)
            Application.OpenForms.OfType(Of Frm_New_User).Single().Dispose()

            Dim maint As Frm_User_Maintenance = MainWindow.Opened(Sub() main.MI_User_Maintenance.PerformClick()).OfType(Of Frm_User_Maintenance).Single()
            Dim names = maint.DG.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("User_Name").Value)).ToList()
            Assert.Contains("ADMIN", names)
            maint.T_Search.Text = name
            Assert.Equal(1, maint.DG.Rows.Count)
            maint.DG.Rows(0).Selected = True
            maint.T_Code.Text = "7" & name
            maint.CB_Profile.Text = "Stock"
            maint.B_Save.PerformClick()
            Assert.Equal("Stock", Session.Scalar("select Profile from Users where User_Name=@p0", name))
            Assert.Equal("7" & name, Session.Scalar("select Code from Users where User_Name=@p0", name))
            maint.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>User Details > Update of a user with no picture stores the gallery's placeholder path, as the new user's save does (it stored the users' folder).</summary>
    <Fact>
    Public Sub user_updated_without_a_picture_stores_the_placeholder_path()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1P" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
            MainWindow.NewUser(main, name, "pw1", "Sales")
            Dim maint As Frm_User_Maintenance = MainWindow.Opened(Sub() main.MI_User_Maintenance.PerformClick()).OfType(Of Frm_User_Maintenance).Single()
            maint.T_Search.Text = name
            maint.DG.Rows(0).Selected = True
            Dim form As Frm_New_User = MainWindow.Opened(Sub() maint.B_Details.PerformClick()).OfType(Of Frm_New_User).Single()
            form.B_Update.PerformClick()
            Dialogs.Pump(100)
            Assert.Equal("C:\Backoffice\Gallery\Empty.jpg", Session.Scalar("select Image_File_Directory from Users where User_Name=@p0", name))
            For Each f As Form In Application.OpenForms.OfType(Of Frm_FaceDetection).ToList()
                f.Dispose()
            Next
            maint.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub change_password_takes_at_the_next_login_and_About_opens()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim about As About = MainWindow.Opened(Sub() main.AboutToolStripMenuItem.PerformClick()).OfType(Of About).Single()
            Assert.StartsWith("Version ", about.L_Version.Text)
            about.Dispose()
            Change_Password(main, "wrong", "n3w", "n3w")
            Assert.Contains("Old password is not correct", d.Shown)
            Change_Password(main, "admin", "n3w", "other")
            Assert.Contains("The new password and its confirmation do not match", d.Shown)
            Change_Password(main, "admin", "n3w", "n3w")
            Assert.Contains("Password successfully changed", d.Shown)
            Assert.Null(MainWindow.Login("ADMIN", "admin"))
            main = MainWindow.Login("ADMIN", "n3w")
            Assert.NotNull(main)
            Change_Password(main, "n3w", "admin", "admin") ' back, for the other tests
            main = MainWindow.Login("ADMIN", "admin")
            Assert.NotNull(main)
            main.Hide()
        End Using
    End Sub

    Private Sub Change_Password(main As Frm_Main, old As String, [new] As String, confirm As String)
        Dim form As Frm_Password_Change = MainWindow.Opened(Sub() main.MI_Change_Password.PerformClick()).OfType(Of Frm_Password_Change).Single()
        form.T_Old_Password.Text = old
        form.T_New_Password.Text = [new]
        form.T_Confirm_Password.Text = confirm
        form.B_Save.PerformClick()
        Dialogs.Pump(100)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub admin_switch_is_saved_and_shown_again_after_login()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            Assert.False(admin.TG_Print_RV_A4.Checked)
            MainWindow.Click_Toggle(admin.TG_Print_RV_A4)
            Assert.Contains("Print RV A4 Enabled !", d.Shown)
            Assert.Equal("1", CStr(Session.Scalar("select Print_RV_A4 from VELTENIX_Config")).Trim)
            admin.Dispose()
            main = MainWindow.Login("ADMIN", "admin")
            admin = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            Assert.True(admin.TG_Print_RV_A4.Checked)
            MainWindow.Click_Toggle(admin.TG_Print_RV_A4)
            Assert.Contains("Print RV A4 Disabled !", d.Shown)
            Assert.Equal("0", CStr(Session.Scalar("select Print_RV_A4 from VELTENIX_Config")).Trim)
            admin.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' An ounce uplift that the Admin Portal's numeric column refuses fails; typed again as a number, it is saved
    ''' (the failed update closed the form's connection again instead of leaving it open for the next save to fail at).
    ''' </summary>
    <Fact>
    Public Sub admin_setting_refused_leaves_the_next_save_working()
        Dim uplift As Object = Session.Scalar("select Gold_Ounce_Uplift from VELTENIX_App_Config")
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim saved As String = main.Gold_Ounce_Uplift
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            Try
                admin.T_Gold_Ounce_Uplift.Text = "5 USD"
                Assert.ThrowsAny(Of Exception)(Sub() Session.Click(admin.B_Gold_Ounce_Uplift))
                admin.T_Gold_Ounce_Uplift.Text = "5"
                Session.Click(admin.B_Gold_Ounce_Uplift)
                Assert.Equal(5D, CDec(Session.Scalar("select Gold_Ounce_Uplift from VELTENIX_App_Config")))
                Assert.Contains("Updated Successfully!", d.Shown)
            Finally
                Session.Table("update VELTENIX_App_Config set Gold_Ounce_Uplift=@p0", uplift)
                main.Gold_Ounce_Uplift = saved
                admin.Dispose()
                main.Hide()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The Admin Portal's Align Pending Consignment Cost and Selling Prices logs each pending consignment line of the
    ''' warehouse picked in Consignment_Bulk_Price_Update_Log, then moves its cost and selling prices by the ounce difference
    ''' on its gold weight (100 on 10 g: 24.12) and stores the new ounce price; a sold line stays as it was.
    ''' </summary>
    <Fact>
    Public Sub align_pending_consignment_prices_logs_and_moves_each_pending_line()
        Dim warehouse As String = Unique("T20WH"), barcode As String = Unique("T20C")
        Session.Table("insert into Consignment_Details (Status, Barcode, Warehouse, Gold_Ounce, Weight_Gold, Cost_Price, Price, Qty, Total_Price, Item_Discount, Final_Price, Delete_Flag, Entry_Date) values ('Pending', @p0, @p1, 2000, 10, 500, 800, 1, 800, 0, 800, '0', @p2), ('Sold', @p0, @p1, 2000, 10, 500, 800, 1, 800, 0, 800, '0', @p2)", barcode, warehouse, Now)
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            admin.T_Gold_Ounce.Text = "2100"
            admin.CB_Warehouse.Text = warehouse
            Session.Click(admin.Button9)
            Assert.Contains("Prices Updated Successfully ", d.Shown)
            admin.Dispose()
            main.Hide()
        End Using
        Dim prices = Function(status As String) Session.Table("select Gold_Ounce, Cost_Price, Price, Total_Price, Final_Price from Consignment_Details where Barcode=@p0 and Status=@p1", barcode, status).Rows(0).ItemArray.Select(Function(v) Math.Round(CDec(v), 2))
        Assert.Equal({2100D, 524.12D, 824.12D, 824.12D, 824.12D}, prices("Pending"))
        Assert.Equal({2000D, 500D, 800D, 800D, 800D}, prices("Sold"))
        Dim log As DataRow = Session.Table("select Gold_Ounce, Cost_Price, Final_Price, Weight_Gold, Ounce_Difference, Amount_Difference, Modified_By from Consignment_Bulk_Price_Update_Log where Barcode=@p0", barcode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({2000D, 500D, 800D, 10D, 100D, 24.12D}, log.ItemArray.Take(6).Select(Function(v) Math.Round(CDec(v), 2)))
        Assert.Equal("ADMIN", log("Modified_By").ToString)
    End Sub

    ''' <summary>
    ''' The Admin Portal's Align Sellings (an empty ounce box asks for a value) and Align Cost and Selling, with a
    ''' warehouse picked, log and move only that warehouse's Gold PO items (100 on 10 g: 24.12); an item of another
    ''' warehouse is neither logged nor moved.
    ''' </summary>
    <Fact>
    Public Sub align_prices_log_only_the_warehouse_picked()
        Dim warehouse As String = Unique("T44WH"), other As String = Unique("T44WO"), barcode As String = Unique("T44A"), elsewhere As String = Unique("T44B")
        For Each item In {(barcode, warehouse), (elsewhere, other)}
            Session.Table("insert into Inventory (Barcode, Warehouse, Inventory_Type, Delete_Flag, Fixed_Selling_Price, Fixed_Cost_Price, Secondary_Currency_Flag, T_Equivalent_Gold_18K, Gold_Ounce, T_Total_Cost, T_Total_Cost_before_Margin, T_Total_Selling, T_Total_Selling_WS, Entry_Date) values (@p0, @p1, 'Gold PO', '0', '1', '1', '0', 10, 2000, 500, 500, 800, 800, @p2)", item.Item1, item.Item2, Now)
        Next
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            admin.CB_Apply_Margin_Profit.Checked = False
            admin.CB_ALL_DATES.Checked = True
            admin.CB_Warehouse.Text = warehouse
            admin.T_Gold_Ounce.Text = ""
            Session.Click(admin.B_Align_Sellings)
            Assert.Equal({"Invalid Value Given !"}, d.Shown)
            admin.T_Gold_Ounce.Text = "2100"
            Session.Click(admin.B_Align_Sellings)
            admin.T_Gold_Ounce.Text = "2200"
            Session.Click(admin.B_Allign_Cost_Selling)
            Assert.Equal(2, d.Shown.Where(Function(m) m = "Prices Updated Successfully ").Count())
            admin.Dispose()
            main.Hide()
        End Using
        Dim prices = Function(code As String) Session.Table("select Gold_Ounce, T_Total_Cost, T_Total_Selling from Inventory where Barcode=@p0", code).Rows(0).ItemArray.Select(Function(v) Math.Round(CDec(v), 2))
        Assert.Equal({2200D, 524.12D, 848.24D}, prices(barcode))
        Assert.Equal({2000D, 500D, 800D}, prices(elsewhere))
        Assert.Equal(2, CInt(Session.Scalar("select count(*) from Inventory_Bulk_Price_Update_Log where Barcode=@p0", barcode)))
        Assert.Equal(0, CInt(Session.Scalar("select count(*) from Inventory_Bulk_Price_Update_Log where Barcode=@p0", elsewhere)))
    End Sub

    ''' <summary>
    ''' Align Silver Cost and Selling with the margin applied (no rounding) moves a silver piece by the ounce difference
    ''' (10 on 31.1 g: 10) and logs that; its selling prices move by that plus the margin on it (the seed's percentage,
    ''' 20 %: 12), or, as a multiplier on a secondary-currency piece (rate 1), by that times the multiplier (2: 20).
    ''' A gold piece of the warehouse keeps its prices.
    ''' </summary>
    <Fact>
    Public Sub align_silver_with_a_margin_moves_only_silver_pieces()
        Dim warehouse As String = Unique("SLVWH"), percent As String = Unique("SLVP"), multiplier As String = Unique("SLVM"), gold As String = Unique("GLDP")
        Dim add = Sub(code As String, stock As String, secondary As String, margin As Integer) Session.Table("insert into Inventory (Barcode, Warehouse, Inventory_Type, Delete_Flag, Fixed_Selling_Price, G_Stock_Type, G_Weight_Gold, Silver_Ounce, Secondary_Currency_Flag, T_Profit_Percentage, T_Profit_Percentage_WS, T_Total_Cost, T_Total_Cost_before_Margin, T_Total_Selling, T_Total_Selling_WS, Entry_Date) values (@p0, @p1, 'Gold PO', '0', '1', @p2, 31.1, 20, @p3, @p4, @p4, 100, 100, 200, 200, @p5)", code, warehouse, stock, secondary, margin, Now)
        add(percent, "Silver", "0", 20)
        add(gold, "Gold", "0", 20)
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            Dim saved = (main.Conf_Margin_Profit, main.Currency_Control, main.LBP_RATE_SELL)
            admin.CB_Apply_Margin_Profit.Checked = True
            admin.CB_ALL_DATES.Checked = True
            admin.CB_Warehouse.Text = warehouse
            admin.T_Silver_Ounce.Text = "30"
            Session.Click(admin.B_Align_Silver_Cost_Selling)
            main.Conf_Margin_Profit = "Multiplier"
            main.Currency_Control = "Multiply"
            main.LBP_RATE_SELL = "1"
            add(multiplier, "Silver", "1", 2)
            Try
                Session.Click(admin.B_Align_Silver_Cost_Selling)
            Finally
                main.Conf_Margin_Profit = saved.Item1
                main.Currency_Control = saved.Item2
                main.LBP_RATE_SELL = saved.Item3
                admin.Dispose()
                main.Hide()
            End Try
            Assert.Equal({"Prices Updated Successfully ", "Prices Updated Successfully "}, d.Shown)
        End Using
        Dim prices = Function(code As String) Session.Table("select Silver_Ounce, T_Total_Cost, T_Total_Cost_before_Margin, T_Total_Selling, T_Total_Selling_WS from Inventory where Barcode=@p0", code).Rows(0).ItemArray.Select(Function(v) Math.Round(CDec(v), 2))
        Assert.Equal({30D, 110D, 110D, 212D, 212D}, prices(percent))
        Assert.Equal({30D, 110D, 110D, 220D, 220D}, prices(multiplier))
        Assert.Equal({20D, 100D, 100D, 200D, 200D}, prices(gold))
        Assert.Equal(10D, Math.Round(CDec(Session.Scalar("select Amount_Difference from Inventory_Bulk_Price_Update_Log where Barcode=@p0", percent)), 2))
    End Sub

    ''' <summary>
    ''' Admin Layout Customization asks for a template when Delete is clicked right after it opens (none picked)
    ''' and when Apply is clicked with only a name typed.
    ''' </summary>
    <Fact>
    Public Sub layout_customization_asks_for_a_template_when_none_is_picked()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim layout As Frm_Admin_Layout_Customization = MainWindow.Opened(Sub() Session.Forms.Frm_Admin_Layout_Customization.Show(), 500).OfType(Of Frm_Admin_Layout_Customization).Single()
            Session.Click(layout.B_Delete_Template)
            layout.CB_Template.Text = Unique("T44 LAYOUT")
            Session.Click(layout.B_Apply_Changes)
            Assert.Equal({"Need to select a template first", "Need to select a template first"}, d.Shown)
            layout.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub support_toolbox_only_for_SUPPORT_and_its_QuickBooks_connector()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Assert.False(main.MI_Maintenance.Available)
            If CInt(Session.Scalar("select count(*) from Users where User_Name='SUPPORT'")) = 0 Then MainWindow.NewUser(main, "SUPPORT", "support", "Admin")
            main = MainWindow.Login("SUPPORT", "support")
            Assert.True(main.MI_Maintenance.Available)
            Dim toolbox As Frm_VELTENIX_APP_Maintenance = MainWindow.Opened(Sub() main.MaintenanceToolStripMenuItem.PerformClick(), 500).OfType(Of Frm_VELTENIX_APP_Maintenance).Single()
            DirectCast(toolbox.TabPage2.Parent, TabControl).SelectedTab = toolbox.TabPage2
            Dim qb As Frm_QB_Connector = MainWindow.Opened(Sub() toolbox.Button24.PerformClick()).OfType(Of Frm_QB_Connector).Single()
            Dim page As String = IO.Path.Combine(IO.Path.GetTempPath(), "t1-qb.html")
            IO.File.WriteAllText(page, "<html><body>QB</body></html>")
            qb.T_URL.Text = New Uri(page).AbsoluteUri
            qb.B_CLR.PerformClick()
            Dialogs.Pump(300)
            qb.Dispose()
            ' A statement the database refuses leaves the toolbox working; a select typed in lower case shows its rows.
            toolbox.T_Query.Text = " select User_Name from Users"
            Session.Click(toolbox.Button1)
            toolbox.T_Query.Text = "update No_Such_Table set X=1"
            Assert.ThrowsAny(Of Exception)(Sub() Session.Click(toolbox.Button1))
            toolbox.T_Query.Text = "select User_Name from Users"
            Session.Click(toolbox.Button1)
            Assert.Equal({"Select Successfully Executed", "Select Successfully Executed"}, d.Shown.Where(Function(s) s.StartsWith("Select")))
            ' Copy Images run again with nothing left to copy ends as the first run does.
            Dim copied As String() = Session.Table("select ID from Inventory where Delete_Flag='0' and Image_DB is not null and Image_DB2 is null").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray()
            Session.Click(toolbox.Button50)
            Session.Click(toolbox.Button50)
            If copied.Length > 0 Then Session.Table("update Inventory set Image_DB2=NULL where ID in (" & String.Join(",", copied) & ")")
            Assert.Equal({"Job Done!", "Job Done!"}, d.Shown.Where(Function(s) s = "Job Done!"))
            toolbox.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub print_note_stores_the_note_for_its_report()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim note As Frm_Operations_Print_Note = MainWindow.Opened(Sub() main.PrintNoteToolStripMenuItem.PerformClick()).OfType(Of Frm_Operations_Print_Note).Single()
            note.T_NOTE.Text = "t1 note"
            Try
                note.B_PRINT.PerformClick()
            Catch ex As Drawing.Printing.InvalidPrinterException ' no printer on this machine: the print itself can't run here
            End Try
            Assert.Equal("t1 note", Session.Scalar("select Description from Z_Polish"))
            note.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub a_French_user_sees_menus_buttons_and_messages_in_French()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1FR" & Guid.NewGuid().ToString("N").Substring(0, 4).ToUpper
            MainWindow.NewUser(main, name, "fr", "Admin")
            main = MainWindow.Login(name, "fr")
            main.FrenchToolStripMenuItem.PerformClick()   ' Help > Switch Language > French
            Assert.Equal("Fichier", main.MI_File_Menu.Text)
            ' The main window refuses to close while an order window (another test's) is open.
            For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Frm_Operations_Sales_Order OrElse TypeOf x Is Frm_Operations_Production_Order OrElse TypeOf x Is Frm_Operations_Gold_Silver_PO OrElse TypeOf x Is Frm_Operations_PO_Diamond_Item).ToList()
                f.Dispose()
            Next
            main.Close()                                   ' leaving the program saves the user's language
            Dialogs.Pump(200)
            Assert.Equal("fr", Session.Scalar("select Default_Language from Users where User_Name=@p0", name))

            main = MainWindow.Login(name, "fr")
            Assert.Equal("Fichier", main.MI_File_Menu.Text)
            Assert.Equal("Aide", main.MI_HELP.Text)
            Dim category As Frm_Setup_Category = MainWindow.Opened(Sub() main.CategoryToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Category).Single()
            Assert.Equal("AJOUTER", category.Button1.Text)
            Assert.Equal("FERMER", category.Button2.Text)
            category.T_Category.Text = "T1 FR " & name
            category.T_Pre_Fix.Text = "TF"
            category.T_VAT.Text = "0"
            category.Button1.PerformClick()
            Dialogs.Pump(100)
            Assert.Contains("Entrée enregistrée avec succès", d.Shown)
            category.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>Items that open no form by design, start outside processes, exit, or change the shared day/language.</summary>
    Private Shared ReadOnly NotAFormItem As New HashSet(Of String) From {
        "SwitchUserToolStripMenuItem", "LogOutToolStripMenuItem", "CalculatorToolStripMenuItem", "NotePadToolStripMenuItem",
        "SMSReportAndStatisticsToolStripMenuItem", "DownloadLatestVersionToolStripMenuItem", "InstallLatestVersionOnNextRestartToolStripMenuItem",
        "DatabaseBackupToolStripMenuItem", "AnydeskToolStripMenuItem", "SendLogFileToSupportToolStripMenuItem", "RefreshRappaportRecordsToolStripMenuItem",
        "MI_Start_Day", "GemsInventoryValidationResetToolStripMenuItem", "SwitchArabicToolStripMenuItem", "SwitchToSubtitleTranslationToolStripMenuItem",
        "OrderManagementToolStripMenuItem", "ReceivablesPayablesReportToolStripMenuItem", "ToolStripConsignment",
        "InventoryTrendToolStripMenuItem", ' Mono's DataVisualization Chart throws NotImplementedException in that form's constructor
        "MI_New_Inv_Gems"} ' the gem shape pictures (VELTENIX_Config.Gem_Shapes folder) are not there

    <Fact>
    Public Sub every_main_menu_item_opens_its_form()
        Using d As New Dialogs With {.Answer = DialogResult.No}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim faults As New List(Of String)
            For Each top As ToolStripMenuItem In main.MenuStrip1.Items.OfType(Of ToolStripMenuItem)
                For Each item As ToolStripMenuItem In Leaves(top).Where(Function(i) i.Enabled) ' what the profile leaves a user to click
                    Dim shownBefore As Integer = d.Shown.Count
                    Dim forms As List(Of Form) = Nothing
                    Try
                        forms = MainWindow.Opened(Sub() item.PerformClick())
                        If forms.Count = 0 Then faults.Add($"{top.Text} > {item.Text}: no form opened {String.Join(" | ", d.Shown.Skip(shownBefore))}")
                    Catch ex As Exception
                        faults.Add($"{top.Text} > {item.Text}: {ex.GetType().Name}: {ex.Message}")
                    End Try
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot main AndAlso x.Visible AndAlso x.GetType().Name <> "MessageBoxForm").ToList()
                        f.Hide()
                        f.Dispose()
                    Next
                Next
            Next
            main.Hide()
            Assert.True(faults.Count = 0, String.Join(Environment.NewLine, faults))
        End Using
    End Sub

    Private Shared Iterator Function Leaves(item As ToolStripMenuItem) As IEnumerable(Of ToolStripMenuItem)
        If NotAFormItem.Contains(item.Name) Then Return
        Dim children = item.DropDownItems.OfType(Of ToolStripMenuItem).ToList()
        If children.Count = 0 Then Yield item
        For Each child In children
            For Each leaf In Leaves(child)
                Yield leaf
            Next
        Next
    End Function
    ''' <summary>
    ''' The export and special-order directories saved in the configuration form and in the support toolbox, and the
    ''' toolbox's label template and order directories, are saved in License, where Frm_Main reads them at login, and
    ''' leave the Export CSV and Special Order switches as they were; the toolbox shows again the sales SMS template mode
    ''' it saved.
    ''' </summary>
    <Fact>
    Public Sub directories_and_sms_template_saved_are_shown_again_and_leave_the_switches()
        Dim flags As Object() = {Session.Scalar("select Export_CSV from VELTENIX_App_Config"), Session.Scalar("select Special_Order from VELTENIX_App_Config")}
        Dim sms As Object = Session.Scalar("select Send_SMS_Sales_Template from VELTENIX_App_Config")
        ' Box, button and License column; both forms have the first two, the toolbox the last two of its 11 alike buttons.
        Dim fields = {("T_Export_CSV", "B_ExportCSV", "Export_CSV_Directory"), ("T_Special_Order_Directory", "B_Special_Order", "Special_Order_Directory"),
                      ("T_Barcode_Label", "B_Barcode_Label", "Barcode_Label"), ("T_PO_Directory", "B_PO_Directory", "PO_Directory")}
        Dim columns As String() = fields.Select(Function(f) f.Item3).ToArray()
        Dim license As DataRow = Session.Table("select " & String.Join(", ", columns) & " from License where Counter='1'").Rows(0)
        Using d As New Dialogs
            Try
                Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
                If CInt(Session.Scalar("select count(*) from Users where User_Name='SUPPORT'")) = 0 Then MainWindow.NewUser(main, "SUPPORT", "support", "Admin")
                main = MainWindow.Login("SUPPORT", "support")
                For Each item In {main.ConfigurationToolStripMenuItem, main.MaintenanceToolStripMenuItem}
                    Dim dir As String = "/tmp/" & Guid.NewGuid().ToString("N").Substring(0, 6) & "/"
                    Dim form As Form = MainWindow.Opened(Sub() item.PerformClick(), 500).Single()
                    Dim c = Function(name As String) form.Controls.Find(name, True).Single()
                    Dim boxes = fields.Take(If(item Is main.MaintenanceToolStripMenuItem, 4, 2)).ToArray()
                    c("T_Prod_S_ID").Text = "P1" ' a default S_ID the numeric column refuses leaves the saves below working
                    Assert.ThrowsAny(Of Exception)(Sub() Session.Click(c("B_Prod_S_ID")))
                    For Each box In boxes
                        c(box.Item1).Text = dir & box.Item3
                        Session.Click(c(box.Item2))
                    Next
                    c("T_SMS_Sales").Text = "Informative"
                    Session.Click(c("B_SMS_Sales"))
                    form.Dispose()
                    Assert.Equal(flags(0), Session.Scalar("select Export_CSV from VELTENIX_App_Config"))
                    Assert.Equal(flags(1), Session.Scalar("select Special_Order from VELTENIX_App_Config"))
                    Assert.Equal("Informative", Session.Scalar("select Send_SMS_Sales_Template from VELTENIX_App_Config").ToString.Trim)
                    Dim saved As DataRow = Session.Table("select " & String.Join(", ", columns) & " from License where Counter='1'").Rows(0)
                    Assert.Equal(boxes.Select(Function(b) dir & b.Item3), boxes.Select(Function(b) saved(b.Item3).ToString.Trim))
                    If item Is main.MaintenanceToolStripMenuItem Then ' the toolbox shows again the template mode it saved
                        form = MainWindow.Opened(Sub() item.PerformClick(), 500).Single()
                        Assert.Equal("Informative", c("T_SMS_Sales").Text)
                        form.Dispose()
                    End If
                Next
                main.Hide()
            Finally
                Session.Table("update VELTENIX_App_Config set Export_CSV=@p0, Special_Order=@p1, Send_SMS_Sales_Template=@p2", flags(0), flags(1), sms)
                Session.Table("update License set " & String.Join(", ", columns.Select(Function(n, i) n & "=@p" & i)), license.ItemArray)
                MainWindow.Login("ADMIN", "admin").Hide()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Switches flipped in the configuration form, the support toolbox and the Admin Portal are on again after the
    ''' next login (they are saved where Frm_Main reads them and shown from it), and off again once flipped back.
    ''' </summary>
    <Fact>
    Public Sub switches_flipped_are_shown_again_after_login()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            If CInt(Session.Scalar("select count(*) from Users where User_Name='SUPPORT'")) = 0 Then MainWindow.NewUser(main, "SUPPORT", "support", "Admin")
            For Each c In {("ConfigurationToolStripMenuItem", {"TG_Discount_Sales_Enabled", "Toggle13", "TG_Manufacturing", "TG_Gold_Purchase", "Toggle9", "TG_Attendance_Management", "TG_Labor_Null", "TG_Auto_RV", "TG_Skip_Price_Calculation", "TG_Online_Order_Notification"}),
                           ("MaintenanceToolStripMenuItem", {"TG_Print_Receipt", "TG_Print_Payment_Voucher", "TG_Diamond_PO_Stones_Tag_Show_Prefix", "Toggle13", "TG_Manufacturing", "TG_Dashboard", "TG_Import_Stock", "TG_Export_Stock"}),
                           ("MI_Admin_Portal", {"TG_LookUp_Suppliers_Show_Balances", "TG_Sales_Report_With_Images_Checked", "TG_WholeSale_Rv"})}
                Dim was As New List(Of Boolean)
                For Each round In {1, 2, 3}
                    main = MainWindow.Login("SUPPORT", "support")
                    Dim item As ToolStripMenuItem = main.MI_HELP.DropDownItems.OfType(Of ToolStripMenuItem).Concat(main.MI_Maintenance.DropDownItems.OfType(Of ToolStripMenuItem)).Single(Function(i) i.Name = c.Item1)
                    Dim form As Form = MainWindow.Opened(Sub() item.PerformClick(), 500).Single()
                    For k = 0 To c.Item2.Length - 1
                        Dim t As Toggle = DirectCast(form.Controls.Find(c.Item2(k), True).Single(), Toggle)
                        If TypeOf t.Parent Is TabPage Then DirectCast(t.Parent.Parent, TabControl).SelectedTab = DirectCast(t.Parent, TabPage)
                        If round = 1 Then was.Add(t.Checked) Else Assert.True(t.Checked = (was(k) Xor round = 2), c.Item2(k))
                        If round < 3 Then MainWindow.Click_Toggle(t)
                    Next
                    form.Dispose()
                Next
            Next
            main.Hide()
        End Using
    End Sub
    ''' <summary>
    ''' The tag layout saved in Help > Barcode Layout is shown again on reopen; with the configuration's barcode print
    ''' route "VELTENIX", Tools > Print on Tag writes a TSPL .prn file in C:\PRN_FILES holding the layout's sizes and
    ''' positions and the typed lines (sending it on needs a label printer, which this machine has not).
    ''' </summary>
    <Fact>
    Public Sub print_on_tag_writes_the_prn_file_of_the_saved_layout()
        Dim route As Object = Session.Scalar("select Barcode_Print_From from VELTENIX_App_Config")
        Dim boxes As String() = {"T_Tag_Width", "T_Tag_Height", "T_Tag_Gap", "T_L1_X", "T_L1_Y", "T_L1_Size", "T_L2_X", "T_L2_Y", "T_L2_Size", "T_L3_X", "T_L3_Y", "T_L3_Size", "T_L4_X", "T_L4_Y", "T_L4_Size", "T_L5_X", "T_L5_Y", "T_L5_Size", "T_L6_X", "T_L6_Y", "T_L6_Size", "T_Barcode_X", "T_Barcode_Y", "T_QRcode_X", "T_QRcode_Y"}
        Using d As New Dialogs
            Try
                Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
                If CInt(Session.Scalar("select count(*) from Users where User_Name='SUPPORT'")) = 0 Then MainWindow.NewUser(main, "SUPPORT", "support", "Admin")
                main = MainWindow.Login("SUPPORT", "support")
                Dim layout As Frm_Setup_Barcode_Layout = MainWindow.Opened(Sub() main.BarcodeLayoutControlToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Barcode_Layout).Single()
                For i = 0 To boxes.Length - 1
                    layout.Controls.Find(boxes(i), True).Single().Text = (20 + i).ToString
                Next
                layout.B_Save.PerformClick()
                Assert.Contains("Template Successfully Saved", d.Shown)
                layout.Dispose()
                layout = MainWindow.Opened(Sub() main.BarcodeLayoutControlToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Barcode_Layout).Single()
                Assert.Equal(Enumerable.Range(20, boxes.Length).Select(Function(v) v.ToString), boxes.Select(Function(b) layout.Controls.Find(b, True).Single().Text))
                layout.Dispose()

                Dim config As Form = MainWindow.Opened(Sub() main.ConfigurationToolStripMenuItem.PerformClick(), 500).Single()
                config.Controls.Find("T_Barcode_Print_From", True).Single().Text = "VELTENIX"
                DirectCast(config.Controls.Find("B_Barcode_Print_From", True).Single(), Button).PerformClick()
                config.Dispose()
                Dim before As New HashSet(Of String)(IO.Directory.GetFiles("C:/PRN_FILES"))
                Dim tag As Frm_Operations_Barcode_Print = MainWindow.Opened(Sub() main.PrintNameOnTagToolStripMenuItem.PerformClick()).OfType(Of Frm_Operations_Barcode_Print).Single()
                tag.T_Line1.Text = Unique("T20")
                tag.T_Line2.Text = "18K"
                tag.T_Line6.Text = "2.50 g"
                Try
                    tag.B_Print_Barcode.PerformClick()
                Catch ex As Exception When TypeOf ex Is ComponentModel.Win32Exception OrElse TypeOf ex Is IO.IOException ' no label printer here
                End Try
                tag.Dispose()
                Dim prn As String = IO.File.ReadAllText(IO.Directory.GetFiles("C:/PRN_FILES").Single(Function(f) Not before.Contains(f)))
                Assert.Contains("SIZE 20 mm, 21 mm" & vbCrLf & "GAP 22 mm, 0 mm", prn)
                Assert.Contains("TEXT 23,24,""25"",180,1,1,""" & tag.T_Line1.Text & """", prn)
                Assert.Contains("TEXT 26,27,""28"",180,1,1,""18K""", prn)
                Assert.Contains("BARCODE 41,42,""39"",41,0,180,1,3,""" & tag.T_Line1.Text & """", prn)
                Assert.Contains("TEXT 38,39,""40"",180,1,1,""2.50 g""", prn)
                ' Two tags printed at once, one with an inch mark: each has a file of its own with its one job, the mark escaped.
                before = New HashSet(Of String)(IO.Directory.GetFiles("C:/PRN_FILES"))
                tag = MainWindow.Opened(Sub() main.PrintNameOnTagToolStripMenuItem.PerformClick()).OfType(Of Frm_Operations_Barcode_Print).Single()
                tag.T_Line1.Text = Unique("T20")
                tag.T_Line2.Text = "7"" chain"
                For i = 1 To 2
                    Try
                        tag.B_Print_Barcode.PerformClick()
                    Catch ex As Exception When TypeOf ex Is ComponentModel.Win32Exception OrElse TypeOf ex Is IO.IOException ' no label printer here
                    End Try
                Next
                tag.Dispose()
                Dim jobs As String() = IO.Directory.GetFiles("C:/PRN_FILES").Where(Function(f) Not before.Contains(f)).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
                Assert.Equal(2, jobs.Length)
                For Each job As String In jobs
                    Assert.Single(System.Text.RegularExpressions.Regex.Matches(job, "PRINT 1,1"))
                    Assert.Contains("TEXT 26,27,""28"",180,1,1,""7\[""] chain""", job)
                Next
                main.Hide()
            Finally
                Session.Table("update VELTENIX_App_Config set Barcode_Print_From=@p0", route)
                MainWindow.Login("ADMIN", "admin").Hide()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Help > Switch Language to Spanish and back to English turns the menus back and the forms opened after it
    ''' show English; Switch to Subtitle Translation > French shows a button's French text while the mouse is over it,
    ''' gone when it leaves, and None shows none.
    ''' </summary>
    <Fact>
    Public Sub language_switch_and_back_and_hover_translation()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            main.SpanishToolStripMenuItem.PerformClick()
            Assert.Equal("Archivo", main.MI_File_Menu.Text)
            main.EnglishToolStripMenuItem.PerformClick()
            Assert.Equal("File", main.MI_File_Menu.Text)
            Assert.Equal("Help", main.MI_HELP.Text)
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            Dim hovered = Function(language As ToolStripMenuItem) As String()
                              language.PerformClick()
                              Dim category As Frm_Setup_Category = MainWindow.Opened(Sub() main.CategoryToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Category).Single()
                              Assert.Equal("ADD", category.Button1.Text)
                              GetType(Control).GetMethod("OnMouseHover", flags).Invoke(category.Button1, {EventArgs.Empty})
                              Dim shown = category.Controls.Cast(Of Control).Where(Function(c) "HoverLabel".Equals(c.Tag)).Select(Function(c) c.Text).ToArray()
                              GetType(Control).GetMethod("OnMouseLeave", flags).Invoke(category.Button1, {EventArgs.Empty})
                              Assert.DoesNotContain(category.Controls.Cast(Of Control), Function(c) "HoverLabel".Equals(c.Tag))
                              category.Dispose()
                              Return shown
                          End Function
            Assert.Equal({"AJOUTER"}, hovered(main.FrenchToolStripMenuItem1))
            Assert.Empty(hovered(main.NoneToolStripMenuItem))
            main.Hide()
        End Using
    End Sub
End Class
