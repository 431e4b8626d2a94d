' Applies a series of SQL Server schema and data changes, grouped by numbered hotfix. Each
' Execute_HF method runs its steps in order. Every step opens the shared connection con, runs one
' command and closes it. It then stores an HF_LOG insert in the shared sql_Statement field and
' calls Create_DB_Version, with Status Ok when the command succeeded and Failure when it threw. A
' failed step never stops the next one, so a data update can still run after the ALTER it relies
' on has failed. Order across methods matters where one hotfix reads what another adds: the
' procedure created in HF_173 selects the column that HF_166 adds.
Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each step has its own Try block, so a failure is logged and the next step still runs. On a
    ''' repeat run, ALTER ... ADD and CREATE TABLE throw because the object already exists, and
    ''' those steps log Failure.
    ''' </summary>
    Sub Execute_HF_166()

        Try
            ' The connection is opened and closed around each command rather than once per method.
            ' Opening a SqlConnection that is already open throws, so every step, whether it ends
            ' in Ok or Catch, must leave con closed for the next step.
            con.Open()
            ' The CatalogData4Columns procedure created by HF_173 reads this column. Without it,
            ' that CREATE fails when it is compiled.
            Dim Command_166_1 As New SqlCommand("
            Alter table  Z_Inventory
            Add External_Ref_Number nvarchar(50)
            ", con)
            ' Any SQL error from ExecuteNonQuery surfaces as an exception. Control then jumps to
            ' the Catch, so the Ok row for this step is never built.
            Command_166_1.ExecuteNonQuery()
            con.Close()

            ' The entry date uses a custom pattern under the invariant culture, so separators and
            ' calendar don't follow the machine's regional settings. The T is copied as a literal
            ' and HH is a 24-hour clock, so a quarter past two in the afternoon appears as
            ' T14:15:00. All values are concatenated into the SQL text, so sql_Statement is
            ' complete before Create_DB_Version is called.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            ' Close is also reached when Open itself failed. Closing a SqlConnection that is
            ' already closed does not throw.
            con.Close()
            ' The Failure row differs from the Ok row only in Status. HF_ID and HF_SUB_ID, here
            ' hotfix 166 step 1, identify the step, and the exception text is not written
            ' anywhere.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','1','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Unlike ADD, changing a column to the type it already has succeeds again on a repeat
            ' run, so this step can log Ok every time. If any stored Source value is longer than
            ' 500 characters, the change fails and the step logs Failure.
            Dim Command_166_2 As New SqlCommand("
            Alter table  Inventory_Audit_Log
            Alter Column Source nvarchar(500)
            ", con)
            Command_166_2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The char(10) type pads stored values with trailing spaces to ten characters. The
            ' 'OFF' written in the next step is therefore read back in .NET as OFF followed by
            ' seven spaces, while SQL comparisons with = ignore those trailing spaces.
            Dim Command_166_3 As New SqlCommand("
          
            Alter Table Profile_Access_Details
            Add Tools_Repairs_Report char(10),
            Tools_Funds_Report char(10)
            ", con)
            Command_166_3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','3','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','3','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This update depends on the columns added in the step above. If that ALTER fails on a
            ' fresh database, this step fails too and logs Failure.
            Dim Command_166_4 As New SqlCommand("
          
              Update Profile_Access_Details
            Set Tools_Repairs_Report ='OFF',Tools_Funds_Report='OFF' where Tools_Repairs_Report is Null
            ", con)
            ' The filter tests only Tools_Repairs_Report. Tools_Funds_Report is set to OFF on
            ' exactly those rows, whatever it held, and rows whose repair column already has a
            ' value are not touched at all.
            Command_166_4.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','4','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','166','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds the two SMS template columns, then seeds them from the SMS_Body_Repair_Order
    ''' application setting. The seed step needs step 1's columns, so on a database where the ALTER
    ''' failed, both steps log Failure.
    ''' </summary>
    Sub Execute_HF_167()
        Try
            con.Open()
            Dim Command_167_1 As New SqlCommand("
     
            Alter Table VELTENIX_Config
            Add Repair_Order_SMS_Template nvarchar(500),
            Special_Order_SMS_Template nvarchar(500)
                      ", con)
            Command_167_1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','167','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','167','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Rows are updated only while Repair_Order_SMS_Template is NULL, so templates edited
            ' afterwards survive later runs.
            Dim Command_167_2 As New SqlCommand("
     
           Update VELTENIX_Config
           SET Repair_Order_SMS_Template=' ' + @SmsTemplate + ' ',
            Special_Order_SMS_Template=@SmsTemplate
                WHERE Repair_Order_SMS_Template is NULL OR Repair_Order_SMS_Template is NULL
                      ", con)
            ' AppSettings.Get returns Nothing when the key is missing, and the If turns that into
            ' an empty string. For the setting "Ready", the repair template becomes " Ready " with
            ' a space on each side, and the special-order template becomes "Ready". With no
            ' setting, the repair template is two spaces.
            Command_167_2.Parameters.AddWithValue("@SmsTemplate", If(System.Configuration.ConfigurationManager.AppSettings.Get("SMS_Body_Repair_Order"), ""))
            ' Both templates are nvarchar(500). A setting of 498 characters fills the repair
            ' template exactly once the two padding spaces are added. At 499 or more, the padded
            ' value no longer fits, the update raises a truncation error and the step logs
            ' Failure, while the unpadded special-order value would still have fitted.
            Command_167_2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','167','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','167','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Description to Online_Order_Details and then replaces its NULLs with empty strings, so
    ''' existing rows end up holding '' rather than NULL.
    ''' </summary>
    Sub Execute_HF_168()
        Try
            con.Open()
            Dim Command_168_1 As New SqlCommand("
     
            Alter Table Online_Order_Details
            Add Description nvarchar(500)
                      ", con)
            Command_168_1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','168','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','168','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Only rows that are still NULL change. A repeat run leaves descriptions entered since
            ' then as they are, and it affects no rows unless new NULLs have appeared.
            Dim Command_168_2 As New SqlCommand("     
           Update Online_Order_Details
           Set Description ='' where Description is null
                      ", con)
            Command_168_2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','168','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','168','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Runs two ALTER-and-fill pairs in order: Sales_Source_Mandatory on VELTENIX_CONFIG, then
    ''' Source on Gold_Purchase. Each update depends only on the ALTER just before it, so a failure
    ''' in the first pair does not affect the second.
    ''' </summary>
    Sub Execute_HF_169()
        Try
            con.Open()
            Dim Command_169_1 As New SqlCommand("
     
            Alter Table VELTENIX_CONFIG
            Add Sales_Source_Mandatory char(10)
                      ", con)
            Command_169_1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' A '0' in a char(10) column is stored as 0 followed by nine spaces. Code that reads
            ' this value in .NET sees the padded string unless it trims it.
            Dim Command_169_2 As New SqlCommand("
     
          Update VELTENIX_CONFIG
            Set  Sales_Source_Mandatory ='0' where Sales_Source_Mandatory is Null
                      ", con)
            Command_169_2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Command_169_3 As New SqlCommand("
     
            Alter Table Gold_Purchase
            Add Source nvarchar(50)
                      ", con)
            ' Gold_Purchase.Source is nvarchar(50), so the next step's empty string fits. Any
            ' later value over 50 characters is rejected by the database.
            Command_169_3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','3','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Command_169_4 As New SqlCommand("
     
          Update Gold_Purchase
            Set  Source ='' where Source is Null
                      ", con)
            Command_169_4.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','4','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','169','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    Sub Execute_HF_170()
    End Sub
    Sub Execute_HF_171()
        Try
            con.Open()
            ' The new table has one nchar(10) column for each of names such as Gold18K and Silver,
            ' a Warehouse name, and an ID filled by the database. IDENTITY(1,1) gives the first
            ' inserted row 1, the next 2 and so on, so inserts must leave ID out unless
            ' IDENTITY_INSERT is switched on.
            Dim Command_171_1 As New SqlCommand("     
           CREATE TABLE [dbo].[Dismantling_Account_Barcodes](
	[Gold18K] [nchar](10) NULL,
	[Gold14K] [nchar](10) NULL,
	[Gold21K] [nchar](10) NULL,
	[Gold22K] [nchar](10) NULL,
	[Gold24K] [nchar](10) NULL,
	[Gold995] [nchar](10) NULL,
[Gems] [nchar](10) NULL,
[Silver] [nchar](10) NULL,
	[Warehouse] [nvarchar](50) NULL,
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL
) ON [PRIMARY]
                      ", con)
            Command_171_1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This ALTER and the update below form a pair on Order_Return, independent of the
            ' table created in the first step. The update changes nothing useful if this ALTER has
            ' failed on a fresh database.
            Dim Command_171_2 As New SqlCommand("
     
            Alter Table Order_Return
            Add Source nvarchar(50)
                      ", con)
            Command_171_2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171','3','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Command_171_3 As New SqlCommand("
     
          Update  Order_Return
            Set  Source ='' where Source is Null
                      ", con)
            Command_171_3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','171','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Carat and Unit_Price to WholeSale_Details and Barcode_Prefix to License. Each ALTER is
    ''' followed by an update that replaces the new column's NULLs, and each update fails if its
    ''' ALTER did not take effect.
    ''' </summary>
    Sub Execute_HF_172()
        Try
            con.Open()
            ' DECIMAL(18, 2) holds up to 16 digits before the point and two after. A value such as
            ' 1.005 is stored rounded to 1.01.
            Dim Command_172_1 As New SqlCommand("
     
        ALTER TABLE WholeSale_Details
        ADD Carat DECIMAL(18, 2),
        Unit_Price DECIMAL(18, 2);
                      ", con)
            Command_172_1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Command_172_2 As New SqlCommand("
     
          Update  WholeSale_Details
            Set  Carat =0, Unit_Price=0  where Carat is Null 
                      ", con)
            ' As in HF_166 step 4, the filter tests only Carat. Unit_Price is set to 0 on those
            ' same rows, whatever it held before.
            Command_172_2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' nvarchar(10) limits a prefix to ten characters. The trailing semicolons in this
            ' command and the next are statement terminators and do not change the result.
            Dim Command_172_3 As New SqlCommand("
     
        Alter Table License
        Add Barcode_Prefix nvarchar(10);
                      ", con)
            Command_172_3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','3','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Command_172_4 As New SqlCommand("
     
      Update License
        Set Barcode_Prefix ='' where Barcode_Prefix is Null ;
                      ", con)
            Command_172_4.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','4','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','172','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Replaces CatalogData4Columns in two separately logged steps, first a DROP and then a CREATE.
    ''' A later call to the procedure sees only what the CREATE step built.
    ''' </summary>
    Sub Execute_HF_173()
        Try
            con.Open()
            Dim Command_173_1 As New SqlCommand("
     
DROP PROCEDURE [dbo].[CatalogData4Columns]
                      ", con)
            ' DROP comes before CREATE because CREATE PROCEDURE fails if the procedure already
            ' exists. If the procedure is absent, the DROP fails and logs Failure, but the CREATE
            ' below still runs.
            Command_173_1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','173','1','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','173','1','Failure')"
            Create_DB_Version()
        End Try

        ' The FROM lists Z_Inventory and Display with no join condition, so every inventory row is
        ' paired with every Display row, and ROW_NUMBER numbers those pairs. With one Display row
        ' and 6 items there are 6 numbered rows; with two Display rows there would be 12.
        Try
            ' Rows 1 to 4 fall in group 0 with remainders 1, 2, 3 and 0, so each remainder occurs
            ' at most once per group. MAX over a CASE therefore returns that single item and NULL
            ' for an empty slot. MAX does not accept image or text values, so Image_DB is cast to
            ' VARBINARY(MAX) before it is aggregated. SET NOCOUNT ON keeps row-count messages out
            ' of the procedure's output.
            con.Open()
            ' The procedure lays items out four per output row. Items are numbered by ID; (row_num
            ' - 1) / 4 picks the output row and row_num % 4 picks the slot, with 0 meaning the
            ' fourth. For example, item 5 gives group 1 and remainder 1, so it becomes Barcode1 of
            ' the second output row. With 6 items, the second row has Barcode3 and Barcode4 as
            ' NULL.
            Dim Command_173_2 As New SqlCommand("
     
Create PROCEDURE [dbo].[CatalogData4Columns]
AS
BEGIN
	SET NOCOUNT ON;
	SELECT
  Logo_Small,	
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [External_Ref_Number] END) AS External_Ref_Number1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [External_Ref_Number] END) AS External_Ref_Number2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [External_Ref_Number] END) AS External_Ref_Number3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [External_Ref_Number] END) AS External_Ref_Number4
FROM (
  SELECT 
    [Logo_Small],
    [Barcode],
    [Description],
    [Image_DB],
     [External_Ref_Number],
    ROW_NUMBER() OVER(ORDER BY ID) AS row_num
  FROM 
    [Z_Inventory],[Display]
) AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4),Logo_Small
END
                      ", con)
            ' The procedure body is sent as a single batch. CREATE PROCEDURE has to be the only
            ' statement in its batch, so it is not combined with the DROP above.
            Command_173_2.ExecuteNonQuery()
            con.Close()

            ' When the CREATE succeeds, the procedure could not have existed at that moment. An Ok
            ' here next to a Failure on sub-ID 1 therefore means there was nothing to drop.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','173','2','Ok')"
            Create_DB_Version()
            'Insert into HF_LOG
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.7','173','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
End Class
