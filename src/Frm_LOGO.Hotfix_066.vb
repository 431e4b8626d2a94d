' Upgrades the database schema and data by running a fixed sequence of SQL statements over the
' form's shared connection con, with each step opening and closing it. It adds an update-location
' column to VELTENIX_CONFIG, a Line7 column to Z_Barcode and a text Profile column to Users. It
' also creates two tables: one of named profiles, and one holding a row of ON/OFF access flags per
' profile. It then seeds three profiles with their rights, maps every user to a profile name from
' their Access_Right, and fills the update location where it is empty. After each step, an Ok or
' Failure row is prepared in the shared sql_Statement field and Create_DB_Version is called. Steps
' depend only on order: the Users updates need the Profile column, and the seed inserts need their
' tables.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits Form

#Region "  HF-Fin Done - DEV Done"
    ''' <summary>
    ''' Runs the upgrade as separate steps, each in its own Try, so a failing step is logged as
    ''' Failure and the later steps still run. On a second run every ALTER or CREATE step fails
    ''' because its column or table already exists, and is logged as Failure, while the data steps
    ''' run again.
    ''' </summary>
    Public Sub Execute_HF_66()
        ' Every Try below has the same shape: open con, run one statement, close, then log Ok. If
        ' Create_DB_Version throws inside the Try after the statement has succeeded, the Catch
        ' runs and logs Failure for a step whose SQL did take effect.
        Try
            ' con is shared with the rest of the form, so it has to be closed when this method
            ' starts. Open throws on a connection that is already open, and this first step would
            ' then log Failure.
            con.Open()
            Dim cb As New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Application_Update_Location nvarchar(500)
                ", con)
            ' Any SQL error is raised here and jumps to the Catch before the Close on the next
            ' line runs, which is why the Catch closes the connection itself.
            cb.ExecuteNonQuery()
            con.Close()
            ' The timestamp is formatted with InvariantCulture, and the T is a literal rather than
            ' a format specifier. So the text always has the shape year-month-day, T, then hours,
            ' minutes and seconds separated by colons, whatever the user's regional settings.
            ' DB_Version and HF_ID are fixed, and only HF_SUB_ID and Status change from step to
            ' step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','1','Ok')"
            ' The log insert is left in the shared sql_Statement field and Create_DB_Version is
            ' called straight after. The assignment must come first, and nothing may change
            ' sql_Statement in between.
            Create_DB_Version()
        Catch ex As Exception
            ' The connection must be closed before the next step's Open, which throws on a
            ' connection that is already open. Close on a connection that never opened does
            ' nothing.
            con.Close()
            ' The Failure row carries the same sub ID as the step's Ok row, so HF_LOG can be read
            ' per sub ID to see how that step ended on each run.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','1','Failure')"
            ' A throw from this call is not caught and ends the method, so none of the remaining
            ' steps would run.
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The Update Users steps below depend on this column. If it is missing because this
            ' step failed, they fail too and are logged as Failure.
            Dim cb As New SqlCommand("
               Alter Table Users
               Add Profile nvarchar(50)
                ", con)
            ' The column is added without a default, so every existing Users row gets NULL in
            ' Profile until the updates further down set it.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','2','Failure')"
            Create_DB_Version()
        End Try
        ' None of the four Users updates filters on Profile, so each run of this method reassigns
        ' Profile for every matching user and replaces any value set since the previous run.
        Try
            con.Open()
            ' Users.Profile holds the profile name as text, not a Profiles ID, so this can run
            ' before the Profiles table exists. 'Admin', 'Stock' and 'Sales' match the
            ' Profile_Name values seeded below.
            Dim cb As New SqlCommand("
              Update Users set Profile ='Admin' where Access_Right = '2'
                ", con)
            ' If no user has Access_Right '2', no rows change and the step is still logged Ok.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' No primary key or unique constraint is declared, so the explicit IDs inserted below
            ' are not checked for uniqueness. Each insert therefore runs only while its ID is not
            ' there yet, and a second run adds no row with the same ID.
            Dim cb As New SqlCommand("
            
        CREATE TABLE [dbo].[Profiles](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Profile_Name] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            ' The seed steps supply IDs explicitly instead of leaving them to IDENTITY(1,1). After
            ' an explicit ID larger than the current identity value is inserted, SQL Server moves
            ' the identity up to it. So after seeding IDs 1 to 3, the next insert without an ID
            ' gets 4.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' char(10) pads each value with spaces to 10 characters, so 'ON' is stored and read
            ' back as 'ON' followed by eight spaces. Code that reads these columns has to trim
            ' them before comparing. One row per profile links to Profiles through P_ID, but no
            ' foreign key is declared.
            Dim cb As New SqlCommand("
        CREATE TABLE [dbo].[Profile_Access_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[P_ID] [numeric](18, 0) NULL,
	[Tools] [char](10) NULL,
	[Tools_Inventory_Reception] [char](10) NULL,
	[Tools_Inventory_Report] [char](10) NULL,
	[Tools_Inventory_Reprint] [char](10) NULL,
	[Tools_Exchange_Rates] [char](10) NULL,
	[Setup] [char](10) NULL,
	[ACCT_Bank_Accounts] [char](10) NULL,
	[ACCT_Warehouses] [char](10) NULL,
	[Daily_Management] [char](10) NULL,
	[Operations] [char](10) NULL,
	[Op_Inventory_Management] [char](10) NULL,
	[Op_Inventory_Transfer] [char](10) NULL,
	[Op_Inventory_Reception] [char](10) NULL,
	[OP_Sales] [char](10) NULL,
	[OP_Exceed_Allowed_Discount] [char](10) NULL,
	[OP_Consignment] [char](10) NULL,
	[Op_Consignment_Actions] [char](10) NULL,
	[Op_Expenses] [char](10) NULL,
	[Op_Clients] [char](10) NULL,
	[OP_Clients_PV] [char](10) NULL,
	[Op_Supplier] [char](10) NULL,
	[OP_Adjustments] [char](10) NULL,
	[OP_Inventory_Validation] [char](10) NULL,
	[OP_Payroll] [char](10) NULL,
	[OP_Repair_Price_Update] [char](10) NULL,
	[Op_Quotation] [char](10) NULL,
	[Gen_User_Maintenance] [char](10) NULL,
	[Gen_Update_Warehouse] [char](10) NULL,
	[Gen_Adjustment_Flag] [char](10) NULL,
	[Gen_Show_Cost_Price] [char](10) NULL,
	[Gen_Bulk_Features] [char](10) NULL,
	[Gen_Software_Update] [char](10) NULL,
	[Gen_SMS] [char](10) NULL,
	[Reports] [char](10) NULL,
	[Rep_Clients] [char](10) NULL,
	[Rep_Suppliers] [char](10) NULL,
	[Rep_Expenses] [char](10) NULL,
	[Rep_Funds] [char](10) NULL,
	[Rep_Inventory] [char](10) NULL,
	[Rep_Inventory_Audit_Log] [char](10) NULL,
	[Rep_Management_Reports] [char](10) NULL,
	[Rep_Dashboard] [char](10) NULL,
	[Rep_Date_Range_Access] [char](10) NULL
) ON [PRIMARY]
                ", con)
            ' The table has 45 columns: ID, P_ID and 43 access flags. Each seed insert below lists
            ' all of them in the same order as this CREATE, and its values are matched by that
            ' position.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' IDENTITY_INSERT must be ON to supply an explicit ID, and only one table per session
            ' may have it ON. It is switched OFF in the same batch so the Profile_Access_Details
            ' inserts can turn it on for their own table.
            Dim cb As New SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[Profiles] WHERE [ID] = 1)
BEGIN
      SET IDENTITY_INSERT [dbo].[Profiles] ON 
     INSERT [dbo].[Profiles] ([ID], [Profile_Name]) VALUES (CAST(1 AS Numeric(18, 0)), N'Admin')
     SET IDENTITY_INSERT [dbo].[Profiles] OFF 
END
                ", con)
            ' If Profiles does not exist, for example because the CREATE step failed for a reason
            ' other than the table already existing, the SELECT inside IF NOT EXISTS raises an
            ' error and this step logs Failure.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','6','Failure')"
            Create_DB_Version()
        End Try
        ' This is the same guarded insert as the Admin profile, with ID 2 and the name 'Stock'.
        ' The Stock access row refers to this ID through P_ID 2.
        Try
            con.Open()
            Dim cb As New SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[Profiles] WHERE [ID] = 2)
