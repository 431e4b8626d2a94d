Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Step 72, logged under DB version 5.9.0.0. It adds a VELTENIX_CONFIG flag and sets it to '0'
    ''' wherever it is NULL.
    ''' </summary>
    Public Sub Execute_HF_72()

        ' First step of set 72. The column is char(10), so the '0' written by the next step is
        ' stored padded to ten characters. SQL Server ignores trailing blanks when comparing with
        ' =, so a test against '0' still matches.
        Try
            ' con is opened and closed inside each Try rather than once per method. Each step
            ' therefore starts with a closed connection, even after the previous step failed
            ' partway through.
            con.Open()
            Dim cmd8 As New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Sales_Report_With_Images_Automatic_Check char(10)
                ", con)
            cmd8.ExecuteNonQuery()
            ' The connection is closed before the log row is built. Create_DB_Version then runs
            ' with con in the same closed state as on the failure path.
            con.Close()
            ' The log row is placed in sql_Statement before Create_DB_Version runs. Now is turned
            ' into ISO 8601 text using the invariant culture, so the format of Entry_Date does not
            ' follow regional settings.
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','72','1','Ok')"
            Create_DB_Version()
        Catch
            ' This path is reached whether Open, the ALTER or Close threw. SqlConnection.Close on
            ' a connection that is already closed does not throw, so calling it here is harmless
            ' when Open was the step that failed.
            con.Close()
            ' Same insert as the success path, with Status 'Failure'. HF_SUB_ID stays '1', so both
            ' outcomes of a step share one step id in HF_LOG.
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','72','1','Failure')"
            Create_DB_Version()
        End Try
        ' Runs even when step 1 failed. If the column already existed from an earlier run, the
        ' ALTER fails but this UPDATE still fills its NULLs. If the column is missing, this UPDATE
        ' fails too and is logged as sub-step 2 'Failure'.
        Try
            con.Open()
            ' The IS NULL filter leaves rows that already hold a value untouched, so running this
            ' again changes nothing.
            Dim cmd8 As New SqlCommand("
               Update  VELTENIX_CONFIG
               Set Sales_Report_With_Images_Automatic_Check ='0' where Sales_Report_With_Images_Automatic_Check is null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','72','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','72','2','Failure')"
            Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Set 73 adds a flag column to Profile_Access_Details, defaults it to 'OFF', then adds an
    ''' index on Inv_ST_MID to two tables. The four sub-steps are logged as HF_SUB_ID 1 to 4 under
    ''' 5.9.0.0.
    ''' </summary>
    Public Sub Execute_HF_73()
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
               Alter Table Profile_Access_Details
               Add Gen_Switch_Counters char(10)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' 'OFF' is three characters, so char(10) stores it followed by seven blanks.
            Dim cmd8 As New SqlCommand("
               Update  Profile_Access_Details
               Set Gen_Switch_Counters ='OFF' where Gen_Switch_Counters is null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','2','Failure')"
            Create_DB_Version()
        End Try


        ' Sub-step 3 creates an index on Inventory_Stone_Details. DROP_EXISTING = OFF means SQL
        ' Server raises an error if an index with this name already exists on the table. In that
        ' case the step is logged as 'Failure' rather than replacing the index.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
                 CREATE NONCLUSTERED INDEX [I_Inv_ST_MID] ON [dbo].[Inventory_Stone_Details]
(
	[Inv_ST_MID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON, OPTIMIZE_FOR_SEQUENTIAL_KEY = OFF) ON [PRIMARY]

                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','3','Failure')"
            Create_DB_Version()
        End Try


        ' Sub-step 4 reuses the name I_Inv_ST_MID on a different table, Inventory. SQL Server
        ' requires index names to be unique only within a table, so both indexes can exist
        ' together.
        Try
            con.Open()
            ' ONLINE = OFF builds the index offline, which holds locks on Inventory for the
            ' duration of the build.
            Dim cmd8 As New SqlCommand("
             

CREATE NONCLUSTERED INDEX [I_Inv_ST_MID] ON [dbo].[Inventory]
(
	[Inv_ST_MID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON, OPTIMIZE_FOR_SEQUENTIAL_KEY = OFF) ON [PRIMARY]

                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','73','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub


    Public Sub Execute_HF_74()

        Try
            con.Open()
            ' Numeric(18,2) keeps two decimal places, matching the Carat column of
            ' Transfer_Branch_Log_Gems.
            Dim cmd8 As New SqlCommand("
              Alter Table  Stones_Inventory
              Add Carat_Pending Numeric(18,2)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','1','Failure')"
            Create_DB_Version()
        End Try
        ' Numeric(18,0) has no fractional digits. A value such as 3.6 written here is rounded to 4
        ' on conversion, unlike the Carat_Pending column added just before.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table  Stones_Inventory
              Add Stones_Qty_Pending Numeric(18,0)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','2','Failure')"
            Create_DB_Version()
        End Try


        ' Rows that existed before this step get NULL in Warehouse, because no UPDATE follows to
        ' fill it in.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table  Gems_Audit_Log
              Add Warehouse nvarchar(50)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','3','Failure')"
            Create_DB_Version()
        End Try

        ' nvarchar(50) holds at most 50 characters. A longer Remarks value makes the insert or
        ' update fail with a truncation error unless the caller shortens it.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table  Gems_Audit_Log
              Add Remarks nvarchar(50)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Changing Details to nvarchar(MAX) removes the length limit on that column. If
            ' Details already has this type, the statement still runs and the step is logged as
            ' 'Ok'.
            Dim cmd8 As New SqlCommand("
              Alter Table  Z_Sales_Report
              Alter Column Details nvarchar(MAX)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','5','Failure')"
            Create_DB_Version()
        End Try


        ' Sub-step 6 is CREATE TABLE without an existence check. On a database that already has
        ' Transfer_Branch_Log_Gems it fails and is logged as 'Failure'; the table and its data are
        ' left as they are.
        Try
            con.Open()
            ' ID is an IDENTITY column starting at 1 and stepping by 1, so SQL Server numbers rows
            ' itself. Inserts must leave ID out of their column list unless IDENTITY_INSERT is
            ' switched on. Carat and Stones_QTY both keep two decimal places here.
            Dim cmd8 As New SqlCommand("
            CREATE TABLE [dbo].[Transfer_Branch_Log_Gems](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Source] [nvarchar](50) NULL,
	[Target] [nvarchar](50) NULL,
	[Barcode] [nvarchar](50) NULL,
	[Description] [nvarchar](500) NULL,
	[Entry_Date] [datetime] NULL,
	[Carat] [numeric](18, 2) NULL,
	[Stones_QTY] [numeric](18, 2) NULL,
	[TO_ID] [numeric](18, 0) NULL,
	[Approval_Required] [char](10) NULL,
	[Transferred_By] [nvarchar](50) NULL,
	[Received_By] [nvarchar](50) NULL,
	[Received_Date] [datetime] NULL,
	[Remarks] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','6','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.1.0','74','6','Failure')"
            Create_DB_Version()
        End Try


    End Sub


    ''' <summary>
    ''' Set 75 is logged under 5.9.2.0. It adds two menu-access flags to Profile_Access_Details and
    ''' sets them to 'ON' where NULL. It then gives Gold_Account_Barcodes a Warehouse column, fills
    ''' it with 'Main Stock', and adds an identity ID to that table.
    ''' </summary>
    Public Sub Execute_HF_75()

        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table Profile_Access_Details
               Add ACCT_Accounts_Menu char(10)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','1','Failure')"
            Create_DB_Version()
        End Try
        ' Existing profiles get 'ON', so the new menu stays available to them. Set 73 defaulted
        ' its flag to 'OFF' instead.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
             Update Profile_Access_Details Set ACCT_Accounts_Menu ='ON' where ACCT_Accounts_Menu is Null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','2','Failure')"
            Create_DB_Version()
        End Try


        ' Sub-steps 3 and 4 repeat the add-then-default pattern of sub-steps 1 and 2 for a second
        ' column.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table Profile_Access_Details
               Add OP_Production char(10)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','3','Failure')"
            Create_DB_Version()
        End Try
        ' The IS NULL filter means a profile already set to 'OFF' before a rerun keeps that value.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
             Update Profile_Access_Details Set OP_Production ='ON' where OP_Production is Null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','4','Failure')"
            Create_DB_Version()
        End Try

        ' Sub-step 5 must succeed before sub-step 6 can. Otherwise the UPDATE below refers to a
        ' column that does not exist and is logged as 'Failure'.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table   Gold_Account_Barcodes
               Add Warehouse nvarchar(50)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Every barcode row that has no warehouse is put under 'Main Stock', which is 10
            ' characters and fits in nvarchar(50).
            Dim cmd8 As New SqlCommand("
             Update Gold_Account_Barcodes Set Warehouse ='Main Stock' where Warehouse is Null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','6','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','6','Failure')"
            Create_DB_Version()
        End Try

        ' Adding an IDENTITY column to a table that already has rows makes SQL Server fill ID for
        ' each existing row. SQL Server allows only one identity column per table, so this fails
        ' and is logged as 'Failure' if Gold_Account_Barcodes already has one.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table   Gold_Account_Barcodes
               Add [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','7','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','75','7','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Set 76 uses the same DB_Version literal as set 75, 5.9.2.0. The two sets are told apart in
    ''' HF_LOG only by HF_ID.
    ''' </summary>
    Public Sub Execute_HF_76()

        Try
            con.Open()
            Dim cmd8 As New SqlCommand("
              Alter Table VELTENIX_Config
               Add Gold_Purchase_To_Stock char(10)
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','76','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','76','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' New rows in the config table default to '0', the same value set 72 used for its
            ' config flag.
            Dim cmd8 As New SqlCommand("
              Update VELTENIX_Config
               Set Gold_Purchase_To_Stock = '0' where Gold_Purchase_To_Stock is Null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','76','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','76','2','Failure')"
            ' This last step has no Finally and no rethrow. Create_DB_Version runs inside the
            ' Catch, so an exception thrown from it there leaves Execute_HF_76.
            Create_DB_Version()
        End Try
    End Sub

End Class
