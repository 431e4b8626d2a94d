' Brings the database schema up to hotfix 80: it adds flag columns to VELTENIX_Config and
' profile_access_details, virtual cost columns to Purchase_Order_Details, Inventory,
' VELTENIX_Config and Z_Barcode, and serial port setting columns to Setup_Printers, then writes
' defaults into existing rows. Every step opens the shared con, runs one statement and closes it
' again. It then records its outcome by putting an HF_LOG insert into the shared sql_Statement
' field and calling Create_DB_Version. Fill steps need the add steps before them to have created
' their columns, so the blocks must keep their relative order.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


#Region "DB_Version_6.1.7.3"
    ''' <summary>
    ''' Runs each schema change for HF 80 in its own Try block, so a failed step is logged as
    ''' Failure and the later steps still run. Each added column is followed by a separate step that
    ''' fills its defaults. The routine throws only if con itself is Nothing, because con.Close in a
    ''' Catch would then fail too.
    ''' </summary>
    Sub Execute_HF_80()

        ' Every step below has the same shape: Open, one ExecuteNonQuery, Close, then the Ok row.
        ' An exception anywhere before the Ok row is sent jumps to the Catch, which writes a
        ' Failure row with the same HF_SUB_ID. In the normal case each step therefore yields one
        ' Ok row or one Failure row.
        Try
            ' Opening inside the Try means a connection failure is logged as this step's Failure
            ' instead of ending the routine.
            con.Open()
            ' SQL Server rejects ADD for a column that already exists. On a rerun this step logs
            ' Failure, but the following update still runs and fills any Null rows.
            Dim cmd_2 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table VELTENIX_Config
               Add Mobile_Mandatory char(10)
            
                ", con)
            ' For an ALTER statement ExecuteNonQuery returns -1 rather than a row count, and the
            ' value is discarded anyway, so success is judged only by the absence of an exception.
            cmd_2.ExecuteNonQuery()
            ' Close runs before the log call, so con is already closed when Create_DB_Version
            ' runs, and the next step's Open starts from a closed connection.
            con.Close()
            ' HF_ID '80' ties the log rows to this routine, and HF_SUB_ID identifies the step
            ' within it.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','1','Ok')"

            ' Create_DB_Version sits inside the Try, so if it throws, control passes to the Catch.
            ' The Catch replaces sql_Statement with the Failure text and calls Create_DB_Version
            ' again, so the step is logged as Failure even though its schema change already took
            ' effect.
            Create_DB_Version()
        Catch ex As Exception
            ' Closing here leaves the connection closed for the next step's Open even when the
            ' command failed after opening. Close on an already closed SqlConnection does nothing.
            con.Close()
            ' Entry_Date is built with the invariant culture, a literal T and a 24-hour HH, so the
            ' text has the same form on every machine locale and SQL Server parses it the same way
            ' under any session language. There are no fractional seconds, so rows written within
            ' the same second share an Entry_Date and cannot be ordered by that column alone.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','1','Failure')"
            ' This call is outside any Try, so an exception from it, or from the con.Close just
            ' above, leaves Execute_HF_80 at once and none of the remaining steps run.
            Create_DB_Version()
        End Try

        ' Step 2 depends on step 1 only through the column. If Mobile_Mandatory exists, whether
        ' added now or on an earlier run, the update succeeds. If it does not, the update fails
        ' with an invalid column name and only this step is logged as Failure.
        Try
            con.Open()
            ' This update runs as its own command after the ALTER. SQL Server resolves column
            ' names when a batch is compiled, so the new column could not be referenced in the
            ' same batch that adds it. The Is Null filter fills only rows that have no value yet,
            ' so a rerun never overwrites a setting already chosen.
            Dim cmd_2 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update VELTENIX_Config
               Set Mobile_Mandatory ='0' where Mobile_Mandatory is Null
            
                ", con)
            ' The affected row count is discarded, so an update that matches no rows still logs
            ' Ok, as on a rerun where every row already has a value or when the table is empty.
            cmd_2.ExecuteNonQuery()
            con.Close()
            ' Up to '12' the ids pair each add with its fill in run order, odd for the add and
            ' even for the fill: '1' adds Mobile_Mandatory and '2' fills it.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','2','Failure')"
            Create_DB_Version()
        End Try

        ' Steps 3 and 4 repeat the add and fill pattern for Invoice_Extra_Layout. On a rerun the
        ' add logs Failure because the column exists, while the fill logs Ok.
        Try
            con.Open()
            ' char(10) pads stored values with spaces, so '0' reads back through SqlClient as '0'
            ' followed by nine spaces. SQL comparisons ignore the trailing spaces, but .NET string
            ' comparisons do not.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table VELTENIX_Config
               Add Invoice_Extra_Layout char(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','3','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','3','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The column was added without a DEFAULT constraint, so this fill reaches only rows
            ' present when it runs. Rows inserted afterwards start Null unless the inserting
            ' statement supplies a value.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update VELTENIX_Config
               Set Invoice_Extra_Layout ='0' where Invoice_Extra_Layout is Null
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','4','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','4','Failure')"
            Create_DB_Version()
        End Try


        ' Steps 5 and 7 are independent adds on profile_access_details. If step 5 fails, step 7
        ' and both fills still run, so the two columns can end up in different states, and HF_LOG
        ' rows '5' to '8' are the record of which changes took effect.
        Try
            con.Open()
            ' These profile_access_details columns are defaulted to 'OFF' below, unlike the '0'
            ' used for the VELTENIX_Config columns.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table profile_access_details
               Add Gen_Block_Sales_Under_Cost char(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','5','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' 'OFF' is three characters, so char(10) stores it followed by seven spaces, and code
            ' reading it through SqlClient gets a ten-character string.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update profile_access_details
               Set Gen_Block_Sales_Under_Cost ='OFF' where  Gen_Block_Sales_Under_Cost is Null
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','6','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','6','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Gen_Override_Gold_Weight_Validation is a column of profile_access_details. The
            ' similarly named Gold_Weight_Validation in step 9 is a separate column on
            ' VELTENIX_Config with its own default, '0' rather than 'OFF'.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table profile_access_details
               Add Gen_Override_Gold_Weight_Validation char(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','7','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','7','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Rows holding any non-Null value, including an empty or all-space string, are left
            ' unchanged; only Null becomes 'OFF'.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update profile_access_details
               Set Gen_Override_Gold_Weight_Validation ='OFF' where Gen_Override_Gold_Weight_Validation is Null
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','8','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','8','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table VELTENIX_Config
               Add Gold_Weight_Validation char(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','9','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','9','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update VELTENIX_Config
               Set Gold_Weight_Validation ='0' where Gold_Weight_Validation is Null
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','10','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','10','Failure')"
            Create_DB_Version()
        End Try
        ' Diamond_PO_Virtual_Cost is a char(10) flag that step 12 defaults to '0'. Its companion
        ' Diamond_PO_Virtual_Cost_Percentage, added in step 16, is numeric(18,2) instead.
        Try
            con.Open()
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table VELTENIX_Config
               Add Diamond_PO_Virtual_Cost char(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','11','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','11','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update VELTENIX_Config
               Set Diamond_PO_Virtual_Cost ='0' where Diamond_PO_Virtual_Cost is Null
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','12','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','12','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' numeric(18,2) keeps two decimals, and SQL Server rounds on store, for example 12.345
            ' becomes 12.35. This column and the percentage column after it get no default, so
            ' existing Purchase_Order_Details rows keep Null.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Purchase_Order_Details
               Add Virtual_Cost_Price numeric(18,2)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            ' This step logs HF_SUB_ID '21' and the next one logs '26', although both run before
            ' the steps logged '13' to '20'. Across the routine the ids 1 to 26 are each used
            ' once, so sorting HF_LOG by HF_SUB_ID does not give run order. A new step needs an id
            ' not yet used, such as 27.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','21','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','21','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Virtual_Cost_Perecentage is spelled this way here, in the Inventory add and in the
            ' Inventory update at step 15, so the spelling must match wherever the column is
            ' referenced.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Purchase_Order_Details
               Add Virtual_Cost_Perecentage numeric(18,2)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','26','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','26','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Steps 13 and 14 give Inventory the same pair of numeric(18,2) columns that steps 21
            ' and 26 gave Purchase_Order_Details. Step 15 then fills both in one statement, while
            ' each config fill sets only one column.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
              Alter Table Inventory
               Add Virtual_Cost_Price numeric(18,2)
                       
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','13','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','13','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
              Alter Table Inventory
               Add Virtual_Cost_Perecentage numeric(18,2)
                       
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','14','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','14','Failure')"
            Create_DB_Version()
        End Try


        ' For existing stock, the virtual cost starts equal to the real cost with a zero
        ' percentage. For example, a row with T_Total_Cost 1250.00 gets Virtual_Cost_Price 1250.00
        ' and Virtual_Cost_Perecentage 0. Rows whose Inventory_Type is 'Purchase Order' are
        ' skipped, and so are rows where Inventory_Type is Null, because <> against Null is never
        ' true. If either Inventory add failed, this whole update fails and only this step is
        ' logged as Failure.
        Try
            con.Open()
            ' Virtual_Cost_Price receives T_Total_Cost converted to numeric(18,2). If the cost has
            ' more than two decimals, it is rounded. A cost of 10^16 or more cannot fit, so the
            ' statement ends with an error, no row is changed and step 15 logs Failure.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update Inventory
               Set Virtual_Cost_Price = T_Total_Cost, Virtual_Cost_Perecentage ='0' Where Virtual_Cost_Price is Null and Inventory_Type <> 'Purchase Order'
                       
                ", con)
            ' A row whose T_Total_Cost is Null gets a Null Virtual_Cost_Price but a 0.00
            ' percentage. Because its price stays Null, it is matched again on every rerun.
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','15','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','15','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Step 16 stores the percentage as numeric(18,2), so it holds values such as 12.50
            ' with two decimals, up to 9999999999999999.99.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table VELTENIX_Config
               Add Diamond_PO_Virtual_Cost_Percentage numeric(18,2)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','16','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','16','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The '0' text is implicitly converted to the numeric(18,2) column type.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
             Update VELTENIX_Config
               Set Diamond_PO_Virtual_Cost_Percentage ='0' where Diamond_PO_Virtual_Cost_Percentage is Null
            
                ", con)
            ' A config row that is still Null gets 0.00. On a rerun where step 16 logged Failure
            ' because the column exists, this step still runs and logs Ok.
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','17','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','17','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' No default step follows this add, so existing Z_Barcode rows keep Null in
            ' Virtual_Cost_Price.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Z_Barcode
               Add Virtual_Cost_Price numeric(18,2)
            
                ", con)
            ' Z_Barcode receives only Virtual_Cost_Price, without the Virtual_Cost_Perecentage
            ' column that Inventory and Purchase_Order_Details get.
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','18','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','18','Failure')"
            Create_DB_Version()
        End Try
        ' Steps 19, 20, 22, 23 and 24 each add one nvarchar(10) column to Setup_Printers in
        ' separate blocks, so any subset of them can succeed. Ten characters is enough for every
        ' default written in step 25.
        Try
            con.Open()
            ' The serial settings are stored as text, not numbers, so each default below is
            ' written as a string.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Setup_Printers
               Add BaudRate nvarchar(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','19','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','19','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' DataBits is text as well, so code reading it after step 25 gets the string '8', not
            ' the number 8.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Setup_Printers
               Add DataBits nvarchar(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','20','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','20','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Parity logs HF_SUB_ID '22' after '20'; '21' is already used by the
            ' Purchase_Order_Details add above.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Setup_Printers
               Add Parity nvarchar(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','22','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','22','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Setup_Printers
               Add StopBits nvarchar(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','23','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','23','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Handshake is the last of the five columns that the step 25 update names. If this add
            ' fails because Setup_Printers does not exist, that update fails too.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Alter Table Setup_Printers
               Add Handshake nvarchar(10)
            
                ", con)
            cmd_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','24','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','24','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The defaults are 9600 baud, 8 data bits, no parity, one stop bit and no handshake.
            ' The Parity, StopBits and Handshake values are spelled like the member names of the
            ' System.IO.Ports enums. Only BaudRate is tested for Null, so a row that already has a
            ' BaudRate keeps any Null in the other four columns. The update needs all five adds
            ' above to have succeeded, otherwise it fails as a whole and is logged as Failure.
            Dim cmd_5 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
               Update Setup_Printers set BaudRate='9600', DataBits='8',Parity='None',StopBits='One',Handshake='None'
             Where BaudRate is Null            
                ", con)
            ' A column that already existed from an earlier run does not stop this update; its
            ' value is overwritten in rows where BaudRate is Null. For example, a row with
            ' DataBits '7' and BaudRate Null ends with DataBits '8'.
            cmd_5.ExecuteNonQuery()
            con.Close()
            ' '25' is the last log row written. When this step ends without an exception escaping
            ' its Catch, the sub returns with con closed.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','25','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','80','25','Failure')"
            Create_DB_Version()
        End Try


    End Sub

#End Region

End Class
