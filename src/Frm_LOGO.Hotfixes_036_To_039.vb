' Upgrades an existing SQL Server database in place for hotfixes 36 to 39 by adding columns to
' transfer, inventory, printer, config, stone and report tables, and by filling nulls in some of
' them. Each Execute_HF_ Sub runs its steps in a fixed order. Every step opens the shared
' connection con, runs one ALTER TABLE or UPDATE, closes con, then sets the shared field
' sql_Statement to an HF_LOG insert and calls Create_DB_Version. A step that throws is logged with
' the same HF_ID and HF_SUB_ID but status Failure. Each fill comes after the ALTER that adds its
' column, because the UPDATE only matches rows the new column left null.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Configuration
Imports System.Web
Imports BCrypt.Net



Partial Public Class Frm_LOGO
    Inherits Form



    ''' <summary>
    ''' Runs hotfix 36 as separate steps, each in its own Try. A failing step, such as an ALTER on a
    ''' column that already exists, is logged as Failure and the later steps still run. Each step
    ''' writes one HF_LOG row with its HF_ID and HF_SUB_ID.
    ''' </summary>
    Public Sub Execute_HF_36()
        '############################  BTW changes,Branch transfer functionality changes
        Try
            ' Every step opens and closes con around a single command, so con must be closed when
            ' this Sub starts. SqlConnection.Open throws on a connection that is already open, and
            ' that exception would send this step to its Catch.
            con.Open()
            ' ALTER TABLE ADD of a nullable column with no default leaves TO_ID null on every
            ' existing row, which is why step 2 fills it.
            Dim SC_HF_26_1 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Transfer_Branch_Log" & vbCrLf & _
        "Add TO_ID numeric(18,0)" & vbCrLf & _
        " " & vbCrLf, con)

            ' The ALTER runs as its own command because SQL Server compiles a whole batch before
            ' running it. An UPDATE naming TO_ID in the same batch would be rejected, since the
            ' column does not exist yet when the batch is compiled.
            SC_HF_26_1.ExecuteNonQuery()
            ' Closing before the log row is set means each step ends with con closed, whether it
            ' reaches this line or the Catch.
            con.Close()
            ' Entry_Date is Now turned into ISO 8601 text with the invariant culture, which the
            ' database reads the same way whatever the machine's date format.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','1','Ok')"
            ' Create_DB_Version takes no arguments, so the HF_LOG row travels through the field
            ' sql_Statement set just above, and the two lines must stay together in this order. If
            ' Create_DB_Version throws here, control goes to the Catch, which overwrites
            ' sql_Statement with the Failure row for the same sub id.
            Call Create_DB_Version()

        Catch ex As Exception
            ' If the command failed after Open, the connection is still open here, and the next
            ' step's con.Open would throw on an already open connection.
            con.Close()
            ' HF_LOG gets only the word Failure. ex is neither stored nor rethrown, so the cause
            ' of a failed step is not kept anywhere by this code.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','1','Failure')"
            ' An exception from this call is outside any Try and ends the Sub, so the later steps
            ' would not run.
            Call Create_DB_Version()

        End Try

        ' This fill needs only the column to exist. If the ALTER failed because an earlier run
        ' added TO_ID, rows still null are filled here.
        Try
            ' If the ALTER failed for any reason other than an existing column, TO_ID is absent.
            ' This UPDATE then fails too, and sub id 2 is also logged as Failure.
            con.Open()
            ' Only null rows are set, so a rerun keeps TO_ID values already written.
            Dim SC_HF_26_2 As New SqlCommand("" & vbCrLf & _
        " Update Transfer_Branch_Log" & vbCrLf & _
        "Set TO_ID = 0 where TO_ID is null" & vbCrLf & _
        " " & vbCrLf, con)

            ' The row count returned by ExecuteNonQuery is discarded. On a freshly added column
            ' every row matches, so a table of 120 rows has all 120 updated, and a second run
            ' updates none.
            SC_HF_26_2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            ' This Close also covers the case where Open itself threw. Closing a SqlConnection
            ' that is already closed does nothing.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','2','Failure')"
            Call Create_DB_Version()

        End Try

        ' Steps 3 and 4 form a second add-then-fill pair on Transfer_Branch_Log: Approval_Required
        ' is added here and defaulted in step 4.
        Try
            con.Open()
            ' A value longer than ten characters does not fit in Char(10), and a write of such a
            ' value fails.
            Dim SC_HF_26_3 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Transfer_Branch_Log" & vbCrLf & _
        "Add Approval_Required Char(10)" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_26_3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','3','Failure')"
            Call Create_DB_Version()

        End Try

        Try
            con.Open()
            ' Approval_Required is Char(10), so '0' is stored padded with spaces to ten
            ' characters. SQL comparisons with '0' still match, but the value read back into .NET
            ' carries the trailing spaces.
            Dim SC_HF_26_4 As New SqlCommand("" & vbCrLf & _
        " Update Transfer_Branch_Log" & vbCrLf & _
        "Set Approval_Required = '0' where Approval_Required is null" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_26_4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','4','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','4','Failure')"
            Call Create_DB_Version()

        End Try


        ' No step fills Approval_Status, so existing rows keep null, and code reading this column
        ' has to handle DBNull.
        Try
            con.Open()
            ' nvarchar(50) holds at most 50 Unicode characters. Under SQL Server's default
            ' settings, a longer value makes the insert or update fail instead of being cut short.
            Dim SC_HF_30 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Transfer_Branch_Log" & vbCrLf & _
        "Add Approval_Status nvarchar(50)" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_30.ExecuteNonQuery()
            con.Close()
            ' Each Try and its Catch repeat the same HF_ID and HF_SUB_ID literals. A new step
            ' needs matching ids in both inserts so that its Ok and Failure rows refer to the same
            ' step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','5','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','5','Failure')"
            Call Create_DB_Version()

        End Try


        ' Qty_Pending has scale 0 and holds whole numbers. Weight_Pending below has scale 2, so
        ' 12.345 is stored as 12.35.
        Try
            ' Inventory gets two pending columns, each added and then filled. Converting a
            ' fraction to Qty_Pending's numeric(18,0) rounds it, so 2.6 is stored as 3, and the
            ' largest storable value is 999999999999999999.
            con.Open()
            Dim SC_HF_35 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Inventory" & vbCrLf & _
        "Add Qty_Pending Numeric(18,0)" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_35.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','6','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','6','Failure')"
            Call Create_DB_Version()

        End Try


        Try
            con.Open()
            ' The text '0' is converted implicitly to the numeric column type.
            Dim SC_HF_36 As New SqlCommand("" & vbCrLf & _
            "                Update Inventory" & vbCrLf & _
        "                Set Qty_Pending = '0' where Qty_Pending is null" & vbCrLf & _
        " " & vbCrLf, con)

            ' The column was added without a default, so rows inserted later without Qty_Pending
            ' are null again. This update only fixes the rows present when it runs.
            SC_HF_36.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','7','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','7','Failure')"
            Call Create_DB_Version()

        End Try

        Try
            con.Open()
            ' Added after Qty_Pending and filled in the next step, in the same ALTER-then-fill
            ' order.
            Dim SC_HF_39 As New SqlCommand("" & vbCrLf & _
            "  Alter Table  Inventory" & vbCrLf & _
            "Add Weight_Pending Numeric(18,2)" & vbCrLf & _
            " " & vbCrLf, con)

            ' With precision 18 and scale 2, Weight_Pending keeps 16 digits before the point, so
            ' its largest value is 9999999999999999.99. Anything larger raises an overflow error.
            SC_HF_39.ExecuteNonQuery()
            con.Close()
            ' HF_LOG rows for hotfix 36 carry sub ids 1 to 7, then 9 and 10, as written in these
            ' literals.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','9','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','9','Failure')"
            Call Create_DB_Version()

        End Try


        Try
            con.Open()
            ' The text '0' converts to the numeric(18,2) column and reads back as 0.00.
            Dim SC_HF_40 As New SqlCommand("" & vbCrLf & _
        " Update Inventory" & vbCrLf & _
        "Set Weight_Pending = '0' where Weight_Pending is null" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_40.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','10','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','36','10','Failure')"
            Call Create_DB_Version()

        End Try



    End Sub

    ''' <summary>
    ''' Hotfix 37 adds a printer COM port and transfer sender, receiver and receive-date columns to
    ''' existing tables, one Try per step as in hotfix 36.
    ''' </summary>
    Public Sub Execute_HF_37()
        Try
            con.Open()
            ' COM_PORT on Setup_Printers follows the same add-then-fill order as the Inventory
            ' columns, with the fill in step 2.
            Dim SC_HF_31 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Setup_Printers" & vbCrLf & _
        "Add COM_PORT nvarchar(50)" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_31.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','1','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','1','Failure')"
            Call Create_DB_Version()

        End Try


        Try
            con.Open()
            ' Null COM_PORT becomes empty text, so code reading the column gets a string instead
            ' of DBNull.
            Dim SC_HF_34 As New SqlCommand("" & vbCrLf & _
        " Update Setup_Printers" & vbCrLf & _
        "Set COM_PORT = '' where COM_PORT is null" & vbCrLf & _
        " " & vbCrLf, con)

            ' Empty text is not null, so a rerun of this update matches no rows, and a COM_PORT
            ' that is already '' is left as it is.
            SC_HF_34.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','2','Failure')"
            Call Create_DB_Version()

        End Try


        ' Transferred_By, Received_By and Received_Date are each added in their own Try. If one
        ' column already exists, the other two are still added.
        Try
            con.Open()
            Dim SC_HF_41 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Transfer_Branch_Log" & vbCrLf & _
        "Add Transferred_By nvarchar(50)" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_41.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','3','Failure')"
            Call Create_DB_Version()

        End Try

        Try
            con.Open()
            Dim SC_HF_42 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Transfer_Branch_Log" & vbCrLf & _
        "Add Received_By nvarchar(50)" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_42.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','4','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','4','Failure')"
            Call Create_DB_Version()

        End Try


        Try
            con.Open()
            ' No fill step follows for Received_Date, Transferred_By or Received_By, so existing
            ' rows keep null in all three.
            Dim SC_HF_43 As New SqlCommand("" & vbCrLf & _
        "  Alter Table  Transfer_Branch_Log" & vbCrLf & _
        "Add Received_Date Datetime" & vbCrLf & _
        " " & vbCrLf, con)

            SC_HF_43.ExecuteNonQuery()
            con.Close()
            ' HF_SUB_ID is numeric(18,0), so a fraction such as 4.1 would be stored as 4. This step
            ' therefore logs 5, the next id the hotfix leaves free.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','5','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','37','5','Failure')"
            Call Create_DB_Version()

        End Try


        ' Repeats the Weight_Pending fill from Execute_HF_36 and logs under HF_ID 37. Only null
        ' rows change, so values already set stay as they are.
        Try
            con.Open()
            Dim SC_HF_40 As New SqlCommand("" & vbCrLf & _
        " Update Inventory" & vbCrLf & _
        "Set Weight_Pending = '0' where Weight_Pending is null" & vbCrLf & _
        " " & vbCrLf, con)

            ' If Execute_HF_36 already filled Weight_Pending, this update matches zero rows and
            ' still logs Ok. Ok depends only on ExecuteNonQuery returning without an exception,
            ' not on how many rows changed.
            SC_HF_40.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','37','10','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','37','10','Failure')"
            Call Create_DB_Version()

        End Try

        'Version 5.6.4.6-----------------------------------------
        Try
            con.Open()
            ' Default_Discount is not added in this Sub. If the column is absent, the update fails
            ' and is logged as Failure.
            Dim SC_HF_44 As New SqlCommand("" & vbCrLf & _
        "" & vbCrLf & _
        " Update Inventory" & vbCrLf & _
        "Set Default_Discount = 0 where Default_Discount is null" & vbCrLf & _
        " " & vbCrLf, con)

            ' Default_Discount is set to the number 0, while the other fills in this file pass
            ' text such as '0'.
            SC_HF_44.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','37','8','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.6','37','8','Failure')"
            Call Create_DB_Version()

        End Try

    End Sub

    ''' <summary>
    ''' Hotfix 38 adds Gold_OZ to VELTENIX_Config and fills it in a second step.
    ''' </summary>
    Public Sub Execute_HF_38()
        ''########################  Stone pricing setup,Global setting 

        Try
            ' Gold_OZ has scale 2, so the 32 written in step 2 is stored and read back as 32.00.
            con.Open()
            Dim SC_HF_45_1 As New SqlCommand("" & vbCrLf & _
             "             Alter Table  VELTENIX_Config" & vbCrLf & _
            "            Add Gold_OZ Numeric(18,2)" & vbCrLf & _
            " " & vbCrLf & _
            "                ", con)

            SC_HF_45_1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','38','1','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','38','1','Failure')"
            Call Create_DB_Version()

        End Try

        Try
            ' Every null row of VELTENIX_Config gets the same value, however many rows the table
            ' holds. If Gold_OZ is missing because step 1 failed, this step is logged as Failure.
            con.Open()
            ' Only null rows get 32, so a value already configured survives a rerun.
            Dim SC_HF_45_2 As New SqlCommand("" & vbCrLf & _
            "            Update VELTENIX_Config set Gold_OZ = 32 where Gold_OZ is null" & vbCrLf & _
            "                 ", con)

            SC_HF_45_2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','38','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.7','38','2','Failure')"
            Call Create_DB_Version()

        End Try
    End Sub

    ''' <summary>
    ''' Adds Details to Z_Sales_Report and the Secondary_Currency_Flag column to Stones_Inventory.
    ''' </summary>
    Public Sub Execute_HF_39()
        ''######################## Sales report TCS changes

        Try
            con.Open()
            ' Details is nvarchar(250). Writing a longer value to it raises an error instead of
            ' storing it.
            Dim SC_HF_46_1 As New SqlCommand("" & vbCrLf & _
             "             Alter Table  Z_Sales_Report" & vbCrLf & _
            "            Add Details nvarchar(250)" & vbCrLf & _
            " " & vbCrLf & _
            "                ", con)

            SC_HF_46_1.ExecuteNonQuery()
            con.Close()
            ' All three steps of hotfix 39 log DB_Version 5.6.4.8.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.8','39','1','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.8','39','1','Failure')"
            Call Create_DB_Version()

        End Try

        ' Steps 2 and 3 are the add-then-fill pair for Stones_Inventory. Step 1 on Z_Sales_Report
        ' has no fill, so Details stays null on existing rows.
        Try
            con.Open()
            Dim SC_HF_46_2 As New SqlCommand("" & vbCrLf & _
             "           Alter Table Stones_Inventory" & vbCrLf & _
            "            Add Secondary_Currency_Flag char(10)" & vbCrLf, con)

            SC_HF_46_2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.8','39','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.8','39','2','Failure')"
            Call Create_DB_Version()

        End Try


        Try
            con.Open()
            ' The Char(10) padding noted for Approval_Required applies to this '0' as well.
            Dim SC_HF_46_3 As New SqlCommand("" & vbCrLf & _
             "           Update Stones_Inventory Set Secondary_Currency_Flag='0'  where Secondary_Currency_Flag is null" & vbCrLf, con)

            ' Secondary_Currency_Flag has no default, so rows inserted later without it are null
            ' again. This update only sets rows present when it runs, and a second run changes
            ' none.
            SC_HF_46_3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.8','39','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.4.8','39','3','Failure')"
            Call Create_DB_Version()

        End Try

    End Sub

End Class
