' Brings an SQL Server database forward through a series of schema changes, one public method per
' HF number, each split into sub-steps. A sub-step opens the shared con connection, runs one
' SqlCommand with ExecuteNonQuery and closes con. It then puts an HF_LOG insert into the shared
' sql_Statement field, carrying the version string, HF number, sub-step number and 'Ok', and calls
' Create_DB_Version. If anything in the Try throws, the Catch closes con, writes the same insert
' with 'Failure' and calls Create_DB_Version. Many ADDs are followed by a seed UPDATE filtered on
' IS NULL, sent as a later command so that the new column exists when the UPDATE is compiled.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits Form

#Region "Data Base Version  18-10-2022"
    ''' <summary>
    ''' Rebuilds Z_MO from scratch. DROP removes every existing row, so after this step the table is
    ''' empty whatever it held before. The whole rebuild is logged as a single sub-step 1.
    ''' </summary>
    Public Sub Execute_HF_124()

        ' Each schema change sits in its own Try. A failing step, such as adding a column that
        ' already exists on a second run, is logged as 'Failure' and the next step still runs.
        Try
            ' Open sits inside the Try, so an unreachable server or a refused login is caught here
            ' and logged as 124/1 Failure without the DROP ever being sent.
            con.Open()
            ' Every column is nullable, so inserts that name only some columns are accepted.
            ' TEXTIMAGE_ON is needed because of the image and nvarchar(max) columns.
            Dim sql_Command1 As New SqlCommand("
          
            DROP TABLE [dbo].[Z_MO]

CREATE TABLE [dbo].[Z_MO](
	[Entry_Date] [datetime] NULL,
	[Ref_Number] [nvarchar](50) NULL,
	[Name] [nvarchar](50) NULL,
	[Mobile] [nvarchar](50) NULL,
	[Address] [nvarchar](1000) NULL,
	[Product] [nvarchar](50) NULL,
	[Description] [nvarchar](550) NULL,
	[Price] [numeric](18, 2) NULL,
	[Total_Price] [nvarchar](50) NULL,
	[Type] [nvarchar](50) NULL,
	[C_ID] [nvarchar](50) NULL,
	[R_ID] [nvarchar](50) NULL,
	[Serial_Number] [nvarchar](50) NULL,
	[Weight] [numeric](18, 2) NULL,
	[Warehouse] [nvarchar](50) NULL,
	[User_Name] [nvarchar](50) NULL,
	[Image_QR_Code] [image] NULL,
	[Balance_AFter] [numeric](18, 2) NULL,
	[Balance_AFter_Gold] [numeric](18, 2) NULL,
	[Repair_image] [image] NULL,
	[Delivery_Date] [nvarchar](50) NULL,
	[Order_Remarks] [nvarchar](max) NULL,
	[Service_Type] [nvarchar](50) NULL,
	[Deposit] [numeric](18, 2) NULL,
	[Remaining] [numeric](18, 2) NULL,
	[Instagram] [nvarchar](50) NULL,
	[Reference] [nvarchar](50) NULL
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]

                ", con)
            ' The DROP and the CREATE go to the server as one batch. The count that
            ' ExecuteNonQuery returns is discarded, so success is judged only by whether it
            ' throws.
            sql_Command1.ExecuteNonQuery()
            ' The connection is closed before the log row is prepared, so on this path
            ' Create_DB_Version is entered with con closed.
            con.Close()
            ' Now is formatted with the invariant culture, giving text shaped like
            ' yyyy-MM-ddTHH:mm:ss with a literal T between date and time. SQL Server reads that
            ' ISO 8601 form as a datetime whatever the session's language or date format, which a
            ' culture-dependent ToString would not guarantee.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','124','1','Ok')"
            ' Create_DB_Version takes no arguments, and the only value set for it here is the
            ' insert in sql_Statement, so the assignment must stay before the call. If the call
            ' throws, the Catch below replaces that text with the Failure row and calls it again.
            Create_DB_Version()
        Catch ex As Exception
            ' Close is repeated in the Catch because Open on an already open SqlConnection throws.
            ' Without it, every later step would fail at Open.
            con.Close()
            ' The Failure row repeats the version, HF and sub-step numbers of the Ok row, so the
            ' two forms differ only in Status and timestamp.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','124','1','Failure')"
            ' Nothing around this Catch handles a second exception, so one thrown by
            ' Create_DB_Version here leaves Execute_HF_124 and reaches its caller.
            Create_DB_Version()

        End Try

    End Sub
