' Applies two numbered sets of SQL Server schema changes, 47 and 48, as a fixed series of
' independent steps. Each step opens the shared connection con and runs one ALTER, CREATE or
' backfill UPDATE through a SqlCommand. It then closes con, puts an HF_LOG insert into
' sql_Statement and calls Create_DB_Version. That insert records Ok or Failure together with the
' step's HF_ID and HF_SUB_ID. Every step has its own Try, so a failing statement is logged and the
' next step still runs; a column or table that already exists is one such failure. A step that
' adds a nullable column comes before the UPDATE that fills NULLs in existing rows.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports DPFP
Imports SyriLix.clsFindForm
Imports System.Net.Dns
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel
Imports System.ServiceProcess
Imports System.Runtime.Remoting.Messaging
Imports System.Web
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DPFP.Verification
Imports Seagull.BarTender.Print

Imports Newtonsoft.Json
Imports QRCoder


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


#Region "Update DB BL"

    ''' <summary>
    ''' Runs the set logged as HF_ID 47, in order. It creates two stone tables and adds a link
    ''' column to Inventory, then fills that column. It adds five Z_Certificate columns and widens
    ''' Address. Last come flags on License and VELTENIX_CONFIG, each followed by its fill. Each
    ''' step catches every exception on its own, so the result of one step does not decide whether
    ''' the next one runs. Only the HF_LOG rows show what happened.
    ''' </summary>
    Public Sub Execute_HF_47()

        'HF_SUB_ID 1 START
        Try
            ' con has to be closed on entry because SqlConnection.Open throws
            ' InvalidOperationException on a connection that is already open. For that reason
            ' every success path and every Catch below closes con before the next step opens it
            ' again.
            con.Open()

            ' CREATE TABLE fails when Inventory_Stone_Details already exists. Running this set a
            ' second time therefore logs Failure for this step and leaves the existing table and
            ' its rows as they were.
            Dim upd As New SqlClient.SqlCommand("
              CREATE TABLE [dbo].[Inventory_Stone_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
    [Inv_ST_MID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Inventory_ID] [numeric](18, 0) NULL,
	[Barcode] [nvarchar](50) NULL,
	[Description] [nvarchar](500) NULL,
	[Appraisal_Details] [nvarchar](1000) NULL,
	[Appraisal_Remarks] [nvarchar](500) NULL,
	[Carat] [nvarchar](50) NULL,
	[Cut] [nvarchar](50) NULL,
	[Clarity] [nvarchar](50) NULL,
	[Color] [nvarchar](50) NULL,
	[Stones] [nvarchar](50) NULL,
	[Stone_Type] [nvarchar](50) NULL,
	[Dimensions] [nvarchar](50) NULL,
	[Certificate_Number] [nvarchar](50) NULL,
	[Purchase_Carat] [numeric](18, 2) NULL,
	[Total_Cost] [numeric](18, 2) NULL,
	[Selling_Carat] [numeric](18, 2) NULL,
	[Total_Selling] [numeric](18, 2) NULL,
	[Approximate_Weight] [nchar](10) NULL,
	[Import_Flag] [nchar](10) NULL,
	[Import_Barcode] [nvarchar](50) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]   
                ", con)
            ' The affected-row count is discarded. For DDL it carries nothing useful, and success
            ' is judged only by whether an exception was raised.
            upd.ExecuteNonQuery()
            con.Close()

            ' The Ok row is written only after both the command and the Close succeed. Any
            ' exception above goes to the Failure row instead. Entry_Date is Now as text in the
            ' ISO 8601 format, and SQL Server converts that text to datetime.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','1','Ok')"
            ' The log insert reaches Create_DB_Version only through the shared sql_Statement
            ' field, so the assignment above has to come before this call.
            Call Create_DB_Version()

        Catch ex As Exception
            ' This Close matters when ExecuteNonQuery failed, because con is still open at that
            ' point. When con.Open itself failed, Close on an unopened SqlConnection does nothing
            ' and does not throw.
            con.Close()
            ' The Failure row uses the same HF_ID and HF_SUB_ID as the Ok row, so the step can be
            ' identified either way. The exception text in ex is not written anywhere.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','1','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 1 END

        'HF_SUB_ID 2 START
        Try
            con.Open()

            ' Inventory_Stone_Main holds only an identity ID and one fixed-width column. No
            ' foreign key is declared between this ID and the Inv_ST_MID columns of
            ' Inventory_Stone_Details or Inventory.
            Dim upd As New SqlClient.SqlCommand("
               CREATE TABLE [dbo].[Inventory_Stone_Main](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Dummy] [nchar](10) NULL
	) ON [PRIMARY]
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','2','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 2 END

        'HF_SUB_ID 3 START
        Try
            con.Open()

            ' The column is added as nullable, so every existing Inventory row gets NULL. This
            ' step must run before the UPDATE that follows, which would fail if the column were
            ' missing.
            Dim upd As New SqlClient.SqlCommand("
              Alter Table Inventory
                Add  [Inv_ST_MID] [numeric](18, 0) NULL
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','3','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 3 END

        'HF_SUB_ID 3 START
        Try
            con.Open()

            ' Only NULLs are overwritten, so a rerun keeps any Inv_ST_MID values set since. SQL
            ' Server converts the text '0' to the number 0 for this numeric(18,0) column. The fill
            ' still runs if the ADD above failed because the column was already there, since it
            ' sits in its own Try.
            Dim upd As New SqlClient.SqlCommand("
             Update Inventory
              Set Inv_ST_MID = '0' where Inv_ST_MID is null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','3','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 3 END


        'HF_SUB_ID 4 START
        Try
            con.Open()

            ' Steps that add or change Z_Certificate columns each send a separate command. A
            ' column that is already present therefore fails only its own step and does not block
            ' the columns after it.
            Dim upd As New SqlClient.SqlCommand("
              Alter Table Z_Certificate
                Add  Ingredients2 nvarchar(1000)
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','4','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','4','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 4 END

        'HF_SUB_ID 5 START
        Try
            con.Open()

            Dim upd As New SqlClient.SqlCommand("
              Alter Table Z_Certificate
                Add  Appraisal_Details nvarchar(1000)
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','5','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','5','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 5 END


        'HF_SUB_ID 6 START
        Try
            con.Open()

            Dim upd As New SqlClient.SqlCommand("
              Alter Table Z_Certificate
                Add  Stock_Type nvarchar(50) Null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','6','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','6','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 6 END

        'HF_SUB_ID 7 START
        Try
            con.Open()

            ' Weight keeps two decimal places. For example, a value of 12.345 written to this
            ' column is rounded by SQL Server to 12.35 when converted to numeric(18,2).
            Dim upd As New SqlClient.SqlCommand("
              Alter Table Z_Certificate
                Add  Weight numeric(18,2) Null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','7','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','7','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 7 END

        'HF_SUB_ID 8 START
        Try
            con.Open()

            ' This changes the type of the existing Address column rather than adding one. If any
            ' stored address is longer than 500 characters, SQL Server rejects the change with a
            ' truncation error and this step logs Failure.
            Dim upd As New SqlClient.SqlCommand("
              Alter Table Z_Certificate
                Alter  Column Address nvarchar(500)
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','8','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','8','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 8 END

        'HF_SUB_ID 8 START
        Try
            con.Open()

            Dim upd As New SqlClient.SqlCommand("
              Alter Table Z_Certificate
                Add  Appraisal_Remarks nvarchar(500)
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','8','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','8','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 8 END


        'HF_SUB_ID 9 START
        Try
            con.Open()

            ' char(10) is fixed-width, so '1' is stored as '1' followed by nine spaces. SQL Server
            ' ignores trailing spaces in = comparisons, so a test against '1' still matches the
            ' padded value.
            Dim upd As New SqlClient.SqlCommand("
              Alter Table License
              Add Enable_Inventory_Update_Delete char(10)
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','9','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','9','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 9 END

        'HF_SUB_ID 10 START
        Try
            con.Open()

            ' Existing License rows are set to '1', while the VELTENIX_CONFIG flags further down
            ' start at 0. The where clause touches only rows the ADD left NULL, so values set
            ' earlier survive a rerun.
            Dim upd As New SqlClient.SqlCommand("
              Update License
              set Enable_Inventory_Update_Delete ='1' where Enable_Inventory_Update_Delete is null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','10','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','10','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 10 END


        'HF_SUB_ID 9 START
        Try
            con.Open()

            ' The flag is added as nullable char(10), so existing VELTENIX_CONFIG rows hold NULL
            ' until the next step fills them.
            Dim upd As New SqlClient.SqlCommand("
              Alter Table VELTENIX_CONFIG
              Add DIAMOND_ITEMS_STONE_DETAILS_FLAG char(10)
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','9','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','9','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 9 END

        'HF_SUB_ID 10 START
        Try
            con.Open()

            ' The unquoted 0 is converted implicitly to the text '0' padded to ten characters.
            ' This is the same stored value that the quoted '0' produces for
            ' AutoPrint_Appraisal_Price in set 48.
            Dim upd As New SqlClient.SqlCommand("
            Update VELTENIX_CONFIG
              Set DIAMOND_ITEMS_STONE_DETAILS_FLAG = 0 where DIAMOND_ITEMS_STONE_DETAILS_FLAG is null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','10','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','47','10','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 10 END

    End Sub

    ''' <summary>
    ''' Applies upgrade 48, logged under HF_ID 48 and DB_Version 5.8.2.0. It adds three address
    ''' columns to Clients and one flag to VELTENIX_Config, each in its own Try.
    ''' </summary>
    Public Sub Execute_HF_48()

        'HF_SUB_ID 1 START
        Try
            ' Town, State and PostCode are added one per step, each nullable nvarchar(50). A
            ' column that already exists fails only its own step, and the remaining address
            ' columns are still added.
            con.Open()

            Dim upd As New SqlClient.SqlCommand("
               Alter Table Clients
               add Town nvarchar(50) Null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','1','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','1','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 1 END


        'HF_SUB_ID 2 START
        Try
            con.Open()

            Dim upd As New SqlClient.SqlCommand("
               Alter Table Clients
               add State nvarchar(50) Null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','2','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 2 END


        'HF_SUB_ID 3 START
        Try
            con.Open()

            Dim upd As New SqlClient.SqlCommand("
               Alter Table Clients
               add PostCode nvarchar(50) Null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','3','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 3 END

        'HF_SUB_ID 4 START
        Try
            con.Open()

            ' AutoPrint_Appraisal_Price is added as nullable char(10), so existing config rows
            ' hold NULL until the next step sets them.
            Dim upd As New SqlClient.SqlCommand("
               Alter Table VELTENIX_Config
               add AutoPrint_Appraisal_Price char(10) Null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','4','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','4','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 4 END


        'HF_SUB_ID 5 START
        Try
            con.Open()

            ' This fill must follow the ADD above. Only NULL rows are changed, so a value chosen
            ' before a rerun is kept. '0' is stored padded with spaces, as char(10) requires.
            Dim upd As New SqlClient.SqlCommand("
              Update VELTENIX_Config
               Set AutoPrint_Appraisal_Price ='0' where AutoPrint_Appraisal_Price is null
                ", con)
            upd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','5','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','48','5','Failure')"
            Call Create_DB_Version()
        End Try
        'HF_SUB_ID 5 END

    End Sub

#End Region


End Class
