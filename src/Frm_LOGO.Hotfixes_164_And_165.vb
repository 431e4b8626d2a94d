Imports System.ServiceProcess
Imports System.Web.Mail
Imports DPFP
Imports DPFP.Processing
Imports DPFP.Verification
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Net.Mail

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies hotfix 164 as independent steps, each logged to HF_LOG as Ok or Failure under
    ''' DB_Version 6.0.0.5. Each step has its own Try, so a failed step (for example ALTER TABLE ADD
    ''' on a column that already exists when this runs again) is logged and the next step still
    ''' runs. con must be assigned and closed on entry, because Open on an already open connection
    ''' throws.
    ''' </summary>
    Sub Execute_HF_164()
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' Barcode_Print_Cut_Prefix is char(10), so the '0' written in the next step is stored
            ' padded to ten characters and is read back by client code as '0' followed by nine
            ' spaces unless it is trimmed.
            cmd = New SqlClient.SqlCommand("
            Alter table VELTENIX_Config
            Add Barcode_Print_Cut_Prefix char(10)
            ", con)
            ' ExecuteNonQuery returns -1 for DDL, and the result is ignored. Only an exception
            ' switches this step to the Failure log row.
            cmd.ExecuteNonQuery()
            con.Close()
            ' Entry_Date is sent as ISO 8601 text built from Now with the invariant culture, which
            ' SQL Server parses whatever the client's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','1','Ok')"
            ' The connection is closed before logging, on both the Ok and Failure paths, so the
            ' next step's con.Open starts from a closed connection.
            Create_DB_Version()

        Catch
            ' Close also runs when Open itself threw; closing an already closed SqlConnection does
            ' nothing, so this cannot mask the first error.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' This step depends on the column from sub step 1. If that column is missing, the
            ' UPDATE throws and sub step 2 is logged as Failure.
            cmd = New SqlClient.SqlCommand("
            Update VELTENIX_Config
           Set Barcode_Print_Cut_Prefix = '0' where Barcode_Print_Cut_Prefix is Null
            ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','2','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' nvarchar(50) leaves room for the 15-character default 'Temp.Carat Desc' that the
            ' next step writes.
            cmd = New SqlClient.SqlCommand("
            Alter table VELTENIX_Config
            Add Barcode_Print_Stone_Details_Order_By nvarchar(50)
            ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','3','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' Only rows with no value get 'Temp.Carat Desc', so a sort text already set on a row
            ' is kept.
            cmd = New SqlClient.SqlCommand("
            Update VELTENIX_Config
           Set Barcode_Print_Stone_Details_Order_By = 'Temp.Carat Desc' where Barcode_Print_Stone_Details_Order_By is Null
            ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','4','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' Delete_Flag is nchar(10) here, while the Setup tables from hotfix 161 use char(10).
            ' Both pad the seeded '0' to ten characters.
            cmd = New SqlClient.SqlCommand("
         
    CREATE TABLE [dbo].[Setup_Diamond_Cut](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Cut] [nvarchar](50) NULL,
	[Prefix] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
", con)
            ' This step is logged as HF_SUB_ID 7, and the seed that follows logs 8. The two steps
            ' after that log 5 and 9, so sub IDs do not follow run order.
            cmd.ExecuteNonQuery()
            con.Close()
            ' If the table already exists, CREATE TABLE fails and is logged as Failure, but the
            ' count below still decides whether to seed.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','7','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','7','Failure')"
            Create_DB_Version()
        End Try
        ' This count and the seeding share one Try. If Setup_Diamond_Cut is missing, the connection
        ' is closed, seeding is skipped and the later steps still run. It uses the class-level cmd
        ' and adp, not the local cmd declared in each Try.
        Try
        sql = "Select count(*) from Setup_Diamond_Cut "
        Dim Data_set_Esc As DataTable
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Data_set_Esc = New DataTable
        con.Open()
        ' ExecuteNonQuery runs the COUNT and discards it, and Fill runs it again to load the
        ' single count row.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Data_set_Esc)
        con.Close()
        ' COUNT(*) always returns exactly one row, so Rows(0) exists. Seeding runs only when the
        ' table is empty, so existing or edited cuts are never duplicated or overwritten.
        If Data_set_Esc.Rows(0).ItemArray(0) = 0 Then
            Try
                con.Open()
                Dim cmd As SqlClient.SqlCommand
                ' IDENTITY_INSERT is switched on so the seed keeps fixed IDs 1 to 40. After it is
                ' switched off, the next generated ID is 41. Prefix is not unique across cuts (AS,
                ' CU, PE, TB and TR repeat), so it cannot identify a single cut. Delete_Flag '0'
                ' is written for every seeded row. The batch runs without a transaction, so rows
                ' inserted before an error stay in the table.
                cmd = New SqlClient.SqlCommand("
        
 SET IDENTITY_INSERT [dbo].[Setup_Diamond_Cut] ON 
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(1 AS Numeric(18, 0)), N'Asscher', N'AS', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(2 AS Numeric(18, 0)), N'Asshcer Sq.Emerald', N'AS', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(3 AS Numeric(18, 0)), N'Baguette', N'BA', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(4 AS Numeric(18, 0)), N'Briolette', N'BR', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(5 AS Numeric(18, 0)), N'Bullets', N'BU', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(6 AS Numeric(18, 0)), N'Calf', N'CA', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(7 AS Numeric(18, 0)), N'Cushion (All)', N'CU', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(8 AS Numeric(18, 0)), N'Cushion Brilliant', N'CUB', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(9 AS Numeric(18, 0)), N'Cushion Modified', N'CU', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(10 AS Numeric(18, 0)), N'Emerald', N'EM', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(11 AS Numeric(18, 0)), N'European Cut', N'EU', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(12 AS Numeric(18, 0)), N'Fancy Cut', N'FC', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(13 AS Numeric(18, 0)), N'Flanders', N'FL', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(14 AS Numeric(18, 0)), N'Glam', N'GL', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(15 AS Numeric(18, 0)), N'Half Moon', N'HM', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(16 AS Numeric(18, 0)), N'Heart', N'HR', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(17 AS Numeric(18, 0)), N'Hexagonal', N'HX', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(18 AS Numeric(18, 0)), N'Kite', N'KI', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(19 AS Numeric(18, 0)), N'Lozenge', N'LZ', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(20 AS Numeric(18, 0)), N'Marquise', N'MA', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(21 AS Numeric(18, 0)), N'Octagonal', N'OC', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(22 AS Numeric(18, 0)), N'Old Miner', N'OM', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(23 AS Numeric(18, 0)), N'Other', N'OT', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(24 AS Numeric(18, 0)), N'Oval', N'OV', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(25 AS Numeric(18, 0)), N'Pear', N'PE', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(26 AS Numeric(18, 0)), N'Pentagonal', N'PE', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(27 AS Numeric(18, 0)), N'Princess', N'PN', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(28 AS Numeric(18, 0)), N'Radiant', N'RA', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(29 AS Numeric(18, 0)), N'Rose', N'RO', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(30 AS Numeric(18, 0)), N'Round', N'RD', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(31 AS Numeric(18, 0)), N'Round Brilliant', N'RB', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(32 AS Numeric(18, 0)), N'Sheild', N'SH', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(33 AS Numeric(18, 0)), N'Square', N'SQ', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(34 AS Numeric(18, 0)), N'Square Radiant', N'SR', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(35 AS Numeric(18, 0)), N'Star', N'ST', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(36 AS Numeric(18, 0)), N'Tapered Baguette', N'TB', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(37 AS Numeric(18, 0)), N'Tapered Bullet', N'TB', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(38 AS Numeric(18, 0)), N'Trapezoid', N'TR', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(39 AS Numeric(18, 0)), N'Triangular', N'TR', N'0', NULL, NULL)
INSERT [dbo].[Setup_Diamond_Cut] ([ID], [Cut], [Prefix], [Delete_Flag], [Delete_Date], [Delete_User]) VALUES (CAST(40 AS Numeric(18, 0)), N'Trilliant', N'TR', N'0', NULL, NULL)
SET IDENTITY_INSERT [dbo].[Setup_Diamond_Cut] OFF
", con)
                ' A single ExecuteNonQuery sends the whole batch of two SET statements and forty
                ' INSERTs. For example, a table holding 3 rows gives a count of 3, skips this
                ' block and writes no HF_LOG row for sub step 8.
                cmd.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','8','Ok')"
                Create_DB_Version()

            Catch
                ' A Failure here means the batch stopped. Rows inserted before the error remain,
                ' so the count on a later run is no longer 0 and the seeding is skipped.
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','8','Failure')"
                Create_DB_Version()
            End Try
        End If
        Catch
            ' Only the connection is closed here. If the COUNT itself fails, no HF_LOG row is
            ' written for sub step 8.
            con.Close()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            cmd = New SqlClient.SqlCommand("
            Alter Table VELTENIX_Config
            Add Sales_Archive_Query nvarchar(500)
            ", con)
            ' Sales_Archive_Query is nvarchar(500), and the next step sets it to '' on rows where
            ' it is NULL.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','5','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            cmd = New SqlClient.SqlCommand("
           Update VELTENIX_Config set Sales_Archive_Query ='' where Sales_Archive_Query is Null 
            ", con)
            ' An existing Sales_Archive_Query value is kept, because only NULL rows are matched.
            ' This step is logged as sub step 9.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','9','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','9','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' Other1 and Other2 are added in one statement, so either both exist or neither does.
            cmd = New SqlClient.SqlCommand("
           Alter Table Online_Order_Main 
           Add Other1 nvarchar(max),
            Other2 nvarchar(max)
            ", con)
            ' nvarchar(max) gives Other1 and Other2 no fixed length limit. If either column
            ' already exists, the whole statement fails and neither is added.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','6','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','6','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            ' Only Other1 is tested for NULL. Because both columns are added together, both are
            ' NULL in the same rows right after the ALTER. A row with Other1 set but Other2 NULL
            ' keeps its NULL Other2.
            cmd = New SqlClient.SqlCommand("
          Update Online_Order_Main 
           Set Other1 ='',
            Other2 ='' where Other1 is Null
            ", con)
            ' This step is logged as sub step 10, after the ALTER that logs sub step 6.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','10','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.5','164','10','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Applies hotfix 165 in two independent steps, logged under HF_ID 165 with DB_Version 6.0.0.6.
    ''' It adds Delivery_Charge to Online_Order_Main and then gives existing orders a charge of zero
    ''' where none is set.
    ''' </summary>
    Sub Execute_HF_165()
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            cmd = New SqlClient.SqlCommand("
            Alter table  Online_Order_Main
            Add Delivery_Charge  numeric(18,2)
            ", con)
            ' numeric(18,2) keeps two decimal places, so a charge of 12.5 is stored as 12.50. A
            ' rerun fails on the existing column and logs Failure for sub step 1.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.6','165','1','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.6','165','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As SqlClient.SqlCommand
            cmd = New SqlClient.SqlCommand("
           Update Online_Order_Main
            Set Delivery_Charge  ='0' where Delivery_Charge is null
            ", con)
            ' The text '0' is converted to numeric(18,2) and stored as 0.00. Orders that already
            ' have a charge keep it, because only NULL rows are matched.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.6','165','2','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            ' The Failure row for sub step 2 also covers the case where Delivery_Charge was never
            ' added, because the UPDATE then names a missing column.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.6','165','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
End Class
