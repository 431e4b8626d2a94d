Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Mask.MaskSettings
Imports System.Data.Sql
Imports System.Math
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports RestSharp
Imports Newtonsoft.Json

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form
#Region "DB VERSION 5.10.4.0"
    ''' <summary>
    ''' Runs twelve steps, logged as sub IDs 1 to 12 in call order. They add columns to
    ''' Inventory_Stone_Details, VELTENIX_CONFIG and Inventory_Service_Details, and each flag column
    ''' is followed by an UPDATE that fills its NULLs. On a second run every ALTER fails on the
    ''' existing column and logs Failure, while each UPDATE touches only rows that are still NULL
    ''' and logs Ok.
    ''' </summary>
    Public Sub Execute_HF_109()
        Try
            ' No transaction is started, so each command commits by itself; a step that succeeded
            ' stays applied even if a later step fails.
            con.Open()
            Dim cmd15 As SqlCommand
            ' Nothing checks whether the column exists before ADD, so if Add_Cost_Supplier is
            ' already on the table, SQL Server rejects the ALTER and the Catch logs sub ID 1 as
            ' Failure.
            cmd15 = New SqlCommand("
          
           Alter Table Inventory_Stone_Details
           Add Add_Cost_Supplier char(10)

                ", con)
            ' The row count that ExecuteNonQuery returns is discarded; only whether the call
            ' throws decides between Ok and Failure.
            cmd15.ExecuteNonQuery()
            ' Closing before Create_DB_Version is called leaves con closed, which is the state the
            ' next step's Open needs.
            con.Close()
            ' Status is 'Ok' whenever ExecuteNonQuery returns without an exception. An UPDATE that
            ' matched no rows also logs Ok.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','1','Ok')"
            ' The log row reaches Create_DB_Version only through sql_Statement, so that field must
            ' be assigned first. This call is inside the Try, so if it throws after an Ok row was
            ' built, the Catch builds a Failure row for the same sub ID and calls it again.
            Call Create_DB_Version()
        Catch ex As Exception
            ' Closing here keeps the next step's con.Open from throwing on a connection the failed
            ' step left open. Close on a connection that never opened does nothing.
            con.Close()
            ' HH is a 24-hour clock, so 2 PM is written as 14, and InvariantCulture keeps the
            ' separators and calendar the same whatever the machine's regional settings are.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','1','Failure')"
            ' This call is outside any Try, so an exception from it leaves Execute_HF_109 and none
            ' of the later steps run.
            Call Create_DB_Version()
        End Try
        ' This UPDATE is a separate command from the ALTER above. In one batch, SQL Server would
        ' compile the UPDATE before the new column exists and reject it. If the ALTER failed
        ' because the column was already there, this step still runs and fills it.
        Try
            con.Open()
            ' cmd15 is declared inside each Try block, and that scope ends at Catch, so every step
            ' can reuse the name without a clash.
            Dim cmd15 As SqlCommand
            ' The IS NULL filter fills only rows that are still unset, so a rerun leaves existing
            ' values alone. Because the column is char(10), '0' is stored padded with spaces and
            ' reads back in .NET as "0" followed by nine spaces. Comparisons with = in SQL Server
            ' ignore those trailing spaces.
            cmd15 = New SqlCommand("
          
           Update Inventory_Stone_Details
           set Add_Cost_Supplier ='0' where Add_Cost_Supplier is null

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','2','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' numeric(18,2) keeps two decimals and up to 16 integer digits, and SQL Server rounds
            ' on store, so 1.236 becomes 1.24. Weight, Stock_Type, Labor_Gram and Loss get no fill
            ' step, so existing rows keep NULL in them.
            cmd15 = New SqlCommand("
          
           Alter Table Inventory_Stone_Details
           Add Weight numeric(18,2)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','3','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' nvarchar(50) holds up to 50 characters of variable length, unlike the char(10) flag
            ' columns, which are padded to a fixed ten.
            cmd15 = New SqlCommand("
          
           Alter Table Inventory_Stone_Details
           Add Stock_Type nvarchar(50)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','4','Failure')"
            Call Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Alter Table Inventory_Stone_Details
           Add Labor_Gram numeric(18,2)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','5','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Alter Table Inventory_Stone_Details
           Add Loss numeric(18,2)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','6','Failure')"
            Call Create_DB_Version()
        End Try


        ' This step targets the config table, so it runs whether or not the
        ' Inventory_Stone_Details steps before it succeeded.
        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Alter Table VELTENIX_CONFIG
          Add Diamond_PO_Stone_Details_Cost_Control_Default char(10)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','7','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','7','Failure')"
            Call Create_DB_Version()
        End Try

        ' Sub ID 8 depends on sub ID 7: if the column was never added, this UPDATE names a column
        ' that does not exist, fails, and is logged as Failure.
        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' Config rows with no value get '1' here, while the stone table's Add_Cost_Supplier
            ' was filled with '0' and the service table's with '1'.
            cmd15 = New SqlCommand("
          
           Update VELTENIX_CONFIG
          set Diamond_PO_Stone_Details_Cost_Control_Default ='1' where Diamond_PO_Stone_Details_Cost_Control_Default is null

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','8','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','8','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' Sub IDs 9 and 10 repeat the add-then-fill pair on Inventory_Service_Details; the
            ' fill below only succeeds once this column exists.
            cmd15 = New SqlCommand("
          
         Alter Table Inventory_Service_Details
          Add Add_Cost_Supplier char(10) 

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','9','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','9','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
         Update Inventory_Service_Details
          Set Add_Cost_Supplier ='1' where Add_Cost_Supplier is Null

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','10','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','10','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' numeric(18,0) stores whole numbers only, so a value such as 2.6 is rounded to 3 when
            ' written.
            cmd15 = New SqlCommand("
          
           Alter Table Inventory_Stone_Details
           Add S_ID numeric(18,0)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','11','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','11','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' S_ID is numeric, so the string '0' is converted implicitly and stored as 0.
            cmd15 = New SqlCommand("
          
         Update Inventory_Stone_Details
          Set S_ID ='0' where S_ID is Null

                ", con)
            ' After this step, existing stone rows hold 0 in S_ID instead of NULL. Its log row is
            ' the last one this method writes.
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','12','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','109','12','Failure')"
            Call Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Applies hotfix 110 with the same open, run, close and log pattern as hotfix 109. It adds a
    ''' Parcel char(10) column to Stones_Inventory, Purchase_Order_Details and Gems_Audit_Log, and
    ''' fills NULL Parcel values with '0' in the first two.
    ''' </summary>
    Public Sub Execute_HF_110()
        ' Sub IDs follow call order, so in the log the Stones_Inventory pair is 1 and 2, the
        ' Purchase_Order_Details ALTER is 3, Gems_Audit_Log is 4 and the Purchase_Order_Details
        ' fill is 5.
        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Alter Table Stones_Inventory
           Add Parcel  char(10)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','1','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd15 As SqlCommand
            ' The WHERE clause spells the column parcel. It binds to Parcel only because
            ' identifier matching follows the database collation, so under a case-sensitive
            ' collation this step would fail and log Failure.
            cmd15 = New SqlCommand("
          
           Update Stones_Inventory
           Set Parcel ='0' where parcel is null
                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','2','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Alter Table Purchase_Order_Details
           Add Parcel  char(10)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','3','Failure')"
            Call Create_DB_Version()
        End Try
        ' Gems_Audit_Log gets the column but no fill step, so its existing rows keep a NULL
        ' Parcel.
        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Alter Table Gems_Audit_Log
           Add Parcel  char(10)

                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','4','Failure')"
            Call Create_DB_Version()
        End Try
        ' This fill runs after the Gems_Audit_Log step, but it depends only on the
        ' Purchase_Order_Details ALTER earlier in this method.
        Try
            con.Open()
            Dim cmd15 As SqlCommand
            cmd15 = New SqlCommand("
          
           Update Purchase_Order_Details
           Set Parcel ='0' where parcel is null
                ", con)
            cmd15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','110','5','Failure')"
            ' A Failure logged here is the method's final row; nothing in this method retries a
            ' failed step.
            Call Create_DB_Version()
        End Try
    End Sub

#End Region


End Class
