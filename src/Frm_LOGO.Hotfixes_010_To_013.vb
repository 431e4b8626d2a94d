Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports QRCoder
Imports System.Security.Cryptography
Imports CrystalDecisions.Shared
Imports System.Math


Partial Public Class Frm_LOGO
    Inherits Form



    ''' <summary>
    ''' Each step sits in its own Try, so a failing step is logged as FAILURE and the next step
    ''' still runs. Steps are keyed by version, HF_ID and HF_SUB_ID.
    ''' </summary>
    Sub Execute_HF_10()

        Try
            ' Adding a column that already exists raises an error, so re-running this step logs
            ' FAILURE even though the column is present.
            con.Open()
            ' Variant_ID is a column separate from the Shopify_Variant_ID that Execute_HF_8 adds
            ' to this table. Once both methods have run, the table has two variant columns, and
            ' queries must name the one they mean.
            Dim cmd As New SqlCommand(" Alter table Shopify_Sold_Not_Inventory
            Add Variant_ID nvarchar(50)

 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','10','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','10','1','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            ' Only null selling values are filled with cost; rows that already have a selling
            ' value keep it, so running this again changes nothing new.
            Dim cmd As New SqlCommand("Update  Inventory set T_Overall_Selling = T_Overall_Cost where T_Overall_Selling is null ", con)
            ' Example: a row with T_Overall_Cost 150.00 and a NULL T_Overall_Selling ends with
            ' both at 150.00. A row whose cost is also NULL keeps a NULL selling value. The count
            ' of rows changed is not used.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','10','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','10','2','FAILURE')"
            Create_DB_Version()


        End Try


    End Sub


    Sub Execute_HF_11()

        Try
            con.Open()
            ' The drop must come before the CREATE below, or the CREATE fails on the existing
            ' table. Any rows in Z_Statement are lost. If the table is absent, this step logs
            ' FAILURE but the CREATE still runs.
            Dim cmd As New SqlCommand(" Drop Table Z_Statement
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','1','FAILURE')"
            Create_DB_Version()


        End Try


        Try
            con.Open()
            ' Balances are stored as nvarchar, so totals or comparisons on them need an explicit
            ' conversion.
            Dim cmd As New SqlCommand("CREATE TABLE [dbo].[Z_Statement](
	[Client_ID] [nvarchar](50) NULL,
	[Company] [nvarchar](50) NULL,
	[NAME] [nvarchar](100) NULL,
	[Account_Balance] [nvarchar](50) NULL,
	[Account_Balance_Gold] [nvarchar](50) NULL,
	[Balance] [nvarchar](50) NULL,
	[Balance_G] [nvarchar](50) NULL,
	[Date_From] [datetime] NULL,
	[Date_To] [datetime] NULL,
	[C_ID] [nvarchar](50) NULL,
	[R_ID] [nvarchar](50) NULL,
	[Brought_Forward] [nvarchar](50) NULL,
	[remarks] [nvarchar](500) NULL
) ON [PRIMARY]

 ", con)
            ' Z_Statement has no ID column, no IDENTITY and no key, so nothing in the table itself
            ' separates two identical rows. Client_ID, C_ID and R_ID are text, and Date_From and
            ' Date_To are its only datetime columns.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','2','FAILURE')"
            Create_DB_Version()


        End Try

        ' Z_Statement_Details is not dropped by this method, so its rows are kept while its column
        ' lengths change.
        Try
            con.Open()
            ' Changing the length fails if existing values are longer than 250 characters.
            Dim cmd As New SqlCommand("Alter Table Z_Statement_Details
                Alter Column INV_REC nvarchar(250)
 ", con)
            ' This ALTER COLUMN states neither NULL nor NOT NULL, so the column's nullability is
            ' set again by the statement rather than carried over from before.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','3','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            ' This step runs fourth but logs sub step 7. Sub step 4 belongs to the
            ' Production_Transactions step below.
            Dim cmd As New SqlCommand("Alter Table Z_Statement_Details
                Alter Column Notes nvarchar(250)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','7','FAILURE')"
            Create_DB_Version()


        End Try




        Try
            con.Open()
            ' IN is a reserved word in T-SQL, so the In column must stay bracketed in every query
            ' that names it. In, Out and Loss_Value keep two decimal places.
            Dim cmd As New SqlCommand("CREATE TABLE [dbo].[Production_Transactions](
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL ,
    [S_ID] Numeric(18,0) NULL,
	[Entry_Date] [datetime] NULL,
	[Description] [nvarchar](250) NULL,
	[In] Numeric(18,2) NULL,
	[Out] Numeric(18,2) NULL,
    [Last_Modified] [datetime] NULL,
    [Modified_By] [nvarchar](50) NULL,
    [Loss_Type] [nvarchar](50) NULL,
    [Loss_Value] Numeric(18,2) NULL,
    [Delete_Flag] [char](10) NULL,
    [Delete_User] [nvarchar](50) NULL,
    [Delete_Date] [datetime] NULL
) ON [PRIMARY]

 ", con)
            ' ID starts at 1 and rises by 1 per row. In, Out and Loss_Value keep 16 digits before
            ' the point, so 12.345 is stored as 12.35.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','4','FAILURE')"
            Create_DB_Version()


        End Try


        Try
            con.Open()
            ' Lookup table for the values written to Production_Transactions.Loss_Type. Re-running
            ' the CREATE fails once the table exists.
            Dim cmd As New SqlCommand("CREATE TABLE [dbo].[Setup_Loss_Type](
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL ,
    [Loss_Type] [nvarchar](50) NULL
    
) ON [PRIMARY]

 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','5','FAILURE')"
            Create_DB_Version()


        End Try


        Try
            con.Open()
            ' Description here is nvarchar(50), while Production_Transactions.Description is
            ' nvarchar(250). A description of 51 to 250 characters fits the transaction table but
            ' not this list.
            Dim cmd As New SqlCommand("CREATE TABLE [dbo].[Setup_Prod_Description](
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL ,
    [Description] [nvarchar](50) NULL
    
) ON [PRIMARY]

 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.2','11','6','FAILURE')"
            Create_DB_Version()


        End Try


    End Sub

    Sub Execute_HF_12()

        Try
            con.Open()
            ' Because the step logs FAILURE when the column already exists, a FAILURE entry can
            ' also mean an earlier run already applied it.
            Dim cmd As New SqlCommand(" Alter Table Order_Main
            Add Shopify_Order_Name nvarchar(50)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','1','FAILURE')"
            Create_DB_Version()


        End Try

        ' Sub steps 2 to 4 are separate, so one Notes column can be set to 550 while another keeps
        ' its old length if its step fails.
        Try
            con.Open()
            ' The Notes columns in Bank_History, Fund_Statement and Warehouse_Fund_Statement are
            ' all set to the same 550-character length.
            Dim cmd As New SqlCommand(" Alter Table Bank_History
            Alter Column Notes nvarchar(550)
 ", con)
            ' The change is refused if any stored note is longer than 550 characters. When 550 is
            ' larger than the old length, no stored text is cut.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','2','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            Dim cmd As New SqlCommand(" Alter Table Fund_Statement
            Alter Column Notes nvarchar(550)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','3','FAILURE')"
            Create_DB_Version()


        End Try


        Try
            con.Open()
            Dim cmd As New SqlCommand(" Alter Table Warehouse_Fund_Statement
            Alter Column Notes nvarchar(550)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','4','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            ' Maps a set's product and variant to the product and variant of each item it
            ' contains, one row per item. There is no key or unique constraint, so duplicate
            ' mappings are not rejected. Removal is a soft delete through the Delete_ columns.
            Dim cmd As New SqlCommand(" CREATE TABLE [dbo].[Shopify_Set_Items_Mapping](
    [Set_Name] [nvarchar](50) NULL,
    [Set_Product_Id] [nvarchar](50) NULL,
    [Set_Variant_Id] [nvarchar](50) NULL,
    [Item_Product_Id] [nvarchar](50) NULL,
    [Item_Variant_Id] [nvarchar](50) NULL,
    [Delete_Flag] [char](10) NULL,   
    [Delete_Date] [datetime] NULL,   
    [Delete_User] [nvarchar](50) NULL, 
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            ' ID is declared last here, while the other tables created in these methods put it
            ' first. Code that reads columns by position rather than by name must allow for this.
            ' ID values start at 1.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.3','12','5','FAILURE')"
            Create_DB_Version()


        End Try


    End Sub

    Sub Execute_HF_13()

        Try
            con.Open()
            ' Existing Production_Details rows get NULL in Status until something writes it.
            Dim cmd As New SqlCommand(" Alter Table Production_Details
            Add Status nvarchar(50)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','1','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            ' Employee holds up to 50 characters, and existing Fund_Statement rows keep NULL in it
            ' until something writes it.
            Dim cmd As New SqlCommand(" Alter Table Fund_Statement
            Add Employee nvarchar(50)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','2','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            ' Total_Gold keeps two decimal places and has no NOT NULL, so a snapshot row can be
            ' stored without a total. ID starts at 1 and grows by 1 per row.
            Dim cmd As New SqlCommand(" CREATE TABLE [dbo].[Inventory_Snapshot](
    [Entry_Date] [datetime] NULL,   
    [Total_Gold] [numeric](18, 2) ,
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            ' Total_Gold can reach 9999999999999999.99, and a value such as 1520.456 is stored as
            ' 1520.46. Entry_Date and Total_Gold are the only data columns, so each row is one
            ' timestamped total.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','3','FAILURE')"
            Create_DB_Version()


        End Try

        Try
            con.Open()
            ' Matches the Employee column added to Fund_Statement above, so both statements carry
            ' the same field.
            Dim cmd As New SqlCommand(" Alter Table Warehouse_Fund_Statement
            Add Employee nvarchar(50)
 ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            ' Logged as sub step 4, the last of Execute_HF_13. A FAILURE here leaves
            ' Warehouse_Fund_Statement without the Employee column that Fund_Statement may already
            ' have.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.4','13','4','FAILURE')"
            Create_DB_Version()


        End Try


    End Sub

End Class
