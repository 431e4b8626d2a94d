' Applies database upgrades 189 to 192, in order, against SQL Server through the shared connection
' con. Each public Execute_HF_ method runs its statements one after another, each in its own Try
' block, so a failing statement does not stop the ones after it. Every step opens con, executes
' one command, closes con, then puts an HF_LOG insert into the shared sql_Statement before calling
' Create_DB_Version. That insert records the hotfix number, the sub-step number and an Ok or
' failure status. Within each method a column is added before the update that fills its nulls,
' since that update names the new column.
Imports BarcodeStandard
Imports System.Data.SqlClient
Imports DPFP.Capture
Imports System.IO.Ports
Imports System.Web.HttpUtility
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports System.Security

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds item grouping in five logged sub-steps: it creates Setup_Item_Group, adds an Item_Group
    ''' column to Inventory and Stones_Inventory, then adds Item_Group_Mandatory to VELTENIX_config
    ''' and defaults it to '0'.
    ''' </summary>
    Public Sub Execute_HF_189()

        ' CREATE TABLE raises an error when Setup_Item_Group already exists, so on a repeated run
        ' this step goes to the Catch and is logged as a failure while the later steps still run.
        Try
            con.Open()
            ' Besides the identity ID and group name, the table has soft-delete columns
            ' (Delete_Flag, Delete_User, Delete_Date) and four numeric(18,2) rates per group, each
            ' holding up to 16 integer digits and two decimals, for example 12.50.
            Dim SQLCmd As New SqlCommand(" CREATE TABLE [dbo].[Setup_Item_Group](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Item_Group] [nvarchar](50) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL,
    [Margin_Profit][numeric](18, 2) NULL,
[Commission_Rate] [numeric](18, 2) NULL,
[Allowed_Discount][numeric](18, 2) NULL,
[Loyalty_Sales_Ratio][numeric](18, 2) NULL,
) ON [PRIMARY]
", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            ' The timestamp is formatted with the invariant culture, so its digits and separators
            ' do not follow the machine's regional settings, and the ISO form with a T is read by
            ' SQL Server as a datetime whatever the session language.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','1','Ok')"


            ' sql_Statement is set first so that it already holds this step's log insert when
            ' Create_DB_Version runs; the same call ends both the success and the failure path.
            Call Create_DB_Version()
        Catch

            ' A bare Catch takes any exception, including one from Open, and discards it, so only
            ' the hotfix and sub-step numbers with a failure status are kept.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','1','FAILURE')"


            Call Create_DB_Version()
        End Try

        ' ALTER TABLE ... ADD fails when the column already exists, so a repeated run logs a
        ' failure for this sub-step and leaves the table unchanged.
        Try
            con.Open()
            Dim SQLCmd As New SqlCommand("
           
            Alter Table Inventory
            Add Item_Group nvarchar(50)
          
                      ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','2','Ok')"


            Call Create_DB_Version()
        Catch
            ' Close on a SqlConnection that is already closed does nothing, so this is harmless
            ' when Open was what threw, and it leaves con closed for the next step's Open.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','2','Failure')"

            Call Create_DB_Version()
        End Try


        ' Adds the same 50-character Item_Group column to Stones_Inventory, so both inventory
        ' tables can hold a group name.
        Try
            con.Open()
            Dim SQLCmd As New SqlCommand("
           
            Alter Table Stones_Inventory
            Add Item_Group nvarchar(50)
          
                      ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','3','Ok')"


            Call Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','3','Failure')"

            Call Create_DB_Version()
        End Try

        ' Adds a char(10) flag to VELTENIX_config; sub-step 5 gives existing rows the value '0'.
        Try
            con.Open()
            Dim SQLCmd As New SqlCommand("
           
            Alter Table VELTENIX_config
            Add Item_Group_Mandatory char(10)
          
                      ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','4','Ok')"


            Call Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','4','Failure')"

            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Only rows where the flag is still NULL are changed, so a value already set is kept
            ' and a repeated run changes nothing. In a char(10) column, '0' is stored padded with
            ' trailing spaces to ten characters.
            Dim SQLCmd As New SqlCommand("
           
            Update VELTENIX_config
            Set Item_Group_Mandatory='0' where Item_Group_Mandatory is NULL
          
                      ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','5','Ok')"


            Call Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','189','5','Failure')"

            Call Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Runs six logged sub-steps: it adds four operator permission columns to
    ''' Profile_Access_Details and fills them for existing profiles, then creates Setup_Alloy and
    ''' adds alloy columns with zero defaults to WholeSale_Details.
    ''' </summary>
    Public Sub Execute_HF_190()

        Try
            con.Open()
            ' All four columns are added in one statement, so if any one of them already exists
            ' the whole ALTER fails and none are added by this sub-step.
            Dim SQLCmd As New SqlCommand(" 
                Alter Table Profile_Access_Details
                Add OP_Validation_Scan_Only char(10),
                OP_Accounts_Scan_Only char(10),
                OP_BackDated_Transaction char(10),
                OP_Inventory_Update_Delete Char(10);
                ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','1','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','1','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Three of the four new columns are set to OFF, selected by OP_Validation_Scan_Only
            ' being NULL, so a row where that column is already set is skipped even if the other
            ' two are NULL. OP_Inventory_Update_Delete is left for sub-step 3.
            Dim SQLCmd As New SqlCommand(" 
                Update Profile_Access_Details
                Set OP_Validation_Scan_Only ='OFF',OP_BackDated_Transaction='OFF',
                OP_Accounts_Scan_Only ='OFF' where OP_Validation_Scan_Only is null 
                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','2','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','2','FAILURE')"


            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' A row gets ON when its P_ID matches the ID of a profile whose Profile_Name contains
            ' Stock or Admin anywhere, and OFF otherwise. For example, 'Stock Keeper' and 'Super
            ' Admin' give ON and 'Cashier' gives OFF. Whether a lowercase 'stock' also matches
            ' depends on the column's collation. Only rows still NULL are touched.
            Dim SQLCmd As New SqlCommand(" 
                                Update Profile_Access_Details
                Set OP_Inventory_Update_Delete = 
                    CASE 
                        WHEN P_ID in (Select ID from Profiles 
                                      where Profile_Name like '%Stock%' 
                                         or Profile_Name like '%Admin%') 
                        THEN 'ON'
                        ELSE 'OFF'
                    END
                where OP_Inventory_Update_Delete is null;
                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','3','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','3','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Setup_Alloy uses the same soft-delete layout as Setup_Item_Group, with an identity
            ' ID, a name and a price with two decimals. Like every CREATE TABLE step here, it is
            ' logged as a failure if the table already exists.
            Dim SQLCmd As New SqlCommand(" 
                CREATE TABLE [dbo].[Setup_Alloy](
	            [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	            [Name] [nvarchar](50) NULL,
	            [Price] [numeric](18, 2) NULL,
	            [Delete_Flag] [nchar](10) NULL,
	            [Delete_Date] [datetime] NULL,
	            [Delete_User] [nvarchar](50) NULL
            ) ON [PRIMARY]

                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','4','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','4','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Adds the alloy type, weight and price in one statement, so the three succeed or fail
            ' together; sub-step 6 fills them.
            Dim SQLCmd As New SqlCommand(" 
             Alter Table WholeSale_Details
             Add Alloy_Type nvarchar(50),
                Alloy_Weight numeric(18,2),
                Alloy_Price numeric(18,2)

                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','5','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','5','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Rows are chosen by Alloy_Type alone, so a row whose type is NULL gets an empty type
            ' and zero weight and price, replacing any weight or price it already held.
            Dim SQLCmd As New SqlCommand(" 
            Update WholeSale_Details
             Set Alloy_Type ='',
                Alloy_Weight = 0,
                Alloy_Price = 0 where Alloy_Type is Null


                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','6','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','190','6','FAILURE')"


            Call Create_DB_Version()
        End Try

       
    End Sub

    ''' <summary>
    ''' Runs three logged sub-steps: it adds an Auto_Download_Images flag to License, defaults it to
    ''' '0', and fills any NULL Warehouse in Users from the main form's default warehouse.
    ''' </summary>
    Public Sub Execute_HF_191()

        Try
            con.Open()
            Dim SQLCmd As New SqlCommand(" 
                Alter Table License
                Add Auto_Download_Images char(10);
                ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191','1','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191','1','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sets '0' only where the new flag is NULL, so license rows that already have a value
            ' keep it.
            Dim SQLCmd As New SqlCommand(" 
                Update License
                Set Auto_Download_Images ='0'
                where Auto_Download_Images is null 
                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191','2','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191','2','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim SQLCmd As New SqlCommand(" 
                Update Users
                Set Warehouse =@Warehouse
                where Warehouse is null 
                              ", con)
            ' With two arguments, If returns the second value when the first is Nothing, so users
            ' get an empty string instead of NULL when Frm_Main has no default warehouse. The
            ' value is passed as a parameter rather than joined into the SQL text. Because only
            ' NULL warehouses are targeted, an empty string written here is not replaced by a
            ' later run.
            SQLCmd.Parameters.AddWithValue("@Warehouse", If(Frm_Main.Default_Warehouse, ""))

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191','3','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.0.0','191','3','FAILURE')"


            Call Create_DB_Version()
        End Try


    End Sub

    Public Sub Execute_HF_192()
        Try
            con.Open()
            Dim SQLCmd As New SqlCommand(" 
                Alter Table Clients
                Add Loyalty_Balance numeric(18,2);
                ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','1','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','1','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' '0' is a string literal that SQL Server converts to the numeric value, so existing
            ' clients start with a balance of 0.00. Clients whose balance is already set are left
            ' as they are.
            Dim SQLCmd As New SqlCommand(" 
                Update Clients
                Set Loyalty_Balance ='0'
                where Loyalty_Balance is null 
                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','2','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','2','FAILURE')"


            Call Create_DB_Version()
        End Try

        ' Adds a two-decimal points column to Order_Details; as with the other ALTER steps, a
        ' repeated run logs a failure and changes nothing.
        Try
            con.Open()
            Dim SQLCmd As New SqlCommand(" 
                 Alter Table Order_Details
                Add Total_Points numeric(18,2);
                ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','3','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','3','FAILURE')"


            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim SQLCmd As New SqlCommand(" 
                 Update  Order_Details
                set Total_Points ='0'
                where Total_Points is null 
                ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','4','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','4','FAILURE')"


            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Loyalty_Points has an identity ID, an I_ID column, an Amount with two decimals and
            ' before and after balance columns. Being the last step, its log entry with sub-step 5
            ' closes this hotfix whether the table is created or already existed.
            Dim SQLCmd As New SqlCommand(" 
                CREATE TABLE [dbo].[Loyalty_Points](
	            [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	            [I_ID][numeric](18, 0) NULL,
	            [Amount] [numeric](18, 2) NULL,
	            [Balance_Before] [nchar](10) NULL,
	            [Balance_After] [datetime] NULL
            ) ON [PRIMARY]

                              ", con)

            SQLCmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','5','Ok')"


            Call Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.1.0','192','5','FAILURE')"


            Call Create_DB_Version()
        End Try
    End Sub


End Class
