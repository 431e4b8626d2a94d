Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting.Shape
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports DevExpress.XtraPrinting.Native.WebClientUIControl
Imports FaceSDK.NET
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Web
Imports DevExpress.Charts.Native
Imports Seagull.BarTender.Print

Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs schema upgrade 18 as independent steps. Each step has its own Try, so a failing
    ''' step, such as an ALTER whose column already exists on a rerun, is logged as Failure and the
    ''' remaining steps still run. On entry, con must already be assigned and closed, because every
    ''' step begins with con.Open().
    ''' </summary>
    Public Sub Execute_HF_18()

        ' sql holds each step's command text in turn. Every step assigns it before building its
        ' SqlCommand, so no step runs text left over from the step before.
        Dim sql As String

        Try

            ' Sub ID 1. If Open itself throws, for example because the server cannot be reached,
            ' the Catch logs Failure for this step, and the next step tries to open again.
            con.Open()
            sql = "
        Alter Table Z_Barcode
        Add Color nvarchar(50)

"
            ' cmd is declared inside each Try block, so every step gets its own variable, and the
            ' repeated name does not clash.
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            ' The log row text is placed in sql_Statement before Create_DB_Version is called, and
            ' each step builds it again with its own sub ID and status.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','1','Ok')"
            ' Create_DB_Version runs inside the Try. If it throws, the Catch runs as well and puts
            ' the Failure text for the same sub ID into sql_Statement, replacing the Ok text.
            Create_DB_Version()

        Catch ex As Exception

            ' Closing here lets the next step's con.Open() succeed. Opening a SqlConnection that
            ' is already open throws, so every later step would then be logged as Failure.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','1','Failure')"
            ' Nothing inside the Catch guards this call. If it throws, the exception ends
            ' Execute_HF_18 and the remaining steps are skipped.
            Create_DB_Version()

        End Try

        ' Sub ID 2 runs whether or not sub ID 1 succeeded, because none of the Z_Barcode columns
        ' depends on another.
        Try

            con.Open()
            sql = "
        Alter Table Z_Barcode
        Add Stock_Type nvarchar(50)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','2','Failure')"
            Create_DB_Version()

        End Try

        ' Remarks is nvarchar(500), room for ten times the 50 characters allowed in Color and
        ' Stock_Type.
        Try

            con.Open()
            sql = "
        Alter Table Z_Barcode
        Add Remarks nvarchar(500)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','3','Failure')"
            Create_DB_Version()

        End Try

        Try

            ' The Z_Invoice_Details steps log HF_SUB_ID 13 to 15, apart from the Z_Barcode steps'
            ' 1 to 3.
            con.Open()
            sql = "
        Alter Table Z_Invoice_Details
        Add Color nvarchar(50)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','13','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','13','Failure')"
            Create_DB_Version()

        End Try

        Try

            con.Open()
            sql = "
        Alter Table Z_Invoice_Details
        Add Stock_Type nvarchar(50)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','14','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','14','Failure')"
            Create_DB_Version()

        End Try

        ' Z_Invoice_Details gets the same three columns with the same sizes as Z_Barcode, so a
        ' value that fits one table's column also fits the other's.
        Try

            con.Open()
            sql = "
        Alter Table Z_Invoice_Details
        Add Remarks nvarchar(500)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','15','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','15','Failure')"
            Create_DB_Version()

        End Try

        ' Sub ID 4 comes after sub IDs 13 to 15 in the code, so its log row is written after
        ' theirs. It is the last step stamped 5.5.0.0.
        Try

            ' Existing Z_Sales_Report rows get null in Cost_Price, and no step in this method
            ' fills it.
            con.Open()
            sql = "
        Alter Table Z_Sales_Report
        Add Cost_Price numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.0','18','4','Failure')"
            Create_DB_Version()

        End Try

        ' Sub IDs 5 to 7 add the Product_Details columns that the sub ID 8 update sets. This is
        ' the first step whose log row carries 5.5.0.2.
        Try

            con.Open()
            sql = "
        Alter Table Product_Details
        Add Vat_Percentage numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','5','Failure')"
            Create_DB_Version()

        End Try

        Try

            con.Open()
            sql = "
        Alter Table Product_Details
        Add VAT_AMOUNT numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','6','Failure')"
            Create_DB_Version()

        End Try

        Try

            con.Open()
            sql = "
        Alter Table Product_Details
        Add TOTAL_TTC numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','7','Failure')"
            Create_DB_Version()

        End Try

        Try

            ' This must run after the Vat_Percentage, VAT_AMOUNT and TOTAL_TTC columns are added;
            ' if any is missing, the UPDATE fails and is logged as Failure. It runs as its own
            ' command, so the new columns exist when it is compiled.
            con.Open()
            ' Only rows with no VAT amount are touched, so a rerun keeps values already set. On
            ' the first run every existing row is null and gets zero VAT. For example,
            ' item_Selling_Price 12.50 gives TOTAL_TTC 12.50, VAT_Amount 0 and Vat_Percentage 0.
            sql = "
       Update Product_Details set Vat_Percentage='0',TOTAL_TTC=item_Selling_Price,VAT_Amount=0 where VAT_Amount is null

