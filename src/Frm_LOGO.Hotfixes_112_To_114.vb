' Applies the database changes for hotfixes 112, 113 and 114, one method per hotfix, each running
' a fixed series of steps against the shared connection con. Every step opens con, runs one SQL
' batch, closes con, then puts an HF_LOG insert carrying the hotfix number, a step number and Ok
' or Failure into sql_Statement just before calling Create_DB_Version. A step that throws is
' caught, still closes con and writes its Failure row, and execution moves on to the next step.
' Where a column is added and then backfilled, the ALTER step must run before its UPDATE step.
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


#Region "Parameters Of HF"


#End Region

#Region "New HF Design"


#End Region




#Region "Method Of HF"

    ''' <summary>
    ''' Builds the sales simulation schema: a price setup table seeded with one row, two flag
    ''' columns on VELTENIX_Config and a Finish_Date column on Production_Details, each backfilled,
    ''' then the detail, header and stone range tables. Each block keeps its own fixed sub ID, so
    ''' the steps log 1, 2, 3, 6, 7, 4, 5, 8, 9, 10 in that order. On a second run the CREATE and
    ''' ALTER steps hit objects that already exist and log Failure, while the NULL-only updates
    ''' still succeed and touch only rows that are still NULL.
    ''' </summary>
    Sub Execute_HF_112()