BEGIN
      SET IDENTITY_INSERT [dbo].[Profiles] ON 
   INSERT [dbo].[Profiles] ([ID], [Profile_Name]) VALUES (CAST(2 AS Numeric(18, 0)), N'Stock')
     SET IDENTITY_INSERT [dbo].[Profiles] OFF 
END
                ", con)
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','7','Failure')"
            Create_DB_Version()
        End Try

        ' Inserts the 'Sales' profile with ID 3, which the Sales access row refers to through P_ID
        ' 3.
        Try
            con.Open()
            Dim cb As New SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[Profiles] WHERE [ID] = 3)
BEGIN
      SET IDENTITY_INSERT [dbo].[Profiles] ON 
   INSERT [dbo].[Profiles] ([ID], [Profile_Name]) VALUES (CAST(3 AS Numeric(18, 0)), N'Sales')
     SET IDENTITY_INSERT [dbo].[Profiles] OFF 
END
                ", con)
            cb.ExecuteNonQuery()
            con.Close()
            ' Sub IDs are fixed labels, not the run order. This step logs 9, the Admin, Stock and
            ' Sales access rows log 11, 8 and 12, and the Z_Barcode step logs 10, so sorting
            ' HF_LOG by sub ID does not give the order the steps ran in.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','9','Failure')"
            Create_DB_Version()
        End Try

        ' The guard checks ID, not P_ID. A row already stored for P_ID 1 under another ID does not
        ' stop this insert, and that profile would then have two rows.
        Try
            con.Open()
            ' Admin profile, P_ID 1: every right is ON.
            Dim cb As New SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[Profile_Access_Details] WHERE [ID] = 1)
