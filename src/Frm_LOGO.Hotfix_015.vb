Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs the steps top to bottom and returns nothing. No step's Try rethrows, but an exception
    ''' raised inside a Catch, for example by Create_DB_Version there, leaves the method and skips
    ''' every later step.
    ''' </summary>
    Sub Execute_HF_15()
        Try
            ' If Open itself throws, nothing has run, yet the Catch records the same Failure as a
            ' failed CREATE, so the log cannot tell the two apart.
            con.Open()
            ' CREATE TABLE throws if Setup_Services_Columns already exists, and that is logged as
            ' Failure for sub-step 1.
            Dim com As New SqlCommand(" CREATE TABLE [dbo].[Setup_Services_Columns](
		
	[Col1] [nvarchar](50) NULL,
	[Col2] [nvarchar](50) NULL,
	[Col3] [nvarchar](50) NULL,
	[Col4] [nvarchar](50) NULL,
	[Col5] [nvarchar](50) NULL,
	[Col6] [nvarchar](50) NULL
	
) ON [PRIMARY]
", con)
            ' ExecuteNonQuery runs the text as one batch and its row count is ignored, so Ok only
            ' means no exception was raised.
            com.ExecuteNonQuery()
            con.Close()
            ' HH is the 24-hour clock, so 2:05:09 PM is written as 14:05:09 after the literal T.
            ' InvariantCulture keeps '-' and ':' whatever the machine's regional settings. The
            ' zero-padded year-month-day order makes the text sort in time order. The values are
            ' spliced into the SQL text, so sql_Statement holds a complete statement with no
            ' parameters.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','1','Ok')"
            ' Create_DB_Version takes no arguments and is called right after sql_Statement is set,
            ' so these two lines must stay in this order. The call is inside the Try, so if it
            ' throws, the Catch also runs and sets a Failure entry for this same sub-step.
            Create_DB_Version()
        Catch Ex As Exception
            ' Close here releases a connection left open when ExecuteNonQuery throws; otherwise
            ' the next step's Open would fail on an already open connection. Closing a connection
            ' that never opened does nothing.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','1','Failure')"
            ' The Failure text differs from the Ok text only in Status, so a sub-step is
            ' identified by its HF_ID and HF_SUB_ID pair and may appear with either status.
            Create_DB_Version()
        End Try

        Try
            ' Reached whether sub-step 1 succeeded or failed, because the previous Catch swallows
            ' its exception.
            con.Open()
            ' Where Setup_Description already exists this CREATE fails, and the ALTER steps below
            ' are then what give the older table its missing columns.
            Dim com As New SqlCommand(" CREATE TABLE [dbo].[Setup_Description](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Description] [nvarchar](250) NULL,
	[Selling_Price] [numeric](18, 2) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_date] [datetime] NULL,
	[Fore_Color] [nvarchar](50) NULL,
	[Back_Color] [nvarchar](50) NULL,
	[Cost_Price] [numeric](18, 2) NULL,
	[Link_Stock] [char](10) NULL,
	[Barcode] [nvarchar](50) NULL,
	[VAT_Percentage] [numeric](18, 2) NULL,
    [Image_DB] Image NULL
) ON [PRIMARY]
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','2','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' These ALTERs add columns that the CREATE above already defines. They only succeed
            ' when Setup_Description existed before with fewer columns. After a fresh create they
            ' throw on the duplicate name and are logged as Failure, which is expected there.
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Description nvarchar(50)
", con)
            ' On an older table without Description, this adds it as nvarchar(50), while a freshly
            ' created table has nvarchar(250), so the column's length depends on which path a
            ' database took.
            com.ExecuteNonQuery()
            con.Close()
            ' The ALTERs take sub-IDs 4 to 11 in order, continuing after 2 and leaving 3 for the
            ' seed step further down.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','4','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Fore_color differs in case from Fore_Color in the CREATE. The database collation
            ' decides whether identifiers match case-insensitively, and so whether this ALTER
            ' fails as a duplicate.
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Fore_color nvarchar(50)
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','5','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Back_color nvarchar(50)
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','6','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','6','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add VAT_Percentage numeric(18,2)
", con)
            ' numeric(18,2) allows 16 digits before the decimal point and 2 after, so the largest
            ' storable value is 9999999999999999.99.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','7','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','7','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Cost_Price numeric(18,2)
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','8','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','8','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Selling_Price numeric(18,2)
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','9','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','9','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Link_Stock char(10)
", con)
            ' char(10) is fixed width, so a stored '0' reads back as '0' followed by nine spaces.
            ' That is why the seed row below writes Link_Stock already padded to ten characters.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','10','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','10','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand(" Alter table Setup_Description
                Add Barcode nvarchar(50)
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','11','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','11','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' ID 0 can only go in with IDENTITY_INSERT on, because IDENTITY(1,1) starts at 1 and
            ' never hands out 0 itself. The setting is turned off again in the same batch because
            ' a session can have it on for only one table at a time. This step runs after the
            ' ALTERs so every listed column exists even on an older table. Image_DB is left out of
            ' the list and stays NULL.
            Dim com As New SqlCommand("
            IF NOT EXISTS (SELECT 1 FROM [dbo].[Setup_Description] WHERE [ID] = 0)
            BEGIN
            SET IDENTITY_INSERT [dbo].[Setup_Description] ON 
            INSERT [dbo].[Setup_Description] ([ID], [Description], [Selling_Price], [Delete_Flag], [Delete_User], [Delete_date], [Fore_Color], [Back_Color], [Cost_Price], [Link_Stock], [Barcode], [VAT_Percentage]) VALUES (CAST(0 AS Numeric(18, 0)), N' ', CAST(0.00 AS Numeric(18, 2)), N'1         ', NULL, NULL, N'255,0,0,0', N'255,255,255,255', CAST(0.00 AS Numeric(18, 2)), N'0         ', N'0', CAST(0.00 AS Numeric(18, 2)))
            SET IDENTITY_INSERT [dbo].[Setup_Description] OFF
            END
", con)
            ' IF NOT EXISTS makes a rerun do nothing once the ID 0 row is present, and that rerun
            ' still logs Ok. The Delete_Flag and Link_Stock literals are padded to ten characters
            ' to match the nchar(10) and char(10) types of the CREATE above. The two colour
            ' columns hold four comma-separated numbers as text.
            com.ExecuteNonQuery()
            con.Close()
            ' Logged as sub-step 3 although it runs after sub-steps 4 to 11, so HF_SUB_ID does not
            ' give run order.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','3','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','3','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' The column is nullable with no default, so every existing row gets NULL until the
            ' next step fills it.
            Dim com As New SqlCommand("
           Alter Table Purchase_Order_Details
            Add Secondary_Currency_Flag char(10)
", con)
            ' On a rerun the column already exists, so this ALTER fails and logs sub-step 20 as
            ' Failure, while the UPDATE after it still runs.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','20','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','20','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Kept as a separate command after the ALTER, because a batch that adds a column and
            ' then names it in an UPDATE fails to compile. The IS NULL filter only touches rows
            ' without a flag, so a rerun keeps values already set.
            Dim com As New SqlCommand("
           Update Purchase_Order_Details Set Secondary_Currency_Flag='0' where Secondary_Currency_Flag is null
", con)
            ' Because the column is char(10), the '0' is stored padded to ten characters. If the
            ' ALTER failed because the table is missing, this fails too and is logged as sub-step
            ' 21 Failure.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','21','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','21','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim com As New SqlCommand("
           Alter Table Inventory
            Add Secondary_Currency_Flag char(10)
", con)
            ' This is the same ALTER as sub-step 20, but on Inventory. The two tables get the flag
            ' independently, so one can succeed while the other fails.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','22','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','22','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Same NULL fill as for Purchase_Order_Details, run only after the column has been
            ' added.
            Dim com As New SqlCommand("
           Update Inventory Set Secondary_Currency_Flag='0'  where Secondary_Currency_Flag is null
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','23','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','23','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Added nullable with no default, so existing invoice lines hold NULL in Employee and
            ' Barcode2.
            Dim com As New SqlCommand("
           Alter Table Z_Invoice_Details
            Add Employee nvarchar(50)
", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','24','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','24','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim com As New SqlCommand("
           Alter Table Z_Invoice_Details
            Add Barcode2 nvarchar(50)
", con)
            ' Barcode2 is added in its own step, so a failure on Employee, such as the column
            ' already existing, does not stop this one.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','25','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','25','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Widening nvarchar from a smaller length keeps existing text. Since NULL or NOT NULL
            ' is not stated, the server's default setting decides the column's nullability
            ' afterwards.
            Dim com As New SqlCommand("
           Alter Table Transfer_Branch_log
           Alter Column Description nvarchar(500)
", con)
            ' A rerun applies the same type again, which succeeds and logs sub-step 26 as Ok a
            ' second time.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','26','Ok')"
            Create_DB_Version()
        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.1','15','26','Failure')"
            Create_DB_Version()
        End Try
    End Sub

End Class