"
            ' Vat_Percentage receives the text '0', which SQL Server converts to 0.00. The filter
            ' tests only VAT_Amount, so a row that already has VAT_Amount set but Vat_Percentage
            ' null is left alone.
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','8','Failure')"
            Create_DB_Version()

        End Try

        ' Sub IDs 9 to 11 add Product's columns. Product keeps its VAT total in TOTAL_VAT, where
        ' Product_Details uses VAT_AMOUNT, and the sub ID 12 update tests TOTAL_VAT for null.
        Try

            con.Open()
            sql = "
        Alter Table Product
        Add Vat_Percentage numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','9','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','9','Failure')"
            Create_DB_Version()

        End Try

        Try

            con.Open()
            sql = "
        Alter Table Product
        Add TOTAL_VAT numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','10','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','10','Failure')"
            Create_DB_Version()

        End Try

        Try

            con.Open()
            sql = "
        Alter Table Product
        Add TOTAL_TTC numeric(18,2)

"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','11','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','11','Failure')"
            Create_DB_Version()

        End Try

        Try

            ' This depends on the Product columns added in the three steps above, in the same way
            ' as the Product_Details update.
            con.Open()
            ' Total_VAT null marks unfilled rows. With no VAT, TOTAL_TTC copies
            ' Total_Selling_Price, so 40.00 stays 40.00.
            sql = "
       Update Product set Vat_Percentage='0',TOTAL_TTC=Total_Selling_Price,TOTAL_VAT=0 where Total_VAT is null

"
            ' A Product row whose Total_Selling_Price is null gets TOTAL_TTC null but TOTAL_VAT 0.
            ' Because the filter tests TOTAL_VAT, such a row is not picked again on a rerun.
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','12','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','12','Failure')"
            Create_DB_Version()

        End Try

        Try

            ' CREATE TABLE fails if Display_Quote already exists, so on a rerun this step logs
            ' Failure and leaves the existing table as it is.
            con.Open()
            ' The new table has one nullable Quote column of up to 250 characters and no key, so
            ' the same quote text can be stored more than once.
            sql = "CREATE TABLE [dbo].[Display_Quote](
	[Quote] [nvarchar](250) NULL
) ON [PRIMARY]
"
            Dim cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()
            con.Close()

            ' Sub ID 16 is the highest sub ID in this method, and its row is the last one written.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','16','Ok')"
            Create_DB_Version()

        Catch ex As Exception

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" + Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "','5.5.0.2','18','16','Failure')"
            Create_DB_Version()

        End Try

    End Sub

End Class
