' Reads and writes the per-profile feature switches on this form, pairing each Toggle inside
' Panel1's group boxes with the column of dbo.Profile_Access_Details that has the same name.
' load_features reads the selected profile's row and unpivots it into feature/status rows in
' features_from_DB. It then sets each toggle from those rows and relabels the save button. The
' save button's handler counts the existing access rows for the selected profile ID and calls
' updateold when a row exists, or savenew when none does. savenew records every toggle as "ON" or
' "OFF" in checkfeatures_for_DB_Save_update and inserts one row with a parameter per column, so
' toggle names, the UNPIVOT list and the INSERT lists must stay in step.
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Setup_Profile_Access_Details
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills features_from_DB with one row per feature column of the selected profile, then copies
    ''' those values onto the toggles. CB_Profile_Name.SelectedItem must expose an "ID" field.
    ''' Clearing the table first stops rows from an earlier profile from matching the filter below.
    ''' </summary>
    Sub load_features()
        features_from_DB.Clear()
        Dim con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, not by key.
        ' Reordering appSettings in the config changes the database that all three methods use.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        ' UNPIVOT turns the single profile row into rows of (feature = column name, sta = value).
        ' For example, Tools='ON' and Setup='OFF' become ('Tools','ON') and ('Setup','OFF'). SQL
        ' Server's UNPIVOT drops NULL values, so a NULL column yields no row. It also requires
        ' every listed column to share one data type.
        Dim query = "SELECT feature,sta
FROM dbo.Profile_Access_Details
UNPIVOT
(
	sta
	For feature IN ([Tools]  ,[Tools_Inventory_Reception]  ,[Tools_Inventory_Report],[Tools_Inventory_Reprint]  ,[Tools_Exchange_Rates]  ,[Setup]  ,[ACCT_Bank_Accounts]  ,[ACCT_Accounts_Menu] ,[ACCT_Warehouses]  ,[Daily_Management]  ,[Operations]  ,[Op_Inventory_Management]  ,[Op_Inventory_Transfer]  ,[Op_Inventory_Reception]  ,[OP_Sales]  ,[OP_Exceed_Allowed_Discount]  ,[OP_Consignment]  ,[Op_Consignment_Actions]  ,[Op_Expenses]  ,[Op_Clients]  ,[OP_Clients_PV]  ,[Op_Supplier]  ,[OP_Adjustments]  ,[OP_Inventory_Validation]  ,[OP_Payroll]  ,[OP_Repair_Price_Update]  ,[Op_Quotation] ,[Op_Production] ,[Op_Repairs],[Op_Remodel],[OP_Gold_Purchase],[OP_Website],[OP_Appraisal],[OP_Validation_Scan_Only],[OP_Accounts_Scan_Only],[OP_Inventory_Update_Delete],[OP_BackDated_Transaction] ,[Gen_User_Maintenance]  ,[Gen_Update_Warehouse] ,[Gen_Search_All_Warehouses] ,[Gen_Adjustment_Flag]  ,[Gen_Show_Cost_Price]  ,[Gen_Bulk_Features]  ,[Gen_Software_Update]  ,[Gen_SMS]  ,[Reports]  ,[Rep_Clients]  ,[Rep_Suppliers],[Rep_Expenses],[Rep_Funds],[Rep_Inventory],[Rep_Inventory_Audit_Log],[Rep_Management_Reports],[Rep_Dashboard],[Rep_Date_Range_Access],[Gen_Print_Catalog],[Gen_Switch_Counters],[Gen_Block_Sales_Under_Cost],[Gen_Override_Gold_Weight_Validation],[Gen_Check_Status_Main_Screen],[Gen_Cash_RV_PV]  ,[Tools_Sales_Report] , [Tools_Gold_Purchase_Report] , [Tools_Repairs_Report] , [Tools_Funds_Report] ,[OP_Update_Limited_Fields],[Gen_Client_360]
)
)Unpiv
where P_ID=@P_ID"
        ' cmd and adp are form-level fields, replaced on every load.
        cmd = New SqlCommand(query, con)
        adp = New SqlDataAdapter(cmd)
        cmd.Parameters.AddWithValue("@P_ID", CB_Profile_Name.SelectedItem("ID").ToString())
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Because the table was cleared, it now holds only this profile's rows. Column 0 is
        ' feature and column 1 is sta, in SELECT-list order, which the rw(1) lookup below relies
        ' on.
        adp.Fill(features_from_DB)
        con.Close()

        ' Any row means the profile has an access row with at least one non-NULL feature. This
        ' only sets the label. The click handler decides between insert and update with its own
        ' count.
        If features_from_DB.Rows.Count > 0 Then
            B_Save.Text = "Update Profile"
        Else
            B_Save.Text = "Save Profile"
        End If

        ' Only toggles that are direct children of a group box placed directly in Panel1 are
        ' visited. A toggle anywhere else is neither loaded here nor saved by savenew.
        For Each g As iTalk.iTalk_GroupBox In Panel1.Controls.OfType(Of iTalk.iTalk_GroupBox)
            For Each t As Toggle In g.Controls.OfType(Of Toggle)

                ' A toggle's Name must match its column name exactly, because the filter compares
                ' it with the feature value that UNPIVOT produced from that column. If no row
                ' matches, the toggle is shown unchecked.
                Dim rt As DataRow() = features_from_DB.Select("feature='" & t.Name.ToString & "'")

                ' When rt is empty, this loop body does not run, so the toggle keeps whatever
                ' Checked value it had before the load.
                For Each rw In rt
                    ' Removing spaces lets padded values match. For example, 'ON ' from a
                    ' fixed-width column becomes "ON" and checks the toggle. "OFF", an empty value
                    ' or any other text unchecks it. The comparison is case-sensitive, so "on"
                    ' also unchecks.
                    If rw(1).ToString.Replace(" ", "") = "ON" Then
                        t.Checked = True
                    Else
                        t.Checked = False
                    End If
                Next

            Next
        Next

        ' Repaints the form so the new toggle states show at once.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Chooses insert or update from a live count taken at click time, not from the button text
    ''' that load_features set.
    ''' </summary>
    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        ' Only the combo box text is checked. The ID below is read from SelectedItem.
        If (String.IsNullOrWhiteSpace(CB_Profile_Name.Text)) Then
            Cls_Other_Functions.LocalizedMsgBox("Profile Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        Else


            Dim con = New SqlConnection
            con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
            con.Open()

            Dim recordcount = 0
            Dim pid_count = 0
            '1. records exist in profile access table 

            '2. profile exist in profile table 

            Dim query = "SELECT count(*) as exisst FROM Profile_Access_details where P_ID=@P_ID;SELECT count(*) as pid_exisst FROM Profiles where ID=@P_ID"
            ' The batch holds two SELECTs that share @P_ID. Each returns exactly one count row,
            ' and they come back as two result sets in the order written.
            Dim cmd = New SqlCommand(query, con)
            cmd.Parameters.AddWithValue("@P_ID", CB_Profile_Name.SelectedItem("ID").ToString())
            Dim dataReader As SqlDataReader = cmd.ExecuteReader

            ' The first result set carries the number of access rows already stored for this
            ' profile.
            If dataReader.Read Then
                recordcount = CInt(dataReader.Item("exisst"))

            End If

            ' Moves to the second SELECT's result. Without it, the next Read would stay on the
            ' first set. That set has only one row, so Read would return False and pid_count would
            ' stay 0.
            dataReader.NextResult()

            If dataReader.Read Then
                pid_count = CInt(dataReader.Item("pid_exisst"))

            End If
            con.Close()
            cmd.Dispose()
            dataReader.Dispose()

            ' Example: recordcount 1 sends the ID to updateold, while recordcount 0 sends it to
            ' savenew, which inserts a new row.
            If recordcount > 0 Then 'update

                updateold(CB_Profile_Name.SelectedItem("ID").ToString())

            Else 'new record
                savenew(CB_Profile_Name.SelectedItem("ID").ToString())
            End If


        End If

    End Sub

    ''' <summary>
    ''' Inserts one access row for profile_Id, built from the current toggle states. profile_Id is
    ''' untyped and receives the ID string from the combo box. The click handler calls this only
    ''' after its count found no row for that ID.
    ''' </summary>
    Sub savenew(profile_Id)

        ' Cleared so that entries from an earlier save are not carried over and Add never meets a
        ' name that is already stored.
        checkfeatures_for_DB_Save_update.Clear()

        For Each g As iTalk.iTalk_GroupBox In Panel1.Controls.OfType(Of iTalk.iTalk_GroupBox)
            For Each t As Toggle In g.Controls.OfType(Of Toggle)
                ' Every visited toggle gets exactly one entry, "ON" or "OFF". These are the same
                ' strings that load_features tests when it reloads.
                If t.Checked Then
                    checkfeatures_for_DB_Save_update.Add(t.Name.ToString, "ON")
                ElseIf t.Checked = False Then
                    checkfeatures_for_DB_Save_update.Add(t.Name.ToString, "OFF")
                End If
            Next
        Next

        Dim con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        Using cmd As New SqlCommand

            With cmd
                ' To add a feature, add its column in four places: the UNPIVOT list in
                ' load_features, this column list, the VALUES list and an AddWithValue line below.
                ' Then add a toggle of exactly that name to a group box in Panel1.
                .CommandText = "INSERT INTO profile_access_details (OP_Update_Limited_Fields,P_ID, Tools, Tools_Inventory_Reception, Tools_Inventory_Report,Tools_Sales_Report,Tools_Gold_Purchase_Report,Tools_Repairs_Report,Tools_Funds_Report, Tools_Inventory_Reprint, Tools_Exchange_Rates, Setup, 
                    ACCT_Bank_Accounts,ACCT_Accounts_Menu, ACCT_Warehouses, Daily_Management, Operations, 
                  Op_Inventory_Management, Op_Inventory_Transfer, Op_Inventory_Reception, OP_Sales, OP_Exceed_Allowed_Discount, OP_Consignment, Op_Consignment_Actions, Op_Expenses, Op_Clients, OP_Clients_PV, Op_Supplier, 
                  OP_Adjustments, OP_Inventory_Validation, OP_Payroll, OP_Repair_Price_Update, Op_Quotation,Op_Production,Op_Repairs,Op_Remodel,OP_Gold_Purchase,OP_Website,
                OP_Appraisal, OP_Validation_Scan_Only,OP_Accounts_Scan_Only,OP_Inventory_Update_Delete,OP_BackDated_Transaction,
                Gen_User_Maintenance, Gen_Update_Warehouse,Gen_Search_All_Warehouses, Gen_Adjustment_Flag, Gen_Show_Cost_Price, Gen_Bulk_Features, 
                  Gen_Software_Update, Gen_SMS,Gen_Print_Catalog,Gen_Switch_Counters,Gen_Block_Sales_Under_Cost,
                Gen_Override_Gold_Weight_Validation,Gen_Check_Status_Main_Screen,Gen_Cash_RV_PV, Reports, Rep_Clients, Rep_Suppliers, Rep_Expenses, Rep_Funds,
                Rep_Inventory, Rep_Inventory_Audit_Log, Rep_Management_Reports, Rep_Dashboard,
                    Rep_Date_Range_Access,Gen_Client_360)  values(@OP_Update_Limited_Fields,@P_ID, @Tools, @Tools_Inventory_Reception, @Tools_Inventory_Report, @Tools_Sales_Report,@Tools_Gold_Purchase_Report,@Tools_Repairs_Report,@Tools_Funds_Report,@Tools_Inventory_Reprint, @Tools_Exchange_Rates, @Setup, @ACCT_Bank_Accounts,@ACCT_Accounts_Menu, @ACCT_Warehouses, @Daily_Management, @Operations, 
                  @Op_Inventory_Management, @Op_Inventory_Transfer, @Op_Inventory_Reception, @OP_Sales, @OP_Exceed_Allowed_Discount, @OP_Consignment, @Op_Consignment_Actions, @Op_Expenses, @Op_Clients, @OP_Clients_PV, @Op_Supplier, 
                  @OP_Adjustments, @OP_Inventory_Validation, @OP_Payroll, @OP_Repair_Price_Update, @Op_Quotation, @Op_Production,@Op_Repairs,
            @Op_Remodel,@OP_Gold_Purchase,@OP_Website,
            @OP_Appraisal,@OP_Validation_Scan_Only,@OP_Accounts_Scan_Only,@OP_Inventory_Update_Delete,@OP_BackDated_Transaction,
            @Gen_User_Maintenance, @Gen_Update_Warehouse,@Gen_Search_All_Warehouses, @Gen_Adjustment_Flag, @Gen_Show_Cost_Price, @Gen_Bulk_Features, 
                  @Gen_Software_Update, @Gen_SMS,@Gen_Print_Catalog,@Gen_Switch_Counters,@Gen_Block_Sales_Under_Cost,
            @Gen_Override_Gold_Weight_Validation,@Gen_Check_Status_Main_Screen,@Gen_Cash_RV_PV, @Reports, @Rep_Clients, @Rep_Suppliers, @Rep_Expenses, @Rep_Funds, @Rep_Inventory,
            @Rep_Inventory_Audit_Log, @Rep_Management_Reports, @Rep_Dashboard, 
                    @Rep_Date_Range_Access,@Gen_Client_360)"
                ' The command uses a connection that is opened only inside the Try below.
                .Connection = con
                .CommandType = CommandType.Text
                ' The ID is passed as the string read from the combo box, and SQL Server converts
                ' it to the P_ID column's type.
                .Parameters.AddWithValue("@P_ID", profile_Id)
                ' Each value is looked up by toggle name. A column with no toggle of the same name
                ' has no entry in the collection to supply.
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
                ' SqlClient binds parameters by name, so the order of these calls does not have to
                ' follow the column order. @OP_Update_Limited_Fields comes first in the INSERT but
                ' is added here near the end.
                .Parameters.AddWithValue("@OP_Update_Limited_Fields", checkfeatures_for_DB_Save_update("OP_Update_Limited_Fields"))
                .Parameters.AddWithValue("@Gen_Client_360", checkfeatures_for_DB_Save_update("Gen_Client_360"))

            End With

            ' The Try covers opening, executing, the message and the reload. Only SqlException is
            ' caught here.
            Try

                con.Open()
                cmd.ExecuteNonQuery()
                ' The success message appears only after ExecuteNonQuery returns without throwing.
                Cls_Other_Functions.LocalizedMsgBox("Successfully Saved")
                ' loadprofilecombo runs only on success, while con is still open.
                loadprofilecombo()
                con.Close()

            Catch ex As SqlException
                ' Shows the exception's full ToString text, including the stack trace, rather than
                ' just its Message.
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
                con.Close()

            End Try


        End Using

    End Sub


End Class
