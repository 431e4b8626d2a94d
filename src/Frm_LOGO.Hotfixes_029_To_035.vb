Imports System.Data.SqlClient
Imports DevExpress.Utils.Svg
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Web.UI
Imports Seagull.BarTender.Print
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form
#Region " Declaration For BarTender "
#End Region
#Region " 5.6.4.1 "

    Public Sub Execute_HF_29()
        ' Each step has its own Try, so one failure is logged as Failure and the remaining steps
        ' still run. A column that already exists on a rerun is one such failure.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
        Alter Table Suppliers
        Add Manufacturer char(10)
 
", con)
            ' ExecuteNonQuery throws a SqlException when SQL Server rejects the statement, for
            ' example because of a duplicate column name, and that exception is what routes the
            ' step to the Catch.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture, which SQL Server
            ' parses the same way whatever its own date settings, so Entry_Date is stored as the
            ' right date.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','1','Ok')"
            ' The log insert is handed over through sql_Statement, so it is assigned immediately
            ' before each Create_DB_Version call.
            Create_DB_Version()
        Catch ex As Exception
            ' SqlConnection.Open throws if the connection is already open, so closing here lets
            ' the next step reopen con. Close on a connection that is already closed does nothing.
            con.Close()
            ' HF_LOG gets only the status and not the error text. The cause of a Failure row has
            ' to be found by running the statement again by hand.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','1','Failure')"
            Create_DB_Version()
        End Try
        ' This backfill is a separate command because SQL Server compiles a whole batch before
        ' running it, so an UPDATE naming a column added in the same batch would fail. Because it
        ' has its own Try, it still runs when the ALTER step failed because the column already
        ' existed.
        Try
            con.Open()
            ' The integer 0 is converted implicitly to char(10) and stored as '0' followed by nine
            ' spaces of padding.
            Dim Sql_Text As New SqlClient.SqlCommand("
        Update Suppliers
        Set Manufacturer =0 where Manufacturer is null
 
", con)
            ' Only NULL matches. A Manufacturer already holding '1' or an empty string is left as
            ' it is.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','2','Failure')"
            Create_DB_Version()
        End Try
        ' Existing rows get NULL in the new column. The next step fills them with '0'.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
        Alter Table Setup_Prod_Description
        Add Finished_Goods char(10)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','3','Failure')"
            Create_DB_Version()
        End Try
        ' On a first run, where the ADD above has just created Finished_Goods, every existing row
        ' is NULL and so every row gets '0'.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
        Update Setup_Prod_Description
        Set Finished_Goods ='0'  where Finished_Goods is null
 
", con)
            ' A row whose Finished_Goods is an empty string is not null and stays unchanged. The
            ' Payment_Type backfill below differs, because it treats '' as missing too.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','4','Failure')"
            Create_DB_Version()
        End Try
        ' Existing rows get NULL in loss. The next step sets them to 0.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
       Alter Table WholeSale_Details
      Add loss numeric(18,2)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
       Update WholeSale_Details
      set loss = 0  where loss is null
 
", con)
            ' With 0 filled in, an expression such as an amount minus loss gives a number for
            ' older rows. If NULL were left in place, any such arithmetic on those rows would
            ' yield NULL.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','6','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
       Alter Table WholeSale_Main
      Add warehouse nvarchar(50)
 
", con)
            ' This step is logged as sub ID 10 although it runs seventh. The steps after it log 7,
            ' 8 and 9, so the sub IDs in this method do not follow run order.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','10','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
       Alter Table Supplier_Statement
      Add Hide char(10)
 
", con)
            ' Hide is added with no default and no backfill, so existing Supplier_Statement rows
            ' hold NULL in it.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','7','Failure')"
            Create_DB_Version()
        End Try
        ' Empty strings and nulls are both treated as missing and become 'Cash'.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
      Update Supplier_Payment_Details
        Set Payment_Type = 'Cash' where (Payment_Type='' or Payment_Type is null)
 
", con)
            ' Payment_Type is not added by this method, so the step expects
            ' Supplier_Payment_Details to have it already and logs sub ID 8 Failure otherwise. SQL
            ' Server's = comparison ignores trailing spaces, so a Payment_Type of '   ' also
            ' equals '' and becomes 'Cash'.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','8','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
       Alter Table Stones_Inventory
      Add Collection nvarchar(50)
 
