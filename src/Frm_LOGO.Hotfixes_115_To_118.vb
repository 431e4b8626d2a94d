' Applies a series of SQL Server schema hotfixes, one method per hotfix number, each adding
' columns to existing tables and backfilling defaults for rows that predate them. Every step
' follows the same pattern. It opens the form's shared con connection, runs one statement with
' ExecuteNonQuery and closes the connection. It then puts an HF_LOG insert recording the version
' string, hotfix ID, sub ID and Ok or Failure into sql_Statement and calls Create_DB_Version. Each
' step has its own Try, so a failing step is logged and the method moves on to the next one
' instead of stopping. Within a method, each column is added before any later update that reads or
' writes it.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Web
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports Com.FaceDTsoft.FaceSDK.Model
Imports DPFP
Imports DPFP.Capture
Imports RestSharp
Imports Newtonsoft.Json
Imports QRCoder


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds weight-before-loss columns to Inventory, Purchase_Order_Details and
    ''' Inventory_Service_Details, seeds the Inventory column from G_Weight_Gold, and adds a config
    ''' flag that defaults to '0'. Its six steps log sub IDs 1 through 6 in the order they run.
    ''' </summary>
    Sub Execute_HF_115()
        Dim cmd6 As SqlCommand, cmd7 As SqlCommand, cmd8 As SqlCommand, cmd9 As SqlCommand, cmd10 As SqlCommand, cmd11 As SqlCommand
        Try
            ' Opening here assumes con is closed on entry. Every block below closes it on both the
            ' success and failure paths, so the next block's Open never finds it already open.
            con.Open()
            cmd6 = New SqlCommand("
          
            Alter Table Inventory
            Add Weight_Before_Loss numeric(18,2)
                ", con)
            ' Adding a column that already exists raises a SqlException. On a database where this
            ' hotfix already ran, this step lands in the Catch and is logged as Failure rather
            ' than Ok.
            cmd6.ExecuteNonQuery()
            con.Close()

            ' The timestamp uses InvariantCulture with a fixed pattern, so the text stays in
            ' year-month-day order with a literal T and 24-hour HH whatever the machine's regional
            ' settings are.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','1','Ok')"
            ' Create_DB_Version sits inside the Try, so if it throws, the Catch runs too and a
            ' Failure entry for the same sub ID is issued after the Ok one.
            Create_DB_Version()

        Catch ex As Exception
            ' Close is needed because an exception from ExecuteNonQuery leaves con open. Calling
            ' Close on a closed SqlConnection does not throw, so this is also harmless when Open
            ' itself failed. Only the Failure status is kept; the exception detail is dropped.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','1','Failure')"
            ' This call is outside any Try, so an exception from it leaves the method and skips
            ' every remaining step.
            Create_DB_Version()
        End Try

        Try
            con.Open()
            cmd7 = New SqlCommand("
          
            Alter Table Purchase_Order_Details
            Add Weight_Before_Loss numeric(18,2)
                ", con)
            cmd7.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','2','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Copies G_Weight_Gold into the new column only where it is still null, so a rerun
            ' leaves filled or edited values alone. The column must exist from sub step 1, in this
            ' run or an earlier one. numeric(18,2) keeps two decimals, so a source value of 12.345
            ' is stored as 12.35.
            cmd8 = New SqlCommand("
          
           Update Inventory
            Set Weight_Before_Loss = G_Weight_Gold where  Weight_Before_Loss is Null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','3','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' char(10) pads stored values with spaces to ten characters. The '0' written in the
            ' next step reads back into .NET as '0' followed by nine spaces unless it is trimmed.
            cmd9 = New SqlCommand("
          
           Alter Table VELTENIX_CONFIG
           Add Weight_Before_Production_Loss_Control char(10)
                ", con)
            cmd9.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Only rows whose flag is null get '0', so a setting of '1' survives a rerun. This
            ' step needs the column from sub step 4.
            cmd10 = New SqlCommand("
          
          Update VELTENIX_CONFIG
           set Weight_Before_Production_Loss_Control ='0' where Weight_Before_Production_Loss_Control is Null
                ", con)
            cmd10.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sub ID 6 is the last one this hotfix uses, so a new step would take 7 to keep sub
            ' IDs unique within hotfix 115.
            cmd11 = New SqlCommand("
          
            Alter Table Inventory_Service_Details
            Add Weight_Before_Loss numeric(18,2)
                ", con)
            cmd11.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','115','6','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a Source column to Product and Product_details and a layaway config flag that defaults
    ''' to '0'. Sub IDs do not follow run order: the second step logs 4, the third logs 2 and the
    ''' fourth logs 3. HF_LOG rows sorted by sub ID therefore do not show run order, and a new step
    ''' would take 5.
    ''' </summary>
    Sub Execute_HF_116()
        Dim cmd1 As SqlCommand, cmd2 As SqlCommand, cmd3 As SqlCommand, cmd4 As SqlCommand
        Try
            con.Open()
            cmd1 = New SqlCommand("
          
            Alter Table Product
            Add Source nvarchar(50)
                ", con)
            cmd1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            cmd2 = New SqlCommand("
          
            Alter Table Product_details
            Add Source nvarchar(50)
                ", con)
            cmd2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','4','Failure')"
            Create_DB_Version()
        End Try

        ' A nullable column added without a default leaves every existing config row null, which
        ' the is Null filter in the next step relies on.
        Try
            con.Open()
            cmd3 = New SqlCommand("
          
            Alter Table VELTENIX_CONFIG
            Add LAYAWAY_MANAGEMENT char(10)
                ", con)
            cmd3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The backfill is limited to null rows, so a flag set on an earlier run is kept. It
            ' only succeeds once the column from the previous step exists.
            cmd4 = New SqlCommand("
          
            Update VELTENIX_CONFIG
            Set LAYAWAY_MANAGEMENT ='0' where LAYAWAY_MANAGEMENT is Null
                ", con)
            cmd4.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','116','3','Failure')"
            Create_DB_Version()
        End Try




    End Sub

    ''' <summary>
    ''' Adds a Collection column to Z_Barcode and Production_Order with no backfill, so existing
    ''' rows keep null there. The two steps are independent: either can fail, for example because
    ''' the column already exists, without affecting the other.
    ''' </summary>
    Sub Execute_HF_117()
        Dim cmd As SqlCommand, cmd2 As SqlCommand
        Try
            con.Open()
            cmd = New SqlCommand("
          
            Alter Table Z_Barcode
            Add Collection nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','117','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','117','1','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            cmd2 = New SqlCommand("
          
            Alter Table Production_Order
            Add Collection nvarchar(50)
                ", con)
            cmd2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','117','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.5.0','117','2','Failure')"
            Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Adds currency and margin settings and a cash-payment flag to VELTENIX_Config, plus a
    ''' tax-equivalent total to Z_Invoice. It logs under a different version string than the three
    ''' earlier hotfixes. Sub IDs 1 through 8 follow run order. Currency_Control and
    ''' Total_Tax_Equivalent get no backfill, so existing rows keep null in them.
    ''' </summary>
    Sub Execute_HF_118()
        Dim cmd1 As SqlCommand, cmd2 As SqlCommand, cmd3 As SqlCommand, cmd4 As SqlCommand, cmd5 As SqlCommand, cmd6 As SqlCommand
        Dim cmd7 As SqlCommand, cmd8 As SqlCommand
        Try
            con.Open()
            cmd1 = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Currency_Control nvarchar(50)
                ", con)
            cmd1.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            cmd2 = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Margin_Profit nvarchar(50)
                ", con)
            cmd2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            cmd3 = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Main_Currency_Label nvarchar(50)
                ", con)
            cmd3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','3','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            cmd4 = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Secondary_Currency_Label nvarchar(50)
                ", con)
            cmd4.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' All three defaults depend on Margin_Profit alone. A row whose Margin_Profit is
            ' already set keeps null labels even if both label columns are empty, while a row with
            ' a null Margin_Profit has both labels overwritten. All three columns must exist from
            ' sub steps 2, 3 and 4; if any is missing, the whole update fails and is logged under
            ' sub ID 5.
            cmd5 = New SqlCommand("
          
            Update VELTENIX_Config
            Set Margin_Profit='Percentage', Main_Currency_Label ='USD', Secondary_Currency_Label ='LBP' Where Margin_Profit is Null
                ", con)
            cmd5.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' numeric(18,2) allows 16 digits before the decimal point and two after, so totals
            ' above 9999999999999999.99 cannot be stored.
            cmd6 = New SqlCommand("
          
            Alter Table Z_Invoice
            Add Total_Tax_Equivalent numeric(18,2)
                ", con)
            cmd6.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','6','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            cmd7 = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Cash_Payment_Non_Zero_Balance char(10)
                ", con)
            cmd7.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','7','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Unlike the earlier config flags, this one defaults to '1' for rows that were null.
            ' Like them, it is stored space-padded in char(10).
            cmd8 = New SqlCommand("
          
           Update VELTENIX_Config
            Set Cash_Payment_Non_Zero_Balance ='1' where Cash_Payment_Non_Zero_Balance is Null
                ", con)
            cmd8.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            ' As in every block, the exception is swallowed here. Callers of Execute_HF_118 only
            ' see an exception if Create_DB_Version itself throws from a Catch; otherwise, the
            ' Failure entries passed to it are the only record of which steps failed.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','118','8','Failure')"
            Create_DB_Version()
        End Try
    End Sub

End Class
