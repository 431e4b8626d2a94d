' Applies database schema hotfixes 208 to 212 as methods of the Frm_LOGO form, each sending plain
' T-SQL over the shared connection con. Every method splits its work into separately guarded
' steps: each step opens con, runs one command, closes con, and then records an Ok or FAILURE row
' for its HF_ID and HF_SUB_ID. The log text is left in the shared field sql_Statement and
' Create_DB_Version is called with no arguments, so the assignment must come before that call. A
' failing step is caught and logged, so later steps in the same method still run.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Text
Imports DevExpress.Pdf.Native.BouncyCastle.Asn1.X509
Imports System.Web.UI.WebControls
Imports System.Math
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms
Imports System.Data.Common
Imports DocumentFormat.OpenXml.Bibliography
Imports System.Drawing.Drawing2D
Imports System.Media
Imports DocumentFormat.OpenXml.Math
Imports DevExpress.XtraPrinting
Imports System.Security.Policy
Imports System.Web.UI
Imports DevExpress.Pdf.Native.BouncyCastle.Ocsp
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Runtime.InteropServices.ComTypes
Imports Microsoft.Office.Interop
Imports DevExpress.Office
Imports AxBarcodeXLib.Arkaim
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports DevExpress.XtraBars
Imports Syncfusion.XlsIO
Imports Syncfusion.Presentation
Imports Syncfusion.UI.Xaml.Diagram
Imports AxBARCODEPRINTLib

