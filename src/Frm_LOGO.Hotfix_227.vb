' Widens a set of text columns across the appraisal, inventory, order, quotation, transfer and Z_
' tables to nvarchar(MAX), one independent ALTER TABLE per step inside Execute_HF_227. Every step
' uses two members of Frm_LOGO, the con connection and the sql_Statement string. It opens con,
' runs its ALTER through a new SqlCommand, closes con, then loads an HF_LOG insert into
' sql_Statement and calls Create_DB_Version to write it. The steps run strictly top to bottom, and
' no step reads the outcome of an earlier one. Success or failure shows only in the Status column
' of the log row each step writes.
Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widens 29 text columns to nvarchar(MAX), one ALTER per Try block. A failing step is logged
    ''' as FAILURE and the next step still runs, so one bad table never blocks the rest. Each step
    ''' writes one HF_LOG row whose HF_SUB_ID (1 to 29) names that step, so a log can be read back
    ''' against this list.
    ''' </summary>
    Sub Execute_HF_227()
        ' Open, ExecuteNonQuery, Close and the Ok logging call all sit in this one Try, so an
        ' exception from any of them lands in the same Catch. A FAILURE row can therefore mean the
        ' connection never opened, not only that SQL Server refused the ALTER.
        Try
            ' The shared connection is opened per step and closed right after the ALTER, before
            ' the log row is written, so the logging call runs with it closed.
            con.Open()
            ' Declaring cmd_HF_227 again in every block is legal because each Try block is its own
            ' scope. The ALTER text is a multi-line string literal, which needs VB 14 or later.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Appraisal_Main 
            Alter Column Appraisal_Details nvarchar(MAX)
                ", con)
            ' SQL Server rejects this ALTER if an index key or some constraints depend on the
            ' column. That lands in the Catch and is logged as FAILURE, and the column keeps its
            ' old type.
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            ' Now is local time with no offset attached. HH is the 24-hour clock, so 9:05:07 PM
            ' renders as T21:05:07 after the date part. The uppercase T is not a custom format
            ' specifier and is copied literally. InvariantCulture keeps the colon separators and
            ' the Gregorian calendar whatever the machine's regional settings. If Entry_Date is a
            ' datetime column, SQL Server reads this ISO 8601 form the same under any language or
            ' DATEFORMAT setting. Every other value in the statement is a constant typed into the
            ' code.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','1','Ok')"
            ' Create_DB_Version takes no arguments, so sql_Statement must be assigned just before
            ' each call. It writes the log row chosen here.
            Create_DB_Version()

        Catch
            ' Same sub-ID as the Ok row above. Each step writes exactly one of the two, unless the
            ' Ok call itself failed partway.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','1','FAILURE')"
            ' An exception thrown by this call is outside any handler in this method, so it ends
            ' Execute_HF_227 and the steps below never run.
            Create_DB_Version()
        End Try

        ' Steps 2 to 4 touch three Inventory columns as separate ALTERs, so each can succeed or
        ' fail on its own.
        Try
            con.Open()
            ' Appraisal_Details is widened twice in this upgrade, once on Appraisal_Main in step 1
            ' and once here on Inventory. Each ALTER names its own table, so either can fail
            ' without affecting the other.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Inventory 
            Alter Column Appraisal_Details nvarchar(MAX)
                ", con)
            ' For an ALTER, ExecuteNonQuery returns -1 and the value is not read. Success here
            ' means only that no exception was raised.
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            ' The Ok and FAILURE statements of a block differ only in the Status literal. Both
            ' must carry the same sub-ID, and that sub-ID must match the block's place in the
            ' sequence, here 2, for the log to map back to Inventory.Appraisal_Details.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','2','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','2','FAILURE')"
            ' When this FAILURE row is written, Inventory.Appraisal_Details keeps its previous
            ' type, because SQL Server applies an ALTER COLUMN whole or not at all.
            Create_DB_Version()
        End Try

        ' Running Execute_HF_227 a second time repeats every ALTER. A column that is already
        ' nvarchar(MAX) accepts the same type again, and a fresh set of HF_LOG rows with new
        ' timestamps is added next to the old ones.
        Try
            con.Open()
            ' The ALTER names neither NULL nor NOT NULL, so SQL Server applies the session's
            ' nullability default to the altered column. A column that was NOT NULL before can
            ' come out nullable.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Inventory 
            Alter Column Appraisal_Remarks nvarchar(MAX)
                ", con)
            ' The command sets no CommandTimeout, so the SqlCommand default of 30 seconds applies.
            ' An ALTER that runs longer on a large table raises SqlException and is logged as
            ' FAILURE for sub-ID 3.
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            ' Reading the log works by sub-ID. For example, a row with HF_ID 227, HF_SUB_ID 3 and
            ' Status FAILURE means Inventory.Appraisal_Remarks kept its old type while the other
            ' steps may still have succeeded.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','3','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','3','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Inventory 
            Alter Column Description nvarchar(MAX)
                ", con)
            ' Description is the column this upgrade widens most often. It gets its own step on
            ' Inventory, the order tables, the transfer tables and most of the Z_ tables.
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','4','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','4','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            ' Steps 5 to 9 widen Description in the order and polish-order detail tables. None of
            ' these steps depends on an earlier one, so their order only fixes the sub-IDs.
            con.Open()
            ' The leading newline and indentation inside the literal become part of CommandText.
            ' SQL Server ignores whitespace between tokens, so only the words of the statement
            ' count.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Order_Details 
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','5','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','5','FAILURE')"
            ' A failure here is still recorded under sub-ID 5, so Order_Details shows up in the
            ' log even when its ALTER was refused.
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Polish_Order_Details is step 6. Like the other polish-order tables below, it only
            ' has Description widened.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Polish_Order_Details 
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','6','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','6','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Polish_Order_Return_Details sits between the order and pending-order tables as step
            ' 7. In HF_LOG only its sub-ID identifies it, since the table name is never logged.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Polish_Order_Return_Details 
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','7','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','7','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' If a column was varchar before, the ALTER also converts every stored value to
            ' Unicode. This rewrites the data and can be the slowest kind of step on a large
            ' table.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Polish_Pending_Order 
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','8','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','8','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Polish_Pending_Order_Sent is the first table in the list to get two steps,
            ' Description here as 9 and Remarks as 10.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Polish_Pending_Order_Sent 
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','9','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','9','FAILURE')"
            Create_DB_Version()
        End Try
        ' Step 10 is the second column of Polish_Pending_Order_Sent, after its Description in step
        ' 9.
        Try
            con.Open()
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Polish_Pending_Order_Sent 
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','10','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','10','FAILURE')"
            Create_DB_Version()
        End Try
        ' Purchase_Order_Details gets two steps, 12 and 13. Purchase_Order itself only has Remarks
        ' widened here.
        Try
            con.Open()
            ' The trailing spaces after Purchase_Order in the literal are plain whitespace to SQL
            ' Server and do not change the table name.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Purchase_Order  
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','11','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','11','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Step 12 widens Description on Purchase_Order_Details. Its Remarks follows directly
            ' as step 13, so this table's two rows sit next to each other in the log.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Purchase_Order_Details 
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','12','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','12','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This is the only Remarks step on a purchase-order table whose Description is also
            ' widened, and it follows straight after step 12.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Purchase_Order_Details 
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','13','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','13','FAILURE')"
            Create_DB_Version()
        End Try
        ' Quotation_Details widens Invoice_Text, not Description, the only column of that name in
        ' this upgrade.
        Try
            con.Open()
            ' Quotation_Details gets a single step here, so any quotation text longer than before
            ' must fit in Invoice_Text or Quotation_Main.Remarks.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Quotation_Details 
            Alter Column Invoice_Text nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','14','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','14','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Quotation_Main is step 15. Only its Remarks column is changed.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Quotation_Main
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','15','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','15','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Setting_Order_Items is step 16, with Description only.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Setting_Order_Items
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','16','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','16','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Special_Order is step 17. Its Z_Special_Order_Invoice counterpart is handled
            ' separately at the end as step 29.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Special_Order
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','17','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','17','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Transfer_Details is step 18 and gets Description only, unlike the two transfer log
            ' tables that follow.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Transfer_Details
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','18','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','18','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Transfer_Branch_Log_Gems comes before Transfer_Branch_Log, both for Description here
            ' and for Remarks in steps 21 and 22.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Transfer_Branch_Log_Gems
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','19','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','19','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Transfer_Branch_Log is step 20. Its Remarks step comes two blocks later.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Transfer_Branch_Log
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','20','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','20','FAILURE')"
            Create_DB_Version()
        End Try
        ' Steps 21 and 22 are the Remarks columns of the two transfer log tables whose Description
        ' was widened in steps 19 and 20. The pairs are split, so a log for one table is not
        ' contiguous.
        Try
            con.Open()
            ' Sub-ID 21 belongs to Transfer_Branch_Log_Gems.Remarks, even though this table's
            ' Description was logged as 19.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Transfer_Branch_Log_Gems
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','21','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','21','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Sub-ID 22 closes the transfer group. It is the last step on a table without the Z_
            ' prefix.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Transfer_Branch_Log
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','22','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','22','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Steps 23 to 29 cover tables whose names start with Z_. Several share the rest of
            ' their name with a table altered earlier, such as Z_Polish_Pending_Order and
            ' Polish_Pending_Order, and each is altered as its own table and logged under its own
            ' sub-ID.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Certificate
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','23','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','23','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Z_Polish is step 24, with Description only.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Polish
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','24','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','24','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Z_Polish_Pending_Order gets two steps, matching the two columns widened on
            ' Polish_Pending_Order_Sent earlier rather than the single one on
            ' Polish_Pending_Order.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Polish_Pending_Order
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','25','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','25','FAILURE')"
            Create_DB_Version()
        End Try
        ' Step 26 is the second Z_Polish_Pending_Order column, after Description in step 25.
        Try
            con.Open()
            ' Sub-ID 26 is the Remarks column of Z_Polish_Pending_Order. Its Description was
            ' logged as 25.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Polish_Pending_Order
            Alter Column Remarks nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','26','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','26','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Z_Setting_Invoice is step 27, with Description only.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Setting_Invoice
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','27','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','27','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Z_Setting_Orders is step 28, with Description only.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Setting_Orders
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','28','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','28','FAILURE')"
            Create_DB_Version()
        End Try
        ' Step 29 is the highest sub-ID. Appending a step means copying a whole Try block and
        ' giving it sub-ID 30 in both its Ok and FAILURE statements, or the log row will be wrong.
        Try
            con.Open()
            ' Z_Special_Order_Invoice is the last ALTER the method sends, and it is logged as
            ' sub-ID 29.
            Dim cmd_HF_227 As New SqlCommand(" 
            Alter Table Z_Special_Order_Invoice
            Alter Column Description nvarchar(MAX)
                ", con)
            cmd_HF_227.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','29','Ok')"
            Create_DB_Version()

        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','227','29','FAILURE')"
            ' After this call the method returns with no summary. Any check of the overall outcome
            ' has to read the HF_LOG rows for HF_ID 227.
            Create_DB_Version()
        End Try
    End Sub

End Class
