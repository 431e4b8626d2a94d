' Applies one database hotfix, numbered 14, as a fixed series of schema and data steps run against
' the shared connection con. Each step opens con, runs a single SQL statement and closes con. It
' then assigns an HF_LOG insert to the shared sql_Statement field and calls Create_DB_Version,
' with the status 'Ok' from the Try or 'FAILURE' from the Catch. Steps are separate Try blocks, so
' a failed step is logged and the next one still runs. Most steps add an Image_DB column to one
' table; others add numeric and text columns to Consignment_Details and the two purchase order
' tables, and two steps replace NULLs with zero.
Imports DevExpress.Data.Filtering.Helpers
Imports System.Data.SqlClient
Imports RestSharp
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.Caching
Imports Microsoft.Reporting.WinForms
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.Data.SqlTypes
Imports RestSharp.Authenticators.OAuth2
Imports DPFP

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    Public Sub Execute_HF_14()
        'Syrilix-911 - Image Attachment in grid view
        Try
            ' SQL Server rejects an ADD for a column that already exists. On a second run, each
            ' Alter step is logged as FAILURE even though the column is in place.
            con.Open()
            ' The VB multi-line string keeps its line breaks and indentation inside the command
            ' text, and SQL Server reads them as whitespace. The image type holds variable-length
            ' binary data, and because no NOT NULL or DEFAULT is given, the new column is NULL on
            ' every existing row.
            Dim cmdAccount As New SqlCommand(" Alter Table Production_Order
            Add Image_DB Image
 ", con)
            ' For DDL such as ALTER TABLE, ExecuteNonQuery returns -1 rather than a row count, and
            ' the value is not read here; success is judged only by whether the call throws.
            cmdAccount.ExecuteNonQuery()
            ' Close sits after ExecuteNonQuery inside the Try, so it runs only when the statement
            ' succeeded; the Catch does not close con.
            con.Close()
            ' The Ok row is built only after ExecuteNonQuery returns. If Create_DB_Version throws
            ' here, the Catch below also writes a FAILURE row for this same sub-step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','1','Ok')"
            ' Create_DB_Version is called inside the Try. Any exception it raises is treated as a
            ' failure of the step itself.
            Create_DB_Version()
        Catch

            ' This call is outside any Try. If it throws, the exception leaves Execute_HF_14 and
            ' none of the later steps run.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','1','FAILURE')"
            Create_DB_Version()

        End Try
        ' Steps share con but not their Try blocks. If step 1 fails, for example because
        ' Production_Order already has Image_DB, this data fix still runs.
        Try
            con.Open()
            ' Only NULL amounts are set to zero, so existing values are kept and the step can be
            ' run again with no change.
            Dim cmdAccount As New SqlCommand(" Update Client_Payment_Details
                set Amount_Gold=0 where Amount_Gold is null
             ", con)
            ' For an UPDATE, ExecuteNonQuery returns the number of changed rows, and that number
            ' is discarded. With no NULL Amount_Gold left, 0 rows change and the step is still
            ' logged as Ok.
            cmdAccount.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses the invariant culture, so its separators and calendar do not
            ' follow the user's regional settings. The resulting yyyy-MM-ddTHH:mm:ss text is an
            ' ISO 8601 form that SQL Server reads the same way under any language setting. Now
            ' gives local time, not UTC.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','2','Ok')"
            Create_DB_Version()
        Catch

            ' The bare Catch keeps no exception object, so the error message is discarded and only
            ' the FAILURE status for sub-id 2 reaches HF_LOG.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','2','FAILURE')"
            Create_DB_Version()

        End Try

        ' Inventory and Stones_Inventory get Image_DB in separate steps 3 and 4, so either table
        ' can end up with the column while the other does not.
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Inventory
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','3','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','3','FAILURE')"
            Create_DB_Version()

        End Try

        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Stones_Inventory
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','4','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','4','FAILURE')"
            Create_DB_Version()

        End Try
        ' Purchase_Order_Details gets Image_DB here as sub-id 5 and a Remarks column later as
        ' sub-id 21. The two steps are independent, so one column may exist without the other.
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Purchase_Order_Details
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','5','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','5','FAILURE')"
            Create_DB_Version()

        End Try

        ' Gold_Purchase and Gold_Purchase_Details are handled in separate steps, as sub-ids 6 and
        ' 11.
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Gold_Purchase
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','6','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','6','FAILURE')"
            Create_DB_Version()

        End Try
        ' Sub-ids 7 to 9 give Z_Certificate, Z_Invoice_Details and Z_Inventory the same nullable
        ' Image_DB column. Z_Sales_Report gets it much later, as sub-id 23.
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Z_Certificate
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','7','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','7','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Z_Invoice_Details
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','8','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','8','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Z_Inventory
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','9','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','9','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Product
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','10','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','10','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Gold_Purchase_Details
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','11','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','11','FAILURE')"
            Create_DB_Version()

        End Try


        ' Sub-ids 12 to 14 add Image_DB to the user, client and supplier attachment tables, one
        ' table per step, in that order.
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table User_Attachments
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','12','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','12','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Client_Attachments
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','13','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','13','FAILURE')"
            Create_DB_Version()

        End Try

        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Supplier_Attachments
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','14','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','14','FAILURE')"
            Create_DB_Version()

        End Try


        ' Users is the last image-column step in the numbered run. After it, the sub-ids move on
        ' to the Consignment_Details columns.
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand(" Alter Table Users
            Add Image_DB Image
 ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','15','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','15','FAILURE')"
            Create_DB_Version()

        End Try

        'GS-1052 - VAT %y, Amount 
        'GS-1053- 995 Gold in Supplier Customer
        'GS-1055- Money Selling Price
        'GS-1070/11 Consignment Weights added in POs
        'GS-1124 - Labeling issue with the Weight in PO Details Report
        Try
            ' Each new Consignment_Details column is added in its own step, so one failure does
            ' not block the others. Steps 16 to 19.1 must come before step 20, which sets all of
            ' them.
            con.Open()
            ' numeric(18,2) keeps two decimal places. A value of 12.345 is stored as 12.35.
            Dim cmdAccount As New SqlCommand("Alter Table Consignment_Details Add Vat_Percentage numeric(18,2) ", con)
            ' Each Consignment_Details column added in steps 16 to 19 and 24 starts as NULL on
            ' existing rows. The update logged as sub-id 20 then replaces those NULLs with zero.
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','16','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','16','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            ' VAT_AMOUNT is the only column the later update tests. If this step fails, that
            ' update names a column that does not exist.
            Dim cmdAccount As New SqlCommand("Alter Table Consignment_Details Add VAT_AMOUNT numeric(18,2) ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','17','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','17','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand("Alter Table Consignment_Details Add Money_Selling_Price numeric(18,2) ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','18','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','18','FAILURE')"
            Create_DB_Version()

        End Try

        Try
            con.Open()
            ' Weight_995 has the same two-place scale, so fine-gold weights are rounded to
            ' hundredths.
            Dim cmdAccount As New SqlCommand("Alter Table Consignment_Details Add Weight_995 numeric(18,2) ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','19','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','19','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            ' The line break inside this literal falls between the table name and ADD, which SQL
            ' Server reads as whitespace.
            Dim cmdAccount As New SqlCommand("Alter Table Consignment_Details
                        Add Weight_Platinum numeric(18,2) ", con)
            cmdAccount.ExecuteNonQuery()
            con.Close()
            ' HF_SUB_ID is numeric(18,0), so a fraction such as 19.1 would be stored as 19. This
            ' step therefore takes 24, the next id the hotfix leaves free.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','24','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','24','FAILURE')"
            Create_DB_Version()

        End Try
        ' This update has to run after all five ALTER steps above it, because it names all five
        ' columns.
        Try
            con.Open()
            ' Only VAT_AMOUNT is tested. Every matching row gets all five columns set to zero,
            ' even if one of the other four already has a value. A row with VAT_AMOUNT set and
            ' another of these columns NULL is not touched. The quoted '0' values are converted by
            ' SQL Server to the numeric column type.
            Dim cmdAccount As New SqlCommand("Update Consignment_Details set Weight_Platinum=0,VAT_AMOUNT='0',
            VAT_Percentage='0',Weight_995=0, Money_Selling_Price=0 where VAT_AMOUNT is null ", con)
            ' SQL Server resolves every column name before changing any row. If any of the five
            ' columns failed to be added, the whole statement fails, no row changes and sub-id 20
            ' is logged as FAILURE. For example, with Weight_995 missing, VAT_AMOUNT stays NULL on
            ' every row.
            cmdAccount.ExecuteNonQuery()
            con.Close()
            ' On a second run, every row that had a NULL VAT_AMOUNT already holds 0. No row
            ' matches, and the step is logged as Ok again without changing data.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','20','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','20','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            ' Remarks can hold up to 500 characters. Existing rows stay NULL, because no update
            ' below fills this column.
            Dim cmdAccount As New SqlCommand("Alter Table Purchase_Order_Details
                        Add Remarks nvarchar(500) ", con)
            ' nvarchar stores Unicode text, so remarks in any script are kept as entered.
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','21','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','21','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmdAccount As New SqlCommand("Alter Table Purchase_Order
                        Add Remarks nvarchar(500) ", con)
            ' Purchase_Order gets a Remarks column of the same nvarchar(500) type in its own step,
            ' so a failure on Purchase_Order_Details does not block it.
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','22','Ok')"
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','22','FAILURE')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            ' This step adds the same Image_DB column to one more table and is logged as sub-id
            ' 23.
            Dim cmdAccount As New SqlCommand("Alter Table Z_Sales_Report
                        Add  Image_DB Image ", con)
            ' The double space before Image_DB is plain whitespace and does not change the
            ' statement.
            cmdAccount.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','23','Ok')"
            ' Sub-id 23 is the last step in source order, but 24 was logged earlier. Sorting
            ' HF_LOG by HF_SUB_ID therefore does not show the order in which the steps ran.
            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.0','14','23','FAILURE')"
            Create_DB_Version()

        End Try
    End Sub
End Class
