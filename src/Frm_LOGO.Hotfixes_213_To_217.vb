' Applies the schema and data changes logged under HF_ID 213 to 217 to a SQL Server database
' through the shared connection con, with one Sub for each HF_ID. Each Sub is a run of steps. A
' step opens con, runs one DDL or UPDATE statement with ExecuteNonQuery and closes con. It then
' puts an HF_LOG insert into the shared field sql_Statement, carrying the HF_ID, a step number and
' Ok or FAILURE, and calls Create_DB_Version. Execute_HF_213 relies on its own step order: the
' warehouse column is added to License, filled and only then dropped from VELTENIX_Config, and its
' last step fills the gold ounce columns its first step added. The Subs take no arguments and
' return nothing, and each step's errors are caught inside it and turned into a FAILURE status.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every step has its own Try, so a failing step does not stop the ones after it. Each step
    ''' writes an Ok or FAILURE row under HF_ID 213 and its own HF_SUB_ID. On a second run the Alter
    ''' steps fail and are logged FAILURE, while the guarded updates match nothing and change no
    ''' rows.
    ''' </summary>
    Sub Execute_HF_213()

        ' Catch with no type or When clause takes any exception, whether it comes from Open, from
        ' the SQL text or from the server. The exception itself is discarded, so the only trace of
        ' what went wrong is the FAILURE status on HF_SUB_ID 1.
        Try
            ' SqlConnection.Open throws InvalidOperationException on a connection that is already
            ' open, so each step expects con to be closed when it starts.
            con.Open()
            ' In SQL Server, adding a nullable column with a DEFAULT fills only new rows. Existing
            ' VELTENIX_App_Config rows get NULL here, and the last step of this method sets them to 0.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            " " +
            " " +
            "            Alter Table VELTENIX_App_Config" +
            "            Add Gold_Ounce_Uplift numeric(18,2) DEFAULT 0," +
            "            Gold_Ounce_Downlift numeric(18,2) DEFAULT 0" +
            " " +
            "               " +
            " " +
                "                ", con)
            ' The value ExecuteNonQuery returns is ignored. For an ALTER TABLE it is -1 anyway, so
            ' success here means only that no exception was raised.
            DBcommand1.ExecuteNonQuery()
            ' Close runs only on the success path and before the log text is built, so the ALTER
            ' has already run in autocommit mode by the time an Ok row is prepared.
            con.Close()
            ' Now is turned into ISO 8601 text using the invariant culture, which SQL Server parses
            ' the same way whatever its own date settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','1','Ok')"
            ' Create_DB_Version takes no arguments and is called right after sql_Statement is
            ' assigned, so keep each assignment directly before its call when moving or adding
            ' steps.
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Adds the new home for the default return warehouse. The two steps after this copy
            ' the value over and then drop the old VELTENIX_Config column, so this step must run first.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "            " +
            "            Alter Table License Add Return_Default_Warehouse nvarchar(50)   " +
            " " +
                "                ", con)
            ' Existing License rows hold NULL in the new column, and the next step's "is null"
            ' filter relies on that to find the rows to fill. If the column already exists, this
            ' ALTER fails, sub 2 is logged FAILURE and the data is left as it was.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            ' The format uses a 24-hour clock, so 2:05:09 in the afternoon is written as 14:05:09
            ' after the T. The text holds only digits, '-', 'T' and ':', so it never contains a
            ' quote that would end the SQL string literal early.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','2','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Only fills License rows where the value is still NULL, so values already set are
            ' kept. If VELTENIX_Config has no rows, the subquery returns NULL and the rows stay NULL.
            ' With several VELTENIX_Config rows, TOP 1 without ORDER BY does not fix which row is used.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "            " +
            "            update License set Return_Default_Warehouse = (select top 1 Return_Default_Warehouse from VELTENIX_Config) where Return_Default_Warehouse is null" +
            " " +
                "                ", con)
            ' ExecuteNonQuery returns the number of License rows filled, for example 3 when three
            ' rows were NULL and 0 on a rerun. The count is not read, so both cases log sub 3 as
            ' Ok.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            ' Now reads the local clock of the machine running this form, not the server's, and
            ' the text carries no time zone offset. Entry_Date values written from machines in
            ' different zones are therefore not directly comparable.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','3','FAILURE')"
            Create_DB_Version()
        End Try

        ' The drop has to come after the copy above. Once the column is gone, the copy step fails
        ' with an invalid column error and is logged FAILURE.
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "            " +
            "            alter table VELTENIX_Config drop column Return_Default_Warehouse" +
            " " +
                "                ", con)
            ' SQL Server refuses to drop a column that a constraint or index still references. In
            ' that case this step throws, the column and its data stay in VELTENIX_Config, and sub
            ' 4 is logged FAILURE.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','4','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','4','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "            " +
            "            alter table VELTENIX_Config drop column Return_Default_Warehouse" +
            " " +
                "                ", con)
            DBcommand1.ExecuteNonQuery()
            con.Close()
            ' This step writes HF_SUB_ID 16 although it runs fifth, so sorting HF_LOG by HF_SUB_ID
            ' does not give the order in which the steps of HF_ID 213 ran. Only Entry_Date, kept
            ' to whole seconds, follows it.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','16','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','16','FAILURE')"
            Create_DB_Version()
        End Try

        ' Rows whose Warehouse is the placeholder 'x' are moved to 'Main Stock'. Other values are
        ' left alone. Each table below gets the same update under its own HF_SUB_ID.
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update License Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' The match is on the stored text. The = comparison ignores trailing spaces, so 'x '
            ' matches, but a leading space as in ' x' does not. Whether 'X' matches depends on the
            ' column's collation being case-insensitive.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','5','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','5','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Order_Main Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' Each table is updated by its own statement in autocommit mode, with no single
            ' transaction tying the tables together. Rows already moved in License stay moved even
            ' when this update or a later one fails.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','6','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','6','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Order_Details Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' Order_Main and Order_Details are updated by separate statements. Between the two,
            ' another session can read a header already set to 'Main Stock' whose lines still say
            ' 'x'.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','7','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','7','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Inventory Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' The value 'Main Stock' is ten characters long and must fit the Warehouse column of
            ' each table. If a column is shorter and a matching row exists, the UPDATE fails with
            ' a truncation error and that table's step is logged FAILURE.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','8','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','8','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Stones_Inventory Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' When Stones_Inventory has no 'x' rows, the statement still succeeds and changes
            ' nothing, and the step is logged Ok just as when rows were moved.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','9','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','9','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Clients  Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' Client rows follow the same rule as the stock and order tables, so a client and the
            ' documents that held 'x' end up with the same 'Main Stock' value.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','10','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','10','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Order_Return  Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' Order_Return is handled before Order_Return_Details, in the same header-then-lines
            ' order used for Order_Main and Order_Details. Neither statement reads what the other
            ' writes, so the SQL itself does not depend on that order.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','11','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','11','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Order_Return_Details  Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','12','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','12','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Order_Return_Details  Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','13','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','13','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Inventory_Audit_Log  Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' Audit log rows are rewritten too. After this step the log shows 'Main Stock' for
            ' entries first recorded with 'x', and the earlier value is no longer kept there.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','14','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','14','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update Gems_Audit_log  Set Warehouse='Main Stock' where Warehouse='x'" +
            " " +
                "                ", con)
            ' Gems_Audit_log is spelled with a lower-case l, and the last step writes
            ' VELTENIX_APP_CONFIG where the first wrote VELTENIX_App_Config. Both spellings
            ' resolve to the intended tables only under a case-insensitive database collation.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','15','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','15','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Sets both columns, but only on rows where Gold_Ounce_Uplift is NULL. A row with
            ' Uplift set and Downlift NULL keeps its NULL Downlift.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "          Update VELTENIX_APP_CONFIG Set  Gold_Ounce_Uplift ='0', Gold_Ounce_Downlift='0' where Gold_Ounce_Uplift is Null" +
            " " +
                "                ", con)
            ' The text '0' is converted implicitly to numeric(18,2), so both columns hold 0.00.
            ' Because the filter looks only at Gold_Ounce_Uplift, a rerun finds no NULL rows and
            ' changes nothing.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','17','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','213','17','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Hotfix 214 creates the revenue share setup table, adds Z_Inventory.Name and widens
    ''' Quotation_Details.Description. Each step is logged on its own.
    ''' </summary>
    Sub Execute_HF_214()
        ' None of the three statements in Execute_HF_214 reads what another writes, so unlike
        ' Execute_HF_213 their order carries no data dependency.
        Try
            con.Open()
            ' ID counts from 1 in steps of 1, and the table has no primary key. Percentage keeps
            ' two decimals, so 12.345 is stored as 12.35. Delete_Flag is char(10), so 'Y' is
            ' stored padded with nine spaces. Comparing it with = still matches 'Y', because SQL
            ' Server ignores trailing spaces in that comparison. If the table already exists, the
            ' step is logged FAILURE.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "       " +
            "CREATE TABLE [dbo].[Setup_Revenue_Share_Listing](" +
            "	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL," +
            "    [Name] [nvarchar](50) NULL," +
            "    [Percentage] [numeric](18, 2) NULL," +
            "	[Delete_Flag] [char](10) NULL," +
            "	[Delete_Date] [datetime] NULL," +
            "	[Delete_User] [nvarchar](50) NULL" +
            ") ON [PRIMARY]" +
            " " +
                "                ", con)
            ' ON [PRIMARY] puts the table on the primary filegroup, which every database has, so
            ' the statement does not depend on any added filegroup. Once created, the table stays
            ' even if a later step of this Sub fails.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            ' HF_ID and HF_SUB_ID are written as quoted text such as '214' and '1'. If those
            ' HF_LOG columns are numeric, SQL Server converts the text on insert, so '1' and 1
            ' store the same value.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "       " +
            "                Alter Table Z_Inventory" +
            "                Add Name nvarchar(250)" +
            "                ", con)
            ' Each string piece starts with spaces, so after concatenation 'Z_Inventory' and 'Add'
            ' stay separate words. Without that whitespace the SQL would read 'Z_InventoryAdd' and
            ' fail to parse. Existing Z_Inventory rows get NULL in Name, which holds up to 250
            ' characters.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214','2','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Widening to nvarchar(max) keeps the existing text. Because neither NULL nor NOT NULL
            ' is given, the column takes the session's nullability default.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "       " +
            "                Alter Table Quotation_Details" +
            "                Alter Column Description nvarchar(max)" +
            "                ", con)
            ' SqlCommand waits 30 seconds by default before timing out. If widening Description on
            ' a large Quotation_Details table takes longer, a timeout exception is thrown and sub
            ' 3 is logged FAILURE.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','214','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Existing Production_Transactions rows get NULL in the new Image_DB column.
    ''' </summary>
    Sub Execute_HF_215()
        Try
            con.Open()
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "       " +
            "            Alter Table Production_Transactions" +
            "            Add Image_DB Image" +
            " " +
                "                ", con)
            ' Image holds binary data of up to 2,147,483,647 bytes per value. If Image_DB already
            ' exists, the ALTER fails and a rerun logs sub 1 as FAILURE even though the column is
            ' in place.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','215','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','215','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Hotfix 216 creates the log table for consignment bulk price updates.
    ''' </summary>
    Sub Execute_HF_216()
        ' Entry_Date here is datetime, which stores time in steps of about 3.33 milliseconds, so
        ' 12:00:00.001 is kept as 12:00:00.000.
        Try
            con.Open()
            ' ID is not an identity column, so whoever inserts must supply it. The numeric(18,2)
            ' columns round to two decimals, so a weight of 3.456 is stored as 3.46.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "       " +
            "           CREATE TABLE [dbo].[Consignment_Bulk_Price_Update_Log](" +
            "	[ID] [numeric](18, 0) NULL," +
            "	[Barcode] [nvarchar](50) NULL," +
            "	[Entry_Date] [datetime] NULL," +
            "	[Gold_Ounce] [nvarchar](50) NULL," +
            "	[Cost_Price] [numeric](18, 2) NULL," +
            "	[Qty] [numeric](18, 2) NULL," +
            "	[Total_Price] [numeric](18, 2) NULL," +
            "	[Item_Discount] [numeric](18, 2) NULL," +
            "	[Final_Price] [numeric](18, 2) NULL," +
            "	[Weight_Gold] [numeric](18, 2) NULL," +
            "	[Ounce_Difference] [numeric](18, 2) NULL," +
            "	[Amount_Difference] [numeric](18, 2) NULL," +
            "	[Modified_By] [nvarchar](50) NULL" +
            ") ON [PRIMARY]" +
            " " +
                "                ", con)
            ' Gold_Ounce is nvarchar(50) while the amounts beside it are numeric, so it sorts and
            ' compares as text and '10' comes before '9'. The table has no key or index, so
            ' looking up rows, for example by Barcode, scans the whole table.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','216','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','216','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Hotfix 217 creates the RFID prefix and suffix table.
    ''' </summary>
    Sub Execute_HF_217()
        Try
            con.Open()
            ' nchar(10) pads values to ten characters, so a prefix of 'AB' is read back as 'AB'
            ' followed by eight spaces.
            Dim DBcommand1 As SqlCommand = New SqlCommand(" " +
            " " +
            "               CREATE TABLE [dbo].[RFID_Prefix_Suffix](" +
            "	        [Prefix] [nchar](10) NULL," +
            "	        [Suffix] [nchar](10) NULL" +
            "            ) ON [PRIMARY]" +
            "                ", con)
            ' The table has no key or unique constraint, so the same Prefix and Suffix pair can be
            ' stored more than once, and both columns accept NULL. A value longer than ten
            ' characters is rejected with a truncation error rather than cut short.
            DBcommand1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','217','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.4.0','217','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

End Class
