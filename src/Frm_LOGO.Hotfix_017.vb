' Adds VAT and total columns to the Polish order, order detail, return and Z_Polish tables, and
' adds MOF and Skip_Bill to Clients. It then fills the new columns on rows that already exist, and
' widens two Description columns. Each step is its own Try: it opens the shared con, runs one
' SqlCommand, closes con, puts an HF_LOG insert text for HF_ID 17 into the shared sql_Statement
' and calls Create_DB_Version. The Update steps read columns that earlier Alter steps add, so what
' must be kept is the order of the blocks. The sub IDs do not follow code order. Every log row
' here carries the version text 5.4.0.2.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports AForge.Video
Imports System.Drawing.Imaging
Imports AForge.Imaging.Filters
Imports RestSharp
Imports AForge.Video.DirectShow
Imports Newtonsoft.Json.Linq

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies each schema change as its own step, with its own Open, Close and log row. A step
    ''' that throws is logged as Failure and the next step still runs. No transaction spans the
    ''' steps, so steps that already succeeded stay applied when a later one fails. Alter Table Add
    ''' throws when the column already exists, so a rerun logs Failure for those steps and moves on.
    ''' </summary>
    Sub Execute_HF_17()

        ' Sub ID 1 adds Vat_Percentage to Polish_Orders. Existing rows hold null in it until the
        ' update logged as sub ID 15, further down, sets it to 0.
        Try
            ' The connection is opened and closed per step, so a failed step never leaves it open
            ' for the next one.
            con.Open()

            ' The command is a multi-line string literal. SQL Server ignores the line breaks and
            ' indentation, so the statement behaves like a one-line Alter Table.
            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Orders
        Add Vat_Percentage numeric (18,2)

