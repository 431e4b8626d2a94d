Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Change 237 runs seven sub-steps, logged as HF_SUB_ID 1 to 7. It creates
    ''' Client_Secondary_List, Client_Anniversary_List and Setup_Anniversary_Type. It also adds two
    ''' char(10) columns of the same names to VELTENIX_Config and sets their NULLs to 0.
    ''' </summary>
    Sub Execute_HF_237()
        Try
            ' con is opened at the start of each sub-step and closed straight after the command
            ' runs, so it is closed again when the next block calls Open.
            con.Open()
            ' Every column except the identity ID is nullable, and no primary key or foreign key
            ' constraint is declared, so inserts may omit any column.
            Dim sql As New SqlCommand("                   
            CREATE TABLE [dbo].[Client_Secondary_List](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    [C_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Name] [nvarchar](500) NULL,
	[Mobile] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            ' CREATE TABLE throws when the table already exists, so running change 237 a second
            ' time ends in the Catch and logs FAILURE for sub-step 1. The later sub-steps still
            ' run.
            sql.ExecuteNonQuery()
            con.Close()
            ' Entry_Date is formatted with the invariant culture as yyyy-MM-ddTHH:mm:ss, a shape
            ' SQL Server reads the same way under any language or date-format setting. The literal
            ' therefore converts to datetime whatever the machine's regional settings are.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','1','Ok')"
            ' The log text is only assigned here, and Create_DB_Version follows it on both the
            ' success and the failure path. Every sub-step therefore ends with exactly one such
            ' call.
            Create_DB_Version()
        Catch
            ' The Catch does not inspect the exception. A connection error, an existing table or
            ' any SQL error all give the same FAILURE text for sub-step 1.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','1','FAILURE')"
            Create_DB_Version()
        End Try

        ' Sub-step 2 does not depend on sub-step 1; it runs whether or not the first table was
        ' created.
        Try
            con.Open()
            ' Client_Anniversary_List has the same shape as Client_Secondary_List, except that a
            ' Date column and a Type text of up to 500 characters replace Entry_Date, Name and
            ' Mobile.
            Dim sql As New SqlCommand("                   
            CREATE TABLE [dbo].[Client_Anniversary_List](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    [C_ID] [numeric](18, 0) NULL,
	[Date] [datetime] NULL,
	[Type] [nvarchar](500) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','2','FAILURE')"
            Create_DB_Version()
        End Try

        ' Sub-steps 3 and 4 form a pair: the column must exist before the UPDATE below can
        ' reference it.
        Try
            con.Open()
            Dim sql As New SqlCommand("                   
            Alter Table VELTENIX_Config
            Add Client_Secondary_List char(10)
                ", con)
            ' ALTER TABLE ... ADD fails if the column already exists. A rerun therefore logs
            ' FAILURE for sub-step 3, while sub-step 4 still runs against the existing column.
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','3','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The numeric 0 is converted implicitly to char(10), so affected rows hold '0'
            ' followed by nine spaces. The IS NULL filter leaves rows that already have a value
            ' alone, so repeating this step changes nothing.
            Dim sql As New SqlCommand("                   
            Update VELTENIX_Config
            Set Client_Secondary_List = 0 where Client_Secondary_List is null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','4','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','4','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This pair repeats sub-steps 3 and 4 for Client_Anniversary_List and is logged as
            ' sub-steps 5 and 6.
            Dim sql As New SqlCommand("                   
            Alter Table VELTENIX_Config
            Add Client_Anniversary_List char(10)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','5','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','5','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' As in sub-step 4, existing rows end up with '0' padded to ten characters, and only
            ' rows still NULL are touched.
            Dim sql As New SqlCommand("                   
            Update VELTENIX_Config
            Set Client_Anniversary_List = 0 where Client_Anniversary_List is null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','6','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','6','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Setup_Anniversary_Type holds only a Type text and the three Delete_ columns. Its
            ' Type width of 500 matches Client_Anniversary_List.Type.
            Dim sql As New SqlCommand("                   
            CREATE TABLE [dbo].[Setup_Anniversary_Type](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Type] [nvarchar](500) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','7','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','237','7','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 238 adds a Counter text column to Purchase_Order_Details, then fills it for existing
    ''' rows, as two logged sub-steps.
    ''' </summary>
    Sub Execute_HF_238()
        Try
            con.Open()
            Dim sql As New SqlCommand("                   
            Alter Table Purchase_Order_Details
            Add Counter nvarchar(50)
                ", con)
            ' A rerun fails here because Counter already exists; sub-step 2 still runs and finds
            ' no NULLs left to change.
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','238','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','238','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Existing rows get an empty string rather than NULL. The column has no default, so
            ' rows inserted later without a Counter value are NULL again.
            Dim sql As New SqlCommand("                   
            Update Purchase_Order_Details
            Set Counter ='' where Counter is Null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','238','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','238','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 239 adds an Image column to Z_Receipt_Details and a Mobile column to Z_Receipt. No
    ''' sub-step fills them, so existing rows keep NULL in both.
    ''' </summary>
    Sub Execute_HF_239()
        Try
            con.Open()
            ' Image is SQL Server's legacy large binary type, holding up to 2^31-1 bytes per
            ' value.
            Dim sql As New SqlCommand("                   
       Alter Table Z_Receipt_Details
        Add Image_DB Image
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','239','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','239','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This sub-step targets Z_Receipt, not Z_Receipt_Details, and is logged as sub-step 2
            ' of change 239.
            Dim sql As New SqlCommand("                   
       Alter Table Z_Receipt
        Add Mobile nvarchar(50)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','239','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','239','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 240 is a single sub-step that creates Setup_Other3.
    ''' </summary>
    Sub Execute_HF_240()
        Try
            con.Open()
            ' Other3 is limited to 50 characters. ID is an identity starting at 1 and increasing
            ' by 1, and every other column is nullable.
            Dim sql As New SqlCommand(" 
                   
   CREATE TABLE [dbo].[Setup_Other3](
	        [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	        [Other3] [nvarchar](50) NULL,
	        [Delete_Flag] [nchar](10) NULL,
	        [Delete_Date] [datetime] NULL,   
            [Delete_User] [nvarchar](50) NULL 
        ) ON [PRIMARY]

                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','240','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','240','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 241 adds WS_Price to Z_Barcode as nvarchar(50) text, not as a numeric type, and no
    ''' fill step follows, so existing rows hold NULL.
    ''' </summary>
    Sub Execute_HF_241()
        Try
            con.Open()
            Dim sql As New SqlCommand(" 
                   
               Alter Table Z_Barcode
                Add WS_Price nvarchar(50)

                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','241','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','241','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 242 is a single sub-step that creates Gold_Dismantling_Loss.
    ''' </summary>
    Sub Execute_HF_242()
        Try
            con.Open()
            ' Weight keeps three decimal places and Money_Price two, so a weight of 1.2345 is
            ' stored as 1.235 and a price of 12.345 as 12.35. Unlike the setup tables, this table
            ' has no Delete_ columns.
            Dim sql As New SqlCommand(" 
                   
CREATE TABLE [dbo].[Gold_Dismantling_Loss](
	        [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	        [Barcode] [nvarchar](50) NULL,
	        [Entry_Date] [datetime] NULL,
	        [Warehouse] [nvarchar](50) NULL,   
            [Weight] [numeric](18, 3) NULL,
            [Money_Price] [numeric](18, 2) NULL,
            [Stock_Type] [nvarchar](50) NULL,
            [Inventory_Type] [nvarchar](50) NULL
        ) ON [PRIMARY]

                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','242','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','242','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 243 adds a nullable Resource text column to Z_MO with no fill step, so existing rows
    ''' keep NULL.
    ''' </summary>
    Sub Execute_HF_243()
        Try
            con.Open()
            Dim sql As New SqlCommand(" 
                   
            Alter Table Z_MO
        Add Resource nvarchar(50)

                ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','243','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','243','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 244 adds Online_Order_Notification to License as numeric(18,0), then sets its NULLs
    ''' to 0 in a second sub-step.
    ''' </summary>
    Sub Execute_HF_244()
        Try
            con.Open()
            Dim sql As New SqlCommand(" 
                   
 Alter Table License
        Add Online_Order_Notification numeric(18,0);
                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','244','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','244','1','FAILURE')"
            Create_DB_Version()
        End Try

        ' This UPDATE only works if sub-step 1 created the column, or if the column already
        ' existed. Otherwise it fails and is logged as FAILURE for sub-step 2.
        Try
            con.Open()
            ' The IS NULL filter means rows already given a value keep it when the change runs
            ' again.
            Dim sql As New SqlCommand(" 
                   
 Update License
        Set Online_Order_Notification=0
where online_order_Notification is null;
                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','244','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','244','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 245 adds Gen_Client_360 to Profile_Access_Details and seeds it from each row's
    ''' Op_Clients value, in three sub-steps.
    ''' </summary>
    Sub Execute_HF_245()
        Try
            con.Open()
            Dim sql As New SqlCommand(" 

               Alter Table Profile_Access_Details
               Add Gen_Client_360 char(10)

                      ", con)
            ' A failure here, for example because the column exists, does not stop the two seeding
            ' sub-steps below.
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Rows whose Op_Clients is 'OFF' get 'OFF', stored padded to ten characters in
            ' char(10). Sub-step 3 does the same for 'ON'. The two filters match disjoint rows, so
            ' their order does not matter. A row whose Op_Clients is NULL or any other value keeps
            ' NULL in Gen_Client_360.
            Dim sql As New SqlCommand(" 

                  Update Profile_Access_Details
               Set Gen_Client_360 ='OFF' where Op_Clients ='OFF'

                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245','2','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This UPDATE has no IS NULL filter, so every rerun overwrites Gen_Client_360 with
            ' 'ON' for every row whose Op_Clients is 'ON'.
            Dim sql As New SqlCommand(" 

                  Update Profile_Access_Details
               Set Gen_Client_360 ='ON' where Op_Clients ='ON'

                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','245','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Change 246 adds two notification template columns to VELTENIX_Config, then gives each a
    ''' default text where it is NULL, in three sub-steps.
    ''' </summary>
    Sub Execute_HF_246()
        Try
            con.Open()
            ' Both columns are added by one ALTER TABLE statement, which SQL Server applies as a
            ' whole. Either both columns exist afterwards or neither does, and a rerun logs
            ' FAILURE for sub-step 1.
            Dim sql As New SqlCommand(" 

               Alter Table VELTENIX_Config
            Add Repair_Order_Creation_Notification_Template nvarchar(500),
            Special_Order_Creation_Notification_Template nvarchar(500)

                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Only rows whose template is still NULL get the default wording, so template text
            ' already set on a row is kept when the change runs again. The text fits well inside
            ' nvarchar(500).
            Dim sql As New SqlCommand(" 

                  Update VELTENIX_Config
           SET Repair_Order_Creation_Notification_Template = 'Your Repair Order Has Been Created With Reference Number'
                WHERE Repair_Order_Creation_Notification_Template is NULL

                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246','2','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The second template gets its own sub-step, so a failure in sub-step 2 does not keep
            ' this default from being written.
            Dim sql As New SqlCommand(" 

                  Update VELTENIX_Config
           SET Special_Order_Creation_Notification_Template = 'Your Special Order Has Been Created With Reference Number'
                WHERE Special_Order_Creation_Notification_Template is NULL

                      ", con)
            sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','246','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
End Class
