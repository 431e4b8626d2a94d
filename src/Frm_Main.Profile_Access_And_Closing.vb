' Applies a user's access profile to the main form and decides what happens when that form closes.
' Retrieve_Profile calls Load_Profile_Query, which copies one row of access flags for the profile
' named in User_Profile into shared fields. Retrieve_Profile then shows or hides menu items and
' buttons based on those fields. Some loaded flags, such as OP_Exceed_Allowed_Discount and
' Gen_Show_Cost_Price, are only stored here and are not applied to any control in this file.
' Frm_Main_FormClosing either hands control back to the login form or, on a real exit, blocks,
' confirms, offers a backup and saves display preferences, reusing the shared sql, cmd and con
' fields.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System
Imports System.String
Imports System.Threading.Thread
Imports Microsoft.Win32
Imports System.Drawing.Bitmap
Imports System.Drawing.Color
Imports System.Drawing.Imaging
Imports System.Drawing.Rectangle
Imports System.Drawing.Image
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.OleDb
Imports BCrypt.Net

Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Gates the main form's controls by the current profile, so it must run after User_Profile and
    ''' the module flags Repairs and Production_Module are set. Most checks only hide a control when
    ''' its flag is "OFF" and never make it visible again. A control that no check hides keeps the
    ''' visibility it already had.
    ''' </summary>
    Sub Retrieve_Profile()
        ' For this one main-screen value only the flags are loaded, and no control visibility is
        ' changed.
        If Default_Main_Screen = "Al Obvezo" Then
            Load_Profile_Query()
        Else
            ' With no profile name there is no row to look up, so login is closed and nothing is
            ' gated.
            If User_Profile = "" Then

                Cls_Other_Functions.LocalizedMsgBox("Profile not configured; Contact You admin")
                Frm_Login.Close()
                Exit Sub
            End If
            ' Module flags are compared with "1", not "ON"/"OFF", and set both states. Here the
            ' repair buttons are enabled or disabled, while Op_Repairs further down controls
            ' whether they are visible.
            If Repairs = "1" Then
                B_Repair_Orders.Enabled = True
                B_Online_Orders.Enabled = True
                RepairsReportToolStripMenuItem.Visible = True
                RepairOrderSupplierTrackingToolStripMenuItem1.Visible = True
                RepairOrderServicesDetailsToolStripMenuItem1.Visible = True
            Else
                RepairsReportToolStripMenuItem.Visible = False
                RepairOrderSupplierTrackingToolStripMenuItem1.Visible = False
                RepairOrderServicesDetailsToolStripMenuItem1.Visible = False
                B_Online_Orders.Enabled = False
                B_Repair_Orders.Enabled = False

            End If
            ' This branch can make the production controls visible, but the later Op_Production
            ' check runs after it and can hide them again. For example, Production_Module "1" with
            ' Op_Production "OFF" leaves B_Production_Orders hidden.
            If Production_Module = "1" Then
                TB_Reports_Production_Repairs_Report.Visible = True
                B_Production_Orders.Visible = True
                ProductionReportToolStripMenuItem.Visible = True
                Production0ServiceDetailsToolStripMenuItem.Visible = True
            Else
                B_Production_Orders.Visible = False
                ProductionReportToolStripMenuItem.Visible = False
                Production0ServiceDetailsToolStripMenuItem.Visible = False
            End If
            ' The profile flags are loaded only here, after the module checks, because every test
            ' below reads the fields this call fills.
            Load_Profile_Query()

            ' The Tools sub-items are checked only when the whole Tools menu stays visible. When
            ' Tools is "OFF", hiding the parent already hides all of them.
            If Tools = "OFF" Then
                MI_Tools.Visible = False
            Else

                ' Each sub-flag hides only its own item. Any value other than "OFF", including an
                ' empty one from a NULL column, leaves the item as it was.
                If Tools_Inventory_Reception = "OFF" Then
                    MI_Tools_Invent_Transfer.Visible = False
                End If
                If Tools_Inventory_Report = "OFF" Then
                    MI_Tools_Inv_Report_Sales_Team.Visible = False
                End If
                If Tools_Sales_Report = "OFF" Then
                    MI_Tools_Sales_Report_Sales_Team.Visible = False
                End If
                If Tools_Gold_Purchase_Report = "OFF" Then
                    MI_Gold_Purchase_Report.Visible = False
                End If
                If Tools_Repairs_Report = "OFF" Then
                    MI_Tools_Repairs_Report.Visible = False
                End If

                If Tools_Funds_Report = "OFF" Then
                    MI_Tools_Funds_Report.Visible = False
                    MI_Tools_Funds_Statement_Report.Visible = False
                End If

                If Tools_Inventory_Reprint = "OFF" Then
                    MI_Tools_Inv_Barcode_Reprint.Visible = False
                End If

                If Tools_Exchange_Rates = "OFF" Then
                    MI_Tools_ExchangeRatesToolStripMenuItem.Visible = False
                End If

            End If


            If Setup = "OFF" Then
                MI_Setup.Visible = False
            End If

            If ACCT_Bank_Accounts = "OFF" Then
                MI_Bank_Accounts.Visible = False
            End If


            If ACCT_Accounts_Menu = "OFF" Then
                MI_Accounts.Visible = False
            End If

            If ACCT_Warehouses = "OFF" Then
                MI_Setup_Warehouses.Visible = False
            End If

            If Daily_Management = "OFF" Then
                MI_Daily_Management.Visible = False
            End If
            If Operations = "OFF" Then
                MI_Operations.Visible = False
            End If

            ' One flag covers both inventory maintenance and purchase orders.
            If Op_Inventory_Management = "OFF" Then
                MI_Operations_Inventory_Maintenance.Visible = False
                MI_Operations_Purchase_Order.Visible = False
            End If

            ' Turning off transfers hides the transfer logs and the gem and bulk-gold transfer
            ' items as well.
            If Op_Inventory_Transfer = "OFF" Then
                MI_Inventory_Transfers_Transfer_Between_Warehouses.Visible = False
                TransferLogsToolStripMenuItem.Visible = False

                MI_Inventory_TransferGemsBetweenWarehouseBranchesToolStripMenuItem.Visible = False
                MI_Inventory_Transfers_TransferWeightBetweenBulkGoldItemsToolStripMenuItem.Visible = False
            End If

            If Op_Inventory_Reception = "OFF" Then
                TransferReceptionToolStripMenuItem.Visible = False
            End If

            ' Besides hiding the sales entries, the open-orders link is disabled rather than
            ' hidden.
            If OP_Sales = "OFF" Then
                MI_Operations_Sales_Order.Visible = False
                B_Sales_New.Visible = False
                B_Sales_Orders.Visible = False
                B_Sales_Return.Visible = False
                L_Open_Orders.Enabled = False
                MI_Operations_Return_Order.Visible = False
            End If

            ' The consignment buttons can also serve as quotation buttons, depending on their
            ' caption. Here they are hidden only when their caption is not the quotation one, so a
            ' quotation-labelled button is left for the Op_Quotation check below.
            If OP_Consignment = "OFF" Then
                MI_Operations_Consignment.Visible = False
                ConsignmentActionsToolStripMenuItem.Visible = False

                ' For example, if the caption is "Quotation New", this test is false and the
                ' button stays visible even with consignment off.
                If B_Consignment_New.Text <> "Quotation New" Then
                    B_Consignment_New.Visible = False

                End If

                If B_Consignment_Open.Text <> "Quotation Open Orders" Then
                    B_Consignment_Open.Visible = False

                End If

                MI_Operations_Consignment.Visible = False
            End If

            ' B_Consignment_Actions follows the same caption rule as the two buttons above.
            If Op_Consignment_Actions = "OFF" Then
                ConsignmentActionsToolStripMenuItem.Visible = False
                If B_Consignment_Actions.Text <> "Quotation Open Actions" Then
                    B_Consignment_Actions.Visible = False
                End If

            End If


            If Op_Expenses = "OFF" Then
                MI_Operations_Expenses.Visible = False
                B_Expense_Payment_Voucher.Visible = False
                B_Expense.Visible = False

            End If

            If Op_Clients = "OFF" Then
                MI_Operations_Clients.Visible = False
                B_Client_Receipt_Voucher.Visible = False

            End If

            If Gen_Client_360 = "OFF" Then
                BP_360.Visible = False
            End If

            If Gen_Check_Status_Main_Screen = "OFF" Then
                B_Check_Status.Visible = False
                P_Check_Status.Visible = False
            End If


            ' Only visibility changes here. The Enabled state set by the Repairs module check is
            ' not touched.
            If Op_Repairs = "OFF" Then

                B_Repair_Orders.Visible = False

                B_Online_Orders.Visible = False

            End If

            If Op_Remodel = "OFF" Then
                B_Remodels.Visible = False
            End If

            If OP_Website = "OFF" Then
                MI_Operations_Shopify.Visible = False
            End If
            If OP_Appraisal = "OFF" Then
                MI_Appraisal.Visible = False
            End If

            ' Unlike most checks, this one sets both states. Gold purchase controls are shown
            ' again for any value other than "OFF".
            If OP_Gold_Purchase = "OFF" Then
                B_Gold_Purchase.Visible = False
                TB_Reports_Gold_Purchase.Visible = False

            Else
                B_Gold_Purchase.Visible = True
                TB_Reports_Gold_Purchase.Visible = True

            End If

            If OP_Clients_PV = "OFF" Then
                NewPaymentVoucherToolStripMenuItem1.Visible = False
                B_Client_Payment_Voucher.Visible = False
            End If

            If Op_Supplier = "OFF" Then
                B_Supplier_Payment_Voucher.Visible = False
                MI_Operations_Suppliers.Visible = False
            End If

            If OP_Adjustments = "OFF" Then
                MI_Operations_Adjustments.Visible = False
            End If

            If OP_Inventory_Validation = "OFF" Then
                MI_Operations_Inventory_Validation.Visible = False
                MI_Tools_Inventory_Validation.Visible = False
                InventoryValidationToolStripMenuItem.Visible = False
            End If

            If OP_Payroll = "OFF" Then
                MI_Operations_Payroll.Visible = False
            End If
            ' Because this check comes after the Production_Module branch, it overrides that
            ' branch's show.
            If Op_Production = "OFF" Then
                B_Production_Orders.Visible = False
                ProductionReportToolStripMenuItem.Visible = False
                Production0ServiceDetailsToolStripMenuItem.Visible = False
            End If
            ' This mirrors the consignment rule: only buttons whose caption marks them as
            ' quotation buttons are hidden. A consignment-labelled button is left as it was.
            If Op_Quotation = "OFF" Then
                MI_Operations_Quotation.Visible = False
                If B_Consignment_New.Text = "Quotation New" Then
                    B_Consignment_New.Visible = False
                End If

                If B_Consignment_Open.Text = "Quotation Open Orders" Then
                    B_Consignment_Open.Visible = False

                End If

                If B_Consignment_Actions.Text = "Quotation Open Actions" Then
                    B_Consignment_Actions.Visible = False

                End If


            End If

            If Gen_User_Maintenance = "OFF" Then
                MI_User_Maintenance.Visible = False
                ProfilesManagementToolStripMenuItem.Visible = False
                MI_New_User.Visible = False
            End If

            If Gen_Bulk_Features = "OFF" Then
                MI_HELP_BULK_PRICE_UPDATE.Visible = False
                MI_Import_CLients.Visible = False
                MI_Import_Inventory.Visible = False
            End If

            If Gen_Software_Update = "OFF" Then
                DownloadLatestVersionToolStripMenuItem.Visible = False
                InstallLatestVersionOnNextRestartToolStripMenuItem.Visible = False
            End If
            If Gen_SMS = "OFF" Then
                MI_SMS_EMAIL.Visible = False
                ReProcessPendingSMSToolStripMenuItem.Visible = False
            End If

            If Reports = "OFF" Then
                MI_Reports.Visible = False
            End If

            If Rep_Clients = "OFF" Then
                ClientsToolStripMenuItem2.Visible = False

            End If

            If Rep_Suppliers = "OFF" Then
                SuppliersToolStripMenuItem1.Visible = False
                ExpensesToolStripMenuItem.Visible = False


            End If

            If Rep_Expenses = "OFF" Then
                ExpenseAccountsToolStripMenuItem.Visible = False
                ExpenseReportToolStripMenuItem.Visible = False


            End If

            If Rep_Funds = "OFF" Then
                FundsManagementLogToolStripMenuItem.Visible = False
                CashReportToolStripMenuItem.Visible = False
                MI_Warehouse_Fund_Statement.Visible = False
                MI_Setup_Funds.Visible = False
            End If

            ' This is the one check here that looks for "ON". It shows the bank account history
            ' report, and any other value leaves it unchanged.
            If ACCT_Accounts_Menu = "ON" Then
                MI_Reports_Bank_Account_History.Visible = True
            End If

            If Rep_Inventory = "OFF" Then
                StockReportToolStripMenuItem.Visible = False


            End If

            If Rep_Inventory_Audit_Log = "OFF" Then
                InventoryAuditLogToolStripMenuItem.Visible = False
                GemsInventoryAuditLogToolStripMenuItem.Visible = False
                RemainingItemsReportToolStripMenuItem.Visible = False
                GemsRemainingItemsReportToolStripMenuItem.Visible = False
                InventoryValidationResetToolStripMenuItem.Visible = False
                GemsInventoryValidationResetToolStripMenuItem.Visible = False
                InventorySanityCheckingToolStripMenuItem.Visible = False

            End If
            If Rep_Management_Reports = "OFF" Then
                MI_Reports_Management_Reports.Visible = False
                AdjustmentsToolStripMenuItem.Visible = False


            End If
            If Rep_Dashboard = "OFF" Then
                MI_Dashboard.Visible = False
                BP_Dashboard.Visible = False


            End If
            ' Back-dated transactions must be explicitly "ON" to show the date/time change item.
            ' Every other value, including empty, hides it.
            If OP_BackDated_Transaction = "ON" Then
                MI_Change_Date_Time.Visible = True
            Else
                MI_Change_Date_Time.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the shared profile flag fields from the database for the profile named in
    ''' User_Profile. Each value comes from the first returned row, trimmed, so padded stored values
    ''' such as "OFF " compare equal to "OFF".
    ''' </summary>
    Sub Load_Profile_Query()

            ' The subquery uses top 1, so only one profile ID is matched even if several Profiles
            ' rows share the name. The name is passed as a parameter rather than joined into the
            ' SQL text.
            sql = " Select OP_Update_Limited_Fields,Tools, Tools_Inventory_Reception, Tools_Inventory_Report,Tools_Sales_Report,
Tools_Gold_Purchase_Report,
Tools_Repairs_Report , Tools_Funds_Report,OP_Update_Limited_Fields,
Tools_Inventory_Reprint,
            Tools_Exchange_Rates,
        Setup, ACCT_Bank_Accounts,ACCT_Accounts_Menu, ACCT_Warehouses, Daily_Management, 
        Operations, Op_Inventory_Management, Op_Inventory_Transfer, 
Op_Inventory_Reception, OP_Sales, 
    OP_Exceed_Allowed_Discount, OP_Consignment, Op_Consignment_Actions, Op_Expenses, 
Op_Clients,
OP_Clients_PV, Op_Supplier, OP_Adjustments, OP_Inventory_Validation, OP_Payroll, 
OP_Repair_Price_Update, Op_Quotation, Op_Production,
Gen_User_Maintenance, Gen_Update_Warehouse,Gen_Search_All_Warehouses, Gen_Adjustment_Flag, Gen_Show_Cost_Price, 
Gen_Bulk_Features, 
                  Gen_Software_Update, Gen_SMS, Gen_Print_Catalog,Gen_Switch_Counters,
Gen_Block_Sales_Under_Cost,Gen_Override_Gold_Weight_Validation, Gen_Cash_RV_PV,
Reports, Rep_Clients, Rep_Suppliers, Rep_Expenses, Rep_Funds, Rep_Inventory, 
Rep_Inventory_Audit_Log, 
Rep_Management_Reports, Rep_Dashboard, Rep_Date_Range_Access,Gen_Check_Status_Main_Screen,Op_Repairs,
Op_Remodel,OP_Gold_Purchase,OP_Website,OP_Appraisal,OP_Validation_Scan_Only,OP_Accounts_Scan_Only,OP_Inventory_Update_Delete,OP_BackDated_Transaction,Gen_Client_360
                    FROM     Profile_Access_Details 
                where P_ID = (Select top 1 ID from Profiles 
            where Profile_Name =@Profile_Name ) "
            ' The shared cmd, adp and con objects are replaced or reused, so this must not run
            ' while another command is using con.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Profile_Name", User_Profile)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' No access row means the profile exists only by name. The login form is closed and no
            ' field is assigned, so each flag keeps whatever value it held before.
            If (dt.Rows.Count = 0) Then
                Cls_Other_Functions.LocalizedMsgBox("Profile not properly configured, contact your admin")
                Frm_Login.Close()
                Exit Sub
            End If
            ' ToString on a NULL column gives an empty string, so a missing value reaches
            ' Retrieve_Profile as "" and does not count as "OFF".
            Tools = dt.Rows(0).Item("Tools").ToString.Trim
            Tools_Inventory_Reception = dt.Rows(0).Item("Tools_Inventory_Reception").ToString.Trim
            Tools_Inventory_Report = dt.Rows(0).Item("Tools_Inventory_Report").ToString.Trim
            Tools_Sales_Report = dt.Rows(0).Item("Tools_Sales_Report").ToString.Trim
            Tools_Gold_Purchase_Report = dt.Rows(0).Item("Tools_Gold_Purchase_Report").ToString.Trim
            Tools_Repairs_Report = dt.Rows(0).Item("Tools_Repairs_Report").ToString.Trim
            Tools_Funds_Report = dt.Rows(0).Item("Tools_Funds_Report").ToString.Trim
            OP_Update_Limited_Fields = dt.Rows(0).Item("OP_Update_Limited_Fields").ToString.Trim
            Tools_Inventory_Reprint = dt.Rows(0).Item("Tools_Inventory_Reprint").ToString.Trim
            Tools_Exchange_Rates = dt.Rows(0).Item("Tools_Exchange_Rates").ToString.Trim
            Setup = dt.Rows(0).Item("Setup").ToString.Trim
            ACCT_Bank_Accounts = dt.Rows(0).Item("ACCT_Bank_Accounts").ToString.Trim
            ACCT_Accounts_Menu = dt.Rows(0).Item("ACCT_Accounts_Menu").ToString.Trim
            ACCT_Warehouses = dt.Rows(0).Item("ACCT_Warehouses").ToString.Trim
            Daily_Management = dt.Rows(0).Item("Daily_Management").ToString.Trim
            Operations = dt.Rows(0).Item("Operations").ToString.Trim
            Op_Inventory_Management = dt.Rows(0).Item("Op_Inventory_Management").ToString.Trim
            Op_Inventory_Transfer = dt.Rows(0).Item("Op_Inventory_Transfer").ToString.Trim
            Op_Inventory_Reception = dt.Rows(0).Item("Op_Inventory_Reception").ToString.Trim
            OP_Sales = dt.Rows(0).Item("OP_Sales").ToString.Trim
            OP_Exceed_Allowed_Discount = dt.Rows(0).Item("OP_Exceed_Allowed_Discount").ToString.Trim
            OP_Consignment = dt.Rows(0).Item("OP_Consignment").ToString.Trim
            Op_Consignment_Actions = dt.Rows(0).Item("Op_Consignment_Actions").ToString.Trim
            Op_Expenses = dt.Rows(0).Item("Op_Expenses").ToString.Trim
            Op_Clients = dt.Rows(0).Item("Op_Clients").ToString.Trim
            OP_Clients_PV = dt.Rows(0).Item("OP_Clients_PV").ToString.Trim
            Op_Supplier = dt.Rows(0).Item("Op_Supplier").ToString.Trim
            OP_Adjustments = dt.Rows(0).Item("OP_Adjustments").ToString.Trim
            OP_Inventory_Validation = dt.Rows(0).Item("OP_Inventory_Validation").ToString.Trim
            OP_Payroll = dt.Rows(0).Item("OP_Payroll").ToString.Trim
            OP_Repair_Price_Update = dt.Rows(0).Item("OP_Repair_Price_Update").ToString.Trim
            Op_Quotation = dt.Rows(0).Item("Op_Quotation").ToString.Trim
            Op_Production = dt.Rows(0).Item("Op_Production").ToString.Trim
            Gen_User_Maintenance = dt.Rows(0).Item("Gen_User_Maintenance").ToString.Trim
            Gen_Update_Warehouse = dt.Rows(0).Item("Gen_Update_Warehouse").ToString.Trim
            Gen_Search_All_Warehouses = dt.Rows(0).Item("Gen_Search_All_Warehouses").ToString.Trim
            Gen_Adjustment_Flag = dt.Rows(0).Item("Gen_Adjustment_Flag").ToString.Trim
            Gen_Show_Cost_Price = dt.Rows(0).Item("Gen_Show_Cost_Price").ToString.Trim
            Gen_Bulk_Features = dt.Rows(0).Item("Gen_Bulk_Features").ToString.Trim
            Gen_Software_Update = dt.Rows(0).Item("Gen_Software_Update").ToString.Trim
            Gen_SMS = dt.Rows(0).Item("Gen_SMS").ToString.Trim
            Gen_Print_Catalog = dt.Rows(0).Item("Gen_Print_Catalog").ToString.Trim
            Gen_Switch_Counters = dt.Rows(0).Item("Gen_Switch_Counters").ToString.Trim
            Gen_Block_Sales_Under_Cost = dt.Rows(0).Item("Gen_Block_Sales_Under_Cost").ToString.Trim
            Gen_Override_Gold_Weight_Validation = dt.Rows(0).Item("Gen_Override_Gold_Weight_Validation").ToString.Trim
            Gen_Cash_RV_PV = dt.Rows(0).Item("Gen_Cash_RV_PV").ToString.Trim
            Reports = dt.Rows(0).Item("Reports").ToString.Trim
            Rep_Clients = dt.Rows(0).Item("Rep_Clients").ToString.Trim
            Rep_Suppliers = dt.Rows(0).Item("Rep_Suppliers").ToString.Trim
            Rep_Expenses = dt.Rows(0).Item("Rep_Expenses").ToString.Trim
            Rep_Funds = dt.Rows(0).Item("Rep_Funds").ToString.Trim
            Rep_Inventory = dt.Rows(0).Item("Rep_Inventory").ToString.Trim
            Rep_Inventory_Audit_Log = dt.Rows(0).Item("Rep_Inventory_Audit_Log").ToString.Trim
            Rep_Management_Reports = dt.Rows(0).Item("Rep_Management_Reports").ToString.Trim
            Rep_Dashboard = dt.Rows(0).Item("Rep_Dashboard").ToString.Trim
            Rep_Date_Range_Access = dt.Rows(0).Item("Rep_Date_Range_Access").ToString.Trim
            Gen_Check_Status_Main_Screen = dt.Rows(0).Item("Gen_Check_Status_Main_Screen").ToString.Trim
            Op_Remodel = dt.Rows(0).Item("Op_Remodel").ToString.Trim
            Op_Repairs = dt.Rows(0).Item("Op_Repairs").ToString.Trim
            OP_Gold_Purchase = dt.Rows(0).Item("OP_Gold_Purchase").ToString.Trim

            OP_Website = dt.Rows(0).Item("OP_Website").ToString.Trim
            OP_Appraisal = dt.Rows(0).Item("OP_Appraisal").ToString.Trim
            OP_Validation_Scan_Only = dt.Rows(0).Item("OP_Validation_Scan_Only").ToString.Trim
            OP_Accounts_Scan_Only = dt.Rows(0).Item("OP_Accounts_Scan_Only").ToString.Trim
            OP_Inventory_Update_Delete = dt.Rows(0).Item("OP_Inventory_Update_Delete").ToString.Trim

        ' Retrieve_Profile reads this flag as "ON" versus anything else, not as "OFF".
        OP_BackDated_Transaction = dt.Rows(0).Item("OP_BackDated_Transaction").ToString.Trim

        Gen_Client_360 = dt.Rows(0).Item("Gen_Client_360").ToString.Trim

    End Sub

    ''' <summary>
    ''' Decides whether the main form may close. On a real exit it refuses while order entry forms
    ''' are open, asks for confirmation, may offer a backup, and saves changed display preferences
    ''' before closing Frm_LOGO.
    ''' </summary>
    Private Sub Frm_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A non-zero Switch_User_Flag means the form is closing to switch users. The close is
        ' allowed and the login form is shown again, with no confirmation or saving.
        If Switch_User_Flag = 0 Then
            Dim comp As String = My.Computer.Name
            ' Clearing TopMost on every open form first keeps the message boxes below from
            ' appearing behind a topmost window.
            For Each fm As Form In Application.OpenForms()
                fm.TopMost = False ' set fm.Topmost to false so it won't block the message box for result
            Next
            ' Only the first open order form found is reported, and each match cancels the close
            ' so unsaved order work is not lost. Both purchase order form types give the same
            ' message.
            If (Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any) Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Sales Order first", vbInformation, "")
                e.Cancel = True

            ElseIf (Application.OpenForms().OfType(Of Frm_Operations_Production_Order).Any) Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Production Order first", vbInformation, "")
                e.Cancel = True
            ElseIf (Application.OpenForms().OfType(Of Frm_Operations_Gold_Silver_PO).Any) Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Purchase Order first", vbInformation, "")
                e.Cancel = True
            ElseIf (Application.OpenForms().OfType(Of Frm_Operations_PO_Diamond_Item).Any) Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Purchase Order first", vbInformation, "")
                e.Cancel = True

            ElseIf MessageBox.Show("Are you Sure you want to exit?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' The backup prompt appears only when this machine's name equals Server_NAME.
                ' Declining skips the backup but still continues the exit.
                If comp = Server_NAME Then

                    Dim res As Windows.Forms.DialogResult
                    res = MessageBox.Show("Do you want to perform system backup?", "Exit Confirmaiton", MessageBoxButtons.YesNo)
                    If res = DialogResult.Yes Then
                        Backup()
                    End If
                End If

                ' Preferences are saved only when something differs from the values held on
                ' Frm_Login. A changed layout or language counts only if it is non-empty, while
                ' the hover setting counts even when empty. For example, layout "3" versus login
                ' "2" triggers the update, but layout "" versus "2" does not.
                If (Layout_Template_ID <> Frm_Login.Layout_Template_ID And Layout_Template_ID <> "") Or (Default_Language <> Frm_Login.Default_Language And Default_Language <> "") Or Default_Language_Hover <> Frm_Login.Default_Language_Hover Then


                    ' All three columns are written together, so an unchanged value is simply
                    ' written back with its current content.
                    sql = " Update Users Set Layout_Template_ID =@Layout_Template_ID ,
                Default_Language =@Default_Language, Default_Language_Hover=@Default_Language_Hover
                    where user_name=@User_Name"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Layout_Template_ID", Layout_Template_ID)
                    cmd.Parameters.AddWithValue("@Default_Language", Default_Language)
                    cmd.Parameters.AddWithValue("@Default_Language_Hover", Default_Language_Hover)
                    ' The row is matched by the user name typed on the login form, so that form's
                    ' text box must still hold it at this point.
                    cmd.Parameters.AddWithValue("@User_Name", Frm_Login.T_USER.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If



                ' Runs only after any backup and preference update have finished.
                Frm_LOGO.Close()
            Else
                ' The user declined to exit, so the form stays open.
                e.Cancel = True
            End If

        Else

            ' The close proceeds because e.Cancel is never set on this path, and login becomes
            ' visible for the next user.
            Frm_Login.Visible = True
        End If

    End Sub

End Class
