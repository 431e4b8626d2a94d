Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Mail
Imports AForge.Video
Imports AForge.Imaging
Imports AForge.Video.DirectShow
Imports AForge.Imaging.Filters
Imports System.ServiceProcess
Imports BCrypt.Net
Imports System.Drawing.Text
Imports System.Drawing.Printing
Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs twelve steps in a fixed order and logs them as sub steps 1 to 9, then 12, 10 and 11, so
    ''' sorting HF_LOG by HF_SUB_ID does not give execution order. Steps 2, 4 and 6 fill the columns
    ''' that steps 1, 3 and 5 add. The method returns nothing, and HF_LOG is the only record of
    ''' which steps succeeded.
    ''' </summary>
    Public Sub Execute_HF_7()
        Try
            ' On a database that already has this column, the ADD fails, the Catch logs FAILURE
            ' for sub step 1, and the method goes on to the next step.
            con.Open()

            ' Safe_Secondary is added as nullable with no default, so every existing Funds row
            ' holds NULL until step 2 runs. numeric(18,2) keeps 16 digits before the point, so
            ' 1234.567 is stored as 1234.57.
            Dim cmd4 As New SqlCommand(" Alter Table Funds
                Add Safe_Secondary numeric(18,2)
 ", con)
            ' For a DDL statement ExecuteNonQuery returns -1. The value is discarded, so success
            ' here means only that no exception was raised.
            cmd4.ExecuteNonQuery()
            ' Close sits after the statement inside the Try, so it is reached only when
            ' ExecuteNonQuery returns normally.
            con.Close()
            ' Entry_Date is built from Now as ISO 8601 text with the invariant culture, which SQL
            ' Server parses the same way under any session date settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','1','Ok')"

            ' sql_Statement is a shared field that each step overwrites. It is set immediately
            ' before Create_DB_Version, which takes no argument, so that order is the only link
            ' between this log text and the call.
            Create_DB_Version()
        Catch ex As Exception
            ' A failure row carries the same version, hotfix and sub step numbers as the success
            ' row, so sub step numbers must stay unique within a hotfix to tell steps apart.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','1','FAILURE')"
            Create_DB_Version()
        End Try
        ' This step needs Safe_Secondary from the step above. It runs even if that step failed,
        ' because the column may already exist from an earlier run.
        Try
            con.Open()
            ' The text '0' becomes a numeric 0 in the numeric(18,2) column. Only null rows change,
            ' so repeating the step leaves existing amounts alone.
            Dim cmd41 As New SqlCommand(" Update Funds Set Safe_Secondary='0' where safe_Secondary is null
 ", con)
            ' ExecuteNonQuery returns the number of rows updated, and that number is ignored. An
            ' update that touches 0 rows, for example when no Funds row is null, still logs Ok.
            cmd41.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','2','FAILURE')"
            Create_DB_Version()
        End Try
        ' Suppliers and Other_Accounts each get Default_Currency in a step of its own, so one
        ' table can end up with the column while the other does not.
        Try
            con.Open()
            ' Default_Currency is nullable nvarchar(50) with no default. Existing suppliers get
            ' NULL here and only receive 'Primary' in step 4.
            Dim cmd4 As New SqlCommand(" Alter table Suppliers
                Add Default_Currency nvarchar(50)
 ", con)
            cmd4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','3','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','3','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Suppliers with no currency set get 'Primary'. Rows that already have a value are
            ' left unchanged, so this step can run again without effect.
            Dim cmd4U As New SqlCommand(" Update Suppliers
               Set Default_Currency ='Primary' where Default_Currency is null
 ", con)
            ' As in step 2, the updated row count is not checked, so a Suppliers table with no
            ' null currencies still logs Ok for sub step 4.
            cmd4U.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','4','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','4','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Steps 5 and 6 repeat the Suppliers pair for Other_Accounts. If step 5 fails and the
            ' column was not already there, step 6 runs against a missing column and logs its own
            ' FAILURE.
            Dim cmd40 As New SqlCommand(" Alter table Other_Accounts
                Add Default_Currency nvarchar(50)
 ", con)
            cmd40.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','5','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','5','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Same 'Primary' default as for Suppliers, applied to Other_Accounts rows whose
            ' Default_Currency is null.
            Dim cmd4UO As New SqlCommand(" Update Other_Accounts
               Set Default_Currency ='Primary' where Default_Currency is null
 ", con)
            cmd4UO.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','6','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','6','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Add_Funds is char(10), so a shorter stored value comes back padded with spaces to 10
            ' characters.
            Dim cmd4AF As New SqlCommand("  Alter table Supplier_Purchases
                        Add Add_Funds char(10)
                    ", con)
            ' SQL Server comparisons ignore trailing spaces, so Add_Funds = 'abc' matches the
            ' padded value. A VB string comparison on the value read back does not ignore them, so
            ' trim the value before comparing.
            cmd4AF.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','7','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','7','FAILURE')"
            Create_DB_Version()
        End Try

        ' Steps 8 and 9 are independent. If Production_Order already has Expected_Delivery_Date,
        ' step 8 logs FAILURE and step 9 still adds the column to product.
        Try
            con.Open()
            ' The same column name, Expected_Delivery_Date, is added to Production_Order here and
            ' to product in the next step.
            Dim cmd4DE As New SqlCommand(" Alter table Production_Order
               add Expected_Delivery_Date datetime
 ", con)
            ' datetime stores time in steps of about 3.33 milliseconds, so a value written from VB
            ' with finer precision comes back rounded to .000, .003 or .007 of a second.
            cmd4DE.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','8','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','8','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This step runs whether or not step 8 succeeded, so product can hold
            ' Expected_Delivery_Date while Production_Order lacks it, or the other way round.
            Dim cmd4DEP As New SqlCommand(" Alter table product
               add Expected_Delivery_Date datetime
 ", con)
            cmd4DEP.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','9','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','9','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Image_Directory is nullable nvarchar(500), so existing products have no directory
            ' until one is written.
            Dim cmd4DEPI As New SqlCommand(" Alter table product
               add Image_Directory nvarchar(500)
 ", con)
            cmd4DEPI.ExecuteNonQuery()
            con.Close()
            ' This step logs sub step 12, apart from the Expected_Delivery_Date step above.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','12','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','12','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Creates the quotation header table. ID is IDENTITY but no primary key or constraint
            ' is declared. Subtotal and Discount are nvarchar text while the totals are
            ' numeric(18,2), so readers must convert them before any arithmetic.
            Dim cmd4MA As New SqlCommand("  

CREATE TABLE [dbo].[Quotation_Main](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[O_ID] [numeric](18, 0) NULL,
	[O_Date] [datetime] NULL,
	[O_Status] [nvarchar](50) NULL,
	[Subtotal] [nvarchar](50) NULL,
	[Discount] [nvarchar](50) NULL,
	[Total] [numeric](18, 2) NULL,
	[State_Tax] [numeric](18, 2) NULL,
	[Excise_Tax] [numeric](18, 2) NULL,
	[Additional_Tax] [numeric](18, 2) NULL,
	[Total_After_Tax] [numeric](18, 2) NULL,
	[Gold_Purchase] [numeric](18, 2) NULL,
	[Operation_Day] [datetime] NULL,
	[Operation_Day_Order_ID] [numeric](18, 0) NULL,
	[Shift_ID] [numeric](18, 0) NULL,
	[I_ID] [numeric](18, 0) NULL,
	[Remarks] [nvarchar](200) NULL,
	[Payment_Flag] [nvarchar](50) NULL,
	[Credit_Flag] [nchar](10) NULL,
	[C_ID] [numeric](18, 0) NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Counter] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_By] [nvarchar](50) NULL,
	[Employee] [nvarchar](50) NULL,
	[paid_amount] [numeric](18, 2) NULL,
	[Delivery_Status] [nvarchar](50) NULL,
	[Delivered_By] [nvarchar](50) NULL,
	[Delivered_To] [nvarchar](50) NULL,
	[Delivery_Notes] [nvarchar](500) NULL,
	[Delivered_Time] [datetime] NULL,
	[Payment_Type] [nvarchar](50) NULL,
	[warehouse] [nvarchar](50) NULL,
	[Split_Flag] [char](10) NULL,
	[Total_Gold_995] [numeric](18, 2) NULL,
	[Total_Money] [numeric](18, 2) NULL,
	[Shopify_Order_ID] [nvarchar](50) NULL
) ON [PRIMARY]

 ", con)
            ' ID is IDENTITY(1,1), so the first quotation gets 1, the next 2, and so on. Values
            ' taken by failed inserts are not reused, so gaps can appear. Credit_Flag and
            ' Delete_Flag are nchar(10) and Split_Flag is char(10), so all three come back padded
            ' to 10 characters. If a table with this name already exists, the CREATE raises an
            ' error and sub step 10 logs FAILURE.
            cmd4MA.ExecuteNonQuery()
            con.Close()
            ' Sub step 10 is logged after sub step 12 above, so its Entry_Date is later even
            ' though its number is lower.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','10','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','10','FAILURE')"
            Create_DB_Version()
        End Try
        ' Gold_Ounce and Silver_Ounce are char(10) text while Platinum_Ounce is numeric(18,2), so
        ' code that reads the three ounce columns cannot treat them the same way. The (18,3)
        ' weight columns keep 15 digits before the point, so 12.3456 is stored as 12.346.
        Try
            con.Open()
            ' Creates the quotation line table. It is linked to Quotation_Main only by matching
            ' column names such as O_ID; no foreign key is declared. Metal weights keep three
            ' decimals (numeric(18,3)) except Weight_995 and Weight_Platinum, which keep two.
            Dim cmd4QU As New SqlCommand("  

CREATE TABLE [dbo].[Quotation_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Stock_ID] [numeric](18, 0) NULL,
	[Barcode] [nvarchar](50) NULL,
	[Description] [nvarchar](50) NULL,
	[Price] [numeric](18, 2) NULL,
	[Cost_Extra] [numeric](18, 2) NULL,
	[Cost_Price] [numeric](18, 2) NULL,
	[Qty] [numeric](18, 2) NULL,
	[Qty_R] [numeric](18, 2) NULL,
	[Total_Price] [numeric](18, 2) NULL,
	[Item_Discount] [numeric](18, 2) NULL,
	[Final_Price] [numeric](18, 2) NULL,
	[CT_ID] [numeric](18, 0) NULL,
	[C_ID] [numeric](18, 0) NULL,
	[S_ID] [numeric](18, 0) NULL,
	[O_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Operation_Day] [datetime] NULL,
	[Operation_Day_Order_ID] [numeric](18, 0) NULL,
	[Shift_Id] [numeric](18, 0) NULL,
	[Counter] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL,
	[Stock_Type] [nvarchar](50) NULL,
	[Item_Type] [nvarchar](50) NULL,
	[Inventory_Type] [nvarchar](50) NULL,
	[Weight_Gold] [numeric](18, 3) NULL,
	[Weight_Silver] [numeric](18, 3) NULL,
	[Weight_Diamond_A] [numeric](18, 3) NULL,
	[Weight_Diamond_B] [numeric](18, 3) NULL,
	[Weight_OS] [numeric](18, 3) NULL,
	[Selling_Price_Gram] [numeric](18, 2) NULL,
	[Buying_Price_Gram] [numeric](18, 2) NULL,
	[Employee] [nvarchar](50) NULL,
	[Modified_By] [nvarchar](100) NULL,
	[Gold_Ounce] [char](10) NULL,
	[Silver_Ounce] [char](10) NULL,
	[Invoice_Text] [nvarchar](250) NULL,
	[warehouse] [nvarchar](50) NULL,
	[Unit_Price] [numeric](18, 2) NULL,
	[Money_Selling_Price] [numeric](18, 2) NULL,
	[Weight_995] [numeric](18, 2) NULL,
	[Platinum_Ounce] [numeric](18, 2) NULL,
	[Weight_Platinum] [numeric](18, 2) NULL,
	[Vat_Percentage] [numeric](18, 2) NULL,
	[VAT_AMOUNT] [numeric](18, 2) NULL,
	[Model] [nvarchar](50) NULL
) ON [PRIMARY]

 ", con)
            ' If this CREATE fails because the table already exists, the FAILURE row is the only
            ' record. The existing table is not checked against this column list.
            cmd4QU.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','11','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.0','7','11','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub

    Public Sub Execute_HF_8()
        Try
            con.Open()

            ' VAT is numeric(18,2), so a rate such as 20.125 is stored rounded to 20.13. Country
            ' is nvarchar(50); nothing here makes it unique, so one country can be entered more
            ' than once.
            Dim cmd1 As New SqlCommand("CREATE TABLE [dbo].[Setup_Country_Map](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Country] [nvarchar](50) NULL,
	[VAT] [numeric](18, 2) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_Flag] [char](10) NULL
) ON [PRIMARY]

 ", con)
            ' Delete_Flag, Delete_User and Delete_Date let a country row be marked as deleted
            ' instead of removed. Delete_Flag is char(10), so a stored flag comes back padded to
            ' 10 characters. ID is IDENTITY(1,1), and no key is declared on it.
            cmd1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','1','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            ' Clients.Country is free text, with nothing tying it to Setup_Country_Map.Country;
            ' the two match only if the same text is stored.
            Dim cmd2 As New SqlCommand("Alter Table Clients
            Add Country nvarchar(50)

 ", con)
            ' Country is nullable with no default, so existing clients have no country until one
            ' is written.
            cmd2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','2','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','2','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            ' Shopify IDs are stored as nvarchar(50) text rather than numbers, so they are
            ' compared and joined as strings. An ID longer than 50 characters does not fit.
            Dim cmd3 As New SqlCommand("Alter Table Purchase_Order_Details
            Add Shopify_Product_ID nvarchar(50)

 ", con)
            cmd3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','3','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','3','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            ' Purchase_Order_Details receives both Shopify IDs in two separate steps, so one can
            ' be added while the other fails.
            Dim cmd4 As New SqlCommand("Alter Table Purchase_Order_Details
            Add Shopify_Variant_ID nvarchar(50)

 ", con)
            cmd4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','4','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','4','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            ' Inventory gets only Shopify_Variant_ID in this hotfix.
            Dim cmd5 As New SqlCommand("Alter Table Inventory
            Add Shopify_Variant_ID nvarchar(50)

 ", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','5','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','5','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            ' Inventory_Audit_Log gets Shopify_Product_ID here and Shopify_Variant_ID in step 7,
            ' the same pair that steps 3 and 4 add to Purchase_Order_Details.
            Dim cmd6 As New SqlCommand("Alter Table Inventory_Audit_Log
            Add Shopify_Product_ID nvarchar(50)

 ", con)
            cmd6.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','6','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','6','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            Dim cmd7 As New SqlCommand("Alter Table Inventory_Audit_Log
            Add Shopify_Variant_ID nvarchar(50)

 ", con)
            cmd7.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','7','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','7','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()

            ' Shopify_Sold_Not_Inventory gets only Shopify_Variant_ID in this method. No
            ' Shopify_Product_ID column is added to it here.
            Dim cmd8 As New SqlCommand("Alter Table Shopify_Sold_Not_Inventory
            Add Shopify_Variant_ID nvarchar(50)

 ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','8','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','8','8','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub


    Public Sub Execute_HF_9()
        Try
            con.Open()

            ' Email_To and Subject allow 50 characters and Body allows 1000. Longer values sent by
            ' a later insert are rejected by SQL Server with a truncation error.
            Dim cmd1 As New SqlCommand(" CREATE TABLE [dbo].[Email_Logging](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Email_To] [nvarchar](50) NULL,
	[Subject] [nvarchar](50) NULL,
	[Body] [nvarchar](1000) NULL,
	[Entry_Date] [datetime] NULL,
	[Employee] [nvarchar](50) NULL,
	[Status] [nvarchar](50) NULL
) ON [PRIMARY]

 ", con)
            ' Entry_Date has no default, so an Email_Logging row gets a time only if the insert
            ' supplies one; otherwise it stays NULL. Status is free text of up to 50 characters.
            cmd1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','9','1','Ok')"

            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.3.0.1','9','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub
End Class
