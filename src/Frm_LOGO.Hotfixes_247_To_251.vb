' Applies database hot fixes 247 to 251 by running schema changes and data backfills through the
' shared `con` connection. Each step sits in its own Try block. It opens `con`, runs one SQL
' command, and closes `con`. It then writes an HF_LOG insert into the shared `sql_Statement` field
' and calls Create_DB_Version. The insert carries the version label, hot fix ID, sub-step number
' and an Ok or FAILURE status. A step's exception is caught there, so the next step always runs.
' Any step that adds a column comes before the update that fills NULLs in that column.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System
Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing
Imports System.ComponentModel
Imports FaceSDK.NET
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Verification
Imports Microsoft.Win32
Imports Microsoft.Reporting
Imports System.Math
Imports RestSharp
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data.OleDb
Imports System.Data.SqlClient.SqlDependency
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Web
Imports CrystalDecisions.Shared
Imports System.Web.UI.Page

Partial Public Class Frm_LOGO
    Inherits Form


#Region "Applying Hot Fix 247 "

    ''' <summary>
    ''' Runs the steps for hot fix 247 and logs sub-steps 1 to 9. It adds Origin and Stone_Treatment
    ''' to Stones_Inventory, adds RFID_Sales_Connector to VELTENIX_APP_Config, creates
    ''' Clients_Wishlist and Setup_Stone_Treatment, and fills the treatment lookup table when it is
    ''' empty. Each statement runs on its own with no transaction. Statements that succeeded stay
    ''' applied even if a later one fails.
    ''' </summary>
    Public Sub Execute_HF_247()

        ' Adding a column that already exists raises a SQL error. On a second run this step lands
        ' in the Catch and logs FAILURE instead of changing the table.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Alter Table Stones_Inventory
            Add Origin nvarchar(50)

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses the invariant culture and the ISO 8601 "T" pattern, so SQL Server
            ' parses it the same way whatever the client's regional settings. The text is stored
            ' in the shared field because Create_DB_Version is called with no arguments.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' Only the status text differs from the success row. The caught exception is not
            ' written anywhere.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','1','FAILURE')"
            Create_DB_Version()
        End Try

        ' Turns NULL Origin values on existing rows into empty strings, so rows from before the
        ' column existed read as '' like newer rows. This runs even if sub-step 1 failed; in that
        ' case the column may be missing and this step logs FAILURE too.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Update Stones_Inventory 
            Set Origin='' where Origin is null

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','2','FAILURE')"
            Create_DB_Version()
        End Try

        ' The flag column is char(10). SQL Server pads fixed-length char values with trailing
        ' spaces, so the '0' set in the next step is stored as '0' followed by nine spaces.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Alter Table VELTENIX_APP_Config
            Add RFID_Sales_Connector char(10)

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','3','FAILURE')"
            Create_DB_Version()
        End Try

        ' Gives every existing config row an explicit '0' in place of NULL. Rows that already hold
        ' a value are left alone because of the IS NULL filter.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Update VELTENIX_App_Config 
            Set RFID_Sales_Connector='0' where RFID_Sales_Connector is null

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','4','FAILURE')"
            Create_DB_Version()
        End Try

        ' Creates the wishlist table. IDENTITY(1,1) makes ID start at 1 and rise by 1 for each
        ' insert. If the table already exists, CREATE TABLE fails and sub-step 5 is logged as
        ' FAILURE.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            CREATE TABLE [dbo].[Clients_Wishlist](
	        [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	        [Barcode] [nvarchar](50) NULL,
	        [C_ID] [numeric](18, 0) NULL,
	        [Entry_Date] [datetime] NULL,
            [Delete_Flag] [nchar](10) NULL,
	        [Delete_Date] [datetime] NULL,   
            [Delete_User] [nvarchar](50) NULL 
        ) ON [PRIMARY]

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','5','FAILURE')"
            Create_DB_Version()
        End Try



        ' Creates the lookup table that the seeding step below fills with treatment names.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            CREATE TABLE [dbo].[Setup_Stone_Treatment](
	        [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	        [Stone_Treatment] [nvarchar](50) NULL,
	        [Delete_Flag] [nchar](10) NULL,
	        [Delete_Date] [datetime] NULL,   
            [Delete_User] [nvarchar](50) NULL 
        ) ON [PRIMARY]

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','6','FAILURE')"
            Create_DB_Version()
        End Try

        ' Counts the rows in Setup_Stone_Treatment so the seed rows are only inserted into an
        ' empty table, and a second run does not add duplicates. This query and the Fill are not
        ' inside a Try. An exception here, such as when the table could not be created, leaves
        ' Execute_HF_247 before sub-steps 8 and 9.
        sql = "Select count(*) from Setup_Stone_Treatment "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The count query returns one row with one column. For example, a table already holding 7
        ' rows skips the seeding block, and no HF_LOG entry is written for sub-step 7.
        If dt.Rows(0).ItemArray(0) = 0 Then
            Try

                con.Open()
                ' ID is an IDENTITY column, so inserting the fixed IDs 1 to 7 requires
                ' IDENTITY_INSERT ON. It is switched OFF again at the end so later inserts go back
                ' to generated IDs. These fixed IDs are the values other data can rely on for each
                ' treatment name.
                Dim cmd As New SqlCommand("
               SET IDENTITY_INSERT [dbo].[Setup_Stone_Treatment] ON 
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(1 AS Numeric(18, 0)), N'No Heat','0')
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(2 AS Numeric(18, 0)), N'Heat A','0')
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(3 AS Numeric(18, 0)), N'Heat B','0')
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(4 AS Numeric(18, 0)), N'No Oil','0')
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(5 AS Numeric(18, 0)), N'Insignificant','0')
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(6 AS Numeric(18, 0)), N'Minor','0')
INSERT [dbo].[Setup_Stone_Treatment] ([ID], [Stone_Treatment], [Delete_Flag]) VALUES (CAST(7 AS Numeric(18, 0)), N'Moderate','0')
SET IDENTITY_INSERT [dbo].[Setup_Stone_Treatment] OFF
                ", con)
                cmd.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','7','Ok')"
                Create_DB_Version()
            Catch
                ' This Catch closes `con` before logging, unlike the other steps of this hot fix,
                ' so Create_DB_Version is reached with the connection closed.
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','7','FAILURE')"
                Create_DB_Version()

            End Try
        End If


        ' Stone_Treatment on the inventory is a free nvarchar(50) column, not a numeric reference
        ' to Setup_Stone_Treatment.ID.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Alter Table Stones_Inventory
            Add Stone_Treatment nvarchar(50)

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','8','FAILURE')"
            Create_DB_Version()
        End Try

        ' Same NULL-to-empty-string backfill as sub-step 2, this time for the Stone_Treatment
        ' column added just above.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Update Stones_Inventory 
            Set Stone_Treatment='' where Stone_Treatment is null

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','247','9','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub


#End Region

#Region "Applying Hot Fix 248 "

    Public Sub Execute_HF_248()

        Try
            con.Open()
            ' Every value column in this log table is nvarchar(50), including Old_Price and
            ' New_Price. Prices are therefore kept as text, not as numbers.
            Dim HF_cmd As New SqlCommand(" 
                    CREATE TABLE [dbo].[Shopify_Price_Update_Log](
	                [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
                    [Entry_Date] datetime NULL,
	                [Barcode] [nvarchar](50) NULL,
                    [Modified_By] [nvarchar](50) NULL,
	                [Product_ID] [nvarchar](50) NULL,
	                [Variant_ID] [nvarchar](50) NULL,
	                [Old_Price] [nvarchar](50) NULL,
	                [New_Price] [nvarchar](50) NULL
                ) ON [PRIMARY]
                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','1','FAILURE')"
            Create_DB_Version()
        End Try

        ' Adding Sync_Website_Price fails once the column exists, so a repeated run logs FAILURE
        ' here and moves on.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 
                   Alter Table License
            Add Sync_Website_Price char(10)
                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','2','FAILURE')"
            Create_DB_Version()
        End Try

        ' Logged with HF_SUB_ID 5 even though it is the third step to run. The sub-ID is only a
        ' label in HF_LOG, not a sequence the code checks.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand("                  
           Update License set Sync_Website_Price ='0' where Sync_Website_Price is null
                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','5','FAILURE')"
            Create_DB_Version()
        End Try

        ' Logged as sub-step 3. Like the other column additions, it fails and logs FAILURE if the
        ' column is already there.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 
                   Alter Table License
            Add Automatic_idle_Logout char(10)
                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','3','FAILURE')"
            Create_DB_Version()
        End Try

        ' Logged as sub-step 4. It sets existing License rows to '0' for the idle-logout flag the
        ' step above added.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand("                  
           Update License set Automatic_idle_Logout ='0' where Automatic_idle_Logout is null
                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','248','4','FAILURE')"
            Create_DB_Version()
        End Try


    End Sub


#End Region

#Region "Applying Hot Fix 249 "

    Public Sub Execute_HF_249()

        Try
            con.Open()
            ' Relabels statement rows still marked 'INVOICE' by comparing Debit with the Total of
            ' a non-deleted Order_Main row whose I_ID equals R_ID. A Debit of 150 against a Total
            ' of 150 stays 'INVOICE'; against a Total of 120 it becomes 'INVOICE SERVICE'. With no
            ' matching order, the subquery yields NULL, the equality is not true, and the row also
            ' becomes 'INVOICE SERVICE'. With several matches, TOP 1 without ORDER BY takes any
            ' one of them.
            Dim HF_cmd As New SqlCommand(" 

            Update Client_Statement 
            Set Reference = (Case when ((Select top 1 Total from Order_Main where Order_Main.I_ID=Client_Statement.R_ID and Order_Main.Delete_Flag='0' )) = Debit 
                            then 'INVOICE' Else 'INVOICE SERVICE' End)
            where Reference='INVOICE'

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','249','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','249','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub


#End Region


#Region "Applying Hot Fix 250 "

    ''' <summary>
    ''' Hot fix 250 adds finish-time data to polishing orders and a VELTENIX_App_Config flag, each
    ''' followed by a backfill of existing rows.
    ''' </summary>
    Public Sub Execute_HF_250()

        ' Adds the finish-time type column to Polish_Pending_Order. The next step fills it with ''
        ' for rows that already exist.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            alter table Polish_Pending_Order
            add Finish_Time_Type nvarchar(50)

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Update Polish_Pending_Order set Finish_Time_Type ='' where Finish_Time_Type is null

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','2','FAILURE')"
            Create_DB_Version()
        End Try

        ' Adds P_Finish_Time as datetime. The step after it fills the column from each row's own
        ' Entry_Date.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            alter table Polish_Pending_Order
            add P_Finish_Time datetime

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','3','FAILURE')"
            Create_DB_Version()
        End Try

        ' Copies Entry_Date into P_Finish_Time for rows with no finish time. A row whose
        ' Entry_Date is also NULL keeps a NULL P_Finish_Time.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            Update Polish_Pending_Order set P_Finish_Time = Entry_Date where P_Finish_Time is null

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','4','FAILURE')"
            Create_DB_Version()
        End Try

        ' Adds the Services_Extended_Screen flag to the config table. As with the other char(10)
        ' flags, the '0' set in the next step is stored space-padded.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 
             
            Alter Table VELTENIX_App_Config
            Add Services_Extended_Screen char(10)

                ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','5','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 
           Update VELTENIX_App_Config set Services_Extended_Screen ='0' where Services_Extended_Screen is null
                ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','250','6','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub


#End Region

#Region "Applying Hot Fix 251 "

    Public Sub Execute_HF_251()

        ' Silver_Ounce is nvarchar(50), so values are kept as text. No backfill follows, which
        ' means existing log rows keep NULL in this column.
        Try
            con.Open()
            Dim HF_cmd As New SqlCommand(" 

            alter table Inventory_Bulk_Price_Update_Log
            add Silver_Ounce nvarchar(50)

                      ", con)
            HF_cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','251','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.3','251','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub


#End Region


End Class