#Region "Create Tables Of HF2 Costing And Sales Setup"
        '------------------ Create New Tables --------------------------''
        Try
            ' The batch below runs as one command. It creates the table, switches IDENTITY_INSERT
            ' on so the seed row can carry the explicit ID 1, inserts that row with every price at
            ' 0.00, and switches IDENTITY_INSERT off again.
            con.Open()
            Dim com As New SqlClient.SqlCommand("
          
           CREATE TABLE [dbo].[Setup_Sales_Simulation_Prices](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    [Labor_Hour] [numeric](18, 2) NULL,
	[CAD_PRICE] [numeric](18, 2) NULL,
	[Settings_007] [numeric](18, 2) NULL,
	[Settings_020] [numeric](18, 2) NULL,
	[Settings_050] [numeric](18, 2) NULL,
	[Settings_1] [numeric](18, 2) NULL,
	[Settings_15] [numeric](18, 2) NULL,
	[Settings_20] [numeric](18, 2) NULL,
	[Settings_A20] [numeric](18, 2) NULL,
	[Gram_Price] [numeric](18, 2) NULL,
	[Platinum_Price] [numeric](18, 2) NULL,
    [Gold_9YG] [numeric](18, 2) NULL,
	[Gold_9WG] [numeric](18, 2) NULL,
	[Gold_9PRG] [numeric](18, 2) NULL,
	[Gold_14YG] [numeric](18, 2) NULL,
	[Gold_14WG] [numeric](18, 2) NULL,
	[Gold_18YG] [numeric](18, 2) NULL,
	[Gold_18WG] [numeric](18, 2) NULL,
	[Gold_18PRG] [numeric](18, 2) NULL
) ON [PRIMARY]
SET IDENTITY_INSERT [dbo].[Setup_Sales_Simulation_Prices] ON 
INSERT [dbo].[Setup_Sales_Simulation_Prices] ([ID], [Labor_Hour], [CAD_PRICE], [Settings_007], [Settings_020], [Settings_050], [Settings_1], [Settings_15], [Settings_20], [Settings_A20], [Gram_Price], [Platinum_Price], [Gold_9YG], [Gold_9WG], [Gold_9PRG], [Gold_14YG], [Gold_14WG], [Gold_18YG], [Gold_18WG], [Gold_18PRG]) VALUES (CAST(1 AS Numeric(18, 0)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)), CAST(0.00 AS Numeric(18, 2)))
SET IDENTITY_INSERT [dbo].[Setup_Sales_Simulation_Prices] OFF
SET IDENTITY_INSERT [dbo].[Setup_Sales_Simulation_Prices] OFF
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture before it goes into
            ' the SQL. sql_Statement is overwritten by every step, so it only ever holds the
            ' latest log row.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','1','Ok')"
            ' The Ok row is built only after ExecuteNonQuery has returned, so an Ok entry means
            ' the batch ran without raising an error.
            Create_DB_Version()
        Catch ex As Exception
            ' Closing here matters. If ExecuteNonQuery threw, con is still open, and the next
            ' step's con.Open would throw on the already open connection, failing that step too.
            ' Calling Close on an already closed SqlConnection, as after a failed Open, does
            ' nothing.
            con.Close()
            ' The Failure row carries the same hotfix and sub IDs as the Ok row in the Try part,
            ' so each step produces a log row with one status or the other.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','1','Failure')"
            Create_DB_Version()

        End Try

        '--------------------Alter Table Of VELTENIX_Config------------------'
        Try
            ' Each step opens con for itself, so this ALTER still runs when the table batch above
            ' failed.
            con.Open()
            ' This adds the Sales_Simulation column, and every existing row holds NULL in it until
            ' the next step fills it.
            Dim com As New SqlClient.SqlCommand("
         Alter Table VELTENIX_Config
         Add Sales_Simulation char(10)
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','2','Failure')"
            Create_DB_Version()
        End Try
        '--------------------- Update Of VELTENIX_Config Table -----------------------
        Try
            con.Open()
            ' Only NULL rows are filled. On the first run every row gets '0', stored padded with
            ' spaces to the char(10) width, and a later re-run keeps any value set since. This
            ' step depends on sub ID 2 having added the column; without the column the UPDATE
            ' errors and this step logs Failure.
            Dim com As New SqlClient.SqlCommand("
              Update VELTENIX_Config
              Set Sales_Simulation='0' where Sales_Simulation is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','3','Failure')"
            Create_DB_Version()
        End Try
        '--------------------Alter Table Of VELTENIX_Config------------------'
        Try
            con.Open()
            ' This is logged as sub ID 6 although it is the fourth step, so HF_LOG rows for hotfix
            ' 112 do not arrive in sub ID order.
            Dim com As New SqlClient.SqlCommand("
         Alter Table VELTENIX_Config
         Add Group_Stones_By_Name char(10)
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','6','Failure')"
            Create_DB_Version()
        End Try

        '--------------------- Update Of VELTENIX_Config Table -----------------------
        Try
            con.Open()
            ' This is the same NULL-only fill as sub ID 3, applied to Group_Stones_By_Name, and it
            ' needs sub ID 6 to have added the column first.
            Dim com As New SqlClient.SqlCommand("
              Update VELTENIX_Config
              Set Group_Stones_By_Name='0' where Group_Stones_By_Name is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','7','Failure')"
            Create_DB_Version()
        End Try

        '--------------------Alter Table Of Production_Details Table------------------'
        Try
            con.Open()
            ' Finish_Date is added as a nullable datetime, so every existing production row starts
            ' without one.
            Dim com As New SqlClient.SqlCommand("
             Alter Table Production_Details
             Add Finish_Date datetime
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','4','Failure')"
            Create_DB_Version()
        End Try

        '--------------------- Update Of Production_Details Table -----------------------
        Try
            con.Open()
            ' Finish_Date is backfilled from Entry_Date row by row. A row with an Entry_Date and
            ' no Finish_Date gets that same datetime, a row that already has a Finish_Date is left
            ' alone, and a row whose Entry_Date is also NULL stays NULL.
            Dim com As New SqlClient.SqlCommand("
             Update Production_Details
             Set Finish_Date = Entry_Date where Finish_Date is null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','5','Failure')"
            Create_DB_Version()
        End Try

        '------------------Create Table Of Sales_Simulation_Details------------------'
        Try
            con.Open()
            ' Apart from the identity on ID, this table declares no key, default or constraint,
            ' and every other column allows NULL. Because of that, creating it before the
            ' Sales_Simulation table in sub ID 9 raises no dependency error.
            Dim com As New SqlClient.SqlCommand("
            CREATE TABLE [dbo].[Sales_Simulation_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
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
	[Delete_Date] [datetime] NULL,
	[Entry_Date] [datetime] NULL,
	[Counter] [nvarchar](50) NULL,
	[Operation_Day] [datetime] NULL,
	[Operation_Day_Order_ID] [numeric](18, 2) NULL
) ON [PRIMARY]
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','8','Failure')"
            Create_DB_Version()
        End Try

        '------------------Create Table Of Sales_Simulation ------------------'
        Try
            con.Open()
            ' C_ID is the only NOT NULL column besides the identity ID, so any insert into this
            ' table has to supply it. The TEXTIMAGE_ON clause places the nvarchar(max)
            ' Notes_Remarks data, and SQL Server accepts that clause only when the table has such
            ' a large-value column.
            Dim com As New SqlClient.SqlCommand("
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
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','9','Failure')"
            Create_DB_Version()
        End Try

        '------------------Create Table Of Stone_Ranging_Prices ------------------'
        Try
            con.Open()
            ' Each Stone_Name row holds thirteen nullable Range columns of type numeric(18,2), so
            ' a value such as 1234.567 is rounded to 1234.57 when stored.
            Dim com As New SqlClient.SqlCommand("
          CREATE TABLE [dbo].[Stone_Ranging_Prices](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Stone_Name] [nvarchar](50) NULL,
	[Range1] [numeric](18, 2) NULL,
	[Range2] [numeric](18, 2) NULL,
	[Range3] [numeric](18, 2) NULL,
	[Range4] [numeric](18, 2) NULL,
	[Range5] [numeric](18, 2) NULL,
	[Range6] [numeric](18, 2) NULL,
	[Range7] [numeric](18, 2) NULL,
	[Range8] [numeric](18, 2) NULL,
	[Range9] [numeric](18, 2) NULL,
	[Range10] [numeric](18, 2) NULL,
	[Range11] [numeric](18, 2) NULL,
	[Range12] [numeric](18, 2) NULL,
	[Range13] [numeric](18, 2) NULL
) ON [PRIMARY]

                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','112','10','Failure')"
            Create_DB_Version()
        End Try

#End Region

    End Sub
    ''' <summary>
    ''' Adds a calculation flag to Inventory and backfills it, then adds two text columns to
    ''' inventory_Audit_log, logging sub IDs 1 to 4 in order under hotfix 113. Unlike the flag, the
    ''' two audit columns get no backfill and stay NULL on existing rows.
    ''' </summary>
    Sub Execute_HF_113()

        '-------------------------Add New Column Into Table Inventory-------------------------------
        Try
            con.Open()
            Dim com As New SqlClient.SqlCommand("
          
         Alter Table Inventory
         Add Gold_External_Calculation char(10)
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','1','Failure')"
            Create_DB_Version()
        End Try

        '-------------------------Update Column From Table Inventory -------------------------------
        Try
            con.Open()
            ' This is the same NULL-only fill as the VELTENIX_Config columns. Rows already set keep
            ' their value.
            Dim com As New SqlClient.SqlCommand("
          
       Update Inventory
         Set  Gold_External_Calculation ='0' where Gold_External_Calculation is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','2','Failure')"
            Create_DB_Version()
        End Try

        '------------------------- Add New Column Into Table inventory_Audit_log -------------------------------
        Try
            con.Open()
            ' Cost_Price is added as nvarchar(50) rather than numeric, so its values are kept as
            ' text and compare as strings, where '100' sorts before '20'.
            Dim com As New SqlClient.SqlCommand("
          
         Alter Table inventory_Audit_log
         Add Cost_Price Nvarchar(50)
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','3','Failure')"
            Create_DB_Version()
        End Try

        ' ------------------------- Add New Column Into Table inventory_Audit_log -------------------------------
        Try
            con.Open()
            ' This repeats sub ID 3 for Selling_Price. As a separate step, it can succeed and log
            ' Ok even when the Cost_Price ALTER failed, for example because that column already
            ' existed.
            Dim com As New SqlClient.SqlCommand("
          
         Alter Table inventory_Audit_log
         Add Selling_Price Nvarchar(50)
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','113','4','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Creates the Bulk_Gems_Entry_Discrepancy table in a single step and logs it as hotfix 114,
    ''' sub ID 1, with Ok or Failure like the other hotfixes.
    ''' </summary>
    Sub Execute_HF_114()
        '-----------------------Create Table Of Bulk_Gems_Entry_Discrepancy-----------------------------
        Try
            con.Open()
            ' As with Sales_Simulation, the TEXTIMAGE_ON clause is accepted here only because
            ' Discrepancy is nvarchar(max). Only ID is NOT NULL, so a row may carry just its
            ' identity.
            Dim com As New SqlClient.SqlCommand("
          
       CREATE TABLE [dbo].[Bulk_Gems_Entry_Discrepancy](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Discrepancy] [nvarchar](max) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                          & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','114','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) " _
                         & "values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','114','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub


#End Region

End Class
