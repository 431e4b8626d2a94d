' Applies hotfixes 182 and 183 to the SQL Server schema. The steps add configuration, log and
' receipt columns, fill the new configuration columns from AppSettings, and widen several text
' columns to nvarchar(max). Each step opens the shared con, runs one statement, closes con, then
' sets sql_Statement to an HF_LOG insert marked Ok or Failure and calls Create_DB_Version. Every
' fill step writes only rows that are still NULL, so each must run after the Add of its column.
' HF_SUB_ID values are not in run order, so sorting HF_LOG by sub-step does not reproduce the
' order in which the steps ran.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Configuration
Imports System.Data.Odbc
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.ServiceProcess
Imports Microsoft.Reporting.WinForms
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail
Imports Newtonsoft.Json
Imports RestSharp
Imports DevExpress.XtraBars

Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs seven steps, each in its own Try, and logs them under HF_ID 182 with DB_Version
    ''' 6.0.8.4. The Skip_Bill and Supplier_Image_Directory fill steps depend on the Adds placed
    ''' directly before them.
    ''' </summary>
    Public Sub Execute_HF_182()


        '1   Skip_Bill
        Try
            con.Open()
            ' On a rerun, if Skip_Bill already exists, the Add fails and a Failure entry is
            ' logged. The fill step below still runs.
            Dim cmd As New SqlCommand("
     
            Alter Table VELTENIX_App_Config
            Add Skip_Bill char(10)
        
                      ", con)
            ' Skip_Bill starts as NULL in every existing row, and the next step fills only NULL
            ' rows.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','202','Ok')"
            ' Create_DB_Version runs inside this Try. If it throws, the Catch overwrites
            ' sql_Statement with the Failure text for sub-step 202 and calls it again.
            Create_DB_Version()
        Catch ex As Exception
            ' Closing here stops the next step's Open from throwing on a connection left open.
            ' Closing a connection that is already closed does nothing.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','202','Failure')"
            ' A throw from Create_DB_Version here is outside any handler in this method. It
            ' propagates to the caller, and the remaining steps of 182 do not run.
            Create_DB_Version()
        End Try


        Try
            ' Comparing the setting with True converts the text to Boolean, so "True" and "False"
            ' both work. Text that cannot convert throws before the connection opens, the step is
            ' logged as Failure, and Skip_Bill stays NULL.
            If ConfigurationManager.AppSettings.Get("Skip Bill") = True Then
                con.Open()
                ' Only NULL rows are touched, so a rerun keeps values already set even if the
                ' setting has changed since. char(10) pads '1' with spaces to ten characters.
                Dim cmd As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Skip_Bill='1'
        WHERE Skip_Bill is NULL
                      ", con)
                cmd.ExecuteNonQuery()
                con.Close()
                ' Both branches log sub-step 203 as Ok, so the HF_LOG row does not show whether
                ' '1' or '0' was written.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','203','Ok')"
                Create_DB_Version()
            Else
                ' Any setting that converts to False lands here and writes '0'. That includes
                ' "False" and numeric text such as "0".
                con.Open()
                Dim cmd As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Skip_Bill='0'
        WHERE Skip_Bill is NULL
                      ", con)
                cmd.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','203','Ok')"
                Create_DB_Version()
            End If
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','203','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Supplier_Image_Directory is nvarchar(300) with no default. Rows keep NULL until the
            ' next step fills them.
            Dim cmd As New SqlCommand("
     
            Alter Table VELTENIX_App_Config
            Add Supplier_Image_Directory nvarchar(300)
        
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','6','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Supplier_Image_Directory=@Supplier_Image_Directory
        WHERE Supplier_Image_Directory is NULL
                      ", con)
            ' A missing setting is stored as an empty string, not NULL, so those rows are not
            ' filled again on a later run. A path longer than 300 characters makes the update
            ' fail, and Failure is logged.
            cmd.Parameters.AddWithValue("@Supplier_Image_Directory", If(ConfigurationManager.AppSettings.Get("Supplier Image Directory"), ""))
            ' The same value is written to every row that is still NULL. For example, with three
            ' rows of which two are NULL, only those two receive the directory and the third keeps
            ' its text.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','7','Failure')"
            Create_DB_Version()
        End Try

        '3
        Try
            con.Open()
            ' Both columns are added in one statement. If either one already exists, the statement
            ' fails and neither is added.
            Dim cmd As New SqlCommand("
     
            Alter Table Transfer_Branch_Log
            Add Delete_User nvarchar(50),
                Delete_Date datetime
        
                      ", con)
            ' Delete_User and Delete_Date are added without defaults, and no later step fills
            ' them, so existing rows keep NULL in both columns.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','8','Failure')"
            Create_DB_Version()
        End Try


        'Change Invoice_text to Nvarchar(MAX) in Consignment_Details
        Try
            con.Open()
            ' Changing the column to nvarchar(max) succeeds again on a rerun, unlike the Add
            ' steps, which fail once the column exists.
            Dim cmd As New SqlCommand("
     
            Alter Table Consignment_Details
            Alter Column Invoice_text nvarchar(max)
                  
                      ", con)
            ' The step is logged as sub-step 9, and the Quotation_Details change follows as its
            ' own step. A failure on one of these tables does not stop the other.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','9','Failure')"
            Create_DB_Version()
        End Try


        'Change Invoice_text to Nvarchar(MAX) in Quotation_Details
        Try
            con.Open()
            Dim cmd As New SqlCommand("
     
            Alter Table Quotation_Details
            Alter Column Invoice_text nvarchar(max)
                  
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.4','182','10','Failure')"
            Create_DB_Version()
        End Try

    End Sub


    Public Sub Execute_HF_183()


        'Change Special_Order to Nvarchar(MAX) in Config
        Try
            con.Open()
            ' The table name is written in lower case here and in the next step. SQL Server
            ' resolves it to VELTENIX_App_Config only under a case-insensitive collation.
            Dim cmd As New SqlCommand("
     
            Alter Table veltenix_app_config
           alter column Special_Order nvarchar(MAX)
                  
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','1','Failure')"
            Create_DB_Version()
        End Try

        'Change Export_CSV to Nvarchar(MAX) in Config
        Try
            con.Open()
            ' Export_CSV is widened in its own step, so a failure on Special_Order does not stop
            ' this one.
            Dim cmd As New SqlCommand("
     
            Alter Table veltenix_app_config
           alter column Export_CSV nvarchar(MAX)
                  
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','2','Failure')"
            Create_DB_Version()
        End Try


        'Change Remarks to Nvarchar(MAX) in Clients
        Try
            con.Open()
            Dim cmd As New SqlCommand("
     
            Alter Table Clients
              alter column Remarks nvarchar(MAX)
                  
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            ' This step is logged as sub-step 8 although it runs third. The sub-steps 3 to 7 that
            ' come after it in the log run after it in time.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','8','Failure')"
            Create_DB_Version()
        End Try

        'Z_Receipt Add Employee, Source, Warehouse
        Try
            con.Open()
            ' All three columns are added in one statement, so an existing column of the three
            ' stops all of them.
            Dim cmd As New SqlCommand("
     
            Alter Table z_receipt
           add Employee nvarchar(50),
            Source nvarchar(50),
             Warehouse nvarchar(50)
                  
                      ", con)
            ' None of these three columns gets a default or a fill step, so existing z_receipt
            ' rows keep NULL in all three.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','3','Failure')"
            Create_DB_Version()
        End Try


        'Z_Invoice Add Warehouse
        Try
            con.Open()
            ' Warehouse and Source are added in separate steps, so if one is already present the
            ' other is still added.
            Dim cmd As New SqlCommand("
     
            Alter Table Z_Invoice
           add Warehouse nvarchar(50)
                        
                      ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','4','Failure')"
            Create_DB_Version()
        End Try

        'Z_Invoice Add Source
        Try
            con.Open()
            Dim cmd As New SqlCommand("
     
            Alter Table Z_Invoice
            Add Source nvarchar(50)                  
                      ", con)
            ' Source is nvarchar(50) and gets no fill step, so existing Z_Invoice rows keep NULL.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','5','Failure')"
            Create_DB_Version()
        End Try

        'VELTENIX_App_Config Add Service_Module
        Try
            con.Open()
            Dim cmd As New SqlCommand("
     
            Alter Table VELTENIX_App_Config
            Add Service_Module char(10)                 
                      ", con)
            ' Service_Module is char(10). The '1' or '0' written by the next step is read back
            ' padded with trailing spaces.
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','6','Failure')"
            Create_DB_Version()
        End Try


        Try
            ' Same conversion rule as Skip Bill. Text that is not Boolean is logged as Failure,
            ' and Service_Module stays NULL. Only NULL rows are filled, so existing values survive
            ' a rerun.
            If ConfigurationManager.AppSettings.Get("Services Module") = True Then
                con.Open()
                Dim cmd As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Service_Module='1'
        WHERE Service_Module is NULL
                      ", con)
                cmd.ExecuteNonQuery()
                con.Close()
                ' Both branches log sub-step 7 as Ok, so HF_LOG does not record which value was
                ' written.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','7','Ok')"
                Create_DB_Version()
            Else
                con.Open()
                Dim cmd As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Service_Module='0'
        WHERE Service_Module is NULL
                      ", con)
                cmd.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','7','Ok')"
                Create_DB_Version()
            End If
        Catch ex As Exception
            ' This is also reached when step 6 did not add Service_Module, because the Update then
            ' names a column that does not exist.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','183','7','Failure')"
            ' As with the other Catch blocks, a throw from this call is not handled and leaves
            ' Execute_HF_183.
            Create_DB_Version()
        End Try

    End Sub

End Class