#End Region

#Region "Data Base Version  20-10-2022 - 5.10.7.0 "
    ''' <summary>
    ''' Four independent column adds, logged as sub-steps 1 to 4. Existing rows get NULL in each new
    ''' column.
    ''' </summary>
    Public Sub Execute_HF_125()

        ' Each ALTER below has its own Try, so a failure in sub-step 1 does not stop sub-steps 2
        ' to 4. The four HF_LOG rows then show which table and column failed.
        Try
            con.Open()
            ' numeric(18,2) keeps two decimals, so a rate of 3.6725 is stored as 3.67.
            Dim sql_Command1 As New SqlCommand("
         Alter Table Order_Main
         Add VAT_Exchange_Rate numeric(18,2)
                ", con)
            sql_Command1.ExecuteNonQuery()
            ' Close also runs on the Ok path before logging, so each sub-step leaves con closed
            ' for the next Open, whichever branch it took.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' Closing an SqlConnection that is already closed does nothing, so this Close does no
            ' harm even when Open itself was what failed.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','1','Failure')"
            Create_DB_Version()
        End Try
        ' sql_Command1 is declared again inside this Try. Each Try block has its own scope, so
        ' this is a new command object, not the one from sub-step 1.
        Try
            con.Open()
            ' numeric(18,2) leaves 16 digits before the point, so the largest amount this column
            ' can hold is 9999999999999999.99. A larger value makes the insert or update that
            ' writes it fail.
            Dim sql_Command1 As New SqlCommand("
         Alter Table Order_Main
         Add VAT_Equivalent numeric(18,2)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            ' Recorded as 125/2, which lets HF_LOG tell the VAT_Equivalent add apart from the
            ' VAT_Exchange_Rate add logged as 125/1.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','2','Failure')"
            Create_DB_Version()
        End Try

        ' Sub-steps 3 and 4 give Z_Invoice the same two columns, with the same type, as
        ' Order_Main, so both tables end up with matching names and types.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table Z_Invoice
         Add VAT_Exchange_Rate numeric(18,2)
                ", con)
            ' On a second run this ADD hits an existing column and throws. That sends control to
            ' the Catch, which writes 125/3 as Failure even though the column is in place.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','3','Failure')"
            Create_DB_Version()
        End Try

        ' This is the last change in HF_125. After it, Order_Main and Z_Invoice each carry
        ' VAT_Exchange_Rate and VAT_Equivalent.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table Z_Invoice
         Add VAT_Equivalent numeric(18,2)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','125','4','Failure')"
            Create_DB_Version()
        End Try

    End Sub

#End Region


