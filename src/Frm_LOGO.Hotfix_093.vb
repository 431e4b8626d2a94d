' Applies one database upgrade step to SQL Server through the shared connection con, issuing DDL
' and data statements one at a time. Each sub-step opens con, runs a single SqlCommand, closes
' con, and then records its outcome by assigning sql_Statement and calling Create_DB_Version, so
' the same open-run-close-log sequence repeats from the table creation down to the last added
' column. Sub-steps are wrapped in their own Try blocks, so one failing does not stop the next;
' only the row-count read between the table creation and the seeding can end the method early.
' Apart from the local DataTable R, all state lives in the shared members con, sql, cmd, adp and
' sql_Statement.
Imports System.Data.SqlClient

Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Mail


Imports System.Xml.XPath

Imports Newtonsoft.Json
Imports Newtonsoft

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs upgrade step 93 for database version 5.10.0.0. It builds Setup_Crystal_Reports, seeds
    ''' it with default rows, then adds the website integration columns to VELTENIX_Config. Steps run in
    ''' the order written. After each one, an HF_LOG insert with HF_ID 93, a sub-step number and Ok
    ''' or Failure is put in sql_Statement before Create_DB_Version is called.
    ''' </summary>
    Public Sub Execute_HF_93()
        '========================================================================================
        '                   CREATING Setup_Crystal_Reports
        '========================================================================================
        Dim R As DataTable

        ' A CREATE TABLE on a database that already has Setup_Crystal_Reports raises an error
        ' here, so a second run of this method logs sub-step 1 as Failure and carries on, because
        ' nothing after this Try depends on it having succeeded.
        Try
            ' con is opened per step and closed again before logging, so each sub-step starts and
            ' ends with the shared connection closed.
            con.Open()
            ' Creating [HF_93]
            Dim cmd1 As New SqlCommand("
               CREATE TABLE [dbo].[Setup_Crystal_Reports](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Counter] [nvarchar](50) NULL,
	[Location] [nvarchar](500) NULL,
	[Invoice] [nvarchar](500) NULL,
	[Certificate] [nvarchar](500) NULL,
	[Certificate2] [nvarchar](500) NULL,
	[Client_RV_995] [nvarchar](500) NULL,
	[Client_RV] [nvarchar](500) NULL,
	[Gift_Voucher] [nvarchar](500) NULL,
	[Supplier_PV] [nvarchar](500) NULL,
	[Client_PV] [nvarchar](500) NULL,
	[Client_Details] [nvarchar](500) NULL,
	[Expense_PV] [nvarchar](500) NULL,
	[Inventory_Catalog] [nvarchar](500) NULL,
	[Inventory_Catalog_Images] [nvarchar](500) NULL,
	[Inventory_Catalog_WS] [nvarchar](500) NULL,
	[Inventory_Catalog_NO_Price] [nvarchar](500) NULL,
	[Inventory_Catalog_Customs] [nvarchar](500) NULL,
	[Inventory_Catalog_Lite] [nvarchar](500) NULL,
	[Inventory] [nvarchar](500) NULL,
	[Gems_Inventory] [nvarchar](500) NULL,
	[Gems_Catalog] [nvarchar](500) NULL,
	[Clients] [nvarchar](500) NULL,
	[Client_Statement] [nvarchar](500) NULL,
	[Client_Statement_995] [nvarchar](500) NULL,
	[Supplier_Statement] [nvarchar](500) NULL,
	[Suppliers] [nvarchar](500) NULL,
	[Consignment_Inventory] [nvarchar](500) NULL,
	[Consignment] [nvarchar](500) NULL,
	[PO_Gold] [nvarchar](500) NULL,
	[PO_Gems] [nvarchar](500) NULL,
	[PO_Diamonds] [nvarchar](500) NULL,
	[WholeSale] [nvarchar](500) NULL,
	[WholeSales_Detailed_Report] [nvarchar](500) NULL,
	[Transfer_To_Branch] [nvarchar](500) NULL,
	[Transfer_To_Branch_Gems] [nvarchar](500) NULL,
	[Sales_Report] [nvarchar](500) NULL,
	[Expense_Report] [nvarchar](500) NULL,
	[Quotation] [nvarchar](500) NULL,
	[Production_Order] [nvarchar](500) NULL,
	[Gold_Purchase] [nvarchar](500) NULL,
	[Return_Order] [nvarchar](500) NULL,
	[Item_Data_Sheet] [nvarchar](500) NULL,
	[Manufacturing_Giving_Slip] [nvarchar](500) NULL,
	[MO] [nvarchar](500) NULL,
	[SO] [nvarchar](500) NULL,
	[Other_Accounts] [nvarchar](500) NULL,
	[Payroll] [nvarchar](500) NULL,
	[Services_Report] [nvarchar](500) NULL,
	[Adjustments] [nvarchar](500) NULL,
	[Funds_Statement] [nvarchar](500) NULL,
	[Cash_Report] [nvarchar](500) NULL,
	[Bank_History] [nvarchar](500) NULL
) ON [PRIMARY]
                ", con)
            ' ID is only an identity column with no primary key or unique constraint in this
            ' statement, so the uniqueness of ID and Counter rests on how rows are inserted, as in
            ' the seed below that supplies IDs 1 to 7 itself.
            cmd1.ExecuteNonQuery()

            ' Closing here, before Create_DB_Version, means that call finds con closed in the Ok
            ' branch just as it does in the Failure branch.
            con.Close()
            ' Entry_Date comes from the local clock formatted with a custom pattern under
            ' InvariantCulture, so the ':' separators and the Gregorian calendar do not change
            ' with the machine's regional settings; the text has a literal T between date and time
            ' and no fraction or offset. DB_Version, HF_ID, sub-step and status are fixed
            ' literals, so the time is the only varying part.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','1','Ok')"
            ' Create_DB_Version takes no arguments; the log text reaches it only through
            ' sql_Statement, so the assignment must come directly before the call. Because the
            ' call sits inside the Try, an exception it raises sends control to the Catch, which
            ' then sets the Failure text for sub-step 1 and calls it again.
            Create_DB_Version()

        Catch ex As Exception
            ' This Close runs even when Open itself was what failed; calling Close on a
            ' SqlConnection that is already closed does not throw.
            con.Close()
            ' The exception object is not kept or shown; the word Failure together with sub-step 1
            ' is the only record that the table creation did not complete.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','1','Failure')"
            Create_DB_Version()
        End Try
        '==========================================================================================
        '                 Inserting Default data to table   Setup_Crystal_Reports()
        '=========================================================================================
        sql = "Select count(*) from Setup_Crystal_Reports "
        ' Unlike the steps around it, this read has no Catch. If the table does not exist, the
        ' exception leaves Execute_HF_93 here and none of the VELTENIX_Config steps run.
        cmd = New SqlCommand(sql, con)
        ' The shared fields sql, cmd and adp are overwritten here, so whatever they held before
        ' this method is gone after this point.
        adp = New SqlDataAdapter(cmd)
        ' R is created fresh so it holds only what this Fill returns; a count(*) with no WHERE
        ' clause returns exactly one row, which is what R.Rows(0) below relies on.
        R = New DataTable
        Try
            con.Open()
            ' ExecuteNonQuery on a SELECT runs the count once and discards the result; Fill then
            ' runs the same command a second time and loads the single count row into R. Fill
            ' leaves con open because it was already open when Fill started, which is why the
            ' Finally closes it.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(R)
        Finally
            ' The Finally closes con whether the read succeeded or threw, so an exception from
            ' either call propagates with the connection closed.
            con.Close()
        End Try
        ' The count decides whether the seed runs: on a freshly created table it is 0 and all
        ' seven rows are inserted; if the table already holds rows, for example 7 after an earlier
        ' run, the seed is skipped and no sub-step 2 entry, neither Ok nor Failure, is written.
        ' The comparison is between the Object taken from ItemArray and the Integer 0.
        If R.Rows(0).ItemArray(0) = 0 Then
            ' A failed seed is logged as sub-step 2 Failure, and the method still goes on to the
            ' VELTENIX_Config steps. Every seeded row, Counter1 to Counter6 and Support, gets the same
            ' fixed Location folder ending in a backslash and the same bare file names.
            Try
                con.Open()
                ' IDENTITY_INSERT is switched ON so the INSERTs can give IDs 1 to 7 explicitly,
                ' and OFF again at the end of the same batch. Most report columns hold CR_ plus
                ' the column name plus .rpt, but several differ: Transfer_To_Branch holds
                ' CR_Transfer_Between_Branches.rpt, Return_Order holds CR_Sales_Return.rpt,
                ' Gems_Catalog holds CR_Gems_Inventory_Catalog.rpt, Inventory_Catalog_Lite holds
                ' CR_Catalog_Lite.rpt, Expense_Report holds CR_Expenses.rpt, Funds_Statement holds
                ' CR_Fund_Statement.rpt, and some differ only in letter case.
                Dim cmd1 As New SqlCommand("
               SET IDENTITY_INSERT [dbo].[Setup_Crystal_Reports] ON 
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(1 AS Numeric(18, 0)), N'Counter1', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(2 AS Numeric(18, 0)), N'Counter2', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(3 AS Numeric(18, 0)), N'Counter3', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(4 AS Numeric(18, 0)), N'Counter4', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(5 AS Numeric(18, 0)), N'Counter5', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(6 AS Numeric(18, 0)), N'Counter6', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
INSERT [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History]) VALUES (CAST(7 AS Numeric(18, 0)), N'Support', N'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', N'CR_Invoice.rpt', N'CR_Certificate.rpt', N'CR_Certificate2.rpt', N'CR_Client_RV_995.rpt', N'CR_Client_RV.rpt', N'CR_Gift_Voucher.rpt', N'CR_Supplier_PV.rpt', N'CR_Client_PV.rpt', N'CR_Client_Details.rpt', N'CR_Expense_PV.rpt', N'CR_Inventory_Catalog.rpt', N'CR_Inventory_Catalog_Images.rpt', N'CR_Inventory_Catalog_WS.rpt', N'CR_Inventory_Catalog_No_Price.rpt', N'CR_Inventory_Catalog_Customs.rpt', N'CR_Catalog_Lite.rpt', N'CR_Inventory.rpt', N'CR_Gems_Inventory.rpt', N'CR_Gems_Inventory_Catalog.rpt', N'CR_Clients.rpt', N'CR_Client_Statement.rpt', N'CR_Client_Statement_995.rpt', N'CR_Supplier_Statement.rpt', N'CR_Suppliers.rpt', N'CR_Consignment_Inventory.rpt', N'CR_Consignment.rpt', N'CR_PO_GOLD.rpt', N'CR_PO_Gems.rpt', N'CR_PO_Diamonds.rpt', N'CR_WholeSale.rpt', N'CR_WholeSales_Detailed_Report.rpt', N'CR_Transfer_Between_Branches.rpt', N'CR_Transfer_To_Branch_Gems.rpt', N'CR_Sales_Report.rpt', N'CR_Expenses.rpt', N'CR_Quotation.rpt', N'CR_Production_Order.rpt', N'CR_Gold_Purchase.rpt', N'CR_Sales_Return.rpt', N'CR_Item_Data_Sheet.rpt', N'CR_Manufacturing_Giving_Slip.rpt', N'CR_MO.rpt', N'CR_SO.rpt', N'CR_Other_Accounts.rpt', N'CR_Payroll.rpt', N'CR_Services_Report.rpt', N'CR_Adjustments.rpt', N'CR_Fund_Statement.rpt', N'CR_Cash_Report.rpt', N'CR_Bank_History.rpt')
SET IDENTITY_INSERT [dbo].[Setup_Crystal_Reports] OFF
                ", con)
                ' All seven INSERTs and both IDENTITY_INSERT settings go to the server as one
                ' command, so sub-step 2 is logged once for the whole seed rather than once per
                ' row.
                cmd1.ExecuteNonQuery()

                con.Close()
                ' The Ok entry for sub-step 2 is written only when the whole batch returned
                ' without raising an exception.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','2','Ok')"
                Create_DB_Version()

            Catch ex As Exception
                ' The Failure branch does not remove anything; each INSERT runs without an
                ' explicit transaction, so rows written before the failing statement stay in the
                ' table, make the count nonzero, and cause the seed to be skipped on a later run.
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','2','Failure')"
                ' The seed is not retried within this method; whether a later run tries it again
                ' depends only on whether the table is still empty at the count read.
                Create_DB_Version()
            End Try
        End If
        '========================================================================================
        '                 Alter Table VELTENIX_Config
        '=========================================================================================
        Try
            ' The ALTER and the UPDATE that fills the new column are sent as separate commands;
            ' SQL Server compiles a whole batch before running it, so an UPDATE naming
            ' Website_Integration in the same batch as the ADD would fail because the column does
            ' not exist at compile time.
            con.Open()
            ' Creating [HF_93]
            Dim cmd1 As New SqlCommand("
              Alter Table VELTENIX_Config
                Add Website_Integration char(10)
                ", con)
            ' On a second run the column already exists, ADD raises an error, and sub-step 3 is
            ' logged as Failure while the existing column and its values are left untouched.
            cmd1.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' A Failure for sub-step 3 does not stop sub-step 4; the UPDATE below still runs and
            ' succeeds whenever the column exists, whether added by this run or an earlier one.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','3','Failure')"
            Create_DB_Version()
        End Try
        '========================================================================================
        '          Updating Website_Integration in VELTENIX_Config
        '=========================================================================================
        Try
            con.Open()
            ' Only rows whose Website_Integration is NULL change, which right after the ADD is
            ' every existing row and on a rerun is none that already hold a value. In a char(10)
            ' column the stored '0' is padded with trailing spaces to ten characters. The column
            ' is added without a default, so rows inserted afterwards are not covered by this
            ' update.
            Dim cmd1 As New SqlCommand("
             Update VELTENIX_Config 
               Set Website_Integration ='0' where Website_Integration is Null
                ", con)
            ' If the ADD in sub-step 3 failed for a reason other than the column already existing,
            ' this UPDATE fails as well and sub-step 4 is logged as Failure.
            cmd1.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','4','Failure')"
            ' Sub-step 4 Failure and sub-step 3 Failure can both appear for one run, one for the
            ' missing column and one for the update that needed it.
            Create_DB_Version()
        End Try
        '========================================================================================
        '                 Alter Table VELTENIX_Config
        '=========================================================================================
        Try
            ' Sub-step numbers do not follow run order from here on: this ADD is logged as 9, its
            ' UPDATE as 5, and the three ADDs after it as 6, 7 and 8, so one full run writes
            ' HF_LOG entries in the order 1, 2, 3, 4, 9, 5, 6, 7, 8.
            con.Open()
            ' Creating [HF_93]
            Dim cmd1 As New SqlCommand("
             Alter Table VELTENIX_Config
                Add Website_Integration_Type char(50)
                ", con)
            cmd1.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','9','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' As with sub-step 3, a Failure here on a rerun only means the column was already
            ' there; the UPDATE logged as 5 still runs next.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','9','Failure')"
            Create_DB_Version()
        End Try
        '========================================================================================
        '          Updating Website_Integration_Type in VELTENIX_Config
        '=========================================================================================
        Try
            con.Open()
            ' An empty string in a char(50) column is stored as fifty spaces; SQL Server ignores
            ' trailing spaces when comparing with =, so these rows still compare equal to ''.
            Dim cmd1 As New SqlCommand("
            Update VELTENIX_Config set Website_Integration_Type ='' where Website_Integration_Type is null
                ", con)
            ' Like sub-step 4, this UPDATE relies on the previous separate command having added
            ' the column, and it touches only NULLs, so values set before a rerun are kept.
            cmd1.ExecuteNonQuery()

            con.Close()
            ' This Ok is logged as sub-step 5 even though it belongs to the column logged as
            ' sub-step 9 just above.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','5','Failure')"
            Create_DB_Version()
        End Try
        '========================================================================================
        '                 Alter Table VELTENIX_Config
        '=========================================================================================
        Try
            ' Website_Integration_key, Website_Integration_Secret and Website_Integration_URL are
            ' each added as nullable nvarchar(500) with no default and no follow-up UPDATE, so
            ' existing rows hold NULL in all three after this method.
            con.Open()
            ' Creating [HF_93]
            Dim cmd1 As New SqlCommand("
             Alter Table VELTENIX_Config
                Add Website_Integration_key nvarchar(500)
                ", con)
            ' A failure here does not affect the two columns that follow, since each ADD is its
            ' own command inside its own Try.
            cmd1.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' A rerun on a database that already has Website_Integration_key lands here and logs
            ' sub-step 6 as Failure.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','6','Failure')"
            Create_DB_Version()
        End Try
        '========================================================================================
        '                 Alter Table VELTENIX_Config
        '=========================================================================================
        Try
            con.Open()
            ' Creating [HF_93]
            Dim cmd1 As New SqlCommand("
             Alter Table VELTENIX_Config
                Add Website_Integration_Secret nvarchar(500)
                ", con)
            ' Same shape as sub-step 6: the outcome is logged as sub-step 7 and the method moves
            ' on regardless.
            cmd1.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' A rerun on a database that already has Website_Integration_Secret lands here and
            ' logs sub-step 7 as Failure.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','7','Failure')"
            Create_DB_Version()
        End Try
        '========================================================================================
        '                 Alter Table VELTENIX_Config
        '=========================================================================================
        Try
            con.Open()
            ' Creating [HF_93]
            Dim cmd1 As New SqlCommand("
             Alter Table VELTENIX_Config
                Add Website_Integration_URL nvarchar(500)
                ", con)
            ' This is the last step; after its log entry the method returns, with con closed in
            ' both the Ok and Failure branches.
            cmd1.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' A rerun on a database that already has Website_Integration_URL lands here and logs
            ' sub-step 8 as Failure.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','93','8','Failure')"
            Create_DB_Version()
        End Try

    End Sub

End Class
