' Manages access profiles on a setup form: it creates a named profile, deletes one together with
' its access rows, and writes each toggle's ON/OFF state to the profile_access_details row of a
' given profile. updateold and Reset_Toggles both walk the same control tree: toggles placed
' directly inside iTalk group boxes that sit directly on Panel1. That tree therefore decides which
' features get saved or cleared. updateold fills the shared checkfeatures_for_DB_Save_update
' collection first, then reads it back by column name to build the UPDATE parameters. Choosing a
' profile in CB_Profile_Name runs Load_Profile, and a successful delete or create reloads the
' combo through loadprofilecombo.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Profile_Access_Details
    Inherits System.Windows.Forms.Form

    Public Sub updateold(profile_Id)
        'marking all toggeled and not toggled features in order to save them insto DB
        checkfeatures_for_DB_Save_update.Clear()
        ' OfType on Controls looks only at direct children. A toggle nested one level deeper, or
        ' placed outside Panel1, gets no entry here, and its column lookup further down would then
        ' find no key.
        For Each Groupbox As iTalk.iTalk_GroupBox In Panel1.Controls.OfType(Of iTalk.iTalk_GroupBox) ' getting all group box from Form
            For Each Toggle As Toggle In Groupbox.Controls.OfType(Of Toggle) 'getting all toggle from group box 
                ' Every toggle found yields exactly one "ON" or "OFF" string, and that string is
                ' the value stored in the database column.
                If Toggle.Checked = True Then
                    checkfeatures_for_DB_Save_update.Add(Toggle.Name.ToString(), "ON")
                ElseIf Toggle.Checked = False Then
                    checkfeatures_for_DB_Save_update.Add(Toggle.Name.ToString(), "OFF")
                End If
            Next
        Next

        ''---export to db

        Dim conn As New SqlConnection()
        ' The connection string is taken by position, as the first appSettings entry, so
        ' reordering the config file changes which database is used.
        conn.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Using cmd As New SqlCommand()
            With cmd
                ' One UPDATE sets every listed column and is limited to a single profile by the
                ' WHERE on P_ID. Adding a feature means adding the column here, a parameter below,
                ' and a matching toggle on the form.
                .CommandText = "update profile_access_details set Tools=@Tools, 
            Tools_Inventory_Reception=@Tools_Inventory_Reception, Tools_Inventory_Report= @Tools_Inventory_Report, 
                Tools_Sales_Report=@Tools_Sales_Report,Tools_Gold_Purchase_Report=@Tools_Gold_Purchase_Report,Tools_Repairs_Report=@Tools_Repairs_Report,Tools_Funds_Report=@Tools_Funds_Report,OP_Update_Limited_Fields=@OP_Update_Limited_Fields,
            Tools_Inventory_Reprint=@Tools_Inventory_Reprint, Tools_Exchange_Rates=@Tools_Exchange_Rates, Setup=@Setup, ACCT_Bank_Accounts=@ACCT_Bank_Accounts,ACCT_Accounts_Menu=@ACCT_Accounts_Menu, ACCT_Warehouses=@ACCT_Warehouses, Daily_Management=@Daily_Management, Operations=@Operations, 
                  Op_Inventory_Management=@Op_Inventory_Management, Op_Inventory_Transfer=@Op_Inventory_Transfer, Op_Inventory_Reception=@Op_Inventory_Reception, OP_Sales=@OP_Sales, OP_Exceed_Allowed_Discount=@OP_Exceed_Allowed_Discount, OP_Consignment=@OP_Consignment, Op_Consignment_Actions=@Op_Consignment_Actions, Op_Expenses=@Op_Expenses, Op_Clients=@Op_Clients, OP_Clients_PV=@OP_Clients_PV, Op_Supplier=@Op_Supplier, 
                  OP_Adjustments=@OP_Adjustments, OP_Inventory_Validation=@OP_Inventory_Validation, OP_Payroll=@OP_Payroll, OP_Repair_Price_Update=@OP_Repair_Price_Update, Op_Quotation=@Op_Quotation, Op_Production=@Op_Production,Op_Repairs=@Op_Repairs,Op_Remodel=@Op_Remodel,OP_Gold_Purchase=@OP_Gold_Purchase,OP_Website=@OP_Website,OP_Appraisal=@OP_Appraisal,
                    OP_Validation_Scan_Only=@OP_Validation_Scan_Only,OP_Accounts_Scan_Only=@OP_Accounts_Scan_Only,OP_Inventory_Update_Delete=@OP_Inventory_Update_Delete,OP_BackDated_Transaction=@OP_BackDated_Transaction,
                    Gen_User_Maintenance=@Gen_User_Maintenance, Gen_Update_Warehouse=@Gen_Update_Warehouse,Gen_Search_All_Warehouses=@Gen_Search_All_Warehouses, Gen_Adjustment_Flag=@Gen_Adjustment_Flag, Gen_Show_Cost_Price=@Gen_Show_Cost_Price, Gen_Bulk_Features=@Gen_Bulk_Features, Gen_Software_Update=@Gen_Software_Update, Gen_SMS=@Gen_SMS,Gen_Print_Catalog=@Gen_Print_Catalog,Gen_Switch_Counters=@Gen_Switch_Counters,
                    Gen_Block_Sales_Under_Cost=@Gen_Block_Sales_Under_Cost,Gen_Override_Gold_Weight_Validation=@Gen_Override_Gold_Weight_Validation,Gen_Check_Status_Main_Screen=@Gen_Check_Status_Main_Screen, Gen_Cash_RV_PV=@Gen_Cash_RV_PV,Reports=@Reports, Rep_Clients=@Rep_Clients, Rep_Suppliers=@Rep_Suppliers, Rep_Expenses=@Rep_Expenses, Rep_Funds=@Rep_Funds, Rep_Inventory=@Rep_Inventory, Rep_Inventory_Audit_Log=@Rep_Inventory_Audit_Log, Rep_Management_Reports=@Rep_Management_Reports, Rep_Dashboard=@Rep_Dashboard, Rep_Date_Range_Access=@Rep_Date_Range_Access, Gen_Client_360=@Gen_Client_360 where P_ID=@P_ID"

                .Connection = conn
                .CommandType = CommandType.Text

                ' SqlClient binds parameters by name, so the order of these Add calls does not
                ' have to follow the column order in the SQL. OP_Update_Limited_Fields and
                ' OP_Clients_PV already sit in different positions.
                .Parameters.AddWithValue("@P_ID", profile_Id)
                ' Each value is the "ON"/"OFF" string collected above. AddWithValue therefore
                ' sends these as strings, whatever the column's declared type.
                .Parameters.AddWithValue("@Tools", checkfeatures_for_DB_Save_update("Tools"))
                .Parameters.AddWithValue("@Tools_Inventory_Reception", checkfeatures_for_DB_Save_update("Tools_Inventory_Reception"))
                .Parameters.AddWithValue("@Tools_Inventory_Report", checkfeatures_for_DB_Save_update("Tools_Inventory_Report"))
                .Parameters.AddWithValue("@Tools_Sales_Report", checkfeatures_for_DB_Save_update("Tools_Sales_Report"))
                .Parameters.AddWithValue("@Tools_Gold_Purchase_Report", checkfeatures_for_DB_Save_update("Tools_Gold_Purchase_Report"))
                .Parameters.AddWithValue("@Tools_Repairs_Report", checkfeatures_for_DB_Save_update("Tools_Repairs_Report"))
                .Parameters.AddWithValue("@Tools_Funds_Report", checkfeatures_for_DB_Save_update("Tools_Funds_Report"))
                .Parameters.AddWithValue("@Tools_Inventory_Reprint", checkfeatures_for_DB_Save_update("Tools_Inventory_Reprint"))
                .Parameters.AddWithValue("@Tools_Exchange_Rates", checkfeatures_for_DB_Save_update("Tools_Exchange_Rates"))
                .Parameters.AddWithValue("@Setup", checkfeatures_for_DB_Save_update("Setup"))
                .Parameters.AddWithValue("@ACCT_Bank_Accounts", checkfeatures_for_DB_Save_update("ACCT_Bank_Accounts"))
                .Parameters.AddWithValue("@ACCT_Accounts_Menu", checkfeatures_for_DB_Save_update("ACCT_Accounts_Menu"))
                .Parameters.AddWithValue("@ACCT_Warehouses", checkfeatures_for_DB_Save_update("ACCT_Warehouses"))
                .Parameters.AddWithValue("@Daily_Management", checkfeatures_for_DB_Save_update("Daily_Management"))
                .Parameters.AddWithValue("@Operations", checkfeatures_for_DB_Save_update("Operations"))
                .Parameters.AddWithValue("@Op_Inventory_Management", checkfeatures_for_DB_Save_update("Op_Inventory_Management"))
                .Parameters.AddWithValue("@Op_Inventory_Transfer", checkfeatures_for_DB_Save_update("Op_Inventory_Transfer"))
                .Parameters.AddWithValue("@Op_Inventory_Reception", checkfeatures_for_DB_Save_update("Op_Inventory_Reception"))
                .Parameters.AddWithValue("@OP_Sales", checkfeatures_for_DB_Save_update("OP_Sales"))
                .Parameters.AddWithValue("@OP_Clients_PV", checkfeatures_for_DB_Save_update("OP_Clients_PV"))
                .Parameters.AddWithValue("@OP_Update_Limited_Fields", checkfeatures_for_DB_Save_update("OP_Update_Limited_Fields"))

                .Parameters.AddWithValue("@OP_Exceed_Allowed_Discount", checkfeatures_for_DB_Save_update("OP_Exceed_Allowed_Discount"))
                .Parameters.AddWithValue("@OP_Consignment", checkfeatures_for_DB_Save_update("OP_Consignment"))
                .Parameters.AddWithValue("@Op_Consignment_Actions", checkfeatures_for_DB_Save_update("Op_Consignment_Actions"))
                .Parameters.AddWithValue("@Op_Expenses", checkfeatures_for_DB_Save_update("Op_Expenses"))
                .Parameters.AddWithValue("@Op_Clients", checkfeatures_for_DB_Save_update("Op_Clients"))
                .Parameters.AddWithValue("@Op_Supplier", checkfeatures_for_DB_Save_update("Op_Supplier"))
                .Parameters.AddWithValue("@OP_Adjustments", checkfeatures_for_DB_Save_update("OP_Adjustments"))
                .Parameters.AddWithValue("@OP_Inventory_Validation", checkfeatures_for_DB_Save_update("OP_Inventory_Validation"))
                .Parameters.AddWithValue("@OP_Payroll", checkfeatures_for_DB_Save_update("OP_Payroll"))
                .Parameters.AddWithValue("@OP_Repair_Price_Update", checkfeatures_for_DB_Save_update("OP_Repair_Price_Update"))
                .Parameters.AddWithValue("@Op_Quotation", checkfeatures_for_DB_Save_update("Op_Quotation"))
                .Parameters.AddWithValue("@Op_Production", checkfeatures_for_DB_Save_update("Op_Production"))
                .Parameters.AddWithValue("@Op_Repairs", checkfeatures_for_DB_Save_update("Op_Repairs"))
                .Parameters.AddWithValue("@Op_Remodel", checkfeatures_for_DB_Save_update("Op_Remodel"))
                .Parameters.AddWithValue("@OP_Gold_Purchase", checkfeatures_for_DB_Save_update("OP_Gold_Purchase"))
                .Parameters.AddWithValue("@OP_Website", checkfeatures_for_DB_Save_update("OP_Website"))
                .Parameters.AddWithValue("@OP_Appraisal", checkfeatures_for_DB_Save_update("OP_Appraisal"))
                .Parameters.AddWithValue("@OP_Validation_Scan_Only", checkfeatures_for_DB_Save_update("OP_Validation_Scan_Only"))
                .Parameters.AddWithValue("@OP_Accounts_Scan_Only", checkfeatures_for_DB_Save_update("OP_Accounts_Scan_Only"))
                .Parameters.AddWithValue("@OP_Inventory_Update_Delete", checkfeatures_for_DB_Save_update("OP_Inventory_Update_Delete"))
                .Parameters.AddWithValue("@OP_BackDated_Transaction", checkfeatures_for_DB_Save_update("OP_BackDated_Transaction"))
                .Parameters.AddWithValue("@Gen_User_Maintenance", checkfeatures_for_DB_Save_update("Gen_User_Maintenance"))
                .Parameters.AddWithValue("@Gen_Update_Warehouse", checkfeatures_for_DB_Save_update("Gen_Update_Warehouse"))
                .Parameters.AddWithValue("@Gen_Search_All_Warehouses", checkfeatures_for_DB_Save_update("Gen_Search_All_Warehouses"))
                .Parameters.AddWithValue("@Gen_Adjustment_Flag", checkfeatures_for_DB_Save_update("Gen_Adjustment_Flag"))
                .Parameters.AddWithValue("@Gen_Show_Cost_Price", checkfeatures_for_DB_Save_update("Gen_Show_Cost_Price"))
                .Parameters.AddWithValue("@Gen_Bulk_Features", checkfeatures_for_DB_Save_update("Gen_Bulk_Features"))
                .Parameters.AddWithValue("@Gen_Software_Update", checkfeatures_for_DB_Save_update("Gen_Software_Update"))
                .Parameters.AddWithValue("@Gen_SMS", checkfeatures_for_DB_Save_update("Gen_SMS"))
                .Parameters.AddWithValue("@Gen_Print_Catalog", checkfeatures_for_DB_Save_update("Gen_Print_Catalog"))
                .Parameters.AddWithValue("@Gen_Switch_Counters", checkfeatures_for_DB_Save_update("Gen_Switch_Counters"))
                .Parameters.AddWithValue("@Gen_Block_Sales_Under_Cost", checkfeatures_for_DB_Save_update("Gen_Block_Sales_Under_Cost"))
                .Parameters.AddWithValue("@Gen_Override_Gold_Weight_Validation", checkfeatures_for_DB_Save_update("Gen_Override_Gold_Weight_Validation"))
                .Parameters.AddWithValue("@Gen_Check_Status_Main_Screen", checkfeatures_for_DB_Save_update("Gen_Check_Status_Main_Screen"))
                .Parameters.AddWithValue("@Gen_Cash_RV_PV", checkfeatures_for_DB_Save_update("Gen_Cash_RV_PV"))
                .Parameters.AddWithValue("@Reports", checkfeatures_for_DB_Save_update("Reports"))

                .Parameters.AddWithValue("@Rep_Clients", checkfeatures_for_DB_Save_update("Rep_Clients"))
                .Parameters.AddWithValue("@Rep_Suppliers", checkfeatures_for_DB_Save_update("Rep_Suppliers"))
                .Parameters.AddWithValue("@Rep_Expenses", checkfeatures_for_DB_Save_update("Rep_Expenses"))
                .Parameters.AddWithValue("@Rep_Funds", checkfeatures_for_DB_Save_update("Rep_Funds"))
                .Parameters.AddWithValue("@Rep_Inventory", checkfeatures_for_DB_Save_update("Rep_Inventory"))
                .Parameters.AddWithValue("@Rep_Inventory_Audit_Log", checkfeatures_for_DB_Save_update("Rep_Inventory_Audit_Log"))
                .Parameters.AddWithValue("@Rep_Management_Reports", checkfeatures_for_DB_Save_update("Rep_Management_Reports"))
                .Parameters.AddWithValue("@Rep_Dashboard", checkfeatures_for_DB_Save_update("Rep_Dashboard"))
                .Parameters.AddWithValue("@Rep_Date_Range_Access", checkfeatures_for_DB_Save_update("Rep_Date_Range_Access"))
                .Parameters.AddWithValue("@Gen_Client_360", checkfeatures_for_DB_Save_update("Gen_Client_360"))

            End With

            ' The success message appears whenever the statement runs without a SqlException. The
            ' affected-row count is ignored, so a profile_Id that matches no row still reports
            ' "Updated Successfully".
            Try
                conn.Open()
                cmd.ExecuteNonQuery()
                Cls_Other_Functions.LocalizedMsgBox("Updated Successfully")
                conn.Close() 'close connection

            Catch sqlex As SqlException
                ' The full exception text, including the stack trace, is passed to the localized
                ' message box.
                Cls_Other_Functions.LocalizedMsgBox(sqlex.ToString)
                conn.Close() 'close connection

            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Deletes the profile currently selected in the combo, but only after the user confirms.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim msg1 = "Are you sure you want to Delete the Selected Profile ?"
        ' DefaultButton2 makes No the default button, so pressing Enter on the prompt cancels the
        ' delete.
        Dim style1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2

        Dim title1 = "Confirm Delete !"

        Dim response1 = Cls_Other_Functions.LocalizedMsgBox(msg1, style1, title1)
        If response1 = MsgBoxResult.Yes Then
            ' Both statements share the single @value, which is the selected item's ID column. The
            ' Profiles row and all its access rows are removed in one call to runquery.
            Dim status As String = runquery("delete from profiles where ID=@value;delete from Profile_Access_details where P_ID=@value", CB_Profile_Name.SelectedItem("ID").ToString())
            ' Whatever runquery returns is shown to the user as is. Only the exact text "Done"
            ' counts as success and leads to the reset.
            Cls_Other_Functions.LocalizedMsgBox(status)
            If status = "Done" Then
                resetall()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Returns the form to a blank state after a delete. The combo list is reloaded so the removed
    ''' profile disappears, the typed name is cleared, and every toggle is switched off.
    ''' </summary>
    Public Sub resetall()
        loadprofilecombo()
        CB_Profile_Name.Text = Nothing
        ' Toggles are cleared after the combo changes, so any state left by a selection event
        ' during the reload is wiped as well.
        Reset_Toggles()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Switches off each toggle that is a direct child of a group box on Panel1. This is the same
    ''' set that updateold saves, so the two stay in step.
    ''' </summary>
    Public Sub Reset_Toggles()
        For Each Groupbox As iTalk.iTalk_GroupBox In Panel1.Controls.OfType(Of iTalk.iTalk_GroupBox) ' getting all group box from Form
            For Each Toggle As Toggle In Groupbox.Controls.OfType(Of Toggle) 'getting all toggle from group box
                If Toggle.Checked = True Then
                    Toggle.Checked = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' This fires for any change of selection, whether by the user or by code. Rebinding or
    ''' clearing the combo can therefore also run Load_Profile.
    ''' </summary>
    Private Sub CB_Profile_Name_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Profile_Name.SelectedIndexChanged
        Load_Profile()
    End Sub

    ''' <summary>
    ''' The form's text is switched to the main form's default language, then the shared layout is
    ''' applied, then hover translations are added.
    ''' </summary>
    Private Sub Frm_Setup_Profile_Access_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, My.Forms.Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

    End Sub

    ''' <summary>
    ''' Creates a profile from the name typed into the combo, after first checking that no profile
    ''' already has that name.
    ''' </summary>
    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles B_New.Click

        ' Only an empty string is rejected here. A name made up only of spaces passes this check
        ' and is sent to the database.
        If CB_Profile_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Profile Name is mandatory")
            Exit Sub
        End If

        Using conn As New SqlConnection()
            conn.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

            ' sql and adp are form-level fields, so this method overwrites whatever values they
            ' held before.
            sql = "Select Count(*) FROM Profiles where Profile_Name = @Profile_Name "
            Dim cmd As New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@Profile_Name", CB_Profile_Name.Text)

            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            ' The connection is opened before Fill. The adapter leaves an already-open connection
            ' open, which is why it is closed explicitly afterwards.
            conn.Open() 'open connection
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(dt)

            conn.Close() 'close connection

            ' The single row holds the COUNT(*) result. For example, typing "Manager" when one
            ' such profile exists gives 1 > 0, so the method stops and nothing is inserted. Exit
            ' Sub inside the Using still disposes the connection.
            If dt.Rows(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Profile Already Exist")
                Exit Sub
            End If
            ' Only the Profiles table receives a row here. No profile_access_details row and no
            ' toggle state is written by this method.
            sql = "insert into Profiles (Profile_Name) values (@Profile_Name)"
            cmd = New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@Profile_Name", CB_Profile_Name.Text)

            conn.Open() 'open connection
            cmd.ExecuteNonQuery()

            conn.Close() 'close connection

            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
        End Using

        ' Reloading the combo makes the new profile selectable. Selecting it then runs
        ' Load_Profile for that profile.
        loadprofilecombo()
    End Sub

    ''' <summary>
    ''' These handlers have empty bodies. Their Handles clauses are their only wiring, so removing a
    ''' method also detaches it from its toggle's event.
    ''' </summary>
    Private Sub TG_Update_Limited_Fields_Load(sender As Object, e As EventArgs) Handles OP_Update_Limited_Fields.Load

    End Sub

    Private Sub OP_Appraisal_Load(sender As Object, e As EventArgs) Handles OP_Appraisal.Load

    End Sub

    ''' <summary>
    ''' The Click handler for OP_Appraisal does nothing, so clicking that toggle has no effect
    ''' beyond the toggle's own behaviour.
    ''' </summary>
    Private Sub OP_Appraisal_Click(sender As Object, e As EventArgs) Handles OP_Appraisal.Click

    End Sub

    ''' <summary>
    ''' Rep_Funds gets the same empty Load handler as the two toggles above.
    ''' </summary>
    Private Sub Rep_Funds_Load(sender As Object, e As EventArgs) Handles Rep_Funds.Load

    End Sub

End Class