#Region "Data Base Version  20-10-2022 - 5.10.7.0 "
    ''' <summary>
    ''' Adds Total_Selling and seeds it for existing rows. The update runs even when the add failed
    ''' because the column already existed.
    ''' </summary>
    Public Sub Execute_HF_126()
        ' Sub-step 1 adds the column and sub-step 2 seeds it. Each is logged on its own, so on a
        ' run where the column already existed HF_LOG can show 126/1 Failure next to 126/2 Ok.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table Inventory_Service_Details
         Add Total_Selling numeric(18,2)
                ", con)
            ' Total_Selling keeps two decimals, so if Total_Cost holds more, the copy below rounds
            ' it. For example, 12.345 is stored as 12.35.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','126','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','126','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The update is sent as its own command because SQL Server cannot compile a reference
            ' to a column added earlier in the same batch. Rows whose Total_Cost is NULL keep a
            ' NULL Total_Selling. The IS NULL filter leaves values set since then untouched on a
            ' re-run.
            Dim sql_Command1 As New SqlCommand("
       Update Inventory_Service_Details
         Set Total_Selling = Total_Cost where Total_Selling Is Null
                ", con)
            ' Example: a row with Total_Cost 250.00 and Total_Selling NULL ends with Total_Selling
            ' 250.00. A row already holding 300.00 in Total_Selling is not touched.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','126','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','126','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region


#Region "Data Base Version  23-10-2022 - 5.10.7.0 "
    ''' <summary>
    ''' Adds a config flag with its default, then widens three Z_Receipt_Manager columns to
    ''' nvarchar(max). Widening keeps the existing text.
    ''' </summary>
    Public Sub Execute_HF_127()
        ' HF_127 runs six commands, each in its own Try: the flag add, its seed, and four ALTER
        ' COLUMN changes on Z_Receipt_Manager.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table VELTENIX_Config
         Add Skip_Sales_Margin_Profit_Money_Selling_Price char(10)
                ", con)
            ' char(10) is fixed width, so whatever value is stored in this flag occupies ten
            ' characters.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' char(10) pads the value with spaces, so '0' is stored as '0' followed by nine
            ' spaces. SQL comparisons ignore the padding, but the string read back into .NET keeps
            ' it.
            Dim sql_Command1 As New SqlCommand("
       Update VELTENIX_Config
         Set Skip_Sales_Margin_Profit_Money_Selling_Price = '0' where Skip_Sales_Margin_Profit_Money_Selling_Price Is Null
                ", con)
            ' Only rows present when this update runs receive '0'. The ADD set no default, so a
            ' config row inserted later without naming this column stays NULL.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','2','Failure')"
            Create_DB_Version()
        End Try
        ' This first Remarks change is logged as sub-step 6 and runs before sub-steps 3, 4 and 5.
        ' As a result, HF_127 rows reach HF_LOG in the order 1, 2, 6, 3, 4, 5.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
      Alter Table Z_Receipt_Manager
        Alter Column Remarks nvarchar(Max)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','6','Failure')"
            Create_DB_Version()
        End Try
        ' Altering a column to the type it already has leaves it unchanged, so this step succeeds
        ' when Remarks is already nvarchar(max).
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
      Alter Table Z_Receipt_Manager
        Alter Column Remarks nvarchar(Max)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            ' Recorded as 127/3, although it applies the same Remarks change as the step logged
            ' 127/6 just above.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','3','Failure')"
            Create_DB_Version()
        End Try
        ' nvarchar(max) lifts the 4000-character limit of a bounded nvarchar, so Invoice_txt can
        ' then hold longer texts.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
      Alter Table Z_Receipt_Manager
        Alter Column Invoice_txt nvarchar(Max)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','4','Failure')"
            Create_DB_Version()
        End Try
        ' Execute_HF_136 in the other part of Frm_LOGO sets this same Address column to
        ' nvarchar(500), so the width left behind depends on which of the two runs last.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
      Alter Table Z_Receipt_Manager
        Alter Column Address nvarchar(Max)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','127','5','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region


#Region "Data Base Version  23-10-2022 - 5.10.7.0 "
    ''' <summary>
    ''' Existing config rows get '1' here, while HF_127, HF_129 and HF_132 seed their flags with
    ''' '0'.
    ''' </summary>
    Public Sub Execute_HF_128()
        ' HF_128 follows the add-then-seed shape, with the ADD logged as 128/1 and the seed as
        ' 128/2.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table VELTENIX_Config
         Add Diamond_PO_Stone_Details_Auto_Add char(10)
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','128','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','128','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
       Update VELTENIX_Config
         Set Diamond_PO_Stone_Details_Auto_Add = '1' where Diamond_PO_Stone_Details_Auto_Add Is Null
                ", con)
            ' Example: a config row with NULL in the new column receives '1', padded to ten
            ' characters. A row already holding '0' keeps it because of the IS NULL filter.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','128','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','128','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region

