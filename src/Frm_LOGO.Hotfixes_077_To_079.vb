' Runs the schema changes for hotfixes 77 to 79 against the shared connection con, one SQL
' statement at a time. Each statement gets its own open, execute and close cycle. It then writes
' an Ok or Failure row for HF_LOG into the shared sql_Statement field and calls Create_DB_Version.
' Each row is tagged with the hotfix number, a sub-step number and a DB_Version string. Most steps
' come in pairs: an ALTER adds a column and an UPDATE then fills that column's NULLs. A rerun
' therefore logs Failure for ALTERs whose column already exists, but the UPDATEs still run and
' fill any NULLs left.
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports DevExpress.Utils.Drawing
Imports FaceSDKNET
Imports Newtonsoft.Json.Linq
Imports RestSharp


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Adds Sell_Stone_Per_Piece to VELTENIX_Config, Purchase_Order_Details and Stones_Inventory and
    ''' fills it with '0'. Each statement has its own Try, so one failing step does not stop the
    ''' rest and still gets a log entry.
    ''' </summary>
    Public Sub Execute_HF_77()
        Try
            ' con is shared by every step. Opening it here only works if the previous step left it
            ' closed, so both the success path and the Catch close it.
            con.Open()
            Dim SQL_Cmd As New SqlCommand("
              Alter Table VELTENIX_Config
               Add Sell_Stone_Per_Piece char(10)
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture, which SQL Server parses
            ' into Entry_Date whatever the client's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','1','Ok')"
            ' Create_DB_Version takes no arguments, so the HF_LOG text has to be placed in
            ' sql_Statement before the call, never after it.
            Create_DB_Version()

        Catch ex As Exception
            ' SqlConnection.Open throws if the connection is already open. ExecuteNonQuery can
            ' throw after con.Open succeeded, and closing here keeps the next step's con.Open from
            ' failing for that reason alone.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The fill runs as a separate command after the ALTER. SQL Server compiles a whole
            ' batch before running it, so an UPDATE that names a column added in the same batch
            ' would fail to compile. A column added without a default is NULL on every existing
            ' row, so the first run sets all rows and a rerun touches only rows still NULL.
            Dim SQL_Cmd As New SqlCommand("
              Update VELTENIX_Config
               Set Sell_Stone_Per_Piece = '0' where Sell_Stone_Per_Piece is Null
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            ' HF_SUB_ID follows statement order, so sub-step 2 of hotfix 77 is always this UPDATE.
            ' Reordering or inserting steps changes what existing HF_LOG rows refer to.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','2','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Sub-steps 3 and 4 repeat the pair on Purchase_Order_Details. If this ALTER fails,
            ' HF_LOG gets 77/3 Failure and the UPDATE below still runs. When the column is absent,
            ' that UPDATE fails too and logs 77/4 Failure.
            Dim SQL_Cmd As New SqlCommand("
              Alter Table Purchase_Order_Details
               Add Sell_Stone_Per_Piece char(10)
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','3','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim SQL_Cmd As New SqlCommand("
              Update Purchase_Order_Details
               Set Sell_Stone_Per_Piece = '0' where Sell_Stone_Per_Piece is Null
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sub-steps 5 and 6 add and fill the same column on Stones_Inventory.
            Dim SQL_Cmd As New SqlCommand("
              Alter Table Stones_Inventory
               Add Sell_Stone_Per_Piece char(10)
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim SQL_Cmd As New SqlCommand("
              Update Stones_Inventory
               Set Sell_Stone_Per_Piece = '0' where Sell_Stone_Per_Piece is Null
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.2.0','77','6','Failure')"
            Create_DB_Version()
        End Try

    End Sub


    Public Sub Execute_HF_78()

        Try
            con.Open()
            Dim SQL_Cmd As New SqlCommand("
              Alter Table Setup_Warehouses
               Add Account_Secondary numeric(18,2)
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','1','Failure')"
            Create_DB_Version()
        End Try




        Try
            con.Open()
            ' The text '0' is converted implicitly to numeric(18,2), so existing warehouse rows
            ' end with 0.00 instead of NULL.
            Dim SQL_Cmd As New SqlCommand("
              Update Setup_Warehouses set Account_Secondary ='0' where Account_Secondary is null
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','2','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' This config column is char(10) like the one in hotfix 77, so its '0' fill below is
            ' padded the same way.
            Dim SQL_Cmd As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Secondary_Currency_Warehouse_Funds char(10)
            
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','3','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' A separate command is needed here too, because the column only exists after sub-step
            ' 3 has run.
            Dim SQL_Cmd As New SqlCommand("
               Update VELTENIX_Config
               Set Secondary_Currency_Warehouse_Funds ='0' where Secondary_Currency_Warehouse_Funds is null
            
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','78','4','Failure')"
            Create_DB_Version()
        End Try


    End Sub


    Public Sub Execute_HF_79()

        Try
            con.Open()
            Dim SQL_Cmd As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Compress_Images char(10)
            
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','1','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Existing config rows get '1' here, whereas the other new config columns in this file
            ' are filled with '0'. Rows that already hold a value are left alone.
            Dim SQL_Cmd As New SqlCommand("
               Update VELTENIX_Config
               Set Compress_Images ='1' where Compress_Images is null
            
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','2','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' No fill step follows this ALTER, so existing Z_Inventory rows keep NULL in
            ' Collection.
            Dim SQL_Cmd As New SqlCommand("
               Alter Table Z_Inventory
               Add Collection nvarchar(50)
            
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','3','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' This CREATE TABLE has no existence check, so a second run throws because the table
            ' already exists and logs 79/4 Failure. ID is an identity seeded at 1 with step 1, so
            ' inserts must leave it out and rows get 1, 2, 3 and so on. Every other column allows
            ' NULL.
            Dim SQL_Cmd As New SqlCommand("
              CREATE TABLE [dbo].[Inventory_Barcode_Exclude](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Barcode] [nvarchar](50) NULL,
[Modified_By] [nvarchar](50) NULL,
[Delete_Flag] [char](10) NULL,   
 [Delete_Date] [datetime] NULL,   
 [Entry_Date] [datetime] NULL,  
    [Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]            
                ", con)
            SQL_Cmd.ExecuteNonQuery()
            con.Close()
            ' Only this step's log row uses sub-step 4, so a later hotfix that changes this table
            ' needs its own HF_ID to keep the log unambiguous.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.9.4.0','79','4','Failure')"
            Create_DB_Version()
        End Try


    End Sub


End Class
