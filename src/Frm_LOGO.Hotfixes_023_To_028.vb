' Applies database schema upgrades for hotfix IDs 23 to 28. Each Execute_HF_ method runs a fixed
' series of ALTER TABLE and UPDATE statements on the shared connection con, with one statement per
' step. Every step opens con, runs its command and closes con. It then puts an HF_LOG insert into
' sql_Statement, holding the DB version, hotfix ID, sub ID and an Ok or Failure status, and calls
' Create_DB_Version. Each step has its own Try, so a failing step is recorded and the next step
' still runs. A backfill UPDATE must stay after the ALTER that adds its column.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    Public Sub Execute_HF_23()

        Try
            ' Any exception from here on, including a failed Open, lands in the Catch below.
            con.Open()
            ' The command text is a multi-line literal. The blank lines and indentation inside it
            ' are whitespace to SQL Server and do not change the statement, so the SQL can be
            ' reformatted freely inside the quotes.
            Dim sql_Command As New SqlCommand("
        
 Alter table Production_Transactions
Add Stock_Type nvarchar(50)
", con)


            ' If the column already exists, ALTER TABLE ADD throws. Running the upgrade again
            ' therefore logs Failure for columns that were added before.
            sql_Command.ExecuteNonQuery()
            ' The command runs without an explicit transaction, so its change is already in place
            ' before the log call. A later failure in Create_DB_Version does not undo it.
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture, which SQL Server reads
            ' the same way whatever the machine's date format.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','1','Ok')"
            ' If Create_DB_Version throws here, control moves to the Catch. The Catch replaces
            ' sql_Statement with a Failure row for the same sub ID even though the ALTER has
            ' already run.
            Create_DB_Version()
        Catch
            ' Close does nothing on a closed connection. Closing here lets the next step's Open
            ' succeed whether the failure came before or after Open.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','1','Failure')"
            ' This call sits outside any Try, so an exception from it leaves Execute_HF_23 at once
            ' and the later steps of this hotfix do not run.
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Barcode gets no default and no later UPDATE, so every Production_Transactions row
            ' that existed before holds NULL in it.
            Dim sql_Command As New SqlCommand("
        
 Alter table Production_Transactions
Add Barcode nvarchar(50)
", con)


            sql_Command.ExecuteNonQuery()
            con.Close()
            ' The Ok and Failure rows for one step differ only in Status and Entry_Date.
            ' DB_Version, HF_ID and HF_SUB_ID stay the same, so the rows for this step can be
            ' found by HF_ID 23 and HF_SUB_ID 2.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' nvarchar(50) holds up to 50 characters, so a type name such as 'Sales', at 5
            ' characters, fits with room for longer ones.
            Dim sql_Command As New SqlCommand("
        
 Alter table WholeSale_Details
Add Transaction_Type nvarchar(50)
", con)


            ' Step 4 reads the Transaction_Type column that this step adds. If this ALTER fails
            ' because WholeSale_Details is missing, step 4 fails as well. If it fails only because
            ' the column already exists, step 4 can still succeed.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','3','Failure')"
            Create_DB_Version()
        End Try

        ' This must come after the step that adds Transaction_Type. The null filter leaves rows
        ' that already have a type untouched, so it is safe to repeat. Every older wholesale row
        ' becomes 'Sales'.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        
Update WholeSale_Details
Set Transaction_Type= 'Sales' where Transaction_Type is null
", con)


            ' ExecuteNonQuery returns the number of rows changed, and that number is not checked.
            ' An UPDATE that finds no null rows, as on a rerun, still logs Ok.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','4','Failure')"
            Create_DB_Version()
        End Try

        ' numeric(18,2) keeps 2 decimals and up to 16 digits before the point. For example, 12.345
        ' is stored as 12.35.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        
 Alter table WholeSale_Details
