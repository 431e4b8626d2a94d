' Applies the database changes for hotfixes 186, 187 and 188 through the connection con, one SQL
' statement per step. Each step opens con, runs a single SqlCommand, closes con, then puts an
' HF_LOG insert for that hotfix and sub-step, with a success or failure status, into the shared
' sql_Statement field and calls Create_DB_Version. Every step has its own Try, so a failed step is
' logged and the following steps still run. Steps that add columns are followed by separate steps
' that fill them, and HF 186 creates its layout table before seeding it. Nothing here checks
' HF_LOG before running, so running a hotfix again makes its ALTER and CREATE steps fail and be
' logged as failures, while its UPDATE steps run again.
Partial Public Class Frm_LOGO

    Inherits System.Windows.Forms.Form

#Region "HF 186"
    Public Sub Execute_HF_186()
        Try
            ' Opening inside the Try means a connection error is caught and logged as a failure of
            ' this sub-step. Close on a SqlConnection that never opened does not throw, so the
            ' Catch can call it either way.
            con.Open()
            Dim COMMAND As New SqlClient.SqlCommand("
            
             ALTER Table Setup_Warehouses
            ADD Default_Rate numeric(18, 2),
            Currency_Label nvarchar(50)
                      ", con)
            ' ADD of a column name that already exists is an error in SQL Server, so the whole
            ' ALTER is rejected on a second run and neither column is added again.
            COMMAND.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses the invariant culture in the ISO form yyyy-MM-ddTHH:mm:ss; for
            ' example, 14:05:09 local time ends in T14:05:09. SQL Server reads this form as a
            ' datetime under any language or date-format setting.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','1','Ok')"
            ' The log text is placed in sql_Statement just before each Create_DB_Version call, in
            ' both the success and the failure branch, so the status matches the outcome of the
            ' command above.
            Create_DB_Version()
        Catch ex As Exception
            ' The exception is not rethrown, so the caller learns of a failed step only through
            ' the log row.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This is a separate command from the ALTER because SQL Server compiles a batch before
            ' running it, and an UPDATE naming columns added in the same batch fails to compile.
            Dim COMMAND As New SqlClient.SqlCommand("
            
             Update Setup_Warehouses
           SET Default_Rate='1',Currency_Label=''
        WHERE Default_Rate is NULL
                      ", con)
            ' Only rows whose rate is still NULL are touched, so warehouses that already have a
            ' rate keep it. The string '1' becomes numeric 1.00, and Currency_Label becomes an
            ' empty string rather than NULL.
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The Bold, Italic and Font_Size columns are char(10), so stored values are
            ' right-padded with spaces to ten characters. The seed rows in step 6 show this: '0'
            ' is stored as '0' followed by nine spaces, and anything comparing these values must
            ' trim them.
            Dim COMMAND As New SqlClient.SqlCommand("
        
CREATE TABLE [dbo].[VELTENIX_Layout_Config](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    [Template_Name] [nvarchar](50) NULL,
	[Entry_Date] [datetime] NULL,
	[Last_Modified] [datetime] NULL,
	[Created_By] [nvarchar](50) NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Counter] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [char](10) NULL,
	[Bts_CB_Font] [nvarchar](50) NULL,
	[Bts_CB_Bold] [char](10) NULL,
	[Bts_CB_Italic] [char](10) NULL,
	[Bts_CB_Font_Size] [char](10) NULL,
	[Bts_CB_ForeColor] [nvarchar](50) NULL,
	[Bts_CB_BackColor] [nvarchar](50) NULL,
	[L_RB_Font] [nvarchar](50) NULL,
	[L_RB_Bold] [char](10) NULL,
	[L_RB_Italic] [char](10) NULL,
	[L_RB_Font_Size] [char](10) NULL,
	[L_RB_ForeColor] [nvarchar](50) NULL,
	[L_RB_BackColor] [nvarchar](50) NULL,
	[T_Font] [nvarchar](50) NULL,
	[T_Bold] [char](10) NULL,
	[T_Italic] [char](10) NULL,
	[T_Font_Size] [char](10) NULL,
	[T_ForeColor] [nvarchar](50) NULL,
	[T_BackColor] [nvarchar](50) NULL,
	[M_Font] [nvarchar](50) NULL,
	[M_Bold] [char](10) NULL,
	[M_Italic] [char](10) NULL,
	[M_Font_Size] [char](10) NULL,
	[M_ForeColor] [nvarchar](50) NULL,
	[M_BackColor] [nvarchar](50) NULL,
	[Frm_BackColor] [nvarchar](50) NULL
) ON [PRIMARY]
                      ", con)
            ' CREATE TABLE for an existing name raises an error, so on a rerun this sub-step is
            ' logged as a failure and the existing table and its rows stay as they are.
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The column is nvarchar, so template IDs are held as text rather than in the numeric
            ' type of VELTENIX_Layout_Config.ID, and no foreign key ties the two together.
            Dim COMMAND As New SqlClient.SqlCommand("
        
            Alter Table Users
            Add Layout_Template_ID nvarchar(50)

                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Every user without a template is pointed at '1', the ID that step 6 gives the
            ' Traditional template. This runs before the seed rows exist, which works only because
            ' nothing enforces the link.
            Dim COMMAND As New SqlClient.SqlCommand("
        
           Update Users
            Set Layout_Template_ID ='1' where Layout_Template_ID is Null

                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The guard skips the whole insert if any of IDs 1, 2 or 3 already exists, so a rerun
            ' adds nothing. It also means that if only some of those IDs exist, the missing ones
            ' are not filled in. Colours are stored as hex text of six or eight digits, and
            ' M_BackColor is '0' in the first two rows.
            Dim COMMAND As New SqlClient.SqlCommand("
IF NOT EXISTS (SELECT 1 FROM [dbo].[VELTENIX_Layout_Config] WHERE [ID] IN (1, 2, 3))
BEGIN
 SET IDENTITY_INSERT [dbo].[VELTENIX_Layout_Config] ON 
INSERT [dbo].[VELTENIX_Layout_Config] ([ID], [Template_Name], [Entry_Date], [Last_Modified], [Created_By], [Modified_By], [Counter], [Delete_Flag], [Delete_Date], [Delete_User], [Bts_CB_Font], [Bts_CB_Bold], [Bts_CB_Italic], [Bts_CB_Font_Size], [Bts_CB_ForeColor], [Bts_CB_BackColor], [L_RB_Font], [L_RB_Bold], [L_RB_Italic], [L_RB_Font_Size], [L_RB_ForeColor], [L_RB_BackColor], [T_Font], [T_Bold], [T_Italic], [T_Font_Size], [T_ForeColor], [T_BackColor], [M_Font], [M_Bold], [M_Italic], [M_Font_Size], [M_ForeColor], [M_BackColor], [Frm_BackColor]) VALUES (CAST(1 AS Numeric(18, 0)), N'Traditional', CAST(N'2024-10-15T10:29:59.000' AS DateTime), CAST(N'2024-10-15T12:46:06.000' AS DateTime), N'SUPPORT', N'SUPPORT', N'Support', N'0         ', NULL, NULL, N'Gotham Bold', N'0         ', N'0         ', N'9         ', N'fffff8f8', N'ffdd0000', N'Arial', N'0         ', N'0         ', N'9         ', N'000000', N'fffff8f8', N'Gotham Bold', N'0         ', N'0         ', N'10        ', N'000000', N'fffff8f8', N'Gotham Bold', N'0         ', N'0         ', N'15        ', N'000000', N'0', N'fffff8f8')
INSERT [dbo].[VELTENIX_Layout_Config] ([ID], [Template_Name], [Entry_Date], [Last_Modified], [Created_By], [Modified_By], [Counter], [Delete_Flag], [Delete_Date], [Delete_User], [Bts_CB_Font], [Bts_CB_Bold], [Bts_CB_Italic], [Bts_CB_Font_Size], [Bts_CB_ForeColor], [Bts_CB_BackColor], [L_RB_Font], [L_RB_Bold], [L_RB_Italic], [L_RB_Font_Size], [L_RB_ForeColor], [L_RB_BackColor], [T_Font], [T_Bold], [T_Italic], [T_Font_Size], [T_ForeColor], [T_BackColor], [M_Font], [M_Bold], [M_Italic], [M_Font_Size], [M_ForeColor], [M_BackColor], [Frm_BackColor]) VALUES (CAST(2 AS Numeric(18, 0)), N'Lite', CAST(N'2024-10-15T10:29:59.000' AS DateTime), CAST(N'2024-10-15T12:19:30.000' AS DateTime), N'SUPPORT', N'SUPPORT', N'Support', N'0         ', NULL, NULL, N'Arial', N'0         ', N'0         ', N'8         ', N'fffff8f8', N'ff888888', N'Arial', N'0         ', N'0         ', N'8         ', N'000000', N'fffff8f8', N'Arial', N'0         ', N'0         ', N'8         ', N'000000', N'fffff8f8', N'Dubai Light', N'0         ', N'0         ', N'10        ', N'000000', N'0', N'fffff8f8')
INSERT [dbo].[VELTENIX_Layout_Config] ([ID], [Template_Name], [Entry_Date], [Last_Modified], [Created_By], [Modified_By], [Counter], [Delete_Flag], [Delete_Date], [Delete_User], [Bts_CB_Font], [Bts_CB_Bold], [Bts_CB_Italic], [Bts_CB_Font_Size], [Bts_CB_ForeColor], [Bts_CB_BackColor], [L_RB_Font], [L_RB_Bold], [L_RB_Italic], [L_RB_Font_Size], [L_RB_ForeColor], [L_RB_BackColor], [T_Font], [T_Bold], [T_Italic], [T_Font_Size], [T_ForeColor], [T_BackColor], [M_Font], [M_Bold], [M_Italic], [M_Font_Size], [M_ForeColor], [M_BackColor], [Frm_BackColor]) VALUES (CAST(3 AS Numeric(18, 0)), N'Dark', CAST(N'2024-10-15T10:29:59.000' AS DateTime), CAST(N'2024-10-15T12:31:30.000' AS DateTime), N'SUPPORT', N'SUPPORT', N'Support', N'0         ', NULL, NULL, N'Arial', N'0         ', N'0         ', N'8         ', N'000000', N'ffd4d4d4', N'Arial', N'0         ', N'0         ', N'8         ', N'FFFFFF', N'808080', N'Arial', N'0         ', N'0         ', N'8         ', N'FFFFFF', N'808080', N'Dubai Light', N'0         ', N'0         ', N'10        ', N'ff000000', N'808080', N'808080')
SET IDENTITY_INSERT [dbo].[VELTENIX_Layout_Config] OFF
END

                      ", con)
            ' IDENTITY_INSERT is switched on so the rows get the fixed IDs 1 to 3 that step 5
            ' relies on. It is switched off again because SQL Server allows it on for only one
            ' table per session at a time. Any SQL error raised in the batch makes ExecuteNonQuery
            ' throw, and sub-ID 6 is then logged as a failure.
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','186','6','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
#Region "HF 187"
    Public Sub Execute_HF_187()
        Try
            con.Open()
            ' From_Value and To_Value keep two decimal places. The table itself does not require
            ' From_Value to be at most To_Value, and it does not prevent ranges from overlapping.
            Dim COMMAND As New SqlClient.SqlCommand(" CREATE TABLE [dbo].[Setup_Price_Range](
    [From_Value] [numeric](18, 2) NULL,
    [To_Value] [numeric](18, 2) NULL,
    [Range] [nvarchar](100) NULL,
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','187','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' The failure status is written in upper case here, 'FAILURE', as it is in sub-step 1
            ' of HF 188. The other steps write 'Failure'.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','187','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Only rows where the label is an empty string or NULL are overwritten, so a value
            ' already set in License is kept.
            Dim COMMAND As New SqlClient.SqlCommand("    Update License
           SET Barcode_Label_Return=@Barcode_Label_Return
        WHERE Barcode_Label_Return ='' or Barcode_Label_Return is Null

", con)
            ' AppSettings.Get returns Nothing when the key is absent, and a parameter whose value
            ' is Nothing is not sent, so SQL Server would report a missing parameter. If(...,"")
            ' substitutes an empty string instead. For example, with no key, NULL rows become ''
            ' and rows already '' stay ''. Passing the value as a parameter also keeps the config
            ' text out of the SQL string.
            COMMAND.Parameters.AddWithValue("@Barcode_Label_Return", If(System.Configuration.ConfigurationManager.AppSettings.Get("Barcode_Label_Return"), ""))
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','187','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','187','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
#Region "HF 188"
    Public Sub Execute_HF_188()
        Try
            con.Open()
            Dim COMMAND As New SqlClient.SqlCommand(" CREATE TABLE [dbo].[Setup_Brand](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Brand] [nvarchar](50) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL
) ON [PRIMARY]
", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' Upper-case 'FAILURE' here as well, unlike the later steps of this method.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim COMMAND As New SqlClient.SqlCommand("
           
            Alter Table Inventory
            Add Brand nvarchar(50)
          
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This step is logged as sub-ID 8 although it runs third, so for this hotfix the
            ' sub-IDs in HF_LOG do not follow the order of execution.
            Dim COMMAND As New SqlClient.SqlCommand("
           
            Alter Table Stones_Inventory
            Add Brand nvarchar(50)
          
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','8','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The new column keeps two decimal places and is NULL for existing rows, because no
            ' step here fills it.
            Dim COMMAND As New SqlClient.SqlCommand("
           
            Alter Table Z_invoice_details
            Add Loss numeric(18, 2)
          
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Rows whose Reports value is anything other than 'OFF', including NULL, are left
            ' unchanged. A profile whose Reports is 'OFF' ends with all nine listed Rep_ flags set
            ' to 'OFF', whatever they held before, and a rerun gives the same result.
            Dim COMMAND As New SqlClient.SqlCommand("
            
             Update Profile_Access_Details
           SET Rep_Inventory_Audit_Log='OFF',Rep_Clients='OFF',Rep_Suppliers='OFF',Rep_Expenses='OFF',Rep_Funds='OFF',Rep_Inventory='OFF',
Rep_Management_Reports='OFF',Rep_Dashboard='OFF',Rep_Date_Range_Access='OFF'
        WHERE   Reports='OFF'
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','4','Failure')"
            Create_DB_Version()
        End Try
        ' The update applies to every VELTENIX_Config row, but only when the value read from
        ' veltenix_app_config equals 1. If veltenix_app_config has no rows, the subquery returns NULL, the
        ' condition is never true, and nothing changes.
        Try
            con.Open()
            ' If veltenix_app_config or its inventory_warehouses column does not exist, the
            ' command fails and sub-ID 5 is logged as a failure, while the remaining steps still
            ' run.
            Dim COMMAND As New SqlClient.SqlCommand("
            
            Update VELTENIX_Config set Warehouse_Funds_View='1' where 1=(select top(1) inventory_warehouses from veltenix_app_config)
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This is kept apart from the fill in the next step for the same reason as in HF 186:
            ' an UPDATE naming a column added in the same batch fails to compile.
            Dim COMMAND As New SqlClient.SqlCommand("
            
           Alter Table Users add Default_Language nvarchar(50)
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','6','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Only NULL languages are set to 'en', so users who already have a language keep it.
            ' On a rerun, after the ALTER above fails, this step still fills any rows left NULL
            ' since the last run.
            Dim COMMAND As New SqlClient.SqlCommand("
            
          Update Users Set Default_Language='en' where Default_Language is Null
                      ", con)
            COMMAND.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','188','7','Failure')"
            Create_DB_Version()
        End Try
    End Sub

#End Region


End Class
