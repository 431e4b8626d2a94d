' Applies hotfixes 144 to 150 as a fixed series of SQL Server schema and data changes through the
' shared connection con, one statement per step. Each step opens con, runs its statement with
' ExecuteNonQuery and closes con. It then writes an HF_LOG insert into the shared sql_Statement
' field and calls Create_DB_Version, with Status 'Ok' on success or 'Failure' on any exception.
' Steps run top to bottom, and each UPDATE needs the columns added by the ALTER before it. No step
' checks whether its change is already present, so rerunning a method repeats every statement, and
' the CREATE and ALTER steps then fail.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms.ListViewItem
Imports System.Drawing.Imaging
Imports System.Web.UI.WebControls
Imports System.Math
Imports System.Data.Sql
Imports System.Web.HttpUtility
Imports System.Web.Services.Protocols
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Imports Seagull.BarTender.Print

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each numbered step sits in its own Try. A step that fails is logged as 'Failure' and the
    ''' next step still runs, so one method can leave some changes applied and others not.
    ''' </summary>
    Public Sub Execute_HF_144()
        Try
            ' Opening per step means a failed step starts from a closed connection. The next Open
            ' succeeds because Close on a closed SqlConnection does nothing.
            con.Open()
            ' ID is IDENTITY(1,1), so SQL Server fills it with 1 for the first row and adds 1 for
            ' each row after that. All other columns allow Null, so an insert can name any subset
            ' of them. If a table of this name already exists, the statement raises an error and
            ' control goes to the Catch below.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
CREATE TABLE [dbo].[Inventory_Validation_Gems](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Entry_Date] [datetime] NULL,
	[Barcode] [nvarchar](50) NULL,
	[Delete_Flag] [numeric](18, 0) NULL,
	[Qty] [numeric](18, 0) NULL,
	[Category] [nvarchar](50) NULL,
	[Warehouse] [nvarchar](50) NULL
) ON [PRIMARY]
          
                      ", con)
            ' The whole multi-line string goes to the server as one batch. ExecuteNonQuery returns
            ' -1 for CREATE and ALTER, and the return value is not used anywhere in this file.
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            ' con is closed before the log text is built. Both branches of every step close con,
            ' so the next step's Open finds it closed.
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture, and SQL Server
            ' parses that text as Entry_Date. The DB_Version, HF_ID and HF_SUB_ID values go in as
            ' quoted literals.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','144','1','Ok')"
            ' Create_DB_Version is called inside the Try. If it throws, control moves to the
            ' Catch, which sets the 'Failure' text and calls Create_DB_Version again for the same
            ' sub-step.
            Create_DB_Version()
        Catch ex As Exception
            ' Reached whether Open, the command or Close failed. Closing here lets the next step
            ' open the connection again.
            con.Close()
            ' Only the Status literal differs from the success line. The exception in ex is not
            ' recorded, so HF_LOG shows which sub-step failed but not why.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','144','1','Failure')"
            Create_DB_Version()
        End Try
        ' Runs even when the CREATE TABLE above failed, for example because the table already
        ' exists, since this step only touches Stones_Inventory.
        Try
            con.Open()
            ' No default is given, so every existing Stones_Inventory row gets Null in
            ' Stones_Qty_Inv, and nothing in this file fills those Nulls. numeric(18,0) holds
            ' whole numbers only.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Alter Table Stones_Inventory
            Add Stones_Qty_Inv numeric(18,0)
                      
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','144','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','144','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Step 2 inserts into the table that step 1 creates. If step 1 fails because the table is
    ''' missing for another reason, step 2 fails as well and is logged as 'Failure'.
    ''' </summary>
    Public Sub Execute_HF_145()
        Try
            con.Open()
            ' Rate is numeric(18,2), so a value of 3.675 is rounded to 3.68 when stored.
            ' Delete_Flag here is nchar(10), while Inventory_Validation_Gems uses numeric(18,0)
            ' for a column of the same name, so queries must treat the two differently.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
CREATE TABLE [dbo].[Setup_VAT_Exchange_Rate](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Start_Date] [datetime] NULL,
	[End_Date] [datetime] NULL,
	[Rate] [numeric](18, 2) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','145','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','145','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Seeds a single rate row covering 01-Jan-2000 to 01-Jan-2999 with Rate 1 and
            ' Delete_Flag '0'. Delete_Flag is nchar(10), so the '0' is stored padded with spaces.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