Add Gold_Factor numeric(18,2)
", con)


            ' No step in this method fills Gold_Factor, so existing WholeSale_Details rows keep
            ' NULL. In SQL, arithmetic such as a price times Gold_Factor yields NULL on those
            ' rows.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','5','Failure')"
            Create_DB_Version()
        End Try

        ' This block and the next send the same ALTER. Whichever one runs after the column exists
        ' goes to the Catch and logs Failure.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        
        Alter table VELTENIX_Config
        Add Diamond_PO_COST_Inc_Type nvarchar(50)

", con)


            sql_Command.ExecuteNonQuery()
            con.Close()
            ' Worked case: on a database without the column, sub ID 6 logs Ok and sub ID 7 logs
            ' Failure. On a rerun both log Failure.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','6','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','6','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        
        Alter table VELTENIX_Config
        Add Diamond_PO_COST_Inc_Type nvarchar(50)

", con)


            sql_Command.ExecuteNonQuery()
            con.Close()
            ' Whatever sub ID 7 logs, step 8 runs next, because the Catch does not leave the
            ' method unless Create_DB_Version itself throws.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','7','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','7','Failure')"
            Create_DB_Version()
        End Try
        ' Only rows still null are set to 'Percentage', so a value already chosen in the settings
        ' is kept.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        
      Update VELTENIX_Config Set Diamond_PO_COST_Inc_Type ='Percentage' where Diamond_PO_COST_Inc_Type is null

", con)


            ' This needs Diamond_PO_COST_Inc_Type to exist, and either of sub IDs 6 and 7 can
            ' provide it. If the column is still missing, sub ID 8 is logged as Failure.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','8','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.0','23','8','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    Public Sub Execute_HF_24()
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table Setup_Prod_Description
        Add Gems_Inventory char(10)
 
", con)

            ' If Gems_Inventory already exists, this throws and sub ID 1 logs Failure. Step 2
            ' still runs and fills any nulls left from the earlier add.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','24','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            ' A Failure row for sub ID 1 can mean that the column already exists or that the table
            ' or connection was not available. HF_LOG does not record which.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','24','1','Failure')"
            Create_DB_Version()
        End Try
        ' Setting the numeric 0 into the char(10) column stores it as text: '0' followed by 9
        ' padding spaces. Later reads of this flag see the padded value.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
       Update Setup_Prod_Description
       Set Gems_Inventory =0 where Gems_Inventory is null
", con)

            ' Only NULL matches the filter. A row holding '1', '0' or even an empty string keeps
            ' its value.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','24','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','24','2','Failure')"
            Create_DB_Version()
        End Try
        ' Carat is added as char(10), so carat values are stored as text up to 10 characters long.
        Try
            ' This step runs even if both Gems_Inventory steps failed, because each step has its
            ' own Try.
            con.Open()
            Dim sql_Command As New SqlCommand("
      Alter Table  Production_Transactions
      Add Carat char(10)
", con)

            ' Carat has no default and no backfill step, so existing Production_Transactions rows
            ' hold NULL in it.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','24','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','24','3','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the HF_ID 25 steps on Z_Inventory. Neither new column gets a default, so existing rows
    ''' keep nulls in Stock_Type and Entry_Date.
    ''' </summary>
    Public Sub Execute_HF_25()
        Try
            con.Open()
            ' Z_Inventory.Stock_Type is nvarchar(50), the same type as the
            ' Production_Transactions.Stock_Type added under HF_ID 23. Values copied between the
            ' two therefore fit without truncation.
            Dim sql_Command As New SqlCommand("
        Alter Table Z_Inventory
        Add Stock_Type nvarchar(50)
 
", con)

            ' The two adds do not depend on each other. If Stock_Type already exists, this step
            ' logs Failure and the Entry_Date add below still runs.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','25','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','25','1','Failure')"
            Create_DB_Version()
        End Try
        ' Z_Inventory's own Entry_Date column is unrelated to HF_LOG.Entry_Date. It is left null
        ' for existing rows.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table Z_Inventory
        Add Entry_Date datetime
 
", con)

            ' A datetime column cannot hold the .NET value DateTime.MinValue, so a later write of
            ' that value to this Entry_Date fails.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','25','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','25','2','Failure')"
            Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Runs the HF_ID 26 steps. Each new VELTENIX_Config flag is added and then given a starting value
    ''' in the following step.
    ''' </summary>
    Public Sub Execute_HF_26()
        Try
            con.Open()
            ' Like every ADD step, this ALTER throws on a rerun once the column exists. That
            ' Failure row is expected, and step 2 still applies its starting value.
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Default_Supp_PO_Gold_Fund_Check char(10)
 