BEGIN
   SET IDENTITY_INSERT [dbo].[Profile_Access_Details] ON 
INSERT [dbo].[Profile_Access_Details] ([ID], [P_ID], [Tools], [Tools_Inventory_Reception], [Tools_Inventory_Report], [Tools_Inventory_Reprint], [Tools_Exchange_Rates], [Setup], [ACCT_Bank_Accounts], [ACCT_Warehouses], [Daily_Management], [Operations], [Op_Inventory_Management], [Op_Inventory_Transfer], [Op_Inventory_Reception], [OP_Sales], [OP_Exceed_Allowed_Discount], [OP_Consignment], [Op_Consignment_Actions], [Op_Expenses], [Op_Clients], [OP_Clients_PV], [Op_Supplier], [OP_Adjustments], [OP_Inventory_Validation], [OP_Payroll], [OP_Repair_Price_Update], [Op_Quotation], [Gen_User_Maintenance], [Gen_Update_Warehouse], [Gen_Adjustment_Flag], [Gen_Show_Cost_Price], [Gen_Bulk_Features], [Gen_Software_Update], [Gen_SMS], [Reports], [Rep_Clients], [Rep_Suppliers], [Rep_Expenses], [Rep_Funds], [Rep_Inventory], [Rep_Inventory_Audit_Log], [Rep_Management_Reports], [Rep_Dashboard], [Rep_Date_Range_Access]) VALUES (CAST(1 AS Numeric(18, 0)), CAST(1 AS Numeric(18, 0)), N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ')
SET IDENTITY_INSERT [dbo].[Profile_Access_Details] OFF
END
                ", con)
            ' Each padded N'ON        ' literal is already 10 characters, the char(10) width. An
            ' unpadded 'ON' would be padded to the same stored value.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','11','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Stock profile, P_ID 2: every right is ON, the same as Admin.
            Dim cb As New SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[Profile_Access_Details] WHERE [ID] = 2)
BEGIN
   SET IDENTITY_INSERT [dbo].[Profile_Access_Details] ON 
INSERT [dbo].[Profile_Access_Details] ([ID], [P_ID], [Tools], [Tools_Inventory_Reception], [Tools_Inventory_Report], [Tools_Inventory_Reprint], [Tools_Exchange_Rates], [Setup], [ACCT_Bank_Accounts], [ACCT_Warehouses], [Daily_Management], [Operations], [Op_Inventory_Management], [Op_Inventory_Transfer], [Op_Inventory_Reception], [OP_Sales], [OP_Exceed_Allowed_Discount], [OP_Consignment], [Op_Consignment_Actions], [Op_Expenses], [Op_Clients], [OP_Clients_PV], [Op_Supplier], [OP_Adjustments], [OP_Inventory_Validation], [OP_Payroll], [OP_Repair_Price_Update], [Op_Quotation], [Gen_User_Maintenance], [Gen_Update_Warehouse], [Gen_Adjustment_Flag], [Gen_Show_Cost_Price], [Gen_Bulk_Features], [Gen_Software_Update], [Gen_SMS], [Reports], [Rep_Clients], [Rep_Suppliers], [Rep_Expenses], [Rep_Funds], [Rep_Inventory], [Rep_Inventory_Audit_Log], [Rep_Management_Reports], [Rep_Dashboard], [Rep_Date_Range_Access]) VALUES (CAST(2 AS Numeric(18, 0)), CAST(2 AS Numeric(18, 0)), N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ')
SET IDENTITY_INSERT [dbo].[Profile_Access_Details] OFF
END
                ", con)
            ' None of these steps inserts a Profile_Access_Details row with ID 3, so the three
            ' seeded rows have IDs 1, 2 and 4.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','8','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Values are matched to the column list by position. Here ID is 4 while P_ID is 3, so
            ' rights for a profile have to be found by P_ID, not by ID. For example, the 6th to
            ' 8th values (Setup, ACCT_Bank_Accounts, ACCT_Warehouses) are OFF for Sales.
            Dim cb As New SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[Profile_Access_Details] WHERE [ID] = 4)
BEGIN
   SET IDENTITY_INSERT [dbo].[Profile_Access_Details] ON 