", con)

            ' For an Alter Table, ExecuteNonQuery returns -1, and the result is not kept. Success
            ' or failure shows only as whether it throws.
            cmd.ExecuteNonQuery()
            ' If ExecuteNonQuery throws, this Close is skipped and the Close in the Catch runs
            ' instead. Either way, con is closed before the next step's Open.
            con.Close()
            ' Now is joined into the SQL as ISO 8601 text in the invariant culture, so the
            ' Entry_Date text does not depend on the machine's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','1','Ok')"
            ' Create_DB_Version runs inside the Try. If it throws, control goes to the Catch,
            ' which replaces the Ok text in sql_Statement with the Failure text for the same sub
            ' ID and calls it again.
            Create_DB_Version()
        Catch ex As Exception
            ' Close on a connection that is not open does nothing. This line therefore runs the
            ' same way whether Open or ExecuteNonQuery threw.
            con.Close()
            ' The Failure text has the same HF_ID and sub ID as the Ok text, so only the Status
            ' column tells the two outcomes apart.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','1','Failure')"
            ' No Try surrounds this call inside the Catch. If it throws, the exception leaves
            ' Execute_HF_17 and none of the later steps run.
            Create_DB_Version()
        End Try

        ' Sub ID 2 adds Total_VAT. The sub ID 15 update tests this column for null to find the
        ' rows it fills.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Orders
        Add Total_VAT numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','2','Failure')"
            Create_DB_Version()
        End Try


        ' Sub ID 3 adds Total_TTC to Polish_Orders. The sub ID 15 update copies Total into it.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Orders
        Add Total_TTC numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','3','Failure')"
            Create_DB_Version()
        End Try


        ' Must run after the three Polish_Orders column adds above. If any of them failed, this
        ' update throws and is logged as Failure.
        Try
            ' SQL Server converts the text '0' to numeric(18,2) when the update below assigns it
            ' to Total_VAT and VAT_Percentage, so the quotes still store 0.00.
            con.Open()

            ' New columns are null on existing rows, so "Total_VAT is null" picks only rows from
            ' before this upgrade, and a rerun leaves filled rows alone. For example, a row with
            ' Total 250 gets Total_TTC 250, Total_VAT 0 and Vat_Percentage 0.
            Dim cmd As SqlCommand = New SqlCommand("
        Update Polish_Orders Set Total_TTC=Total, Total_VAT='0',VAT_Percentage='0' where Total_VAT is null

", con)

            ' ExecuteNonQuery uses the command's default 30 second timeout. An update on a large
            ' table that runs longer throws and is logged as Failure.
            cmd.ExecuteNonQuery()
            ' A row whose Total is null gets Total_TTC null but Total_VAT 0. Because the filter
            ' tests Total_VAT, such a row is not picked again on a later run.
            con.Close()
            ' This Ok row is written fourth in code order even though its sub ID is 15.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','15','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','15','Failure')"
            Create_DB_Version()
        End Try

        ' Sub ID 4 starts the Polish_Order_Details columns. With sub ID 5 below and sub ID 19
        ' further down, it supplies the columns that the sub ID 6 update writes.
        Try
            con.Open()

            ' numeric(18,2) keeps two decimals and rounds on insert. For example, 12.345 is stored
            ' as 12.35, and the largest value is 9999999999999999.99.
            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Details
        Add Vat_Percentage numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','4','Failure')"
            Create_DB_Version()
        End Try


        ' Sub ID 5 adds VAT_Amount. The sub ID 6 update uses it as the null marker for detail
        ' lines it has not filled yet.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Details
        Add VAT_Amount numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','5','Failure')"
            Create_DB_Version()
        End Try


        ' Sub IDs 7 to 11 add columns to Z_Polish. No Update in this method fills any Z_Polish
        ' column, so existing Z_Polish rows keep null in each new one.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Z_Polish
        Add Vat_Percentage numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','7','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Z_Polish
        Add VAT_Amount numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','8','Failure')"
            Create_DB_Version()
        End Try


        ' Z_Polish gets Total_VAT_Amount, while Polish_Orders got Total_VAT. The two tables use
        ' different names for the VAT total, and code reading them must use each table's own name.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Z_Polish
        Add Total_VAT_Amount numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','9','Failure')"
            Create_DB_Version()
        End Try


        ' Z_Polish gets its own Total_TTC, separate from the Total_TTC columns on the order
        ' tables. Nothing here copies a value into it.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Z_Polish
        Add Total_TTC numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','10','Failure')"
            Create_DB_Version()
        End Try

        ' MOF is nvarchar(50). Under SQL Server's default settings, a later insert or update with
        ' a longer value fails with a truncation error rather than being cut short.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Z_Polish
        Add MOF nvarchar(50)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','11','Failure')"
            Create_DB_Version()
        End Try

        ' Sub ID 12 gives Clients an MOF column of the same nvarchar(50) size as the one on
        ' Z_Polish. No step fills it, so existing clients hold null.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Clients
        Add MOF nvarchar(50)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','12','Failure')"
            Create_DB_Version()
        End Try

        ' Sub IDs 13, 16 and 20 add the three Polish_Order_Return_Details columns that the sub ID
        ' 21 update near the end writes. All three must exist before that update runs.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Return_Details
        Add VAT_Percentage numeric(18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','13','Failure')"
            Create_DB_Version()
        End Try

        ' Sub ID 16 adds VAT_Amount to the return details. The sub ID 21 update uses it as its
        ' null marker, in the same way as the order details.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Return_Details
        Add VAT_Amount numeric(18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','16','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','16','Failure')"
            Create_DB_Version()
        End Try

        ' Total_TTC on the return details is the column the sub ID 21 update copies Total_Price
        ' into.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Return_Details
        Add Total_TTC numeric(18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','20','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','20','Failure')"
            Create_DB_Version()
        End Try

        ' Sub ID 14 sits after sub ID 20 in the code. HF_LOG rows are written in code order, so
        ' sorting the log by HF_SUB_ID does not give the order in which the steps ran.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Z_Polish
        Add Total_After_VAT numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','14','Failure')"
            Create_DB_Version()
        End Try

        ' Sub IDs 17 and 18 add columns to Polish_Order_Return, the table the return details
        ' belong to by name. Nothing in this method fills them, so existing returns keep null.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Return
        Add Total_Tax numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','17','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','17','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Return
        Add Total_TTC numeric (18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','18','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','18','Failure')"
            Create_DB_Version()
        End Try

        ' Sub ID 19 adds the last of the three Polish_Order_Details columns. On a first run, all
        ' columns named in the next update exist by this point.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
        Alter Table Polish_Order_Details
        Add Total_TTC numeric(18,2)

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','19','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','19','Failure')"
            Create_DB_Version()
        End Try


        ' Needs VAT_Amount, Vat_Percentage and the Total_TTC column added just above. Moving this
        ' step before that add makes it fail on the missing column.
        Try
            ' If Total_Price holds more than two decimals, copying it into numeric(18,2) rounds
            ' it. A line of 80.456 gets Total_TTC 80.46.
            con.Open()

            ' Existing detail rows get no tax, so Total_TTC copies Total_Price. For example, a
            ' line priced 80 gets VAT_Amount 0 and Total_TTC 80.
            Dim cmd As SqlCommand = New SqlCommand("
        Update Polish_Order_Details Set VAT_Amount=0,VAT_Percentage='0', Total_TTC=Total_Price where VAT_Amount is null

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            ' This row carries sub ID 6, although it is written after sub ID 19 and before sub ID
            ' 21.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','6','Failure')"
            Create_DB_Version()
        End Try


        ' Relies on the three Polish_Order_Return_Details columns added earlier in this method.
        Try
            ' This update mirrors the sub ID 6 update column for column. If the Total_TTC add
            ' logged as sub ID 20 failed, this update fails too, even when the other two columns
            ' exist.
            con.Open()

            ' Same null-based default as the order details. Only rows that existed before
            ' VAT_Amount was added are changed.
            Dim cmd As SqlCommand = New SqlCommand("
        Update Polish_Order_Return_Details Set VAT_Amount=0,VAT_Percentage='0', Total_TTC=Total_Price where VAT_Amount is null

", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','21','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','21','Failure')"
            Create_DB_Version()
        End Try

        ' Sub ID 22 adds Address to Z_Polish with room for 500 characters. Existing rows get null,
        ' and no step fills it.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
       Alter table Z_Polish
       Add Address nvarchar(500) 
        ", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','22','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','22','Failure')"
            Create_DB_Version()
        End Try


        ' Sub ID 23 adds Skip_Bill to Clients, and sub ID 24 then fills it.
        Try
            con.Open()

            ' char(10) pads stored values with spaces, so 0 is kept as "0" followed by nine
            ' spaces. Code reading the column gets the padded text.
            Dim cmd As SqlCommand = New SqlCommand("
       Alter table Clients
       Add Skip_Bill char(10) 
        ", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','23','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','23','Failure')"
            Create_DB_Version()
        End Try


        ' Must follow the Skip_Bill add. The null test limits the update to clients that existed
        ' before the column was added.
        Try
            ' Skip_Bill =0 assigns the integer 0 to a char column. SQL Server converts it to the
            ' text 0, padded as described at the column's add. Clients that already hold a
            ' Skip_Bill value keep it.
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
       Update Clients Set Skip_Bill =0  where Skip_Bill is null
        ", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','24','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','24','Failure')"
            Create_DB_Version()
        End Try

        ' Sub IDs 100 and 101 change an existing column instead of adding one. Altering
        ' Description to the type it already has succeeds, so unlike the Add steps these two log
        ' Ok again on a rerun.
        Try
            con.Open()

            ' Alter Column fails if any existing Description is longer than 500 characters, and
            ' the step is then logged as Failure.
            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Polish_Order_Details
Alter Column Description nvarchar(500)
        ", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','100','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','100','Failure')"
            Create_DB_Version()
        End Try

        ' This widens Z_Polish.Description the same way. The two widening steps are independent,
        ' so long data can fail one while the other succeeds.
        Try
            con.Open()

            Dim cmd As SqlCommand = New SqlCommand("
      Alter Table Z_Polish
Alter Column Description nvarchar(500)
        ", con)

            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','101','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.4.0.2','17','101','Failure')"
            Create_DB_Version()
        End Try

    End Sub

End Class
