' Applies two database hotfixes as fixed runs of schema and data changes on the form's shared con
' connection, and writes a row to HF_LOG after each change. Each step in Execute_HF_21 and
' Execute_HF_22 has the same shape: open con, run one ALTER or UPDATE, close con, then put an
' insert in sql_Statement and call Create_DB_Version. When a statement throws, the Catch closes
' con and stages a Failure row instead. The exception is not rethrown, so later steps still run.
' Steps that fill in a new column depend on the earlier step that added it, so the blocks must
' stay in their current order.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


   ''' <summary>
   ''' Runs hotfix 21 as 22 self-contained steps, each logged under HF_ID 21 with its own HF_SUB_ID
   ''' and an Ok or Failure status. Nothing here checks whether a step already ran. Calling it again
   ''' on an upgraded database makes each ADD step fail and log Failure, because SQL Server rejects
   ''' adding an existing column. The ALTER COLUMN and IS NULL updates run again without changing
   ''' data that was already converted.
   ''' </summary>
   Public Sub Execute_HF_21()
        'Add  [Hide] Column to Client_Statement Table
        Try
            ' con must be closed on entry to each block, because SqlConnection.Open throws on a
            ' connection that is already open. Both the Try path and the Catch path close con
            ' before the next block opens it again.
            con.Open()
            Dim Add_Col As New SqlCommand("
        
 Alter table Client_Statement
Add Hide char(10)
", con)
            ' The statement gives no default, so existing Client_Statement rows hold NULL in Hide,
            ' and nothing in this method fills them in.
            Add_Col.ExecuteNonQuery()
            ' Closing straight after each statement means no transaction spans the steps, so a
            ' completed ALTER stays applied even when a later step fails.
            con.Close()
            ' sql_Statement is set just before Create_DB_Version on both paths, and each step
            ' overwrites it. Entry_Date is Now turned into ISO 8601 text with the invariant
            ' culture.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','1','Ok')"
            ' The Ok row is staged only after ExecuteNonQuery returned without throwing; if the
            ' statement fails, control jumps to the Catch and this call is skipped.
            Create_DB_Version()

        Catch ex As Exception
            ' Reached when Open or ExecuteNonQuery throws. ex is neither inspected nor rethrown,
            ' so the only record of the error is the Failure status under the same HF_SUB_ID.
            con.Close()
            ' Failure rows carry the same HF_ID and HF_SUB_ID as the Ok row, so a sub-id with both
            ' an Ok and a Failure row means the step ran more than once.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','1','Failure')"
            Create_DB_Version()
        End Try

        'Change Column [VAT] Type From numeric(8,3) to numeric(18,3) in Setup_Country_Map Table
        Try
            con.Open()
            ' numeric(18,3) keeps 3 decimal places and allows 15 digits before the point, so the
            ' largest value becomes 999999999999999.999, against 99999.999 for numeric(8,3). Every
            ' old value fits, so no data has to be rewritten.
            Dim Add_Col As New SqlCommand("
        
 Alter table Setup_Country_Map
Alter Column VAT numeric(18,3)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','2','Failure')"
            Create_DB_Version()
        End Try

        'Change Column [VAT_Percentage] Type From numeric(8,3) to numeric(18,3) in Order_Return_Details Table
        Try
            con.Open()
            ' Same widening as the VAT step, applied to VAT_Percentage. Step 4 repeats it for
            ' Order_Details, and the two tables log under separate sub-ids 3 and 4, so one can
            ' fail while the other succeeds.
            Dim Add_Col As New SqlCommand("
        
 Alter table Order_Return_Details
Alter Column VAT_Percentage numeric(18,3)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','3','Failure')"
            Create_DB_Version()
        End Try

        'Change Column [VAT_Percentage] Type From numeric(8,3) to numeric(18,3) in Order_Details Table
        Try
            con.Open()
            Dim Add_Col As New SqlCommand("
        
 Alter table Order_Details
Alter Column VAT_Percentage numeric(18,3)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','4','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Invoice_Remarks] Column to Z_Invoice Table
        Try
            con.Open()
            ' Invoice_Remarks holds up to 500 UTF-16 code units; nvarchar length counts those
            ' units, not bytes.
            Dim Add_Col As New SqlCommand("
        
 Alter table Z_Invoice
Add Invoice_Remarks nvarchar(500)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','5','Failure')"
            Create_DB_Version()
        End Try

        'Add  [On_Account_Label] Column to VELTENIX_Config Table
        Try
            con.Open()
            ' VELTENIX_Config gains columns in steps 6, 11 and 15, each through its own ALTER, so
            ' a column that already exists fails only its own step.
            Dim Add_Col As New SqlCommand("
        
 Alter table VELTENIX_Config
Add On_Account_Label nvarchar(50)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','6','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Default_Discount] Column to Purchase_Order_Details Table
        Try
            con.Open()
            ' numeric(18,2) allows 16 digits before the point and 2 after, so 12.5 is stored as
            ' 12.50. The new column is NULL on existing Purchase_Order_Details rows until step 10
            ' sets those rows to 0.
            Dim Add_Col As New SqlCommand("
        
 Alter table Purchase_Order_Details
Add Default_Discount numeric(18,2)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','7','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Default_Discount] Column to Inventory Table
        Try
            con.Open()
            ' If this ALTER fails, step 9 still runs. Step 9 then succeeds only if Inventory
            ' already has a Default_Discount column; otherwise it fails as well.
            Dim Add_Col As New SqlCommand("
        
 Alter table Inventory
Add Default_Discount numeric(18,2)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','8','Failure')"
            Create_DB_Version()
        End Try

        'Update  [Default_Discount] Column in Inventory Table to be Zero in Case it is Null
        Try
            con.Open()
            ' Only NULL rows change: a NULL becomes 0 and a row holding 7.50 keeps 7.50. A second
            ' run therefore updates no rows.
            Dim Add_Col As New SqlCommand("
        
 Update Inventory
Set Default_Discount = 0 where Default_Discount is null
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','9','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','9','Failure')"
            Create_DB_Version()
        End Try

        'Update  [Default_Discount] Column in Purchase_Order_Details Table to be Zero in Case it is Null
        Try
            con.Open()
            ' Same NULL-to-0 fill as step 9, for the column added in step 7. It must stay after
            ' step 7, because the UPDATE names Default_Discount and fails while that column does
            ' not exist.
            Dim Add_Col As New SqlCommand("
        
 Update Purchase_Order_Details
Set Default_Discount =0 where Default_Discount is null
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','10','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','10','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Inventory_Discount_Type] Column to VELTENIX_Config Table
        Try
            con.Open()
            ' Added without a default, so existing VELTENIX_Config rows start NULL here, and step
            ' 12 depends on that to give them a value.
            Dim Add_Col As New SqlCommand("
        
 Alter table VELTENIX_Config
Add Inventory_Discount_Type nvarchar(50)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','11','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','11','Failure')"
            Create_DB_Version()
        End Try

        'Update  [Inventory_Discount_Type] Column in VELTENIX_Config Table To "ALLOWED DISC" in case It is Null
        Try
            ' Sets ALLOWED DISC only on VELTENIX_Config rows still NULL after step 11. Rows that
            ' already hold a discount type keep it.
            con.Open()
            Dim Add_Col As New SqlCommand("
        
            Update VELTENIX_Config
            Set Inventory_Discount_Type ='ALLOWED DISC' where Inventory_Discount_Type is null
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','12','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','12','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Default_Discount] Column to Order_Details Table
        Try
            con.Open()
            ' Third Default_Discount column in this method, after Purchase_Order_Details and
            ' Inventory, with the same numeric(18,2) type. Like the other two, it is set to 0
            ' where NULL by the step that follows.
            Dim Add_Col As New SqlCommand("
         Alter table Order_Details
Add Default_Discount Numeric(18,2)

", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','13','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','13','Failure')"
            Create_DB_Version()
        End Try

        'Update  [Default_Discount] Column in Order_Details Table to be Zero in Case it is Null
        Try
            con.Open()
            ' Depends on step 13. If step 13 failed and Order_Details still lacks the column, this
            ' UPDATE fails the same way and logs Failure under sub-id 14.
            Dim Add_Col As New SqlCommand("
        
 Update Order_Details
Set Default_Discount =0 where Default_Discount is null
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','14','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','14','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Default_Production_Module] Column To VELTENIX_Config Table
        Try
            con.Open()
            ' No fill step follows, so existing VELTENIX_Config rows keep NULL in
            ' Default_Production_Module after this hotfix.
            Dim Add_Col As New SqlCommand("
        
            Alter Table VELTENIX_Config
            Add Default_Production_Module nvarchar(50)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','15','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','15','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Reference_Number] Column To Production_Transactions Table
        Try
            con.Open()
            ' Steps 16 to 18 each add one Production_Transactions column with no default, so a
            ' failure on one column does not stop the others from being added.
            Dim Add_Col As New SqlCommand("
        
            Alter Table Production_Transactions
            Add Reference_Number nvarchar(50)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','16','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','16','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Notes] Column To Production_Transactions Table
        Try
            con.Open()
            Dim Add_Col As New SqlCommand("
        
            Alter Table Production_Transactions
            Add Notes nvarchar(250)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','17','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','17','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Qty] Column To Production_Transactions Table
        Try
            con.Open()
            ' Qty keeps two decimals: 2.5 is stored as 2.50, and 2.555 is rounded to 2.56 when
            ' converted to numeric(18,2).
            Dim Add_Col As New SqlCommand("
        
            Alter Table Production_Transactions
            Add Qty numeric(18,2)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','18','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','18','Failure')"
            Create_DB_Version()
        End Try
        'Add  [Payment_Method] Column To Order_Main Table
        Try
            con.Open()
            ' Must run before step 20, which copies Payment_Type into this column; that copy fails
            ' if either column is absent from Order_Main.
            Dim Add_Col As New SqlCommand("
        
            Alter Table Order_Main
            Add Payment_Method nvarchar(50)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','19','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','19','Failure')"
            Create_DB_Version()
        End Try


        'Update  [Payment_Method] Column To Order_Main Table
        Try
            con.Open()
            ' Copies Payment_Type into Payment_Method only where Payment_Method is NULL, so a row
            ' already holding a method keeps it. A row whose Payment_Type is also NULL stays NULL,
            ' and Payment_Type itself is left unchanged.
            Dim Add_Col As New SqlCommand("
        
            Update Order_Main
            Set Payment_Method = Payment_Type where Payment_Method is null
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','20','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','20','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Payment_Method] Column To Z_Invoice Table
        Try
            con.Open()
            ' This block logs HF_SUB_ID 22 and the next one logs 21, so in HF_LOG sub-id order
            ' differs from the order in which these two Z_Invoice steps run. Unlike the Order_Main
            ' column, this Payment_Method gets no fill step, so existing Z_Invoice rows keep NULL.
            Dim Add_Col As New SqlCommand("
        
            Alter Table Z_Invoice
            Add Payment_Method nvarchar(50)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','22','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','22','Failure')"
            Create_DB_Version()
        End Try

        'Add  [Client_Balance] Column To Z_Invoice Table
        Try
            con.Open()
            ' Client_Balance is nvarchar(50), so a balance stored here compares and sorts as text
            ' rather than as a number; for example, '100' sorts before '20'.
            Dim Add_Col As New SqlCommand("
        
            Alter Table Z_Invoice
            Add Client_Balance nvarchar(50)
            ", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','21','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','21','21','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Runs hotfix 22 as one step logged under HF_ID 22 and HF_SUB_ID 1. It uses the same con and
    ''' sql_Statement fields as hotfix 21 and needs con closed on entry. Nothing here calls
    ''' Execute_HF_21, so the order of the two hotfixes is set by the caller.
    ''' </summary>
    Public Sub Execute_HF_22()

        'Add  [Barcode] Column To Setup_Prod_Description Table
        Try
            con.Open()
            ' On a database whose Setup_Prod_Description already has Barcode, the ALTER fails and
            ' a Failure row is logged under sub-id 1. Otherwise the only change is a new column
            ' that is NULL on existing rows.
            Dim Add_Col As New SqlCommand("
        
 Alter table Setup_Prod_Description
Add Barcode nvarchar(50)
", con)
            Add_Col.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','22','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            ' Mirrors the failure path of hotfix 21: once the log insert is staged and
            ' Create_DB_Version is called, the exception from the ALTER goes no further, so
            ' callers of Execute_HF_22 never receive it.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','22','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub


End Class
