' Upgrades the SQL Server schema one hotfix at a time: each Execute_HF method runs a fixed list of
' steps that add columns, fill defaults, create a table or create a stored procedure. Every step
' follows the same path through the shared connection con: open it, run one command with
' ExecuteNonQuery, close it, place an HF_LOG insert naming the hotfix, sub-step and Ok or Failure
' in the shared field sql_Statement, then call Create_DB_Version. Steps within a method run in
' source order, and a step that fills a column relies on the Alter before it having succeeded on
' this run or an earlier one.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
Imports System.Drawing.Printing

Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Each step runs in its own Try and writes its own log entry. A failed step, such as an Alter
    ''' on a column that already exists, is recorded and does not stop the steps after it. This lets
    ''' the upgrade be run again.
    ''' </summary>
    Public Sub Execute_HF_84()
        ' Sub-step 1 of hotfix 84; the HF_ID and HF_SUB_ID pair ('84','1') in both log texts below
        ' identifies this Alter in HF_LOG.
        Try

            ' The connection is opened for this one command only and closed again on both the
            ' success and failure paths, so no step leaves it open for the next.
            con.Open()

            ' An Add with no default leaves every existing row NULL in the new column, which is
            ' the state the "is null" Update in sub-step 2 looks for.
            Dim Command As New SqlCommand("
                 Alter Table VELTENIX_CONFIG
               Add Sales_Price_Gram_Purity char(10)
                ", con)
            ' A SqlException here, for example when the column already exists, skips the Close and
            ' the Ok entry below and goes straight to the Catch.
            Command.ExecuteNonQuery()
            ' Closing before the log call means Create_DB_Version is entered with con closed, the
            ' same as on the Failure path.
            con.Close()

            ' The log insert is stored in sql_Statement just before Create_DB_Version is called.
            ' The field must be assigned before every call.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84','1','Ok')"
            ' If Create_DB_Version throws here, the Catch below runs as well and tries to log a
            ' Failure for the same sub-step.
            Create_DB_Version()
        Catch ex As Exception
            ' Open on an SqlConnection that is already open throws. The connection is closed here
            ' so the next step's Open can succeed after this command fails.
            con.Close()
            ' The Entry_Date text uses the invariant culture, so the ':' separators and the
            ' calendar do not change with the machine's regional settings; HH gives 24-hour time,
            ' so 2:05:09 PM is written as 14:05:09.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84','1','Failure')"
            ' Nothing wraps this call, so an exception thrown by Create_DB_Version inside the
            ' Catch leaves Execute_HF_84 and the remaining sub-steps do not run.
            Create_DB_Version()
        End Try

        ' The Alter above must run before this Update, which names the new column. Each step has
        ' its own Try, so if the Alter failed because the column already exists, this fill still
        ' runs. The "is null" filter fills only rows that were never set and keeps values chosen
        ' since.
        Try

            ' A failed Open is handled like a failed command: control goes to the Catch, which
            ' closes con and logs Failure for 84/2.
            con.Open()

            ' char(10) pads with trailing spaces, so '750' is stored as '750' followed by seven
            ' spaces. SQL equality ignores the padding. A .NET string compare on the value read
            ' back does not, so trim it first.
            Dim Command As New SqlCommand("
               Update VELTENIX_CONFIG
               Set Sales_Price_Gram_Purity ='750' where Sales_Price_Gram_Purity is null
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84','2','Failure')"
            Create_DB_Version()
        End Try


        ' Sub-step 3 adds an nvarchar(250) Remarks column to expense payments with no fill step,
        ' so existing payments keep NULL remarks.
        Try

            con.Open()

            Dim Command As New SqlCommand("
                 Alter Table Expense_Payment_Details
               Add Remarks nvarchar(250)
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            ' Sub-step numbers follow execution order, 1 to 3 for hotfix 84, and restart at 1 in
            ' each Execute_HF method.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','84','3','Failure')"
            Create_DB_Version()
        End Try


    End Sub
    Public Sub Execute_HF_85()
        Try

            con.Open()

            Dim Command As New SqlCommand("
                 Alter Table VELTENIX_CONFIG
               Add Show_Weight_Gold_Sales_Invoice char(10)
                ", con)
            ' On a rerun this Add fails because the column already exists, and only a Failure row
            ' is written for 85/1.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','85','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','85','1','Failure')"
            Create_DB_Version()
        End Try

        ' This Update runs whatever 85/1 logged; it fails only if the column is absent, in which
        ' case 85/2 is logged as Failure.
        Try

            con.Open()

            ' The flag is stored as char(10), so '1' reads back as '1' followed by nine spaces.
            Dim Command As New SqlCommand("
                Update VELTENIX_CONFIG
               set Show_Weight_Gold_Sales_Invoice='1' where Show_Weight_Gold_Sales_Invoice is Null
                ", con)
            ' Only NULL rows receive '1', so a flag changed to another value before a rerun keeps
            ' that value.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','85','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','85','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds an nvarchar(150) Description column to Gems_Audit_log in a single step logged as 86/1;
    ''' nothing fills it, so existing audit rows keep NULL.
    ''' </summary>
    Public Sub Execute_HF_86()
        Try

            con.Open()

            Dim Command As New SqlCommand("
                 Alter Table Gems_Audit_log
               Add Description nvarchar(150)
                ", con)
            ' Rerunning fails here once the column exists, which produces a Failure row but leaves
            ' the table unchanged.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','86','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','86','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Unit columns to Stones_Inventory and Purchase_Order_Details, Delivery_Date to Z_MO and
    ''' a sales description setting to VELTENIX_CONFIG, in six logged sub-steps. Only
    ''' Stones_Inventory.Unit and the setting get a fill, each directly after its own Alter.
    ''' </summary>
    Public Sub Execute_HF_87()
        Try

            con.Open()

            Dim Command As New SqlCommand("
              Alter Table Stones_Inventory
            Add Unit nvarchar(50)

                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87','1','Failure')"
            Create_DB_Version()
        End Try

        ' Existing stones get 'ct' as their unit; rows inserted after this upgrade are not touched
        ' by this step.
        Try

            con.Open()

            Dim Command As New SqlCommand("
              Update Stones_Inventory
            Set  Unit ='ct' where Unit is null

                ", con)
            ' Only NULL units change, so a unit edited between runs is kept when this hotfix runs
            ' again.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87','2','Failure')"
            Create_DB_Version()
        End Try

        ' Purchase_Order_Details gets the same nvarchar(50) Unit column but no fill, so its
        ' existing rows stay NULL.
        Try

            con.Open()

            Dim Command As New SqlCommand("
              Alter Table Purchase_Order_Details
            Add Unit nvarchar(50)

                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.8.0','87','3','Failure')"
            Create_DB_Version()
        End Try


        ' Z_MO.Delivery_Date is also added by sub-step 20 of hotfix 83; where that ran, this Add
        ' fails, 87/4 is logged as Failure and the column is left as it was.
        Try

            con.Open()

            Dim Command As New SqlCommand("
               Alter Table Z_MO
                Add Delivery_Date Nvarchar(50)
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','87','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','87','4','Failure')"
            Create_DB_Version()
        End Try

        ' Because this column is nvarchar(50), the '0' written in sub-step 6 is stored as one
        ' character with no padding.
        Try

            con.Open()

            Dim Command As New SqlCommand("
               Alter Table VELTENIX_CONFIG
                Add Sales_Description_With_Color_Size Nvarchar(50)
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','87','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','87','5','Failure')"
            Create_DB_Version()
        End Try


        ' '0' is written only where the column is still NULL, so a value set before the upgrade is
        ' kept.
        Try

            con.Open()

            Dim Command As New SqlCommand("
              Update VELTENIX_CONFIG
                Set Sales_Description_With_Color_Size ='0' where Sales_Description_With_Color_Size is null
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','87','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','87','6','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    Public Sub Execute_HF_88()
        Try

            con.Open()

            Dim Command As New SqlCommand("
              Alter Table VELTENIX_Config
            Add Group_Stones_Label_Certificate_By_Type nvarchar(50)

                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.10.0','88','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.10.0','88','1','Failure')"
            Create_DB_Version()
        End Try

        ' This fill runs even when the Alter above failed, for example when the column already
        ' exists. Only NULL rows receive '1'.
        Try

            con.Open()

            ' The column is nvarchar(50), so '1' is stored as a single character, unlike the
            ' char(10) flags in other hotfixes that pad to ten.
            Dim Command As New SqlCommand("
              Update VELTENIX_Config
            Set Group_Stones_Label_Certificate_By_Type ='1' where  Group_Stones_Label_Certificate_By_Type is Null

                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.10.0','88','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.10.0','88','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    Public Sub Execute_HF_89()
        Try

            ' SQL Server requires CREATE PROCEDURE to be the only statement in its batch, so this
            ' command sends the procedure text alone.
            con.Open()

            ' Each output row holds four catalogue items. ROW_NUMBER numbers the rows, (row_num -
            ' 1) / 4 picks the output row and row_num % 4 picks the slot. For example, rows 1 to 4
            ' form group 0 with slots 1, 2, 3 and 0, so row 4 fills Barcode4. Row 5 starts group 1
            ' in slot 1. MAX keeps the single non-null value in each slot. A short final group
            ' leaves its unused slots NULL, and an empty source returns no rows.
            Dim Command As New SqlCommand("
         Create PROCEDURE [dbo].[CatalogData4Columns]
AS
BEGIN
	SET NOCOUNT ON;
	SELECT
  Logo_Small,	
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4
FROM (
  SELECT 
    [Logo_Small],
    [Barcode],
    [Description],
    [Image_DB],
    ROW_NUMBER() OVER(ORDER BY ID) AS row_num
  FROM 
    [Z_Inventory],[Display]
) AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4),Logo_Small
END
                ", con)
            ' This creates the procedure but does not run it. The FROM names Z_Inventory and
            ' Display with no join condition, so each inventory row is paired with each Display
            ' row; with exactly one Display row, the numbering follows the inventory rows alone. A
            ' rerun fails because the procedure already exists, and 89/1 is logged as Failure with
            ' the existing procedure left in place.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','89','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','89','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Creates the Shopify_Additional_Variants table, adds Remarks columns to Stones_Inventory and
    ''' Order_Return, and zeroes pending stone counts, in four sub-steps logged as 90/1 to 90/4.
    ''' </summary>
    Public Sub Execute_HF_90()
        Try

            con.Open()

            ' CREATE TABLE fails if the table already exists. That failure is logged, and the
            ' steps after it in this method still run.
            Dim Command As New SqlCommand("
     CREATE TABLE [dbo].[Shopify_Additional_Variants](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Stock_ID] [nvarchar](50) NULL,
	[Barcode] [nvarchar](50) NULL,
	[Product_ID] [nvarchar](50) NULL,
	[Variant_ID] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            ' ID is generated from 1 upward in steps of 1, and every other column accepts NULL; ON
            ' [PRIMARY] places the table in the primary filegroup.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','1','Failure')"
            Create_DB_Version()
        End Try

        ' Stones_Inventory gets an nvarchar(500) Remarks column with no fill, so existing stones
        ' keep NULL remarks.
        Try

            con.Open()

            Dim Command As New SqlCommand("
                Alter Table Stones_Inventory
                Add Remarks nvarchar(500)
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','2','Failure')"
            Create_DB_Version()
        End Try


        ' Order_Return gets the same Remarks column, also left NULL on existing rows.
        Try

            con.Open()

            Dim Command As New SqlCommand("
                Alter Table Order_Return
                Add Remarks nvarchar(500)
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','3','Failure')"
            Create_DB_Version()
        End Try
        ' Both pending columns are set to '0' only when Carat_Pending is null. A row with a null
        ' Stones_Qty_Pending and a non-null Carat_Pending is left unchanged.
        Try

            con.Open()

            Dim Command As New SqlCommand("
                Update Stones_Inventory set  Carat_Pending='0', Stones_Qty_Pending='0' where Carat_Pending is null
                
                ", con)
            ' Both pending columns must already exist on Stones_Inventory, since no step here adds
            ' them; otherwise the Update fails and 90/4 is logged as Failure.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.11.0','90','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    Public Sub Execute_HF_91()
        Try

            con.Open()

            Dim Command As New SqlCommand("
                Alter Table License
                Add Install_Update Char(10)
                ", con)
            ' Char(10) pads short values, which matters for the '1' written in sub-step 2: it
            ' reads back in .NET as '1' followed by nine spaces.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','1','Failure')"
            Create_DB_Version()
        End Try

        ' This runs after Install_Update is added, and fills only rows whose value is still NULL.
        Try

            con.Open()

            Dim Command As New SqlCommand("
               Update License
                Set Install_Update ='1' where Install_Update is Null
                ", con)
            ' A rerun changes no rows, since every existing row got '1' the first time; a License
            ' row inserted later with NULL Install_Update would be set to '1' on the next run.
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','2','Failure')"
            Create_DB_Version()
        End Try


        ' Modified_By has no fill step, so existing License rows keep NULL in it.
        Try

            con.Open()

            Dim Command As New SqlCommand("
                Alter Table License
                Add Modified_By nvarchar(50)
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','3','Failure')"
            Create_DB_Version()
        End Try
        ' Last_Modified is a datetime rather than text; existing rows start as NULL and no step
        ' here gives them a value.
        Try

            con.Open()

            Dim Command As New SqlCommand("
                Alter Table License
                Add Last_Modified Datetime
                ", con)
            Command.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.12.0','91','4','Failure')"
            ' On a rerun against an already upgraded database, hotfix 91 ends with Failure rows
            ' for 91/1, 91/3 and 91/4, since those columns exist, and an Ok row for 91/2, whose
            ' Update matches no rows.
            Create_DB_Version()
        End Try
    End Sub
End Class
