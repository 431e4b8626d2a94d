' Runs one numbered database upgrade step: it creates a per-counter table of 63 flag columns,
' seeds it from License when the table has no rows, and then sets each flag to '1' where it is
' still NULL. Every step works through the shared connection con. Each step reports itself by
' assigning sql_Statement and then calling Create_DB_Version. The order matters: the CREATE comes
' first, then a row count decides whether seeding runs, and only then do the UPDATEs run, because
' they act only on rows already in the table. Apart from that ordering, no step reads anything an
' earlier step produced.
Imports BCrypt.Net.BCrypt
Imports System.Data.SqlClient
Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports FaceSDK.FaceCapture
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports DevExpress.XtraBars


Partial Public Class Frm_LOGO
    Inherits Form


    ''' <summary>
    ''' Upgrade step with HF_ID 236, logged under database version 6.1.7.0. It creates
    ''' VELTENIX_Controls_Config, fills it with one row per distinct License counter when the table is
    ''' empty, and then sets each flag column to '1' wherever it is NULL. Every step opens and
    ''' closes con itself and writes one HF_LOG row carrying the step number and its status. Only
    ''' the count query can stop the method early.
    ''' </summary>
    Public Sub Execute_HF_236()
        ' dt is filled only by the count query further down and read once through Rows(0). It
        ' holds a single row with a single column.
        Dim dt As DataTable

        ' This block runs on every call. On a database where VELTENIX_Controls_Config already exists,
        ' CREATE TABLE raises an error and the catch logs sub-step 1 as failed. The method then
        ' carries on and seeds and updates the table that is already there. So a second run of
        ' this method normally logs sub-step 1 as a failure even though the later steps succeed.
        If True Then
            ' If Create_DB_Version throws while logging Ok, the Catch below runs and logs Failure
            ' for the same sub-step, so HF_LOG can hold both rows for it. An exception from the
            ' Catch's own Create_DB_Version call is not caught anywhere in this method, and it
            ' ends the method.
            Try
                ' con is shared by every step, and SqlConnection.Open throws
                ' InvalidOperationException on a connection that is already open. That is why each
                ' step closes con on both its success path and its failure path before the next
                ' step opens it.
                con.Open()
                ' A column added to this list appears only on databases where the table does not
                ' exist yet. An existing table keeps its old columns because the CREATE fails
                ' there. If a flag UPDATE below names a column such a table lacks, only that
                ' sub-step fails. Every flag column is nchar(10), so a stored '1' reads back as
                ' "1" followed by nine spaces. SQL comparisons ignore the trailing blanks, but
                ' .NET string comparisons do not, so code reading these flags must trim them.
                ' Counter has no primary key or unique constraint, so the table itself does not
                ' prevent two rows for one counter.
                Dim cmd As New SqlClient.SqlCommand("                   
            Create Table VELTENIX_Controls_Config(
            [Counter] [nvarchar](50) NULL,
            [Gold_Ounce] [nchar](10) NULL,
            [Price_Per_Gram_18K] [nchar](10) NULL,
            [Category] [nchar](10) NULL,
            [Qty] [nchar](10) NULL,
            [Description] [nchar](10) NULL,
            [Ref_Number] [nchar](10) NULL,
            [stock_type] [nchar](10) NULL,
            [import_icon] [nchar](10) NULL,
            [Color] [nchar](10) NULL,
            [Size] [nchar](10) NULL,
            [Collection] [nchar](10) NULL,
            [Location] [nchar](10) NULL,
            [Item_Group] [nchar](10) NULL,
            [Origin] [nchar](10) NULL,
            [Brand] [nchar](10) NULL,
            [External_Reference] [nchar](10) NULL,
            [External_Url] [nchar](10) NULL,
            [Remarks] [nchar](10) NULL,
            [C_Labor_G_A] [nchar](10) NULL,
            [Loss_Percentage_A] [nchar](10) NULL,
            [S_Labor_G_A] [nchar](10) NULL,
            [Margin_Percentage_Inc] [nchar](10) NULL,
            [Default_Disc] [nchar](10) NULL,
            [Polish] [nchar](10) NULL,
            [Settings] [nchar](10) NULL,
            [Other1] [nchar](10) NULL,
            [Other2] [nchar](10) NULL,
            [Labor] [nchar](10) NULL,
            [Stones] [nchar](10) NULL,
            [Equiv_Gold_18K] [nchar](10) NULL,
            [Overall_Cost] [nchar](10) NULL,
            [Other3] [nchar](10) NULL,
            [Equi_Silver_925] [nchar](10) NULL,
            [Tagged_Weight_A] [nchar](10) NULL,
            [Other4] [nchar](10) NULL,
            [Equiv_Paltinum] [nchar](10) NULL,
            [Other5] [nchar](10) NULL,
            [Tagged_Weight_B] [nchar](10) NULL,
            [Other6] [nchar](10) NULL,
            [Other7] [nchar](10) NULL,
            [Cost_Of_Raw_Mat] [nchar](10) NULL,
            [Appraisal_Valuation_Details] [nchar](10) NULL,
            [Purpose_For_Valuation_Remarks] [nchar](10) NULL,
            [Total_Carats] [nchar](10) NULL,
            [Labor_Selling] [nchar](10) NULL,
            [Overall_Selling] [nchar](10) NULL,
            [Stones_Selling] [nchar](10) NULL,
            [T_Selling] [nchar](10) NULL,
            [Total_Stones] [nchar](10) NULL,
            [Total_Services] [nchar](10) NULL,
            [Image1] [nchar](10) NULL,
            [Technical_Image] [nchar](10) NULL,
            [Total_Cost] [nchar](10) NULL,
            [Total_Qty] [nchar](10) NULL,
            [Shopify_Icon] [nchar](10) NULL,
            [Fixed_Cost_Price] [nchar](10) NULL,
            [Fixed_Selling_Price] [nchar](10) NULL,
            [Stone_Other_Details] [nchar](10) NULL,
            [Gold] [nchar](10) NULL,
            [Hide_Weight_Gold_On_Label] [nchar](10) NULL,
            [Hide_Price_On_Label] [nchar](10) NULL,
            [Print_Data_Sheet] [nchar](10) NULL,
            [Label_Template2] [nchar](10) NULL

            ) ON [PRIMARY]
                ", con)
                ' For DDL, ExecuteNonQuery returns -1, which is ignored. When the table already
                ' exists, SQL Server raises error 2714, which reaches SqlClient as a SqlException.
                ' Any other CREATE failure, such as missing permission, goes through the same
                ' Catch and writes the same FAILURE row, so the log alone does not tell the two
                ' causes apart.
                cmd.ExecuteNonQuery()
                ' con is closed before the log text is built, so the log call never runs while
                ' this step still holds con open.
                con.Close()
                ' sql_Statement must be assigned before Create_DB_Version is called, because that
                ' call takes no arguments. Now is concatenated into the text as ISO 8601 text with
                ' the invariant culture.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','1','Ok')"
                ' Both the success branch and the failure branch call Create_DB_Version exactly
                ' once, so every attempted step is reported once.
                Create_DB_Version()
            Catch ex As Exception
                ' Calling Close on a connection that is already closed does nothing. So this line
                ' covers a failure in con.Open itself as well as one in ExecuteNonQuery, and
                ' either way con is left closed for the next step.
                con.Close()
                ' This is the only step whose failure status is written as 'FAILURE' in upper
                ' case; every other step writes 'Failure', and success is always 'Ok'. Under a
                ' case-insensitive collation both spellings match one filter, but under a
                ' case-sensitive collation a query on Status has to allow for both.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','1','FAILURE')"
                ' Nothing catches an exception from this call, so if it throws, the method ends
                ' before the count query runs.
                Create_DB_Version()
            End Try
        End If


        ' This count query has no Catch. If VELTENIX_Controls_Config does not exist, because
        ' the CREATE above failed for a reason other than the table already existing, the
        ' exception leaves the method. In that case no seeding or flag step runs, and none of them
        ' is logged.
        sql = "Select count(*) from VELTENIX_Controls_Config "
        ' COUNT(*) counts every row, including one whose Counter is NULL. A single row seeded from
        ' a NULL Counter in License is therefore enough to make every later call skip seeding.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The cmd and adp assigned here are not the cmd declared locally inside each Try block.
        ' They are outer variables, and they are not used again in this method.
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' COUNT(*) has no alias, so Fill gives the result column the default name Column1. The
        ' code reads it by index, so the name does not matter.
        dt = New DataTable

        ' The SELECT is executed twice: once by ExecuteNonQuery, whose result is discarded, and
        ' once by Fill, which loads the count into dt. Fill leaves con open because it was already
        ' open when Fill started. The explicit Close is therefore needed before the next step
        ' calls Open.
        Try
            ' If Open throws, neither query runs. The Finally still closes con, and the exception
            ' leaves the method with nothing logged for seeding or any flag column.
            con.Open() : adp.SelectCommand.ExecuteNonQuery() : adp.Fill(dt)
        Finally
            ' Because this is a Finally and not a Catch, con is closed on the error path too, but
            ' the error still goes on to the caller.
            con.Close()
        End Try

        ' COUNT(*) always returns exactly one row, so Rows(0) exists even when the table is empty.
        ' The value is a boxed Integer and is compared with 0 by late binding. Seeding runs only
        ' while the table has no rows at all. Once any row exists, counters added to License later
        ' get no row from this method, and sub-step 2 is not logged on that run.
        If dt.Rows(0).ItemArray(0) = 0 Then


            ' Two calls that both read a count of 0 before either inserts will both run this
            ' INSERT, and each counter then ends up with two rows.
            Try


                ' The Finally above always closes con, so this Open never meets an already-open
                ' connection.
                con.Open()
                ' DISTINCT gives one row per Counter value. If License has rows with a NULL
                ' Counter, they collapse into a single row whose Counter is NULL. If License is
                ' empty, nothing is inserted and every later UPDATE changes zero rows while still
                ' logging Ok. Under SQL Server's default settings, a Counter value longer than 50
                ' characters makes the whole INSERT fail. No rows are added in that case, and
                ' sub-step 2 is logged as Failure.
                Dim cmd As New SqlClient.SqlCommand("
           
insert into VELTENIX_Controls_Config (Counter)
select distinct Counter from License

                ", con)
                ' With License rows whose Counter values are 'A', 'A', 'B' and NULL, this inserts
                ' three rows: 'A', 'B' and NULL. ExecuteNonQuery returns 3, and that value is
                ' dropped.
                cmd.ExecuteNonQuery()
                con.Close()
                ' This log row is written only on runs where the table was empty. On later runs
                ' the seeding block is skipped, and nothing is recorded for sub-step 2.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','2','Ok')"
                ' If Entry_Date is a datetime column, the yyyy-MM-ddTHH:mm:ss text is parsed the
                ' same way under any SQL Server language or DATEFORMAT setting, because of the T
                ' separator.
                Create_DB_Version()

            Catch ex As Exception
                ' A failed INSERT leaves the table empty, so the next call counts 0 again and
                ' retries seeding. On this call, the UPDATEs that follow find no rows.
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','2','Failure')"
                ' As with sub-step 1, an exception from this call is not caught, and it ends the
                ' method before any flag column is processed.
                Create_DB_Version()
            End Try
        End If


        ' From here on, each block sets one flag column to '1' only where it is still NULL.
        ' Because only NULLs are touched, a value already stored for a counter, such as '0',
        ' survives any later run of this method. Each column has its own Try, Open and Close, so a
        ' failure on one column logs Failure for that sub-step and the remaining columns are still
        ' processed. No transaction spans the steps. A run that stops partway leaves some columns
        ' set and others NULL, and a rerun fills only the ones still NULL.
        Try


            con.Open()
            ' '1' is a non-Unicode literal stored into an nchar column. SQL Server converts it
            ' implicitly, and a single digit converts without change.
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Gold_Ounce = '1' WHERE Gold_Ounce IS NULL
                ", con)
            ' The number of affected rows is ignored. A step that changed no rows, because the
            ' table is empty or every value is already set, still logs Ok.
            cmd.ExecuteNonQuery()
            con.Close()
            ' HF_SUB_ID 3 is Gold_Ounce. The sub-step numbers follow the order of the blocks in
            ' this method, not the order of the columns in the CREATE TABLE.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','3','Failure')"
            Create_DB_Version()
        End Try


        ' Take three rows whose Price_Per_Gram_18K holds NULL, NULL and '0'. This UPDATE changes
        ' two of them, ExecuteNonQuery returns 2 and that value is dropped, and the row holding
        ' '0' keeps it.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Price_Per_Gram_18K = '1' WHERE Price_Per_Gram_18K IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','4','Failure')"
            Create_DB_Version()
        End Try


        ' Each UPDATE commits on its own as soon as ExecuteNonQuery returns. Another session
        ' reading the table while this method runs can therefore see Price_Per_Gram_18K already
        ' filled while Category is still NULL.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Category = '1' WHERE Category IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','5','Failure')"
            Create_DB_Version()
        End Try


        ' SqlCommand waits up to its CommandTimeout, 30 seconds by default. If another session
        ' holds locks on the table for that long, the timeout raises an exception, Qty is logged
        ' as Failure, and the following blocks still run.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Qty = '1' WHERE Qty IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','6','Failure')"
            Create_DB_Version()
        End Try


        ' The table has no index, so each UPDATE's IS NULL test reads every row. With 200
        ' counters, the 63 blocks make 63 full passes over 200 rows.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Description = '1' WHERE Description IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','7','Failure')"
            Create_DB_Version()
        End Try


        ' These UPDATEs also run when seeding was skipped because the table already held rows. For
        ' example, a row inserted elsewhere with only Counter filled gets Ref_Number, and every
        ' other still-NULL flag, set to '1' on the next call.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Ref_Number = '1' WHERE Ref_Number IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','8','Failure')"
            Create_DB_Version()
        End Try


        ' From Color onward, the sub-step number equals the column's position in the CREATE list,
        ' counting Gold_Ounce as 1. Color is the ninth column and logs as sub-step 9. The first
        ' six columns log as their position plus 2, so Gold_Ounce is 3 and Ref_Number is 8.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Color = '1' WHERE Color IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','9','Failure')"
            Create_DB_Version()
        End Try


        ' Size is the tenth column and logs as sub-step 10. Numbers 64 and 65 are already taken by
        ' stock_type and import_icon, so a block for a column added after Label_Template2 needs a
        ' sub-step number above 65.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Size = '1' WHERE Size IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','10','Failure')"
            Create_DB_Version()
        End Try


        ' All NULL Collection values change in one statement. A failing UPDATE therefore changes
        ' none of them, not some.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Collection = '1' WHERE Collection IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','11','Failure')"
            Create_DB_Version()
        End Try


        ' Now is read separately for each log row, to the second. The Ok rows of neighbouring
        ' steps often share one Entry_Date, so ordering HF_LOG by Entry_Date alone does not
        ' recover the step order, while HF_SUB_ID does.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Location = '1' WHERE Location IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','12','Failure')"
            Create_DB_Version()
        End Try


        ' If Create_DB_Version throws inside this Catch, nothing above catches it. The method ends
        ' here, and the blocks from Origin onward do not run on that call.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Item_Group = '1' WHERE Item_Group IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','13','Failure')"
            Create_DB_Version()
        End Try


        ' On a call where the table already exists and holds rows, sub-step 1 logs FAILURE,
        ' seeding is skipped, and these 63 blocks each log again. That call adds 64 rows to
        ' HF_LOG, against 65 on a first call where seeding succeeded.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Origin = '1' WHERE Origin IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','14','Failure')"
            Create_DB_Version()
        End Try


        ' The WHERE clause tests only Brand. The row seeded from a NULL Counter is therefore
        ' updated exactly like the others.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Brand = '1' WHERE Brand IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','15','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','15','Failure')"
            Create_DB_Version()
        End Try


        ' External_Reference and External_Url are separate columns with separate sub-steps, 16 and
        ' 17. A failure in one leaves the other untouched.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET External_Reference = '1' WHERE External_Reference IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','16','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','16','Failure')"
            Create_DB_Version()
        End Try


        ' '1' fits the nchar(10) columns. Under SQL Server's default settings, a literal longer
        ' than 10 characters would make the UPDATE fail with a truncation error instead of storing
        ' a shortened value, and the step would log Failure.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET External_Url = '1' WHERE External_Url IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','17','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','17','Failure')"
            Create_DB_Version()
        End Try


        ' Changing this literal affects only rows whose Remarks is still NULL. Rows that received
        ' '1' on an earlier call keep it, because the WHERE clause skips them.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Remarks = '1' WHERE Remarks IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','18','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','18','Failure')"
            Create_DB_Version()
        End Try


        ' These column names contain only letters, digits and underscores, so they need no
        ' brackets. A column whose name contains a space, or is a reserved word, would need [ ] in
        ' both the SET and the WHERE.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET C_Labor_G_A = '1' WHERE C_Labor_G_A IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','19','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','19','Failure')"
            Create_DB_Version()
        End Try


        ' The Catch takes Exception, so it also catches failures outside the database, such as an
        ' InvalidOperationException from Open. Every cause writes the same Failure row, and the
        ' row records nothing about the cause.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Loss_Percentage_A = '1' WHERE Loss_Percentage_A IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','20','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','20','Failure')"
            Create_DB_Version()
        End Try


        ' The Dim cmd in each Try belongs to that block only, which is why every block can reuse
        ' the name. Inside the Try it hides the outer cmd assigned for the count query, and that
        ' outer cmd keeps its last value.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET S_Labor_G_A = '1' WHERE S_Labor_G_A IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','21','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','21','Failure')"
            Create_DB_Version()
        End Try


        ' With 40 seeded counters whose Margin_Percentage_Inc is NULL, ExecuteNonQuery returns 40
        ' on the first call and 0 on every later call. Both results are discarded, and both calls
        ' log Ok.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Margin_Percentage_Inc = '1' WHERE Margin_Percentage_Inc IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','22','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','22','Failure')"
            Create_DB_Version()
        End Try


        ' This method never reassigns con, so the CREATE, the count, the seeding and all the
        ' UPDATEs run against whatever database con already points to.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Default_Disc = '1' WHERE Default_Disc IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','23','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','23','Failure')"
            Create_DB_Version()
        End Try


        ' If a call stops right after this block, sub-steps 3 to 24 have set 22 columns. The other
        ' 41 flag columns stay NULL until a later call reaches them.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Polish = '1' WHERE Polish IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','24','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','24','Failure')"
            Create_DB_Version()
        End Try


        ' No block reads a value produced by another block, so the UPDATE blocks can be reordered.
        ' Only the HF_SUB_ID literals tie a column to its log entry; if one number were used for
        ' two columns, their results could not be told apart in HF_LOG.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Settings = '1' WHERE Settings IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','25','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','25','Failure')"
            Create_DB_Version()
        End Try


        ' Other1 to Other7 are seven separate columns, handled as sub-steps 26, 27, 32, 35, 37, 39
        ' and 40, in the same order as the CREATE list.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other1 = '1' WHERE Other1 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','26','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','26','Failure')"
            Create_DB_Version()
        End Try


        ' Both branches close con before building the log text. Either path therefore leaves con
        ' closed for the next block's Open.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other2 = '1' WHERE Other2 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','27','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','27','Failure')"
            Create_DB_Version()
        End Try


        ' Labor and Labor_Selling are separate columns. This block sets only Labor; Labor_Selling
        ' is set later as sub-step 45.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Labor = '1' WHERE Labor IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','28','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','28','Failure')"
            Create_DB_Version()
        End Try


        ' Stones, Stones_Selling, Total_Stones and Stone_Other_Details are four separate columns,
        ' handled as sub-steps 29, 47, 49 and 58. Each one is set only by its own block.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Stones = '1' WHERE Stones IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','29','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','29','Failure')"
            Create_DB_Version()
        End Try


        ' HF_ID and HF_SUB_ID are sent as quoted text. If those columns are numeric, SQL Server
        ' converts '30' to 30 on insert, so a sub-step label has to stay all digits.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Equiv_Gold_18K = '1' WHERE Equiv_Gold_18K IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','30','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','30','Failure')"
            Create_DB_Version()
        End Try


        ' Overall_Cost and Total_Cost are separate columns. This block sets only Overall_Cost;
        ' Total_Cost is sub-step 53.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Overall_Cost = '1' WHERE Overall_Cost IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','31','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','31','Failure')"
            Create_DB_Version()
        End Try


        ' Every block follows the same pattern: Open, one statement, Close, then one log call on
        ' each path. To add a column, copy a block, change both column names in the SQL, and give
        ' both log strings the same new sub-step number.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other3 = '1' WHERE Other3 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','32','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','32','Failure')"
            Create_DB_Version()
        End Try


        ' The names in SET and WHERE must match the CREATE list exactly. A name that matches no
        ' column raises Invalid column name, and only this sub-step logs Failure.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Equi_Silver_925 = '1' WHERE Equi_Silver_925 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','33','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','33','Failure')"
            Create_DB_Version()
        End Try


        ' Tagged_Weight_A and Tagged_Weight_B are separate columns. The B column is handled later,
        ' as sub-step 38.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Tagged_Weight_A = '1' WHERE Tagged_Weight_A IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','34','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','34','Failure')"
            Create_DB_Version()
        End Try


        ' If two calls of this method run at once, the second UPDATE on a column finds no NULL
        ' rows once the first has committed. Both calls still log Ok for that column.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other4 = '1' WHERE Other4 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','35','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','35','Failure')"
            Create_DB_Version()
        End Try


        ' Equiv_Paltinum is spelled here exactly as in the CREATE list. Any other code that reads
        ' this flag has to use the same spelling.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Equiv_Paltinum = '1' WHERE Equiv_Paltinum IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','36','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','36','Failure')"
            Create_DB_Version()
        End Try


        ' Say License holds counters C1 and C2, and other code has already set Other5 to '0' for
        ' C1. This call then changes only C2's row.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other5 = '1' WHERE Other5 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','37','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','37','Failure')"
            Create_DB_Version()
        End Try


        ' Other sessions can insert rows between the count query and this point. Any such row with
        ' a NULL Tagged_Weight_B is set here as well, because the UPDATE has no condition on
        ' Counter.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Tagged_Weight_B = '1' WHERE Tagged_Weight_B IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','38','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','38','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other6 = '1' WHERE Other6 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','39','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','39','Failure')"
            Create_DB_Version()
        End Try


        ' Other7 is the last of the seven Other columns. After this block, each of them has been
        ' attempted once on this call.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Other7 = '1' WHERE Other7 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','40','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','40','Failure')"
            Create_DB_Version()
        End Try


        ' A table created by an older CREATE may lack this column. If so, this block fails with
        ' Invalid column name on every call, because nothing in this method adds columns to a
        ' table that already exists.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Cost_Of_Raw_Mat = '1' WHERE Cost_Of_Raw_Mat IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','41','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','41','Failure')"
            Create_DB_Version()
        End Try


        ' The SQL text is fixed, with no parameters and no values taken from input. Between
        ' blocks, only the column name differs.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Appraisal_Valuation_Details = '1' WHERE Appraisal_Valuation_Details IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','42','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','42','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Purpose_For_Valuation_Remarks = '1' WHERE Purpose_For_Valuation_Remarks IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','43','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','43','Failure')"
            Create_DB_Version()
        End Try


        ' Counter is the one column that no UPDATE touches. It keeps exactly what seeding copied
        ' from License, including a NULL.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Total_Carats = '1' WHERE Total_Carats IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','44','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','44','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Labor_Selling = '1' WHERE Labor_Selling IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','45','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','45','Failure')"
            Create_DB_Version()
        End Try


        ' Overall_Selling, Stones_Selling and T_Selling follow Labor_Selling as sub-steps 46 to
        ' 48, which match their positions 46 to 48 in the CREATE list.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Overall_Selling = '1' WHERE Overall_Selling IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','46','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','46','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Stones_Selling = '1' WHERE Stones_Selling IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','47','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','47','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET T_Selling = '1' WHERE T_Selling IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','48','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','48','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Total_Stones = '1' WHERE Total_Stones IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','49','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','49','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Total_Services = '1' WHERE Total_Services IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','50','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','50','Failure')"
            Create_DB_Version()
        End Try


        ' Image1 and Technical_Image are nchar(10) like the other flag columns, so they receive
        ' the same '1' text as every other flag and hold no binary data.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Image1 = '1' WHERE Image1 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','51','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','51','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Technical_Image = '1' WHERE Technical_Image IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','52','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','52','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Total_Cost = '1' WHERE Total_Cost IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','53','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','53','Failure')"
            Create_DB_Version()
        End Try


        ' Total_Qty and Qty are separate columns. This block sets only Total_Qty; Qty was sub-step
        ' 6.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Total_Qty = '1' WHERE Total_Qty IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','54','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','54','Failure')"
            Create_DB_Version()
        End Try


        ' SqlClient pools connections unless the connection string turns pooling off. With pooling
        ' on, the repeated Open and Close calls in this method usually reuse one pooled connection
        ' instead of logging in each time.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Shopify_Icon = '1' WHERE Shopify_Icon IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','55','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','55','Failure')"
            Create_DB_Version()
        End Try


        ' Fixed_Cost_Price and Fixed_Selling_Price are adjacent in the CREATE list and are handled
        ' as sub-steps 56 and 57.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Fixed_Cost_Price = '1' WHERE Fixed_Cost_Price IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','56','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','56','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Fixed_Selling_Price = '1' WHERE Fixed_Selling_Price IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','57','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','57','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Stone_Other_Details = '1' WHERE Stone_Other_Details IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','58','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','58','Failure')"
            Create_DB_Version()
        End Try


        ' Gold and Gold_Ounce are separate columns. This block, sub-step 59, sets only Gold;
        ' Gold_Ounce was set in sub-step 3.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Gold = '1' WHERE Gold IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','59','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','59','Failure')"
            Create_DB_Version()
        End Try


        ' The two label columns, Hide_Weight_Gold_On_Label and Hide_Price_On_Label, are set
        ' independently as sub-steps 60 and 61.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Hide_Weight_Gold_On_Label = '1' WHERE Hide_Weight_Gold_On_Label IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','60','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','60','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Hide_Price_On_Label = '1' WHERE Hide_Price_On_Label IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','61','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','61','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Print_Data_Sheet = '1' WHERE Print_Data_Sheet IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','62','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','62','Failure')"
            Create_DB_Version()
        End Try


        ' Label_Template2 is the last column in the CREATE list. It is handled by the 61st UPDATE
        ' block, as sub-step 63.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET Label_Template2 = '1' WHERE Label_Template2 IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','63','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','63','Failure')"
            Create_DB_Version()
        End Try


        ' stock_type and import_icon are updated after Label_Template2, even though they come near
        ' the start of the column list. Each UPDATE touches a single column, so the block order
        ' affects only the order of the HF_LOG rows.
        Try


            ' stock_type is the seventh column in the CREATE list but logs as sub-step 64.
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET stock_type = '1' WHERE stock_type IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','64','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','64','Failure')"
            Create_DB_Version()
        End Try


        ' import_icon, the eighth column, is sub-step 65 and the last block. After it the method
        ' returns no value, so a caller learns which steps failed only by reading HF_LOG for HF_ID
        ' 236.
        Try


            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
               UPDATE VELTENIX_Controls_Config SET import_icon = '1' WHERE import_icon IS NULL
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','65','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','236','65','Failure')"
            Create_DB_Version()
        End Try


    End Sub


End Class
