Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a flag column to VELTENIX_CONFIG and one to Product, each followed by a fill of its default.
    ''' Every step has its own Try, so a failed step is logged and the later steps still run.
    ''' </summary>
    Sub Execute_HF_67()
        'Last Updated at Version : 5.9.0.0

        'Syrilix V5.12 19/02/2022

        'Table Name : VELTENIX_CONFIG
        'Add Field Name : Gold_Purchase_Auto_Checked_Receipt char(10)
        Try
            ' con must be closed on entry to every step, because Open on an already open
            ' SqlConnection throws; the step would then log Failure without touching the schema.
            con.Open()

            ' The new column is nullable and has no default, so every existing row holds NULL
            ' until the fill step below runs. On a second run the column already exists, the
            ' server rejects the Add, and this sub-step logs Failure while the later steps still
            ' execute.
            Dim cmd As New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Gold_Purchase_Auto_Checked_Receipt char(10)
                ", con)
            ' The row count returned by ExecuteNonQuery is not used; success is judged only by
            ' whether an exception is thrown.
            cmd.ExecuteNonQuery()
            con.Close()

            ' The T in the format is not a format specifier, so it is copied as a literal
            ' separator, and a time of 14:05:09 appears as T14:05:09 after the date.
            ' InvariantCulture keeps the digits and separators the same under any regional setting
            ' of the machine.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','1','Ok')"
            ' The log text is handed over through the shared sql_Statement field rather than as an
            ' argument, so it must be assigned immediately before this call. If this call throws,
            ' control drops into the Catch, which writes a Failure row for the same sub-step.
            Create_DB_Version()

        Catch
            ' A bare Catch takes every exception and discards it, so only the Failure row records
            ' what happened. Closing a SqlConnection that is already closed does not throw, so
            ' this line is harmless when Open itself failed.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','1','Failure')"
            ' This call sits outside any Try, so an exception here leaves the method and skips all
            ' remaining steps.
            Create_DB_Version()
        End Try

        'Table Name : VELTENIX_CONFIG
        'Add Field Name : Gold_Purchase_Auto_Checked_Receipt char(10)
        Try
            ' This fill needs the column from sub-step 1. It still succeeds when sub-step 1 failed
            ' only because the column already existed, and it fails with its own Failure row when
            ' the column is truly absent.
            con.Open()

            ' The fill is a separate command because SQL Server compiles a whole batch before
            ' running it, so an UPDATE sent together with the ALTER would not see the new column.
            ' The IS NULL filter touches only unfilled rows, so a rerun keeps any '0' or '1'
            ' already chosen. char(10) pads the stored '0' with nine trailing spaces, and .NET
            ' code reading the column gets that padded string unless it trims it.
            Dim cmd As New SqlCommand("
              Update VELTENIX_CONFIG
               Set Gold_Purchase_Auto_Checked_Receipt ='0' where Gold_Purchase_Auto_Checked_Receipt is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            ' Sub-ids 1 to 4 in this method follow the order of the steps, so an HF_LOG row
            ' locates the exact statement that ran.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','2','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','2','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Product
        'Add Field Name : Reception_Flag char(10)
        Try
            ' Same Add pattern as sub-step 1, applied to Product. Existing Product rows get NULL
            ' in Reception_Flag until sub-step 4 fills them.
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table Product
               Add Reception_Flag char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','3','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','3','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Product
        'Add Field Name : Reception_Flag char(10)
        Try
            con.Open()

            ' Product rows that exist before this step get '1', unlike the '0' default of the
            ' VELTENIX_CONFIG flag above.
            Dim cmd As New SqlCommand("
              Update Product
               Set Reception_Flag ='1' where Reception_Flag is Null
                ", con)
            ' On an empty Product table the update changes no rows and the step still logs Ok.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','4','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','67','4','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Adds a nullable Remarks column of up to 50 Unicode characters to Transfer_Branch_Log, as one
    ''' logged step. There is no fill step, so existing rows keep NULL in Remarks after this runs.
    ''' </summary>
    Sub Execute_HF_68()
        'Last Updated at Version : 5.9.0.0

        'Syrilix V5.12 28/02/2022

        'Table Name : Transfer_Branch_Log
        'Add Field Name : Remarks nvarchar(50)
        Try
            con.Open()

            ' The extra spaces after Alter Table are ignored by the server. A rerun fails on the
            ' existing column and logs sub-step 1 as Failure.
            Dim cmd As New SqlCommand("
               Alter Table   Transfer_Branch_Log
               Add Remarks nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','68','1','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','68','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Adds a display flag to VELTENIX_Config and a catalog-print column to profile_access_details. Each
    ''' is filled after its Add, in a separate command and Try.
    ''' </summary>
    Sub Execute_HF_69()
        'Last Updated at Version : 5.9.0.0

        'Syrilix V5.12 10/03/2022

        'Table Name : VELTENIX_Config
        'Add Field Name : Show_Main_Screen_Detailed_Search char(10)
        Try
            ' Same open-execute-close-log order as the steps of Execute_HF_67.
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   VELTENIX_Config
               Add Show_Main_Screen_Detailed_Search char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','1','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','1','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : VELTENIX_Config
        'Add Field Name : Show_Main_Screen_Detailed_Search char(10)
        Try
            con.Open()

            ' Existing configuration rows get '1' here, while the flags added to the same table in
            ' Execute_HF_67 and Execute_HF_71 are filled with '0'.
            Dim cmd As New SqlCommand("
             Update VELTENIX_Config
               Set Show_Main_Screen_Detailed_Search = '1' where Show_Main_Screen_Detailed_Search is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','2','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','2','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : profile_access_details
        'Add Field Name : Gen_Print_Catalog char(10)
        Try
            ' This Add targets a different table, profile_access_details, and runs whether or not
            ' the two VELTENIX_Config steps succeeded.
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   profile_access_details
               Add Gen_Print_Catalog char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','3','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','3','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : profile_access_details
        'Add Field Name : Gen_Print_Catalog char(10)
        Try
            con.Open()

            ' This flag is filled with 'ON' instead of a digit, so code reading Gen_Print_Catalog
            ' must compare against that text. char(10) stores it as 'ON' followed by eight spaces.
            Dim cmd As New SqlCommand("
             Update profile_access_details
               Set Gen_Print_Catalog = 'ON' where Gen_Print_Catalog is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','12','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','69','12','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Widens text columns in Z_Sales_Report, Z_Invoice_Details, Z_Certificate and Order_Details
    ''' with ALTER COLUMN, one column per Try and logged step. The thirteen steps log sub-ids 1 to
    ''' 13 in order, and no data is updated.
    ''' </summary>
    Sub Execute_HF_70()
        'Last Updated at Version : 5.9.0.0

        'Syrilix V5.12 14/03/2022

        'Table Name : Z_Sales_Report
        'Alter Field Name : Description nvarchar(1000)
        Try
            con.Open()

            ' ALTER COLUMN without NULL or NOT NULL resets the column's nullability to the session
            ' default, and a changed type without COLLATE takes the database default collation. If
            ' a stored value is longer than the new size, the server refuses the change and this
            ' sub-step logs Failure. Running it again on a column that already has this type
            ' succeeds and logs Ok again.
            Dim cmd As New SqlCommand("
               Alter Table   Z_Sales_Report
               Alter Column Description nvarchar(1000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','1','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','1','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Sales_Report
        'Alter Field Name : Details nvarchar(2000)
        Try
            con.Open()

            ' nvarchar(2000) holds up to 2000 characters, which is 4000 bytes, the most a sized
            ' nvarchar allows.
            Dim cmd As New SqlCommand("
               Alter Table   Z_Sales_Report
               Alter Column Details nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','2','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','2','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Invoice_Details
        'Alter Field Name : Weight_String nvarchar(2000)
        Try
            con.Open()

            ' From here on, each statement targets one column. If a table or column is missing,
            ' only that sub-step fails and logs, and the steps after it still run.
            Dim cmd As New SqlCommand("
               Alter Table   Z_Invoice_Details
               Alter Column Weight_String nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','3','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','3','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Invoice_Details
        'Alter Field Name : Description nvarchar(2000)
        Try
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   Z_Invoice_Details
               Alter Column Description nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','4','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','4','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Invoice_Details
        'Alter Field Name : Remarks nvarchar(2000)
        Try
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   Z_Invoice_Details
               Alter Column Remarks nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','5','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','5','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Certificate
        'Alter Field Name : Description nvarchar(2000)
        Try
            con.Open()

            ' Z_Certificate is altered column by column in sub-steps 6 to 11, so a failure on one
            ' column leaves the others to be widened on their own.
            Dim cmd As New SqlCommand("
               Alter Table   Z_Certificate
               Alter Column Description nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','6','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','6','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Certificate
        'Alter Field Name : Certificate_Text nvarchar(2000)
        Try
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   Z_Certificate
               Alter Column Certificate_Text nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','7','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','7','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Certificate
        'Alter Field Name : Ingredients nvarchar(2000)
        Try
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   Z_Certificate
               Alter Column Ingredients nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','8','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','8','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Certificate
        'Alter Field Name : Ingredients2 nvarchar(2000)
        Try
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   Z_Certificate
               Alter Column Ingredients2 nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','9','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','9','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Certificate
        'Alter Field Name : Appraisal_Details nvarchar(2000)
        Try
            con.Open()

            ' The double space in Alter  Column is ignored by the server and has no effect.
            Dim cmd As New SqlCommand("
               Alter Table   Z_Certificate
               Alter  Column Appraisal_Details nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','10','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','10','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Z_Certificate
        'Alter Field Name : Address nvarchar(2000)
        Try
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table   Z_Certificate
               Alter Column Address nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','11','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','11','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Order_Details
        'Alter Field Name : Description nvarchar(2000)
        Try
            con.Open()

            ' Order_Details takes sub-steps 12 and 13, the last two changes of this method.
            Dim cmd As New SqlCommand("
               Alter Table   Order_Details
               Alter Column Description nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','12','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','12','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : Order_Details
        'Alter Field Name : Invoice_Text nvarchar(2000)
        Try
            con.Open()

            ' This is the final step of Execute_HF_70. Its Catch calls Create_DB_Version outside
            ' any Try, so an exception there would leave the method.
            Dim cmd As New SqlCommand("
               Alter Table   Order_Details
               Alter Column Invoice_Text nvarchar(2000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','13','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','70','13','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Adds Automatic_Skip_Calculations to VELTENIX_CONFIG and fills existing rows with '0', using the
    ''' same Add-then-fill order as the steps above.
    ''' </summary>
    Sub Execute_HF_71()
        'Last Updated at Version : 5.9.0.0

        'Syrilix V5.12 01/03/2022

        'Table Name : VELTENIX_CONFIG
        'Add Field Name : Automatic_Skip_Calculations char(10)
        Try
            ' Same Add pattern as Execute_HF_67. On a rerun the Add fails on the existing column
            ' and is logged, while sub-step 2 still runs.
            con.Open()

            Dim cmd As New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Automatic_Skip_Calculations char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','71','1','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','71','1','Failure')"
            Create_DB_Version()
        End Try

        'Table Name : VELTENIX_CONFIG
        'Add Field Name : Automatic_Skip_Calculations char(10)
        Try
            con.Open()

            ' The IS NULL filter limits the update to rows created before the column existed,
            ' which get '0'. The filter also keeps any value set since then.
            Dim cmd As New SqlCommand("
               Update  VELTENIX_CONFIG
               Set Automatic_Skip_Calculations ='0' where Automatic_Skip_Calculations is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            ' Sub-ids 1 and 2 follow the Add-then-fill order, the same as in the other methods.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','71','2','Ok')"
            Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.0.0','71','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub

End Class
