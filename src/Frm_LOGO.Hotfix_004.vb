#Region "Imports"

Imports System.Data.SqlClient

#End Region

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

#Region "HF_4"
    ''' <summary>
    ''' Takes no input and returns no result. Its only effects are the changes in the database and
    ''' one HF_LOG row per step, marked Ok or FAILURE. In SQL Server, ALTER TABLE ... ADD fails when
    ''' the column already exists, and CREATE TABLE fails when the table already exists. A second
    ''' run therefore logs FAILURE for those steps, while the NULL-guarded UPDATE steps log Ok and
    ''' touch only rows that are still NULL.
    ''' </summary>
    Sub Execute_HF_4()
        ' Step 1 relies on Fixed_Cost_Price already being a column of Inventory, because no step
        ' in this method adds it.
        Try
            '1-Update Inventory
            con.Open()
            ' Changes only rows whose Inventory_Type is exactly 'Purchase Order' and whose
            ' Fixed_Cost_Price is NULL. SQL Server converts the literal '0' to whatever type the
            ' column has. Rows that already hold a price, and rows of any other type, are left
            ' alone, so repeating the step changes nothing more.
            Dim cmd_HF_4_1 As New SqlCommand("Update Inventory set Fixed_Cost_Price='0' where Inventory_Type=" _
                & "'Purchase Order' and Fixed_Cost_Price is null", con)
            ' ExecuteNonQuery returns the number of affected rows, and that count is discarded
            ' here. A run that matches zero rows is still logged as Ok.
            cmd_HF_4_1.ExecuteNonQuery()
            con.Close()
            ' The timestamp is formatted with InvariantCulture in the yyyy-MM-ddTHH:mm:ss pattern,
            ' so 2:05:09 PM local time becomes ...T14:05:09. SQL Server reads this form the same
            ' way whatever its language or date-format setting. The HF_ID and HF_SUB_ID pair, here
            ' '4' and '1', identifies the step in HF_LOG.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
                " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','1','Ok')"
            ' Create_DB_Version is called with no arguments right after sql_Statement is assigned.
            ' This assign-then-call pairing repeats for every Ok and FAILURE row in the method.
            Create_DB_Version()

        Catch
            ' The bare Catch discards the exception, so HF_LOG records only that the step failed,
            ' not why. The FAILURE row keeps the same HF_ID and HF_SUB_ID as the Ok row would, so
            ' both outcomes of one step can be matched.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
                " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','1','FAILURE')"
            Create_DB_Version()

        End Try
        '2- Add Vat_Percentage in Order_Details Table 
        Try
            ' con is opened and closed inside each step rather than once for the whole method, and
            ' no transaction spans the steps. A step that succeeded stays applied even when a
            ' later one fails.
            con.Open()
            ' Adds a nullable numeric(18,2) column, which holds up to 16 digits before the point
            ' and two after. Existing Order_Details rows get NULL here, and step 4 later replaces
            ' that.
            Dim cmd_HF_4_2 As New SqlCommand("Alter Table Order_Details Add Vat_Percentage numeric(18,2) ", con)
            cmd_HF_4_2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
                " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','2','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
                " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','2','FAILURE')"
            Create_DB_Version()

        End Try
        '3- Add VAT_AMOUNT in Order_Details Table 
        Try
            con.Open()
            ' Step 4 filters on this column. If the column is missing, step 4's UPDATE cannot
            ' compile and is logged as FAILURE too.
            Dim cmd_HF_4_3 As New SqlCommand("Alter Table Order_Details Add VAT_AMOUNT numeric(18,2) ", con)
            cmd_HF_4_3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','3','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','3','FAILURE')"
            Create_DB_Version()

        End Try
        '4- Update Order_Details
        Try
            con.Open()
            ' Backfills both new columns with 0 on rows where VAT_Amount is NULL. Under a
            ' case-insensitive collation, VAT_AMOUNT and VAT_Amount name the same column. Example:
            ' a row with NULL in both columns ends with 0.00 in both. A row whose VAT_Amount
            ' already holds 5.00 keeps its Vat_Percentage unchanged, even if that is NULL.
            Dim cmd_HF_4_4 As New SqlCommand("Update
Order_Details set VAT_AMOUNT='0', VAT_Percentage='0' where VAT_Amount is null ", con)
            cmd_HF_4_4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','4','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','4','FAILURE')"
            Create_DB_Version()

        End Try
        '5- Add Vat_Percentage in Order_Return_Details Table 
        Try
            con.Open()
            ' Steps 5 to 8 add the four Order_Return_Details columns that step 10 writes.
            Dim cmd_HF_4_5 As New SqlCommand("Alter Table Order_Return_Details Add Vat_Percentage numeric(18,2) ", con)
            cmd_HF_4_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
                " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','5','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
                " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','5','FAILURE')"
            Create_DB_Version()

        End Try
        '6- Add VAT_AMOUNT in Order_Return_Details Table 
        Try
            con.Open()
            ' Step 10 chooses its rows by this column, so it finds no column to filter on until
            ' this step has succeeded at some point.
            Dim cmd_HF_4_6 As New SqlCommand("Alter Table Order_Return_Details Add VAT_AMOUNT numeric(18,2) ", con)
            cmd_HF_4_6.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','6','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','6','FAILURE')"
            Create_DB_Version()

        End Try
        '7- Add Money_Selling_Price in Order_Return_Details Table 
        Try
            con.Open()
            ' Step 10 fills this column from each row's own Final_Price, not from a constant.
            Dim cmd_HF_4_7 As New SqlCommand("Alter Table Order_Return_Details Add Money_Selling_Price numeric(18,2) ", con)
            cmd_HF_4_7.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','7','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','7','FAILURE')"
            Create_DB_Version()

        End Try
        '8- Add Weight_995 in Order_Return_Details Table 
        Try
            con.Open()
            ' Like every column added here, Weight_995 starts as NULL on existing rows. Step 10
            ' then sets it to 0 for rows not yet filled.
            Dim cmd_HF_4_8 As New SqlCommand("Alter Table Order_Return_Details Add Weight_995 numeric(18,2) ", con)
            cmd_HF_4_8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','8','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','8','FAILURE')"
            Create_DB_Version()

        End Try
        '9- Add Money_Selling_Price in Order_Return Table 
        Try
            con.Open()
            ' Steps 9, 11, 12, 13 and 14 add the Order_Return columns that step 15 sets and
            ' filters on.
            Dim cmd_HF_4_9 As New SqlCommand("Alter Table Order_Return Add Money_Selling_Price numeric(18,2) ", con)
            cmd_HF_4_9.ExecuteNonQuery()
            con.Close()
            ' This step logs HF_SUB_ID '10' and the step numbered 10 below logs '9', so in HF_LOG
            ' these two sub ids do not follow the step numbers in the comments.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','10','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','10','FAILURE')"
            Create_DB_Version()

        End Try
        '10- Update Order_Return_Details
        Try
            con.Open()
            ' Rows whose VAT_Amount is still NULL get 0 in VAT_AMOUNT, VAT_Percentage and
            ' Weight_995, and a copy of their own Final_Price in Money_Selling_Price. Example: a
            ' row with Final_Price 120.50 ends with Money_Selling_Price 120.50. The line break
            ' inside the string literal is plain whitespace to SQL Server.
            Dim cmd_HF_4_10 As New SqlCommand("Update Order_Return_Details set VAT_AMOUNT='0', VAT_Percentage='0',Weight_995='0'
            ,Money_Selling_Price=Final_Price where VAT_Amount is null", con)
            cmd_HF_4_10.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','9','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','9','FAILURE')"
            Create_DB_Version()

        End Try
        '11- Add Weight_995 in Order_Return Table 
        Try
            con.Open()
            ' Weight_995 is added to Order_Return here as well; step 15 fills it for unfilled
            ' rows.
            Dim cmd_HF_4_11 As New SqlCommand("Alter Table Order_Return Add Weight_995 numeric(18,2) ", con)
            cmd_HF_4_11.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','11','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','11','FAILURE')"
            Create_DB_Version()

        End Try
        '12- Add Split_Flag in Order_Return Table 
        Try
            con.Open()
            ' Split_Flag is char(10), which is fixed length, so the '0' written in step 15 is
            ' stored padded with trailing spaces to ten characters. SQL Server ignores trailing
            ' spaces in = comparisons, so Split_Flag = '0' still matches.
            Dim cmd_HF_4_12 As New SqlCommand("Alter Table Order_Return Add Split_Flag Char(10) ", con)
            cmd_HF_4_12.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','12','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','12','FAILURE')"
            Create_DB_Version()

        End Try
        '13- Add Total_Tax in Order_Return Table 
        Try
            con.Open()
            ' Step 15 uses Total_Tax to decide which Order_Return rows are still unfilled.
            Dim cmd_HF_4_13 As New SqlCommand("Alter Table Order_Return Add Total_Tax numeric(18,2) ", con)
            cmd_HF_4_13.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','13','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','13','FAILURE')"
            Create_DB_Version()

        End Try
        '14- Add Total_TTC in Order_Return Table 
        Try
            con.Open()
            ' Step 15 fills Total_TTC from each row's Total.
            Dim cmd_HF_4_14 As New SqlCommand("Alter Table Order_Return Add Total_TTC numeric(18,2) ", con)
            cmd_HF_4_14.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','14','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','14','FAILURE')"
            Create_DB_Version()

        End Try
        '15- Update Order_Return
        Try
            con.Open()
            ' For each Order_Return row whose Total_Tax is NULL, this sets Weight_995 and
            ' Total_Tax to 0 and Split_Flag to '0'. It also copies Total into both
            ' Money_Selling_Price and Total_TTC. Example: a row with Total 250.00 ends with
            ' Money_Selling_Price 250.00, Total_TTC 250.00 and Total_Tax 0.00. Rows that already
            ' carry a Total_Tax are skipped, so a second run leaves them unchanged.
            Dim cmd_HF_4_15 As New SqlCommand("Update Order_Return set Weight_995='0',Money_Selling_Price=Total,Split_Flag='0',
                Total_Tax='0',Total_TTC=Total where Total_Tax is null ", con)
            cmd_HF_4_15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','15','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','15','FAILURE')"
            Create_DB_Version()

        End Try
        '16- Add Collection in Purchase_Order_Details Table 
        Try
            con.Open()
            ' Steps 16 and 17 add the same nvarchar(50) Collection column to two tables. Only the
            ' Inventory column is backfilled, in step 19, so Purchase_Order_Details rows keep
            ' NULL.
            Dim cmd_HF_4_16 As New SqlCommand("Alter Table Purchase_Order_Details Add Collection nvarchar(50) ", con)
            cmd_HF_4_16.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','16','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','16','FAILURE')"
            Create_DB_Version()

        End Try
        '17- Add Collection in Inventroy Table 
        Try
            con.Open()
            ' Step 19 updates this column. If this step fails and the column is not already
            ' present, step 19 fails as well.
            Dim cmd_HF_4_17 As New SqlCommand("Alter Table Inventory Add Collection nvarchar(50) ", con)
            cmd_HF_4_17.ExecuteNonQuery()
            con.Close()
            ' This step logs HF_SUB_ID '30', the next id the hotfix leaves free. From here on,
            ' each HF_SUB_ID is one less than the step number in the comments.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
            " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','30','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','30','FAILURE')"
            Create_DB_Version()

        End Try
        '18- CREATE Setup_Collection
        Try
            con.Open()
            ' ID is an identity column that starts at 1 and grows by 1 for each inserted row, so
            ' inserts supply only Collection. The multi-line string is sent as one batch. If
            ' dbo.Setup_Collection already exists, SQL Server raises an error and control lands in
            ' the Catch.
            Dim cmd_HF_4_18 As New SqlCommand(" CREATE TABLE [dbo].[Setup_Collection](
    [Collection] [nvarchar](50) NULL,
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            cmd_HF_4_18.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','17','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','17','FAILURE')"
            Create_DB_Version()

        End Try
        '19- Update Inventory	
        Try
            con.Open()
            ' Fills only NULL Collection values, so rows that already carry a collection keep it.
            ' A re-run touches only rows that are still NULL.
            Dim cmd_HF_4_19 As New SqlCommand("Update Inventory set Collection='' where collection is null ", con)
            cmd_HF_4_19.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','18','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','18','FAILURE')"
            Create_DB_Version()

        End Try
        '20- CREATE Setup_Production_Services_Mapping
        Try
            con.Open()
            ' Follows the same pattern as Setup_Collection: every column is nullable except the
            ' identity ID. The table adds Service_Type, S_ID and three Delete_ columns, and
            ' nothing in this method writes rows to it.
            Dim cmd_HF_4_20 As New SqlCommand(" CREATE TABLE [dbo].[Setup_Production_Services_Mapping](
    [Service_Type] [nvarchar](50) NULL,
    [S_ID] [numeric](18, 0) NULL,
    [Delete_Flag] [char](10) NULL,   
 [Delete_Date] [datetime] NULL,   
    [Delete_User] [nvarchar](50) NULL, 
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            cmd_HF_4_20.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','19','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','19','FAILURE')"
            Create_DB_Version()

        End Try
        '21- Add Counter in Order_Return Table 
        Try
            con.Open()
            ' Counter is added as nvarchar(50) text. Unlike most new Order_Return columns, no step
            ' here backfills it, so existing rows keep NULL.
            Dim cmd_HF_4_21 As New SqlCommand("Alter Table Order_Return Add Counter nvarchar(50) ", con)
            cmd_HF_4_21.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','20','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','20','FAILURE')"
            Create_DB_Version()

        End Try
        '22- Add Total_Tax in Z_Invoice Table 
        Try
            con.Open()
            ' Steps 22 to 25 add tax columns to Z_Invoice and Z_Invoice_Details without any
            ' backfill UPDATE, so existing rows hold NULL in all four.
            Dim cmd_HF_4_22 As New SqlCommand("Alter Table Z_Invoice Add Total_Tax numeric(18,2) ", con)
            cmd_HF_4_22.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','21','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','21','FAILURE')"
            Create_DB_Version()

        End Try
        '23- Add Total_TTC in Z_Invoice Table 
        Try
            con.Open()
            Dim cmd_HF_4_23 As New SqlCommand("Alter Table Z_Invoice Add Total_TTC numeric(18,2) ", con)
            cmd_HF_4_23.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','22','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','22','FAILURE')"
            Create_DB_Version()

        End Try
        '24- Add VAT_Percentage in Z_Invoice_Details Table 
        Try
            con.Open()
            Dim cmd_HF_4_24 As New SqlCommand("Alter Table Z_Invoice_Details Add VAT_Percentage numeric(18,2) ", con)
            cmd_HF_4_24.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','23','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','23','FAILURE')"
            Create_DB_Version()

        End Try
        '25- Add VAT_Amount in Z_Invoice_Details Table 
        Try
            con.Open()
            Dim cmd_HF_4_25 As New SqlCommand("Alter Table Z_Invoice_Details Add VAT_Amount numeric(18,2) ", con)
            cmd_HF_4_25.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','24','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','24','FAILURE')"
            Create_DB_Version()

        End Try
        '26- Alter order_return_details column Total_Cost to numeric(18,2)
        Try
            con.Open()
            ' Changes the type of an existing column instead of adding one, so this step does not
            ' fail on a second run the way the ADD steps do. Stored values are converted to two
            ' decimals, so 10.456 becomes 10.46. A value needing more than 16 digits before the
            ' point makes the whole ALTER fail with an overflow, which is logged as FAILURE.
            Dim cmd_HF_4_26 As New SqlCommand("Alter table Order_Return_Details
                Alter column Total_Cost numeric(18,2) ", con)
            cmd_HF_4_26.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','25','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','25','FAILURE')"
            Create_DB_Version()

        End Try
        '27- Add Shopify_Post in inventory Table
        Try
            con.Open()
            ' Shopify_Post is char(10), so a short flag written to it is stored space-padded to
            ' ten characters, the same as Split_Flag.
            Dim cmd_HF_4_27 As New SqlCommand("Alter table Inventory
                Add Shopify_Post char(10) ", con)
            cmd_HF_4_27.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','26','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','26','FAILURE')"
            Create_DB_Version()

        End Try
        '28- Add Shopify_Product_ID in inventory Table
        Try
            con.Open()
            ' Shopify product ids are kept as nvarchar(50) text, not numbers, and the next step
            ' does the same for order ids in Order_Main.
            Dim cmd_HF_4_28 As New SqlCommand("Alter table Inventory
                Add Shopify_Product_ID nvarchar(50) ", con)
            cmd_HF_4_28.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','27','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','27','FAILURE')"
            Create_DB_Version()

        End Try
        '29- Add Shopify_Order_ID in Order_Main Table
        Try
            con.Open()
            ' Adds the order-level Shopify id to Order_Main. No step here fills it, so existing
            ' orders keep NULL.
            Dim cmd_HF_4_29 As New SqlCommand("Alter table Order_Main
                Add Shopify_Order_ID nvarchar(50) ", con)
            cmd_HF_4_29.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','28','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','28','FAILURE')"
            Create_DB_Version()

        End Try
        '30- CREATE Shopify_Sold_Not_Inventory
        Try
            con.Open()
            ' Sales_Date is stored as nvarchar(50) text while Entry_Date is a datetime, so the two
            ' can only be compared as dates after a conversion. ID is again an identity that
            ' starts at 1.
            Dim cmd_HF_4_30 As New SqlCommand(" CREATE TABLE [dbo].[Shopify_Sold_Not_Inventory](
    [Product_ID] [nvarchar](50) NULL,
 [Qty_Sold] numeric(18,0) NULL,
 [C_ID] numeric(18,0) NULL,
 [Description] [nvarchar](50) NULL,
 [Sales_Date] [nvarchar](50) NULL,
 [Selling_Price] numeric(18,2) NULL,
 [Entry_Date] datetime NULL,
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            cmd_HF_4_30.ExecuteNonQuery()
            con.Close()
            ' This is the last log row. Execute_HF_4 then returns normally whatever mix of Ok and
            ' FAILURE rows was written, so the per-step outcome is found only in HF_LOG and the
            ' database itself.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
              " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','29','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status)" &
             " values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','4','29','FAILURE')"
            Create_DB_Version()

        End Try
    End Sub
#End Region

End Class