", con)

            ' When read into .NET, this char(10) flag arrives as a ten-character string. A string
            ' compare with "0" therefore fails unless the value is trimmed first.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','1','Failure')"
            Create_DB_Version()
        End Try
        ' The gold fund check starts as 0 for existing settings rows. The null filter keeps any
        ' value already saved.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
       Update VELTENIX_Config
        Set Default_Supp_PO_Gold_Fund_Check =0 where Default_Supp_PO_Gold_Fund_Check is null
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','2','Failure')"
            Create_DB_Version()
        End Try
        ' Steps 3 and 4 repeat the add-then-fill pattern for Return_Item_Print_Stock_Barcode and
        ' must keep that order. They run even if steps 1 and 2 failed.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Return_Item_Print_Stock_Barcode char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','3','Failure')"
            Create_DB_Version()
        End Try
        ' Return-item barcode printing starts as 1 for existing settings rows, unlike the other
        ' flags here, which start at 0.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
       Update VELTENIX_Config
        Set Return_Item_Print_Stock_Barcode =1 where Return_Item_Print_Stock_Barcode is null
 
", con)

            ' Every settings row that is still null here ends up as 1. A row already set to 0
            ' keeps 0, so a rerun does not turn the option back on.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','26','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the HF_ID 27 steps. They add Stock_Type14, 24, 18, 21, 22 and 9 to VELTENIX_Config as
    ''' char(10) with no default, so existing rows stay null. Each add fails on its own if that
    ''' column already exists.
    ''' </summary>
    Public Sub Execute_HF_27()
        ' The six adds run in the order shown, and each one opens and closes con on its own. A
        ' rerun after a partial run logs Failure for the columns that exist and Ok for those still
        ' missing.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Stock_Type14 char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','1','Failure')"
            Create_DB_Version()
        End Try
        ' Sub IDs follow run order but the column suffixes do not. Sub ID 1 is Stock_Type14, 2 is
        ' Stock_Type24, 3 is Stock_Type18, 4 is Stock_Type21, 5 is Stock_Type22 and 6 is
        ' Stock_Type9, so HF_LOG rows map to columns by this order.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Stock_Type24 char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Stock_Type18 char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Stock_Type21 char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Stock_Type22 char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','5','Failure')"
            Create_DB_Version()
        End Try
        ' No UPDATE follows any of the six adds, so nothing in this method relies on these columns
        ' already existing.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Stock_Type9 char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','6','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','27','6','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the HF_ID 28 steps: the column is added, then null rows are set to '0'.
    ''' </summary>
    Public Sub Execute_HF_28()
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
        Alter Table VELTENIX_Config
        Add Gems_PO_Disable_Discount char(10)
 
", con)

            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','28','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','28','1','Failure')"
            Create_DB_Version()
        End Try
        ' '0' is given as a string here and stored padded to 10 characters. The result matches the
        ' numeric 0 used for the other char(10) flags.
        Try
            con.Open()
            Dim sql_Command As New SqlCommand("
       Update VELTENIX_Config
        Set Gems_PO_Disable_Discount ='0' where Gems_PO_Disable_Discount is null
 
", con)

            ' If step 1 failed because Gems_PO_Disable_Discount already exists, this still runs
            ' and fills only the rows that are still NULL. If the column is missing, sub ID 2 is
            ' logged as Failure.
            sql_Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','28','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.6.4.1','28','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
End Class
