Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraBars
Imports System.Security.Claims
Imports System.Diagnostics.Eventing
Imports System.ComponentModel
Imports System.Net.Mime.MediaTypeNames
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each step has its own Try, so a failing step is logged as 'Failure' and the next step still
    ''' runs. No exception leaves this method. Adding a column that already exists fails and is
    ''' logged, but the Update that follows still runs against the existing column.
    ''' </summary>
    Sub Execute_HF_174()
#Region "SP Execution"

        Try
            ' con must already be closed when this step starts, because SqlConnection.Open throws
            ' on an open connection. That throw would send the step straight to the Catch without
            ' running the ALTER.
            con.Open()
            ' The column is added without a default, so existing rows hold NULL until the Update
            ' in the next step fills them.
            Dim Command As New SqlCommand("
     
            Alter Table Transfer_Branch_Log
            Add Delete_Flag char(10)
        
                      ", con)
            Command.ExecuteNonQuery()
            ' The connection is closed before sql_Statement is assigned and Create_DB_Version is
            ' called, so on the success path con is closed whenever that call runs.
            con.Close()
            ' HF_ID is the hotfix number and HF_SUB_ID is the step within it. For example,
            ' '174','1','Ok' records that step 1 of hotfix 174 succeeded on DB_Version 6.0.0.8.
            ' Entry_Date is taken from Now.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','174','1','Ok'" & ")"
            ' This call sits inside the Try. If it throws, the Catch replaces the Ok text in
            ' sql_Statement with the Failure text for the same sub-step and calls
            ' Create_DB_Version again.
            Create_DB_Version()
        Catch ex As Exception
            ' Close covers both cases here: Open failed and left con closed, or the command threw
            ' while con was open.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','174','1','Failure'" & ")"
            ' An exception thrown by Create_DB_Version inside this Catch is not handled by this
            ' Try and propagates to the caller, so the steps after it do not run.
            Create_DB_Version()
        End Try

        Try
            ' If step 1 failed because the table is missing or the column could not be added, this
            ' Update fails too and step 2 is logged as Failure.
            con.Open()
            ' Only rows still null get the '0' default. Running this again leaves flags that are
            ' already set unchanged.
            Dim Command As New SqlCommand("
     
           Update Transfer_Branch_Log
            Set Delete_Flag ='0' where Delete_Flag is Null
        
                      ", con)
            ' On a second run no row matches the Where clause. ExecuteNonQuery then affects zero
            ' rows and the step is still logged as Ok.
            Command.ExecuteNonQuery()
            con.Close()
            ' Delete_Flag is char(10), so the '0' stored here is read back as '0' followed by nine
            ' spaces. Code that compares it in .NET has to allow for the padding.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','174','2','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','174','2','Failure'" & ")"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Barcode gets no fill step. Existing rows of Gold_Purchase_Details keep NULL, and on
            ' a rerun the Add throws and only sub-step 3 is logged as Failure.
            Dim Command As New SqlCommand("
     
       
        ALTER TABLE Gold_Purchase_Details
        ADD Barcode nvarchar(50)
        
                      ", con)
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','174','3','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','174','3','Failure'" & ")"
            Create_DB_Version()
        End Try

#End Region

    End Sub
    ''' <summary>
    ''' Hotfix 175 redefines the catalogue procedure, then adds Tax_On_Net_Profit to Setup_Category
    ''' and defaults it to '0'.
    ''' </summary>
    Sub Execute_HF_175()
#Region "SP Execution"

        Try
            con.Open()
            ' Lays Z_Inventory out four items per result row for the catalogue. Items are numbered
            ' by Barcode. FLOOR((row_num - 1) / 4) puts items 1-4 in group 0 and items 5-8 in
            ' group 1. row_num % 4 then picks the column: 5 % 4 = 1 goes to Barcode1, and 8 % 4 =
            ' 0 goes to Barcode4. MAX keeps the one non-null value in each slot. With 10 items
            ' there are 3 rows, and Barcode3 and Barcode4 of the last row are null. An empty
            ' Z_Inventory returns no rows.
            Dim Command As New SqlCommand("
     
              
ALTER PROCEDURE [dbo].[CatalogData4Columns]
AS
BEGIN
	SET NOCOUNT ON;
	SELECT
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [External_Ref_Number] END) AS External_Ref_Number1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [External_Ref_Number] END) AS External_Ref_Number2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [External_Ref_Number] END) AS External_Ref_Number3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [External_Ref_Number] END) AS External_Ref_Number4,
   MAX(CASE WHEN row_num % 4 = 1 THEN [Tag_Details] END) AS Tag_Details1,   
  MAX(CASE WHEN row_num % 4 = 2 THEN [Tag_Details] END) AS Tag_Details2,  
  MAX(CASE WHEN row_num % 4 = 3 THEN [Tag_Details] END) AS Tag_Details3,   
  MAX(CASE WHEN row_num % 4 = 0 THEN [Tag_Details] END) AS Tag_Details4 
  FROM (  
  SELECT        [Barcode],     [Description],     [Image_DB],      [External_Ref_Number],   '1' as [Tag_Details],  
    ROW_NUMBER() OVER (ORDER BY Barcode) AS row_num
FROM 
    Z_Inventory Z
	) AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4)

END
        
                      ", con)
            ' ALTER PROCEDURE needs CatalogData4Columns to exist already. On a database without it
            ' the statement fails, step 1 of 175 is logged as Failure, and no procedure is
            ' created. The blank lines before ALTER are whitespace, so ALTER is still the first
            ' statement of the batch.
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','175','1','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','175','1','Failure'" & ")"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Tax_On_Net_Profit is char(10), so the '0' written in step 3 comes back padded with
            ' trailing spaces. Step 3 needs this column, so both steps must stay in this order.
            Dim Command As New SqlCommand("
     
              Alter Table Setup_Category
              Add Tax_On_Net_Profit char(10)

        
                      ", con)
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','175','2','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','175','2','Failure'" & ")"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' This depends on the column added in the step above. Only null rows are set to '0'.
            Dim Command As New SqlCommand("
     
             Update Setup_Category
              Set Tax_On_Net_Profit ='0' where Tax_On_Net_Profit is Null

        
                      ", con)
            ' A rerun finds no NULL rows left, affects zero rows, and is still logged as Ok.
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','175','3','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','175','3','Failure'" & ")"
            Create_DB_Version()
        End Try
#End Region

    End Sub
    ''' <summary>
    ''' Hotfix 176 extends the catalogue procedure and adds Online_Order_Details flags. It also
    ''' widens Invoice_txt and adds Product.Resource with an empty default.
    ''' </summary>
    Sub Execute_HF_176()
#Region "SP Execution"
        Try
            ' The new result columns are named Selling_Price1 to Selling_Price4 but
            ' Equivalent_18K_1 to Equivalent_18K_4, with an underscore before the digit. Readers
            ' of the result set must use these exact names.
            con.Open()
            ' This replaces the definition set in Execute_HF_175 and adds Selling_Price and
            ' Equivalent_18K slots. Whichever ALTER runs last defines the procedure, so this step
            ' must run after Execute_HF_175. Callers reading the new columns need this version.
            Dim Command As New SqlCommand("
     
              
ALTER PROCEDURE [dbo].[CatalogData4Columns]
AS
BEGIN
	SET NOCOUNT ON;
	SELECT
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [External_Ref_Number] END) AS External_Ref_Number1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [External_Ref_Number] END) AS External_Ref_Number2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [External_Ref_Number] END) AS External_Ref_Number3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [External_Ref_Number] END) AS External_Ref_Number4,
   MAX(CASE WHEN row_num % 4 = 1 THEN [Tag_Details] END) AS Tag_Details1,   
  MAX(CASE WHEN row_num % 4 = 2 THEN [Tag_Details] END) AS Tag_Details2,  
  MAX(CASE WHEN row_num % 4 = 3 THEN [Tag_Details] END) AS Tag_Details3,   
  MAX(CASE WHEN row_num % 4 = 0 THEN [Tag_Details] END) AS Tag_Details4,
MAX(CASE WHEN row_num % 4 = 1 THEN [Selling_Price] END) AS Selling_Price1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Selling_Price] END) AS Selling_Price2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Selling_Price] END) AS Selling_Price3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Selling_Price] END) AS Selling_Price4,
 MAX(CASE WHEN row_num % 4 = 1 THEN [Equivalent_18K] END) AS Equivalent_18K_1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Equivalent_18K] END) AS Equivalent_18K_2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Equivalent_18K] END) AS Equivalent_18K_3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Equivalent_18K] END) AS Equivalent_18K_4
  FROM (  
  SELECT        [Barcode],     [Description],     [Image_DB],      [External_Ref_Number],[Selling_Price],
[Equivalent_18K],   '1' as [Tag_Details],  
    ROW_NUMBER() OVER (ORDER BY Barcode) AS row_num
FROM 
    Z_Inventory Z
	) AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4)

END
        
                      ", con)
            ' SQL Server checks column names against the existing Z_Inventory table when the
            ' procedure is altered. If Selling_Price or Equivalent_18K is missing, the ALTER fails
            ' and the definition from Execute_HF_175 stays in place.
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','1','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','1','Failure'" & ")"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Both columns are added by one statement. If it fails, neither column is added, and
            ' the Update below then fails as well.
            Dim Command As New SqlCommand("
     
            Alter Table Online_Order_Details
            Add Discount_flag char(10),
             Chain_Type nvarchar(50);
        
                      ", con)
            ' Discount_flag is char(10) and Chain_Type is nvarchar(50). Both start as NULL in
            ' existing rows until the next step runs.
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','2','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','2','Failure'" & ")"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Both columns are filled only on rows whose Discount_flag is null. Chain_Type is
            ' matched through that condition, not its own null check.
            Dim Command As New SqlCommand("
     
            Update Online_Order_Details
            set  Discount_flag ='0',Chain_Type ='' where Discount_flag is null
        
                      ", con)
            ' Rows whose Discount_flag was set before this step are skipped, even if Chain_Type is
            ' NULL. For example, with 10 rows of which 3 already hold Discount_flag '1', only the
            ' other 7 get Chain_Type ''.
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','3','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','3','Failure'" & ")"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Resizing to nvarchar(500) fails if existing values would be cut, and the step is
            ' then logged as 'Failure'.
            Dim Command As New SqlCommand("
     
           Alter Table Z_Receipt_Manager
            Alter Column Invoice_txt nvarchar(500)
        
                      ", con)
            Command.ExecuteNonQuery()
            con.Close()
            ' Unlike the Add steps, this ALTER COLUMN can succeed again on a rerun, because
            ' changing a column to the type it already has is not an error.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','4','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','4','Failure'" & ")"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Resource has no default constraint. Step 6 fills only the rows that exist now, so
            ' rows inserted later without a Resource value still get NULL.
            Dim Command As New SqlCommand("
     
            Alter Table Product
             ADD Resource nvarchar(50);
        
                      ", con)
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','5','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','5','Failure'" & ")"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Rows added before the column existed get an empty string instead of null.
            Dim Command As New SqlCommand("
     
            Update Product
            set resource='' where resource is null
        
                      ", con)
            ' The Update names the column in lower case. SQL Server matches it to the Resource
            ' column added above only when the database collation is case-insensitive.
            Command.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','6','Ok'" & ")"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" & "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.0.8','176','6','Failure'" & ")"
            Create_DB_Version()
        End Try
#End Region

    End Sub

End Class
