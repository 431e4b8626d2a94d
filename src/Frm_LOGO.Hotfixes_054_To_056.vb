' Applies database patches 54, 55 and 56 to SQL Server through the form's shared connection
' Me.con. Each method runs a fixed series of steps that add columns with ALTER TABLE and then seed
' them with UPDATE. Every step follows the same cycle: open Me.con, run one statement, close
' Me.con, place an HF_LOG insert marked Ok or Failure in the shared field Me.sql_Statement, and
' call Create_DB_Version. Me.con is always closed before Create_DB_Version is called. The steps
' share no transaction, so each statement commits on its own and a failed step leaves the earlier
' ones in place.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' HF 54 adds wholesale profit and selling columns to Purchase_Order_Details and Inventory,
    ''' seeds the Inventory ones from the retail values, and adds Clients.Wholesaler and the
    ''' Inventory appraisal text columns. Each ALTER runs before the UPDATE that fills its column.
    ''' </summary>
    Public Sub Execute_HF_54()


        ' Each step has its own Try. A failed step, such as an ALTER TABLE for a column that
        ' already exists when the patch runs again, is logged as Failure, and the remaining steps
        ' still run.
        Try
            ' The connection must be closed here, because SqlConnection.Open throws on an open
            ' connection. For this reason both the success path and the Catch path close it before
            ' the next step.
            Me.con.Open()
            ' The command text keeps the line break and indentation of the multi-line string
            ' literal, and SQL Server ignores that whitespace. No parameters are needed because
            ' the statement holds no variable values.
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Purchase_Order_Details
               Add T_Profit_Percentage_WS numeric(18,2)
                ", Me.con)
            ' If the column already exists, SQL Server rejects the ALTER and this line throws. The
            ' Ok log below is then skipped and the Catch records Failure, so a rerun shows Failure
            ' rows even when the schema is already correct.
            cmd.ExecuteNonQuery()
            Me.con.Close()
            ' The timestamp is the only value spliced into the log text. The custom pattern copies
            ' the T literally, and InvariantCulture fixes the ':' separator and the calendar
            ' whatever the machine's regional settings are. HF_ID and HF_SUB_ID are written as
            ' quoted strings.
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','1','Ok')"
            ' The call takes no arguments. The log text is left in Me.sql_Statement just before
            ' it, and the next step overwrites that field.
            Call Create_DB_Version()
        Catch ex As Exception
            ' This is reached with the connection open when ExecuteNonQuery fails, or closed when
            ' Open fails. Close on a closed SqlConnection does nothing, so both cases leave it
            ' closed for the next step.
            Me.con.Close()
            ' The Failure text differs from the Ok text only in its status word, and ex is not
            ' used. HF_LOG therefore identifies the failed step only by its HF_ID and HF_SUB_ID
            ' pair.
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','1','Failure')"
            ' An exception thrown by this call is not caught, so it leaves Execute_HF_54 and the
            ' remaining steps do not run.
            Call Create_DB_Version()
        End Try

        ' This is the Inventory copy of the first step's column. The later seed from
        ' T_Profit_Percentage, logged as sub ID 10, writes into it.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Inventory
               Add T_Profit_Percentage_WS numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','2','Ok')"
            ' If Create_DB_Version throws here, control moves to the Catch. The Catch overwrites
            ' Me.sql_Statement with the Failure text and calls Create_DB_Version again, so the
            ' step can be recorded as Failure even though the ALTER committed.
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','2','Failure')"
            Call Create_DB_Version()
        End Try

        ' T_Total_Selling_WS is added to Purchase_Order_Details without a seed. Only the Inventory
        ' copies of the wholesale columns are filled from retail values below, so existing
        ' purchase order rows keep null here.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Purchase_Order_Details
               Add T_Total_Selling_WS numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','3','Failure')"
            Call Create_DB_Version()
        End Try

        ' This Inventory column must exist before sub step 5 copies T_Total_Selling into it. If
        ' this ALTER fails on a database that lacks the column, step 5 fails as well.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Inventory
               Add T_Total_Selling_WS numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','4','Failure')"
            Call Create_DB_Version()
        End Try

        ' Only rows with no wholesale selling price get one equal to T_Total_Selling, so a rerun
        ' keeps wholesale values entered since.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update Inventory
               Set T_Total_Selling_WS = T_Total_Selling where T_Total_Selling_WS is null
                ", Me.con)
            ' The UPDATE changes every matching Inventory row in one autocommitted statement,
            ' under SqlCommand's default 30-second timeout because CommandTimeout is not set. A
            ' timeout throws and is logged as Failure, and the statement's changes are rolled
            ' back. An update that matches no rows, as on a rerun, still succeeds and is logged
            ' Ok.
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','5','Failure')"
            Call Create_DB_Version()
        End Try

        ' Like the step above, this copies the retail percentage into rows with no wholesale
        ' percentage yet.
        Try
            ' This depends on the sub step 2 ALTER having added T_Profit_Percentage_WS to
            ' Inventory. If that column is absent, the statement throws and Failure is logged
            ' under sub ID 10.
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update Inventory
               Set T_Profit_Percentage_WS = T_Profit_Percentage where T_Profit_Percentage_WS is null
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            ' This step logs HF_SUB_ID 10 although it runs sixth, between sub IDs 5 and 6. Sub IDs
            ' identify steps, not their run order, so a new step in HF 54 needs an ID not yet
            ' used.
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','10','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','10','Failure')"
            Call Create_DB_Version()
        End Try

        ' This ALTER gives Wholesaler no default, so existing client rows are filled only by the
        ' seed in the next step.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Clients
               Add Wholesaler char(10)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','6','Failure')"
            Call Create_DB_Version()
        End Try

        ' Only null Wholesaler values become '0', so a rerun keeps values already set. In a
        ' char(10) column, '0' is stored padded with spaces to ten characters.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update Clients
               Set Wholesaler = '0' where Wholesaler is null
                ", Me.con)
            ' The row count returned by ExecuteNonQuery is ignored, so Ok means only that the
            ' statement ran without error.
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','7','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','7','Failure')"
            Call Create_DB_Version()
        End Try

        ' The two appraisal columns are nvarchar(1000) and hold up to 1000 Unicode characters.
        ' They get no seed, so existing Inventory rows keep null.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Inventory
               Add Appraisal_Remarks nvarchar(1000)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','8','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','8','Failure')"
            Call Create_DB_Version()
        End Try

        ' A Failure here undoes nothing, because every earlier HF 54 step has already committed on
        ' its own.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Inventory
               Add Appraisal_Details nvarchar(1000)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','9','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','54','9','Failure')"
            Call Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' HF 55 adds the VELTENIX_CONFIG flags Bill_Item and WholeSale_Pricing, defaulted to '0', plus the
    ''' Z_Inventory wholesale price and gross weight columns. Like HF 54, it is logged under
    ''' DB_Version 5.8.5.0.
    ''' </summary>
    Public Sub Execute_HF_55()

        ' HF 55 repeats the HF 54 step pattern with HF_ID 55 and sub IDs 1 to 6 in run order.
        ' Bill_Item must be added here before sub step 2 sets its null values to '0'.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Bill_Item char(10)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','1','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            Me.con.Open()
            ' Same null-only default as Clients.Wholesaler, so existing settings survive a rerun.
            Dim cmd As SqlCommand = New SqlCommand("
               Update VELTENIX_CONFIG
               Set  Bill_Item = '0' where Bill_Item is null
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','2','Failure')"
            Call Create_DB_Version()
        End Try

        ' WholeSale_Pricing takes the same add-then-default pair of steps as Bill_Item, as sub IDs
        ' 3 and 4.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add WholeSale_Pricing char(10)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','3','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update VELTENIX_CONFIG
               Set  WholeSale_Pricing = '0' where WholeSale_Pricing is null
                ", Me.con)
            ' The only filter is the null test, so every VELTENIX_CONFIG row without a
            ' WholeSale_Pricing value gets '0'. A rerun changes no rows and still logs Ok.
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','4','Failure')"
            Call Create_DB_Version()
        End Try

        ' Unlike the Inventory wholesale columns in HF 54, Selling_Price_WS on Z_Inventory gets no
        ' seed, so existing Z_Inventory rows keep null.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Z_Inventory
               Add Selling_Price_WS Numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','5','Failure')"
            Call Create_DB_Version()
        End Try

        ' Gross_Weight is numeric(18,2), so a value such as 12.345 written later is stored rounded
        ' to 12.35.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Z_Inventory
               Add Gross_Weight Numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.5.0','55','6','Failure')"
            Call Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' HF 56 is logged under 5.8.6.0. It adds the Xero_Integration and Production_Loss_Selling
    ''' flags, defaulted to '0', adds the production loss columns, and then derives
    ''' Weight_After_Selling.
    ''' </summary>
    Public Sub Execute_HF_56()
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Xero_Integration char(10)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','1','Failure')"
            Call Create_DB_Version()
        End Try

        ' This needs sub step 1 to have added Xero_Integration. On a rerun the ALTER logs Failure,
        ' but this update still succeeds and logs Ok.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update VELTENIX_CONFIG
               Set Xero_Integration ='0' where Xero_Integration is null
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','2','Failure')"
            Call Create_DB_Version()
        End Try

        ' Production_Loss_Selling takes the same add-then-default pair of steps as
        ' Xero_Integration, as sub IDs 3 and 4.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Production_Loss_Selling char(10)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','3','Failure')"
            Call Create_DB_Version()
        End Try

        ' When this step and the matching HF 55 steps succeed, every VELTENIX_CONFIG row holds '0'
        ' or an earlier value in each of the four flags those two patches add.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update VELTENIX_CONFIG
               Set Production_Loss_Selling ='0' where Production_Loss_Selling is null
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','4','Failure')"
            Call Create_DB_Version()
        End Try

        ' Loss_Selling and Weight_After_Selling must both exist before the two Production_Details
        ' updates below. If either ALTER fails on a fresh database, those updates fail too.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Production_Details
               Add Loss_Selling numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','5','Failure')"
            Call Create_DB_Version()
        End Try

        ' Weight_After_Selling has no seed of its own. Only sub step 8 fills it, from Weight and
        ' Loss_Selling.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Alter Table Production_Details
               Add Weight_After_Selling numeric(18,2)
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','6','Failure')"
            Call Create_DB_Version()
        End Try

        ' This seed must run before the Weight_After_Selling update. It fills Loss_Selling from
        ' Loss only where it is still null, so values set after the column was added survive a
        ' rerun. Rows whose Loss is null stay null and are skipped by the next step.
        Try
            Me.con.Open()
            Dim cmd As SqlCommand = New SqlCommand("
               Update Production_Details
               Set Loss_Selling=Loss  where Loss_Selling is null
                ", Me.con)
            ' After this statement, every row that had a null Loss_Selling holds its own Loss
            ' value, so sub step 8 first computes from Loss until Loss_Selling is changed
            ' separately.
            cmd.ExecuteNonQuery()
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','7','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','7','Failure')"
            Call Create_DB_Version()
        End Try

        ' Weight_After_Selling is Weight * (1 + Loss_Selling / 100). For Weight 10.00 and
        ' Loss_Selling 5.00 it is 10 + 10 * 5 * 0.01 = 10.50. The numeric(18,2) column keeps two
        ' decimals, so 3.33 at 2.50 gives 3.41325, which is stored as 3.41. Rows with a null
        ' Weight or Loss_Selling stay null, and rows already filled are recomputed on every run.
        Try
            Me.con.Open()
            ' The factor 0.01 treats Loss_Selling as a percentage. Loss_Selling 0 leaves Weight
            ' unchanged, and a Loss_Selling of -20.00 turns Weight 10.00 into 10 + 10 * -20 * 0.01
            ' = 8.00.
            Dim cmd As SqlCommand = New SqlCommand("
               Update Production_Details
               Set Weight_After_Selling = Weight + (Weight * Loss_Selling*0.01)  where Loss_Selling is Not null and Weight is not null
                ", Me.con)
            cmd.ExecuteNonQuery()
            Me.con.Close()
            ' This is the last status Execute_HF_56 writes. An Ok under sub ID 8 shows that the
            ' derived weights were written in this run.
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','8','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            Me.con.Close()
            Me.sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.6.0','56','8','Failure')"
            Call Create_DB_Version()
        End Try

    End Sub

End Class