Partial Public Class Frm_LOGO

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds a char(10) flag column to License, then gives every row that lacks a value the default
    ''' '0'. The two steps are logged as sub-steps 1 and 2.
    ''' </summary>
    Sub Execute_HF_208()

        Try
            'The query allows the user to enter Images grouped by category   between the stone section yes or no

            con.Open()
            Dim adapter As SqlCommand
            ' The ALTER runs as its own command because SQL Server compiles a whole batch before
            ' running it. An UPDATE naming the new column in the same batch would fail on an
            ' unknown column name.
            adapter = New SqlCommand(" 
                Alter Table License
               Add Download_Images_Grouped_By_Category char(10)
               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            ' InvariantCulture with a literal T keeps the yyyy-MM-ddTHH:mm:ss shape, with colons
            ' and a Gregorian year, whatever the workstation culture is. SQL Server reads that
            ' shape as an unambiguous datetime literal.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','208','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' On a re-run the column already exists, so the ALTER throws and sub-step 1 is logged
            ' as FAILURE. Sub-step 2 below still runs.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','208','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            'Set the default value where Images grouped by category is not set

            con.Open()
            Dim adapter As SqlCommand
            ' Only NULLs are touched, so rows that already hold a value keep it. Because the
            ' column is char(10), the default is padded and stored as '0' followed by nine spaces.
            ' SQL Server's = comparison ignores that padding, but a .NET string comparison of the
            ' value read back does not.
            adapter = New SqlCommand(" 
                Update License
                Set Download_Images_Grouped_By_Category ='0' where Download_Images_Grouped_By_Category is Null
               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','208','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','208','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds a single nvarchar(max) Price_Text column to Z_Certificate. No default is given, so
    ''' existing rows read NULL.
    ''' </summary>
    Sub Execute_HF_209()

        Try
            'The query allows the user to enter Price text 

            con.Open()
            Dim adapter As SqlCommand
            adapter = New SqlCommand(" 
                Alter Table Z_Certificate
               Add Price_Text nvarchar(max)
               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','209','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','209','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Creates the Employee_Work_Logging table in one step, logged as sub-step 1.
    ''' </summary>
    Sub Execute_HF_210()

        Try
            'The table keeps records of employee logging to work report table

            con.Open()
            Dim adapter As SqlCommand
            ' ID is an identity starting at 1 and rising by 1, so inserts must leave it out.
            ' Delete_Flag is nchar(10) here, unlike the numeric Delete_Flag in
            ' Inventory_Validation_RFID, so queries on the two tables need different literal
            ' types. TEXTIMAGE_ON places the image and nvarchar(max) data on the PRIMARY filegroup
            ' together with the rows.
            adapter = New SqlCommand(" 
                          CREATE TABLE [dbo].[Employee_Work_Logging](
	            [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	            [Entry_Date] [datetime] NULL,
	            [Modified_By] [nvarchar](50) NULL,
	            [Image_DB] [image] NULL,
	            [Weight] [numeric](18, 2) NULL,
	            [Employee] [nvarchar](50) NULL,
	            [Remarks] [nvarchar](max) NULL,
	            [Delete_Flag] [nchar](10) NULL,
	            [Delete_Date] [datetime] NULL,
	            [Delete_User] [nvarchar](50) NULL
            ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','210','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' If the table already exists, CREATE TABLE throws and FAILURE is logged. The existing
            ' table is neither dropped nor altered.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','210','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Creates Inventory_Validation_RFID, then adds two single-column indexes on it, logged as
    ''' sub-steps 1, 2 and 3.
    ''' </summary>
    Sub Execute_HF_211()

        Try
            'The table keeps records of imported Rfids for  inventory validation

            con.Open()
            Dim adapter As SqlCommand
            ' Qty and Delete_Flag are numeric(18,0) here; these are the columns the indexes below
            ' sort on.
            adapter = New SqlCommand(" 
              CREATE TABLE [dbo].[Inventory_Validation_RFID](
	            [ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	            [Entry_Date] [datetime] NULL,
	            [Barcode] [nvarchar](50) NULL,
	            [Delete_Flag] [numeric](18, 0) NULL,
	            [Qty] [numeric](18, 0) NULL,
	            [Category] [nvarchar](50) NULL,
	            [Warehouse] [nvarchar](50) NULL,
	            [Location] [nvarchar](50) NULL,
                [Import_Date] [datetime] NULL,
	            [Import_User] [nvarchar](50) NULL,
                [Import_Counter_Name] [nvarchar](50) NULL
            ) ON [PRIMARY]
               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211','1','FAILURE')"
            Create_DB_Version()
        End Try

        ' The index steps run even when table creation failed. On a re-run with the indexes
        ' present, each CREATE INDEX hits an existing name and logs FAILURE, because DROP_EXISTING
        ' is OFF and the old index is kept rather than replaced.
        Try
            'Indexing For Optimization

            con.Open()
            Dim adapter As SqlCommand
            ' ONLINE = OFF locks the table while the index builds. That lock is brief here, since
            ' the table has just been created empty.
            adapter = New SqlCommand(" 
            
               CREATE NONCLUSTERED INDEX [I_QTY] ON [dbo].[Inventory_Validation_RFID]
(
	[Qty] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON, OPTIMIZE_FOR_SEQUENTIAL_KEY = OFF) ON [PRIMARY]
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211','2','FAILURE')"
            Create_DB_Version()
        End Try

        ' Delete_Flag gets its own index, separate from Qty, so a filter on either column alone
        ' can seek on it.
        Try
            'Indexing For Optimization

            con.Open()
            Dim adapter As SqlCommand
            adapter = New SqlCommand(" 
           
               CREATE NONCLUSTERED INDEX [I_Delete_Flag] ON [dbo].[Inventory_Validation_RFID]
(
	[Delete_Flag] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON, OPTIMIZE_FOR_SEQUENTIAL_KEY = OFF) ON [PRIMARY]

                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','211','3','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Adds four price columns to Gems_Audit_Log, then backfills them from Stones_Inventory on the
    ''' newest audit row of each barcode only.
    ''' </summary>
    Sub Execute_HF_212()

        Try
            'The add columns  to gems audit tale

            con.Open()
            Dim adapter As SqlCommand
            ' A single ALTER adds all four numeric(18,2) columns, so they are created together or
            ' not at all. Two decimal places hold amounts such as 1234.56.
            adapter = New SqlCommand(" 
             Alter Table Gems_Audit_Log
             Add Purchase_Price_Per_Carat numeric(18,2),
                 Total_Purchase_Price numeric(18,2),
                   Selling_Price_Per_Carat numeric(18,2),
                    Total_Selling_Price numeric(18,2)
               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','212','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','212','1','FAILURE')"
            Create_DB_Version()
        End Try

        ' This step needs the columns from sub-step 1. If they are missing, the UPDATE fails and
        ' sub-step 2 logs FAILURE.
        Try
            'fill prices from stone inventory ,if they exist

            con.Open()
            Dim adapter As SqlCommand
            ' Latest_Audit keeps, for each barcode, the row with the newest Entry_Date, with ties
            ' going to the higher ID. For example, if rows 5 and 9 of one barcode share a date,
            ' only row 9 is updated. Rows with a NULL Barcode never match sub.Barcode =
            ' GAL.Barcode, so they are skipped. ISNULL keeps any price already set: a row holding
            ' 120.00 per carat stays 120.00, while a NULL takes the inventory value. The LEFT JOIN
            ' gives NULL prices for a barcode absent from Stones_Inventory, so those columns stay
            ' NULL.
            adapter = New SqlCommand(" 
       WITH Latest_Audit AS (
    SELECT GAL.ID, GAL.Barcode
    FROM Gems_Audit_Log GAL
    WHERE GAL.ID = (
        SELECT TOP 1 ID
        FROM Gems_Audit_Log sub
        WHERE sub.Barcode = GAL.Barcode
        ORDER BY sub.Entry_Date DESC, sub.ID DESC
    )
)
UPDATE GAL
SET 
    GAL.Purchase_Price_Per_Carat = ISNULL(GAL.Purchase_Price_Per_Carat, SI.Purchase_Price_Carat_After_Discount),
    GAL.Total_Purchase_Price = ISNULL(GAL.Total_Purchase_Price, SI.Stone_Cost_Price),
    GAL.Selling_Price_Per_Carat = ISNULL(GAL.Selling_Price_Per_Carat, SI.Selling_Price_Carat_After_Discount),
    GAL.Total_Selling_Price = ISNULL(GAL.Total_Selling_Price, SI.Stone_Selling_Price)
FROM Gems_Audit_Log GAL
INNER JOIN Latest_Audit LA ON GAL.ID = LA.ID
LEFT JOIN Stones_Inventory SI ON GAL.Barcode = SI.Barcode;



               
                ", con)
            adapter.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','212','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.3.0','212','2','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub

End Class
