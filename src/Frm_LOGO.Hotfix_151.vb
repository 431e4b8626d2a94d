' Widens text columns to nvarchar(max) by running 44 ALTER COLUMN statements, one after another,
' on the calling thread through the form's shared connection con. Each statement sits in its own
' Try block that opens con, runs the ALTER, closes con and then records an Ok or Failure outcome.
' The outcome is stored by composing an INSERT into HF_LOG in the shared sql_Statement field and
' calling Create_DB_Version. The blocks share only con and sql_Statement and pass no result from
' one to the next. Nothing is returned to the caller, so HF_LOG is the only record of which
' statements took effect.
Imports SyriLix.CLS
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DGVPrinterHelper
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing
Imports RestSharp
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text

Imports DevExpress.XtraBars.Alerter
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins


Imports System.Web
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports FaceSDK.NET.DemoApp
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Seagull.BarTender.Print
Imports System.Media


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widens a fixed list of text columns to nvarchar(max) and writes one HF_LOG row per ALTER
    ''' under HF_ID 151 with sub-IDs 1 to 44. Each ALTER touches a single column and none depends on
    ''' another, so the blocks can run in any order. A failing block does not stop the ones after
    ''' it.
    ''' </summary>
    Sub Execute_HF_151()
        ' Each ALTER gets its own Try so that one failure is logged and skipped without aborting
        ' the rest. A missing table or column, a column used as an index key, or a timeout all end
        ' up in the Catch. nvarchar(max) cannot be an index key column.
        Try
            ' con is shared and must already be closed here. Opening a connection that is already
            ' open throws InvalidOperationException. That lands in the Catch and this step is
            ' logged as Failure without the ALTER ever running.
            con.Open()
            ' No NULL or NOT NULL is given, so SQL Server applies its session default nullability
            ' to the altered column. A column that was NOT NULL may become nullable after this
            ' step. Widening to nvarchar(max) keeps existing values intact.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Receipt_Manager
            Alter Column Invoice_txt nvarchar(max)
                      
          
                      ", con)
            ' The command uses SqlCommand's default 30-second CommandTimeout. On a large table a
            ' slow ALTER raises a timeout SqlException, which is caught and logged as Failure.
            ' Whether the change took effect then has to be checked in the database.
            HF_151.ExecuteNonQuery()
            ' The connection is closed before logging. Each block must leave con closed so the
            ' next block's Open succeeds.
            con.Close()
            ' Now is concatenated as ISO 8601 text using the invariant culture, which SQL Server
            ' converts for Entry_Date whatever the client's culture settings. The version literal
            ' and the HF_ID/HF_SUB_ID pair
            ' must match in the Ok and Failure rows of the same block.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','1','Ok')"
            ' The log insert is handed over through the shared sql_Statement field, so the field
            ' has to be assigned before this call. Create_DB_Version sits inside the Try. If it
            ' throws after the ALTER succeeded, the Catch below also writes a Failure row for the
            ' same sub-step.
            Create_DB_Version()
        Catch ex As Exception
            ' Close on an already closed SqlConnection does nothing. That makes this line correct
            ' whether the failure came from Open, from the ALTER, or from the logging call.
            con.Close()
            ' Only the word Failure is stored; the exception text in ex is not written anywhere.
            ' Diagnosing a failed sub-step means re-running that ALTER by hand.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','1','Failure')"
            ' This call is outside any Try. An exception thrown here leaves Execute_HF_151 at
            ' once, and every later sub-step is neither run nor logged.
            Create_DB_Version()
        End Try

        ' Sub-IDs follow source order and are only a per-block counter, not a key per column. A
        ' new block should take the next free number (45) and use it in both of its log rows.
        Try
            ' Reopening con for every block is cheap under ADO.NET's default connection pooling,
            ' because Close hands the physical connection back to the pool and the next Open takes
            ' it out again. A connection string that turns pooling off would make each of the 44
            ' blocks log in to the server from scratch.
            con.Open()
            ' HF_151 is scoped to its own Try block, so the same name is declared again in every
            ' block without clashing.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Receipt_Manager
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            ' For DDL such as ALTER TABLE, ExecuteNonQuery returns -1, and that value is discarded
            ' here. The only sign of success is that the call returns without throwing, which is
            ' what moves control on to the Ok row.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' The Failure insert is the Ok insert with a different Status literal. Queries over
            ' HF_LOG therefore have to match Status exactly against 'Ok' or 'Failure', and under a
            ' case-sensitive collation a search for 'ok' would match neither.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' No transaction is started on con, so each ALTER commits by itself as soon as it
            ' finishes. A later block that fails never rolls back Invoice_txt or any column
            ' widened before it.
            con.Open()
            ' Z_Invoice has three similarly named text columns (Invoice_txt here, Invoice_Text and
            ' Invoice_Text1 below), each widened by its own statement.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice
            Alter Column Invoice_txt nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' The pattern uses HH for a 24-hour clock with a leading zero and MM for the month, as
            ' opposed to mm for minutes. An instant at 9:04:07 PM is written as T21:04:07, while
            ' hh would write 09 with no AM or PM marker, so morning and evening rows could not be
            ' told apart.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','3','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' When ALTER COLUMN has no COLLATE clause, SQL Server gives the column the database
            ' default collation. An Invoice_Text column that had its own collation therefore
            ' switches to the database one, and comparisons and sort order on it can change with
            ' that.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice
            Alter Column Invoice_Text nvarchar(max)
                      
          
                      ", con)
            ' Moving from varchar to nvarchar stores each character as UTF-16. For characters from
            ' a single-byte code page, a 100-character value grows from about 100 to about 200
            ' bytes. A column that was already nvarchar keeps its size per character.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' ALTER TABLE holds a schema-modification lock on Z_Invoice while it runs. Other
            ' sessions that read or write that table wait until this statement finishes or the
            ' command times out.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice
            Alter Column Invoice_Text1 nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' Now reads the local clock of the machine running this code, not UTC. Rows written by
            ' clients in different time zones, or on either side of a clock change, can therefore
            ' sort out of their real order by Entry_Date.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','5','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' The table name has no schema prefix, so SQL Server looks for it first in the login's
            ' default schema and then in dbo. If that default schema holds its own Z_Invoice, that
            ' table is the one altered.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice
            Alter Column Invoice_Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' This Entry_Date is taken when the exception is caught, not when the step started.
            ' The gap between this row and the one before it therefore roughly shows how long the
            ' failing step took, including the Open.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','6','Failure')"
            Create_DB_Version()
        End Try


        ' The detail and header tables are widened separately. ALTER TABLE acts on one table only,
        ' so widening a header column leaves the matching detail column unchanged.
        Try
            con.Open()
            ' If a computed column or a schema-bound view refers to Description, SQL Server
            ' rejects the type change. This block then logs Failure and the column keeps its old
            ' type, because a failed ALTER TABLE statement makes no partial change.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice_Details
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' HF_ID, HF_SUB_ID and DB_Version are all sent as quoted string literals, here '151'
            ' and '8'. If those HF_LOG columns are numeric, SQL Server converts the literals
            ' implicitly on insert.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','7','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' SQL Server does not allow a type change on a column that is part of a PRIMARY KEY or
            ' FOREIGN KEY constraint. If Weight_String were such a column, this block would reach
            ' the Catch on every run.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice_Details
            Alter Column Weight_String nvarchar(max)
                      
          
                      ", con)
            ' Changing the type can rewrite every existing row of Z_Invoice_Details, and that
            ' rewrite is fully logged. On a large table it can grow the transaction log and run
            ' close to the command timeout.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','8','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' This method widens a Remarks column on nine different tables. HF_LOG rows carry only
            ' the sub-ID, so this source is needed to tell them apart: here sub-ID 9 means
            ' Z_Invoice_Details.Remarks.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Invoice_Details
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' Catch ex As Exception takes every exception type, not only SqlException. A dropped
            ' network connection, a login without ALTER permission on the table and a deadlock all
            ' produce the same Failure row.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','9','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' When the server cannot be reached, Open throws only after the connect timeout. Each
            ' later block then waits out that timeout again, because nothing carries a failure
            ' forward from one block to the next.
            con.Open()
            ' Z_Item_Details_Sheet and Z_Certificate share the column names Appraisal_Details and
            ' Appraisal_Remarks, and each table gets its own ALTER.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Item_Details_Sheet
            Alter Column Appraisal_Details nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' Sub-ID 10 is the first of four steps on Z_Item_Details_Sheet (10 to 13), which widen
            ' Appraisal_Details, Remarks, External_URL and Appraisal_Remarks in that order.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','10','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' SQL Server allows only one ALTER COLUMN per ALTER TABLE statement. That is why each
            ' Z_Item_Details_Sheet column gets its own statement, and each one takes and releases
            ' the table's schema lock separately.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Item_Details_Sheet
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' The field keeps sub-step 11's text until the next block assigns it. When the method
            ' returns, sql_Statement is left holding the insert for sub-step 44.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','11','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' External_URL is widened here and again on Inventory_Audit_Log at sub-step 42. These
            ' are separate columns, so a Failure on one says nothing about the other.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Item_Details_Sheet
            Alter Column External_URL nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','12','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' A view that is not schema-bound keeps its stored column metadata until it is
            ' refreshed with sp_refreshview. Such a view over Appraisal_Remarks may still report
            ' the old length after this step.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Item_Details_Sheet
            Alter Column Appraisal_Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','13','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' This targets the same column as sub-step 2. Altering a column that is already
            ' nvarchar(max) to nvarchar(max) succeeds again, so this row usually mirrors the
            ' outcome of sub-step 2.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Receipt_Manager
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' Running Execute_HF_151 again repeats all 44 ALTERs and appends a new row for each
            ' sub-ID. HF_LOG can therefore hold several rows for sub-ID 14, and the one with the
            ' latest Entry_Date shows the current outcome.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','14','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Same column as sub-step 1; the repeat ALTER makes no further change once sub-step 1
            ' has succeeded. HF_LOG therefore holds two rows for one column under different
            ' sub-IDs.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Receipt_Manager
            Alter Column Invoice_txt nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','15','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','15','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Z_Sales_Report is widened in two columns, Description and Details, each logged under
            ' its own sub-ID (16 and 17).
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Sales_Report
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            ' ExecuteNonQuery blocks the calling thread until SQL Server answers. When this method
            ' is called from a UI event, the form cannot repaint or respond until all 44
            ' statements have finished.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','16','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','16','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Sales_Report
            Alter Column Details nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','17','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' Both insert texts are built in place, but only the branch that control reaches is
            ' sent. Each block therefore normally adds exactly one row for its sub-ID.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','17','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' If Remarks on Z_Statement is already nvarchar(max), SQL Server accepts the ALTER
            ' anyway and the row reads Ok. An Ok row therefore does not show that anything
            ' actually changed.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Statement
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','18','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','18','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Certificate text and the ingredient columns below are widened on Z_Certificate only.
            ' Copies of the same data held in other tables are not covered by these steps.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Certificate
            Alter Column Certificate_Text nvarchar(max)
                      
          
                      ", con)
            ' If this step fails, Certificate_Text keeps its old length. With the ANSI_WARNINGS
            ' setting that SqlClient connections use by default, a later insert or update of a
            ' longer value into that column fails with a truncation error instead of silently
            ' cutting the text.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','19','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','19','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Certificate
            Alter Column Appraisal_Details nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','20','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','20','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' Z_Certificate is altered in six sub-steps, 19 to 24. Each takes the table's schema
            ' lock separately, so other sessions using Z_Certificate can run between them.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Certificate
            Alter Column Appraisal_Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','21','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','21','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Same column as sub-step 20, logged again under sub-ID 22. A Failure here alongside
            ' an Ok for sub-step 20 means the second attempt failed, not the column.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Certificate
            Alter Column Appraisal_Details nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','22','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','22','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' Ingredients and Ingredients2 are different columns, each with its own step. A
            ' database without Ingredients2 logs Failure for sub-step 24 while sub-step 23 can
            ' still read Ok.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Certificate
            Alter Column Ingredients nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','23','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','23','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Z_Certificate
            Alter Column Ingredients2 nvarchar(max)
                      
          
                      ", con)
            ' The constructor ties the SqlCommand to con, and ExecuteNonQuery needs con to be open
            ' at the moment it runs. That is why every block calls Open before it creates its
            ' command.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','24','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','24','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Order_Main and Consignment_Main both get Remarks and Delivery_Notes widened, in
            ' matching pairs of sub-steps (25/26 and 28/29).
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Order_Main
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','25','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','25','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Order_Main
            Alter Column Delivery_Notes nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','26','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','26','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' Order_Details is widened only in Invoice_Text, while its header table Order_Main
            ' gets Remarks and Delivery_Notes. The two tables therefore do not end up with the
            ' same set of widened columns.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Order_Details
            Alter Column Invoice_Text nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','27','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','27','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' Sub-IDs are written as literals inside each block, so moving this block elsewhere
            ' carries 28 with it rather than renumbering. Both of its log rows keep pointing at
            ' Consignment_Main.Remarks.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Consignment_Main
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','28','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','28','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Consignment_Main
            Alter Column Delivery_Notes nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','29','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','29','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' Consignment_Details steps 30 and 31 run after both Consignment_Main steps, whatever
            ' those steps logged.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Consignment_Details
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','30','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','30','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' The statement is on one line here. T-SQL ignores the surrounding whitespace, so this
            ' block behaves like the others.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Consignment_Details
            Alter Column Invoice_text nvarchar(max)                      
          
                      ", con)
            ' The column is written Invoice_text here, with a lower-case t. Under a
            ' case-insensitive database collation this matches a column named Invoice_Text, but
            ' under a case-sensitive collation the name must match exactly or the ALTER fails and
            ' logs Failure.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','31','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','31','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' Sub-steps 32 to 34 widen Invoice_Text and Remarks on Order_Return but only
            ' Description on Order_Return_Details.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Order_Return
            Alter Column Invoice_Text nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','32','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','32','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' An nvarchar(max) value can stay in the data row when it fits, up to 8,000 bytes,
            ' while larger values go to separate LOB pages. Since 8,000 bytes is 4,000 UTF-16
            ' characters, a longer Remarks value is stored out of row after this step.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Order_Return
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','33','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','33','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' After this step, Description on Order_Return_Details can no longer be an index key.
            ' Any later index that needs it can only carry it as an INCLUDE column.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Order_Return_Details
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','34','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','34','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Product and Product_Details both have Description widened. Product_Details also
            ' widens a column named product, which is distinct from the Product table.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Product
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','35','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','35','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' ALTER COLUMN keeps the column's name and ordinal position. Column lists in INSERT
            ' statements and readers that access columns by ordinal keep lining up after
            ' Job_Description changes type.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Product
            Alter Column Job_Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','36','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','36','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Product_Details
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','37','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','37','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' The column name product is written in lower case. As with Invoice_text, whether it
            ' matches the stored column name depends on whether the database collation is
            ' case-sensitive.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Product_Details
            Alter Column product nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','38','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','38','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Gold_Purchase_Details is widened in Description and Remarks only. Any other text
            ' columns on that table keep their current length.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Gold_Purchase_Details
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','39','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','39','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Gold_Purchase_Details
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            ' Each block adds at least one HF_LOG row, so a full run adds 44 rows plus any extra
            ' Failure rows. Adding a NOT NULL column without a default to HF_LOG would make every
            ' one of these five-column inserts fail.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','40','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','40','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' The four Inventory_Audit_Log columns (sub-steps 41 to 44) are independent. A failure
            ' on one still lets the remaining audit columns be widened.
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Inventory_Audit_Log
            Alter Column Description nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','41','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','41','Failure')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Inventory_Audit_Log
            Alter Column External_URL nvarchar(max)
                      
          
                      ", con)
            ' Ok means only that the statement raised no error; nothing reads the catalog
            ' afterwards. The real type can be checked in INFORMATION_SCHEMA.COLUMNS, where
            ' nvarchar(max) shows a CHARACTER_MAXIMUM_LENGTH of -1.
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','42','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','42','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' Remarks columns are logged under ten sub-IDs: 2, 9, 11, 14, 18, 25, 28, 33, 40 and
            ' 43. Sub-ID 14 repeats sub-step 2, so filtering HF_SUB_ID on that set covers every
            ' Remarks step of this method.
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Inventory_Audit_Log
            Alter Column Remarks nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','43','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','43','Failure')"
            Create_DB_Version()
        End Try


        ' This is the last block, so a Failure here is the final row written by this method. A
        ' completed run leaves rows for sub-IDs 1 to 44 unless a Catch-side logging call threw
        ' earlier.
        Try
            con.Open()
            Dim HF_151 As SqlClient.SqlCommand = New SqlClient.SqlCommand("
           
             Alter Table Inventory_Audit_Log
            Alter Column Client nvarchar(max)
                      
          
                      ", con)
            HF_151.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','44','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.8.0','151','44','Failure')"
            ' Once this call returns, the method ends and leaves con closed. That is the same
            ' state it required on entry, so code that runs afterwards can open con again.
            Create_DB_Version()
        End Try


    End Sub


End Class
