' Applies database hotfixes 234 and 235. They add Color and Size text columns to Order_Details,
' Consignment_Details and Quotation_Details, a Size column to Z_Invoice_Details, and a
' Color_Size_Quotation flag to VELTENIX_Config. Execute_HF_234 runs fourteen steps in a fixed
' order. Each step opens the shared con connection, executes one statement and logs an HF_LOG row
' through the shared sql_Statement field and Create_DB_Version. Steps come in pairs: an odd
' HF_SUB_ID adds a column and the next even one fills its NULLs, so each Alter must precede its
' Update. Execute_HF_235 is a single Alter with no fill, and both methods log under database
' version 6.1.7.0.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Drawing.Printing
Imports Microsoft.Win32

Imports Microsoft.Web.WebView2.Core
Imports Seagull.BarTender.Print
Imports System.Net.Mail

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

#Region "HF_234"
    ''' <summary>
    ''' Runs the 234 upgrade steps in order. Each step has its own Try, so a failing step is logged
    ''' as FAILURE and the method still goes on to the next step instead of stopping.
    ''' </summary>
    Sub Execute_HF_234()
        '==========================================================================================================================================================
        Try
            ' Each step opens the shared connection and closes it again after its command has run.
            con.Open()
            ' command and query are declared inside each Try block, so every step has its own pair
            ' and the same names can be declared again in the next block.
            Dim command As SqlCommand
            Dim query As String
            ' An added column with no default holds NULL in every existing row, so each Alter is
            ' followed by an Update that fills those NULLs.
            query = "                   
            Alter Table Order_Details
            Add Color nvarchar(50)
                "
            ' The command is bound to con, which must be open before ExecuteNonQuery runs. That is
            ' why con.Open is the first statement of every step.
            command = New SqlCommand(query, con)
            ' ExecuteNonQuery runs synchronously, so the column exists once it returns and the
            ' later fill step can rely on it.
            command.ExecuteNonQuery()
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture, so the Entry_Date text
            ' does not depend on the regional settings of the PC running the upgrade.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','1','Ok')"
            ' Create_DB_Version is called after con.Close, so on success the log step never runs
            ' while this step's command still holds the connection open.
            Create_DB_Version()
        Catch ex As Exception
            ' On a second run the Alter fails because Color already exists. That gives a FAILURE
            ' row here, while the fill step after it still runs and is logged as Ok.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','1','FAILURE')"
            ' This Catch does not rethrow, so the exception ends here once the FAILURE row has
            ' been handed to Create_DB_Version. ex itself is not used.
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            ' This Update runs as a separate command from the Alter above because SQL Server
            ' compiles a whole batch before running it. A batch that both adds Color and updates
            ' it would fail, since the column does not exist at compile time.
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Only NULL rows are touched, so running this again leaves values already entered
            ' alone. If the table has no rows, zero rows are updated, which is not an error and is
            ' logged as Ok.
            query = "                 
            Update Order_Details
            Set Color ='' where Color is Null
                "
            command = New SqlCommand(query, con)
            ' The Update fails if Order_Details has no Color column, for instance when sub-step 1
            ' failed for a reason other than the column already existing. This step is then logged
            ' FAILURE.
            command.ExecuteNonQuery()
            con.Close()
            ' Each step writes one log row under HF 234 with its own HF_SUB_ID, marked Ok or
            ' FAILURE, under database version 6.1.7.0.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' The FAILURE row keeps HF_SUB_ID 2, so a good Alter followed by a failed fill for
            ' Color shows up as row 1 Ok and row 2 FAILURE.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','2','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            ' query holds only the statement text. It is passed to a new SqlCommand, and no single
            ' command is reused across steps.
            Dim query As String
            ' Sub-steps 3 and 4 repeat the Color pair for Consignment_Details, again with the
            ' Alter first because the Update names the new column.
            query = "                   
            Alter Table Consignment_Details
            Add Color nvarchar(50)
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            ' HH is the 24-hour clock, so a quarter past three in the afternoon is written
            ' 15:15:00. With hh it would read 03:15:00, and morning could not be told from
            ' afternoon.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' A FAILURE for sub-step 3 means this run added no Color to Consignment_Details.
            ' Sub-step 4 is still tried, and it succeeds only if the column already exists.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','3','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Consignment rows with NULL Color get the empty string, the same value Order_Details
            ' received in sub-step 2, so all three tables use '' for no colour.
            query = "                 
            Update Consignment_Details
            Set Color ='' where Color is Null
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            ' The connection is closed after every step rather than once at the end, so when a
            ' step succeeds the next Try starts from the same closed state.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','4','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Sub-steps 5 and 6 finish the Color pair on Quotation_Details, the last of the three
            ' detail tables.
            query = "                   
            Alter Table Quotation_Details
            Add Color nvarchar(50)
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','5','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            query = "                 
            Update Quotation_Details
            Set Color ='' where Color is Null
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' If this fill fails, Quotation_Details rows keep NULL Color, so code reading them
            ' must still handle NULL.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','6','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            ' Size is added to the same three detail tables in the same Alter then Update pattern
            ' used for Color.
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' nvarchar(50) holds at most 50 characters. Longer values are rejected when rows are
            ' written.
            query = "                   
            Alter Table Order_Details
            Add Size nvarchar(50)
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            ' Sub-step 7 starts the Size pairs, which follow the Color pairs in the same table
            ' order: orders, consignments, quotations.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','7','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Sub-step 8 gives Order_Details rows a Size of '' where it is NULL. It needs the
            ' column from sub-step 7, added now or on an earlier run.
            query = "                 
            Update Order_Details
            Set Size ='' where Size is Null
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            ' Rows whose Size was already filled, by a user or an earlier run, are not changed by
            ' sub-step 8.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','8','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Sub-steps 9 and 10 repeat the Size pair for Consignment_Details.
            query = "                   
            Alter Table Consignment_Details
            Add Size nvarchar(50)
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','9','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            query = "                 
            Update Consignment_Details
            Set Size ='' where Size is Null
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            ' Sub-step 10 uses '' for a missing size, the same placeholder the Color fills use.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','10','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Sub-steps 11 and 12 repeat it for Quotation_Details, which completes Color and Size
            ' on all three detail tables.
            query = "                   
            Alter Table Quotation_Details
            Add Size nvarchar(50)
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','11','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            query = "                 
            Update Quotation_Details
            Set Size ='' where Size is Null
                "
            ' Quotation rows with NULL Size become '', matching what sub-steps 8 and 10 wrote for
            ' orders and consignments.
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            ' HF_SUB_ID 12 marks the last of the detail-table steps. Sub-steps 13 and 14 move to
            ' VELTENIX_Config.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','12','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' This setting is char(10), so it is fixed length and padded with spaces. For example,
            ' '0' is stored as '0' followed by nine spaces. SQL Server ignores trailing spaces in
            ' = comparisons, so Color_Size_Quotation = '0' still matches.
            query = "                   
            Alter Table VELTENIX_Config
            Add Color_Size_Quotation char(10)
                "
            ' Sub-step 13 changes VELTENIX_Config instead of a detail table, adding the char(10)
            ' column that sub-step 14 fills.
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' A FAILURE here leaves VELTENIX_Config without Color_Size_Quotation unless an earlier
            ' run added it, and sub-step 14 then has no column to fill.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','13','FAILURE')"
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' '0' is the value given to every config row that has no setting yet. Rows that
            ' already hold a value keep it.
            query = "                 
            Update VELTENIX_Config
            Set Color_Size_Quotation = '0' 
                where Color_Size_Quotation is Null
                "
            command = New SqlCommand(query, con)
            command.ExecuteNonQuery()
            con.Close()
            ' Sub-step 14 is the last step of HF 234, so its row carries the highest HF_SUB_ID the
            ' method logs.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' A failed fill leaves Color_Size_Quotation NULL, and a comparison such as
            ' Color_Size_Quotation = '0' is then not true for that row.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','234','14','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub
#End Region

#Region "HF_235"
    ''' <summary>
    ''' Runs the 235 upgrade step. It adds Size to Z_Invoice_Details but has no fill step, so
    ''' existing invoice rows keep NULL in Size.
    ''' </summary>
    Sub Execute_HF_235()
        '==========================================================================================================================================================
        Try
            con.Open()
            Dim command As SqlCommand
            Dim query As String
            ' Z_Invoice_Details gets only Size, not Color, unlike the three detail tables in HF
            ' 234.
            query = "                   
            Alter Table Z_Invoice_Details
            Add Size nvarchar(50)
                "
            command = New SqlCommand(query, con)
            ' Adding a nullable column with no default is a metadata change in SQL Server, so it
            ' does not rewrite each existing invoice row.
            command.ExecuteNonQuery()
            con.Close()
            ' An Ok row means Size was added on this run. On a later run the Alter fails and
            ' FAILURE is logged even though the column exists.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','235','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.7.0','235','1','FAILURE')"
            ' HF 235 has just this one step, so this FAILURE row is the only record that its Alter
            ' failed.
            Create_DB_Version()
        End Try
        '==========================================================================================================================================================
    End Sub
#End Region


End Class