", con)
            ' Collection is nvarchar(50) with no default, so existing Stones_Inventory rows keep
            ' NULL. This is the last HF_ID 29 step.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','29','9','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    Public Sub Execute_HF_30()
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
        Alter Table VELTENIX_Config
        Add Prod_Module2_Convert_995 char(10)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','30','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','30','1','Failure')"
            Create_DB_Version()
        End Try
        ' This runs even if the ADD step failed, so rows from an earlier run that are still null
        ' are filled as well.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
       Update VELTENIX_Config
        Set Prod_Module2_Convert_995 = '0' where Prod_Module2_Convert_995 is null
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','30','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.1','30','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
#Region " 5.6.4.2 "
    Public Sub Execute_HF_31()
        Try
            ' ALTER COLUMN fails, and the step is logged as Failure, if existing values cannot be
            ' converted to nvarchar(50) or would be truncated by it.
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Purchase_Order_Details
    Alter Column Prefix1 nvarchar(50)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Unlike the ADD steps, repeating this retype on a column that is already nvarchar(50)
            ' raises no duplicate error, so a rerun can log Ok again.
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Purchase_Order_Details
    Alter Column Prefix2 nvarchar(50)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Sub IDs 1 to 3 cover Purchase_Order_Details and sub IDs 4 to 6 cover Inventory, each
            ' group in Prefix1, Prefix2, Prefix3 order.
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Purchase_Order_Details
    Alter Column Prefix3 nvarchar(50)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' After this step Inventory's prefix columns have the same nvarchar(50) type as those
            ' in Purchase_Order_Details. A value of up to 50 characters copied between them fits
            ' in both.
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Inventory
    Alter Column Prefix1 nvarchar(50)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Inventory
    Alter Column Prefix2 nvarchar(50)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Inventory
    Alter Column Prefix3 nvarchar(50)
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','6','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table Z_Certificate
    Add Ingredients nvarchar(500)
 
", con)
            ' Ingredients is nvarchar(500), which holds up to 500 characters, ten times the width
            ' of the Prefix columns. Existing Z_Certificate rows get NULL.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.2','31','7','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
#Region " 5.6.4.4 "
    Public Sub Execute_HF_32()
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
    Alter Table VELTENIX_Config
   add Adjustment_Auto_Check char(10)
 
", con)
            ' Adjustment_Auto_Check follows the same add-then-fill pattern as the other
            ' VELTENIX_Config flags, with '0' as its starting value.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','32','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','32','1','Failure')"
            Create_DB_Version()
        End Try
        ' Only rows where the value is null are set to '0', so a rerun keeps a setting already made.
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
    Update VELTENIX_Config
   Set Adjustment_Auto_Check ='0' where Adjustment_Auto_Check is null
 
", con)
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','32','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','32','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    Public Sub Execute_HF_33()
        Try
            ' CREATE TABLE has no existence check. On a second run it fails and a Failure row is
            ' logged, while the existing table is left as it is.
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
   CREATE TABLE [dbo].[End_Day_Summary_Status](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Operation_Day] [datetime] NULL,
	[Type] [nvarchar](50) NULL,
	[Min_Date] [datetime] NULL,
	[Max_Date] [datetime] NULL,
	[Min_Ref] [nvarchar](50) NULL,
	[Max_Ref] [nvarchar](50) NULL
) ON [PRIMARY]
 
", con)
            ' IDENTITY(1,1) makes SQL Server number the rows itself, starting at 1 and adding 1
            ' per insert. If no insert fails, the first three rows get ID 1, 2 and 3. An INSERT
            ' must leave ID out of its column list unless IDENTITY_INSERT is switched on. Every
            ' other column allows NULL.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','33','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','33','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    Public Sub Execute_HF_34()
        Try
            con.Open()
            ' U_ID and W_ID are numeric(18,0), which means whole numbers of up to 18 digits with
            ' no fractional part, and both allow NULL.
            Dim Sql_Text As New SqlClient.SqlCommand("
   CREATE TABLE [dbo].[User_Warehouses](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[U_ID] [numeric](18, 0) NULL,
	[W_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
 
", con)
            ' No existence check comes before this CREATE TABLE, so a rerun fails and logs sub ID
            ' 1 Failure while the table and its rows stay. Delete_Flag is nchar(10), so a flag
            ' written as '1' reads back padded to ten characters.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            ' Ok here means only that the table was created. It starts empty, and this method adds
            ' no rows.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','34','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.4','34','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
#Region " 5.6.4.5 "
    Public Sub Execute_HF_35()
        Try
            con.Open()
            Dim Sql_Text As New SqlClient.SqlCommand("
  Alter Table Z_MO
Add Repair_image Image
 
", con)
            ' The image type holds binary data of up to 2,147,483,647 bytes. Existing Z_MO rows
            ' get NULL in Repair_image.
            Sql_Text.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.5','35','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.5','35','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
End Class
