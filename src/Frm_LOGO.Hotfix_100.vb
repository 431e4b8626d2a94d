' Adds columns to five tables (VELTENIX_Config, Supplier_Purchases, Client_Payment_Details,
' Order_Details, Setup_Prod_Description) and gives the existing rows a starting value in each one.
' Every step's outcome is recorded in HF_LOG under HF_ID 100 and DB_Version 5.10.1.0.
' Execute_HF_100 runs the steps in a fixed order on the shared connection con. Each step opens
' con, runs one statement and closes it, then puts an HF_LOG Insert into the shared sql_Statement
' variable and calls Create_DB_Version. Each Alter runs before the Update that fills or reads its
' column, and Order_Details is the one table where two Alters share a single Update. The SUB ID
' written for each step labels that step but does not follow the order in which the steps run.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hotfix
    ''' </summary>
    Sub Execute_HF_100()
        ' Each step runs in its own Try, so a failing step is logged as 'Failure' in HF_LOG and
        ' the steps after it still run. On a second run, every Alter Table step fails because the
        ' column already exists. The matching Update step still runs and fills only the rows that
        ' are still Null.
        Try

            ' The same shared connection is opened and closed in every step. It must be closed
            ' again before the next step, because calling Open on a connection that is already
            ' open throws.
            con.Open()
            ' SUB ID 1 adds the column that SUB ID 2 fills with an empty string. The bare Catch
            ' below has no exception type, so it handles any exception the way it handles a
            ' duplicate-column error.
            Dim cmd As New SqlCommand("
           Alter Table VELTENIX_Config
           Add Default_Production_Description nvarchar(50)
                ", con)
            ' Alter Table Add with no default leaves Null in every existing row. Each Add is
            ' therefore followed by an Update that fills those Nulls.
            cmd.ExecuteNonQuery()
            con.Close()
            ' The status row text is assigned to sql_Statement before Create_DB_Version is called.
            ' Keep that order for every 'Ok' and 'Failure' entry.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','1','Ok')"
            ' Create_DB_Version is called inside the Try. If it throws after the Alter has run,
            ' the Catch still runs and prepares a 'Failure' row for this same SUB ID, so the log
            ' can show Failure for a column that was in fact added.
            Create_DB_Version()
        Catch
            ' ExecuteNonQuery may have thrown while the connection was open, so it is closed here.
            ' Calling Close on a connection that is already closed does not throw, so this is also
            ' fine when Open itself failed.
            con.Close()
            ' InvariantCulture keeps ':' as the time separator and uses the Gregorian calendar
            ' whatever the machine's culture is. HH is a 24-hour clock, so 2:05:09 in the
            ' afternoon is written as T14:05:09 after the date part.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','1','Failure')"
            ' This call sits outside any Try. If it throws here, the exception leaves
            ' Execute_HF_100 and none of the later steps run.
            Create_DB_Version()
        End Try


        ' Each Try declares its own cmd, scoped to that block. The name can therefore be reused in
        ' every step without clashing with the command from the step before.
        Try

            con.Open()
            ' The empty string is the starting value for Default_Production_Description, so
            ' existing rows read back as an empty string rather than as DBNull.
            Dim cmd As New SqlCommand("
           
             Update VELTENIX_Config
           Set Default_Production_Description = '' where Default_Production_Description is Null  ;
            
                ", con)
            ' The row count that ExecuteNonQuery returns is ignored. 'Ok' only means no exception
            ' was raised, so a rerun that matches 0 Null rows is still logged as Ok.
            cmd.ExecuteNonQuery()
            con.Close()
            ' Every value in this Insert, HF_ID and HF_SUB_ID included, is written as a quoted
            ' literal. Only Entry_Date changes from run to run; the other four values are fixed
            ' for this step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','2','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' In char(10), a value such as '0' is stored padded with trailing spaces to 10
            ' characters. SQL comparisons ignore the padding, but the string read back into .NET
            ' includes the spaces.
            Dim cmd As New SqlCommand("
           Alter Table VELTENIX_Config
           Add Transfer_Branch_Auto_Add char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','3','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Existing rows get '0' in Transfer_Branch_Auto_Add, the same starting value used for
            ' most of the char(10) settings added here.
            Dim cmd As New SqlCommand("
           
             Update VELTENIX_Config
           Set Transfer_Branch_Auto_Add = '0' where Transfer_Branch_Auto_Add is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','4','Failure')"
            Create_DB_Version()
        End Try


        ' The steps logged as SUB IDs 24 to 27 run here, between SUB IDs 4 and 5. Sorting HF_LOG
        ' by HF_SUB_ID therefore does not show the order in which the steps ran.
        Try

            con.Open()
            Dim cmd As New SqlCommand("
           Alter Table VELTENIX_Config
           Add Production_IN_OUT_Auto_Print_Slip char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','24','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','24','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' This setting starts at '1' for existing rows, unlike the '0' given to the other
            ' char(10) settings. Because of the char(10) padding, it reads back into .NET as "1"
            ' followed by nine spaces, ten characters long.
            Dim cmd As New SqlCommand("
           
             Update VELTENIX_Config
           Set Production_IN_OUT_Auto_Print_Slip = '1' where Production_IN_OUT_Auto_Print_Slip is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','25','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','25','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd As New SqlCommand("
           Alter Table VELTENIX_Config
           Add Production_IN_OUT_Enable_Transfer_Between_Suppliers char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','26','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','26','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' If SUB ID 26 failed because the column could not be added, this Update fails on the
            ' unknown column and is logged as Failure under SUB ID 27.
            Dim cmd As New SqlCommand("
           
             Update VELTENIX_Config
           Set Production_IN_OUT_Enable_Transfer_Between_Suppliers = '0' where Production_IN_OUT_Enable_Transfer_Between_Suppliers is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','27','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','27','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' The percentage is stored as text, so the default written below is the string '0',
            ' not a number.
            Dim cmd As New SqlCommand("
           Alter Table Supplier_Purchases
           Add Loss_Percentage nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','5','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Only rows that have no Loss_Percentage yet get '0', so a percentage already stored
            ' by an earlier run or by users is kept.
            Dim cmd As New SqlCommand("
           
             Update Supplier_Purchases
           Set Loss_Percentage = '0' where Loss_Percentage is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','6','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','6','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            ' numeric(18,2) allows 16 digits before the decimal point and 2 after it, so the
            ' largest value it can hold is 9999999999999999.99.
            Dim cmd As New SqlCommand("
           Alter Table Supplier_Purchases
           Add Gold_Amount_After_Loss Numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','7','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','7','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' This step depends on the column added in the step above. If that Alter failed for a
            ' reason other than the column already existing, this Update fails too and is logged
            ' separately.
            Dim cmd As New SqlCommand("
           
             Update Supplier_Purchases
           Set Gold_Amount_After_Loss = Gold_Amount where Gold_Amount_After_Loss is Null  ;
            
                ", con)
            ' Each row's Gold_Amount_After_Loss starts equal to its own Gold_Amount, for example
            ' 12.50 becomes 12.50. A row whose Gold_Amount is Null stays Null and is matched again
            ' on the next run. A value with more than two decimals is rounded to two places when
            ' it is converted to numeric(18,2), and a value too large for that type stops the
            ' whole Update, which is then logged as Failure.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','8','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','8','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd As New SqlCommand("
           Alter Table VELTENIX_Config
           Add Client_RV_995_Purity_Downlift_Value char(10)
                ", con)
            ' This setting is stored as char(10) text, so its default of '0' is compared as a
            ' padded string, not as a number.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','9','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','9','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd As New SqlCommand("
           
             Update VELTENIX_Config
           Set Client_RV_995_Purity_Downlift_Value = '0' where Client_RV_995_Purity_Downlift_Value is Null  ;
            
                ", con)
            ' The '0' is stored as '0' followed by nine spaces, so code that compares it with a
            ' number or with "0" in .NET has to trim it first.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','10','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','10','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' G_Amount is added with no default, so existing payment rows hold Null until SUB ID
            ' 12 copies Amount_Gold into them.
            Dim cmd As New SqlCommand("
           Alter Table Client_Payment_Details
           Add G_Amount numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','11','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','11','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Rows where Amount_Gold is itself Null keep a Null G_Amount. Because the Where clause
            ' still matches them, a later run tries them again.
            Dim cmd As New SqlCommand("
           
             Update Client_Payment_Details
           Set G_Amount = Amount_Gold  where G_Amount is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','12','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','12','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd As New SqlCommand("
           Alter Table Client_Payment_Details
           Add Stock_Type nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','13','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','13','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' '995' is stored as text in an nvarchar(50) column, so it is compared as a string and
            ' not as a number.
            Dim cmd As New SqlCommand("
           
             Update Client_Payment_Details
           Set Stock_Type = '995'  where Stock_Type is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','14','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','14','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' G_Amount_Deducted is added with the same numeric(18,2) type as G_Amount, so a value
            ' copied from the same source fits both columns alike.
            Dim cmd As New SqlCommand("
           Alter Table Client_Payment_Details
           Add G_Amount_Deducted numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','15','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','15','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Both new payment columns are filled from Amount_Gold, so after SUB IDs 12 and 16 a
            ' row with Amount_Gold 3.75 has G_Amount 3.75 and G_Amount_Deducted 3.75. This holds
            ' only for rows that were still Null when each Update ran.
            Dim cmd As New SqlCommand("
           
             Update Client_Payment_Details
           Set G_Amount_Deducted = Amount_Gold  where G_Amount_Deducted is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','16','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','16','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' The per-gram labor setting for gold sales starts at '0' for existing configurations.
            Dim cmd As New SqlCommand("
           Alter Table VELTENIX_Config
           Add Sales_Gold_Set_Labor_Per_Gram char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','17','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','17','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' The '0' default for Sales_Gold_Set_Labor_Per_Gram goes only to configuration rows
            ' that are still Null, so a value already set is kept.
            Dim cmd As New SqlCommand("
           
             Update VELTENIX_Config
           Set Sales_Gold_Set_Labor_Per_Gram = '0' where Sales_Gold_Set_Labor_Per_Gram is Null  ;
            
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','18','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','18','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Labor_Cost_Price is the column that SUB ID 21 uses to pick its rows. If this Alter
            ' fails for any reason other than the column already existing, SUB ID 21 fails as
            ' well.
            Dim cmd As New SqlCommand("
           Alter Table Order_Details
           Add Labor_Cost_Price numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','19','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','19','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Labor_Selling_Price has no Update of its own; it gets its starting value only
            ' through SUB ID 21.
            Dim cmd As New SqlCommand("
           Alter Table Order_Details
           Add Labor_Selling_Price numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','20','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','20','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Only rows whose Labor_Cost_Price is Null are touched, and both labor prices are set
            ' to '0' together. A row that already has a Labor_Cost_Price keeps its
            ' Labor_Selling_Price as it is, including a Null one. This Update needs both Alter
            ' steps above to have added their columns.
            Dim cmd As New SqlCommand("
          Update Order_Details set Labor_Selling_Price ='0', Labor_Cost_Price='0' where Labor_Cost_Price is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','21','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','21','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' Out_As_Piece is added to Setup_Prod_Description as char(10), so it follows the same
            ' padding rule as the char(10) settings in VELTENIX_Config.
            Dim cmd As New SqlCommand("
           Alter Table Setup_Prod_Description
           Add Out_As_Piece char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','22','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','22','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            ' This is the last step. Existing rows get '0' in Out_As_Piece; a row already set to
            ' another value is not matched by the Where clause.
            Dim cmd As New SqlCommand("
          Update Setup_Prod_Description set Out_As_Piece ='0' where Out_As_Piece is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','23','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            ' As in every step, the Failure row keeps only the status and drops the exception
            ' text, so the cause of a failure cannot be found in HF_LOG.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.1.0','100','23','Failure')"
            Create_DB_Version()
        End Try


    End Sub

End Class
