' Schema upgrades for hotfixes 152 to 160, written as partial-class methods of Frm_LOGO. Each
' Execute_HF_ method runs one or more steps. Every step follows the same pattern: open the shared
' connection con, run one ALTER, CREATE or UPDATE batch, and close con. It then puts an HF_LOG
' insert into the shared sql_Statement field and calls Create_DB_Version; the insert records a
' DB_Version label, the hotfix ID, a sub-step number and either Ok or Failure. Each step has its
' own Try block, so a failed step is logged as Failure and the following step still runs. Within a
' method, the backfill updates are placed after the ALTER that adds the columns they fill.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Web.UI
Imports DevExpress.Charts.Native
Imports DevExpress.Utils.About
Imports System.Net.Sockets
Imports RestSharp
Imports Newtonsoft
Imports Newtonsoft.Json
Imports QRCoder
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports BCrypt.Net
Imports System.ServiceProcess
Imports System.Management
Imports System.Drawing.Drawing2D
Imports ExcelDataReaderMod
Imports DevExpress.Data.Filtering
Imports ExcelDataReaderModModule
Imports System.Runtime.InteropServices

Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Two independent steps, logged as sub-steps 1 and 2 under label 6.0.0.1. All nine new columns
    ''' are numeric(18,2), so each holds up to 16 integer digits and 2 decimals. A value with more
    ''' decimals is rounded on the way in; for example, an exchange rate of 3.6725 is stored as
    ''' 3.67.
    ''' </summary>
    Sub Execute_HF_152()
        Try
            ' con is shared by every step in this file, so each step opens it here and closes it
            ' before logging. That leaves con closed when the next step or hotfix starts.
            con.Open()

            Dim cmd As New SqlCommand("
           
           Alter table Quotation_Main
Add VAT_Exchange_Rate	numeric(18, 2),	
VAT_Equivalent	numeric(18, 2)	,
Balance_Before	numeric(18, 2)	,
Balance_Before_Gold	numeric(18, 2)	,
Balance_After	numeric(18, 2)	,
Balance_After_Gold	numeric(18, 2)	
                      
          
                      ", con)
            ' If any listed column already exists, for example on a second run, the whole ALTER
            ' fails and none of the six columns is added. Control then jumps to the Catch and the
            ' step is logged as Failure.
            cmd.ExecuteNonQuery()
            con.Close()

            ' Entry_Date comes from Now turned into ISO 8601 text with the invariant culture, so
            ' its format does not follow the machine's culture settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','152','1','Ok')"
            ' sql_Statement is assigned right before Create_DB_Version, so the field holds this
            ' step's HF_LOG insert while that call runs. Moving the assignment below the call
            ' would leave the previous step's text in place during it.
            Create_DB_Version()
        Catch
            ' This runs when either Open or the command throws. Close is called whether or not the
            ' connection was opened, because closing an already closed SqlConnection does nothing.
            ' This keeps con closed for the following step.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','152','1','Failure')"
            Create_DB_Version()
        End Try

        ' This step runs even if sub-step 1 failed, because it has its own Try block. It is logged
        ' as sub-step 2 with the same hotfix ID 152.
        Try
            con.Open()

            Dim cmd As New SqlCommand("
           
           Alter table Quotation_Details
Add Appraisal_Price	numeric(18, 2)	,
Labor_Cost_Price	numeric(18, 2)	,
Labor_Selling_Price	numeric(18, 2)	
          
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','152','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','152','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Out_Date and then fills it for existing rows. Step 2 depends on step 1: if the column
    ''' is missing, the UPDATE fails and is logged as Failure.
    ''' </summary>
    Sub Execute_HF_153()
        Try
            con.Open()

            Dim cmd As New SqlCommand("
           
Alter table  Production_Transactions
Add Out_Date datetime                     
          
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','153','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','153','1','Failure')"
            Create_DB_Version()
        End Try

        ' The backfill runs even when step 1 failed because Out_Date already existed. That makes
        ' this step repeatable.
        Try
            con.Open()

            ' Only rows with both In and Out nonzero and no Out_Date are touched. For example, a
            ' row with In=1, Out=1 and Out_Date NULL gets its own Entry_Date copied in. A row with
            ' Out=0 keeps a NULL Out_Date. In is bracketed because IN is a reserved T-SQL keyword.
            Dim cmd As New SqlCommand("
           
            Update   Production_Transactions
Set Out_Date = Entry_Date where ([In] <> 0 and Out <>0)   and Out_Date is null             
          
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','153','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.1','153','2','Failure')"
            Create_DB_Version()
        End Try


    End Sub
    ''' <summary>
    ''' A single step under label 6.0.0.2. It creates a log table with per-barcode totals and
    ''' differences.
    ''' </summary>
    Sub Execute_HF_154()
        Try
            con.Open()

            ' ID is a plain nullable numeric with no IDENTITY and no key, so the database neither
            ' generates nor enforces unique values. Running this a second time fails because the
            ' table already exists, and that run is logged as Failure.
            Dim cmd As New SqlCommand("
           
CREATE TABLE [dbo].[Inventory_Bulk_Price_Update_Log](
	[ID] [numeric](18, 0) NULL,
	[Barcode] [nvarchar](50) NULL,
	[Entry_Date] [Datetime] NULL,
	[Gold_Ounce] [nvarchar](50) NULL,
	[T_Total_Cost] numeric (18,2) NULL,
	[T_Total_Selling] numeric (18,2) NULL,
	[T_Equivalent_Gold_18K] numeric (18,2) NULL,
	[Ounce_Difference] numeric (18,2) NULL,
	[Amount_Difference] numeric (18,2) NULL,
[Modified_By] [nvarchar](50) NULL
)  ON [PRIMARY]
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','154','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','154','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub


    ''' <summary>
    ''' Widens the address column of Clients (sub-step 1) and of Z_Invoice (sub-step 2) to
    ''' nvarchar(max). Each table has its own Try block, so a failure on one does not skip the
    ''' other.
    ''' </summary>
    Sub Execute_HF_155()
        Try
            con.Open()

            Dim cmd As New SqlCommand("
        Alter Table Clients
        Alter Column address nvarchar(max)
                      ", con)
            ' Altering a column to the type it already has does not raise an error. A repeated run
            ' of this step is therefore logged as Ok again, not as Failure.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','155','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','155','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim cmd As New SqlCommand("
        Alter Table Z_Invoice
        Alter Column address nvarchar(max)
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','155','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','155','2','Failure')"
            Create_DB_Version()
        End Try


    End Sub
    ''' <summary>
    ''' Three steps under label 6.0.0.2. Step 1 adds a char(10) permission column to
    ''' profile_access_details, step 2 fills it for existing profiles, and step 3 extends Z_MO.
    ''' </summary>
    Sub Execute_HF_156()
        Try
            con.Open()

            Dim cmd As New SqlCommand("
        Alter Table profile_access_details
        Add Gen_Cash_RV_PV char(10)
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','156','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','156','1','Failure')"
            Create_DB_Version()
        End Try

        ' The table is written Profile_Access_Details here and profile_access_details in step 1.
        ' Both refer to the same table only under a case-insensitive collation.
        Try
            con.Open()

            ' Only NULL rows are set, so existing profiles get 'ON' and any value already set
            ' stays unchanged. Because the column is char(10), the value is padded and reads back
            ' as ON followed by eight spaces. SQL equality comparisons ignore the trailing spaces.
            Dim cmd As New SqlCommand("
        Update  Profile_Access_Details
        Set Gen_Cash_RV_PV = 'ON' where Gen_Cash_RV_PV is Null
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','156','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','156','2','Failure')"
            Create_DB_Version()
        End Try

        ' Sub-step 3 is independent of the permission column. It runs even if both earlier steps
        ' failed.
        Try
            con.Open()

            ' All four Z_MO columns are added in one ALTER statement. If any one of them already
            ' exists, the statement fails and none of the four is added.
            Dim cmd As New SqlCommand("
        Alter Table Z_MO
        Add Job_Description nvarchar(max),
        Job_Charge numeric(18,2),
        External_Ref_number nvarchar(50),
        Category nvarchar(50);
        
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','156','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','156','3','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Adds Product_Name and Product_Weight to Z_MO (sub-step 1) and to Product (sub-step 2), then
    ''' backfills only Product (sub-step 3). In Z_MO the new columns stay NULL for existing rows.
    ''' </summary>
    Sub Execute_HF_157()
        Try
            con.Open()

            Dim cmd As New SqlCommand("
        Alter Table Z_MO
        Add Product_Name nvarchar(max),
       Product_Weight numeric(18,2);
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','157','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','157','1','Failure')"
            Create_DB_Version()
        End Try


        ' The column definitions are the same as in sub-step 1, so both tables get identical types
        ' for these two fields.
        Try
            con.Open()

            Dim cmd As New SqlCommand("
        Alter Table Product
        Add Product_Name nvarchar(max),
       Product_Weight numeric(18,2);
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','157','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','157','2','Failure')"
            Create_DB_Version()
        End Try


        ' The backfill runs after the Product ALTER. If that ALTER failed and the columns do not
        ' exist, this UPDATE fails too.
        Try
            con.Open()

            ' The filter checks only Product_Name. A row that already has a name but a NULL weight
            ' is left untouched. The string '0' is implicitly converted to the numeric value 0.00
            ' for Product_Weight.
            Dim cmd As New SqlCommand("
        Update Product
     Set Product_Name ='',
       Product_Weight='0' where Product_Name is Null;
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','157','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.2','157','3','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    Sub Execute_HF_158()
        Try
            con.Open()

            ' ID is an IDENTITY(1,1) primary key, so the database numbers rows 1, 2, 3 and so on.
            ' O_ID is a separate nullable number. Deletion is recorded through Delete_Flag,
            ' Delete_Date and Delete_By columns, and no delete cascade is defined here.
            Dim cmd As New SqlCommand("
    Create Table Online_Order_Main(
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[O_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Status] [nvarchar](50) NULL,
    [Source] [nvarchar](50) NULL,
	[Total] [numeric](18, 2) NULL,
	[Payment_method] [nvarchar] (50) NULL,
	[C_ID] [numeric](18, 0) NULL,
	[Delivery_Company] [nvarchar](50) NULL,
	[Package_Color] [nvarchar](50) NULL,
    [Website_Order_Number] [nvarchar](50) NULL,
    [Remarks] [nvarchar](Max) NULL,
	[Delete_Flag] [nchar](10) NULL, 
	[Delete_Date] datetime	NULL,
	[Delete_By]	nvarchar(50)	NULL,
	[Last_Modified] [datetime] NULL,
 CONSTRAINT PK_Online_Order_Main PRIMARY KEY ([ID]));


                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','158','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','158','1','Failure')"
            Create_DB_Version()
        End Try


        ' The details table is created without a declared foreign key to Online_Order_Main. Any
        ' link between the two through O_ID is therefore not enforced by the database.
        Try
            con.Open()

            ' Each line stores its own Entry_Date, price and carat, and an optional picture in an
            ' image column. ID again auto-increments from 1.
            Dim cmd As New SqlCommand("
   Create Table Online_Order_Details(
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[O_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Barcode] [nvarchar](50) NULL,
	[Item_Type] [nvarchar](50) NULL,
	[Note] [nvarchar](Max) NULL,
	[Price] [numeric](18, 2) NULL,
	[Carat] [numeric](18, 2) NULL,
	[Color] [nvarchar](50) NULL,
	[Size] [nvarchar](50) NULL,
	[Image_DB] [image] NULL,
	[Delete_Flag] [nchar](10) NULL, 
	[Delete_Date] datetime	NULL,
	[Delete_By]	nvarchar(50)	NULL
  CONSTRAINT PK_Online_Order_Details PRIMARY KEY ([ID]));

                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','158','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','158','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Adds Return_Default_Warehouse to the configuration table, then in sub-step 2 replaces NULL
    ''' with an empty string. Readers of existing rows then get '' instead of NULL.
    ''' </summary>
    Sub Execute_HF_159()
        Try
            con.Open()

            Dim cmd As New SqlCommand("
     
            Alter Table VELTENIX_Config
            Add Return_Default_Warehouse nvarchar(50)
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','159','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','159','1','Failure')"
            Create_DB_Version()
        End Try

        ' Runs even if the ADD failed because the column was already there. The NULL filter makes
        ' repeated runs change only rows that are still empty.
        Try
            con.Open()

            ' Any row whose warehouse value is already set keeps it. Only NULL becomes ''.
            Dim cmd As New SqlCommand("
     
            Update VELTENIX_Config
            Set Return_Default_Warehouse = '' where Return_Default_Warehouse is Null
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','159','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','159','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds two report permission columns, then in sub-step 2 defaults them to OFF for existing
    ''' profiles. This is unlike the ON default used for Gen_Cash_RV_PV.
    ''' </summary>
    Sub Execute_HF_160()
        Try
            con.Open()

            Dim cmd As New SqlCommand("
     
            Alter Table Profile_Access_Details
            Add Tools_Gold_Purchase_Report char(10),
                Tools_Sales_Report char(10)
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','160','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','160','1','Failure')"
            Create_DB_Version()
        End Try

        ' This backfill needs both columns from sub-step 1. If either is missing, the UPDATE fails
        ' and is logged as Failure under sub-step 2.
        Try
            con.Open()

            ' Only Tools_Gold_Purchase_Report is tested, and both columns are set together. A row
            ' with that column already filled keeps whatever Tools_Sales_Report holds, including
            ' NULL. Each 'OFF' is padded to ten characters by char(10).
            Dim cmd As New SqlCommand("
     
          Update Profile_Access_Details
            Set Tools_Gold_Purchase_Report ='OFF',
                Tools_Sales_Report ='OFF' where Tools_Gold_Purchase_Report is Null
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','160','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','160','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub

End Class
