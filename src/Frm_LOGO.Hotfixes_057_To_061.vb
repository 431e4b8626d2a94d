Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the hotfix 57 steps in order, each in its own Try, so a failing step is logged as
    ''' Failure and the remaining steps still run. Every HF_LOG row here carries DB_Version 5.8.7.0.
    ''' </summary>
    Sub Execute_HF_57()

        ' The sql declared in each Try is a SqlCommand that exists only inside that block. It
        ' hides any sql of wider scope, such as the shared sql string that the HF_62 and HF_63
        ' count queries assign, so these steps leave that string unchanged.
        Try

            con.Open()
            ' A newly added nullable char(10) column is null in every existing License row, and
            ' stays null until sub-step 2 below fills it.
            Dim sql As New SqlCommand("
               Alter Table License
               Add RV_XML_Writer char(10)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            ' The log text is prepared only after Close, so Create_DB_Version always starts with
            ' the connection closed, in the Ok branch and in the Failure branch.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','1','Ok')"

            ' This call sits inside the Try, so if Create_DB_Version itself throws, control passes
            ' to the Catch, which logs the same sub-step again, this time as Failure.
            Create_DB_Version()
        Catch ex As Exception
            ' Close on a connection that is already closed does nothing, so the connection ends up
            ' closed here whether Open or the command failed.
            con.Close()
            ' The Failure text keeps the same HF_ID and HF_SUB_ID as the Ok text, so each step is
            ' logged under one pair whatever its outcome, and only Status tells the two apart.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','1','Failure')"

            ' This call in the Catch has no handler around it in this method. An exception from it
            ' therefore leaves Execute_HF_57 at once, and every later step is skipped.
            Create_DB_Version()
        End Try
        ' Adding a column and filling it are separate commands because SQL Server compiles a whole
        ' batch before running it. An Update that names a column added in the same batch fails
        ' with an invalid column name. The Add step must therefore run before its fill step.
        Try

            con.Open()
            ' The null filter keeps this step repeatable. On a rerun the Add fails because the
            ' column already exists, and this Update touches only rows that are still null, so
            ' values already set stay as they are. RV_XML_Writer is char(10), so '0' is stored
            ' padded to ten characters. In .NET it reads back as "0" followed by nine spaces,
            ' while SQL comparisons ignore the trailing spaces.
            Dim sql As New SqlCommand("
               Update License
               Set RV_XML_Writer ='0' where RV_XML_Writer is null
                ", con)
            ' ExecuteNonQuery returns the number of rows changed, but that count is not read. An
            ' Update that matches no rows, for example on a rerun where every value is already
            ' set, still logs Ok.
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','2','Failure')"

            Create_DB_Version()
        End Try
        ' CREATE TABLE fails when the table already exists. A rerun then logs Failure for this
        ' step and leaves the existing table and its rows untouched.
        Try

            con.Open()
            ' ID is a numeric(18,0) IDENTITY(1,1) column, so the first row inserted gets 1, the
            ' next 2, and so on. No primary key or unique constraint is declared, so repeated
            ' Directory or MOF values are accepted. Every other column is a nullable nvarchar(50),
            ' so a value longer than 50 characters cannot be stored.
            Dim sql As New SqlCommand("
              CREATE TABLE [dbo].[XML_WRITER_CONFIG](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Directory] [nvarchar](50) NULL,
	[MOF] [nvarchar](50) NULL,
	[INV_PREFIX] [nvarchar](50) NULL,
	[FTP_URL] [nvarchar](50) NULL,
	[FTP_USERNAME] [nvarchar](50) NULL,
	[FTP_PASSWORD] [nvarchar](50) NULL
) ON [PRIMARY]

                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','3','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','3','Failure')"

            Create_DB_Version()
        End Try
        Try

            con.Open()
            ' Appraisal_Price is numeric(18,2): two decimal places and at most 16 digits before
            ' the point. A value such as 1250.005 is therefore stored as 1250.01.
            Dim sql As New SqlCommand("
               Alter Table Order_Details
               Add Appraisal_Price numeric(18,2)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','4','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','4','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' Existing rows take Final_Price as their appraisal value, so Final_Price 1250.00
            ' gives Appraisal_Price 1250.00. Rows whose Final_Price is null stay null, and rows
            ' that already hold an appraisal value keep it.
            Dim sql As New SqlCommand("
               Update Order_Details
               Set Appraisal_Price = Final_Price where Appraisal_Price is null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','5','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','5','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' This Add logs sub-step 7, and the Update after it logs sub-step 6. Sorting HF_LOG by
            ' HF_SUB_ID therefore lists the fill before the column it fills, although the Add runs
            ' first.
            Dim sql As New SqlCommand("
               Alter Table Shopify_Sold_Not_Inventory
              Add Remarks nvarchar(50)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','7','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','7','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' Only rows present at this point are marked 'Item Not Created'. Rows inserted later
            ' without Remarks remain null.
            Dim sql As New SqlCommand("
               Update Shopify_Sold_Not_Inventory
              set Remarks ='Item Not Created' where Remarks is null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','6','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','57','6','Failure')"

            Create_DB_Version()
        End Try


    End Sub
    ''' <summary>
    ''' Widens text columns to nvarchar(1000). Each column has its own Try, so a failure on one
    ''' table does not stop the others. Existing values are kept. If any stored value is longer than
    ''' 1000 characters the statement fails and that step is logged as Failure.
    ''' </summary>
    Sub Execute_HF_58()

        ' An Alter Column to the type the column already has succeeds. Unlike the Add steps of the
        ' other methods, a second run of this method can therefore log Ok again for each step.
        Try

            con.Open()
            ' nvarchar stores two bytes per character, so a value that uses the full 1000
            ' characters takes 2000 bytes. The Alter rewrites the column in place, and its
            ' existing text stays as it was.
            Dim sql As New SqlCommand("
               Alter Table Z_Certificate
              Alter Column Ingredients nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','1','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','1','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Z_Certificate
              Alter Column Ingredients2 nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','2','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Z_Certificate
              Alter Column Certificate_Text nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','3','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','3','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Order_Details
              Alter Column Invoice_Text nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','4','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','4','Failure')"

            Create_DB_Version()
        End Try

        ' Image_File_Name is widened in Purchase_Order_Details and in Inventory as two separate
        ' steps. If one step fails, one table can end at nvarchar(1000) while the other keeps its
        ' old size.
        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Purchase_Order_Details
              Alter Column Image_File_Name nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','5','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','5','Failure')"

            Create_DB_Version()
        End Try
        ' This Inventory step logs sub-step 7, and the Z_MO step after it logs sub-step 6, so the
        ' HF_SUB_ID order in HF_LOG is not the order in which the steps run.
        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Inventory
              Alter Column Image_File_Name nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','7','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','7','Failure')"

            Create_DB_Version()
        End Try
        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Z_MO
              Alter Column Address nvarchar(1000)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','6','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','58','6','Failure')"

            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Adds Abbreviation to stone names and then seeds it from Name, with the Add running first so
    ''' the Update can compile.
    ''' </summary>
    Sub Execute_HF_59()

        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table Setup_Stone_Names
             Add Abbreviation nvarchar(50)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','59','1','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','59','1','Failure')"

            Create_DB_Version()
        End Try
        Try

            con.Open()
            ' Each stone starts with its full name as its abbreviation. A stone whose Name is null
            ' keeps a null Abbreviation. On a rerun, abbreviations edited since are kept, because
            ' only null values are filled.
            Dim sql As New SqlCommand("
              Update Setup_Stone_Names
             Set  Abbreviation = Name where Abbreviation  is null
                ", con)
            ' The whole fill is a single Update statement. If any Name is longer than the 50
            ' characters Abbreviation holds, SQL Server rejects the statement as a whole, no row
            ' is filled, and sub-step 2 is logged as Failure.
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','59','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.0','59','2','Failure')"

            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Creates Inventory_Service_Details, then adds Show_Diamond_PO_Weight_B to VELTENIX_Config and
    ''' fills it with '0', then creates Z_Item_Details_Sheet, logging sub-steps 1 to 4 under
    ''' DB_Version 5.8.7.1. On a second run the two CREATE TABLE steps and the Add fail and are
    ''' logged as Failure. The fill still runs and changes only rows that are still null.
    ''' </summary>
    Sub Execute_HF_60()

        Try

            con.Open()
            ' Purchase_Carat is numeric(18,0) and holds whole numbers only, so 1.5 is stored as 2.
            ' Stones, Price_Per_Stone and Total_Cost keep two decimals. Delete_Flag is nchar(10),
            ' so a short flag reads back in .NET padded with spaces to ten characters.
            Dim sql As New SqlCommand("
               CREATE TABLE [dbo].[Inventory_Service_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Inv_ST_MID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Barcode] [nvarchar](50) NULL,
	[Description] [nvarchar](500) NULL,
	[Service_Type] [nvarchar](50) NULL,
	[S_ID] [numeric](18, 0) NULL,
	[Purchase_Carat] [numeric](18, 0) NULL,
	[Stones] [numeric](18, 2) NULL,
	[Price_Per_Stone] [numeric](18, 2) NULL,
	[Total_Cost] [numeric](18, 2) NULL,
	[Notes] [nvarchar](500) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','1','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','1','Failure')"

            Create_DB_Version()
        End Try
        Try

            con.Open()
            Dim sql As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Show_Diamond_PO_Weight_B char(10)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','2','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' Same padding and null-filter behaviour as the RV_XML_Writer fill: '0' is stored
            ' padded to char(10), and rows already set are left alone on a rerun.
            Dim sql As New SqlCommand("
               Update VELTENIX_Config
               Set Show_Diamond_PO_Weight_B ='0' where Show_Diamond_PO_Weight_B is Null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','3','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','3','Failure')"

            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' Image_DB and QR_Code use the image type, which holds binary data up to 2^31-1 bytes
            ' and is read back as a byte array. Appraisal_Details allows 1000 characters, and
            ' Description, Remarks and External_URL allow 500. Every other text column, including
            ' Service_Unit_Cost and Service_Qty, allows 50, and the numeric columns keep two
            ' decimals.
            Dim sql As New SqlCommand("
     CREATE TABLE [dbo].[Z_Item_Details_Sheet](
	[ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,
	[Barcode] [nvarchar](50) NULL,
    [Description] [nvarchar](500) NULL,
    [Category] [nvarchar](50) NULL,
    [Collection] [nvarchar](50) NULL,
    [Color] [nvarchar](50) NULL,
    [Size] [nvarchar](50) NULL,
    [Entry_Date] [DateTime] NULL,
    [Warehouse] [nvarchar](50) NULL,
    [Appraisal_Details] [nvarchar](1000) NULL,
    [Remarks] [nvarchar](500) NULL,
    [External_Reference] [nvarchar](50) NULL,
    [External_URL] [nvarchar](500) NULL,
    [Gold_Import_Reference] [nvarchar](50) NULL,
    [Gross_Weight] [numeric](18, 2) NULL,
    [Weight] [numeric](18, 2) NULL,
    [Loss] [numeric](18, 2) NULL,
    [Cost_Gold] [numeric](18, 2) NULL,
    [Overall_Cost] [numeric](18, 2) NULL,
    [Total_Cost] [numeric](18, 2) NULL,
    [Margin_Profit] [numeric](18, 2) NULL,
    [Total_Selling] [numeric](18, 2) NULL,
    [WS_Total_Cost] [numeric](18, 2) NULL,
    [WS_Total_Selling] [numeric](18, 2) NULL,
    [Total_Carat] [numeric](18, 2) NULL,
    [Carat] [nvarchar](50) NULL,
    [Stock_Type] [nvarchar](50) NULL,
    [Stone_Imported_Barcode] [nvarchar](50) NULL,
    [Stones_Specs] [nvarchar](50) NULL,
    [Service_Type] [nvarchar](50) NULL,
    [Service_Unit_Cost] [nvarchar](50) NULL,
    [Service_Qty] [nvarchar](50) NULL,
    [Service_Cost] [numeric](18, 2) NULL,
    [Service_Notes] [nvarchar](50) NULL,
   [Image_DB] [Image] NULL,
    [QR_Code] [Image] NULL
) ON [PRIMARY]
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','4','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','60','4','Failure')"

            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Single-step hotfix logged as sub-step 1 under DB_Version 5.8.7.1. The new column is left
    ''' null for existing rows, since no fill step follows it.
    ''' </summary>
    Sub Execute_HF_61()

        Try

            con.Open()
            ' nvarchar(160) limits each template to 160 characters. Under SQL Server's default
            ' settings, a longer value is rejected with a truncation error rather than cut short.
            Dim sql As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Sales_SMS_Template nvarchar(160)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','61','1','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','61','1','Failure')"

            Create_DB_Version()
        End Try


    End Sub

End Class
