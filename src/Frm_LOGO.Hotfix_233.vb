' Applies a fixed series of 23 SQL Server schema changes through the shared connection con, and
' records the result of each one in HF_LOG under hotfix number 233 and version text 6.1.7.0.
' Execute_HF_233 creates two tables with the same layout. It then adds four nvarchar(MAX) columns,
' Other1 to Other4, to Inventory, to Purchase_Order_Details and to a third table, and fills NULLs
' in the new columns with empty strings. Each sub-step opens con, runs one command and closes it
' on success. It then leaves an HF_LOG insert in the shared sql_Statement field and calls
' Create_DB_Version. Every sub-step has its own Try block, so a failed step is logged as FAILURE
' and the next one still runs.
Imports DevExpress.XtraBars.Navigation
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs sub-steps 1 to 23 in source order, and that order matters: each UPDATE works on a
    ''' column that the ALTER just before it adds. con must be closed on entry, because
    ''' SqlConnection.Open throws InvalidOperationException on a connection that is already open,
    ''' and sub-step 1 would then be logged as FAILURE. The method returns nothing, and an exception
    ''' from a sub-step is never passed on to the caller.
    ''' </summary>
    Sub Execute_HF_233()

        'Creating the table Setup_Other1
        Try
            ' Open and Close wrap a single command. On the success path con is therefore closed
            ' again before the next sub-step calls Open.
            con.Open()
            ' On a database that already has Setup_Other1, the server rejects this CREATE TABLE,
            ' ExecuteNonQuery throws, and the catch logs sub-step 1 as FAILURE. IDENTITY(1,1)
            ' numbers new rows 1, 2, 3 and so on. Delete_Flag is nchar(10), a fixed-length type,
            ' so a stored 'Y' is read back as 'Y' followed by nine spaces.
            Dim com As New SqlCommand(" 
                   
        CREATE TABLE [dbo].[Setup_Other1](
	        [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	        [Other1] [nvarchar](50) NULL,
	        [Delete_Flag] [nchar](10) NULL,
	        [Delete_Date] [datetime] NULL,   
            [Delete_User] [nvarchar](50) NULL 
        ) ON [PRIMARY]

                ", con)
            ' The command is a single CREATE TABLE batch, so the count that ExecuteNonQuery
            ' returns is not used.
            com.ExecuteNonQuery()
            con.Close()
            ' In this custom format the T is copied literally. HH gives a 24-hour clock, and ':'
            ' is the culture's time separator, which InvariantCulture fixes no matter what the
            ' user's regional settings are. The result has the form
            ' year-month-dayThour:minute:second, an ISO-style literal that SQL Server reads the
            ' same way under any language setting. DB_Version, HF_ID and HF_SUB_ID are all sent as
            ' quoted strings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','1','Ok')"
            ' Create_DB_Version takes no arguments, so the log insert reaches it only through
            ' sql_Statement. The assignment must stay directly before this call.
            Create_DB_Version()
        Catch ex As Exception
            ' Only Status differs from the success text. The message in ex is not put into the
            ' statement, so HF_LOG records that sub-step 1 failed but not why.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','1','FAILURE')"
            Create_DB_Version()
        End Try
        'Creating the table Setup_Other2
        Try
            con.Open()
            ' Same layout as Setup_Other1, with the data column named Other2. This sub-step
            ' succeeds or fails on its own, whatever happened in sub-step 1.
            Dim com As New SqlCommand(" 
                   
   CREATE TABLE [dbo].[Setup_Other2](
	        [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	        [Other2] [nvarchar](50) NULL,
	        [Delete_Flag] [nchar](10) NULL,
	        [Delete_Date] [datetime] NULL,   
            [Delete_User] [nvarchar](50) NULL 
        ) ON [PRIMARY]

                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','2','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Inventory Table to Add Other1
        Try
            con.Open()
            ' Adding an nvarchar(MAX) column without a DEFAULT leaves every existing Inventory row
            ' with NULL in Other1, and sub-step 4 replaces those NULLs. The ADD and the UPDATE go
            ' out as separate commands because SQL Server compiles a whole batch before running
            ' it. A reference to a column added in that same batch would fail as an invalid column
            ' name.
            Dim com As New SqlCommand(" 
            Alter Table Inventory
            Add Other1 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            ' Inventory sub-steps come in pairs, one pair per column: 3 and 4 for Other1, 5 and 6
            ' for Other2, 7 and 8 for Other3, 9 and 10 for Other4.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','3','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Inventory Set Other1='' Where Other1 is Null
        Try
            con.Open()
            ' The IS NULL filter makes this repeatable. On a second run it matches no rows,
            ' ExecuteNonQuery returns 0 without throwing, and the step is still logged Ok. If
            ' sub-step 3 failed because Other1 already existed, this still fills its NULLs. If the
            ' column is missing, this UPDATE throws and is logged as FAILURE.
            Dim com As New SqlCommand(" 
            Update Inventory
            Set Other1 ='' where Other1 is Null  
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','4','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Inventory Table to Add Other2
        Try
            con.Open()
            ' Same add-then-fill pattern as Other1. Existing rows get NULL here until sub-step 6
            ' runs.
            Dim com As New SqlCommand(" 
            Alter Table Inventory
            Add Other2 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','5','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Inventory Set Other2='' Where Other2 is Null
        Try
            con.Open()
            ' Rows that already hold a value, including an empty string, are not matched and keep
            ' their content.
            Dim com As New SqlCommand(" 
            Update Inventory
            Set Other2 ='' where Other2 is Null  
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','6','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Inventory Table to Add Other3
        Try
            con.Open()
            ' Third Inventory column. If this ADD fails, sub-step 8 can still succeed, but only
            ' when Other3 is already there.
            Dim com As New SqlCommand(" 
            Alter Table Inventory
            Add Other3 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','7','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Inventory Set Other3='' Where Other3 is Null
        Try
            con.Open()
            ' Same filtered fill as sub-steps 4 and 6, applied to Other3.
            Dim com As New SqlCommand(" 
            Update Inventory
            Set Other3 ='' where Other3 is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','8','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Inventory Table to Add Other4
        Try
            con.Open()
            ' Last Inventory column. After sub-step 10, rows that existed before this method ran
            ' have '' rather than NULL in all four columns, as long as every pair succeeded.
            Dim com As New SqlCommand(" 
            Alter Table Inventory
            Add Other4 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','9','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Inventory Set Other4='' Where Other4 is Null
        Try
            con.Open()
            ' Like the earlier fills, this only touches rows that are NULL when the UPDATE runs.
            Dim com As New SqlCommand(" 
            Update Inventory
            Set Other4 ='' where Other4 is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','10','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Purchase_Order_Details Table to Add Other1
        Try
            con.Open()
            ' Purchase_Order_Details gets the same four columns in the same add-then-fill order,
            ' numbered 11 to 18. For example, Other3 is added in 15 and filled in 16.
            Dim com As New SqlCommand(" 
            Alter Table Purchase_Order_Details
            Add Other1 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','11','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Purchase_Order_Details Set Other1='' Where Other1 is Null
        Try
            con.Open()
            ' Runs as its own command after sub-step 11 for the same batch-compilation reason
            ' given for Inventory.
            Dim com As New SqlCommand(" 
            Update Purchase_Order_Details
            Set Other1 ='' where Other1 is Null  
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','12','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Purchase_Order_Details Table to Add Other2
        Try
            con.Open()
            ' Sub-step 13 adds Other2 to Purchase_Order_Details. Its fill follows as sub-step 14.
            Dim com As New SqlCommand(" 
            Alter Table Purchase_Order_Details
            Add Other2 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','13','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Purchase_Order_Details Set Other2='' Where Other2 is Null
        Try
            con.Open()
            ' Leaves non-NULL values alone, so rerunning the method does not overwrite data
            ' entered after the first run.
            Dim com As New SqlCommand(" 
            Update Purchase_Order_Details
            Set Other2 ='' where Other2 is Null  
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','14','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Purchase_Order_Details Table to Add Other3
        Try
            con.Open()
            ' Sub-step 15. A failure here is recorded only against 15; sub-steps 16 to 23 still
            ' run.
            Dim com As New SqlCommand(" 
            Alter Table Purchase_Order_Details
            Add Other3 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','15','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','15','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Purchase_Order_Details Set Other3='' Where Other3 is Null
        Try
            con.Open()
            ' Fills Other3 on Purchase_Order_Details. It depends only on the column existing, not
            ' on sub-step 15 having succeeded in this run.
            Dim com As New SqlCommand(" 
            Update Purchase_Order_Details
            Set Other3 ='' where Other3 is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','16','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','16','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the Purchase_Order_Details Table to Add Other4
        Try
            con.Open()
            ' Last column for Purchase_Order_Details, sub-step 17.
            Dim com As New SqlCommand(" 
            Alter Table Purchase_Order_Details
            Add Other4 nvarchar(MAX);
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','17','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','17','FAILURE')"
            Create_DB_Version()
        End Try
        'Update Purchase_Order_Details Set Other4='' Where Other4 is Null
        Try
            con.Open()
            ' The final fill of the per-column pairs. From sub-step 19 on, the pattern changes to
            ' one combined ALTER.
            Dim com As New SqlCommand(" 
            Update Purchase_Order_Details
            Set Other4 ='' where Other4 is Null
                ", con)
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','18','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','18','FAILURE')"
            Create_DB_Version()
        End Try
        'Alter the VELTENIX_App_CONFIG Table to Add Other1...Other4
        Try
            con.Open()
            ' All four columns are added in one ALTER TABLE statement, which SQL Server applies as
            ' a unit. If any one of Other1 to Other4 already exists, the statement fails, none of
            ' the four is added, and only sub-step 19 records FAILURE. Sub-steps 20 to 23 then
            ' succeed or fail one column at a time, depending on which columns exist.
            Dim com As New SqlCommand(" 
             
            Alter Table VELTENIX_App_CONFIG
            Add Other1 nvarchar(MAX), Other2 nvarchar(MAX), Other3 nvarchar(MAX), Other4 nvarchar(MAX)

                ", con)

            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','19','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','19','FAILURE')"
            Create_DB_Version()
        End Try
        'Update VELTENIX_App_CONFIG Set Other1=''
        Try
            con.Open()
            ' Existing VELTENIX_App_CONFIG rows get '' in place of NULL. The four columns are filled in
            ' separate sub-steps, 20 to 23, so each one is logged on its own.
            Dim com As New SqlCommand(" 
           
            Update VELTENIX_App_CONFIG
            Set Other1 =''      
            Where Other1 is Null 

                ", con)

            ' An UPDATE that matches no rows, for example when the table is empty, still completes
            ' normally and is logged Ok.
            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','20','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','20','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            'Update VELTENIX_App_CONFIG Set Other2=''
            con.Open()
            ' Same filtered fill as sub-step 20, applied to Other2. Its outcome is logged under
            ' sub-step 21.
            Dim com As New SqlCommand(" 
           
            Update VELTENIX_App_CONFIG
            Set Other2 =''        
            Where Other2 is Null

                ", con)

            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','21','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','21','FAILURE')"
            Create_DB_Version()
        End Try
        'Update VELTENIX_App_CONFIG Set Other3=''
        Try
            con.Open()
            ' Sub-step 22 follows the same pattern for Other3.
            Dim com As New SqlCommand(" 
           
            Update VELTENIX_App_CONFIG
            Set Other3 =''        
            Where Other3 is Null

                ", con)

            com.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','22','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','22','FAILURE')"
            Create_DB_Version()
        End Try
        'Update VELTENIX_App_CONFIG Set Other4=''
        Try
            con.Open()
            ' Fills Other4, the last column added by sub-step 19.
            Dim com As New SqlCommand(" 
           
            Update VELTENIX_App_CONFIG
            Set Other4 =''        
            Where Other4 is Null

                ", con)

            com.ExecuteNonQuery()
            con.Close()
            ' Sub-step 23 is the last HF_LOG entry this method writes for HF_ID 233. A new step
            ' would take HF_SUB_ID 24, keep the same HF_ID and version text, and use its own Try
            ' block so that it fails independently.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','23','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','233','23','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Handles binds this to the Click event of PictureBox1. The body is empty, so a click runs no
    ''' code here.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

End Class