INSERT [dbo].[Profile_Access_Details] ([ID], [P_ID], [Tools], [Tools_Inventory_Reception], [Tools_Inventory_Report], [Tools_Inventory_Reprint], [Tools_Exchange_Rates], [Setup], [ACCT_Bank_Accounts], [ACCT_Warehouses], [Daily_Management], [Operations], [Op_Inventory_Management], [Op_Inventory_Transfer], [Op_Inventory_Reception], [OP_Sales], [OP_Exceed_Allowed_Discount], [OP_Consignment], [Op_Consignment_Actions], [Op_Expenses], [Op_Clients], [OP_Clients_PV], [Op_Supplier], [OP_Adjustments], [OP_Inventory_Validation], [OP_Payroll], [OP_Repair_Price_Update], [Op_Quotation], [Gen_User_Maintenance], [Gen_Update_Warehouse], [Gen_Adjustment_Flag], [Gen_Show_Cost_Price], [Gen_Bulk_Features], [Gen_Software_Update], [Gen_SMS], [Reports], [Rep_Clients], [Rep_Suppliers], [Rep_Expenses], [Rep_Funds], [Rep_Inventory], [Rep_Inventory_Audit_Log], [Rep_Management_Reports], [Rep_Dashboard], [Rep_Date_Range_Access]) VALUES (CAST(4 AS Numeric(18, 0)), CAST(3 AS Numeric(18, 0)), N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'OFF       ', N'OFF       ', N'OFF       ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'OFF       ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'OFF       ', N'ON        ', N'OFF       ', N'OFF       ', N'OFF       ', N'OFF       ', N'OFF       ', N'OFF       ', N'OFF       ', N'OFF       ', N'ON        ', N'OFF       ', N'OFF       ', N'ON        ', N'ON        ', N'ON        ', N'OFF       ', N'ON        ', N'ON        ', N'ON        ', N'ON        ', N'ON        ')
SET IDENTITY_INSERT [dbo].[Profile_Access_Details] OFF
END
                ", con)
            ' Of the 43 flags in this row, 16 are OFF and 27 are ON. The flags are separate
            ' columns with nothing tying them together. Reports is OFF here, while every Rep_ flag
            ' except Rep_Funds is ON, and Gen_Software_Update is the only Gen_ flag that is ON.
            cb.ExecuteNonQuery()
            con.Close()
            ' Logged as sub ID 12, the last of the three access-row steps.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','12','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' 'No Access' has no row in Profiles or Profile_Access_Details. It is set on Users by
            ' name only.
            Dim cb As New SqlCommand("
              Update Users set Profile ='No Access' where Access_Right = '999'
                ", con)
            ' If no user has Access_Right '999', no rows change and the step still logs Ok.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','13','Failure')"
            Create_DB_Version()
        End Try
        ' This runs before the Sales update, but their relative order does not change the result,
        ' because the Sales filter explicitly excludes '6'.
        Try
            con.Open()
            Dim cb As New SqlCommand("
              Update Users set Profile ='Stock' where Access_Right = '6'
                ", con)
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','14','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Rows whose Access_Right is NULL do not match NOT IN, because any comparison with
            ' NULL is unknown, so they keep a NULL Profile. The list here has to stay in step with
            ' the three updates above, or this statement would overwrite the profiles they set.
            Dim cb As New SqlCommand("
              Update Users set Profile ='Sales' where Access_Right not in ('999','2','6')
                ", con)
            ' Tracing a few values: a user with Access_Right '3' or an empty string becomes Sales.
            ' '2', '6' and '999' keep Admin, Stock and No Access from the earlier steps. A NULL
            ' Access_Right leaves Profile NULL.
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','15','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','15','Failure')"
            Create_DB_Version()
        End Try

        ' No other step here reads or writes Line7, so this step's outcome affects only its own
        ' log row, sub ID 10.
        Try
            con.Open()
            Dim cb As New SqlCommand("
              Alter Table Z_Barcode
            Add Line7 nvarchar(50)
                ", con)
            cb.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','10','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The Is Null filter keeps any location already set, so a second run does not
            ' overwrite it. This step still runs if the ALTER in the first step failed because the
            ' column already existed, and then it only fills empty rows.
            Dim cb As New SqlCommand("
               Update VELTENIX_CONFIG
               Set Application_Update_Location ='C:\Backoffice\Automated_Update\Automated_Update.exe' where Application_Update_Location is Null
                ", con)
            ' Every VELTENIX_CONFIG row whose location is NULL gets the same path, so if the table
            ' has several such rows, all of them are filled alike.
            cb.ExecuteNonQuery()
            con.Close()
            ' Logged as sub ID 16, the highest in this method, for the last step that runs.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','16','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','66','16','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
End Class
