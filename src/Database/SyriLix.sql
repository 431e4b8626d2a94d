-- SyriLix database: schema and seed rows.
-- Creates every table the program reads or writes, as SQL Server holds it after the last hotfix
-- step of Frm_LOGO (Execute_HF_1 .. Execute_HF_252): columns and types from the hotfix CREATE TABLE /
-- ALTER TABLE ADD / ALTER COLUMN statements where they exist, otherwise from the columns the code
-- names. Seed rows: DB_Version at HF_ID 252 (so no hotfix step re-runs), the rows the hotfix steps
-- themselves insert (profiles, layout templates, report names, set-up lists), and the rows the start
-- path and Frm_Main_Load read: License for Counter 1 (no licence key), configuration rows, warehouse
-- MAIN, one open operation day, one exchange-rate row, one Funds row of zeros, one stock value row
-- (Daily_Transactions_Stock_Value), Display and Logo.
-- Seed login: user ADMIN, password admin (Users.Password holds Security1.encryptString("admin")).
-- Gem_Shapes (VELTENIX_App_Config) points at /tmp/syrilix/Shapes/, where the runner copies the blank
-- placeholder shape pictures of Database/Shapes/ (the code reads <Gem_Shapes><Shape>.png from there).
CREATE TABLE [dbo].[Adjustments] (
    [A_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Adjustment_Type] nvarchar(max) NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Reason] nvarchar(max) NULL,
    [Ref_Id] numeric(18,0) NULL,
    [Ref] nvarchar(max) NULL,
    [Last_Modified] datetime NULL,
    [Modified_By] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Ads_Management] (
    [Ad_Image] image NULL,
    [Status] nvarchar(50) NULL,
    [Title] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Ads_Tracking] (
    [Entry_Date] datetime NULL,
    [Client_Name] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Ad_Title] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Appraisal_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [A_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Carat] nvarchar(50) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Approximate_Weight] nchar(10) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Appraisal_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Last_Modified] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [Description] nvarchar(500) NULL,
    [Appraisal_Details] nvarchar(max) NULL,
    [Appraisal_Remarks] nvarchar(500) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Price] numeric(18,2) NULL,
    [Image_DB] image NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Attendance_Log] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [U_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Check_In_Date] datetime NULL,
    [Check_Out_Date] datetime NULL,
    [Status] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Bank_History] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Name] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Reference] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [R_ID] nvarchar(50) NULL,
    [A_ID] numeric(18,0) NULL,
    [Notes] nvarchar(550) NULL,
    [Modified_By] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Barcode_Template] (
    [Tag_Width] nvarchar(50) NULL,
    [Tag_Height] nvarchar(50) NULL,
    [Tag_Gap] nvarchar(50) NULL,
    [Line1_X] nvarchar(50) NULL,
    [Line1_Y] nvarchar(50) NULL,
    [Line1_Size] nvarchar(50) NULL,
    [Line2_X] nvarchar(50) NULL,
    [Line2_Y] nvarchar(50) NULL,
    [Line2_Size] nvarchar(50) NULL,
    [Line3_X] nvarchar(50) NULL,
    [Line3_Y] nvarchar(50) NULL,
    [Line3_Size] nvarchar(50) NULL,
    [Line4_X] nvarchar(50) NULL,
    [Line4_Y] nvarchar(50) NULL,
    [Line4_Size] nvarchar(50) NULL,
    [Line5_X] nvarchar(50) NULL,
    [Line5_Y] nvarchar(50) NULL,
    [Line5_Size] nvarchar(50) NULL,
    [Line6_X] nvarchar(50) NULL,
    [Line6_Y] nvarchar(50) NULL,
    [Line6_Size] nvarchar(50) NULL,
    [Barcode_X] nvarchar(50) NULL,
    [Barcode_Y] nvarchar(50) NULL,
    [QRCode_X] nvarchar(50) NULL,
    [QRCode_Y] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Bulk_Gems_Entry_Discrepancy] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Discrepancy] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Bulk_SMS_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Bulk_ID] numeric(18,0) NULL,
    [Trasaction_Date] datetime NULL,
    [Sender_ID] nvarchar(50) NULL,
    [Mobile_Number] nvarchar(max) NULL,
    [SMS_Body] nvarchar(500) NULL,
    [Response_Code] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL,
    [Delivery_Status] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Bulk_SMS_Failure] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Bulk_ID] numeric(18,0) NULL,
    [Mobile] nvarchar(50) NULL,
    [Body] nvarchar(max) NULL,
    [Sender_ID] nvarchar(50) NULL,
    [Status] nvarchar(50) NULL,
    [Reprocess_By] nvarchar(max) NULL,
    [Reprocess_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Cachette_Seq] (
    [Seq] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Entry_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Client_Anniversary_List] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Date] datetime NULL,
    [Type] nvarchar(500) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Client_Attachments] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [File_Name] nvarchar(max) NULL,
    [File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Image_DB] image NULL
)
GO
CREATE TABLE [dbo].[Client_Payment_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Receipt_Number] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Amount_Gold] numeric(18,2) NULL,
    [Rate] numeric(18,2) NULL,
    [Total_Amount] numeric(18,2) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Card_Type] nvarchar(max) NULL,
    [Card_Number] nvarchar(max) NULL,
    [Credit_Card_Id] numeric(18,0) NULL,
    [Card_Rate] numeric(18,2) NULL,
    [A_ID] numeric(18,0) NULL,
    [Amount_After_Card_Rate] numeric(18,2) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Payment_Source] nvarchar(max) NULL,
    [C_ID] numeric(18,0) NULL,
    [Operator] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Cheque_Number] nvarchar(max) NULL,
    [Bank] nvarchar(max) NULL,
    [Cash_Date] nvarchar(max) NULL,
    [Cancel_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [I_ID] numeric(18,0) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Remarks] nvarchar(350) NULL,
    [G_Amount] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [G_Amount_Deducted] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Client_Payment_Ref_Number] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Client_PV_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Receipt_Number] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Rate] numeric(18,2) NULL,
    [Total_Amount] numeric(18,2) NULL,
    [Cheque_Number] nvarchar(max) NULL,
    [Bank] nvarchar(max) NULL,
    [Cash_Date] nvarchar(max) NULL,
    [A_ID] numeric(18,0) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Payment_Source] nvarchar(max) NULL,
    [C_ID] numeric(18,0) NULL,
    [Operator] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Cancel_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [I_ID] numeric(18,0) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Client_Secondary_List] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Name] nvarchar(500) NULL,
    [Mobile] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Client_Statement] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Reference] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [R_ID] nvarchar(50) NULL,
    [Priority] nvarchar(max) NULL,
    [Debit_Grams] numeric(18,2) NULL,
    [Credit_Grams] numeric(18,2) NULL,
    [Balance_Before_Grams] numeric(18,2) NULL,
    [Balance_After_Grams] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL,
    [Hide] char(10) NULL,
    [DR_Silver] numeric(18,2) NULL,
    [CR_Silver] numeric(18,2) NULL,
    [Balance_Before_Silver] numeric(18,2) NULL,
    [Balance_After_Silver] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Clients] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Last_Transaction_Date] datetime NULL,
    [Warehouse] nvarchar(50) NULL,
    [Cloud_C_ID] numeric(18,2) NULL,
    [Thumbimp] image NULL,
    [Ring_Size] nvarchar(max) NULL,
    [Bday_Flag] nvarchar(max) NULL,
    [Block_Client] nvarchar(max) NULL,
    [Name] nvarchar(50) NULL,
    [Account_Balance] numeric(18,2) NULL,
    [Account_Balance_Gold] numeric(18,2) NULL,
    [Mobile] nvarchar(50) NULL,
    [Email] nvarchar(50) NULL,
    [address] nvarchar(max) NULL,
    [Active_Date] datetime NULL,
    [Remarks] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [DOB] datetime NULL,
    [Fidelity_Discount] nvarchar(max) NULL,
    [Code] nvarchar(max) NULL,
    [Groups] nvarchar(max) NULL,
    [Reference] nvarchar(50) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Mobile2] nvarchar(max) NULL,
    [Client_Name] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Country] nvarchar(50) NULL,
    [MOF] nvarchar(50) NULL,
    [Skip_Bill] char(10) NULL,
    [Instagram] nvarchar(250) NULL,
    [Town] nvarchar(50) NULL,
    [State] nvarchar(50) NULL,
    [PostCode] nvarchar(50) NULL,
    [Wholesaler] char(10) NULL,
    [Loyalty_Balance] numeric(18,2) NULL,
    [Account_Balance_Silver] numeric(18,2) NULL,
    [Default_Loss_Percentage] numeric(18,2) NULL,
    [Default_Labor_Per_Gram] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Clients_List] (
    [Mobile] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL
)
GO
CREATE TABLE [dbo].[Clients_Wishlist] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Consignment_Bulk_Price_Update_Log] (
    [ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Gold_Ounce] nvarchar(50) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Ounce_Difference] numeric(18,2) NULL,
    [Amount_Difference] numeric(18,2) NULL,
    [Modified_By] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Consignment_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Status] nvarchar(50) NULL,
    [Unit_Price] decimal(18,2) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Silver_Ounce] char(10) NULL,
    [O_ID] numeric(18,0) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Stock_ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Qty_R] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Cost_Extra] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Ct_Id] numeric(18,0) NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Counter] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Weight_Silver] numeric(18,3) NULL,
    [Weight_Diamond_A] numeric(18,3) NULL,
    [Weight_Diamond_B] numeric(18,3) NULL,
    [Weight_OS] numeric(18,3) NULL,
    [Invoice_text] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [VAT_AMOUNT] numeric(18,2) NULL,
    [Money_Selling_Price] numeric(18,2) NULL,
    [Weight_995] numeric(18,2) NULL,
    [Weight_Platinum] numeric(18,2) NULL,
    [Model] nvarchar(50) NULL,
    [Default_Discount] numeric(18,2) NULL,
    [Platinum_Ounce] numeric(18,2) NULL,
    [Color] nvarchar(50) NULL,
    [Size] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Consignment_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [O_Date] datetime NULL,
    [O_Status] nvarchar(50) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [I_ID] numeric(18,0) NULL,
    [Payment_Flag] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Counter] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Additional_Tax] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Credit_Flag] nchar(10) NULL,
    [Delete_By] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delivery_Notes] nvarchar(max) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Excise_Tax] numeric(18,2) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Paid_Amount] numeric(18,2) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [State_Tax] numeric(18,2) NULL,
    [Total_After_Tax] numeric(18,2) NULL,
    [Shopify_Order_Name] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Payment_Method] nvarchar(50) NULL,
    [Shopify_Order_Id] nvarchar(50) NULL,
    [Split_Flag] char(10) NULL,
    [Total_Money] numeric(18,2) NULL,
    [Total_Gold_995] numeric(18,2) NULL,
    [Gold_Purchase] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[da_fast_sales] (
    [C1] nvarchar(max) NULL,
    [C2] nvarchar(max) NULL,
    [C3] nvarchar(max) NULL,
    [C4] nvarchar(max) NULL,
    [C5] nvarchar(max) NULL,
    [C6] nvarchar(max) NULL,
    [Type] nvarchar(50) NULL,
    [Row] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[da_fast_sales_Repairs] (
    [C1] nvarchar(max) NULL,
    [C2] nvarchar(max) NULL,
    [C3] nvarchar(max) NULL,
    [C4] nvarchar(max) NULL,
    [C5] nvarchar(max) NULL,
    [C6] nvarchar(max) NULL,
    [Type] nvarchar(50) NULL,
    [Row] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Daily_Transactions] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Description] nvarchar(max) NULL,
    [Operation_Day] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Transaction_Type] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Equivalent_18K] numeric(18,2) NULL,
    [Equivalent_995] numeric(18,2) NULL,
    [Price] numeric(18,2) NULL,
    [Paid_Amount] numeric(18,2) NULL,
    [Remaining] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Daily_Transactions_Stock_Value] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Stock_Value] numeric(18,2) NULL,
    [Last_Modified] datetime NULL
)
GO
CREATE TABLE [dbo].[Daily_Transactions_Summary] (
    [Operation_Day] datetime NULL,
    [Sold_Weight_18k] numeric(18,2) NULL,
    [Sold_Weight_995] numeric(18,2) NULL,
    [Total_Sales] numeric(18,2) NULL,
    [Total_Collected] numeric(18,2) NULL,
    [Total_Credit] numeric(18,2) NULL,
    [Buy_Gold_18K] numeric(18,2) NULL,
    [Buy_Gold995] numeric(18,2) NULL,
    [Buy_Gold_Money] numeric(18,2) NULL,
    [Expenses] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[DB_Version] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [DB_Version] nvarchar(max) NULL,
    [HF_ID] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Diamonds_Sales_Template] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [Status] nvarchar(50) NULL,
    [Entry_Date_Time] datetime NULL,
    [Entry_Date] datetime NULL,
    [Client_Name] nvarchar(max) NULL,
    [Mobile] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Weight] numeric(18,2) NULL,
    [Gold_Karat] numeric(18,2) NULL,
    [Diamond_Weight] numeric(18,2) NULL,
    [Price] numeric(18,2) NULL,
    [Notes] nvarchar(250) NULL,
    [File_Name] nvarchar(max) NULL,
    [File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[Dismantling_Account_Barcodes] (
    [Gold18K] nchar(10) NULL,
    [Gold14K] nchar(10) NULL,
    [Gold21K] nchar(10) NULL,
    [Gold22K] nchar(10) NULL,
    [Gold24K] nchar(10) NULL,
    [Gold995] nchar(10) NULL,
    [Gems] nchar(10) NULL,
    [Silver] nchar(10) NULL,
    [Warehouse] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Display] (
    [Consignment_Line1] nvarchar(max) NULL,
    [Consignment_Line2] nvarchar(max) NULL,
    [Line1] nvarchar(max) NULL,
    [Line2] nvarchar(max) NULL,
    [Line3] nvarchar(max) NULL,
    [Logo_Big] nvarchar(max) NULL,
    [Logo_Small] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Display_Quote] (
    [Quote] nvarchar(250) NULL
)
GO
CREATE TABLE [dbo].[Display_Quote2] (
    [Quote] nvarchar(250) NULL
)
GO
CREATE TABLE [dbo].[email_library] (
    [Email] nvarchar(50) NULL,
    [Mobile] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Email_Logging] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Email_To] nvarchar(50) NULL,
    [Subject] nvarchar(500) NULL,
    [Body] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Employee] nvarchar(50) NULL,
    [Status] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Employee_Work_Logging] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Weight] numeric(18,2) NULL,
    [Employee] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[End_Day_Summary_Status] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Operation_Day] datetime NULL,
    [Type] nvarchar(50) NULL,
    [Min_Date] datetime NULL,
    [Max_Date] datetime NULL,
    [Min_Ref] nvarchar(50) NULL,
    [Max_Ref] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Exchange_Rates] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Ounce] numeric(18,2) NULL,
    [LBP_Rate_Sell] numeric(18,2) NULL,
    [LBP_Rate_Buy] numeric(18,2) NULL,
    [EUR_Rate_Sell] numeric(18,2) NULL,
    [EUR_Rate_Buy] numeric(18,2) NULL,
    [Gold_Buying_9K] numeric(18,2) NULL,
    [Gold_Buying_18K] numeric(18,2) NULL,
    [Gold_Buying_21K] numeric(18,2) NULL,
    [Gold_Buying_14K] numeric(18,2) NULL,
    [Gold_Buying_24K] numeric(18,2) NULL,
    [Gold_Buying_22K] numeric(18,2) NULL,
    [Gold_Buying_9K_Real] numeric(18,2) NULL,
    [Gold_Buying_18K_Real] numeric(18,2) NULL,
    [Gold_Buying_21K_Real] numeric(18,2) NULL,
    [Gold_Buying_14K_Real] numeric(18,2) NULL,
    [Gold_Buying_24K_Real] numeric(18,2) NULL,
    [Gold_Buying_22K_Real] numeric(18,2) NULL,
    [Gold_Selling_9K] numeric(18,2) NULL,
    [Gold_Selling_18K] numeric(18,2) NULL,
    [Gold_Selling_21K] numeric(18,2) NULL,
    [Gold_Selling_14K] numeric(18,2) NULL,
    [Gold_Selling_24K] numeric(18,2) NULL,
    [Gold_Selling_22K] numeric(18,2) NULL,
    [Last_Modified] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Silver_925_Buying] numeric(18,2) NULL,
    [Silver_925_Selling] numeric(18,2) NULL,
    [Silver_Ounce] char(10) NULL,
    [Platinum_Ounce] numeric(18,2) NULL,
    [Platinum_Buying] numeric(18,2) NULL,
    [Platinum_Selling] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Price] numeric(18,2) NULL,
    [Qty_R] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight_Diamond_A] numeric(18,3) NULL,
    [Weight_OS] numeric(18,3) NULL
)
GO
CREATE TABLE [dbo].[expense_details] (
    [E_ID] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Expense_Payment_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Receipt_Number] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Rate] numeric(18,2) NULL,
    [Total_Amount] numeric(18,2) NULL,
    [Cheque_Number] nvarchar(max) NULL,
    [Bank] nvarchar(max) NULL,
    [Cash_Date] nvarchar(max) NULL,
    [A_ID] numeric(18,0) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Payment_Source] nvarchar(max) NULL,
    [S_ID] numeric(18,0) NULL,
    [Operator] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [C_ID] numeric(18,0) NULL,
    [Cancel_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Remarks] nvarchar(250) NULL
)
GO
CREATE TABLE [dbo].[Expense_Payment_Ref_Number] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Expenses] (
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [E_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Rate] numeric(18,2) NULL,
    [Total] numeric(18,2) NULL,
    [Expense_Type] nvarchar(max) NULL,
    [Remarks] nvarchar(max) NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[External_Reference_Pricing] (
    [Cost_Price] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Selling_Price] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Fund_Statement] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Remarks] nvarchar(max) NULL,
    [Name] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Source] nvarchar(50) NULL,
    [Action] nvarchar(500) NULL,
    [Account] nvarchar(max) NULL,
    [Notes] nvarchar(550) NULL,
    [Priority] nvarchar(max) NULL,
    [Employee] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Funds] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Safe_Usd] numeric(18,2) NULL,
    [Safe_Gold_18K] numeric(18,2) NULL,
    [Safe_Gold_21K] numeric(18,2) NULL,
    [Safe_Gold_14K] numeric(18,2) NULL,
    [Safe_Gold_24K] numeric(18,2) NULL,
    [Safe_Gold_22K] numeric(18,2) NULL,
    [Safe_Gold_995] numeric(18,2) NULL,
    [Cashier_Usd] numeric(18,2) NULL,
    [Safe_Cheques] nvarchar(max) NULL,
    [Cashier_Cheques] nvarchar(max) NULL,
    [Last_Modified] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Safe_Secondary] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Gems_Audit_Log] (
    [Barcode] nvarchar(50) NULL,
    [CT] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Action] nvarchar(500) NULL,
    [Entry_Date] datetime NULL,
    [Modified_by] nvarchar(50) NULL,
    [CT_Balance] nvarchar(50) NULL,
    [Stones_Balance] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Remarks] nvarchar(50) NULL,
    [Description] nvarchar(150) NULL,
    [Parcel] char(10) NULL,
    [TD_Percentage] nvarchar(50) NULL,
    [Table_Percentage] nvarchar(50) NULL,
    [Laser] char(10) NULL,
    [Purchase_Price_Per_Carat] numeric(18,2) NULL,
    [Total_Purchase_Price] numeric(18,2) NULL,
    [Selling_Price_Per_Carat] numeric(18,2) NULL,
    [Total_Selling_Price] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Gems_Rappaport] (
    [Entry_Date] datetime NULL,
    [Shape] nvarchar(max) NULL,
    [Low_Size] nvarchar(max) NULL,
    [High_Size] nvarchar(max) NULL,
    [Color] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [CaratPrice] numeric(18,2) NULL,
    [DateValue] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Gold_Account_Barcodes] (
    [Gold18K] nchar(10) NULL,
    [Gold14K] nchar(10) NULL,
    [Gold21K] nchar(10) NULL,
    [Gold22K] nchar(10) NULL,
    [Gold24K] nchar(10) NULL,
    [Gold995] nchar(10) NULL,
    [Warehouse] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Gold_Dismantling_Loss] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Warehouse] nvarchar(50) NULL,
    [Weight] numeric(18,3) NULL,
    [Money_Price] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Inventory_Type] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Gold_Purchase] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Buying_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Source] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Gold_Purchase_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Purchase_Type] nvarchar(max) NULL,
    [GP_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Buying_Price_Grams_Real] numeric(18,2) NULL,
    [Buying_Price_Grams] numeric(18,2) NULL,
    [Weight] numeric(18,2) NULL,
    [Buying_Price] numeric(18,2) NULL,
    [Other_Buying_Price] numeric(18,2) NULL,
    [Revenue] numeric(18,2) NULL,
    [Description] nvarchar(max) NULL,
    [Remarks] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Image_DB] image NULL,
    [Piece_Weight] numeric(18,2) NULL,
    [Barcode] nvarchar(50) NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Fixed_Ounce_Price] numeric(18,2) NULL,
    [Gold_Value_Delta] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[HF_LOG] (
    [Entry_Date] datetime NULL,
    [DB_Version] nvarchar(max) NULL,
    [HF_ID] numeric(18,0) NULL,
    [HF_SUB_ID] numeric(18,0) NULL,
    [Status] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Image_Data] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Reference] nvarchar(50) NULL,
    [R_ID] int NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [FacePositionXC] int NULL,
    [FacePositionYc] int NULL,
    [FacePositionW] int NULL,
    [FacePositionAngle] int NULL,
    [Eye1X] int NULL,
    [Eye1Y] int NULL,
    [Eye2X] int NULL,
    [Eye2Y] int NULL,
    [Template] image NULL,
    [FaceImage] image NULL,
    [Image] image NULL
)
GO
CREATE TABLE [dbo].[Instalments] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Amount] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delivered_By] nvarchar(50) NULL,
    [Delivered_Time] datetime NULL,
    [Delivered_To] nvarchar(50) NULL,
    [Delivery_Notes] nvarchar(max) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Employee] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Last_Modified] datetime NULL,
    [Last_Modified_By] nvarchar(max) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Paid_Amount] numeric(18,2) NULL,
    [Product] nvarchar(max) NULL,
    [Ref] numeric(18,0) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Status] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Inventory] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Prefix] nvarchar(50) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Ct_Id] numeric(18,0) NULL,
    [Category] nvarchar(50) NULL,
    [Sub_Category] nvarchar(max) NULL,
    [Description] nvarchar(max) NULL,
    [Fixed_Selling_Price] nchar(10) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Set_Ref_Number] nvarchar(max) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [G_Item_Type] nvarchar(max) NULL,
    [G_Stock_Type] nvarchar(max) NULL,
    [G_Weight_Gold] numeric(18,2) NULL,
    [G_Loss] numeric(18,2) NULL,
    [G_Stock_Type2] nvarchar(max) NULL,
    [G_Weight_Gold2] numeric(18,2) NULL,
    [G_Loss2] numeric(18,2) NULL,
    [G_Size] nvarchar(max) NULL,
    [G_Color] nvarchar(max) NULL,
    [G_Labor_Cost_Fixed] numeric(18,2) NULL,
    [G_Labor_Cost_Price] numeric(18,2) NULL,
    [G_Labor_Selling_Fixed] numeric(18,2) NULL,
    [G_Labor_Selling_Price] numeric(18,2) NULL,
    [G_Set_Pieces] nvarchar(max) NULL,
    [G_Margin_Profit] numeric(18,2) NULL,
    [MD_Carat] nvarchar(max) NULL,
    [MD_Stones_Qty] nvarchar(max) NULL,
    [OD_Carat] nvarchar(max) NULL,
    [OD_Stones_Qty] nvarchar(max) NULL,
    [CS_Carat] nvarchar(max) NULL,
    [CS_Stones_Qty] nvarchar(max) NULL,
    [T_Equivalent_Gold_18K] numeric(18,2) NULL,
    [T_Equivalent_Silver_952] numeric(18,2) NULL,
    [T_Total_Labor] numeric(18,2) NULL,
    [T_Total_Diamonds_Stones] numeric(18,2) NULL,
    [T_Overall_Cost] numeric(18,2) NULL,
    [T_Total_Cost] numeric(18,2) NULL,
    [T_Profit_Percentage] numeric(18,2) NULL,
    [T_Total_Selling] numeric(18,2) NULL,
    [T_Ounce] numeric(18,2) NULL,
    [POD_ID] numeric(18,2) NULL,
    [PO_ID] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Return_Flag] nvarchar(max) NULL,
    [Delete_By] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Last_Modified] datetime NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Silver_Ounce] char(10) NULL,
    [Highlight] nvarchar(max) NULL,
    [Fixed_Cost_Price] nchar(10) NULL,
    [MD_Carat_Price] numeric(18,2) NULL,
    [OD_Carat_Price] numeric(18,2) NULL,
    [CS_Carat_Price] numeric(18,2) NULL,
    [Line1] nvarchar(max) NULL,
    [Line2] nvarchar(max) NULL,
    [Line3] nvarchar(max) NULL,
    [Line4] nvarchar(max) NULL,
    [Line5] nvarchar(max) NULL,
    [Line6] nvarchar(max) NULL,
    [Prefix1] nvarchar(50) NULL,
    [Prefix2] nvarchar(50) NULL,
    [Prefix3] nvarchar(50) NULL,
    [Qty_Inv] numeric(18,2) NULL,
    [T_Polish] numeric(18,2) NULL,
    [T_Settings] numeric(18,2) NULL,
    [T_Other1] numeric(18,2) NULL,
    [T_Other2] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL,
    [MD_Specs] nvarchar(max) NULL,
    [OD_Specs] nvarchar(max) NULL,
    [CS_Specs] nvarchar(max) NULL,
    [Image2] image NULL,
    [Labor_Gram_A] nvarchar(max) NULL,
    [Labor_Gram_B] nvarchar(max) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [External_URL] nvarchar(max) NULL,
    [Equivalent_Platinum] numeric(18,2) NULL,
    [Platinum_Ounce] numeric(18,2) NULL,
    [T_Equivalent_Platinum] numeric(18,2) NULL,
    [Image2_DB] image NULL,
    [Image3_DB] image NULL,
    [Image_DB_Image] image NULL,
    [Show_Catalog] char(10) NULL,
    [T_Overall_Selling] numeric(18,2) NULL,
    [Collection] nvarchar(50) NULL,
    [Shopify_Post] char(10) NULL,
    [Shopify_Product_ID] nvarchar(50) NULL,
    [Model] nvarchar(50) NULL,
    [Shopify_Variant_ID] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Secondary_Currency_Flag] char(10) NULL,
    [T_Other3] numeric(18,2) NULL,
    [T_Other4] numeric(18,2) NULL,
    [T_Other5] numeric(18,2) NULL,
    [T_Other6] numeric(18,2) NULL,
    [T_Other7] numeric(18,2) NULL,
    [G_Tagged_Weight_Gold] numeric(18,2) NULL,
    [G_Tagged_Weight_Gold2] numeric(18,2) NULL,
    [Default_Discount] numeric(18,2) NULL,
    [Qty_Pending] numeric(18,0) NULL,
    [Weight_Pending] numeric(18,2) NULL,
    [Invoice_Text_Line1] nvarchar(50) NULL,
    [Invoice_Text_Line2] nvarchar(50) NULL,
    [Invoice_Text_Line3] nvarchar(50) NULL,
    [Invoice_Text_Line4] nvarchar(50) NULL,
    [Invoice_Text_Stock_Type1] nvarchar(50) NULL,
    [Invoice_Text_Weight1] nvarchar(50) NULL,
    [Invoice_Text_Stock_Type2] nvarchar(50) NULL,
    [Invoice_Text_Weight2] nvarchar(50) NULL,
    [Dimensions1] nvarchar(50) NULL,
    [Dimensions2] nvarchar(50) NULL,
    [Dimensions3] nvarchar(50) NULL,
    [Inv_ST_MID] numeric(18,0) NULL,
    [Skip_Weight_Calculations] char(10) NULL,
    [T_Profit_Percentage_WS] numeric(18,2) NULL,
    [T_Total_Selling_WS] numeric(18,2) NULL,
    [Appraisal_Remarks] nvarchar(max) NULL,
    [Appraisal_Details] nvarchar(max) NULL,
    [Virtual_Cost_Price] numeric(18,2) NULL,
    [Virtual_Cost_Perecentage] numeric(18,2) NULL,
    [Gold_External_Calculation] char(10) NULL,
    [Weight_Before_Loss] numeric(18,2) NULL,
    [Image_DB2] image NULL,
    [Origin] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL,
    [Brand] nvarchar(50) NULL,
    [Item_Group] nvarchar(50) NULL,
    [T_Total_Cost_before_Margin] numeric(18,2) NULL,
    [T_Total_Cost_Margin_Increase] numeric(18,2) NULL,
    [Other1] nvarchar(max) NULL,
    [Other2] nvarchar(max) NULL,
    [Other3] nvarchar(max) NULL,
    [Other4] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Audit_Log] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Client] nvarchar(max) NULL,
    [External_URL] nvarchar(max) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Qty] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Source] nvarchar(500) NULL,
    [Weight_Gold] nvarchar(50) NULL,
    [Weight_Silver] nvarchar(50) NULL,
    [Stock_Qty] nvarchar(50) NULL,
    [Weight_Platinum] nvarchar(50) NULL,
    [G_Weight_Gold] nvarchar(50) NULL,
    [Shopify_Product_ID] nvarchar(50) NULL,
    [Shopify_Variant_ID] nvarchar(50) NULL,
    [Cost_Price] nvarchar(50) NULL,
    [Selling_Price] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Barcode_Exclude] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Entry_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Bulk_Price_Update_Log] (
    [ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Gold_Ounce] nvarchar(50) NULL,
    [T_Total_Cost] numeric(18,2) NULL,
    [T_Total_Selling] numeric(18,2) NULL,
    [T_Equivalent_Gold_18K] numeric(18,2) NULL,
    [Ounce_Difference] numeric(18,2) NULL,
    [Amount_Difference] numeric(18,2) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Silver_Ounce] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Service_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Inv_ST_MID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(500) NULL,
    [Service_Type] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [Purchase_Carat] numeric(18,0) NULL,
    [Stones] numeric(18,2) NULL,
    [Price_Per_Stone] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Notes] nvarchar(500) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Add_Cost_Supplier] char(10) NULL,
    [Weight] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Labor_Gram] numeric(18,2) NULL,
    [Labor_Fixed] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Gold_Flag] char(50) NULL,
    [Imported_Barcode] nvarchar(50) NULL,
    [Weight_Before_Loss] numeric(18,2) NULL,
    [Total_Selling] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Snapshot] (
    [Entry_Date] datetime NULL,
    [Total_Gold] numeric(18,2) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Gold_Weight_Piece] numeric(18,2) NULL,
    [Gold_Weight_Bulk] numeric(18,2) NULL,
    [Gold_PO] numeric(18,2) NULL,
    [Diamond_PO] numeric(18,2) NULL,
    [Funds] numeric(18,2) NULL,
    [Gems_Certified] numeric(18,2) NULL,
    [Gems_Loose] numeric(18,2) NULL,
    [Clients_Money] numeric(18,2) NULL,
    [Clients_Gold] numeric(18,2) NULL,
    [Supplier_Gold] numeric(18,2) NULL,
    [Supplier_Money] numeric(18,2) NULL,
    [Expenses_Money] numeric(18,2) NULL,
    [Gems_Certified_Value] numeric(18,2) NULL,
    [Gems_Loose_Value] numeric(18,2) NULL,
    [Inventory_Cost] numeric(18,2) NULL,
    [Inventory_Qty] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Stone_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Inv_ST_MID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Inventory_ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(500) NULL,
    [Appraisal_Details] nvarchar(1000) NULL,
    [Appraisal_Remarks] nvarchar(500) NULL,
    [Carat] nvarchar(50) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Purchase_Carat] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Selling_Carat] numeric(18,2) NULL,
    [Total_Selling] numeric(18,2) NULL,
    [Approximate_Weight] nchar(10) NULL,
    [Import_Flag] nchar(10) NULL,
    [Import_Barcode] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Sell_Stone_Per_Piece] char(10) NULL,
    [Add_Cost_Supplier] char(10) NULL,
    [Weight] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Labor_Gram] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [S_ID] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Stone_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Validation] (
    [Barcode] nvarchar(50) NULL,
    [Category] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Entry_Date] datetime NULL,
    [Qty] numeric(18,2) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Validation_Gems] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Barcode] nvarchar(50) NULL,
    [Delete_Flag] numeric(18,0) NULL,
    [Qty] numeric(18,0) NULL,
    [Category] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Carat] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Inventory_Validation_RFID] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Barcode] nvarchar(50) NULL,
    [Delete_Flag] numeric(18,0) NULL,
    [Qty] numeric(18,0) NULL,
    [Category] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL,
    [Import_Date] datetime NULL,
    [Import_User] nvarchar(50) NULL,
    [Import_Counter_Name] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[License] (
    [Barcode_Label] nvarchar(max) NULL,
    [Barcode_Label_Diamond] nvarchar(max) NULL,
    [Barcode_Label_Diamond2] nvarchar(max) NULL,
    [Barcode_Label_Production] nvarchar(max) NULL,
    [Barcode_Label_Return] nvarchar(max) NULL,
    [Barcode_Label_Stone] nvarchar(max) NULL,
    [Client_Vouchers_Extra_Copy] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Crystal_Report_Directory] nvarchar(max) NULL,
    [Default_Warehouse] nvarchar(max) NULL,
    [Diamond_PO_Ct_Tag_Prefix] nvarchar(max) NULL,
    [Diamond_PO_Gold_Tag_Display] nvarchar(50) NULL,
    [Diamond_PO_Gold_Tag_Prefix_Display] nvarchar(50) NULL,
    [Diamond_PO_Stones_Tag_Display] nvarchar(max) NULL,
    [Diamond_PO_Stones_Tag_Prefix] nvarchar(max) NULL,
    [Diamond_PO_Stones_Tag_Show_Prefix] nvarchar(max) NULL,
    [Diamond_PO_Stones_Tag_Show_Specs] nvarchar(max) NULL,
    [Diamond_PO_Stones_Tag_Show_Stones] nvarchar(max) NULL,
    [Export_CSV] nvarchar(max) NULL,
    [Export_CSV_Directory] nvarchar(max) NULL,
    [Instance] nvarchar(max) NULL,
    [License_Key] nvarchar(max) NULL,
    [License_Key2] nvarchar(max) NULL,
    [Main_Image] nvarchar(50) NULL,
    [Main_Image_Height] nvarchar(50) NULL,
    [Main_Image_Width] nvarchar(50) NULL,
    [Manufacturing_Order_Directory] nvarchar(max) NULL,
    [Monture_Directory] nvarchar(max) NULL,
    [Name] nvarchar(50) NULL,
    [PO_Directory] nvarchar(max) NULL,
    [Polish_Image_Directory] nvarchar(50) NULL,
    [Polish_Label] nvarchar(max) NULL,
    [Polish_Module] nvarchar(max) NULL,
    [Print_Double_Invoice] nvarchar(max) NULL,
    [Print_Invoice] nvarchar(max) NULL,
    [Print_Invoice_A4] nvarchar(max) NULL,
    [Production_Module] nvarchar(max) NULL,
    [Production_Order_Directory] nvarchar(max) NULL,
    [Repair_Order_Directory] nvarchar(max) NULL,
    [Server] nvarchar(max) NULL,
    [Settings_Image_Directory] nvarchar(50) NULL,
    [Settings_Module] nvarchar(max) NULL,
    [Single_Tag] nvarchar(max) NULL,
    [Special_Order] nvarchar(max) NULL,
    [Special_Order_Directory] nvarchar(max) NULL,
    [Stock_Directory] nvarchar(max) NULL,
    [Stones_Directory] nvarchar(max) NULL,
    [User_Directory] nvarchar(max) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Dynamic_Warehouse] char(10) NULL,
    [Simplified_Inventory_View] char(10) NULL,
    [Enable_Inventory_Update_Delete] char(10) NULL,
    [RV_XML_Writer] char(10) NULL,
    [Install_Update] char(10) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Last_Modified] datetime NULL,
    [Barcode_Prefix] nvarchar(10) NULL,
    [Print_Receipt_Voucher] char(10) NULL,
    [Print_Payment_Voucher] char(10) NULL,
    [Auto_Download_Images] char(10) NULL,
    [Download_Images_Grouped_By_Category] char(10) NULL,
    [Return_Default_Warehouse] nvarchar(50) NULL,
    [Sync_Website_Qty] char(10) NULL,
    [Online_Order_Notification] numeric(18,0) NULL,
    [Sync_Website_Price] char(10) NULL,
    [Automatic_idle_Logout] char(10) NULL
)
GO
CREATE TABLE [dbo].[Logo] (
    [Logo_Big] nvarchar(max) NULL,
    [Logo_Small] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Loyalty_History] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Transaction_Type] nvarchar(50) NULL,
    [Ref_ID] numeric(18,0) NULL,
    [Amount] numeric(18,2) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Loyalty_Points] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [I_ID] numeric(18,0) NULL,
    [Amount] numeric(18,2) NULL,
    [Balance_Before] nchar(10) NULL,
    [Balance_After] datetime NULL
)
GO
CREATE TABLE [dbo].[Manufacturing] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Prefix] nvarchar(50) NULL,
    [Ref] numeric(18,0) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Description] nvarchar(max) NULL,
    [Notes] nvarchar(250) NULL,
    [Client_Notes] nvarchar(max) NULL,
    [Image] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Manufacturing_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type] nvarchar(50) NULL,
    [RM_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Carat] nvarchar(50) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Approximate_Weight] nchar(10) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Import_Flag] nchar(10) NULL,
    [Source] nvarchar(50) NULL,
    [Import_From] nchar(10) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Service_Type] nvarchar(50) NULL,
    [Service_Description] nvarchar(500) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Manufacturing_Giving_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [MO_ID] numeric(18,0) NULL,
    [Worker_ID] numeric(18,0) NULL,
    [Giving_Type] nvarchar(max) NULL,
    [Description] nvarchar(max) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Weight] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Derived_Weight] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Start_Time] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Number_PCs] nvarchar(max) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Cost_Price_Piece] numeric(18,2) NULL,
    [Delete_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Manufacturing_Receiving_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [MO_ID] numeric(18,0) NULL,
    [Worker_ID] numeric(18,0) NULL,
    [Receiving_Type] nvarchar(max) NULL,
    [Description] nvarchar(max) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Derived_Weight_PC] numeric(18,2) NULL,
    [Derived_Cost_PC] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Manufacturing_Summary] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [MO_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Type] nvarchar(50) NULL,
    [Start_Time] datetime NULL,
    [Status] nvarchar(50) NULL,
    [Worker_ID] numeric(18,0) NULL,
    [Number_PCs] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [End_Time] datetime NULL
)
GO
CREATE TABLE [dbo].[Online_Order_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Barcode] nvarchar(50) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Note] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Carat] numeric(18,2) NULL,
    [Color] nvarchar(50) NULL,
    [Size] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_By] nvarchar(50) NULL,
    [Description] nvarchar(500) NULL,
    [Discount_flag] char(10) NULL,
    [Chain_Type] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Online_Order_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Status] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Payment_method] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [Delivery_Company] nvarchar(50) NULL,
    [Package_Color] nvarchar(50) NULL,
    [Website_Order_Number] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_By] nvarchar(50) NULL,
    [Last_Modified] datetime NULL,
    [Other1] nvarchar(max) NULL,
    [Other2] nvarchar(max) NULL,
    [Delivery_Charge] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Operation_Day] (
    [Operation_Day] datetime NULL,
    [Status] nvarchar(50) NULL,
    [order_id] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Operation_shift] (
    [Operation_Day] datetime NULL,
    [order_id] numeric(18,0) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Status] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Order_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Weight_995] numeric(18,2) NULL,
    [Unit_Price] decimal(18,2) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Silver_Ounce] char(10) NULL,
    [Platinum_Ounce] numeric(18,2) NULL,
    [O_ID] numeric(18,0) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Stock_ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Qty_R] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Money_Selling_Price] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Cost_Extra] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Ct_Id] numeric(18,0) NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Counter] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Weight_Silver] numeric(18,3) NULL,
    [Weight_Platinum] numeric(18,2) NULL,
    [Weight_Diamond_A] numeric(18,3) NULL,
    [Weight_Diamond_B] numeric(18,3) NULL,
    [Weight_OS] numeric(18,3) NULL,
    [Invoice_Text] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Notes] nvarchar(250) NULL,
    [Order_Number] nvarchar(max) NULL,
    [Quantity] nvarchar(max) NULL,
    [Type] nvarchar(50) NULL,
    [Vat_Percentage] numeric(18,3) NULL,
    [VAT_AMOUNT] numeric(18,2) NULL,
    [Model] nvarchar(50) NULL,
    [Default_Discount] numeric(18,2) NULL,
    [Appraisal_Price] numeric(18,2) NULL,
    [Labor_Cost_Price] numeric(18,2) NULL,
    [Labor_Selling_Price] numeric(18,2) NULL,
    [Total_Points] numeric(18,2) NULL,
    [Carat_R] numeric(18,2) NULL,
    [Fixed_Ounce_Price] numeric(18,2) NULL,
    [Gold_Value_Delta] numeric(18,2) NULL,
    [Color] nvarchar(50) NULL,
    [Size] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Order_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Remarks] nvarchar(max) NULL,
    [Warehouse] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [O_Date] datetime NULL,
    [O_Status] nvarchar(50) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [I_ID] numeric(18,0) NULL,
    [Payment_Flag] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Counter] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Additional_Tax] numeric(18,2) NULL,
    [Category] nvarchar(50) NULL,
    [Client_ID] nvarchar(50) NULL,
    [Collection] nvarchar(50) NULL,
    [Credit_Flag] nchar(10) NULL,
    [Deadline_Date] datetime NULL,
    [Delete_By] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delivery_Notes] nvarchar(max) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Excise_Tax] numeric(18,2) NULL,
    [Gold_Color] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [notification_flag] char(10) NULL,
    [Paid_Amount] numeric(18,2) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Quantity] nvarchar(max) NULL,
    [Size] nvarchar(50) NULL,
    [State_Tax] numeric(18,2) NULL,
    [Status] nvarchar(50) NULL,
    [Total_After_Tax] numeric(18,2) NULL,
    [Split_Flag] char(10) NULL,
    [Total_Gold_995] numeric(18,2) NULL,
    [Total_Money] numeric(18,2) NULL,
    [Shopify_Order_ID] nvarchar(50) NULL,
    [Shopify_Order_Name] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Payment_Method] nvarchar(50) NULL,
    [VAT_Exchange_Rate] numeric(18,2) NULL,
    [VAT_Equivalent] numeric(18,2) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_Before_Gold] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Balance_After_Gold] numeric(18,2) NULL,
    [Gold_Purchase] numeric(18,2) NULL,
    [Image] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Order_Return] (
    [Warehouse] nvarchar(50) NULL,
    [Return_Number] numeric(18,0) NULL,
    [Invoice_Number] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Employee] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [C_ID] numeric(18,0) NULL,
    [Invoice_Text] nvarchar(max) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Money_Selling_Price] numeric(18,2) NULL,
    [Weight_995] numeric(18,2) NULL,
    [Split_Flag] char(10) NULL,
    [Total_Tax] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL,
    [Counter] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [Source] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Order_Return_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Return_Number] numeric(18,0) NULL,
    [Invoice_Number] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Stock_ID] numeric(18,0) NULL,
    [Employee] nvarchar(50) NULL,
    [OD_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Vat_Percentage] numeric(18,3) NULL,
    [VAT_AMOUNT] numeric(18,2) NULL,
    [Money_Selling_Price] numeric(18,2) NULL,
    [Weight_995] numeric(18,2) NULL,
    [Returned_Carat] numeric(18,2) NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Fixed_Ounce_Price] numeric(18,2) NULL,
    [Gold_Value_Delta] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Other_Account_Statement] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Remarks] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Reference] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [R_ID] nvarchar(50) NULL,
    [Priority] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Other_Accounts] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Account_Balance] numeric(18,2) NULL,
    [Active_Date] datetime NULL,
    [Address] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Email] nvarchar(50) NULL,
    [Mobile] nvarchar(50) NULL,
    [MOF] nvarchar(50) NULL,
    [Name] nvarchar(50) NULL,
    [Phone] nvarchar(max) NULL,
    [Remarks] nvarchar(max) NULL,
    [Default_Currency] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Other_Contacts] (
    [Mobile] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Payment_Reminders] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Reminder_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Process_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Process_Date] datetime NULL,
    [Process_user] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Payroll_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Delete_Flag] nchar(10) NULL,
    [P_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [U_ID] numeric(18,0) NULL,
    [Basic_Salary] nvarchar(max) NULL,
    [Rate_Hour] nvarchar(max) NULL,
    [Hour_Month] nvarchar(max) NULL,
    [Overtime_Flag] nvarchar(max) NULL,
    [Overtime_Rate_Hour] nvarchar(max) NULL,
    [Working_Hours] numeric(18,2) NULL,
    [Status] nvarchar(50) NULL,
    [Total_Earnings] numeric(18,2) NULL,
    [Total_Deductions] numeric(18,2) NULL,
    [Total_Net] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [E_ID] numeric(18,2) NULL,
    [Last_Modified] datetime NULL
)
GO
CREATE TABLE [dbo].[Payroll_Details_Earnings_Deductions] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [P_ID] numeric(18,0) NULL,
    [PD_ID] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Type] nvarchar(50) NULL,
    [Action] nvarchar(500) NULL,
    [Amount] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [U_ID] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Payroll_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Month] nvarchar(max) NULL,
    [Year] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Polish_Discount_Promotion] (
    [D_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Amount] numeric(18,2) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [O_ID] numeric(18,0) NULL,
    [Total_Amount] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Polish_Order_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [P_O_ID] numeric(18,0) NULL,
    [C_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Qty_R] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Reason] nvarchar(max) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [VAT_Amount] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Polish_Order_Return] (
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [R_ID] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Employee] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [Discount] nvarchar(50) NULL,
    [E_ID] numeric(18,2) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Total_Tax] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Polish_Order_Return_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [R_ID] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [VAT_Percentage] numeric(18,2) NULL,
    [VAT_Amount] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Polish_Orders] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Promotion] nvarchar(max) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delivered_By] nvarchar(50) NULL,
    [Delivered_Time] datetime NULL,
    [Delivered_To] nvarchar(50) NULL,
    [Delivery_Notes] nvarchar(max) NULL,
    [O_ID] numeric(18,0) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [Total_VAT] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL,
    [E_ID] numeric(18,2) NULL,
    [Image_DB] image NULL
)
GO
CREATE TABLE [dbo].[Polish_Pending_Order] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Pending_Flag] char(10) NULL,
    [Pending_Qty] numeric(18,2) NULL,
    [Finish_Time_Type] nvarchar(50) NULL,
    [P_Finish_Time] datetime NULL
)
GO
CREATE TABLE [dbo].[Polish_Pending_Order_Sent] (
    [P_ID] numeric(18,0) NULL,
    [C_ID] numeric(18,0) NULL,
    [Client] nvarchar(300) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL,
    [Employee] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Product] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Type] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Prefix] nvarchar(50) NULL,
    [Ref] numeric(18,0) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Client_ID] nvarchar(50) NULL,
    [Product] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Description] nvarchar(max) NULL,
    [Image] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Paid_Amount] numeric(18,2) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Total_Selling_Price] numeric(18,2) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Cost_Price_Additional] numeric(18,2) NULL,
    [Cost_Price_Diamonds] numeric(18,2) NULL,
    [Cost_Price_Labor] numeric(18,2) NULL,
    [Cost_Price_Stones] numeric(18,2) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delivered_By] nvarchar(50) NULL,
    [Delivered_Time] datetime NULL,
    [Delivered_To] nvarchar(50) NULL,
    [Delivery_Notes] nvarchar(max) NULL,
    [DownPayment] nvarchar(max) NULL,
    [Last_Modified] datetime NULL,
    [Last_Modified_By] nvarchar(max) NULL,
    [Total_Cost_Price] numeric(18,2) NULL,
    [Weight_Diamond] numeric(18,2) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Category] nvarchar(50) NULL,
    [Expected_Delivery_Date] datetime NULL,
    [Image_Directory] nvarchar(500) NULL,
    [Image_DB] image NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [TOTAL_VAT] numeric(18,2) NULL,
    [TOTAL_TTC] numeric(18,2) NULL,
    [Serial_Number] nvarchar(50) NULL,
    [Reception_Flag] char(10) NULL,
    [Source] nvarchar(50) NULL,
    [Order_Remarks] nvarchar(max) NULL,
    [Image2] image NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [Job_Description] nvarchar(max) NULL,
    [Job_Charge] nvarchar(50) NULL,
    [Product_Name] nvarchar(max) NULL,
    [Product_Weight] numeric(18,2) NULL,
    [Resource] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Product_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Serial_Number] nvarchar(50) NULL,
    [product] nvarchar(max) NULL,
    [Description] nvarchar(max) NULL,
    [Type] nvarchar(50) NULL,
    [P_ID] numeric(18,0) NULL,
    [S_ID] numeric(18,0) NULL,
    [Type_Service] nvarchar(max) NULL,
    [Start_Date] datetime NULL,
    [Weight_Before] numeric(18,2) NULL,
    [Status] nvarchar(50) NULL,
    [Supplier_USD] numeric(18,2) NULL,
    [Supplier_Gold] numeric(18,2) NULL,
    [Item_Cost_Price] numeric(18,2) NULL,
    [Item_Selling_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Estimated_Selling_Price] nvarchar(50) NULL,
    [Deposit] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Finish_Date] datetime NULL,
    [Loss] numeric(18,2) NULL,
    [Weight_After] numeric(18,2) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [VAT_AMOUNT] numeric(18,2) NULL,
    [TOTAL_TTC] numeric(18,2) NULL,
    [Bill_Flag] char(10) NULL,
    [Source] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Production] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [Category] nvarchar(50) NULL,
    [Collection] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Description] nvarchar(max) NULL,
    [Employee] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Image_DB] image NULL,
    [Image_DB2] image NULL,
    [PO_Number] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Status] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Production_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Weight_Before] numeric(18,2) NULL,
    [Weight_After] numeric(18,2) NULL,
    [PO_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Type] nvarchar(50) NULL,
    [Import_Flag] nchar(10) NULL,
    [S_ID] numeric(18,0) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Cachette_Number] nvarchar(max) NULL,
    [Carat] numeric(18,2) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Stone_Size] nvarchar(max) NULL,
    [Stones_Qty] numeric(18,2) NULL,
    [Purchase_Price_Carat] numeric(18,2) NULL,
    [Discount_Cost] numeric(18,2) NULL,
    [Purchase_Price_Carat_After_Discount] numeric(18,2) NULL,
    [Stone_Cost_Price] numeric(18,2) NULL,
    [Total_Cost_Price] numeric(18,2) NULL,
    [Selling_Price_Carat] numeric(18,2) NULL,
    [Discount_Selling] numeric(18,2) NULL,
    [Selling_Price_Carat_After_Discount] numeric(18,2) NULL,
    [Stone_Selling_Price] numeric(18,2) NULL,
    [Total_Selling_Price] numeric(18,2) NULL,
    [Certificate_Flag] nvarchar(max) NULL,
    [Certificate_Type] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Cachette_Number_New] nvarchar(max) NULL,
    [Stone_Name] nvarchar(50) NULL,
    [Line3] int NULL,
    [Line4] int NULL,
    [Line5] int NULL,
    [Line6] int NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Description] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [Item_Type] nvarchar(50) NULL,
    [Labor_Cost_Fixed] numeric(18,2) NULL,
    [Labor_Cost_Gram] numeric(18,2) NULL,
    [Labor_Selling_Fixed] numeric(18,2) NULL,
    [Labor_Selling_Gram] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Size] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Weight_After18K] numeric(18,2) NULL,
    [Weight_After_Platinum] numeric(18,2) NULL,
    [Weight_After_Silver] numeric(18,2) NULL,
    [Show_Prod_Sheet] char(10) NULL,
    [Status] nvarchar(50) NULL,
    [Loss_Selling] numeric(18,2) NULL,
    [Weight_After_Selling] numeric(18,2) NULL,
    [Finish_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Production_Order] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Counter] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Barcode_Prefix] nvarchar(10) NULL,
    [Barcode_Ref_Number] nvarchar(max) NULL,
    [C_ID] numeric(18,0) NULL,
    [Ct_Id] numeric(18,0) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delivered_By] nvarchar(50) NULL,
    [Delivered_Time] datetime NULL,
    [Delivered_To] nvarchar(50) NULL,
    [Delivery_Notes] nvarchar(max) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Fixed_Cost_Price] nchar(10) NULL,
    [Fixed_Selling_Price] nchar(10) NULL,
    [Image2] image NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Inventory_Ref_Number] nvarchar(max) NULL,
    [Last_Modified] datetime NULL,
    [Line1] nvarchar(max) NULL,
    [Line2] nvarchar(max) NULL,
    [Line3] nvarchar(max) NULL,
    [Line4] nvarchar(max) NULL,
    [Line5] nvarchar(max) NULL,
    [Line6] nvarchar(max) NULL,
    [Notes] nvarchar(250) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Overall_Cost] numeric(18,2) NULL,
    [Product] nvarchar(max) NULL,
    [Profit_Percentage] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Status] nvarchar(50) NULL,
    [T_Profit_Percentage] numeric(18,2) NULL,
    [T_Total_Cost] numeric(18,2) NULL,
    [T_Total_Selling] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Total_Selling] numeric(18,2) NULL,
    [Total_Gold_995] numeric(18,2) NULL,
    [Total_Money] numeric(18,2) NULL,
    [Split_Flag] char(10) NULL,
    [Final_Weight] numeric(18,2) NULL,
    [Expected_Delivery_Date] datetime NULL,
    [Image_DB] image NULL,
    [Collection] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Production_Order_Audit] (
    [SO_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Phase] nvarchar(max) NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Production_PO_Number] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Production_Ref_Number] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Production_Service_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [PO_Number] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [S_ID] numeric(18,0) NULL,
    [Weight] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Labor_Gram] numeric(18,2) NULL,
    [Labor_Fixed] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Gold_Flag] char(50) NULL,
    [Imported_Barcode] nvarchar(50) NULL,
    [Notes] nvarchar(250) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Add_Cost_Supplier] char(10) NULL,
    [Service_Type] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Price_Per_Stone] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Total_Selling] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Production_Stone_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [PO_Number] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Inventory_ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Carat] nvarchar(50) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Purchase_Carat] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Selling_Carat] numeric(18,2) NULL,
    [Total_Selling] numeric(18,2) NULL,
    [Approximate_Weight] nchar(10) NULL,
    [Import_Flag] nchar(10) NULL,
    [Import_Barcode] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Sell_Stone_Per_Piece] char(10) NULL,
    [Add_Cost_Supplier] char(10) NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Appraisal_Details] nvarchar(1000) NULL,
    [Appraisal_Remarks] nvarchar(500) NULL
)
GO
CREATE TABLE [dbo].[Production_Transactions] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [S_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(250) NULL,
    [In] numeric(18,2) NULL,
    [Out] numeric(18,2) NULL,
    [Last_Modified] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Loss_Type] nvarchar(50) NULL,
    [Loss_Value] numeric(18,2) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Reference_Number] nvarchar(50) NULL,
    [Notes] nvarchar(250) NULL,
    [Qty] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Carat] char(10) NULL,
    [Transaction_Type] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Employee] nvarchar(50) NULL,
    [Out_Date] datetime NULL,
    [Image_DB] image NULL
)
GO
CREATE TABLE [dbo].[Profile_Access_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [P_ID] numeric(18,0) NULL,
    [Tools] char(10) NULL,
    [Tools_Inventory_Reception] char(10) NULL,
    [Tools_Inventory_Report] char(10) NULL,
    [Tools_Inventory_Reprint] char(10) NULL,
    [Tools_Exchange_Rates] char(10) NULL,
    [Setup] char(10) NULL,
    [ACCT_Bank_Accounts] char(10) NULL,
    [ACCT_Warehouses] char(10) NULL,
    [Daily_Management] char(10) NULL,
    [Operations] char(10) NULL,
    [Op_Inventory_Management] char(10) NULL,
    [Op_Inventory_Transfer] char(10) NULL,
    [Op_Inventory_Reception] char(10) NULL,
    [OP_Sales] char(10) NULL,
    [OP_Exceed_Allowed_Discount] char(10) NULL,
    [OP_Consignment] char(10) NULL,
    [Op_Consignment_Actions] char(10) NULL,
    [Op_Expenses] char(10) NULL,
    [Op_Clients] char(10) NULL,
    [OP_Clients_PV] char(10) NULL,
    [Op_Supplier] char(10) NULL,
    [OP_Adjustments] char(10) NULL,
    [OP_Inventory_Validation] char(10) NULL,
    [OP_Payroll] char(10) NULL,
    [OP_Repair_Price_Update] char(10) NULL,
    [Op_Quotation] char(10) NULL,
    [Gen_User_Maintenance] char(10) NULL,
    [Gen_Update_Warehouse] char(10) NULL,
    [Gen_Adjustment_Flag] char(10) NULL,
    [Gen_Show_Cost_Price] char(10) NULL,
    [Gen_Bulk_Features] char(10) NULL,
    [Gen_Software_Update] char(10) NULL,
    [Gen_SMS] char(10) NULL,
    [Reports] char(10) NULL,
    [Rep_Clients] char(10) NULL,
    [Rep_Suppliers] char(10) NULL,
    [Rep_Expenses] char(10) NULL,
    [Rep_Funds] char(10) NULL,
    [Rep_Inventory] char(10) NULL,
    [Rep_Inventory_Audit_Log] char(10) NULL,
    [Rep_Management_Reports] char(10) NULL,
    [Rep_Dashboard] char(10) NULL,
    [Rep_Date_Range_Access] char(10) NULL,
    [Gen_Print_Catalog] char(10) NULL,
    [Gen_Switch_Counters] char(10) NULL,
    [ACCT_Accounts_Menu] char(10) NULL,
    [OP_Production] char(10) NULL,
    [Gen_Block_Sales_Under_Cost] char(10) NULL,
    [Gen_Override_Gold_Weight_Validation] char(10) NULL,
    [Gen_Check_Status_Main_Screen] char(10) NULL,
    [Op_Repairs] char(10) NULL,
    [Op_Remodel] char(10) NULL,
    [Op_Gold_Purchase] char(10) NULL,
    [Op_Website] char(10) NULL,
    [Op_Appraisal] char(10) NULL,
    [Gen_Cash_RV_PV] char(10) NULL,
    [Tools_Gold_Purchase_Report] char(10) NULL,
    [Tools_Sales_Report] char(10) NULL,
    [Tools_Repairs_Report] char(10) NULL,
    [Tools_Funds_Report] char(10) NULL,
    [OP_Validation_Scan_Only] char(10) NULL,
    [OP_Accounts_Scan_Only] char(10) NULL,
    [OP_BackDated_Transaction] char(10) NULL,
    [OP_Inventory_Update_Delete] char(10) NULL,
    [Gen_Search_All_Warehouses] char(10) NULL,
    [Gen_Client_360] char(10) NULL,
    [OP_Update_Limited_Fields] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[Profiles] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Profile_Name] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Purchase_Order] (
    [Warehouse] nvarchar(50) NULL,
    [PO_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [PO_Type] nvarchar(max) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [S_ID] numeric(18,0) NULL,
    [Supplier_Invoice] nvarchar(max) NULL,
    [Total_Cost_Price] numeric(18,2) NULL,
    [Total_Labor_Cost_Price] numeric(18,2) NULL,
    [Total_Selling_Price] numeric(18,2) NULL,
    [Total_Weight_Gold_14] numeric(18,2) NULL,
    [Total_Weight_Gold_18] numeric(18,2) NULL,
    [Total_Weight_Gold_21] numeric(18,2) NULL,
    [Total_Weight_Gold_22] numeric(18,2) NULL,
    [Total_Weight_Gold_24] numeric(18,2) NULL,
    [Total_Weight_Gold_9] numeric(18,2) NULL,
    [Total_Weight_Gold_995] numeric(18,2) NULL,
    [Total_Weight_Silver] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Purchase_Order_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [External_URL] nvarchar(max) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [PO_ID] numeric(18,2) NULL,
    [S_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Ct_Id] numeric(18,0) NULL,
    [Category] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Color] nvarchar(50) NULL,
    [Size] nvarchar(50) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [G_Stock_Type] nvarchar(max) NULL,
    [G_Weight_Gold] numeric(18,2) NULL,
    [G_Loss] numeric(18,2) NULL,
    [G_Stock_Type2] nvarchar(max) NULL,
    [G_Weight_Gold2] numeric(18,2) NULL,
    [G_Loss2] numeric(18,2) NULL,
    [MD_Carat] nvarchar(max) NULL,
    [MD_Specs] nvarchar(max) NULL,
    [MD_Stones_Qty] nvarchar(max) NULL,
    [OD_Carat] nvarchar(max) NULL,
    [OD_Specs] nvarchar(max) NULL,
    [OD_Stones_Qty] nvarchar(max) NULL,
    [CS_Carat] nvarchar(max) NULL,
    [CS_Specs] nvarchar(max) NULL,
    [CS_Stones_Qty] nvarchar(max) NULL,
    [MD_Carat_Price] numeric(18,2) NULL,
    [OD_Carat_Price] numeric(18,2) NULL,
    [CS_Carat_Price] numeric(18,2) NULL,
    [T_Equivalent_Gold_18K] numeric(18,2) NULL,
    [T_Equivalent_Silver_952] numeric(18,2) NULL,
    [T_Equivalent_Platinum] numeric(18,2) NULL,
    [T_Total_Labor] numeric(18,2) NULL,
    [T_Total_Diamonds_Stones] numeric(18,2) NULL,
    [T_Overall_Cost] numeric(18,2) NULL,
    [T_Total_Cost] numeric(18,2) NULL,
    [T_Profit_Percentage] numeric(18,2) NULL,
    [T_Total_Selling] numeric(18,2) NULL,
    [T_Polish] numeric(18,2) NULL,
    [T_Settings] numeric(18,2) NULL,
    [T_Other1] numeric(18,2) NULL,
    [T_Other2] numeric(18,2) NULL,
    [Prefix1] nvarchar(50) NULL,
    [Prefix2] nvarchar(50) NULL,
    [Prefix3] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Carat] numeric(18,2) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Stone_Size] nvarchar(max) NULL,
    [ST_A_ID] numeric(18,2) NULL,
    [Stones_Qty] numeric(18,2) NULL,
    [Purchase_Price_Carat] numeric(18,2) NULL,
    [Discount_Cost] numeric(18,2) NULL,
    [Purchase_Price_Carat_After_Discount] numeric(18,2) NULL,
    [Total_Cost_Price] numeric(18,2) NULL,
    [Selling_Price_Carat] numeric(18,2) NULL,
    [Discount_Selling] numeric(18,2) NULL,
    [Selling_Price_Carat_After_Discount] numeric(18,2) NULL,
    [Total_Selling_Price] numeric(18,2) NULL,
    [Certificate_Flag] nvarchar(max) NULL,
    [Certificate_Type] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Cachette_Number] nvarchar(max) NULL,
    [NoStones_Flag] nvarchar(max) NULL,
    [FL] nvarchar(max) NULL,
    [Finish_Cut] nvarchar(max) NULL,
    [Finish_Polish] nvarchar(max) NULL,
    [Finish_Symmetry] nvarchar(max) NULL,
    [Shades] nvarchar(max) NULL,
    [Shape_Directory] nvarchar(max) NULL,
    [Existing_Barcode_Flag] nvarchar(max) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Labor_Cost_Price] numeric(18,2) NULL,
    [Total_Labor] numeric(18,2) NULL,
    [Labor_Cost_Fixed] numeric(18,2) NULL,
    [Labor_Selling_Price] numeric(18,2) NULL,
    [Labor_Selling_Fixed] numeric(18,2) NULL,
    [Margin_Profit] numeric(18,2) NULL,
    [Set_Pieces] nvarchar(max) NULL,
    [Loss] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [G_Color] nvarchar(max) NULL,
    [G_Size] nvarchar(max) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Collection] nvarchar(50) NULL,
    [Model] nvarchar(50) NULL,
    [Shopify_Product_ID] nvarchar(50) NULL,
    [Shopify_Variant_ID] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Remarks] nvarchar(max) NULL,
    [Secondary_Currency_Flag] char(10) NULL,
    [T_Other3] numeric(18,2) NULL,
    [T_Other4] numeric(18,2) NULL,
    [T_Other5] numeric(18,2) NULL,
    [T_Other6] numeric(18,2) NULL,
    [T_Other7] numeric(18,2) NULL,
    [Default_Discount] numeric(18,2) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Dimensions1] nvarchar(50) NULL,
    [Dimensions2] nvarchar(50) NULL,
    [Dimensions3] nvarchar(50) NULL,
    [Dimension_Length] nvarchar(50) NULL,
    [Dimension_Width] nvarchar(50) NULL,
    [Dimension_Depth] nvarchar(50) NULL,
    [T_Profit_Percentage_WS] numeric(18,2) NULL,
    [T_Total_Selling_WS] numeric(18,2) NULL,
    [Sell_Stone_Per_Piece] char(10) NULL,
    [Virtual_Cost_Price] numeric(18,2) NULL,
    [Virtual_Cost_Perecentage] numeric(18,2) NULL,
    [Unit] nvarchar(50) NULL,
    [Parcel] char(10) NULL,
    [Weight_Before_Loss] numeric(18,2) NULL,
    [TD_Percentage] nvarchar(50) NULL,
    [Table_Percentage] nvarchar(50) NULL,
    [Laser] char(10) NULL,
    [Origin] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL,
    [Other1] nvarchar(max) NULL,
    [Other2] nvarchar(max) NULL,
    [Other3] nvarchar(max) NULL,
    [Other4] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Quotation_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Stock_ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Cost_Extra] numeric(18,2) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Qty_R] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [CT_ID] numeric(18,0) NULL,
    [C_ID] numeric(18,0) NULL,
    [S_ID] numeric(18,0) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,0) NULL,
    [Shift_Id] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [Weight_Gold] numeric(18,3) NULL,
    [Weight_Silver] numeric(18,3) NULL,
    [Weight_Diamond_A] numeric(18,3) NULL,
    [Weight_Diamond_B] numeric(18,3) NULL,
    [Weight_OS] numeric(18,3) NULL,
    [Selling_Price_Gram] numeric(18,2) NULL,
    [Buying_Price_Gram] numeric(18,2) NULL,
    [Employee] nvarchar(50) NULL,
    [Modified_By] nvarchar(100) NULL,
    [Gold_Ounce] char(10) NULL,
    [Silver_Ounce] char(10) NULL,
    [Invoice_Text] nvarchar(max) NULL,
    [warehouse] nvarchar(50) NULL,
    [Unit_Price] numeric(18,2) NULL,
    [Money_Selling_Price] numeric(18,2) NULL,
    [Weight_995] numeric(18,2) NULL,
    [Platinum_Ounce] numeric(18,2) NULL,
    [Weight_Platinum] numeric(18,2) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [VAT_AMOUNT] numeric(18,2) NULL,
    [Model] nvarchar(50) NULL,
    [Default_Discount] numeric(18,2) NULL,
    [Appraisal_Price] numeric(18,2) NULL,
    [Labor_Cost_Price] numeric(18,2) NULL,
    [Labor_Selling_Price] numeric(18,2) NULL,
    [Color] nvarchar(50) NULL,
    [Size] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Quotation_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [O_ID] numeric(18,0) NULL,
    [O_Date] datetime NULL,
    [O_Status] nvarchar(50) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [State_Tax] numeric(18,2) NULL,
    [Excise_Tax] numeric(18,2) NULL,
    [Additional_Tax] numeric(18,2) NULL,
    [Total_After_Tax] numeric(18,2) NULL,
    [Gold_Purchase] numeric(18,2) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,0) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [I_ID] numeric(18,0) NULL,
    [Remarks] nvarchar(max) NULL,
    [Payment_Flag] nvarchar(50) NULL,
    [Credit_Flag] nchar(10) NULL,
    [C_ID] numeric(18,0) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_By] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [paid_amount] numeric(18,2) NULL,
    [Delivery_Status] nvarchar(50) NULL,
    [Delivered_By] nvarchar(50) NULL,
    [Delivered_To] nvarchar(50) NULL,
    [Delivery_Notes] nvarchar(500) NULL,
    [Delivered_Time] datetime NULL,
    [Payment_Type] nvarchar(50) NULL,
    [warehouse] nvarchar(50) NULL,
    [Split_Flag] char(10) NULL,
    [Total_Gold_995] numeric(18,2) NULL,
    [Total_Money] numeric(18,2) NULL,
    [Shopify_Order_ID] nvarchar(50) NULL,
    [Shopify_Order_Name] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Payment_Method] nvarchar(50) NULL,
    [VAT_Exchange_Rate] numeric(18,2) NULL,
    [VAT_Equivalent] numeric(18,2) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_Before_Gold] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Balance_After_Gold] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Remodel_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Last_Modified] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [RM_ID] numeric(18,0) NULL,
    [Type] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Import_Flag] nchar(10) NULL,
    [Import_From] nchar(10) NULL,
    [Service_Type] nvarchar(50) NULL,
    [Service_Description] nvarchar(500) NULL,
    [Carat] nvarchar(50) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Approximate_Weight] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[RFID_Inventory_Remaining] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[RFID_Prefix_Suffix] (
    [Prefix] nchar(10) NULL,
    [Suffix] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[RT_HEADER] (
    [COL1] nvarchar(50) NULL,
    [COL2] nvarchar(50) NULL,
    [COL3] nvarchar(50) NULL,
    [COL4] nvarchar(50) NULL,
    [COL5] nvarchar(50) NULL,
    [Col6] nvarchar(50) NULL,
    [COL7] nvarchar(max) NULL,
    [Row] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[RT_HEADER_REPAIRS] (
    [COL1] nvarchar(50) NULL,
    [COL2] nvarchar(50) NULL,
    [COL3] nvarchar(50) NULL,
    [COL4] nvarchar(50) NULL,
    [COL5] nvarchar(50) NULL,
    [Col6] nvarchar(50) NULL,
    [COL7] nvarchar(max) NULL,
    [Row] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Sales_Simulation] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Labor_Hours] numeric(18,2) NULL,
    [Labor_Price] numeric(18,2) NULL,
    [CAD_Number] numeric(18,2) NULL,
    [CAD_Price] numeric(18,2) NULL,
    [Setting_07] numeric(18,0) NULL,
    [Setting_07_Price] numeric(18,2) NULL,
    [Setting_02] numeric(18,0) NULL,
    [Setting_02_Price] numeric(18,2) NULL,
    [Setting_05] numeric(18,0) NULL,
    [Setting_05_Price] numeric(18,2) NULL,
    [Setting_10] numeric(18,0) NULL,
    [Setting_10_Price] numeric(18,2) NULL,
    [Setting_15] numeric(18,0) NULL,
    [Setting_15_Price] numeric(18,2) NULL,
    [Setting_20] numeric(18,0) NULL,
    [Setting_20_Price] numeric(18,2) NULL,
    [Setting_A20] numeric(18,0) NULL,
    [Setting_A20_Price] numeric(18,2) NULL,
    [Setting_Total_Price] numeric(18,2) NULL,
    [Gold_9YG] numeric(18,2) NULL,
    [Gold_9YG_Price] numeric(18,2) NULL,
    [Gold_9PRG] numeric(18,2) NULL,
    [Gold_9PRG_Price] numeric(18,2) NULL,
    [Gold_9WG] numeric(18,2) NULL,
    [Gold_9WG_Price] numeric(18,2) NULL,
    [Gold_14YG] numeric(18,2) NULL,
    [Gold_14YG_Price] numeric(18,2) NULL,
    [Gold_14WG] numeric(18,2) NULL,
    [Gold_14WG_Price] numeric(18,2) NULL,
    [Gold_18YG] numeric(18,2) NULL,
    [Gold_18YG_Price] numeric(18,2) NULL,
    [Gold_18WG] numeric(18,2) NULL,
    [Gold_18WG_Price] numeric(18,2) NULL,
    [Gold_18PRG] numeric(18,2) NULL,
    [Gold_18PRG_Price] numeric(18,2) NULL,
    [Gold_Platinum] numeric(18,2) NULL,
    [Gold_Platinum_Price] numeric(18,2) NULL,
    [Gold_Total_Price] numeric(18,2) NULL,
    [Notes] nvarchar(50) NULL,
    [Notes_Extra_Cost] numeric(18,2) NULL,
    [Notes_Extra_Price] numeric(18,2) NULL,
    [Notes_Remarks] nvarchar(max) NULL,
    [FP_Total_Price] numeric(18,2) NULL,
    [FP_Discount] numeric(18,2) NULL,
    [FP_Grand_Total] numeric(18,2) NULL,
    [Total_Stone_Price] numeric(18,2) NULL,
    [Total_Stone] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Sales_Simulation_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Counter] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [SS_ID] numeric(18,0) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Carat] numeric(18,2) NULL,
    [Number_Of_Stones] numeric(18,0) NULL,
    [Price_Per_Carat] numeric(18,2) NULL,
    [Stones_Total_Price] numeric(18,2) NULL,
    [Total_Stones_Price] numeric(18,2) NULL,
    [Total_Number_Of_Stones] numeric(18,0) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Scheduled_Messages] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Schedule_Date] datetime NULL,
    [Mobile] nvarchar(50) NULL,
    [Message_Body] nvarchar(max) NULL,
    [Message_Type] nvarchar(50) NULL,
    [Process_Flag] char(10) NULL,
    [Process_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Created_By] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Sender_ID] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Processed_By] nvarchar(50) NULL,
    [Status] AS (CASE WHEN [Process_Flag]='0' THEN 'Pending' ELSE 'Processed' END)
)
GO
CREATE TABLE [dbo].[Setting_Invoice_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [I_ID] numeric(18,0) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Qty_R] numeric(18,2) NULL,
    [Employee] nvarchar(50) NULL,
    [Weight_Before] numeric(18,2) NULL,
    [Weight_After] numeric(18,2) NULL,
    [Weight_CT] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Charge] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Stone_Price] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setting_Invoices] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [I_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Entry_Date_Time] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setting_Order_Item_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [S_ID] numeric(18,0) NULL,
    [Type] nvarchar(50) NULL,
    [OI_ID] numeric(18,0) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Shape] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Size] nvarchar(50) NULL,
    [Weight_CT] numeric(18,2) NULL,
    [Total_Weight_G] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Price] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setting_Order_Items] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Entry_Date_Time] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Employee] nvarchar(50) NULL,
    [Weight_Before] numeric(18,2) NULL,
    [Weight_After] numeric(18,2) NULL,
    [Weight_CT] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Charge] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL,
    [Qty_Used] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Stone_Price] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setting_Order_Return] (
    [R_ID] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Employee] nvarchar(50) NULL,
    [C_ID] numeric(18,0) NULL,
    [Discount] nvarchar(50) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setting_Order_Return_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [R_ID] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setting_Orders] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Status] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Charge] nvarchar(max) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Accounts] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Account] nvarchar(max) NULL,
    [Balance] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Name] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Alloy] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Name] nvarchar(50) NULL,
    [Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Anniversary_Type] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type] nvarchar(500) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Appraisal_Details_Templates] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [CT_ID] numeric(18,0) NULL,
    [Appraisal_Details] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Appraisal_Remarks] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Appraisal_Remarks] nvarchar(500) NULL
)
GO
CREATE TABLE [dbo].[Setup_Balance_Filters] (
    [Filter] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Bank] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Bank] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Brand] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Brand] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Setup_Cards_Type] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Card_Type] nvarchar(max) NULL,
    [Rate] numeric(18,2) NULL,
    [A_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Category] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Category] nvarchar(50) NULL,
    [Prefix] nvarchar(50) NULL,
    [Other_Stock] nvarchar(max) NULL,
    [VAT] numeric(18,3) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Group_Name] nvarchar(50) NULL,
    [Tax_On_Net_Profit] char(10) NULL
)
GO
CREATE TABLE [dbo].[Setup_Category_Exclude_List] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [CT_ID] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[Setup_Collection] (
    [Collection] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Color] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Item_Color] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Country_Map] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Country] nvarchar(50) NULL,
    [VAT] numeric(18,3) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delete_Flag] char(10) NULL
)
GO
CREATE TABLE [dbo].[Setup_Crystal_Reports] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Counter] nvarchar(50) NULL,
    [Location] nvarchar(500) NULL,
    [Invoice] nvarchar(500) NULL,
    [Certificate] nvarchar(500) NULL,
    [Certificate2] nvarchar(500) NULL,
    [Client_RV_995] nvarchar(500) NULL,
    [Client_RV] nvarchar(500) NULL,
    [Gift_Voucher] nvarchar(500) NULL,
    [Supplier_PV] nvarchar(500) NULL,
    [Client_PV] nvarchar(500) NULL,
    [Client_Details] nvarchar(500) NULL,
    [Expense_PV] nvarchar(500) NULL,
    [Inventory_Catalog] nvarchar(500) NULL,
    [Inventory_Catalog_Images] nvarchar(500) NULL,
    [Inventory_Catalog_WS] nvarchar(500) NULL,
    [Inventory_Catalog_NO_Price] nvarchar(500) NULL,
    [Inventory_Catalog_Customs] nvarchar(500) NULL,
    [Inventory_Catalog_Lite] nvarchar(500) NULL,
    [Inventory] nvarchar(500) NULL,
    [Gems_Inventory] nvarchar(500) NULL,
    [Gems_Catalog] nvarchar(500) NULL,
    [Clients] nvarchar(500) NULL,
    [Client_Statement] nvarchar(500) NULL,
    [Client_Statement_995] nvarchar(500) NULL,
    [Supplier_Statement] nvarchar(500) NULL,
    [Suppliers] nvarchar(500) NULL,
    [Consignment_Inventory] nvarchar(500) NULL,
    [Consignment] nvarchar(500) NULL,
    [PO_Gold] nvarchar(500) NULL,
    [PO_Gems] nvarchar(500) NULL,
    [PO_Diamonds] nvarchar(500) NULL,
    [WholeSale] nvarchar(500) NULL,
    [WholeSales_Detailed_Report] nvarchar(500) NULL,
    [Transfer_To_Branch] nvarchar(500) NULL,
    [Transfer_To_Branch_Gems] nvarchar(500) NULL,
    [Sales_Report] nvarchar(500) NULL,
    [Expense_Report] nvarchar(500) NULL,
    [Quotation] nvarchar(500) NULL,
    [Production_Order] nvarchar(500) NULL,
    [Gold_Purchase] nvarchar(500) NULL,
    [Return_Order] nvarchar(500) NULL,
    [Item_Data_Sheet] nvarchar(500) NULL,
    [Manufacturing_Giving_Slip] nvarchar(500) NULL,
    [MO] nvarchar(500) NULL,
    [SO] nvarchar(500) NULL,
    [Other_Accounts] nvarchar(500) NULL,
    [Payroll] nvarchar(500) NULL,
    [Services_Report] nvarchar(500) NULL,
    [Adjustments] nvarchar(500) NULL,
    [Funds_Statement] nvarchar(500) NULL,
    [Cash_Report] nvarchar(500) NULL,
    [Bank_History] nvarchar(500) NULL,
    [Polish_Report] nvarchar(500) NULL
)
GO
CREATE TABLE [dbo].[Setup_Description] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Description] nvarchar(250) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_date] datetime NULL,
    [Fore_Color] nvarchar(50) NULL,
    [Back_Color] nvarchar(50) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Link_Stock] char(10) NULL,
    [Barcode] nvarchar(50) NULL,
    [VAT_Percentage] numeric(18,2) NULL,
    [Image_DB] image NULL,
    [Dynamic_Pricing] char(10) NULL,
    [Directory] nvarchar(50) NULL,
    [Item_Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setup_Description_Repairs] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [S_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Link_Stock] char(10) NULL,
    [Barcode] nvarchar(50) NULL,
    [Fore_Color] nvarchar(50) NULL,
    [Back_Color] nvarchar(50) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Diamond_Clarity] (
    [Diamond_Clarity] nvarchar(100) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Diamond_Color] (
    [Diamond_Color] nvarchar(100) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Diamond_Cut] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Cut] nvarchar(50) NULL,
    [Prefix] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Employee] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Employee] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Expense] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Expense] nvarchar(max) NULL,
    [Category] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Group] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Groups] nvarchar(max) NULL,
    [Discount] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Item_Group] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Item_Group] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Margin_Profit] numeric(18,2) NULL,
    [Commission_Rate] numeric(18,2) NULL,
    [Allowed_Discount] numeric(18,2) NULL,
    [Loyalty_Sales_Ratio] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setup_List_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [L_ID] numeric(18,0) NULL,
    [Barcode] nvarchar(50) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_List_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [List_Name] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Location] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Location] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Setup_Loss_Type] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Loss_Type] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Manufacturing_Items] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Description] nvarchar(max) NULL,
    [Group_Name] nvarchar(50) NULL,
    [Type] nvarchar(50) NULL,
    [Carats] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Last_Modified] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Online_Status] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Status] nvarchar(50) NULL,
    [Status_Position] nvarchar(max) NULL,
    [Option_Name] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Order_Type] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type_Name] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Origin] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Origin] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Setup_Other1] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Other1] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Other2] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Other2] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Other3] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Other3] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Prefix] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Prefix] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Price_Range] (
    [From_Value] numeric(18,2) NULL,
    [To_Value] numeric(18,2) NULL,
    [Range] nvarchar(100) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Printers] (
    [Barcode_Printer] nvarchar(max) NULL,
    [Cashier] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Orders_1] nvarchar(max) NULL,
    [Orders_2] nvarchar(max) NULL,
    [COM_PORT] nvarchar(50) NULL,
    [Camera] nvarchar(50) NULL,
    [BaudRate] nvarchar(10) NULL,
    [DataBits] nvarchar(10) NULL,
    [Parity] nvarchar(10) NULL,
    [StopBits] nvarchar(10) NULL,
    [Handshake] nvarchar(10) NULL
)
GO
CREATE TABLE [dbo].[Setup_Prod_Description] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Description] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Gems_Inventory] char(10) NULL,
    [Finished_Goods] char(10) NULL,
    [Out_As_Piece] char(10) NULL
)
GO
CREATE TABLE [dbo].[Setup_Production_Services_Mapping] (
    [Service_Type] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Products] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Product] nvarchar(max) NULL,
    [Loss_Percentage] numeric(18,2) NULL,
    [Labor_Per_Gram] numeric(18,2) NULL,
    [Alloy_Type] nvarchar(100) NULL,
    [Alloy_Price_Per_Gram] numeric(18,2) NULL,
    [Default_Purity] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Repair_Services_Mapping] (
    [Service_Type] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Revenue_Share_Listing] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Name] nvarchar(50) NULL,
    [Percentage] numeric(18,2) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Sales_Simulation_Prices] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Labor_Hour] numeric(18,2) NULL,
    [CAD_PRICE] numeric(18,2) NULL,
    [Settings_007] numeric(18,2) NULL,
    [Settings_020] numeric(18,2) NULL,
    [Settings_050] numeric(18,2) NULL,
    [Settings_1] numeric(18,2) NULL,
    [Settings_15] numeric(18,2) NULL,
    [Settings_20] numeric(18,2) NULL,
    [Settings_A20] numeric(18,2) NULL,
    [Gram_Price] numeric(18,2) NULL,
    [Platinum_Price] numeric(18,2) NULL,
    [Gold_9YG] numeric(18,2) NULL,
    [Gold_9WG] numeric(18,2) NULL,
    [Gold_9PRG] numeric(18,2) NULL,
    [Gold_14YG] numeric(18,2) NULL,
    [Gold_14WG] numeric(18,2) NULL,
    [Gold_18YG] numeric(18,2) NULL,
    [Gold_18WG] numeric(18,2) NULL,
    [Gold_18PRG] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setup_Sender_Id] (
    [Sender_ID] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Services_Columns] (
    [Col1] nvarchar(50) NULL,
    [Col2] nvarchar(50) NULL,
    [Col3] nvarchar(50) NULL,
    [Col4] nvarchar(50) NULL,
    [Col5] nvarchar(50) NULL,
    [Col6] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Setting_Description] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Description] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Setting_Shape] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Shape] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Setting_Size] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Item_Size] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Size] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Item_Size] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_SMS_Template] (
    [ID] numeric(18,0) NULL,
    [SMS_TYPE] nvarchar(50) NULL,
    [SMS_BODY] nvarchar(500) NULL
)
GO
CREATE TABLE [dbo].[Setup_Source] (
    [Source] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Setup_Stone_Accounts] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Account] nvarchar(max) NULL,
    [Balance] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Stone_Names] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Name] nvarchar(50) NULL,
    [Abbreviation] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Stone_Treatment] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Stone_Treatment] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Sub_Category] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Sub_Category] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_Taxes] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Additional_Tax] numeric(18,2) NULL,
    [Excise_Tax] numeric(18,2) NULL,
    [State_Tax] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Setup_Type] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Type_Service] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type_Service] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Type] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Type_Stone] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type_Stone] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Setup_VAT_Exchange_Rate] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Start_Date] datetime NULL,
    [End_Date] datetime NULL,
    [Rate] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Warehouses] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Account_USD] numeric(18,2) NULL,
    [Account_Cheques] float NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Account_Secondary] numeric(18,2) NULL,
    [Default_Rate] numeric(18,2) NULL,
    [Currency_Label] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Setup_Workers] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Worker] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Shopify_Additional_Variants] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Stock_ID] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Product_ID] nvarchar(50) NULL,
    [Variant_ID] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Shopify_Price_Update_Log] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [Barcode] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Product_ID] nvarchar(50) NULL,
    [Variant_ID] nvarchar(50) NULL,
    [Old_Price] nvarchar(50) NULL,
    [New_Price] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Shopify_Set_Items_Mapping] (
    [Set_Name] nvarchar(50) NULL,
    [Set_Product_Id] nvarchar(50) NULL,
    [Set_Variant_Id] nvarchar(50) NULL,
    [Item_Product_Id] nvarchar(50) NULL,
    [Item_Variant_Id] nvarchar(50) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Shopify_Sold_Not_Inventory] (
    [Product_ID] nvarchar(50) NULL,
    [Qty_Sold] numeric(18,0) NULL,
    [C_ID] numeric(18,0) NULL,
    [Description] nvarchar(50) NULL,
    [Sales_Date] nvarchar(50) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Shopify_Variant_ID] nvarchar(50) NULL,
    [Variant_ID] nvarchar(50) NULL,
    [Remarks] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Special_Order] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Type] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Prefix] nvarchar(50) NULL,
    [Ref] numeric(18,0) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Client_ID] nvarchar(50) NULL,
    [Product] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Description] nvarchar(max) NULL,
    [Image] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Estimated_Weight] numeric(18,2) NULL,
    [Estimated_Selling_Price] numeric(18,2) NULL,
    [DownPayment] nvarchar(max) NULL,
    [DownPayment_Type] nvarchar(max) NULL,
    [Payment_Flag] nvarchar(50) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Total_Cost_Gold] numeric(18,2) NULL,
    [Total_Cost_USD] numeric(18,2) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [Total_USD] numeric(18,2) NULL,
    [Total_USD_Only] numeric(18,2) NULL,
    [T_G_18K] nvarchar(max) NULL,
    [T_G_24K] nvarchar(max) NULL,
    [T_G_Labor] numeric(18,2) NULL,
    [T_G_Total] numeric(18,2) NULL,
    [T_D_CT] nvarchar(max) NULL,
    [T_D_Price] numeric(18,2) NULL,
    [T_D_Stones] numeric(18,2) NULL,
    [T_D_Setting] numeric(18,2) NULL,
    [T_D_Total] numeric(18,2) NULL,
    [T_BD_CT] nvarchar(max) NULL,
    [T_BD_Price] numeric(18,2) NULL,
    [T_BD_Stones] numeric(18,2) NULL,
    [T_BD_Setting] numeric(18,2) NULL,
    [T_BD_Total] numeric(18,2) NULL,
    [T_CS_CT] nvarchar(max) NULL,
    [T_CS_Price] numeric(18,2) NULL,
    [T_CS_Stones] numeric(18,2) NULL,
    [T_CS_Setting] numeric(18,2) NULL,
    [T_CS_Total] numeric(18,2) NULL,
    [T_O_Pearl] numeric(18,2) NULL,
    [T_O_Matrix] numeric(18,2) NULL,
    [T_O_Other1] numeric(18,2) NULL,
    [T_O_Other2] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Special_Order_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [S_ID] numeric(18,0) NULL,
    [Delete_Flag] nchar(10) NULL,
    [G_18K] nvarchar(max) NULL,
    [G_Loss] numeric(18,2) NULL,
    [G_24K] nvarchar(max) NULL,
    [G_Labor] numeric(18,2) NULL,
    [G_Total] numeric(18,2) NULL,
    [G_Supp_Usd] numeric(18,2) NULL,
    [G_Supp_Gold] numeric(18,2) NULL,
    [D_Ct] nvarchar(max) NULL,
    [D_Price_CT] numeric(18,2) NULL,
    [D_Price] numeric(18,2) NULL,
    [D_Stones] nvarchar(max) NULL,
    [D_Setting] nvarchar(max) NULL,
    [D_Total] numeric(18,2) NULL,
    [D_Supp_USD] numeric(18,2) NULL,
    [D_Supp_Gold] numeric(18,2) NULL,
    [CS_Ct] nvarchar(max) NULL,
    [CS_Price_CT] numeric(18,2) NULL,
    [CS_Price] numeric(18,2) NULL,
    [CS_Stones] nvarchar(max) NULL,
    [CS_Setting] nvarchar(max) NULL,
    [CS_Total] numeric(18,2) NULL,
    [CS_Supp_USD] numeric(18,2) NULL,
    [CS_Supp_Gold] numeric(18,2) NULL,
    [O_Pearl] nvarchar(max) NULL,
    [O_Matrix] nvarchar(max) NULL,
    [O_Other1] nvarchar(max) NULL,
    [O_Other2] nvarchar(max) NULL,
    [O_Supp_USD] numeric(18,2) NULL,
    [O_Supp_Gold] numeric(18,2) NULL,
    [BD_Ct] nvarchar(max) NULL,
    [BD_Price_CT] numeric(18,2) NULL,
    [BD_Price] numeric(18,2) NULL,
    [BD_Stones] nvarchar(max) NULL,
    [BD_Setting] nvarchar(max) NULL,
    [BD_Total] numeric(18,2) NULL,
    [BD_Supp_USD] numeric(18,2) NULL,
    [BD_Supp_Gold] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [P_ID] numeric(18,0) NULL,
    [Type] nvarchar(50) NULL,
    [Start_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Stock] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [POD_ID] numeric(18,2) NULL,
    [Weight] numeric(18,2) NULL,
    [Selling_Labor] numeric(18,2) NULL,
    [Gold_Flag] char(50) NULL,
    [Secondary_Flag] char(10) NULL,
    [PO_ID] numeric(18,2) NULL,
    [Barcode] nvarchar(50) NULL,
    [Barcode_Num] nvarchar(max) NULL,
    [S_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Category] nvarchar(50) NULL,
    [Brand] nvarchar(50) NULL,
    [General1] nvarchar(max) NULL,
    [General2] nvarchar(max) NULL,
    [General3] nvarchar(max) NULL,
    [General4] nvarchar(max) NULL,
    [Choice] nvarchar(max) NULL,
    [Choice2] nvarchar(max) NULL,
    [UOM] nvarchar(max) NULL,
    [QTY_Original] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [QTY_Ordered] numeric(18,2) NULL,
    [Delivery_Date] nvarchar(50) NULL,
    [Cost_Price_Usd] numeric(18,2) NULL,
    [Cost_Price_LBP] numeric(18,2) NULL,
    [Cost_Price_Eur] numeric(18,2) NULL,
    [Cost_Price_Additional] numeric(18,2) NULL,
    [Selling_Price_USd] numeric(18,2) NULL,
    [Selling_Price_LBP] numeric(18,2) NULL,
    [Selling_Price_Eur] numeric(18,2) NULL,
    [P_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Last_Modified] datetime NULL,
    [Last_Modified_By] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[Stock_Trace] (
    [Weight] numeric(18,2) NULL,
    [Selling_Labor] numeric(18,2) NULL,
    [Gold_Flag] char(50) NULL,
    [Secondary_Flag] char(10) NULL,
    [Barcode] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Category] nvarchar(50) NULL,
    [Brand] nvarchar(50) NULL,
    [General1] nvarchar(max) NULL,
    [General2] nvarchar(max) NULL,
    [General3] nvarchar(max) NULL,
    [General4] nvarchar(max) NULL,
    [Choice] nvarchar(max) NULL,
    [Choice2] nvarchar(max) NULL,
    [UOM] nvarchar(max) NULL,
    [QTY_Original] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [QTY_Ordered] numeric(18,2) NULL,
    [Delivery_Date] nvarchar(50) NULL,
    [Cost_Price_Usd] numeric(18,2) NULL,
    [Cost_Price_LBP] numeric(18,2) NULL,
    [Cost_Price_Eur] numeric(18,2) NULL,
    [Cost_Price_Additional] numeric(18,2) NULL,
    [Selling_Price_USd] numeric(18,2) NULL,
    [Selling_Price_LBP] numeric(18,2) NULL,
    [Selling_Price_Eur] numeric(18,2) NULL,
    [P_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Last_Modified] datetime NULL,
    [Last_Modified_By] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Source] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Stone_Ranging_Prices] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Stone_Name] nvarchar(50) NULL,
    [Range1] numeric(18,2) NULL,
    [Range2] numeric(18,2) NULL,
    [Range3] numeric(18,2) NULL,
    [Range4] numeric(18,2) NULL,
    [Range5] numeric(18,2) NULL,
    [Range6] numeric(18,2) NULL,
    [Range7] numeric(18,2) NULL,
    [Range8] numeric(18,2) NULL,
    [Range9] numeric(18,2) NULL,
    [Range10] numeric(18,2) NULL,
    [Range11] numeric(18,2) NULL,
    [Range12] numeric(18,2) NULL,
    [Range13] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Stones_Inventory] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [PO_ID] numeric(18,2) NULL,
    [POD_ID] numeric(18,2) NULL,
    [S_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Prefix] nvarchar(50) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Carat] numeric(18,2) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Ct_Id] numeric(18,0) NULL,
    [Category] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Stone_Size] nvarchar(max) NULL,
    [ST_A_ID] numeric(18,2) NULL,
    [Stones_Qty] numeric(18,2) NULL,
    [Purchase_Price_Carat] numeric(18,2) NULL,
    [Discount_Cost] numeric(18,2) NULL,
    [Purchase_Price_Carat_After_Discount] numeric(18,2) NULL,
    [Stone_Cost_Price] numeric(18,2) NULL,
    [Selling_Price_Carat] numeric(18,2) NULL,
    [Discount_Selling] numeric(18,2) NULL,
    [Selling_Price_Carat_After_Discount] numeric(18,2) NULL,
    [Stone_Selling_Price] numeric(18,2) NULL,
    [Certificate_Flag] nvarchar(max) NULL,
    [Certificate_Type] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Cachette_Number] nvarchar(max) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Modified_By] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Last_Modified] datetime NULL,
    [Delete_By] nvarchar(50) NULL,
    [Return_Flag] nvarchar(max) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Shape_Directory] nvarchar(max) NULL,
    [FL] nvarchar(max) NULL,
    [Finish_Cut] nvarchar(max) NULL,
    [Shades] nvarchar(max) NULL,
    [Finish_Polish] nvarchar(max) NULL,
    [Finish_Symmetry] nvarchar(max) NULL,
    [NoStones_Flag] nvarchar(max) NULL,
    [Appraisal_Details] nvarchar(max) NULL,
    [Appraisal_Remarks] nvarchar(500) NULL,
    [CS_Stones_Qty] nvarchar(max) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [G_Color] nvarchar(max) NULL,
    [G_Item_Type] nvarchar(max) NULL,
    [G_Loss] numeric(18,2) NULL,
    [G_Stock_Type] nvarchar(max) NULL,
    [G_Tagged_Weight_Gold] numeric(18,2) NULL,
    [Inv_ST_MID] numeric(18,0) NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL,
    [MD_Stones_Qty] nvarchar(max) NULL,
    [Model] nvarchar(50) NULL,
    [OD_Stones_Qty] nvarchar(max) NULL,
    [Other1] nvarchar(max) NULL,
    [Other2] nvarchar(max) NULL,
    [Other3] nvarchar(max) NULL,
    [Other4] nvarchar(max) NULL,
    [Shopify_Product_ID] nvarchar(50) NULL,
    [Shopify_Variant_ID] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Collection] nvarchar(50) NULL,
    [Secondary_Currency_Flag] char(10) NULL,
    [Dimension_Length] nvarchar(50) NULL,
    [Dimension_Width] nvarchar(50) NULL,
    [Dimension_Depth] nvarchar(50) NULL,
    [Carat_Pending] numeric(18,2) NULL,
    [Stones_Qty_Pending] numeric(18,0) NULL,
    [Sell_Stone_Per_Piece] char(10) NULL,
    [Unit] nvarchar(50) NULL,
    [Remarks] nvarchar(500) NULL,
    [Parcel] char(10) NULL,
    [TD_Percentage] nvarchar(50) NULL,
    [Table_Percentage] nvarchar(50) NULL,
    [Laser] char(10) NULL,
    [Stones_Qty_Inv] numeric(18,0) NULL,
    [Carat_Inv] numeric(18,2) NULL,
    [Brand] nvarchar(50) NULL,
    [Item_Group] nvarchar(50) NULL,
    [Origin] nvarchar(50) NULL,
    [Stone_Treatment] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Supplier_Attachments] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [S_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [File_Name] nvarchar(max) NULL,
    [File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Image_DB] image NULL
)
GO
CREATE TABLE [dbo].[Supplier_Payment_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Receipt_Number] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [Amount_Gold] numeric(18,2) NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Rate] numeric(18,2) NULL,
    [Total_Amount] numeric(18,2) NULL,
    [Cheque_Number] nvarchar(max) NULL,
    [Bank] nvarchar(max) NULL,
    [Cash_Date] nvarchar(max) NULL,
    [A_ID] numeric(18,0) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Payment_Source] nvarchar(max) NULL,
    [S_ID] numeric(18,0) NULL,
    [Operator] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Cancel_Flag] char(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Supplier_Payment_Ref_Number] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Supplier_Purchase_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [WS_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [S_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Weight_995] numeric(18,2) NULL,
    [Labor] nchar(10) NULL,
    [Total_Labor] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Supplier_Purchase_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [S_ID] numeric(18,0) NULL,
    [Total_Labor] numeric(18,2) NULL,
    [Total_Weight] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Supplier_Purchases] (
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [E_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Gold_Amount] numeric(18,2) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Rate] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL,
    [S_ID] numeric(18,0) NULL,
    [Total] numeric(18,2) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Add_Funds] char(10) NULL,
    [Loss_Percentage] nvarchar(50) NULL,
    [Gold_Amount_After_Loss] numeric(18,2) NULL,
    [Due_Date] datetime NULL,
    [Due_Date_Flag] char(10) NULL
)
GO
CREATE TABLE [dbo].[Supplier_Statement] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Remarks] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Debit_Dollar] numeric(18,2) NULL,
    [Credit_Dollar] numeric(18,2) NULL,
    [balance_before_Dollar] numeric(18,2) NULL,
    [Balance_After_Dollar] numeric(18,2) NULL,
    [Debit_Grams] numeric(18,2) NULL,
    [Credit_Grams] numeric(18,2) NULL,
    [Balance_Before_Grams] numeric(18,2) NULL,
    [Balance_After_Grams] numeric(18,2) NULL,
    [Reference] nvarchar(50) NULL,
    [S_ID] numeric(18,0) NULL,
    [R_ID] nvarchar(50) NULL,
    [Priority] nvarchar(max) NULL,
    [Hide] char(10) NULL
)
GO
CREATE TABLE [dbo].[Suppliers] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Name] nvarchar(50) NULL,
    [Account_Balance] numeric(18,2) NULL,
    [Account_Balance_Gold] numeric(18,2) NULL,
    [Phone] nvarchar(max) NULL,
    [Mobile] nvarchar(50) NULL,
    [Email] nvarchar(50) NULL,
    [Address] nvarchar(max) NULL,
    [Active_Date] datetime NULL,
    [Remarks] nvarchar(max) NULL,
    [MOF] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Production_Loss_Benefit] char(10) NULL,
    [Default_Currency] nvarchar(50) NULL,
    [Manufacturer] char(10) NULL,
    [C_ID] numeric(18,0) NULL
)
GO
CREATE TABLE [dbo].[tap_log] (
    [Mobile] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Tracking_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Shop_Name] nvarchar(max) NULL,
    [Order_Number] nvarchar(max) NULL,
    [Start_Date] datetime NULL,
    [Expected_End_Date] datetime NULL,
    [Order_Description] nvarchar(max) NULL,
    [Status1] nvarchar(max) NULL,
    [Status1_Flag] char(10) NULL,
    [Status2] nvarchar(max) NULL,
    [Status2_Flag] char(10) NULL,
    [Status3] nvarchar(max) NULL,
    [Status3_Flag] char(10) NULL,
    [Status4] nvarchar(max) NULL,
    [Status4_Flag] char(10) NULL,
    [Status5] nvarchar(max) NULL,
    [Status5_Flag] char(10) NULL,
    [Post_Status] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Transfer_Branch_Log] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Source] nvarchar(50) NULL,
    [Target] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Weight] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [TO_ID] numeric(18,0) NULL,
    [Approval_Required] char(10) NULL,
    [Approval_Status] nvarchar(50) NULL,
    [Transferred_By] nvarchar(50) NULL,
    [Received_By] nvarchar(50) NULL,
    [Received_Date] datetime NULL,
    [Remarks] nvarchar(max) NULL,
    [Delete_Flag] char(10) NULL,
    [Delete_User] nvarchar(50) NULL,
    [Delete_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[Transfer_Branch_Log_Gems] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Source] nvarchar(50) NULL,
    [Target] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Carat] numeric(18,2) NULL,
    [Stones_QTY] numeric(18,2) NULL,
    [TO_ID] numeric(18,0) NULL,
    [Approval_Required] char(10) NULL,
    [Transferred_By] nvarchar(50) NULL,
    [Received_By] nvarchar(50) NULL,
    [Received_Date] datetime NULL,
    [Remarks] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Transfer_Branch_Log_Gems_O_ID] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Transfer_Branch_Log_O_ID] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Dummy_Field] char(10) NULL
)
GO
CREATE TABLE [dbo].[Transfer_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [C_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Barcode] nvarchar(50) NULL,
    [Inventory_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_USD] numeric(18,2) NULL,
    [Total_995] numeric(18,2) NULL,
    [Counter] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Transfer_Log] (
    [Destination] nvarchar(max) NULL,
    [Source] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[User_Attachments] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [U_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [File_Name] nvarchar(max) NULL,
    [File_Directory] nvarchar(max) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Image_DB] image NULL
)
GO
CREATE TABLE [dbo].[User_Warehouses] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [U_ID] numeric(18,0) NULL,
    [W_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Users] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [User_Name] nvarchar(50) NULL,
    [Password] nvarchar(max) NULL,
    [Code] nvarchar(max) NULL,
    [Thumbimp] image NULL,
    [Mobile] nvarchar(50) NULL,
    [Rate_Hour] nvarchar(max) NULL,
    [Annual_Leave] nvarchar(max) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Emergency_Contact] nvarchar(max) NULL,
    [Active_Date] datetime NULL,
    [Delete_Flag] nchar(10) NULL,
    [First_Name] nvarchar(max) NULL,
    [Last_Name] nvarchar(max) NULL,
    [DOB] datetime NULL,
    [SSN] nvarchar(max) NULL,
    [Job_Title] nvarchar(max) NULL,
    [Phone_Number] nvarchar(max) NULL,
    [Email] nvarchar(50) NULL,
    [Basic_Salary] nvarchar(max) NULL,
    [Hour_Month] nvarchar(max) NULL,
    [Overtime_Flag] nvarchar(max) NULL,
    [Overtime_Rate_Hour] nvarchar(max) NULL,
    [Remarks] nvarchar(max) NULL,
    [Generate_Salary_Flag] nvarchar(max) NULL,
    [A_ID] numeric(18,0) NULL,
    [Name] nvarchar(50) NULL,
    [Client_Name] nvarchar(max) NULL,
    [Client_ID] nvarchar(50) NULL,
    [Access_Right] int NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Image_File_Directory] nvarchar(max) NULL,
    [Image_File_Name] nvarchar(1000) NULL,
    [Image_DB] image NULL,
    [Profile] nvarchar(50) NULL,
    [Layout_Template_ID] nvarchar(50) NULL,
    [Default_Language] nvarchar(50) NULL,
    [Default_Language_Hover] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[VELTENIX_App_Config] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Allow_Zero_Gold_Prduction] nvarchar(50) NULL,
    [Application_Location] nvarchar(max) NULL,
    [Attendance_Management] nvarchar(max) NULL,
    [Barcode_Exchange] nvarchar(max) NULL,
    [Barcode_Label] nvarchar(max) NULL,
    [Barcode_Label_Diamond] nvarchar(max) NULL,
    [Barcode_Label_Diamond2] nvarchar(max) NULL,
    [Barcode_Label_Production] nvarchar(max) NULL,
    [Barcode_Label_Repairs] nvarchar(max) NULL,
    [Barcode_Label_Stone] nvarchar(max) NULL,
    [Barcode_Print_From] nvarchar(max) NULL,
    [Barcode_Print_Mode] nvarchar(max) NULL,
    [Bill_Repairs] nvarchar(max) NULL,
    [Certificate_No_Layout] nvarchar(max) NULL,
    [Client995] nvarchar(max) NULL,
    [Client_Image_Directory] nvarchar(50) NULL,
    [Client_PV] nvarchar(500) NULL,
    [Client_Report_SMS_Template] nvarchar(max) NULL,
    [Consignment] nvarchar(500) NULL,
    [Currency_Control] nvarchar(50) NULL,
    [Daily_Summary_Transactions] nvarchar(max) NULL,
    [Dashboard] nvarchar(max) NULL,
    [Default_Client_Country] nvarchar(max) NULL,
    [Default_Cost_Price_Stone] nvarchar(50) NULL,
    [Default_Main_Screen] nvarchar(max) NULL,
    [Default_Sales_Source] nvarchar(max) NULL,
    [Default_Stock_Type_PO_Gold] nvarchar(50) NULL,
    [Diamond_PO_Other1] nvarchar(max) NULL,
    [Diamond_PO_Other2] nvarchar(max) NULL,
    [Diamond_PO_Other3] nvarchar(max) NULL,
    [Diamond_PO_Other4] nvarchar(max) NULL,
    [Diamond_PO_Other5] nvarchar(max) NULL,
    [Diamond_PO_Other6] nvarchar(max) NULL,
    [Diamond_PO_Other7] nvarchar(max) NULL,
    [Diamond_PO_Stones_Tag_Show_Prefix] nvarchar(max) NULL,
    [Diamonds_Inventory_Filter_By_Ounce] nvarchar(50) NULL,
    [Discount_Sales_Enabled] nvarchar(50) NULL,
    [Email_Password] nvarchar(max) NULL,
    [Email_User] nvarchar(max) NULL,
    [End_Day_SMS] nvarchar(max) NULL,
    [Exchange_Days] nvarchar(max) NULL,
    [Existing_Barcode_Button] nvarchar(max) NULL,
    [Export_CSV] nvarchar(max) NULL,
    [Export_Warehouse_Stock_To_Cloud] nvarchar(max) NULL,
    [Finger_Print_Aaccess] nvarchar(max) NULL,
    [Fixed_Cost_Default] nvarchar(50) NULL,
    [Fixed_Selling_Default] nvarchar(max) NULL,
    [Future_Payments_Reminder] nvarchar(max) NULL,
    [Gem_Shapes] nvarchar(max) NULL,
    [Gold_Ounce_Buying_Downlift] nvarchar(50) NULL,
    [Gold_Ounce_Selling_Uplift] nvarchar(50) NULL,
    [Gold_PO_Labor_Selling_Null] nvarchar(50) NULL,
    [Gold_Purchase] nvarchar(max) NULL,
    [Gold_Purchase_Auto] nvarchar(50) NULL,
    [Gold_Purchase_Labor_Additional] nvarchar(50) NULL,
    [Gold_Purchase_Labor_Multiplier] nvarchar(50) NULL,
    [Gold_Purchase_Sales] nvarchar(50) NULL,
    [Google_Drive] nvarchar(max) NULL,
    [Images_Location] nvarchar(50) NULL,
    [Import_Warehouse_Stock_From_Cloud] nvarchar(max) NULL,
    [Inventory_Add_Deduct_Maintenance] nvarchar(max) NULL,
    [Inventory_PO_Secondary_Currency] nvarchar(max) NULL,
    [Inventory_Report_Print_Template] nvarchar(max) NULL,
    [Inventory_Validation] nvarchar(max) NULL,
    [Inventory_Warehouses] nvarchar(max) NULL,
    [Invoice_Contain_Multiple_Warehouses] nvarchar(max) NULL,
    [Invoice_Directory] nvarchar(max) NULL,
    [Invoice_Layout] nvarchar(max) NULL,
    [LDF] nvarchar(max) NULL,
    [Load_Grid_After_Inventory_Maintenance] nvarchar(max) NULL,
    [Main_Currency_Label] nvarchar(50) NULL,
    [Main_Gold_Fund_Type] nvarchar(50) NULL,
    [Main_Image_X_Axis] nvarchar(50) NULL,
    [Main_Image_Y_Axis] nvarchar(50) NULL,
    [Manufacturing_Model] nvarchar(max) NULL,
    [Margin_Profit] nvarchar(50) NULL,
    [MDF] nvarchar(max) NULL,
    [Migrated] nvarchar(50) NULL,
    [Migration_Inventory_ID] numeric(18,0) NULL,
    [Monture_Directory] nvarchar(max) NULL,
    [Order_Return_Lookup_Keep_Visible] nvarchar(max) NULL,
    [Other_Stock_Cost_Label] nvarchar(50) NULL,
    [Override_Exchange_Rate] nvarchar(50) NULL,
    [Password] nvarchar(max) NULL,
    [Payroll_Module] nvarchar(max) NULL,
    [PC_Drive] nvarchar(max) NULL,
    [PO_Cost_To_Supplier] nvarchar(50) NULL,
    [PO_Directory] nvarchar(max) NULL,
    [Polish_SMS_Body] nvarchar(max) NULL,
    [Prefix_Diamond] nvarchar(max) NULL,
    [Prefix_Gold] nvarchar(50) NULL,
    [Prefix_Production] nvarchar(max) NULL,
    [Print_All_Items_In_The_Grid] nvarchar(max) NULL,
    [Print_Certificate] nvarchar(max) NULL,
    [Print_External] nvarchar(max) NULL,
    [Print_External_Location] nvarchar(max) NULL,
    [Print_Old_Tags] nvarchar(max) NULL,
    [Print_Payment_Voucher] char(10) NULL,
    [Print_Receipt_Voucher] char(10) NULL,
    [Production] nvarchar(max) NULL,
    [Production_Multiple_Qty_Handling] nvarchar(50) NULL,
    [Production_Order_Default_S_ID] numeric(18,0) NULL,
    [Production_Order_Directory] nvarchar(max) NULL,
    [Quotation] nvarchar(500) NULL,
    [Quote_Management] nvarchar(max) NULL,
    [Rappaport_Password] nvarchar(max) NULL,
    [Rappaport_User_Name] nvarchar(max) NULL,
    [Repair_Order_Default_S_ID] numeric(18,0) NULL,
    [Repair_Order_Directory] nvarchar(max) NULL,
    [Repair_Order_Highlight_Repairs_Days] nvarchar(max) NULL,
    [Repair_Receipt_Copies] nvarchar(max) NULL,
    [Repair_Serial_Mandatory] nvarchar(max) NULL,
    [Repair_Service_Enabled] nvarchar(max) NULL,
    [Repair_SMS_Automatic] nvarchar(max) NULL,
    [Repair_Tag_Print_Automatic] nvarchar(max) NULL,
    [Repairs] nvarchar(max) NULL,
    [Repairs_Automatic_Supp_Gold_Calc] nvarchar(50) NULL,
    [Retrieve_Rappaport_Price_Automatically] nvarchar(50) NULL,
    [RV_PV_Approval] nvarchar(max) NULL,
    [Sales_Clients_Supplier] nvarchar(max) NULL,
    [Sales_Order_Automatic_Add] nvarchar(max) NULL,
    [Sales_Order_Inventory_Default] nvarchar(max) NULL,
    [Sales_Order_RV_Automatic] nvarchar(max) NULL,
    [Sales_VAT_Calculations] nvarchar(50) NULL,
    [Screen_Resolution] nvarchar(max) NULL,
    [Secondary_Currency_Feature] char(10) NULL,
    [Secondary_Currency_Label] nvarchar(50) NULL,
    [Send_Email_Auto] nvarchar(max) NULL,
    [Send_SMS_Auto] nvarchar(max) NULL,
    [Send_SMS_RV_Auto] nvarchar(max) NULL,
    [Send_SMS_Sales_Template] nvarchar(max) NULL,
    [Sender_ID] nvarchar(50) NULL,
    [Service_Management_Module_Name] nvarchar(max) NULL,
    [Set_Discount_Sales_Enabled] nvarchar(50) NULL,
    [Setting_Order_Default_S_ID] numeric(18,0) NULL,
    [Settings_SMS_Body] nvarchar(max) NULL,
    [Simplify_Cash_RV_PV_Screens] nvarchar(max) NULL,
    [Single_Product] nvarchar(max) NULL,
    [Skip_Price_Calculation] nvarchar(50) NULL,
    [SMS1] nvarchar(160) NULL,
    [SMS1_Name] nvarchar(max) NULL,
    [SMS2] nvarchar(160) NULL,
    [SMS2_Name] nvarchar(max) NULL,
    [SMS3] nvarchar(160) NULL,
    [SMS3_Name] nvarchar(max) NULL,
    [SMS_Body_Production_Order] nvarchar(max) NULL,
    [SMTP_Port] nvarchar(max) NULL,
    [SMTP_Server] nvarchar(max) NULL,
    [Source] nvarchar(50) NULL,
    [Source_DB_Name] nvarchar(max) NULL,
    [Special_Order] nvarchar(max) NULL,
    [Split_Charges] nvarchar(max) NULL,
    [Stock_Directory] nvarchar(max) NULL,
    [Stones_Directory] nvarchar(max) NULL,
    [Supplier_Default_Currency] nvarchar(max) NULL,
    [Sync_Directory] nvarchar(max) NULL,
    [Target_DB_Name] nvarchar(max) NULL,
    [Tenant] nvarchar(max) NULL,
    [USB_Drive] nvarchar(max) NULL,
    [User_Name] nvarchar(50) NULL,
    [VAT_Type] nvarchar(50) NULL,
    [Wholesale_Transactions] nvarchar(max) NULL,
    [Skip_Bill] char(10) NULL,
    [Supplier_Image_Directory] nvarchar(300) NULL,
    [Service_Module] char(10) NULL,
    [Row_Template_Height] char(10) NULL,
    [Loyalty_Points] char(10) NULL,
    [Menu_Ready_Made_Gold_Label] nvarchar(50) NULL,
    [Menu_Ready_Made_Diamond] nvarchar(50) NULL,
    [Menu_Ready_Made_Gold_Predefined] nvarchar(50) NULL,
    [Gold_Ounce_Uplift] numeric(18,2) NULL,
    [Gold_Ounce_Downlift] numeric(18,2) NULL,
    [Gems_Sales_Grid_View] char(10) NULL,
    [Other1] nvarchar(max) NULL,
    [Other2] nvarchar(max) NULL,
    [Other3] nvarchar(max) NULL,
    [Other4] nvarchar(max) NULL,
    [RFID_Sales_Connector] char(10) NULL,
    [Services_Extended_Screen] char(10) NULL
)
GO
CREATE TABLE [dbo].[VELTENIX_CONFIG] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Simplified_Inventory_View] nchar(10) NULL,
    [Simplified_Client_View] nchar(10) NULL,
    [Access_Gold_Inventory] nchar(10) NULL,
    [Access_Gems_Inventory] nchar(10) NULL,
    [Access_Diamond_Inventory] nchar(10) NULL,
    [Access_Gold_Predefined_Price_Inventory] nchar(10) NULL,
    [On_Account_Label] nvarchar(50) NULL,
    [Inventory_Discount_Type] nvarchar(50) NULL,
    [Default_Production_Module] nvarchar(50) NULL,
    [Diamond_PO_COST_Inc_Type] nvarchar(50) NULL,
    [Default_Supp_PO_Gold_Fund_Check] char(10) NULL,
    [Return_Item_Print_Stock_Barcode] char(10) NULL,
    [Stock_Type14] char(10) NULL,
    [Stock_Type24] char(10) NULL,
    [Stock_Type18] char(10) NULL,
    [Stock_Type21] char(10) NULL,
    [Stock_Type22] char(10) NULL,
    [Stock_Type9] char(10) NULL,
    [Gems_PO_Disable_Discount] char(10) NULL,
    [Prod_Module2_Convert_995] char(10) NULL,
    [Adjustment_Auto_Check] char(10) NULL,
    [Gold_OZ] numeric(18,2) NULL,
    [Stock_Type995] char(10) NULL,
    [Allow_Sales_Description_Update] char(10) NULL,
    [Allow_Refund_At_Return] char(10) NULL,
    [Inventory_Adjustment_Configurable] char(10) NULL,
    [Attendance_Type] nvarchar(50) NULL,
    [Warehouse_Funds_View] char(10) NULL,
    [DIAMOND_ITEMS_STONE_DETAILS_FLAG] char(10) NULL,
    [AutoPrint_Appraisal_Price] char(10) NULL,
    [Inventory_Transfer_Auto_Approval] char(10) NULL,
    [Appraisal_Feature] char(10) NULL,
    [Print_RV_A4] char(10) NULL,
    [Bill_Repair_Per_Item] char(10) NULL,
    [Customer_360] char(10) NULL,
    [Bill_Item] char(10) NULL,
    [WholeSale_Pricing] char(10) NULL,
    [Xero_Integration] char(10) NULL,
    [Production_Loss_Selling] char(10) NULL,
    [Show_Diamond_PO_Weight_B] char(10) NULL,
    [Sales_SMS_Template] nvarchar(160) NULL,
    [Secondary_Currency_PO_Auto_Check] nvarchar(50) NULL,
    [Secondary_Currency_PO_Labor_Increase] numeric(18,2) NULL,
    [Replace_Sales_Description_By_Category] nvarchar(50) NULL,
    [Allowed_Flat_Discount_Sales_Order_Gold] nvarchar(50) NULL,
    [Sales_RV_Panel] char(10) NULL,
    [Force_Single_Functions] char(10) NULL,
    [Application_Update_Location] nvarchar(500) NULL,
    [Gold_Purchase_Auto_Checked_Receipt] char(10) NULL,
    [Show_Main_Screen_Detailed_Search] char(10) NULL,
    [Automatic_Skip_Calculations] char(10) NULL,
    [Sales_Report_With_Images_Automatic_Check] char(10) NULL,
    [Gold_Purchase_To_Stock] char(10) NULL,
    [Sell_Stone_Per_Piece] char(10) NULL,
    [Secondary_Currency_Warehouse_Funds] char(10) NULL,
    [Compress_Images] char(10) NULL,
    [Mobile_Mandatory] char(10) NULL,
    [Invoice_Extra_Layout] char(10) NULL,
    [Gold_Weight_Validation] char(10) NULL,
    [Diamond_PO_Virtual_Cost] char(10) NULL,
    [Diamond_PO_Virtual_Cost_Percentage] numeric(18,2) NULL,
    [Production_SLA] char(10) NULL,
    [Repairs_SLA] char(10) NULL,
    [SLA_Type] nvarchar(50) NULL,
    [Override_Selling_Price_Per_Gram] nvarchar(50) NULL,
    [Sales_Price_Gram_Purity] char(10) NULL,
    [Show_Weight_Gold_Sales_Invoice] char(10) NULL,
    [Sales_Description_With_Color_Size] nvarchar(50) NULL,
    [Group_Stones_Label_Certificate_By_Type] nvarchar(50) NULL,
    [Gems_Purchase_Price_Per_Carat_Only] char(10) NULL,
    [Website_Integration] char(10) NULL,
    [Website_Integration_Type] char(50) NULL,
    [Website_Integration_key] nvarchar(500) NULL,
    [Website_Integration_Secret] nvarchar(500) NULL,
    [Website_Integration_URL] nvarchar(500) NULL,
    [Dynamic_Print_Layouts] char(10) NULL,
    [Group_Stones_Label_Certificate_By_Type_Only] char(10) NULL,
    [TAX_Control_At_Sales_Order] char(10) NULL,
    [Default_Production_Description] nvarchar(50) NULL,
    [Transfer_Branch_Auto_Add] char(10) NULL,
    [Production_IN_OUT_Auto_Print_Slip] char(10) NULL,
    [Production_IN_OUT_Enable_Transfer_Between_Suppliers] char(10) NULL,
    [Client_RV_995_Purity_Downlift_Value] char(10) NULL,
    [Sales_Gold_Set_Labor_Per_Gram] char(10) NULL,
    [Group_Sales_By_Description] char(10) NULL,
    [Sales_Gold_Set_Labor_Per_Gram_All] char(10) NULL,
    [Sell_Certified_Stones_Rap_Net_Price] char(10) NULL,
    [Diamond_PO_Stone_Details_Cost_Control] char(10) NULL,
    [Diamond_PO_Stone_Details_Cost_Control_Default] char(10) NULL,
    [Sales_Simulation] char(10) NULL,
    [Group_Stones_By_Name] char(10) NULL,
    [Weight_Before_Production_Loss_Control] char(10) NULL,
    [LAYAWAY_MANAGEMENT] char(10) NULL,
    [Currency_Control] nvarchar(50) NULL,
    [Margin_Profit] nvarchar(50) NULL,
    [Main_Currency_Label] nvarchar(50) NULL,
    [Secondary_Currency_Label] nvarchar(50) NULL,
    [Cash_Payment_Non_Zero_Balance] char(10) NULL,
    [Secondary_Currency_Feature] char(10) NULL,
    [Gold_Purchase_Purity_18K] nvarchar(50) NULL,
    [Gold_Purchase_Purity_14K] nvarchar(50) NULL,
    [Gold_Purchase_Purity_21K] nvarchar(50) NULL,
    [Gold_Purchase_Purity_22K] nvarchar(50) NULL,
    [Gold_Purchase_Purity_24K] nvarchar(50) NULL,
    [Sales_Discount_On_Total] char(10) NULL,
    [Push_Item_To_Website] char(10) NULL,
    [Skip_Sales_Margin_Profit_Money_Selling_Price] char(10) NULL,
    [Diamond_PO_Stone_Details_Auto_Add] char(10) NULL,
    [Apply_Grouping_On_Apprisal] char(10) NULL,
    [End_Day_Sales_Report] char(10) NULL,
    [End_Day_Dashboard] char(10) NULL,
    [End_Day_Summary] char(10) NULL,
    [End_Day_Dates_References] char(10) NULL,
    [LookUp_Suppliers_Show_Balances] char(10) NULL,
    [Bday_SMS_Template] nvarchar(500) NULL,
    [Diamond_PO_Margin_Profit_Default] nvarchar(50) NULL,
    [Gems_Inventory_B1] nvarchar(50) NULL,
    [Gems_Inventory_B2] nvarchar(50) NULL,
    [Gems_Inventory_B3] nvarchar(50) NULL,
    [Gems_Inventory_B4] nvarchar(50) NULL,
    [Gems_Inventory_B5] nvarchar(50) NULL,
    [Invoice_Print_B1] nvarchar(50) NULL,
    [Invoice_Print_B2] nvarchar(50) NULL,
    [Invoice_Print_B3] nvarchar(50) NULL,
    [Link_Supplier_Client] char(10) NULL,
    [WholeSales_RV] char(10) NULL,
    [Gems_Maintenance_Automatic_Rapnet] char(10) NULL,
    [Barcode_Print_Cut_Prefix] char(10) NULL,
    [Barcode_Print_Stone_Details_Order_By] nvarchar(50) NULL,
    [Sales_Archive_Query] nvarchar(500) NULL,
    [Repair_Order_SMS_Template] nvarchar(500) NULL,
    [Special_Order_SMS_Template] nvarchar(500) NULL,
    [Sales_Source_Mandatory] char(10) NULL,
    [Show_Gold_Details_Data_Sheet] char(10) NULL,
    [Item_Group_Mandatory] char(10) NULL,
    [Show_Warehouse_Accounts] char(10) NULL,
    [Inventory_Validation_Skip_Scanned_Item] char(10) NULL,
    [Invoice_Year_Prefix] char(10) NULL,
    [Whatsapp_Invoice] char(10) NULL,
    [Schedule_Sales_Message] char(10) NULL,
    [Schedule_Sales_Message_Days] char(10) NULL,
    [Whatsapp_Invoice_Automatic] char(10) NULL,
    [Dashboard_Default_Warehouse_Auto] char(10) NULL,
    [Add_Warehouse_On_Common_Forms] char(10) NULL,
    [Website_Sell_To_Source_Warehouse] char(10) NULL,
    [Silver_Balance] char(10) NULL,
    [Color_Size_Quotation] char(10) NULL,
    [Client_Secondary_List] char(10) NULL,
    [Client_Anniversary_List] char(10) NULL,
    [Repair_Order_Creation_Notification_Template] nvarchar(500) NULL,
    [Special_Order_Creation_Notification_Template] nvarchar(500) NULL,
    [Inventory_Add_Keep_Stock_Type] nvarchar(max) NULL,
    [Sales_Popups] nvarchar(max) NULL,
    [Unique_External] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[VELTENIX_Controls_Config] (
    [Counter] nvarchar(50) NULL,
    [Gold_Ounce] nchar(10) NULL,
    [Price_Per_Gram_18K] nchar(10) NULL,
    [Category] nchar(10) NULL,
    [Qty] nchar(10) NULL,
    [Description] nchar(10) NULL,
    [Ref_Number] nchar(10) NULL,
    [stock_type] nchar(10) NULL,
    [import_icon] nchar(10) NULL,
    [Color] nchar(10) NULL,
    [Size] nchar(10) NULL,
    [Collection] nchar(10) NULL,
    [Location] nchar(10) NULL,
    [Item_Group] nchar(10) NULL,
    [Origin] nchar(10) NULL,
    [Brand] nchar(10) NULL,
    [External_Reference] nchar(10) NULL,
    [External_Url] nchar(10) NULL,
    [Remarks] nchar(10) NULL,
    [C_Labor_G_A] nchar(10) NULL,
    [Loss_Percentage_A] nchar(10) NULL,
    [S_Labor_G_A] nchar(10) NULL,
    [Margin_Percentage_Inc] nchar(10) NULL,
    [Default_Disc] nchar(10) NULL,
    [Polish] nchar(10) NULL,
    [Settings] nchar(10) NULL,
    [Other1] nchar(10) NULL,
    [Other2] nchar(10) NULL,
    [Labor] nchar(10) NULL,
    [Stones] nchar(10) NULL,
    [Equiv_Gold_18K] nchar(10) NULL,
    [Overall_Cost] nchar(10) NULL,
    [Other3] nchar(10) NULL,
    [Equi_Silver_925] nchar(10) NULL,
    [Tagged_Weight_A] nchar(10) NULL,
    [Other4] nchar(10) NULL,
    [Equiv_Paltinum] nchar(10) NULL,
    [Other5] nchar(10) NULL,
    [Tagged_Weight_B] nchar(10) NULL,
    [Other6] nchar(10) NULL,
    [Other7] nchar(10) NULL,
    [Cost_Of_Raw_Mat] nchar(10) NULL,
    [Appraisal_Valuation_Details] nchar(10) NULL,
    [Purpose_For_Valuation_Remarks] nchar(10) NULL,
    [Total_Carats] nchar(10) NULL,
    [Labor_Selling] nchar(10) NULL,
    [Overall_Selling] nchar(10) NULL,
    [Stones_Selling] nchar(10) NULL,
    [T_Selling] nchar(10) NULL,
    [Total_Stones] nchar(10) NULL,
    [Total_Services] nchar(10) NULL,
    [Image1] nchar(10) NULL,
    [Technical_Image] nchar(10) NULL,
    [Total_Cost] nchar(10) NULL,
    [Total_Qty] nchar(10) NULL,
    [Shopify_Icon] nchar(10) NULL,
    [Fixed_Cost_Price] nchar(10) NULL,
    [Fixed_Selling_Price] nchar(10) NULL,
    [Stone_Other_Details] nchar(10) NULL,
    [Gold] nchar(10) NULL,
    [Hide_Weight_Gold_On_Label] nchar(10) NULL,
    [Hide_Price_On_Label] nchar(10) NULL,
    [Print_Data_Sheet] nchar(10) NULL,
    [Label_Template2] nchar(10) NULL
)
GO
CREATE TABLE [dbo].[VELTENIX_Layout_Config] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Template_Name] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Last_Modified] datetime NULL,
    [Created_By] nvarchar(50) NULL,
    [Modified_By] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] char(10) NULL,
    [Bts_CB_Font] nvarchar(50) NULL,
    [Bts_CB_Bold] char(10) NULL,
    [Bts_CB_Italic] char(10) NULL,
    [Bts_CB_Font_Size] char(10) NULL,
    [Bts_CB_ForeColor] nvarchar(50) NULL,
    [Bts_CB_BackColor] nvarchar(50) NULL,
    [L_RB_Font] nvarchar(50) NULL,
    [L_RB_Bold] char(10) NULL,
    [L_RB_Italic] char(10) NULL,
    [L_RB_Font_Size] char(10) NULL,
    [L_RB_ForeColor] nvarchar(50) NULL,
    [L_RB_BackColor] nvarchar(50) NULL,
    [T_Font] nvarchar(50) NULL,
    [T_Bold] char(10) NULL,
    [T_Italic] char(10) NULL,
    [T_Font_Size] char(10) NULL,
    [T_ForeColor] nvarchar(50) NULL,
    [T_BackColor] nvarchar(50) NULL,
    [M_Font] nvarchar(50) NULL,
    [M_Bold] char(10) NULL,
    [M_Italic] char(10) NULL,
    [M_Font_Size] char(10) NULL,
    [M_ForeColor] nvarchar(50) NULL,
    [M_BackColor] nvarchar(50) NULL,
    [Frm_BackColor] nvarchar(50) NULL,
    [Bts_CB_Mouse_Over_Back_Color] nvarchar(50) NULL
)
GO
-- Warehouse: named only in a cross join of Frm_Shopfiy_Fetch_Orders' variant look-up; one column, so the query's
-- id and delete_Flag stay those of Shopify_Additional_Variants.
CREATE TABLE [dbo].[Warehouse] (
    [Warehouse] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Warehouse_Fund_Statement] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Remarks] nvarchar(max) NULL,
    [WH_ID] numeric(18,0) NULL,
    [Name] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Source] nvarchar(50) NULL,
    [Action] nvarchar(500) NULL,
    [Account] nvarchar(max) NULL,
    [Notes] nvarchar(550) NULL,
    [Priority] nvarchar(max) NULL,
    [Employee] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Wholesale_Details] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Warehouse] nvarchar(50) NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [WS_ID] numeric(18,2) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Weight_995] numeric(18,2) NULL,
    [Labor] nchar(10) NULL,
    [Total_Labor] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Delete_Date] datetime NULL,
    [Delete_User] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Transaction_Type] nvarchar(50) NULL,
    [Gold_Factor] numeric(18,2) NULL,
    [loss] numeric(18,2) NULL,
    [Carat] decimal(18,2) NULL,
    [Unit_Price] decimal(18,2) NULL,
    [Alloy_Type] nvarchar(50) NULL,
    [Alloy_Weight] numeric(18,2) NULL,
    [Alloy_Price] numeric(18,2) NULL,
    [Weight_995_Silver] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Wholesale_Main] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Operation_Day] datetime NULL,
    [Operation_Day_Order_ID] numeric(18,2) NULL,
    [Shift_ID] numeric(18,0) NULL,
    [Counter] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [C_ID] numeric(18,0) NULL,
    [Total_Labor] numeric(18,2) NULL,
    [Total_Weight] numeric(18,2) NULL,
    [Delete_Flag] nchar(10) NULL,
    [Modified_By] nvarchar(50) NULL,
    [warehouse] nvarchar(50) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_Before_Gold] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Balance_After_Gold] numeric(18,2) NULL,
    [Balance_Before_Silver] numeric(18,2) NULL,
    [Balance_After_Silver] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[XML_WRITER_CONFIG] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Directory] nvarchar(50) NULL,
    [MOF] nvarchar(50) NULL,
    [INV_PREFIX] nvarchar(50) NULL,
    [FTP_URL] nvarchar(50) NULL,
    [FTP_USERNAME] nvarchar(50) NULL,
    [FTP_PASSWORD] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Adjustment] (
    [A_ID] numeric(18,0) NULL,
    [Credit] nvarchar(max) NULL,
    [Date_From] datetime NULL,
    [Date_To] datetime NULL,
    [Debit] nvarchar(max) NULL,
    [Entry_Date] datetime NULL,
    [Reason] nvarchar(max) NULL,
    [Type] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Barcode] (
    [Loss] nvarchar(50) NULL,
    [G_Weight] nvarchar(50) NULL,
    [Weight_Diamond] nvarchar(50) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [External_URL] nvarchar(max) NULL,
    [Type] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Barcode] nvarchar(50) NULL,
    [Price] nvarchar(50) NULL,
    [Weight_Gold] nvarchar(50) NULL,
    [Line1] nvarchar(max) NULL,
    [Line2] nvarchar(max) NULL,
    [Line3] nvarchar(max) NULL,
    [Line4] nvarchar(max) NULL,
    [Line5] nvarchar(max) NULL,
    [Line6] nvarchar(max) NULL,
    [Set_Pieces] nvarchar(max) NULL,
    [Weight_Colored_Stone] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Remarks] nvarchar(500) NULL,
    [Size] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Line7] nvarchar(50) NULL,
    [Virtual_Cost_Price] numeric(18,2) NULL,
    [Collection] nvarchar(50) NULL,
    [Origin] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL,
    [Line8] nvarchar(max) NULL,
    [Line9] nvarchar(max) NULL,
    [Line10] nvarchar(max) NULL,
    [Total_Diamond_Weight] nvarchar(max) NULL,
    [Encoded_Barcode] nvarchar(50) NULL,
    [Overallcost] numeric(18,2) NULL,
    [OverallSelling] numeric(18,2) NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Price_Per_Gram] numeric(18,2) NULL,
    [WS_Price] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Barcode_Return] (
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Weight_Gold] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Bulk_SMS] (
    [Total] numeric(18,2) NULL,
    [Bulk_ID] numeric(18,0) NULL,
    [Trasaction_Date] datetime NULL,
    [Sender_ID] nvarchar(50) NULL,
    [Mobile_Number] nvarchar(max) NULL,
    [SMS_Body] nvarchar(500) NULL,
    [Response_Code] nvarchar(max) NULL,
    [Status] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Certificate] (
    [Counter] nvarchar(50) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Barcode] nvarchar(50) NULL,
    [Name] nvarchar(50) NULL,
    [Mobile] nvarchar(50) NULL,
    [Date] datetime NULL,
    [Price] nvarchar(max) NULL,
    [Description] nvarchar(max) NULL,
    [Certificate_Text] nvarchar(max) NULL,
    [Image] nvarchar(max) NULL,
    [Prefix] nvarchar(50) NULL,
    [Carat] numeric(18,2) NULL,
    [Cut] nvarchar(50) NULL,
    [Stones_Qty] numeric(18,2) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Stone_Size] nvarchar(max) NULL,
    [Image_DB] image NULL,
    [Address] nvarchar(2000) NULL,
    [Ingredients] nvarchar(max) NULL,
    [Ingredients2] nvarchar(max) NULL,
    [Appraisal_Details] nvarchar(max) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Appraisal_Remarks] nvarchar(max) NULL,
    [Email] nvarchar(50) NULL,
    [G_Tagged_Weight_Gold] numeric(18,2) NULL,
    [Total_Carat] numeric(18,2) NULL,
    [Collection] nvarchar(50) NULL,
    [Category] nvarchar(50) NULL,
    [Employee] nvarchar(50) NULL,
    [Sales_Source] nvarchar(50) NULL,
    [Invoice_Remarks] nvarchar(max) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [Price_Text] nvarchar(max) NULL,
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Z_Certificate_Details] (
    [Counter] nvarchar(50) NULL,
    [Carat] numeric(18,2) NULL,
    [Cut] nvarchar(50) NULL,
    [Clarity] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stones] nvarchar(50) NULL,
    [Stone_Type] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(150) NULL,
    [Details] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Client_PV] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [dbo].[Z_Clients] (
    [Client_ID] nvarchar(50) NULL,
    [Name] nvarchar(max) NULL,
    [Account_Balance] nvarchar(50) NULL,
    [Account_Balance_Gold] nvarchar(50) NULL,
    [Mobile] nvarchar(50) NULL,
    [Email] nvarchar(50) NULL,
    [Active_Date] datetime NULL,
    [Total] nvarchar(50) NULL,
    [Address] nvarchar(max) NULL,
    [Total_Gold] nvarchar(50) NULL,
    [Last_Payment_Date] datetime NULL,
    [Last_Transaction_Date] datetime NULL,
    [Last_Payment_Amount] numeric(18,2) NULL,
    [Last_Sales_Date] datetime NULL,
    [Reference] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Daily_Transactions] (
    [Operation_Day_From] nvarchar(max) NULL,
    [Operation_Day_To] nvarchar(max) NULL,
    [Sold_Weight_18k] numeric(18,2) NULL,
    [Sold_Weight_995] numeric(18,2) NULL,
    [Total_Sales] numeric(18,2) NULL,
    [Total_Collected] numeric(18,2) NULL,
    [Total_Credit] numeric(18,2) NULL,
    [Buy_Gold_18K] numeric(18,2) NULL,
    [Buy_Gold995] numeric(18,2) NULL,
    [Buy_Gold_Money] numeric(18,2) NULL,
    [Expenses] nvarchar(max) NULL,
    [Operation_Day] datetime NULL
)
GO
CREATE TABLE [dbo].[Z_Expense] (
    [Remarks] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Expenses] (
    [Supplier] nvarchar(max) NULL,
    [E_ID] numeric(18,2) NULL,
    [Date] datetime NULL,
    [Amount] numeric(18,2) NULL,
    [Gold_Amount] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL,
    [Date_From] datetime NULL,
    [Date_To] datetime NULL,
    [Total] numeric(18,2) NULL,
    [Total_Grams] numeric(18,2) NULL,
    [Expense_Type] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Inventory] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [MD_Carat] nvarchar(max) NULL,
    [Barcode] nvarchar(50) NULL,
    [Barcode1] nvarchar(max) NULL,
    [Category] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Inventory_Type] nvarchar(50) NULL,
    [Item_Type] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Details] nvarchar(max) NULL,
    [Equivalent_18K] nvarchar(max) NULL,
    [Equivalent_952] nvarchar(max) NULL,
    [Total_Labor] numeric(18,2) NULL,
    [Total_Stones] nchar(10) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Selling_Price] numeric(18,2) NULL,
    [Specs] nvarchar(max) NULL,
    [Equivalent_Platinum] numeric(18,2) NULL,
    [T_18K] nvarchar(max) NULL,
    [T_952] nvarchar(max) NULL,
    [T_Labor] nvarchar(max) NULL,
    [T_Stones] nvarchar(max) NULL,
    [T_Cost] nvarchar(max) NULL,
    [T_Qty] nvarchar(max) NULL,
    [Image] nvarchar(max) NULL,
    [Image_DB2] image NULL,
    [Image_Loc] nvarchar(max) NULL,
    [Tag_Details] nvarchar(max) NULL,
    [Image_DB] image NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Selling_Price_WS] numeric(18,2) NULL,
    [Gross_Weight] numeric(18,2) NULL,
    [Collection] nvarchar(50) NULL,
    [Covnerted_Price] numeric(18,2) NULL,
    [Covnerted_WS_Price] numeric(18,2) NULL,
    [External_Ref_Number] nvarchar(50) NULL,
    [G_Tagged_Weight_Gold] nvarchar(50) NULL,
    [Name] nvarchar(250) NULL
)
GO
CREATE TABLE [dbo].[Z_Invoice] (
    [Balance_USD] numeric(18,2) NULL,
    [Balance_Gold] numeric(18,2) NULL,
    [MOF] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Invoice_Id] numeric(18,2) NULL,
    [Total] numeric(18,2) NULL,
    [Total_Equiv] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Client_Name] nvarchar(max) NULL,
    [Phone] nvarchar(max) NULL,
    [address] nvarchar(max) NULL,
    [Invoice_Text] nvarchar(max) NULL,
    [Invoice_Text1] nvarchar(max) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Total_LBP] nvarchar(max) NULL,
    [Discount] nvarchar(50) NULL,
    [I_ID] numeric(18,0) NULL,
    [Invoice_txt] nvarchar(max) NULL,
    [Name] nvarchar(50) NULL,
    [Total_USD] numeric(18,2) NULL,
    [Gold_Ounce] nvarchar(50) NULL,
    [Total_Tax] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL,
    [Invoice_Remarks] nvarchar(max) NULL,
    [Payment_Method] nvarchar(50) NULL,
    [Client_Balance] nvarchar(50) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [Balance] numeric(18,2) NULL,
    [Total_Tax_Equivalent] numeric(18,2) NULL,
    [VAT_Exchange_Rate] numeric(18,2) NULL,
    [VAT_Equivalent] numeric(18,2) NULL,
    [Invoice_Number_Barcode] nvarchar(50) NULL,
    [Balance_Before] numeric(18,2) NULL,
    [Balance_Before_Gold] numeric(18,2) NULL,
    [Balance_After] numeric(18,2) NULL,
    [Balance_After_Gold] numeric(18,2) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Invoice_Details] (
    [Category] nvarchar(50) NULL,
    [Location] nvarchar(50) NULL,
    [Counter] nvarchar(50) NULL,
    [Image] nvarchar(max) NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Weight_Gold] numeric(18,2) NULL,
    [Weight_Diamond_A] numeric(18,3) NULL,
    [Weight_Diamond_B] numeric(18,3) NULL,
    [Weight_SO] numeric(18,2) NULL,
    [Weight_String] nvarchar(max) NULL,
    [Unit_Price] decimal(18,2) NULL,
    [Unit_Price_Equiv] numeric(18,2) NULL,
    [Final_Price_Equiv] numeric(18,2) NULL,
    [VAT_Percentage] numeric(18,2) NULL,
    [VAT_Amount] numeric(18,2) NULL,
    [Image_DB] image NULL,
    [Employee] nvarchar(50) NULL,
    [Barcode2] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Remarks] nvarchar(max) NULL,
    [Clarity] nvarchar(50) NULL,
    [Stone_Color] nvarchar(50) NULL,
    [Cut] nvarchar(50) NULL,
    [Certificate_Type] nvarchar(50) NULL,
    [Certificate_Number] nvarchar(50) NULL,
    [Dimensions] nvarchar(50) NULL,
    [Weight_995] numeric(18,2) NULL,
    [G_Tagged_Weight_Gold] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Size] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Item_Details_Sheet] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Category] nvarchar(50) NULL,
    [Collection] nvarchar(50) NULL,
    [Color] nvarchar(50) NULL,
    [Size] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Warehouse] nvarchar(50) NULL,
    [Appraisal_Details] nvarchar(max) NULL,
    [Remarks] nvarchar(max) NULL,
    [External_Reference] nvarchar(50) NULL,
    [External_URL] nvarchar(max) NULL,
    [Gold_Import_Reference] nvarchar(50) NULL,
    [Gross_Weight] numeric(18,2) NULL,
    [Weight] numeric(18,2) NULL,
    [Loss] numeric(18,2) NULL,
    [Cost_Gold] numeric(18,2) NULL,
    [Overall_Cost] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Margin_Profit] numeric(18,2) NULL,
    [Total_Selling] numeric(18,2) NULL,
    [WS_Total_Cost] numeric(18,2) NULL,
    [WS_Total_Selling] numeric(18,2) NULL,
    [Total_Carat] numeric(18,2) NULL,
    [Carat] nvarchar(50) NULL,
    [Stock_Type] nvarchar(50) NULL,
    [Stone_Imported_Barcode] nvarchar(50) NULL,
    [Stones_Specs] nvarchar(max) NULL,
    [Service_Type] nvarchar(max) NULL,
    [Service_Unit_Cost] nvarchar(50) NULL,
    [Service_Qty] nvarchar(50) NULL,
    [Service_Cost] numeric(18,2) NULL,
    [Service_Notes] nvarchar(max) NULL,
    [Image_DB] image NULL,
    [QR_Code] image NULL,
    [Appraisal_Remarks] nvarchar(max) NULL,
    [Service_Selling_Carat] numeric(18,2) NULL,
    [Service_Selling_Price] numeric(18,2) NULL,
    [Gold995] numeric(18,2) NULL,
    [OverallSelling] numeric(18,2) NULL,
    [Image_DB2] image NULL,
    [T_Total_Cost_before_Margin] numeric(18,2) NULL,
    [T_Total_Cost_Margin_Increase] numeric(18,2) NULL,
    [G_Tagged_Weight] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Z_MO] (
    [Entry_Date] datetime NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Name] nvarchar(50) NULL,
    [Mobile] nvarchar(50) NULL,
    [Address] nvarchar(1000) NULL,
    [Product] nvarchar(50) NULL,
    [Description] nvarchar(550) NULL,
    [Price] numeric(18,2) NULL,
    [Total_Price] nvarchar(50) NULL,
    [Type] nvarchar(50) NULL,
    [C_ID] nvarchar(50) NULL,
    [R_ID] nvarchar(50) NULL,
    [Serial_Number] nvarchar(50) NULL,
    [Weight] numeric(18,2) NULL,
    [Warehouse] nvarchar(50) NULL,
    [User_Name] nvarchar(50) NULL,
    [Image_QR_Code] image NULL,
    [Balance_AFter] numeric(18,2) NULL,
    [Balance_AFter_Gold] numeric(18,2) NULL,
    [Repair_image] image NULL,
    [Delivery_Date] nvarchar(50) NULL,
    [Order_Remarks] nvarchar(max) NULL,
    [Service_Type] nvarchar(50) NULL,
    [Deposit] numeric(18,2) NULL,
    [Remaining] numeric(18,2) NULL,
    [Instagram] nvarchar(50) NULL,
    [Reference] nvarchar(50) NULL,
    [Job_Description] nvarchar(max) NULL,
    [Job_Charge] numeric(18,2) NULL,
    [External_Ref_number] nvarchar(50) NULL,
    [Category] nvarchar(50) NULL,
    [Product_Name] nvarchar(max) NULL,
    [Product_Weight] numeric(18,2) NULL,
    [Resource] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Polish] (
    [R_ID] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [O_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Client] nvarchar(300) NULL,
    [Entry_Date] datetime NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Balance] numeric(18,2) NULL,
    [Vat_Percentage] numeric(18,2) NULL,
    [VAT_Amount] numeric(18,2) NULL,
    [Total_VAT_Amount] numeric(18,2) NULL,
    [Total_TTC] numeric(18,2) NULL,
    [MOF] nvarchar(50) NULL,
    [Total_After_VAT] numeric(18,2) NULL,
    [Address] nvarchar(500) NULL
)
GO
CREATE TABLE [dbo].[Z_Polish_Pending_Order] (
    [C_ID] numeric(18,0) NULL,
    [Client] nvarchar(300) NULL,
    [Entry_Date] datetime NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Remarks] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Print_Funds_Transfer] (
    [Source] nvarchar(50) NULL,
    [Target] nvarchar(50) NULL,
    [Amount_18] numeric(18,2) NULL,
    [Amount_995] numeric(18,2) NULL,
    [Notes] nvarchar(250) NULL
)
GO
CREATE TABLE [dbo].[Z_Receipt] (
    [Address] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Total] numeric(18,2) NULL,
    [I_ID] numeric(18,0) NULL,
    [Client] nvarchar(300) NULL,
    [Total_LBP] nvarchar(max) NULL,
    [Invoice_Txt] nvarchar(max) NULL,
    [Value_Date] datetime NULL,
    [Invoice_Id] numeric(18,2) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Client_Name] nvarchar(max) NULL,
    [MOF] nvarchar(50) NULL,
    [Phone] nvarchar(max) NULL,
    [Balance_USD] numeric(18,2) NULL,
    [Balance_Gold] numeric(18,2) NULL,
    [Employee] nvarchar(50) NULL,
    [Source] nvarchar(50) NULL,
    [Warehouse] nvarchar(50) NULL,
    [Mobile] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Receipt_Details] (
    [Type_Stone] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Item_Discount] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Type] nvarchar(50) NULL,
    [Image_DB] image NULL
)
GO
CREATE TABLE [dbo].[Z_Receipt_Details_Manager] (
    [Counter] nvarchar(50) NULL,
    [Amount_USD] numeric(18,2) NULL,
    [Amount_LBP] numeric(18,2) NULL,
    [Amount_Gold] numeric(18,2) NULL,
    [Rate] numeric(18,2) NULL,
    [Total_Amount] numeric(18,2) NULL,
    [Payment_Type] nvarchar(50) NULL,
    [Bank] nvarchar(max) NULL,
    [Cheque_Number] nvarchar(max) NULL,
    [Cash_Date] nvarchar(max) NULL,
    [Account] nvarchar(max) NULL,
    [Credit_Card_Type] nvarchar(max) NULL,
    [Description] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Receipt_Manager] (
    [Remarks] nvarchar(max) NULL,
    [Counter] nvarchar(50) NULL,
    [Entry_Date] datetime NULL,
    [Value_Date] datetime NULL,
    [RV_id] numeric(18,2) NULL,
    [Total_USD] numeric(18,2) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Name] nvarchar(50) NULL,
    [Invoice_txt] nvarchar(500) NULL,
    [Phone] nvarchar(max) NULL,
    [Address] nvarchar(500) NULL,
    [Balance_USD] numeric(18,2) NULL,
    [Balance_Gold] numeric(18,2) NULL,
    [Employee] nvarchar(50) NULL,
    [PV_id] numeric(18,2) NULL,
    [S_ID] numeric(18,0) NULL,
    [MOF] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Sales_Report] (
    [Date_From] datetime NULL,
    [Date_To] datetime NULL,
    [Total_Sales] numeric(18,2) NULL,
    [Total_Cost] numeric(18,2) NULL,
    [Revenue] numeric(18,2) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [Total_QTY] nchar(10) NULL,
    [Name] nvarchar(50) NULL,
    [I_ID] numeric(18,0) NULL,
    [Date] datetime NULL,
    [Barcode] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL,
    [Qty] numeric(18,2) NULL,
    [Final_Price] numeric(18,2) NULL,
    [Type] nvarchar(50) NULL,
    [Filter] nvarchar(50) NULL,
    [Image_DB] image NULL,
    [Cost_Price] numeric(18,2) NULL,
    [Details] nvarchar(max) NULL,
    [Money_Price] numeric(18,2) NULL,
    [Gold_Ounce] numeric(18,2) NULL,
    [Gold18K] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Z_Setting_Invoice] (
    [O_ID] numeric(18,0) NULL,
    [Description] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [Stone_Price] nvarchar(50) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Qty] numeric(18,2) NULL,
    [C_ID] numeric(18,0) NULL,
    [Client] nvarchar(300) NULL,
    [Entry_Date] datetime NULL,
    [Subtotal] nvarchar(50) NULL,
    [Discount] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Balance] numeric(18,2) NULL,
    [R_ID] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[Z_Setting_Orders] (
    [Z_O_ID] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Z_Order_Item_ID] nvarchar(50) NULL,
    [Order_Item_ID] numeric(18,0) NULL,
    [Entry_Date] datetime NULL,
    [Employee] nvarchar(50) NULL,
    [Description] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Special_Order_Invoice] (
    [ID] numeric(18,0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] datetime NULL,
    [I_ID] numeric(18,0) NULL,
    [C_ID] numeric(18,0) NULL,
    [Client_Name] nvarchar(max) NULL,
    [Ref_Number] nvarchar(50) NULL,
    [Qty] numeric(18,2) NULL,
    [Description] nvarchar(max) NULL,
    [Balance_USD] numeric(18,2) NULL,
    [Balance_Gold] numeric(18,2) NULL,
    [Total_USD] numeric(18,2) NULL,
    [Total_Gold] numeric(18,2) NULL,
    [T_G_18K] nvarchar(max) NULL,
    [T_G_24K] nvarchar(max) NULL,
    [T_G_Labor] numeric(18,2) NULL,
    [T_G_Total] numeric(18,2) NULL,
    [T_D_CT] nvarchar(max) NULL,
    [T_D_Price] numeric(18,2) NULL,
    [T_D_Stones] numeric(18,2) NULL,
    [T_D_Setting] numeric(18,2) NULL,
    [T_D_Total] numeric(18,2) NULL,
    [T_BD_CT] nvarchar(max) NULL,
    [T_BD_Price] numeric(18,2) NULL,
    [T_BD_Stones] numeric(18,2) NULL,
    [T_BD_Setting] numeric(18,2) NULL,
    [T_BD_Total] numeric(18,2) NULL,
    [T_CS_CT] nvarchar(max) NULL,
    [T_CS_Price] numeric(18,2) NULL,
    [T_CS_Stones] numeric(18,2) NULL,
    [T_CS_Setting] numeric(18,2) NULL,
    [T_CS_Total] numeric(18,2) NULL,
    [T_O_Pearl] numeric(18,2) NULL,
    [T_O_Matrix] numeric(18,2) NULL,
    [T_O_Other1] numeric(18,2) NULL,
    [T_O_Other2] numeric(18,2) NULL,
    [Address] nvarchar(max) NULL,
    [Client] nvarchar(300) NULL,
    [Discount] nvarchar(50) NULL,
    [Extra_Labor] numeric(18,2) NULL,
    [Invoice_Txt] nvarchar(max) NULL,
    [Labor] nchar(10) NULL,
    [Line1] nvarchar(max) NULL,
    [Line2] nvarchar(max) NULL,
    [Line3] nvarchar(max) NULL,
    [MOF] nvarchar(50) NULL,
    [O_ID] numeric(18,0) NULL,
    [Phone] nvarchar(max) NULL,
    [Price] numeric(18,2) NULL,
    [R_ID] nvarchar(50) NULL,
    [Subtotal] nvarchar(50) NULL,
    [Total] numeric(18,2) NULL,
    [Total_Gold1] numeric(18,2) NULL,
    [Total_LBP] nvarchar(max) NULL,
    [Total_Price] numeric(18,2) NULL,
    [Weight_Diamond] numeric(18,2) NULL,
    [Weight_Gold] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Z_Statement] (
    [Client_ID] nvarchar(50) NULL,
    [Company] nvarchar(50) NULL,
    [NAME] nvarchar(100) NULL,
    [Account_Balance] nvarchar(50) NULL,
    [Account_Balance_Gold] nvarchar(50) NULL,
    [Balance] nvarchar(50) NULL,
    [Balance_G] nvarchar(50) NULL,
    [Date_From] datetime NULL,
    [Date_To] datetime NULL,
    [C_ID] nvarchar(50) NULL,
    [R_ID] nvarchar(50) NULL,
    [Brought_Forward] nvarchar(50) NULL,
    [remarks] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Statement_Details] (
    [Entry_Date] datetime NULL,
    [INV_REC] nvarchar(250) NULL,
    [Debit] nvarchar(max) NULL,
    [Credit] nvarchar(max) NULL,
    [Balance_Before] nvarchar(max) NULL,
    [Balance_After] nvarchar(max) NULL,
    [Debit_G] nvarchar(max) NULL,
    [Credit_G] nvarchar(max) NULL,
    [balance_before_G] nvarchar(max) NULL,
    [Balance_after_G] nvarchar(max) NULL,
    [Notes] nvarchar(250) NULL,
    [Source] nvarchar(50) NULL,
    [Designation] nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[Z_Stats_Sales] (
    [Month] nvarchar(max) NULL,
    [Total] numeric(18,2) NULL
)
GO
CREATE TABLE [dbo].[Z_Stats_Top_Clients] (
    [Client] nvarchar(300) NULL,
    [Total] numeric(18,2) NULL
)
GO
INSERT INTO [dbo].[Barcode_Template] ([Tag_Width], [Tag_Height], [Tag_Gap], [Line1_X], [Line1_Y], [Line1_Size], [Line2_X], [Line2_Y], [Line2_Size], [Line3_X], [Line3_Y], [Line3_Size], [Line4_X], [Line4_Y], [Line4_Size], [Line5_X], [Line5_Y], [Line5_Size], [Line6_X], [Line6_Y], [Line6_Size], [Barcode_X], [Barcode_Y], [QRCode_X], [QRCode_Y]) VALUES ('76', '12', '3', '600', '90', '1', '600', '74', '1', '600', '58', '1', '600', '42', '1', '600', '26', '1', '290', '40', '1', '290', '90', '380', '90')
GO
SET IDENTITY_INSERT [dbo].[Client_Payment_Ref_Number] ON
INSERT INTO [dbo].[Client_Payment_Ref_Number] ([ID], [Dummy_Field]) VALUES (101, '')
SET IDENTITY_INSERT [dbo].[Client_Payment_Ref_Number] OFF
GO
INSERT INTO [dbo].[Daily_Transactions_Stock_Value] ([Stock_Value], [Last_Modified]) VALUES (0, '2025-01-01 00:00:00')
GO
SET IDENTITY_INSERT [dbo].[DB_Version] ON
INSERT INTO [dbo].[DB_Version] ([ID], [Entry_Date], [DB_Version], [HF_ID]) VALUES (1, '2025-01-01 00:00:00', '6.1.7.3', 252)
SET IDENTITY_INSERT [dbo].[DB_Version] OFF
GO
INSERT INTO [dbo].[Display] ([Line1], [Line2], [Line3]) VALUES ('SyriLix', '', '')
GO
SET IDENTITY_INSERT [dbo].[Exchange_Rates] ON
INSERT INTO [dbo].[Exchange_Rates] ([ID], [Ounce], [LBP_Rate_Sell], [LBP_Rate_Buy], [EUR_Rate_Sell], [EUR_Rate_Buy], [Gold_Buying_9K], [Gold_Buying_18K], [Gold_Buying_21K], [Gold_Buying_14K], [Gold_Buying_24K], [Gold_Buying_22K], [Gold_Buying_9K_Real], [Gold_Buying_18K_Real], [Gold_Buying_21K_Real], [Gold_Buying_14K_Real], [Gold_Buying_24K_Real], [Gold_Buying_22K_Real], [Gold_Selling_9K], [Gold_Selling_18K], [Gold_Selling_21K], [Gold_Selling_14K], [Gold_Selling_24K], [Gold_Selling_22K], [Silver_925_Buying], [Silver_925_Selling], [Silver_Ounce], [Platinum_Ounce], [Platinum_Buying], [Platinum_Selling]) VALUES (1, 2000, 1, 1, 1, 1, 24.11, 48.22, 56.26, 37.51, 64.3, 58.94, 24.11, 48.22, 56.26, 37.51, 64.3, 58.94, 24.11, 48.22, 56.26, 37.51, 64.3, 58.94, 0.74, 0.74, '25', 1000, 32.15, 32.15)
SET IDENTITY_INSERT [dbo].[Exchange_Rates] OFF
GO
INSERT INTO [dbo].[Funds] ([Safe_Usd], [Safe_Gold_18K], [Safe_Gold_21K], [Safe_Gold_14K], [Safe_Gold_24K], [Safe_Gold_22K], [Safe_Gold_995], [Cashier_Usd], [Safe_Cheques], [Cashier_Cheques], [Safe_Secondary]) VALUES (0, 0, 0, 0, 0, 0, 0, 0, '0', '0', 0)
GO
SET IDENTITY_INSERT [dbo].[Expense_Payment_Ref_Number] ON
INSERT INTO [dbo].[Expense_Payment_Ref_Number] ([ID], [Dummy_Field]) VALUES (101, '')
SET IDENTITY_INSERT [dbo].[Expense_Payment_Ref_Number] OFF
GO
INSERT INTO [dbo].[License] ([Barcode_Label_Return], [Counter], [Default_Warehouse], [Name], [Dynamic_Warehouse], [Simplified_Inventory_View], [Enable_Inventory_Update_Delete], [RV_XML_Writer], [Install_Update], [Barcode_Prefix], [Print_Receipt_Voucher], [Print_Payment_Voucher], [Auto_Download_Images], [Download_Images_Grouped_By_Category], [Sync_Website_Qty], [Online_Order_Notification], [Sync_Website_Price], [Automatic_idle_Logout], [Crystal_Report_Directory], [Export_CSV_Directory], [Manufacturing_Order_Directory], [Monture_Directory], [PO_Directory], [Polish_Image_Directory], [Production_Order_Directory], [Repair_Order_Directory], [Settings_Image_Directory], [Special_Order_Directory], [Stock_Directory], [Stones_Directory], [User_Directory]) VALUES ('', '1', 'MAIN', 'SyriLix', '0', '0', '1', '0', '1', 'SY', '1', '1', '0', '0', '0', 0, '0', '0', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/')
GO
INSERT INTO [dbo].[Logo] ([Logo_Small]) VALUES ('')
GO
INSERT INTO [dbo].[Operation_Day] ([Operation_Day], [Status], [order_id]) VALUES ('2025-01-01 00:00:00', '0', 1)
GO
SET IDENTITY_INSERT [dbo].[Production_Ref_Number] ON
INSERT INTO [dbo].[Production_Ref_Number] ([ID], [Dummy_Field]) VALUES (101, '')
SET IDENTITY_INSERT [dbo].[Production_Ref_Number] OFF
GO
SET IDENTITY_INSERT [dbo].[Profile_Access_Details] ON
INSERT INTO [dbo].[Profile_Access_Details] ([ID], [P_ID], [Tools], [Tools_Inventory_Reception], [Tools_Inventory_Report], [Tools_Inventory_Reprint], [Tools_Exchange_Rates], [Setup], [ACCT_Bank_Accounts], [ACCT_Warehouses], [Daily_Management], [Operations], [Op_Inventory_Management], [Op_Inventory_Transfer], [Op_Inventory_Reception], [OP_Sales], [OP_Exceed_Allowed_Discount], [OP_Consignment], [Op_Consignment_Actions], [Op_Expenses], [Op_Clients], [OP_Clients_PV], [Op_Supplier], [OP_Adjustments], [OP_Inventory_Validation], [OP_Payroll], [OP_Repair_Price_Update], [Op_Quotation], [Gen_User_Maintenance], [Gen_Update_Warehouse], [Gen_Adjustment_Flag], [Gen_Show_Cost_Price], [Gen_Bulk_Features], [Gen_Software_Update], [Gen_SMS], [Reports], [Rep_Clients], [Rep_Suppliers], [Rep_Expenses], [Rep_Funds], [Rep_Inventory], [Rep_Inventory_Audit_Log], [Rep_Management_Reports], [Rep_Dashboard], [Rep_Date_Range_Access], [Gen_Print_Catalog], [Gen_Switch_Counters], [ACCT_Accounts_Menu], [OP_Production], [Gen_Block_Sales_Under_Cost], [Gen_Override_Gold_Weight_Validation], [Gen_Check_Status_Main_Screen], [Op_Repairs], [Op_Remodel], [Op_Gold_Purchase], [Op_Website], [Op_Appraisal], [Gen_Cash_RV_PV], [Tools_Gold_Purchase_Report], [Tools_Sales_Report], [Tools_Repairs_Report], [Tools_Funds_Report], [OP_Validation_Scan_Only], [OP_Accounts_Scan_Only], [OP_BackDated_Transaction], [OP_Inventory_Update_Delete], [Gen_Search_All_Warehouses]) VALUES (1, 1, 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'ON', 'ON', 'OFF', 'OFF', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'ON', 'OFF')
INSERT INTO [dbo].[Profile_Access_Details] ([ID], [P_ID], [Tools], [Tools_Inventory_Reception], [Tools_Inventory_Report], [Tools_Inventory_Reprint], [Tools_Exchange_Rates], [Setup], [ACCT_Bank_Accounts], [ACCT_Warehouses], [Daily_Management], [Operations], [Op_Inventory_Management], [Op_Inventory_Transfer], [Op_Inventory_Reception], [OP_Sales], [OP_Exceed_Allowed_Discount], [OP_Consignment], [Op_Consignment_Actions], [Op_Expenses], [Op_Clients], [OP_Clients_PV], [Op_Supplier], [OP_Adjustments], [OP_Inventory_Validation], [OP_Payroll], [OP_Repair_Price_Update], [Op_Quotation], [Gen_User_Maintenance], [Gen_Update_Warehouse], [Gen_Adjustment_Flag], [Gen_Show_Cost_Price], [Gen_Bulk_Features], [Gen_Software_Update], [Gen_SMS], [Reports], [Rep_Clients], [Rep_Suppliers], [Rep_Expenses], [Rep_Funds], [Rep_Inventory], [Rep_Inventory_Audit_Log], [Rep_Management_Reports], [Rep_Dashboard], [Rep_Date_Range_Access], [Gen_Print_Catalog], [Gen_Switch_Counters], [ACCT_Accounts_Menu], [OP_Production], [Gen_Block_Sales_Under_Cost], [Gen_Override_Gold_Weight_Validation], [Gen_Check_Status_Main_Screen], [Op_Repairs], [Op_Remodel], [Op_Gold_Purchase], [Op_Website], [Op_Appraisal], [Gen_Cash_RV_PV], [Tools_Gold_Purchase_Report], [Tools_Sales_Report], [Tools_Repairs_Report], [Tools_Funds_Report], [OP_Validation_Scan_Only], [OP_Accounts_Scan_Only], [OP_BackDated_Transaction], [OP_Inventory_Update_Delete], [Gen_Search_All_Warehouses]) VALUES (2, 2, 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'ON', 'ON', 'OFF', 'OFF', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'ON', 'OFF')
INSERT INTO [dbo].[Profile_Access_Details] ([ID], [P_ID], [Tools], [Tools_Inventory_Reception], [Tools_Inventory_Report], [Tools_Inventory_Reprint], [Tools_Exchange_Rates], [Setup], [ACCT_Bank_Accounts], [ACCT_Warehouses], [Daily_Management], [Operations], [Op_Inventory_Management], [Op_Inventory_Transfer], [Op_Inventory_Reception], [OP_Sales], [OP_Exceed_Allowed_Discount], [OP_Consignment], [Op_Consignment_Actions], [Op_Expenses], [Op_Clients], [OP_Clients_PV], [Op_Supplier], [OP_Adjustments], [OP_Inventory_Validation], [OP_Payroll], [OP_Repair_Price_Update], [Op_Quotation], [Gen_User_Maintenance], [Gen_Update_Warehouse], [Gen_Adjustment_Flag], [Gen_Show_Cost_Price], [Gen_Bulk_Features], [Gen_Software_Update], [Gen_SMS], [Reports], [Rep_Clients], [Rep_Suppliers], [Rep_Expenses], [Rep_Funds], [Rep_Inventory], [Rep_Inventory_Audit_Log], [Rep_Management_Reports], [Rep_Dashboard], [Rep_Date_Range_Access], [Gen_Print_Catalog], [Gen_Switch_Counters], [ACCT_Accounts_Menu], [OP_Production], [Gen_Block_Sales_Under_Cost], [Gen_Override_Gold_Weight_Validation], [Gen_Check_Status_Main_Screen], [Op_Repairs], [Op_Remodel], [Op_Gold_Purchase], [Op_Website], [Op_Appraisal], [Gen_Cash_RV_PV], [Tools_Gold_Purchase_Report], [Tools_Sales_Report], [Tools_Repairs_Report], [Tools_Funds_Report], [OP_Validation_Scan_Only], [OP_Accounts_Scan_Only], [OP_BackDated_Transaction], [OP_Inventory_Update_Delete], [Gen_Search_All_Warehouses]) VALUES (4, 3, 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'OFF', 'OFF', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'ON', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'ON', 'OFF', 'OFF', 'ON', 'ON', 'ON', 'OFF', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'ON', 'ON', 'OFF', 'OFF', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'ON', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF', 'OFF')
SET IDENTITY_INSERT [dbo].[Profile_Access_Details] OFF
GO
SET IDENTITY_INSERT [dbo].[Profiles] ON
INSERT INTO [dbo].[Profiles] ([ID], [Profile_Name]) VALUES (1, 'Admin')
INSERT INTO [dbo].[Profiles] ([ID], [Profile_Name]) VALUES (2, 'Stock')
INSERT INTO [dbo].[Profiles] ([ID], [Profile_Name]) VALUES (3, 'Sales')
SET IDENTITY_INSERT [dbo].[Profiles] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Balance_Filters] ON
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 1)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 2)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 3)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 4)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 5)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 6)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 7)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 8)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES (' ', 9)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES ('S', 10)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES ('g', 11)
INSERT INTO [dbo].[Setup_Balance_Filters] ([Filter], [ID]) VALUES ('N', 12)
SET IDENTITY_INSERT [dbo].[Setup_Balance_Filters] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Crystal_Reports] ON
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (1, 'Counter1', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (2, 'Counter2', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (3, 'Counter3', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (4, 'Counter4', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (5, 'Counter5', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (6, 'Counter6', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (7, 'Support', 'C:\Backoffice\Crystal_Reports\Dynamic_Reports\', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
INSERT INTO [dbo].[Setup_Crystal_Reports] ([ID], [Counter], [Location], [Invoice], [Certificate], [Certificate2], [Client_RV_995], [Client_RV], [Gift_Voucher], [Supplier_PV], [Client_PV], [Client_Details], [Expense_PV], [Inventory_Catalog], [Inventory_Catalog_Images], [Inventory_Catalog_WS], [Inventory_Catalog_NO_Price], [Inventory_Catalog_Customs], [Inventory_Catalog_Lite], [Inventory], [Gems_Inventory], [Gems_Catalog], [Clients], [Client_Statement], [Client_Statement_995], [Supplier_Statement], [Suppliers], [Consignment_Inventory], [Consignment], [PO_Gold], [PO_Gems], [PO_Diamonds], [WholeSale], [WholeSales_Detailed_Report], [Transfer_To_Branch], [Transfer_To_Branch_Gems], [Sales_Report], [Expense_Report], [Quotation], [Production_Order], [Gold_Purchase], [Return_Order], [Item_Data_Sheet], [Manufacturing_Giving_Slip], [MO], [SO], [Other_Accounts], [Payroll], [Services_Report], [Adjustments], [Funds_Statement], [Cash_Report], [Bank_History], [Polish_Report]) VALUES (8, '1', '/tmp/syrilix/', 'CR_Invoice.rpt', 'CR_Certificate.rpt', 'CR_Certificate2.rpt', 'CR_Client_RV_995.rpt', 'CR_Client_RV.rpt', 'CR_Gift_Voucher.rpt', 'CR_Supplier_PV.rpt', 'CR_Client_PV.rpt', 'CR_Client_Details.rpt', 'CR_Expense_PV.rpt', 'CR_Inventory_Catalog.rpt', 'CR_Inventory_Catalog_Images.rpt', 'CR_Inventory_Catalog_WS.rpt', 'CR_Inventory_Catalog_No_Price.rpt', 'CR_Inventory_Catalog_Customs.rpt', 'CR_Catalog_Lite.rpt', 'CR_Inventory.rpt', 'CR_Gems_Inventory.rpt', 'CR_Gems_Inventory_Catalog.rpt', 'CR_Clients.rpt', 'CR_Client_Statement.rpt', 'CR_Client_Statement_995.rpt', 'CR_Supplier_Statement.rpt', 'CR_Suppliers.rpt', 'CR_Consignment_Inventory.rpt', 'CR_Consignment.rpt', 'CR_PO_GOLD.rpt', 'CR_PO_Gems.rpt', 'CR_PO_Diamonds.rpt', 'CR_WholeSale.rpt', 'CR_WholeSales_Detailed_Report.rpt', 'CR_Transfer_Between_Branches.rpt', 'CR_Transfer_To_Branch_Gems.rpt', 'CR_Sales_Report.rpt', 'CR_Expenses.rpt', 'CR_Quotation.rpt', 'CR_Production_Order.rpt', 'CR_Gold_Purchase.rpt', 'CR_Sales_Return.rpt', 'CR_Item_Data_Sheet.rpt', 'CR_Manufacturing_Giving_Slip.rpt', 'CR_MO.rpt', 'CR_SO.rpt', 'CR_Other_Accounts.rpt', 'CR_Payroll.rpt', 'CR_Services_Report.rpt', 'CR_Adjustments.rpt', 'CR_Fund_Statement.rpt', 'CR_Cash_Report.rpt', 'CR_Bank_History.rpt', 'CR_Polish_Report.rpt')
SET IDENTITY_INSERT [dbo].[Setup_Crystal_Reports] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Description] ON
INSERT INTO [dbo].[Setup_Description] ([ID], [Description], [Selling_Price], [Delete_Flag], [Fore_Color], [Back_Color], [Cost_Price], [Link_Stock], [Barcode], [VAT_Percentage], [Dynamic_Pricing]) VALUES (0, ' ', 0, '1', '255,0,0,0', '255,255,255,255', 0, '0', '0', 0, '0')
SET IDENTITY_INSERT [dbo].[Setup_Description] OFF
GO
-- The services menus: two header rows of seven tabs (RT_HEADER, RT_HEADER_REPAIRS; their setup forms update row 1
-- and 2), each tab (Type = column + 7 x (row - 1)) with its ten button rows numbered (Type - 1) x 10 + 1 .. Type x 10,
-- every cell on the blank button 0 as the maintenance reset leaves them.
INSERT INTO [dbo].[RT_HEADER] ([Row]) VALUES (1), (2)
INSERT INTO [dbo].[RT_HEADER_REPAIRS] ([Row]) VALUES (1), (2)
GO
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '1', 1), ('0', '0', '0', '0', '0', '0', '1', 2), ('0', '0', '0', '0', '0', '0', '1', 3), ('0', '0', '0', '0', '0', '0', '1', 4), ('0', '0', '0', '0', '0', '0', '1', 5), ('0', '0', '0', '0', '0', '0', '1', 6), ('0', '0', '0', '0', '0', '0', '1', 7), ('0', '0', '0', '0', '0', '0', '1', 8), ('0', '0', '0', '0', '0', '0', '1', 9), ('0', '0', '0', '0', '0', '0', '1', 10)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '2', 11), ('0', '0', '0', '0', '0', '0', '2', 12), ('0', '0', '0', '0', '0', '0', '2', 13), ('0', '0', '0', '0', '0', '0', '2', 14), ('0', '0', '0', '0', '0', '0', '2', 15), ('0', '0', '0', '0', '0', '0', '2', 16), ('0', '0', '0', '0', '0', '0', '2', 17), ('0', '0', '0', '0', '0', '0', '2', 18), ('0', '0', '0', '0', '0', '0', '2', 19), ('0', '0', '0', '0', '0', '0', '2', 20)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '3', 21), ('0', '0', '0', '0', '0', '0', '3', 22), ('0', '0', '0', '0', '0', '0', '3', 23), ('0', '0', '0', '0', '0', '0', '3', 24), ('0', '0', '0', '0', '0', '0', '3', 25), ('0', '0', '0', '0', '0', '0', '3', 26), ('0', '0', '0', '0', '0', '0', '3', 27), ('0', '0', '0', '0', '0', '0', '3', 28), ('0', '0', '0', '0', '0', '0', '3', 29), ('0', '0', '0', '0', '0', '0', '3', 30)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '4', 31), ('0', '0', '0', '0', '0', '0', '4', 32), ('0', '0', '0', '0', '0', '0', '4', 33), ('0', '0', '0', '0', '0', '0', '4', 34), ('0', '0', '0', '0', '0', '0', '4', 35), ('0', '0', '0', '0', '0', '0', '4', 36), ('0', '0', '0', '0', '0', '0', '4', 37), ('0', '0', '0', '0', '0', '0', '4', 38), ('0', '0', '0', '0', '0', '0', '4', 39), ('0', '0', '0', '0', '0', '0', '4', 40)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '5', 41), ('0', '0', '0', '0', '0', '0', '5', 42), ('0', '0', '0', '0', '0', '0', '5', 43), ('0', '0', '0', '0', '0', '0', '5', 44), ('0', '0', '0', '0', '0', '0', '5', 45), ('0', '0', '0', '0', '0', '0', '5', 46), ('0', '0', '0', '0', '0', '0', '5', 47), ('0', '0', '0', '0', '0', '0', '5', 48), ('0', '0', '0', '0', '0', '0', '5', 49), ('0', '0', '0', '0', '0', '0', '5', 50)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '6', 51), ('0', '0', '0', '0', '0', '0', '6', 52), ('0', '0', '0', '0', '0', '0', '6', 53), ('0', '0', '0', '0', '0', '0', '6', 54), ('0', '0', '0', '0', '0', '0', '6', 55), ('0', '0', '0', '0', '0', '0', '6', 56), ('0', '0', '0', '0', '0', '0', '6', 57), ('0', '0', '0', '0', '0', '0', '6', 58), ('0', '0', '0', '0', '0', '0', '6', 59), ('0', '0', '0', '0', '0', '0', '6', 60)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '7', 61), ('0', '0', '0', '0', '0', '0', '7', 62), ('0', '0', '0', '0', '0', '0', '7', 63), ('0', '0', '0', '0', '0', '0', '7', 64), ('0', '0', '0', '0', '0', '0', '7', 65), ('0', '0', '0', '0', '0', '0', '7', 66), ('0', '0', '0', '0', '0', '0', '7', 67), ('0', '0', '0', '0', '0', '0', '7', 68), ('0', '0', '0', '0', '0', '0', '7', 69), ('0', '0', '0', '0', '0', '0', '7', 70)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '8', 71), ('0', '0', '0', '0', '0', '0', '8', 72), ('0', '0', '0', '0', '0', '0', '8', 73), ('0', '0', '0', '0', '0', '0', '8', 74), ('0', '0', '0', '0', '0', '0', '8', 75), ('0', '0', '0', '0', '0', '0', '8', 76), ('0', '0', '0', '0', '0', '0', '8', 77), ('0', '0', '0', '0', '0', '0', '8', 78), ('0', '0', '0', '0', '0', '0', '8', 79), ('0', '0', '0', '0', '0', '0', '8', 80)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '9', 81), ('0', '0', '0', '0', '0', '0', '9', 82), ('0', '0', '0', '0', '0', '0', '9', 83), ('0', '0', '0', '0', '0', '0', '9', 84), ('0', '0', '0', '0', '0', '0', '9', 85), ('0', '0', '0', '0', '0', '0', '9', 86), ('0', '0', '0', '0', '0', '0', '9', 87), ('0', '0', '0', '0', '0', '0', '9', 88), ('0', '0', '0', '0', '0', '0', '9', 89), ('0', '0', '0', '0', '0', '0', '9', 90)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '10', 91), ('0', '0', '0', '0', '0', '0', '10', 92), ('0', '0', '0', '0', '0', '0', '10', 93), ('0', '0', '0', '0', '0', '0', '10', 94), ('0', '0', '0', '0', '0', '0', '10', 95), ('0', '0', '0', '0', '0', '0', '10', 96), ('0', '0', '0', '0', '0', '0', '10', 97), ('0', '0', '0', '0', '0', '0', '10', 98), ('0', '0', '0', '0', '0', '0', '10', 99), ('0', '0', '0', '0', '0', '0', '10', 100)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '11', 101), ('0', '0', '0', '0', '0', '0', '11', 102), ('0', '0', '0', '0', '0', '0', '11', 103), ('0', '0', '0', '0', '0', '0', '11', 104), ('0', '0', '0', '0', '0', '0', '11', 105), ('0', '0', '0', '0', '0', '0', '11', 106), ('0', '0', '0', '0', '0', '0', '11', 107), ('0', '0', '0', '0', '0', '0', '11', 108), ('0', '0', '0', '0', '0', '0', '11', 109), ('0', '0', '0', '0', '0', '0', '11', 110)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '12', 111), ('0', '0', '0', '0', '0', '0', '12', 112), ('0', '0', '0', '0', '0', '0', '12', 113), ('0', '0', '0', '0', '0', '0', '12', 114), ('0', '0', '0', '0', '0', '0', '12', 115), ('0', '0', '0', '0', '0', '0', '12', 116), ('0', '0', '0', '0', '0', '0', '12', 117), ('0', '0', '0', '0', '0', '0', '12', 118), ('0', '0', '0', '0', '0', '0', '12', 119), ('0', '0', '0', '0', '0', '0', '12', 120)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '13', 121), ('0', '0', '0', '0', '0', '0', '13', 122), ('0', '0', '0', '0', '0', '0', '13', 123), ('0', '0', '0', '0', '0', '0', '13', 124), ('0', '0', '0', '0', '0', '0', '13', 125), ('0', '0', '0', '0', '0', '0', '13', 126), ('0', '0', '0', '0', '0', '0', '13', 127), ('0', '0', '0', '0', '0', '0', '13', 128), ('0', '0', '0', '0', '0', '0', '13', 129), ('0', '0', '0', '0', '0', '0', '13', 130)
INSERT INTO [dbo].[da_fast_sales] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '14', 131), ('0', '0', '0', '0', '0', '0', '14', 132), ('0', '0', '0', '0', '0', '0', '14', 133), ('0', '0', '0', '0', '0', '0', '14', 134), ('0', '0', '0', '0', '0', '0', '14', 135), ('0', '0', '0', '0', '0', '0', '14', 136), ('0', '0', '0', '0', '0', '0', '14', 137), ('0', '0', '0', '0', '0', '0', '14', 138), ('0', '0', '0', '0', '0', '0', '14', 139), ('0', '0', '0', '0', '0', '0', '14', 140)
GO
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '1', 1), ('0', '0', '0', '0', '0', '0', '1', 2), ('0', '0', '0', '0', '0', '0', '1', 3), ('0', '0', '0', '0', '0', '0', '1', 4), ('0', '0', '0', '0', '0', '0', '1', 5), ('0', '0', '0', '0', '0', '0', '1', 6), ('0', '0', '0', '0', '0', '0', '1', 7), ('0', '0', '0', '0', '0', '0', '1', 8), ('0', '0', '0', '0', '0', '0', '1', 9), ('0', '0', '0', '0', '0', '0', '1', 10)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '2', 11), ('0', '0', '0', '0', '0', '0', '2', 12), ('0', '0', '0', '0', '0', '0', '2', 13), ('0', '0', '0', '0', '0', '0', '2', 14), ('0', '0', '0', '0', '0', '0', '2', 15), ('0', '0', '0', '0', '0', '0', '2', 16), ('0', '0', '0', '0', '0', '0', '2', 17), ('0', '0', '0', '0', '0', '0', '2', 18), ('0', '0', '0', '0', '0', '0', '2', 19), ('0', '0', '0', '0', '0', '0', '2', 20)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '3', 21), ('0', '0', '0', '0', '0', '0', '3', 22), ('0', '0', '0', '0', '0', '0', '3', 23), ('0', '0', '0', '0', '0', '0', '3', 24), ('0', '0', '0', '0', '0', '0', '3', 25), ('0', '0', '0', '0', '0', '0', '3', 26), ('0', '0', '0', '0', '0', '0', '3', 27), ('0', '0', '0', '0', '0', '0', '3', 28), ('0', '0', '0', '0', '0', '0', '3', 29), ('0', '0', '0', '0', '0', '0', '3', 30)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '4', 31), ('0', '0', '0', '0', '0', '0', '4', 32), ('0', '0', '0', '0', '0', '0', '4', 33), ('0', '0', '0', '0', '0', '0', '4', 34), ('0', '0', '0', '0', '0', '0', '4', 35), ('0', '0', '0', '0', '0', '0', '4', 36), ('0', '0', '0', '0', '0', '0', '4', 37), ('0', '0', '0', '0', '0', '0', '4', 38), ('0', '0', '0', '0', '0', '0', '4', 39), ('0', '0', '0', '0', '0', '0', '4', 40)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '5', 41), ('0', '0', '0', '0', '0', '0', '5', 42), ('0', '0', '0', '0', '0', '0', '5', 43), ('0', '0', '0', '0', '0', '0', '5', 44), ('0', '0', '0', '0', '0', '0', '5', 45), ('0', '0', '0', '0', '0', '0', '5', 46), ('0', '0', '0', '0', '0', '0', '5', 47), ('0', '0', '0', '0', '0', '0', '5', 48), ('0', '0', '0', '0', '0', '0', '5', 49), ('0', '0', '0', '0', '0', '0', '5', 50)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '6', 51), ('0', '0', '0', '0', '0', '0', '6', 52), ('0', '0', '0', '0', '0', '0', '6', 53), ('0', '0', '0', '0', '0', '0', '6', 54), ('0', '0', '0', '0', '0', '0', '6', 55), ('0', '0', '0', '0', '0', '0', '6', 56), ('0', '0', '0', '0', '0', '0', '6', 57), ('0', '0', '0', '0', '0', '0', '6', 58), ('0', '0', '0', '0', '0', '0', '6', 59), ('0', '0', '0', '0', '0', '0', '6', 60)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '7', 61), ('0', '0', '0', '0', '0', '0', '7', 62), ('0', '0', '0', '0', '0', '0', '7', 63), ('0', '0', '0', '0', '0', '0', '7', 64), ('0', '0', '0', '0', '0', '0', '7', 65), ('0', '0', '0', '0', '0', '0', '7', 66), ('0', '0', '0', '0', '0', '0', '7', 67), ('0', '0', '0', '0', '0', '0', '7', 68), ('0', '0', '0', '0', '0', '0', '7', 69), ('0', '0', '0', '0', '0', '0', '7', 70)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '8', 71), ('0', '0', '0', '0', '0', '0', '8', 72), ('0', '0', '0', '0', '0', '0', '8', 73), ('0', '0', '0', '0', '0', '0', '8', 74), ('0', '0', '0', '0', '0', '0', '8', 75), ('0', '0', '0', '0', '0', '0', '8', 76), ('0', '0', '0', '0', '0', '0', '8', 77), ('0', '0', '0', '0', '0', '0', '8', 78), ('0', '0', '0', '0', '0', '0', '8', 79), ('0', '0', '0', '0', '0', '0', '8', 80)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '9', 81), ('0', '0', '0', '0', '0', '0', '9', 82), ('0', '0', '0', '0', '0', '0', '9', 83), ('0', '0', '0', '0', '0', '0', '9', 84), ('0', '0', '0', '0', '0', '0', '9', 85), ('0', '0', '0', '0', '0', '0', '9', 86), ('0', '0', '0', '0', '0', '0', '9', 87), ('0', '0', '0', '0', '0', '0', '9', 88), ('0', '0', '0', '0', '0', '0', '9', 89), ('0', '0', '0', '0', '0', '0', '9', 90)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '10', 91), ('0', '0', '0', '0', '0', '0', '10', 92), ('0', '0', '0', '0', '0', '0', '10', 93), ('0', '0', '0', '0', '0', '0', '10', 94), ('0', '0', '0', '0', '0', '0', '10', 95), ('0', '0', '0', '0', '0', '0', '10', 96), ('0', '0', '0', '0', '0', '0', '10', 97), ('0', '0', '0', '0', '0', '0', '10', 98), ('0', '0', '0', '0', '0', '0', '10', 99), ('0', '0', '0', '0', '0', '0', '10', 100)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '11', 101), ('0', '0', '0', '0', '0', '0', '11', 102), ('0', '0', '0', '0', '0', '0', '11', 103), ('0', '0', '0', '0', '0', '0', '11', 104), ('0', '0', '0', '0', '0', '0', '11', 105), ('0', '0', '0', '0', '0', '0', '11', 106), ('0', '0', '0', '0', '0', '0', '11', 107), ('0', '0', '0', '0', '0', '0', '11', 108), ('0', '0', '0', '0', '0', '0', '11', 109), ('0', '0', '0', '0', '0', '0', '11', 110)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '12', 111), ('0', '0', '0', '0', '0', '0', '12', 112), ('0', '0', '0', '0', '0', '0', '12', 113), ('0', '0', '0', '0', '0', '0', '12', 114), ('0', '0', '0', '0', '0', '0', '12', 115), ('0', '0', '0', '0', '0', '0', '12', 116), ('0', '0', '0', '0', '0', '0', '12', 117), ('0', '0', '0', '0', '0', '0', '12', 118), ('0', '0', '0', '0', '0', '0', '12', 119), ('0', '0', '0', '0', '0', '0', '12', 120)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '13', 121), ('0', '0', '0', '0', '0', '0', '13', 122), ('0', '0', '0', '0', '0', '0', '13', 123), ('0', '0', '0', '0', '0', '0', '13', 124), ('0', '0', '0', '0', '0', '0', '13', 125), ('0', '0', '0', '0', '0', '0', '13', 126), ('0', '0', '0', '0', '0', '0', '13', 127), ('0', '0', '0', '0', '0', '0', '13', 128), ('0', '0', '0', '0', '0', '0', '13', 129), ('0', '0', '0', '0', '0', '0', '13', 130)
INSERT INTO [dbo].[da_fast_sales_Repairs] ([C1], [C2], [C3], [C4], [C5], [C6], [Type], [Row]) VALUES ('0', '0', '0', '0', '0', '0', '14', 131), ('0', '0', '0', '0', '0', '0', '14', 132), ('0', '0', '0', '0', '0', '0', '14', 133), ('0', '0', '0', '0', '0', '0', '14', 134), ('0', '0', '0', '0', '0', '0', '14', 135), ('0', '0', '0', '0', '0', '0', '14', 136), ('0', '0', '0', '0', '0', '0', '14', 137), ('0', '0', '0', '0', '0', '0', '14', 138), ('0', '0', '0', '0', '0', '0', '14', 139), ('0', '0', '0', '0', '0', '0', '14', 140)
GO
SET IDENTITY_INSERT [dbo].[Setup_Description_Repairs] ON
INSERT INTO [dbo].[Setup_Description_Repairs] ([ID], [Description], [Selling_Price], [Delete_Flag], [Fore_Color], [Back_Color], [Cost_Price], [Link_Stock], [Barcode], [Vat_Percentage]) VALUES (0, ' ', 0, '1', '255,0,0,0', '255,255,255,255', 0, '0', '0', 0)
SET IDENTITY_INSERT [dbo].[Setup_Description_Repairs] OFF
GO
-- The cash line of a client payment voucher is written with A_ID 0 and listed through a join on Setup_Accounts;
-- Delete_Flag '1' keeps the row out of the account lists.
SET IDENTITY_INSERT [dbo].[Setup_Accounts] ON
INSERT INTO [dbo].[Setup_Accounts] ([ID], [Account], [Balance], [Delete_Flag]) VALUES (0, ' ', 0, '1')
SET IDENTITY_INSERT [dbo].[Setup_Accounts] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Diamond_Cut] ON
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (1, 'Asscher', 'AS', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (2, 'Asshcer Sq.Emerald', 'AS', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (3, 'Baguette', 'BA', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (4, 'Briolette', 'BR', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (5, 'Bullets', 'BU', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (6, 'Calf', 'CA', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (7, 'Cushion (All)', 'CU', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (8, 'Cushion Brilliant', 'CUB', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (9, 'Cushion Modified', 'CU', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (10, 'Emerald', 'EM', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (11, 'European Cut', 'EU', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (12, 'Fancy Cut', 'FC', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (13, 'Flanders', 'FL', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (14, 'Glam', 'GL', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (15, 'Half Moon', 'HM', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (16, 'Heart', 'HR', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (17, 'Hexagonal', 'HX', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (18, 'Kite', 'KI', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (19, 'Lozenge', 'LZ', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (20, 'Marquise', 'MA', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (21, 'Octagonal', 'OC', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (22, 'Old Miner', 'OM', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (23, 'Other', 'OT', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (24, 'Oval', 'OV', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (25, 'Pear', 'PE', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (26, 'Pentagonal', 'PE', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (27, 'Princess', 'PN', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (28, 'Radiant', 'RA', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (29, 'Rose', 'RO', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (30, 'Round', 'RD', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (31, 'Round Brilliant', 'RB', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (32, 'Sheild', 'SH', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (33, 'Square', 'SQ', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (34, 'Square Radiant', 'SR', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (35, 'Star', 'ST', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (36, 'Tapered Baguette', 'TB', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (37, 'Tapered Bullet', 'TB', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (38, 'Trapezoid', 'TR', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (39, 'Triangular', 'TR', '0')
INSERT INTO [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag]) VALUES (40, 'Trilliant', 'TR', '0')
SET IDENTITY_INSERT [dbo].[Setup_Diamond_Cut] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Expense] ON
INSERT INTO [dbo].[Setup_Expense] ([ID], [Expense], [Category]) VALUES (1, 'Payroll', '')
SET IDENTITY_INSERT [dbo].[Setup_Expense] OFF
GO
INSERT INTO [dbo].[Setup_Printers] ([Counter], [COM_PORT], [BaudRate], [DataBits], [Parity], [StopBits], [Handshake]) VALUES ('1', '', '9600', '8', 'None', 'One', 'None')
GO
SET IDENTITY_INSERT [dbo].[Setup_Sales_Simulation_Prices] ON
INSERT INTO [dbo].[Setup_Sales_Simulation_Prices] ([ID], [Labor_Hour], [CAD_PRICE], [Settings_007], [Settings_020], [Settings_050], [Settings_1], [Settings_15], [Settings_20], [Settings_A20], [Gram_Price], [Platinum_Price], [Gold_9YG], [Gold_9WG], [Gold_9PRG], [Gold_14YG], [Gold_14WG], [Gold_18YG], [Gold_18WG], [Gold_18PRG]) VALUES (1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0)
SET IDENTITY_INSERT [dbo].[Setup_Sales_Simulation_Prices] OFF
GO
INSERT INTO [dbo].[Setup_Sender_Id] ([Sender_ID]) VALUES ('SYRILIX')
GO
SET IDENTITY_INSERT [dbo].[Setup_Stone_Treatment] ON
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (1, 'No Heat', '0')
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (2, 'Heat A', '0')
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (3, 'Heat B', '0')
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (4, 'No Oil', '0')
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (5, 'Insignificant', '0')
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (6, 'Minor', '0')
INSERT INTO [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (7, 'Moderate', '0')
SET IDENTITY_INSERT [dbo].[Setup_Stone_Treatment] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_VAT_Exchange_Rate] ON
INSERT INTO [dbo].[Setup_VAT_Exchange_Rate] ([ID], [Start_Date], [End_Date], [Rate], [Delete_Flag]) VALUES (1, '2000-01-01 00:00:00', '2999-01-01 00:00:00', 1, '0')
SET IDENTITY_INSERT [dbo].[Setup_VAT_Exchange_Rate] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Warehouses] ON
INSERT INTO [dbo].[Setup_Warehouses] ([ID], [Warehouse], [Account_USD], [Account_Cheques], [Delete_Flag], [Account_Secondary], [Default_Rate], [Currency_Label]) VALUES (1, 'MAIN', 0, 0, '0', 0, 1, '')
SET IDENTITY_INSERT [dbo].[Setup_Warehouses] OFF
GO
INSERT INTO [dbo].[Warehouse] ([Warehouse]) VALUES ('MAIN')
GO
SET IDENTITY_INSERT [dbo].[Supplier_Payment_Ref_Number] ON
INSERT INTO [dbo].[Supplier_Payment_Ref_Number] ([ID], [Dummy_Field]) VALUES (101, '')
SET IDENTITY_INSERT [dbo].[Supplier_Payment_Ref_Number] OFF
GO
SET IDENTITY_INSERT [dbo].[Transfer_Branch_Log_Gems_O_ID] ON
INSERT INTO [dbo].[Transfer_Branch_Log_Gems_O_ID] ([ID], [Dummy_Field]) VALUES (101, '')
SET IDENTITY_INSERT [dbo].[Transfer_Branch_Log_Gems_O_ID] OFF
GO
SET IDENTITY_INSERT [dbo].[Transfer_Branch_Log_O_ID] ON
INSERT INTO [dbo].[Transfer_Branch_Log_O_ID] ([ID], [Dummy_Field]) VALUES (101, '')
SET IDENTITY_INSERT [dbo].[Transfer_Branch_Log_O_ID] OFF
GO
SET IDENTITY_INSERT [dbo].[Users] ON
INSERT INTO [dbo].[Users] ([ID], [User_Name], [Password], [Warehouse], [Delete_Flag], [Access_Right], [Profile], [Layout_Template_ID], [Default_Language], [Default_Language_Hover]) VALUES (1, 'ADMIN', 'HwC2j7EgEb4=', 'MAIN', '0', 2, 'Admin', '1', 'en', '')
SET IDENTITY_INSERT [dbo].[Users] OFF
GO
SET IDENTITY_INSERT [dbo].[VELTENIX_App_Config] ON
INSERT INTO [dbo].[VELTENIX_App_Config] ([ID], [Default_Main_Screen], [Retrieve_Rappaport_Price_Automatically], [Skip_Bill], [Supplier_Image_Directory], [Service_Module], [Row_Template_Height], [Loyalty_Points], [Menu_Ready_Made_Gold_Label], [Menu_Ready_Made_Diamond], [Menu_Ready_Made_Gold_Predefined], [Gold_Ounce_Uplift], [Gold_Ounce_Downlift], [Gems_Sales_Grid_View], [Other1], [Other2], [Other3], [Other4], [RFID_Sales_Connector], [Services_Extended_Screen], [Gem_Shapes], [Client995], [Exchange_Days], [Gold_Ounce_Selling_Uplift], [Repair_Order_Highlight_Repairs_Days], [SMTP_Server], [SMTP_Port], [Email_User], [Email_Password], [Gold_Ounce_Buying_Downlift], [Invoice_Directory], [Monture_Directory], [PO_Directory], [Production_Order_Directory], [Repair_Order_Directory], [Stock_Directory], [Stones_Directory], [Sync_Directory], [Client_Image_Directory], [Main_Currency_Label], [Secondary_Currency_Label], [Margin_Profit], [Repair_Receipt_Copies], [Rappaport_User_Name], [Rappaport_Password], [Service_Management_Module_Name], [Sender_ID], [User_Name], [Password]) VALUES (1, 'Default', '0', '1', '/tmp/syrilix/', '1', '25', '0', 'Gold', 'Diamonds', 'Gold By Piece', 0, 0, '0', '', '', '', '', '0', '0', '/tmp/syrilix/Shapes/', '0', '0', '0', '7', '127.0.0.1', '14587', 'shop@localhost', '', '0', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', '/tmp/syrilix/', 'USD', 'LBP', 'Percentage', '1', 'uyzayETiC4E=', 'zSHrjrnU3ud3yIsJZbp8XQ==', 'Polish', 'SYRILIX', 'syrilix', 'sms-pass')
SET IDENTITY_INSERT [dbo].[VELTENIX_App_Config] OFF
GO
SET IDENTITY_INSERT [dbo].[VELTENIX_CONFIG] ON
INSERT INTO [dbo].[VELTENIX_CONFIG] ([ID], [Simplified_Inventory_View], [Simplified_Client_View], [Access_Gold_Inventory], [Access_Gems_Inventory], [Access_Diamond_Inventory], [Access_Gold_Predefined_Price_Inventory], [Inventory_Discount_Type], [Diamond_PO_COST_Inc_Type], [Default_Supp_PO_Gold_Fund_Check], [Return_Item_Print_Stock_Barcode], [Gems_PO_Disable_Discount], [Prod_Module2_Convert_995], [Adjustment_Auto_Check], [Gold_OZ], [Allow_Sales_Description_Update], [Allow_Refund_At_Return], [Inventory_Adjustment_Configurable], [Attendance_Type], [Warehouse_Funds_View], [DIAMOND_ITEMS_STONE_DETAILS_FLAG], [AutoPrint_Appraisal_Price], [Inventory_Transfer_Auto_Approval], [Appraisal_Feature], [Print_RV_A4], [Bill_Repair_Per_Item], [Customer_360], [Bill_Item], [WholeSale_Pricing], [Xero_Integration], [Production_Loss_Selling], [Show_Diamond_PO_Weight_B], [Secondary_Currency_PO_Auto_Check], [Secondary_Currency_PO_Labor_Increase], [Replace_Sales_Description_By_Category], [Allowed_Flat_Discount_Sales_Order_Gold], [Sales_RV_Panel], [Force_Single_Functions], [Application_Update_Location], [Gold_Purchase_Auto_Checked_Receipt], [Show_Main_Screen_Detailed_Search], [Automatic_Skip_Calculations], [Sales_Report_With_Images_Automatic_Check], [Gold_Purchase_To_Stock], [Sell_Stone_Per_Piece], [Secondary_Currency_Warehouse_Funds], [Compress_Images], [Mobile_Mandatory], [Invoice_Extra_Layout], [Gold_Weight_Validation], [Diamond_PO_Virtual_Cost], [Diamond_PO_Virtual_Cost_Percentage], [Production_SLA], [Repairs_SLA], [SLA_Type], [Override_Selling_Price_Per_Gram], [Sales_Price_Gram_Purity], [Show_Weight_Gold_Sales_Invoice], [Sales_Description_With_Color_Size], [Group_Stones_Label_Certificate_By_Type], [Gems_Purchase_Price_Per_Carat_Only], [Website_Integration], [Website_Integration_Type], [Dynamic_Print_Layouts], [Group_Stones_Label_Certificate_By_Type_Only], [TAX_Control_At_Sales_Order], [Default_Production_Description], [Transfer_Branch_Auto_Add], [Production_IN_OUT_Auto_Print_Slip], [Production_IN_OUT_Enable_Transfer_Between_Suppliers], [Client_RV_995_Purity_Downlift_Value], [Sales_Gold_Set_Labor_Per_Gram], [Group_Sales_By_Description], [Sales_Gold_Set_Labor_Per_Gram_All], [Sell_Certified_Stones_Rap_Net_Price], [Diamond_PO_Stone_Details_Cost_Control], [Diamond_PO_Stone_Details_Cost_Control_Default], [Sales_Simulation], [Group_Stones_By_Name], [Weight_Before_Production_Loss_Control], [LAYAWAY_MANAGEMENT], [Margin_Profit], [Main_Currency_Label], [Secondary_Currency_Label], [Cash_Payment_Non_Zero_Balance], [Secondary_Currency_Feature], [Gold_Purchase_Purity_18K], [Gold_Purchase_Purity_14K], [Gold_Purchase_Purity_21K], [Gold_Purchase_Purity_22K], [Gold_Purchase_Purity_24K], [Sales_Discount_On_Total], [Push_Item_To_Website], [Skip_Sales_Margin_Profit_Money_Selling_Price], [Diamond_PO_Stone_Details_Auto_Add], [Apply_Grouping_On_Apprisal], [End_Day_Sales_Report], [End_Day_Dashboard], [End_Day_Summary], [End_Day_Dates_References], [LookUp_Suppliers_Show_Balances], [Gems_Inventory_B1], [Gems_Inventory_B2], [Gems_Inventory_B3], [Gems_Inventory_B4], [Gems_Inventory_B5], [Invoice_Print_B1], [Invoice_Print_B2], [Invoice_Print_B3], [Link_Supplier_Client], [WholeSales_RV], [Gems_Maintenance_Automatic_Rapnet], [Barcode_Print_Cut_Prefix], [Barcode_Print_Stone_Details_Order_By], [Sales_Archive_Query], [Repair_Order_SMS_Template], [Special_Order_SMS_Template], [Sales_Source_Mandatory], [Show_Gold_Details_Data_Sheet], [Item_Group_Mandatory], [Show_Warehouse_Accounts], [Inventory_Validation_Skip_Scanned_Item], [Invoice_Year_Prefix], [Whatsapp_Invoice], [Schedule_Sales_Message], [Schedule_Sales_Message_Days], [Whatsapp_Invoice_Automatic], [Dashboard_Default_Warehouse_Auto], [Add_Warehouse_On_Common_Forms], [Website_Sell_To_Source_Warehouse], [Silver_Balance], [Color_Size_Quotation], [Client_Secondary_List], [Client_Anniversary_List], [Repair_Order_Creation_Notification_Template], [Special_Order_Creation_Notification_Template], [Sales_Popups], [Unique_External]) VALUES (1, '0', '1', '1', '1', '1', '1', 'ALLOWED DISC', 'Percentage', '0', '1', '0', '0', '0', 32, '1', '1', '1', 'Face Recognition', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', 0, '0', '0', '0', '0', 'C:\Backoffice\Automated_Update\Automated_Update.exe', '0', '1', '0', '0', '0', '0', '0', '1', '0', '0', '0', '0', 0, '0', '0', 'Days Before Expiry Date', '0', '750', '1', '0', '1', '0', '0', '', '1', '0', '0', '', '0', '1', '0', '0', '0', '0', '0', '0', '0', '1', '0', '0', '0', '0', 'Percentage', 'USD', 'LBP', '1', '1', '750', '584', '875', '917', '999.99', '0', '0', '0', '1', '0', '1', '1', '1', '1', '0', 'PRINT LISTING COST', 'PRINT CATALOG', 'PRINT LISTING RETAIL', 'PRINT LISTING RETAIL NO PRICE', 'PRINT LISTING', 'Print Inn A4', 'INV Template2', 'INV Template3', '0', '0', '0', '0', 'Temp.Carat Desc', 'select * from (select OD.Entry_Date, O.I_ID as Invoice_Number, OD.Barcode, I.External_Ref_Number as External_Ref, C.Name, OD.Description, OD.Qty, OD.Final_Price from Order_Main O join Order_Details OD on OD.O_ID=O.O_ID and OD.Entry_Date=O.O_Date join Clients C on C.ID=O.C_ID left join Inventory I on I.ID=OD.Stock_ID where OD.Delete_Flag=''0'' and O.I_ID<>''0'') S', '  ', '', '0', '0', '0', '1', '0', '0', '1', '0', '0', '0', '0', '0', '1', '0', '0', '0', '0', 'Your Repair Order Has Been Created With Reference Number', 'Your Special Order Has Been Created With Reference Number', '0', '0')
SET IDENTITY_INSERT [dbo].[VELTENIX_CONFIG] OFF
GO
INSERT INTO [dbo].[VELTENIX_Controls_Config] ([Counter], [Gold_Ounce], [Price_Per_Gram_18K], [Category], [Qty], [Description], [Ref_Number], [stock_type], [import_icon], [Color], [Size], [Collection], [Location], [Item_Group], [Origin], [Brand], [External_Reference], [External_Url], [Remarks], [C_Labor_G_A], [Loss_Percentage_A], [S_Labor_G_A], [Margin_Percentage_Inc], [Default_Disc], [Polish], [Settings], [Other1], [Other2], [Labor], [Stones], [Equiv_Gold_18K], [Overall_Cost], [Other3], [Equi_Silver_925], [Tagged_Weight_A], [Other4], [Equiv_Paltinum], [Other5], [Tagged_Weight_B], [Other6], [Other7], [Cost_Of_Raw_Mat], [Appraisal_Valuation_Details], [Purpose_For_Valuation_Remarks], [Total_Carats], [Labor_Selling], [Overall_Selling], [Stones_Selling], [T_Selling], [Total_Stones], [Total_Services], [Image1], [Technical_Image], [Total_Cost], [Total_Qty], [Shopify_Icon], [Fixed_Cost_Price], [Fixed_Selling_Price], [Stone_Other_Details], [Gold], [Hide_Weight_Gold_On_Label], [Hide_Price_On_Label], [Print_Data_Sheet], [Label_Template2]) VALUES ('1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1')
GO
SET IDENTITY_INSERT [dbo].[VELTENIX_Layout_Config] ON
INSERT INTO [dbo].[VELTENIX_Layout_Config] ([ID], [Template_Name], [Entry_Date], [Last_Modified], [Created_By], [Modified_By], [Counter], [Delete_Flag], [Bts_CB_Font], [Bts_CB_Bold], [Bts_CB_Italic], [Bts_CB_Font_Size], [Bts_CB_ForeColor], [Bts_CB_BackColor], [L_RB_Font], [L_RB_Bold], [L_RB_Italic], [L_RB_Font_Size], [L_RB_ForeColor], [L_RB_BackColor], [T_Font], [T_Bold], [T_Italic], [T_Font_Size], [T_ForeColor], [T_BackColor], [M_Font], [M_Bold], [M_Italic], [M_Font_Size], [M_ForeColor], [M_BackColor], [Frm_BackColor], [Bts_CB_Mouse_Over_Back_Color]) VALUES (1, 'Traditional', '2024-10-15 10:29:59', '2024-10-15 12:46:06', 'SUPPORT', 'SUPPORT', 'Support', '0', 'Gotham Bold', '0', '0', '9', 'fffff8f8', 'ffdd0000', 'Arial', '0', '0', '9', '000000', 'fffff8f8', 'Gotham Bold', '0', '0', '10', '000000', 'fffff8f8', 'Gotham Bold', '0', '0', '15', '000000', '0', 'fffff8f8', 'FFD700')
INSERT INTO [dbo].[VELTENIX_Layout_Config] ([ID], [Template_Name], [Entry_Date], [Last_Modified], [Created_By], [Modified_By], [Counter], [Delete_Flag], [Bts_CB_Font], [Bts_CB_Bold], [Bts_CB_Italic], [Bts_CB_Font_Size], [Bts_CB_ForeColor], [Bts_CB_BackColor], [L_RB_Font], [L_RB_Bold], [L_RB_Italic], [L_RB_Font_Size], [L_RB_ForeColor], [L_RB_BackColor], [T_Font], [T_Bold], [T_Italic], [T_Font_Size], [T_ForeColor], [T_BackColor], [M_Font], [M_Bold], [M_Italic], [M_Font_Size], [M_ForeColor], [M_BackColor], [Frm_BackColor], [Bts_CB_Mouse_Over_Back_Color]) VALUES (2, 'Lite', '2024-10-15 10:29:59', '2024-10-15 12:19:30', 'SUPPORT', 'SUPPORT', 'Support', '0', 'Arial', '0', '0', '8', 'fffff8f8', 'ff888888', 'Arial', '0', '0', '8', '000000', 'fffff8f8', 'Arial', '0', '0', '8', '000000', 'fffff8f8', 'Dubai Light', '0', '0', '10', '000000', '0', 'fffff8f8', 'FFD700')
INSERT INTO [dbo].[VELTENIX_Layout_Config] ([ID], [Template_Name], [Entry_Date], [Last_Modified], [Created_By], [Modified_By], [Counter], [Delete_Flag], [Bts_CB_Font], [Bts_CB_Bold], [Bts_CB_Italic], [Bts_CB_Font_Size], [Bts_CB_ForeColor], [Bts_CB_BackColor], [L_RB_Font], [L_RB_Bold], [L_RB_Italic], [L_RB_Font_Size], [L_RB_ForeColor], [L_RB_BackColor], [T_Font], [T_Bold], [T_Italic], [T_Font_Size], [T_ForeColor], [T_BackColor], [M_Font], [M_Bold], [M_Italic], [M_Font_Size], [M_ForeColor], [M_BackColor], [Frm_BackColor], [Bts_CB_Mouse_Over_Back_Color]) VALUES (3, 'Dark', '2024-10-15 10:29:59', '2024-10-15 12:31:30', 'SUPPORT', 'SUPPORT', 'Support', '0', 'Arial', '0', '0', '8', '000000', 'ffd4d4d4', 'Arial', '0', '0', '8', 'FFFFFF', '808080', 'Arial', '0', '0', '8', 'FFFFFF', '808080', 'Dubai Light', '0', '0', '10', 'ff000000', '808080', '808080', 'FFD700')
SET IDENTITY_INSERT [dbo].[VELTENIX_Layout_Config] OFF
GO
