' Applies numbered schema and data changes to the SQL Server database through the shared
' connection con, and records the outcome of each step as an HF_LOG insert. Every step has the
' same shape: open con, run one statement with ExecuteNonQuery, close con, then put the HF_LOG
' insert text into the shared sql_Statement field and call Create_DB_Version. Status is 'Ok' from
' the Try or 'Failure' from the Catch. Each step has its own Try, so a failed step is logged and
' the next one still runs. Where a column is added, a separate later step fills its nulls, and
' that update names the new column, so it must come after the add. HF_ID names the method and
' HF_SUB_ID the step's position within it.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds Sell_Stone_Per_Piece to Inventory_Stone_Details and then fills it, logged as HF_ID 81
    ''' with sub IDs 1 and 2.
    ''' </summary>
    Public Sub Execute_HF_81()
        ' The Catch has no exception filter, so any error in this block is handled the same way.
        ' That includes a failed Open, a SQL error, or an error from the Ok logging call. Only the
        ' word 'Failure' is kept, not the exception details.
        Try
            ' Open throws if con is already open, so each step relies on con being closed when its
            ' Try starts. Closing in both the Try and the Catch keeps that true for the next step.
            con.Open()
            ' On a database that already has this column, SQL Server rejects the ADD with an
            ' error. The step is then logged as 'Failure', while the fill below still runs and can
            ' log 'Ok'.
            Dim cmd5 As New SqlCommand("
               Alter Table Inventory_Stone_Details
               Add Sell_Stone_Per_Piece char(10)
            
                ", con)
            ' ExecuteNonQuery's affected-row count is discarded, so a statement that changes no
            ' rows still counts as success.
            cmd5.ExecuteNonQuery()
            ' Closing before the logging call means the logging call starts with con closed,
            ' whatever it does with the connection itself.
            con.Close()
            ' The timestamp uses InvariantCulture, so the date separators and digits do not change
            ' with the machine's regional settings. The T in the format string is not a format
            ' specifier, so it is copied literally between date and time. Every log row in this
            ' file writes the same DB_Version literal.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','81','1','Ok')"
            ' Create_DB_Version takes no arguments, so the log text reaches it only through
            ' sql_Statement. The assignment must therefore come directly before the call.
            Create_DB_Version()
        Catch
            ' Closing a SqlConnection that is already closed does not throw, so this is harmless
            ' when Open was the call that failed.
            con.Close()
            ' If the command succeeded but the Ok logging call threw, execution lands here. The
            ' same sub ID is then logged a second time as 'Failure'.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','81','1','Failure')"
            ' An exception thrown by this call inside the Catch is not handled here. It leaves the
            ' method, and the remaining steps do not run.
            Create_DB_Version()
        End Try
        ' This fill is a separate command, not part of the ALTER text. SQL Server compiles a whole
        ' batch before running it, so an UPDATE naming a column added in the same batch would fail
        ' to compile.
        Try
            con.Open()
            ' Only null values are replaced, so running this again keeps any values already
            ' stored. Right after the column is added, every existing row is null and receives
            ' '0'. Because char(10) is fixed length, the stored value is '0' followed by trailing
            ' spaces.
            Dim cmd5 As New SqlCommand("
              Update Inventory_Stone_Details
               Set Sell_Stone_Per_Piece ='0'  where Sell_Stone_Per_Piece is null
            
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','81','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','81','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub


    ''' <summary>
    ''' Renames one payment type value in Expense_Payment_Details, logged as HF_ID 82 with a single
    ''' sub ID of 1.
    ''' </summary>
    Public Sub Execute_HF_82()
        Try
            con.Open()
            ' Rows whose Payment_Type is 'Expense' become 'Cash'. A second run matches no rows and
            ' is still logged as 'Ok'.
            Dim cmd5 As New SqlCommand("
               Update Expense_Payment_Details
                Set  Payment_Type = 'Cash' Where  Payment_Type='Expense'
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','82','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','82','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub


    ''' <summary>
    ''' Adds a run of char(10) columns to Profile_Access_Details and fills each with 'ON', changes
    ''' one column in Inventory_Audit_Log, and adds and fills columns in VELTENIX_Config and Z_MO.
    ''' All of it is logged as HF_ID 83, sub IDs 1 to 22.
    ''' </summary>
    Public Sub Execute_HF_83()
        Try
            ' Sub IDs count steps in order, so an add and its fill are not tied to odd or even
            ' numbers. For example, sub 11 is a column change with no fill, which shifts the add
            ' of Op_Appraisal to 12 and its fill to 13.
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table Profile_Access_Details
               Add Gen_Check_Status_Main_Screen char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','1','Failure')"
            Create_DB_Version()
        End Try
        ' Existing Profile_Access_Details rows get 'ON' for the new column. Rows that already hold
        ' a value, including 'OFF' or any other text, are left as they are.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update Profile_Access_Details
               Set Gen_Check_Status_Main_Screen ='ON' Where Gen_Check_Status_Main_Screen is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','2','Failure')"
            Create_DB_Version()
        End Try
        ' Same add-then-fill pair as Gen_Check_Status_Main_Screen, for Op_Repairs as sub IDs 3 and
        ' 4.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table Profile_Access_Details
               Add Op_Repairs char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','3','Failure')"
            Create_DB_Version()
        End Try
        ' Fills Op_Repairs with 'ON' only where it is null. This step is logged as sub ID 4
        ' whatever happened to the add in sub ID 3.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update Profile_Access_Details
               Set Op_Repairs ='ON' Where Op_Repairs is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','4','Failure')"
            Create_DB_Version()
        End Try
        ' Adds Op_Remodel as sub ID 5; its 'ON' fill follows as sub ID 6.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table Profile_Access_Details
               Add Op_Remodel char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','5','Failure')"
            Create_DB_Version()
        End Try
        ' If the add in sub ID 5 failed because the column did not get created, this UPDATE fails
        ' too. Both are then logged as 'Failure'.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update Profile_Access_Details
               Set Op_Remodel ='ON' Where Op_Remodel is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','6','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','6','Failure')"
            Create_DB_Version()
        End Try
        ' Adds Op_Gold_Purchase as sub ID 7; its 'ON' fill follows as sub ID 8.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table Profile_Access_Details
               Add Op_Gold_Purchase char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','7','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','7','Failure')"
            Create_DB_Version()
        End Try
        ' Fills Op_Gold_Purchase with 'ON' where it is null, logged as sub ID 8.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update Profile_Access_Details
               Set Op_Gold_Purchase ='ON' Where Op_Gold_Purchase is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','8','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','8','Failure')"
            Create_DB_Version()
        End Try
        ' Adds Op_Website as sub ID 9; its 'ON' fill follows as sub ID 10.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table Profile_Access_Details
               Add Op_Website char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','9','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','9','Failure')"
            Create_DB_Version()
        End Try
        ' Fills Op_Website with 'ON' where it is null, logged as sub ID 10.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update Profile_Access_Details
               Set Op_Website ='ON' Where Op_Website is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','10','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','10','Failure')"
            Create_DB_Version()
        End Try
        ' This changes an existing column instead of adding one, so it has no fill step. Repeating
        ' it with the same type and length succeeds, so a rerun logs 'Ok' again rather than
        ' 'Failure'.
        Try
            con.Open()
            ' ALTER COLUMN rewrites Client as nvarchar(300). SQL Server raises an error and the
            ' step is logged 'Failure' if existing data cannot be converted or would be cut short.
            Dim cmd5 As New SqlCommand("
              Alter Table Inventory_Audit_Log
              Alter Column Client nvarchar(300)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','11','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','11','Failure')"
            Create_DB_Version()
        End Try
        ' Adds Op_Appraisal as sub ID 12, after the column change took sub ID 11.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table Profile_Access_Details
               Add Op_Appraisal char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','12','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','12','Failure')"
            Create_DB_Version()
        End Try
        ' Fills Op_Appraisal with 'ON' where it is null, logged as sub ID 13.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update Profile_Access_Details
               Set Op_Appraisal ='ON' Where Op_Appraisal is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','13','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','13','Failure')"
            Create_DB_Version()
        End Try
        ' Service-level settings go into VELTENIX_Config. The fill below covers every existing row of
        ' that table.
        Try
            ' Production_SLA is char(10) and is filled with '0' in sub ID 15. The later SLA
            ' columns follow the same add-then-fill order.
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table VELTENIX_Config
               Add Production_SLA char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','14','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','14','Failure')"
            Create_DB_Version()
        End Try
        ' Sets Production_SLA to '0' where it is null. The value is stored as text, not a number.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update VELTENIX_Config
               Set Production_SLA = '0' Where Production_SLA is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','15','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','15','Failure')"
            Create_DB_Version()
        End Try
        ' Adds Repairs_SLA as sub ID 16; its '0' fill follows as sub ID 17.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table VELTENIX_Config
               Add Repairs_SLA char(10)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','16','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','16','Failure')"
            Create_DB_Version()
        End Try
        ' Fills Repairs_SLA with '0' where it is null, logged as sub ID 17.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update VELTENIX_Config
               Set Repairs_SLA = '0' Where Repairs_SLA is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','17','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','17','Failure')"
            Create_DB_Version()
        End Try
        ' SLA_Type is nvarchar(50) rather than char(10), so its text fill below is stored without
        ' padding to a fixed length.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table VELTENIX_Config
               Add SLA_Type nvarchar(50)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','18','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','18','Failure')"
            Create_DB_Version()
        End Try
        ' The fill text 'Days Before Expiry Date' has 23 characters, which fits within
        ' nvarchar(50). A longer default would make this UPDATE fail and log 'Failure' for sub ID
        ' 19.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update VELTENIX_Config
               Set SLA_Type = 'Days Before Expiry Date' Where SLA_Type is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','19','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','19','Failure')"
            Create_DB_Version()
        End Try
        ' Adds Delivery_Date to Z_MO as nvarchar(50), with no fill step. Existing rows keep null
        ' in this column, and the next VELTENIX_Config add takes sub ID 21.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
               Alter Table Z_MO
                Add Delivery_Date Nvarchar(50)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','20','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','20','Failure')"
            Create_DB_Version()
        End Try
        ' Override_Selling_Price_Per_Gram is text, not a numeric type, so it is filled below with
        ' the string '0'.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                 Alter Table VELTENIX_Config
               Add Override_Selling_Price_Per_Gram nvarchar(50)
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','21','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','21','Failure')"
            Create_DB_Version()
        End Try
        ' Last step of the method: sets Override_Selling_Price_Per_Gram to '0' where it is null,
        ' logged as sub ID 22.
        Try
            con.Open()
            Dim cmd5 As New SqlCommand("
                Update VELTENIX_Config
               Set Override_Selling_Price_Per_Gram = '0' Where Override_Selling_Price_Per_Gram is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            ' After this log call the method returns with con closed, unless this call or its
            ' Failure counterpart threw.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','22','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.5.0','83','22','Failure')"
            Create_DB_Version()
        End Try

    End Sub


End Class
