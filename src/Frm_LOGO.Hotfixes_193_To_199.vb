' Applies database hotfixes 193 through 199 to a SQL Server database as a series of separate
' schema and data steps, each run over the shared con connection and recorded in HF_LOG. Every
' step follows one pattern: open con, run one SqlCommand, close con, then put an HF_LOG insert
' into the shared sql_Statement field and call Create_DB_Version. That insert carries the hotfix
' ID, a sub-step number and either 'Ok' or 'FAILURE'. Each step has its own Try block, so an
' exception in one step is logged as FAILURE and the method goes on to the next step instead of
' stopping. Wherever a step backfills a new column, an earlier step of the same hotfix adds that
' column.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ServiceProcess
Imports RestSharp
Imports Newtonsoft.Json


Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Hotfix 193 has eight logged sub-steps, numbered 1 to 8 in HF_SUB_ID. Each pair of steps adds
    ''' a column and then fills it, on Order_Details, VELTENIX_APP_CONFIG, Order_Return_Details and
    ''' Supplier_Purchases. On a second run the ALTER steps fail because the columns already exist
    ''' and are logged as FAILURE. The UPDATE steps still run, because each one is a separate Try.
    ''' </summary>
    Sub Execute_HF_193()
        Try
            con.Open()
            ' The ALTER runs as its own command, apart from the UPDATE that uses the new column. A
            ' single batch holding both would not compile against a column that does not exist
            ' yet.
            Dim cmd As New SqlCommand(" 
                Alter Table Order_Details
                Add Carat_R numeric(18,2);
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            ' On failure the same row is built with Status 'FAILURE' instead of 'Ok'. The
            ' exception itself is caught but not recorded anywhere, so HF_LOG shows only which
            ' step failed, not why.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Copies Weight_Diamond_A into the new Carat_R column. Rows whose Qty_r is '-1' are
            ' skipped and keep a NULL Carat_R. Rows whose Qty_r is NULL are also skipped, because
            ' NULL <> '-1' evaluates to unknown rather than true. The Carat_R is null condition
            ' limits a rerun to rows that have not been filled yet.
            Dim cmd As New SqlCommand(" 
                Update Order_Details
                Set Carat_R =Weight_Diamond_A
                where  Qty_r<> '-1' and Carat_R is null
                              ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','2','FAILURE')"
            Call Create_DB_Version()
        End Try

        ' Sub-step 3 adds Loyalty_Points to VELTENIX_APP_CONFIG as char(10). Being fixed-length,
        ' any value stored there is padded with trailing spaces to ten characters.
        Try
            con.Open()
            Dim cmd As New SqlCommand(" 
                 Alter Table VELTENIX_APP_CONFIG
                Add Loyalty_Points char(10);
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','3','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sets every NULL Loyalty_Points to '0'. In the char(10) column this is stored as '0'
            ' followed by nine spaces. Rows that already hold a value are left as they are.
            Dim cmd As New SqlCommand(" 
                 Update  VELTENIX_APP_CONFIG
                set Loyalty_Points ='0'
                where Loyalty_Points is null 
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','4','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sub-step 5 adds Returned_Carat as numeric(18,2), so it holds up to 16 digits before
            ' the decimal point and exactly 2 after.
            Dim cmd As New SqlCommand(" 
                Alter Table Order_Return_Details
                Add Returned_Carat numeric(18,2);
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','5','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The string '0' is converted implicitly to the numeric value 0.00 for Returned_Carat.
            ' Only rows still NULL are touched, so values written after the column was added are
            ' kept.
            Dim cmd As New SqlCommand(" 
                 Update  Order_Return_Details
                set Returned_Carat ='0'
                where Returned_Carat is null 
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','6','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Both new Supplier_Purchases columns are added in one ALTER statement. If either
            ' column already exists the whole statement fails, neither column is added, and
            ' sub-step 7 is logged as FAILURE.
            Dim cmd As New SqlCommand(" 
                 Alter Table Supplier_Purchases
                Add Due_Date datetime,
                    Due_Date_Flag char(10);
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','7','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','7','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Existing purchases get the current server time as Due_Date and '0' as Due_Date_Flag.
            ' The filter tests only Due_Date_Flag, so a row with a NULL flag gets its Due_Date
            ' overwritten even if it already had one. Once the flag is set, later runs skip the
            ' row.
            Dim cmd As New SqlCommand(" 
                 Update  Supplier_Purchases
                set Due_Date =SYSDATETIME(),Due_Date_Flag='0'
                where Due_Date_Flag is null 
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','8','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','193','8','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick



    End Sub

    ''' <summary>
    ''' Hotfix 194 has three sub-steps. It adds a permission-style column to Profile_Access_Details,
    ''' defaults that column to 'OFF', and widens Z_Clients.Name to nvarchar(max).
    ''' </summary>
    Sub Execute_HF_194()
        Try
            con.Open()
            Dim cmd As New SqlCommand(" 
               Alter Table Profile_Access_Details
               Add Gen_Search_All_Warehouses char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194','1','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Gives existing profiles the value 'OFF' wherever Gen_Search_All_Warehouses is NULL.
            ' Profiles that already have a value keep it.
            Dim cmd As New SqlCommand(" 
              Update Profile_Access_Details
               Set Gen_Search_All_Warehouses ='OFF' where Gen_Search_All_Warehouses is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194','2','FAILURE')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Changes the type of Z_Clients.Name to nvarchar(max) in place. Existing values are
            ' kept as long as they convert to the new type.
            Dim cmd As New SqlCommand(" 
            Alter Table Z_Clients
             Alter Column Name nvarchar(max)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','194','3','FAILURE')"
            Call Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Hotfix 195 has a single sub-step. It adds G_Tagged_Weight_Gold to Z_Inventory as text,
    ''' nvarchar(50), not as a numeric column.
    ''' </summary>
    Sub Execute_HF_195()

        Try
            con.Open()
            Dim cmd As New SqlCommand(" 
               Alter Table Z_Inventory
               Add G_Tagged_Weight_Gold nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','195','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','195','1','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Hotfix 196 has five sub-steps. It creates Loyalty_History, adds two cost columns to
    ''' Inventory and fills them, adds three columns to Z_Item_Details_Sheet, and adds Collection to
    ''' Z_Certificate.
    ''' </summary>
    Sub Execute_HF_196()

        Try
            con.Open()
            ' Loyalty_History gets an ID column that starts at 1 and counts up by 1 for each
            ' inserted row. The statement declares no primary key or index. A second run fails
            ' because the table already exists, and the step is then logged as FAILURE.
            Dim cmd As New SqlCommand(" 
             CREATE TABLE [dbo].[Loyalty_History](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[C_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Transaction_Type] [nvarchar](50) NULL,
	[Ref_ID] [numeric](18, 0) NULL,
	[Amount] [numeric](18, 2) NULL,
	[Balance_Before] [numeric](18, 2) NULL,
	[Balance_After] [numeric](18, 2) NULL
) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','1','FAILURE')"
            Call Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Adds the two Inventory cost columns in one statement, so they are created together
            ' or not at all. The backfill in the next step depends on both columns being present.
            Dim cmd As New SqlCommand(" 
           Alter Table Inventory Add
           T_Total_Cost_before_Margin numeric(18,2),
           T_Total_Cost_Margin_Increase numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','2','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Copies the current T_Total_Cost into T_Total_Cost_before_Margin and sets
            ' T_Total_Cost_Margin_Increase to 0. For example, a row with T_Total_Cost 150.00 gets
            ' 150.00 and 0.00. A row is changed only when both new columns are NULL, so a row
            ' where either one is already set is left alone.
            Dim cmd As New SqlCommand(" 
          Update Inventory Set 
           T_Total_Cost_before_Margin = T_Total_Cost , T_Total_Cost_Margin_Increase = 0
                where T_Total_Cost_before_Margin is Null and T_Total_Cost_Margin_Increase is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','3','FAILURE')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Adds the same two cost columns to Z_Item_Details_Sheet, plus a numeric
            ' G_Tagged_Weight. Unlike the Inventory columns, these are not backfilled, so existing
            ' rows keep NULL in all three.
            Dim cmd As New SqlCommand(" 
           Alter Table Z_Item_Details_Sheet Add
           T_Total_Cost_before_Margin numeric(18,2),
           T_Total_Cost_Margin_Increase numeric(18,2),
           G_Tagged_Weight numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','4','FAILURE')"
            Call Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Sub-step 5 adds Collection to Z_Certificate. Hotfix 198 later adds more nvarchar(50)
            ' columns to the same table.
            Dim cmd As New SqlCommand(" 
           Alter Table Z_Certificate 
            Add Collection nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','196','5','FAILURE')"
            Call Create_DB_Version()
        End Try


    End Sub
    ''' <summary>
    ''' Hotfix 197 has one sub-step, which adds last-payment and last-transaction tracking columns
    ''' to Z_Clients. No backfill follows, so existing clients keep NULL dates and a NULL
    ''' Last_Payment_Amount until other code writes them.
    ''' </summary>
    Sub Execute_HF_197()

        Try
            con.Open()
            ' All three columns are added in one ALTER statement. If any one of them already
            ' exists, none of them is added.
            Dim cmd As New SqlCommand(" 
          Alter table Z_Clients
          Add Last_Payment_Date datetime,
           Last_Transaction_Date datetime,
            Last_Payment_Amount numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','197','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','197','1','FAILURE')"
            Call Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Hotfix 198 has two sub-steps: three descriptive text columns on Z_Certificate and a
    ''' Last_Sales_Date on Z_Clients. Because they are separate Try blocks, a failure on
    ''' Z_Certificate does not prevent the Z_Clients change.
    ''' </summary>
    Sub Execute_HF_198()

        Try
            con.Open()
            Dim cmd As New SqlCommand(" 
            Alter Table Z_Certificate
            Add Category nvarchar(50),
            Employee nvarchar(50),
            Sales_Source nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','198','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','198','1','FAILURE')"
            Call Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Adds Last_Sales_Date to Z_Clients alongside the columns added by hotfix 197. It is
            ' left NULL for existing rows.
            Dim cmd As New SqlCommand(" 
            Alter Table Z_Clients
            Add Last_Sales_Date DateTime
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','198','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','198','2','FAILURE')"
            Call Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Hotfix 199 has two sub-steps. It creates the Setup_Category_Exclude_List table and adds four
    ''' nvarchar(MAX) columns to Z_Barcode.
    ''' </summary>
    Sub Execute_HF_199()

        Try
            con.Open()
            ' Each row of the new table holds one CT_ID value next to an auto-numbered ID. CT_ID
            ' allows NULL and has no uniqueness constraint, so the table itself does not prevent
            ' duplicate entries.
            Dim cmd As New SqlCommand(" 
          CREATE TABLE [dbo].[Setup_Category_Exclude_List](
    	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    	[CT_ID] [numeric](18, 0) NULL
    ) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','199','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','199','1','FAILURE')"
            Call Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Line8, Line9, Line10 and Total_Diamond_Weight are added in one statement as
            ' nvarchar(MAX). Total_Diamond_Weight is therefore stored as text, not as a number. If
            ' any of the four columns already exists, the whole statement fails and sub-step 2 is
            ' logged as FAILURE.
            Dim cmd As New SqlCommand(" 
            Alter Table Z_Barcode
            Add Line8 nvarchar(MAX), Line9 nvarchar(MAX) ,Line10 nvarchar(MAX), 
                Total_Diamond_Weight nvarchar(MAX)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','199','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','199','2','FAILURE')"
            Call Create_DB_Version()
        End Try

    End Sub

End Class
