' Applies the database changes for HF_IDs 62 and 63 through the shared con connection and logs
' each step to HF_LOG under DB_Version 5.8.7.1. To log, it sets sql_Statement to an insert text
' and then calls Create_DB_Version. Most steps are a single Alter, Update or CREATE TABLE in its
' own Try, and each of them closes con on both paths so the next step can open it again. Seed rows
' are guarded by a Count(*) read into a DataTable through the shared sql, cmd and adp variables,
' and they are inserted only when that count is zero. The HF_SUB_ID values are not logged in the
' order the steps run.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports Bars = DevExpress.XtraBars
Imports System.Drawing.Printing.PrintDocument
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports RestSharp
Imports System.Net.Mail

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

#Region "Execute Hot Fixes"
    ''' <summary>
    ''' Hot fix 62 has three independent steps, each logged to HF_LOG under HF_ID 62 with sub-steps
    ''' 1 to 3. Each step has its own Try, so a step that fails is logged as Failure and the next
    ''' step still runs. An Alter that adds a column which already exists fails this way when the
    ''' fix runs again.
    ''' </summary>
    Public Sub Execute_HF_62()

        ' dt receives the one-row Count(*) result that decides whether the Payroll expense row is
        ' inserted.
        Dim dt As DataTable

        Try
            con.Open()
            ' Email is a nullable nvarchar(50), so existing Z_certificate rows get null and
            ' nothing later in this method fills them.
            Dim z As New SqlCommand("
               Alter Table Z_certificate
               Add Email nvarchar(50)
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture, so the Entry_Date
            ' value does not depend on the machine's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62','1','Ok')"
            ' Create_DB_Version sits inside the Try, so if it throws, the Catch below logs this
            ' same sub-step again, this time as Failure.
            Create_DB_Version()
        Catch
            ' Closing here matters because SqlConnection.Open throws if the connection is already
            ' open. Without it, every later step would fail after the first failed command.
            ' Closing a connection that is already closed does not throw, so this also holds when
            ' Open itself failed.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62','1','Failure')"
            ' This call in the Catch has no handler around it. An exception from it therefore ends
            ' Execute_HF_62 before the Payroll check and sub-step 3 can run.
            Create_DB_Version()
        End Try

        ' Payroll is inserted only when no row has that expense name, so running again adds no
        ' duplicate. Unlike the steps around it, this count has no Catch, so a database
        ' error here leaves the method.
        sql = "Select Count(*) from  Setup_Expense where Expense='Payroll' "
        ' cmd and adp are shared variables and are replaced here. Anything that read them before
        ' this point no longer sees its earlier command.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        dt = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' A SqlDataAdapter opens the connection for Fill only when it finds it closed. Here
            ' con is already open, so Fill leaves it open and the Finally below has to close it.
            adp.Fill(dt)
        Finally
            ' Finally closes con even when Open or Fill throws, so the exception leaves the method
            ' with the connection closed.
            con.Close()
        End Try
        ' Count(*) always returns exactly one row, so Rows(0) exists even when the table is empty.
        If dt.Rows(0).ItemArray(0) = 0 Then
            ' When Payroll already exists, this block is skipped and no HF_LOG row is written for
            ' sub-step 2 at all. A missing 62/2 entry therefore means the row was already there,
            ' not that the insert failed.
            Try
                con.Open()
                ' Category is set to an empty string, not null. A query that filters on Category =
                ' '' finds this row, while one that filters on Category is null does not.
                Dim z1 As New SqlCommand("
            Insert into Setup_Expense(Expense, Category) values('Payroll','')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62','2','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62','2','Failure')"
                Create_DB_Version()
            End Try
        End If

        ' This step comes after the If, so sub-step 3 runs whether or not the Payroll insert
        ' happened.
        Try
            con.Open()
            ' Size is added as a nullable nvarchar(50) with no fill step, so every existing
            ' Z_Barcode row keeps null in it.
            Dim z1 As New SqlCommand("
               Alter Table Z_Barcode
               Add Size nvarchar(50)
                ", con)
            z1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','62','3','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Hot fix 63 adds settings columns to VELTENIX_Config and fills each one with '0' where it is null.
    ''' It also creates Setup_Balance_Filters and seeds it. Every step is logged under HF_ID 63.
    ''' </summary>
    Public Sub Execute_HF_63()
        ' dt receives the one-row Count(*) result that decides whether Setup_Balance_Filters is
        ' seeded.
        Dim dt As DataTable

        Try
            con.Open()
            ' This column is nvarchar(50), not char(10) like RV_XML_Writer and
            ' Show_Diamond_PO_Weight_B. The '0' written in sub-step 2 is therefore stored as one
            ' character, with no padding.
            Dim z As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Secondary_Currency_PO_Auto_Check nvarchar(50)
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','1','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Existing rows get NULL in a newly added column, and this sets them to '0'. Because
            ' of the null filter, a rerun leaves values already saved untouched. This step still
            ' runs when the Alter before it failed because the column already exists.
            Dim z As New SqlCommand("
               Update VELTENIX_Config
               Set Secondary_Currency_PO_Auto_Check = '0' where Secondary_Currency_PO_Auto_Check is null
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','2','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim z As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Secondary_Currency_PO_Labor_Increase numeric(18,2)
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','3','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The column is numeric(18,2), so SQL Server converts the text '0' to the number 0.00.
            ' Reading it back in .NET gives a Decimal, not a string.
            Dim z As New SqlCommand("
               Update VELTENIX_Config
               Set Secondary_Currency_PO_Labor_Increase = '0' where Secondary_Currency_PO_Labor_Increase is null
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','4','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' If the table already exists, this step is logged as Failure for sub-step 5. The
            ' seeding below still runs against the existing table.
            Dim z2 As New SqlCommand(" CREATE TABLE [dbo].[Setup_Balance_Filters](
    [Filter] [nvarchar](50) NULL,
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            z2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','5','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','5','Failure')"
            Create_DB_Version()
        End Try
        ' Filters are seeded only when the table is empty, so a rerun never adds a second set.
        ' This count has no Catch, so an error here, such as a missing table, leaves the
        ' method.
        sql = "Select Count(*) from  Setup_Balance_Filters "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        dt = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' Twelve rows are inserted in this order: nine single spaces, then 'S', 'g' and 'N'. In a
        ' newly created table IDENTITY(1, 1) gives them IDs 1 to 12, so the letters get 10, 11 and
        ' 12. Each insert has its own Try, so one failure does not stop the rest, and the table
        ' can end with fewer than twelve rows.
        If dt.Rows(0).ItemArray(0) = 0 Then
            ' A table that holds any rows is never topped up. If an earlier run inserted only some
            ' of the twelve filters, a later run sees a count above zero, skips this block, and
            ' logs none of these sub-steps.
            Try
                con.Open()
                ' SQL Server ignores trailing spaces when it compares strings, so Filter = ''
                ' matches each of these single-space rows, and so does Filter = ' '.
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                ' The twelve inserts log sub-steps 6 to 10 and 13 to 19, one per filter.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','6','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','6','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','7','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','7','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','8','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','8','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','9','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','9','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','10','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','10','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','13','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','13','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','14','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','14','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','15','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','15','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values(' ')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','16','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','16','Failure')"
                Create_DB_Version()
            End Try
            ' The three lettered filters follow the nine blank ones. Inserting them in a different
            ' order would change the IDs they get.
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values('S')
                ", con)
                ' 'S', 'g' and 'N' are inserted exactly as written. Whether later lookups tell 'g'
                ' apart from 'G' depends on the column's collation, not on this code.
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','17','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','17','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values('g')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','18','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','18','Failure')"
                Create_DB_Version()
            End Try
            Try
                con.Open()
                Dim z1 As New SqlCommand("
            Insert into Setup_Balance_Filters(Filter) values('N')
                ", con)
                z1.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','19','Ok')"
                Create_DB_Version()
            Catch
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','19','Failure')"
                Create_DB_Version()
            End Try
        End If
        ' Sub-steps 11 and 12 cover this column's Alter and its '0' fill.
        Try
            ' This step comes after the If block, so the column is added whether or not the
            ' filters were seeded on this run.
            con.Open()
            Dim z As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Replace_Sales_Description_By_Category nvarchar(50)
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','11','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','11','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' If the column does not exist when this Update runs, SQL Server rejects it as an
            ' invalid column name and sub-step 12 is logged as Failure. If the column already
            ' existed, the Update changes only rows that are still null.
            Dim z As New SqlCommand("
               Update VELTENIX_Config
               Set Replace_Sales_Description_By_Category = '0' where Replace_Sales_Description_By_Category is null
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','12','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','12','Failure')"
            Create_DB_Version()
        End Try
        ' This pair logs sub-steps 20 and 21, apart from the pair above.
        Try
            con.Open()
            ' Allowed_Flat_Discount_Sales_Order_Gold is nvarchar(50), so the '0' written in
            ' sub-step 21 is stored as text, not as a number.
            Dim z As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Allowed_Flat_Discount_Sales_Order_Gold nvarchar(50)
                ", con)
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','20','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','20','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim z As New SqlCommand("
               Update VELTENIX_Config
               Set Allowed_Flat_Discount_Sales_Order_Gold = '0' where Allowed_Flat_Discount_Sales_Order_Gold is null
                ", con)
            ' This is the last step of Execute_HF_63. Like the other Update steps, it logs Ok even
            ' when no row was null and nothing changed.
            z.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','21','Ok')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','63','21','Failure')"
            Create_DB_Version()
        End Try
    End Sub
#End Region
End Class
