Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports Newtonsoft.Json
Imports RestSharp
Imports DPFP.Processing
Imports Seagull.BarTender.Print
Imports DevExpress.LookAndFeel

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

#Region "DataBase Table History of Fixing"

    '_______________Build 6.1.2.0
    Sub Execute_HF_200()

        '---------Setup List
        Try
            ' Each step opens con itself and closes it after ExecuteNonQuery, so con is expected
            ' to be closed when a step starts.
            Call con.Open()
            ' SQL Server raises an error on CREATE TABLE when the table already exists, so running
            ' this hotfix again lands in the Catch and logs FAILURE for sub step 1, leaving the
            ' table unchanged. ID is IDENTITY(1,1), so the server numbers rows 1, 2, 3 and so on,
            ' and no primary key or other constraint is declared. Delete_Flag is char(10), so a
            ' stored '1' is padded to ten characters, and SQL Server equality comparisons ignore
            ' that padding.
            Dim cmd = New SqlClient.SqlCommand(" 
       
CREATE TABLE [dbo].[Setup_List_Main](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    [Entry_Date] [datetime] NULL,
    [Modified_By] [nvarchar](50) NULL,
	[List_Name] [nvarchar](50) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]

                ", con)
            ' ExecuteNonQuery runs the batch; its return value is not used, since DDL reports no
            ' affected rows.
            cmd.ExecuteNonQuery()
            ' Closing here, before sql_Statement is set, leaves con closed by the time
            ' Create_DB_Version is called.
            con.Close()
            ' The build, HF_ID and HF_SUB_ID in this row are what identify the step in HF_LOG. Now
            ' is joined into the text as ISO 8601 with the invariant culture, so the Entry_Date text
            ' does not follow the Windows date settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','200','1','Ok')"
            ' sql_Statement is set immediately before each Create_DB_Version call. The Ok and
            ' FAILURE rows for a step differ only in the Status text.
            Call Create_DB_Version()
        Catch ex As Exception
            ' Any exception from Open, the CREATE or Close ends up here. Only the Status text
            ' FAILURE is recorded, with the same build, HF_ID and HF_SUB_ID as the success row;
            ' the exception itself is not stored.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','200','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        ' Step 2 has its own Try, so it still runs when step 1 failed, for example because
        ' Setup_List_Main already existed.
        Try
            Call con.Open()
            ' L_ID has the same numeric(18,0) type as the ID columns, but no foreign key is
            ' declared, so the database does not check L_ID values against any table. Barcode and
            ' External_Ref_Number are plain nvarchar(50) columns with no uniqueness rule.
            Dim cmd = New SqlClient.SqlCommand(" 
       
CREATE TABLE [dbo].[Setup_List_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
   [Entry_Date] [datetime] NULL,
    [Modified_By] [nvarchar](50) NULL,
	[L_ID] [numeric](18, 0) NULL,
	[Barcode] [nvarchar](50) NULL,
	[External_Ref_Number] [nvarchar](50) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]

                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','200','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','200','2','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.2.0
    Sub Execute_HF_201()

        '---------Z_Certificate ADD COLUMN 

        Try
            ' HF 201 has four independent steps on three tables, with sub IDs 1 to 4. Adding a
            ' column that already exists raises an error, so a repeat run of step 1 logs FAILURE
            ' and leaves Invoice_Remarks as it is.
            Call con.Open()
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table Z_Certificate
            Add Invoice_Remarks nvarchar(max)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            ' The success row is written only after Close returns, so Ok means both the ALTER and
            ' the Close completed.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------Z_Expence ALTER COLUMN

        Try
            Call con.Open()
            ' Widening Remarks to nvarchar(max) keeps every existing value, since no stored text
            ' can be longer than the new limit.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table Z_Expense
           Alter Column Remarks nvarchar(max)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','2','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------veltenix_config ADD COLUMN

        Try
            Call con.Open()
            ' Step 3 must run before step 4, because the UPDATE below names
            ' Show_Warehouse_Accounts. If the column is missing, step 4 fails and is logged as
            ' FAILURE too.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table VELTENIX_Config
         add Show_Warehouse_Accounts char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','3','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------veltenix_config UPDATE TO '1' WHERE IS NULL

        Try
            Call con.Open()
            ' Only NULLs are replaced, so rows that already hold a value keep it. On a freshly
            ' added column every existing row is NULL and becomes '1', stored padded to ten
            ' characters in char(10).
            Dim cmd = New SqlClient.SqlCommand(" 
       
           Update VELTENIX_Config
          Set Show_Warehouse_Accounts ='1' where Show_Warehouse_Accounts is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','201','4','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.2.0
    Sub Execute_HF_202()

        '---------VELTENIX_CONFIG ADD COLUMN

        Try
            Call con.Open()
            ' HF 202 repeats HF 201's add-then-fill pattern on VELTENIX_CONFIG. This name resolves
            ' to the same table as VELTENIX_Config in HF 201 only under a case-insensitive
            ' database collation.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table VELTENIX_CONFIG
            Add Inventory_Validation_Skip_Scanned_Item char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','202','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','202','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------VELTENIX_CONFIG UPDATE TO '0' WHERE IS NULL
        Try
            Call con.Open()
            ' Here NULLs become '0' rather than the '1' used for Show_Warehouse_Accounts, so
            ' existing rows start with this option at '0'.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Update VELTENIX_CONFIG
            Set Inventory_Validation_Skip_Scanned_Item = '0' 
                where Inventory_Validation_Skip_Scanned_Item is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','202','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','202','2','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.2.0
    Sub Execute_HF_203()

        '---------VELTENIX_APP_CONFIG MODIFY COLUMN SIZE
        Try
            Call con.Open()
            ' Steps 1 to 3 set SMS1, SMS2 and SMS3 to nvarchar(160), one column per step, so one
            ' failing column does not stop the other two. If a stored value is longer than 160
            ' characters, SQL Server refuses the change rather than truncating it, and that step
            ' logs FAILURE.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table VELTENIX_App_CONFIG
            Alter Column SMS1 nvarchar(160)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------VELTENIX_APP_CONFIG MODIFY COLUMN SIZE
        Try
            Call con.Open()
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table VELTENIX_App_CONFIG
            Alter Column SMS2 nvarchar(160)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','2','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------VELTENIX_APP_CONFIG MODIFY COLUMN SIZE
        Try
            Call con.Open()
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table VELTENIX_App_CONFIG
            Alter Column SMS3 nvarchar(160)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','3','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------VELTENIX_APP_CONFIG ADD MENU LABEL COLUMNS
        Try
            Call con.Open()
            ' One ALTER adds all three columns under sub ID 4, so they succeed or fail as a single
            ' statement. If any of the three names already exists, none of them is added.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table VELTENIX_App_CONFIG
            Add Menu_Ready_Made_Gold_Label nvarchar(50), Menu_Ready_Made_Diamond nvarchar(50), Menu_Ready_Made_Gold_Predefined nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','4','FAILURE')"
            Call Create_DB_Version()
        End Try


        '---------VELTENIX_APP_CONFIG Update menu label names
        Try
            Call con.Open()
            ' The WHERE tests only Menu_Ready_Made_Gold_Label, yet the SET writes all three
            ' labels. For example, a row with Gold_Label NULL and Diamond 'X' gets Diamond
            ' overwritten with 'Diamond Items'. A row with Gold_Label set and Diamond NULL is
            ' skipped and keeps its NULL.
            Dim cmd = New SqlClient.SqlCommand(" 
       
          Update VELTENIX_App_CONFIG
            Set  Menu_Ready_Made_Gold_Label ='Gold/Silver/Platinum/Other' , Menu_Ready_Made_Diamond ='Diamond Items' , Menu_Ready_Made_Gold_Predefined ='Gold Items Predefined Prices' 
                where Menu_Ready_Made_Gold_Label is Null 
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','203','5','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.2.0
    Sub Execute_HF_204()

        '---------Inventory Column Add
        Try
            Call con.Open()
            ' Both new columns are numeric(18,2), which holds up to 16 digits before the decimal
            ' point and 2 after. They are added in one statement, so they succeed or fail
            ' together.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table Inventory_SnapShot
            Add Gems_Certified_Value numeric(18,2),  Gems_Loose_Value numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','204','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','204','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------Inventory Column Update
        Try
            Call con.Open()
            ' SQL Server converts the literal '0' to numeric. Rows are picked by Gems_Loose_Value
            ' alone, so Gems_Certified_Value is set to 0 on every row whose Gems_Loose_Value is
            ' NULL, even if it already held a value.
            Dim cmd = New SqlClient.SqlCommand(" 
       
         Update Inventory_SnapShot
            Set Gems_Certified_Value ='0' ,  Gems_Loose_Value ='0' where Gems_Loose_Value is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','204','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','204','2','FAILURE')"
            Call Create_DB_Version()
        End Try


        '---------Inventory Column Update
        Try
            Call con.Open()
            ' This step adds no columns, so it needs T_Total_Cost_before_Margin and
            ' T_Total_Cost_Margin_Increase to already exist in Inventory; otherwise it logs
            ' FAILURE. Only rows where both are NULL change. For example, T_Total_Cost 1250.00
            ' with both NULL becomes before-margin 1250.00 and increase 0. A row where
            ' T_Total_Cost is itself NULL keeps before-margin NULL, while its increase becomes 0.
            Dim cmd = New SqlClient.SqlCommand(" 
       
          Update Inventory Set 
           T_Total_Cost_before_Margin = T_Total_Cost , T_Total_Cost_Margin_Increase = 0
                where T_Total_Cost_before_Margin is Null and T_Total_Cost_Margin_Increase is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','204','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','204','3','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.2.0
    Sub Execute_HF_205()

        '---------Z_Certificate Add Column
        Try
            Call con.Open()
            ' External_Ref_Number here is nvarchar(50), the same size as the column of that name
            ' that HF 200 creates in Setup_List_Details.
            Dim cmd = New SqlClient.SqlCommand(" 
       
            Alter Table Z_Certificate
            Add External_Ref_Number nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','205','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','205','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------Setup_Appraisal_Details_Templates Create Table
        Try
            Call con.Open()
            ' TEXTIMAGE_ON places the nvarchar(max) storage on the PRIMARY filegroup, alongside
            ' the rest of the table. CT_ID is numeric(18,0) with no declared constraint. A repeat
            ' run fails here because the table already exists.
            Dim cmd = New SqlClient.SqlCommand(" 
       
          CREATE TABLE [dbo].[Setup_Appraisal_Details_Templates](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[CT_ID] [numeric](18, 0) NULL,
	[Appraisal_Details] [nvarchar](max) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','205','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.2.0','205','2','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.3.0
    Sub Execute_HF_206()

        '---------INVENTORY_SnapShot Add Column
        Try
            Call con.Open()
            Dim cmd = New SqlClient.SqlCommand(" 
       
           Alter Table Inventory_SnapShot
            Add Inventory_Cost numeric(18,2),  Inventory_Qty numeric(18,0)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------UPDATE INVENTORY_SNAPSHOT SET NULL TO 0
        Try
            Call con.Open()
            ' Rows are selected by Inventory_Qty alone but both columns are set, so a row with a
            ' cost and a NULL quantity has its cost overwritten with 0.
            Dim cmd = New SqlClient.SqlCommand(" 
       
          Update Inventory_SnapShot
            Set Inventory_Cost='0',  Inventory_Qty ='0' where Inventory_Qty is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','2','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------Add column
        Try
            Call con.Open()
            ' Step 3 adds the column that step 4 fills, and keeping both in one Sub fixes their
            ' order.
            Dim cmd = New SqlClient.SqlCommand(" 
       
         Alter Table VELTENIX_Layout_Config
         Add Bts_CB_Mouse_Over_Back_Color nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','3','FAILURE')"
            Call Create_DB_Version()
        End Try

        '---------Update default value when no record 
        Try
            Call con.Open()
            ' Rows are chosen by NULL only, so a value already stored in this column is kept. The
            ' default is written as the text FFD700 into nvarchar(50), with no conversion.
            Dim cmd = New SqlClient.SqlCommand(" 
       
         Update VELTENIX_Layout_Config
         Set Bts_CB_Mouse_Over_Back_Color ='FFD700' where Bts_CB_Mouse_Over_Back_Color is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','206','4','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    '_______________Build 6.1.3.0
    Sub Execute_HF_207()

        '---------Z_BARCODE ADD COLUMN
        Try
            Call con.Open()
            Dim cmd = New SqlClient.SqlCommand(" 
       
                alter table Z_Barcode
                Add Encoded_Barcode nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','207','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            ' This step has nothing after it, so a FAILURE here ends the Sub once the log row is
            ' handed to Create_DB_Version.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','207','1','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub


#End Region

End Class
