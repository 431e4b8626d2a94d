Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Web.WebSockets
Imports System.Security.Cryptography

Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Applies the first hotfix group: it adds and backfills two flag columns, sets the License
    ''' update flag, and adds Operation_Day to Production_Transactions. No step stops the routine on
    ''' error; the outcome of each is recorded in HF_LOG.
    ''' </summary>
    Public Sub Execute_HF_101()
        '---------------
        '**************** Add Dynamic_Pricing To  Setup_Description
        Try
            ' con is expected to be closed on entry. If the caller leaves it open, this Open
            ' throws, the Catch closes it and logs 101/1 as Failure, and the following steps then
            ' open and run normally.
            con.Open()
            ' The new char(10) column is nullable and has no default, so every existing
            ' Setup_Description row holds NULL until sub step 2 fills it.
            Dim add_column As SqlCommand = New SqlCommand("
           Alter Table Setup_Description
           Add Dynamic_Pricing char(10)
                ", con)
            ' The affected-row count returned here is ignored; a step counts as Ok only because no
            ' exception was thrown.
            add_column.ExecuteNonQuery()
            con.Close()
            ' This log row is written only after the command succeeded and the connection was
            ' closed. The Catch writes the same row with 'Failure'.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','1','Ok')"
            ' Create_DB_Version is called with no arguments, and the only value this method
            ' prepares for it is sql_Statement, set on the line above. Keep each assignment
            ' directly before its call when reordering steps.
            Create_DB_Version()

        Catch ex As Exception
            ' Closing here matters even though the Try closes on success. If ExecuteNonQuery
            ' throws, the connection is still open, and the next step's con.Open() would throw on
            ' an open SqlConnection and be logged as a failure of its own. Closing a connection
            ' that never opened does nothing.
            con.Close()
            ' The exception object is never used, so the row records only Failure and the time of
            ' the catch; the error text is not kept anywhere in this method.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','1','Failure')"
            ' A throw from Create_DB_Version inside a Catch is not caught here, so it leaves
            ' Execute_HF_101 and the remaining sub steps do not run.
            Create_DB_Version()
        End Try
        '-----------
        Try
            ' The backfill runs as its own command after the Alter because SQL Server compiles a
            ' batch before running it, and a column added in that same batch would not be known
            ' yet. If the Alter failed because the column already exists, this step still fills
            ' any remaining NULLs.
            con.Open()
            ' Only NULL rows change, so a rerun keeps values already chosen: rows holding NULL,
            ' '1', NULL become '0', '1', '0'.
            Dim add_column As SqlCommand = New SqlCommand("
           
             Update Setup_Description
           Set Dynamic_Pricing = '0' where Dynamic_Pricing is Null  ;
            
                ", con)
            ' If Dynamic_Pricing does not exist, for example because Setup_Description itself is
            ' missing, this Update fails on an invalid name and 101/2 is logged as Failure.
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','2','Failure')"
            Create_DB_Version()
        End Try
        '------------
        Try
            con.Open()
            ' The Update has no WHERE clause, so every License row is set to '1'. On an empty
            ' License table it touches zero rows and 101/3 is still logged Ok.
            Dim add_column As SqlCommand = New SqlCommand("
           
          Update License Set Install_Update ='1'  ;
            
                ", con)
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','3','Failure')"
            Create_DB_Version()
        End Try
        '---------------------
        Try
            ' Group_Sales_By_Description follows the same add-then-backfill pair as
            ' Dynamic_Pricing.
            con.Open()
            ' This group spells the table VELTENIX_CONFIG while Execute_HF_106 writes
            ' VELTENIX_Config. Both resolve to the same table only under a case-insensitive
            ' database collation.
            Dim add_column As SqlCommand = New SqlCommand("
           
            Alter Table VELTENIX_CONFIG
            Add Group_Sales_By_Description char(10)
                ", con)
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','4','Failure')"
            Create_DB_Version()
        End Try
        '-------------
        Try
            con.Open()
            Dim add_column As SqlCommand = New SqlCommand("
           
            Update VELTENIX_CONFIG
            Set Group_Sales_By_Description = '0' where Group_Sales_By_Description is Null
                ", con)
            ' On a rerun where every row already holds a value, this affects zero rows and logs
            ' 101/5 Ok even though 101/4 logged Failure.
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','5','Failure')"
            Create_DB_Version()
        End Try
        '-------------
        Try
            con.Open()
            ' Operation_Day is added as a nullable datetime with no default, so sub step 7 is what
            ' gives existing Production_Transactions rows a value.
            Dim add_column As SqlCommand = New SqlCommand("
           
            Alter Table Production_Transactions
            Add Operation_Day datetime
                ", con)
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' When Production_Transactions already has Operation_Day, this logs Failure, yet sub
            ' step 7 below still fills any NULLs that remain.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','6','Failure')"
            Create_DB_Version()
        End Try
        '-----------------------------
        Try
            con.Open()
            ' Unlike the log inserts, this statement passes its value as a parameter, so no date
            ' text is built or parsed for the Update itself.
            Dim add_column As SqlCommand = New SqlCommand("
           
        Update Production_Transactions
            set  Operation_Day = @Operation_Day where Operation_Day is Null

                ", con)
            ' Today carries a midnight time, so the parameter is inferred as DateTime, for example
            ' the current date at 00:00:00.
            add_column.Parameters.AddWithValue("@Operation_Day", Today)
            ' Every NULL row receives the same value, the date of the run, whatever the row's own
            ' history. Rows that already have an Operation_Day are left unchanged.
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.2.0','101','7','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds the Image_DB column to Polish_Orders as a single step, logged under DB_Version
    ''' 5.10.3.0.
    ''' </summary>
    Public Sub Execute_HF_102()
        '---------------
        '**************** Add Image_DB To Polish_Orders
        Try
            ' Image_DB is nullable and gets no backfill, so existing Polish_Orders rows hold NULL.
            ' A rerun fails because the column exists and logs 102/1 as Failure.
            con.Open()
            Dim add_column As SqlCommand = New SqlCommand("
           Alter Table Polish_Orders
           Add Image_DB Image
                ", con)
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','102','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','102','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Creates Sales_Simulation and Sales_Simulation_Details as two independent steps, so the
    ''' second is tried even when the first fails.
    ''' </summary>
    Public Sub Execute_HF_103()
        '-------------------- create Salse_Simulation
        Try
            con.Open()
            ' A second run fails here because the table already exists; that is logged as
            ' 'Failure' and the Details table is still attempted. TEXTIMAGE_ON is accepted only
            ' because Notes_Remarks is nvarchar(max). SQL Server rejects it on a table with no
            ' large-value column, so the Details table below leaves it out.
            Dim Cmd As SqlCommand = New SqlCommand("
          
CREATE TABLE [dbo].[Sales_Simulation](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Entry_Date] [datetime] NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Counter] [nvarchar](50) NULL,
	[Operation_Day] [datetime] NULL,
	[Operation_Day_Order_ID] [numeric](18, 2) NULL,
	[C_ID] [numeric](18, 0) NOT NULL,
	[Labor_Hours] [numeric](18, 2) NULL,
	[Labor_Price] [numeric](18, 2) NULL,
	[CAD_Number] [numeric](18, 2) NULL,
	[CAD_Price] [numeric](18, 2) NULL,
	[Setting_07] [numeric](18, 0) NULL,
	[Setting_07_Price] [numeric](18, 2) NULL,
	[Setting_02] [numeric](18, 0) NULL,
	[Setting_02_Price] [numeric](18, 2) NULL,
	[Setting_05] [numeric](18, 0) NULL,
	[Setting_05_Price] [numeric](18, 2) NULL,
	[Setting_10] [numeric](18, 0) NULL,
	[Setting_10_Price] [numeric](18, 2) NULL,
	[Setting_15] [numeric](18, 0) NULL,
	[Setting_15_Price] [numeric](18, 2) NULL,
	[Setting_20] [numeric](18, 0) NULL,
	[Setting_20_Price] [numeric](18, 2) NULL,
	[Setting_A20] [numeric](18, 0) NULL,
	[Setting_A20_Price] [numeric](18, 2) NULL,
	[Setting_Total_Price] [numeric](18, 2) NULL,
	[Gold_9YG] [numeric](18, 2) NULL,
	[Gold_9YG_Price] [numeric](18, 2) NULL,
	[Gold_9PRG] [numeric](18, 2) NULL,
	[Gold_9PRG_Price] [numeric](18, 2) NULL,
	[Gold_9WG] [numeric](18, 2) NULL,
	[Gold_9WG_Price] [numeric](18, 2) NULL,
	[Gold_14YG] [numeric](18, 2) NULL,
	[Gold_14YG_Price] [numeric](18, 2) NULL,
	[Gold_14WG] [numeric](18, 2) NULL,
	[Gold_14WG_Price] [numeric](18, 2) NULL,
	[Gold_18YG] [numeric](18, 2) NULL,
	[Gold_18YG_Price] [numeric](18, 2) NULL,
	[Gold_18WG] [numeric](18, 2) NULL,
	[Gold_18WG_Price] [numeric](18, 2) NULL,
	[Gold_18PRG] [numeric](18, 2) NULL,
	[Gold_18PRG_Price] [numeric](18, 2) NULL,
	[Gold_Platinum] [numeric](18, 2) NULL,
	[Gold_Platinum_Price] [numeric](18, 2) NULL,
	[Gold_Total_Price] [numeric](18, 2) NULL,
	[Notes] [nvarchar](50) NULL,
	[Notes_Extra_Cost] [numeric](18, 2) NULL,
	[Notes_Extra_Price] [numeric](18, 2) NULL,
	[Notes_Remarks] [nvarchar](max) NULL,
	[FP_Total_Price] [numeric](18, 2) NULL,
	[FP_Discount] [numeric](18, 2) NULL,
	[FP_Grand_Total] [numeric](18, 2) NULL,
    [Total_Stone_Price] [numeric](18, 2) NULL,
	[Total_Stone] [numeric](18, 0) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
                ", con)
            ' The CREATE TABLE is a single statement, so it either creates the whole table or
            ' nothing. No primary key or index is declared, and IDENTITY(1,1) only numbers new
            ' rows from 1 in steps of 1.
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','103','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' A Failure for 103/1 does not skip 103/2, so Sales_Simulation_Details can end up
            ' existing without Sales_Simulation.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','103','1','Failure')"
            Create_DB_Version()
        End Try
        '-------------
        Try
            con.Open()
            ' SS_ID has the same numeric(18,0) type as Sales_Simulation.ID, but no foreign key is
            ' declared, so the database does not check SS_ID values against any other table.
            Dim Cmd As SqlCommand = New SqlCommand("
          
CREATE TABLE [dbo].[Sales_Simulation_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Counter] [nvarchar](50) NULL,
	[Operation_Day] [datetime] NULL,
	[Operation_Day_Order_ID] [numeric](18, 2) NULL,
    [Entry_Date] [datetime] NULL,
	[SS_ID] [numeric](18, 0) NULL,
	[Stone_Type] [nvarchar](50) NULL,
	[Carat] [numeric](18, 2) NULL,
	[Number_Of_Stones] [numeric](18, 0) NULL,
	[Price_Per_Carat] [numeric](18, 2) NULL,
	[Stones_Total_Price] [numeric](18, 2) NULL,
	[Total_Stones_Price] [numeric](18, 2) NULL,
	[Total_Number_Of_Stones] [numeric](18, 0) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL
) ON [PRIMARY]

                ", con)
            ' Like the first table, a rerun fails here with an object-already-exists error and
            ' logs 103/2 as Failure.
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','103','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','103','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Details to Z_Certificate_Details as nvarchar(max). The column is nullable and not
    ''' backfilled.
    ''' </summary>
    Public Sub Execute_HF_104()
        '----------------
        Try
            con.Open()
            ' A rerun fails on the existing column and logs 104/1 as Failure. This group has no
            ' other step, so that row is the group's only log entry.
            Dim Cmd As SqlCommand = New SqlCommand("
          
            Alter table Z_Certificate_Details
            Add Details nvarchar(Max)

                ", con)
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','104','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','104','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds four numeric(18,2) balance columns to WholeSale_Main, one step each, logged as sub
    ''' steps 1 to 4.
    ''' </summary>
    Public Sub Execute_HF_105()
        '----------------
        Try
            con.Open()
            ' Each balance column gets its own command and Try, so one that already exists does
            ' not stop the other three. These numeric columns get no backfill, so existing
            ' WholeSale_Main rows keep NULL until written.
            Dim Cmd As SqlCommand = New SqlCommand("
          
            Alter table WholeSale_Main
            Add Balance_Before numeric(18,2)

                ", con)
            ' numeric(18,2) keeps two decimal places and up to 16 digits before the point, so a
            ' value such as 1234.567 is stored as 1234.57.
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','1','Failure')"
            Create_DB_Version()
        End Try
        '----------
        Try
            con.Open()
            Dim Cmd As SqlCommand = New SqlCommand("
          
            Alter table WholeSale_Main
            Add Balance_Before_Gold numeric(18,2)

                ", con)
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','2','Failure')"
            Create_DB_Version()
        End Try
        '-----------------
        Try
            con.Open()
            Dim Cmd As SqlCommand = New SqlCommand("
          
            Alter table WholeSale_Main
            Add Balance_After numeric(18,2)

                ", con)
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','3','Failure')"
            Create_DB_Version()
        End Try
        '------------
        Try
            con.Open()
            ' HF_SUB_ID follows the order of the columns, so 105/3 in HF_LOG refers to
            ' Balance_After and 105/4 to Balance_After_Gold.
            Dim Cmd As SqlCommand = New SqlCommand("
          
            Alter table WholeSale_Main
            Add Balance_After_Gold numeric(18,2)

                ", con)
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','105','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds two char(10) flags to VELTENIX_Config, each followed by its NULL-to-'0' backfill, then adds
    ''' the Balance column on Z_Invoice.
    ''' </summary>
    Public Sub Execute_HF_106()
        '----------------
        Try
            con.Open()
            ' Sub steps 1 and 2 form one add-then-fill pair, and 3 and 4 form a second. Step 5
            ' stands alone on Z_Invoice.
            Dim Cmd As SqlCommand = New SqlCommand("
          
           Alter Table VELTENIX_Config
           Add Sales_Gold_Set_Labor_Per_Gram_All char(10)

                ", con)
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','1','Failure')"
            Create_DB_Version()
        End Try
        '--------------
        Try
            con.Open()
            ' This is the same NULL-only backfill as the flag columns in Execute_HF_101. It
            ' depends on the column added just above and fails along with it if VELTENIX_Config is
            ' missing.
            Dim Cmd As SqlCommand = New SqlCommand("
          
           Update VELTENIX_Config
           Set Sales_Gold_Set_Labor_Per_Gram_All ='0' 
            where Sales_Gold_Set_Labor_Per_Gram_All is null
                ", con)
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','2','Failure')"
            Create_DB_Version()
        End Try
        '------------------
        Try
            con.Open()
            Dim Cmd As SqlCommand = New SqlCommand("
          
           Alter Table VELTENIX_Config
           Add Sell_Certified_Stones_Rap_Net_Price char(10)

                ", con)
            ' If Sales_Gold_Set_Labor_Per_Gram_All could not be added, this second flag is still
            ' attempted, because each sub step has its own Try.
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','3','Failure')"
            Create_DB_Version()
        End Try
        '------------------
        Try
            con.Open()
            Dim Cmd As SqlCommand = New SqlCommand("
          
           Update VELTENIX_Config
           Set Sell_Certified_Stones_Rap_Net_Price ='0' 
            where Sell_Certified_Stones_Rap_Net_Price is null
                ", con)
            ' If the column already existed from an earlier run, sub step 3 logs Failure, but this
            ' fill still sets any NULL rows to '0' and logs 106/4 Ok.
            Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','4','Failure')"
            Create_DB_Version()
        End Try
        '------------------------
        '-----Balance in Z_Invoice
        Try
            con.Open()
            ' Balance is added without a backfill, so existing Z_Invoice rows read as NULL, not 0.
            Dim add_column As SqlCommand = New SqlCommand("
        Alter Table Z_Invoice
        Add Balance Numeric(18,2)
                ", con)
            add_column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' Both paths close con before the log call, so the last thing this method itself does
            ' to con is close it, whichever steps failed.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','106','5','Failure')"
            Create_DB_Version()
        End Try
    End Sub


End Class