#Region "Data Base Version  23-10-2022 - 5.10.7.0 "
    ''' <summary>
    ''' Same add-then-seed pattern as HF_127. Existing config rows get '0'.
    ''' </summary>
    Public Sub Execute_HF_129()
        ' HF_129 logs its ADD as 129/1 and its seed as 129/2 under version 5.10.7.0.
        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table VELTENIX_Config
         Add Apply_Grouping_On_Apprisal char(10)
                ", con)
            ' Apply_Grouping_On_Apprisal is created with exactly this spelling, so any query that
            ' reads or writes it must use the same name.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','129','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','129','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
       Update VELTENIX_Config
         Set Apply_Grouping_On_Apprisal = '0' where Apply_Grouping_On_Apprisal Is Null
                ", con)
            ' The seed has its own Try, so on a second run where the ADD is logged as Failure this
            ' update still runs. Once every row holds a value, it matches no rows and is logged
            ' Ok.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','129','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','129','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region

#Region "Data Base Version  23-10-2022 - 5.10.7.0 "
    ''' <summary>
    ''' Existing products get NULL in Image2. The image type is stored off-row with the other large
    ''' columns.
    ''' </summary>
    Public Sub Execute_HF_130()
        Try
            con.Open()
            ' Image2 gets no seed step, so this single ADD is the whole of HF_130 and is logged as
            ' 130/1.
            Dim sql_Command1 As New SqlCommand("
         Alter Table Product
         Add Image2 Image
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','130','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.0','130','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region

#Region "Data Base Version  4-11-2022 - 5.10.7.1 "

    ''' <summary>
    ''' Adds four end-of-day char(10) flags to VELTENIX_Config, then sets all four to '1' on config
    ''' rows that have no value yet. The two sub-steps are logged as 131/1 and 131/2 under version
    ''' 5.10.7.1.
    ''' </summary>
    Public Sub Execute_HF_131()

        Try
            con.Open()
            ' Four ALTERs go in one command and produce one log row. The log therefore cannot show
            ' which of the four columns failed.
            Dim sql_Command1 As New SqlCommand("
         Alter Table VELTENIX_Config
         Add End_Day_Sales_Report char(10) 
        Alter Table VELTENIX_Config
         Add End_Day_Dashboard char(10)
  Alter Table VELTENIX_Config
         Add End_Day_Summary char(10) 
        Alter Table VELTENIX_Config
         Add End_Day_Dates_References char(10)
                ", con)
            ' If any of the four ADDs raises an error, such as a column that already exists,
            ' ExecuteNonQuery throws and the single row for 131/1 reads Failure.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','131','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','131','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The filter checks only End_Day_Sales_Report. A row where it is already set is
            ' skipped even if the other three flags are NULL.
            Dim sql_Command1 As New SqlCommand("
         Update VELTENIX_Config
         Set End_Day_Sales_Report='1', End_Day_Dashboard='1', End_Day_Summary='1',End_Day_Dates_References='1' where End_Day_Sales_Report is null 
                ", con)
            ' The count of changed rows is discarded. A config table with two rows still NULL
            ' after the ADD gets both updated and produces the same single Ok row as a table with
            ' one.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','131','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','131','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region

#Region "Data Base Version  4-11-2022 - 5.10.7.1 "

    ''' <summary>
    ''' Adds one char(10) flag, LookUp_Suppliers_Show_Balances, to VELTENIX_Config and seeds
    ''' existing rows with '0'. The two sub-steps are logged as 132/1 and 132/2 under version
    ''' 5.10.7.1.
    ''' </summary>
    Public Sub Execute_HF_132()

        Try
            con.Open()
            Dim sql_Command1 As New SqlCommand("
         Alter Table VELTENIX_Config
         Add LookUp_Suppliers_Show_Balances char(10) 
                      ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','132','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','132','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Seeds only rows still NULL, so running this again after a user has changed the flag
            ' keeps their value.
            Dim sql_Command1 As New SqlCommand("
         Update VELTENIX_Config
         Set LookUp_Suppliers_Show_Balances='0' where LookUp_Suppliers_Show_Balances is null 
                ", con)
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','132','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','132','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region


#Region "Data Base Version  10-11-2022 - 5.10.7.1 "

    ''' <summary>
    ''' Adds two numeric(18,2) price columns to Z_Inventory under version 5.10.7.1. There is no seed
    ''' step, so existing inventory rows keep NULL in both.
    ''' </summary>
    Public Sub Execute_HF_133()

        Try
            con.Open()
            ' Both price columns are added in one command and share one log row.
            Dim sql_Command1 As New SqlCommand("
         Alter Table Z_Inventory
         Add Covnerted_Price numeric(18,2)
        Alter Table Z_Inventory
         Add Covnerted_WS_Price numeric(18,2)

                      ", con)
            ' Covnerted_Price and Covnerted_WS_Price are created with exactly this spelling. If
            ' either ADD raises an error, such as on a second run, the command throws and 133/1 is
            ' logged Failure.
            sql_Command1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','133','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.7.1','133','1','Failure')"
            Create_DB_Version()
        End Try

    End Sub
#End Region
End Class