Insert into Setup_Vat_Exchange_Rate(Start_Date,End_Date,Rate,Delete_Flag) Values ('01-Jan-2000','01-Jan-2999','1','0')          
                      ", con)
            ' No step checks for an existing row. Each run that reaches this INSERT adds another
            ' seed row with the next ID, even when the CREATE above failed because the table was
            ' already there. Rate '1' is stored as 1.00, and Delete_Date and Delete_User stay
            ' Null.
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','145','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','145','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    Public Sub Execute_HF_146()
        Try
            con.Open()
            ' Inventory_Validation is a different table from the Inventory_Validation_Gems table
            ' that Execute_HF_144 creates. Its existing rows get Null in the new Location column.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Alter Table Inventory_Validation
            Add Location nvarchar(50)
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','146','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','146','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Steps 2 and 3 depend on each other, since the UPDATE needs the Order_Main columns. Steps 1,
    ''' 4 and 5 touch other tables and run whatever the outcome of the others.
    ''' </summary>
    Public Sub Execute_HF_147()
        Try
            con.Open()
            ' Existing Production_Transactions rows get Null in Employee, and no later step in
            ' this method fills them.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Alter Table Production_Transactions
            Add Employee nvarchar(50)
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','1','Failure')"
            Create_DB_Version()
        End Try
        ' The four columns are added in one ALTER statement. Either all four appear or none do, so
        ' the UPDATE below never finds only some of them.
        Try
            con.Open()
            ' Each numeric(18,2) column holds up to 16 digits before the point and 2 after it. For
            ' example, 1234.5 is stored as 1234.50, and a value of 10^16 or more raises an
            ' overflow error.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Alter Table Order_Main
            Add Balance_Before numeric(18,2), 
                Balance_Before_Gold numeric(18,2), 
                Balance_After numeric(18,2), 
                Balance_After_Gold numeric(18,2);

          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','2','Failure')"
            Create_DB_Version()
        End Try
        ' Must run after the ALTER above, because it names the new columns. Only Balance_Before is
        ' tested for Null. On a second run the ALTER fails because the columns exist, and this
        ' UPDATE then changes no rows that were already set.
        Try
            con.Open()
            ' The filter tests only Balance_Before, but the SET writes all four columns. A row
            ' where Balance_Before is Null but Balance_After is already set therefore has
            ' Balance_After overwritten with 0.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
           Update Order_Main
           Set Balance_Before =0, 
                  Balance_Before_Gold=0, Balance_After=0, Balance_After_Gold=0 where Balance_Before is Null

          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','3','Failure')"
            Create_DB_Version()
        End Try
        ' Same four balance columns as Order_Main, but Z_Invoice gets no matching UPDATE. Its
        ' existing rows keep Null in these columns.
        Try
            con.Open()
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Alter Table Z_Invoice
            Add Balance_Before numeric(18,2), 
                Balance_Before_Gold numeric(18,2), 
                Balance_After numeric(18,2), 
                Balance_After_Gold numeric(18,2);

          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Existing Z_Invoice_Details rows get Null in Weight_995. SUM over this column skips
            ' those rows rather than treating them as 0.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Alter Table Z_Invoice_Details
            Add  Weight_995 numeric(18,2);

          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.4','147','5','Failure')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Both steps add nullable numeric(18,2) columns and do not depend on each other. The second
    ''' needs a table created elsewhere, so its outcome depends on whether Execute_HF_144 has
    ''' already run.
    ''' </summary>
    Public Sub Execute_HF_148()
        Try
            con.Open()
            ' Carat_Inv keeps two decimals, so 0.755 is stored as 0.76. Stones_Qty_Inv, added in
            ' Execute_HF_144, is numeric(18,0) and holds whole counts only.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table Stones_Inventory
            Add Carat_Inv numeric(18,2)
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','148','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','148','1','Failure')"
            Create_DB_Version()
        End Try
        ' Adds to the table that Execute_HF_144 creates. If that table does not exist, this step
        ' is logged as 'Failure'.
        Try
            con.Open()
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table Inventory_Validation_Gems
            Add Carat numeric(18,2)                     
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','148','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','148','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    Public Sub Execute_HF_149()
        Try
            con.Open()
            ' This step and the next are independent. A failure on Z_Invoice_Details does not stop
            ' the column being added to Z_Certificate.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table Z_Invoice_Details
            Add G_Tagged_Weight_Gold numeric(18,2)
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','149','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','149','1','Failure')"
            Create_DB_Version()
        End Try
        ' Adds the same column name as the Z_Invoice_Details step above, on a different table.
        Try
            con.Open()
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table Z_Certificate
            Add G_Tagged_Weight_Gold numeric(18,2)
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','149','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','149','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' The steps form two ALTER-then-UPDATE pairs: C_ID on Suppliers, and Link_Supplier_Client on
    ''' the config table. The Total_Carat step stands alone and needs only Z_Certificate to exist.
    ''' </summary>
    Public Sub Execute_HF_150()
        Try
            con.Open()
            ' Execute_HF_149 also adds a column to Z_Certificate. This step needs only the table,
            ' so it can succeed whether or not that method has run.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table Z_Certificate
            Add Total_Carat numeric(18,2)
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' C_ID is numeric(18,0), so any fractional value written later is rounded to a whole
            ' number. For example, 12.6 is stored as 13. Existing suppliers get Null until the
            ' UPDATE below runs.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table Suppliers
            Add C_ID numeric(18,0)
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','2','Failure')"
            Create_DB_Version()
        End Try
        ' Must follow the ALTER that adds C_ID. The quoted '0' is converted by SQL Server to
        ' numeric(18,0), and only rows still Null are changed.
        Try
            con.Open()
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Update Suppliers
            Set C_ID ='0' where C_ID is null
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            ' This UPDATE runs third but logs HF_SUB_ID '5'. The sub-step IDs are fixed labels, so
            ' a full run writes HF_LOG rows for 150 in the order 1, 2, 5, 3, 4.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Char(10) is a fixed-width non-Unicode type, unlike the nchar(10) Delete_Flag in
            ' Execute_HF_145. The UPDATE that follows can only succeed after this column exists.
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
             Alter Table VELTENIX_Config
            Add Link_Supplier_Client Char(10)
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            ' When this ALTER fails, for example because the column already exists, the UPDATE
            ' below still runs, and it still succeeds as long as the column is present.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','3','Failure')"
            Create_DB_Version()
        End Try
        ' Must follow the ALTER that adds Link_Supplier_Client. The column is Char(10), so '0' is
        ' stored padded with spaces, and any code comparing it must allow for that padding.
        Try
            con.Open()
            Dim SQLCOM_Alter_Table_Ctl00 As New SqlCommand("
           
            Update VELTENIX_Config
            Set Link_Supplier_Client='0' where Link_Supplier_Client is Null
                      
          
                      ", con)
            SQLCOM_Alter_Table_Ctl00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','150','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
End Class
