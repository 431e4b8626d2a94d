' Two public routines bring an existing SQL Server database up to a later schema by running a
' fixed list of ALTER TABLE and UPDATE steps over the form's shared connection con, one step per
' Try block. Each step opens con, runs one command and closes it. It then stores an HF_LOG insert
' in the shared sql_Statement field, stamped with the hotfix number, a sub-step number and Ok or
' Failure, and calls Create_DB_Version. A failing step is caught, closes con, logs Failure and
' lets the next step run, so one bad step never stops the rest. Steps that add a column come
' before the UPDATE steps that fill its NULL rows from appSettings values.
Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs ten steps in a fixed order, each logged under HF_ID 184. The HF_SUB_ID values do not
    ''' follow execution order: they run 1, 2, 6, 3, 4, 5, 8, 9, 7, 10. Anything reading HF_LOG must
    ''' therefore match on the number, not the position. Widening a column to nvarchar(MAX) can
    ''' normally be repeated on a second run. An ADD step instead raises once its column exists and
    ''' is then logged as Failure.
    ''' </summary>
    Public Sub Execute_HF_184()
        'Enlarge Special_Order Column

        Try
            ' con must be closed when a step starts, because Open on an already open SqlConnection
            ' throws. That is why every catch below closes it before the next step.
            con.Open()
            Dim Local_sql As New SqlCommand("
     
            Alter Table veltenix_app_config
           alter column Special_Order nvarchar(MAX)
                  
                      ", con)
            Local_sql.ExecuteNonQuery()
            ' The connection is closed before the log row is prepared, so Create_DB_Version is
            ' never reached with con still open from this step.
            con.Close()
            ' Now is turned into text using the invariant culture, so Entry_Date is sent in ISO
            ' 8601 format.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','1','Ok')"
            ' The log row is placed in the shared sql_Statement field before this call, so the
            ' assignment must stay ahead of the call.
            Call Create_DB_Version()
        Catch ex As Exception
            ' Reached when Open, the ALTER or Create_DB_Version throws. Close on an already closed
            ' SqlConnection does nothing, so this line is harmless whichever line failed, and it
            ' leaves con ready for the next step's Open.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','1','Failure')"
            Call Create_DB_Version()
        End Try

        'Enlarge Export_CSV Column

        Try
            con.Open()
            ' Same widening as sub-step 1, applied to Export_CSV and logged as sub-step 2.
            Dim Local_sql As New SqlCommand("
     
            Alter Table veltenix_app_config
           alter column Export_CSV nvarchar(MAX)
                  
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','2','Failure')"
            Call Create_DB_Version()
        End Try

        'Enlarge Remarks field in Clients Table

        Try
            con.Open()
            Dim Local_sql As New SqlCommand("
     
            Alter Table Clients
              alter column Remarks nvarchar(MAX)
                  
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            ' Logged as sub-step 6 although it runs third; the sub-step number identifies the
            ' change, not its place in the sequence.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','6','Failure')"
            Call Create_DB_Version()
        End Try

        'Re-arrange Z_receipt table
        Try
            con.Open()
            ' All three columns are added in one ALTER statement, which SQL Server applies as a
            ' unit. If any one of them already exists, none is added and a single Failure is
            ' logged for sub-step 3.
            Dim Local_sql As New SqlCommand("
     
            Alter Table z_receipt
           add Employee nvarchar(50),
            Source nvarchar(50),
             Warehouse nvarchar(50)
                  
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','3','Failure')"
            Call Create_DB_Version()
        End Try

        'Re-arrange Z_invoice table
        Try
            con.Open()
            ' Warehouse and Source go onto Z_Invoice in separate steps, so an existing Warehouse
            ' column does not stop Source from being added in the next step.
            Dim Local_sql As New SqlCommand("
     
            Alter Table Z_Invoice
           add Warehouse nvarchar(50)
                        
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','4','Failure')"
            Call Create_DB_Version()
        End Try

        'Re-arrange Z_invoice table
        Try
            con.Open()
            Dim Local_sql As New SqlCommand("
     
            Alter Table Z_Invoice
            Add Source nvarchar(50)                  
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','5','Failure')"
            Call Create_DB_Version()
        End Try

        'Add Generate Services Module on Config file 1.Change Table Structure

        Try
            con.Open()
            ' Service_Module is created as char(10), so the '1' or '0' written in the following
            ' step is stored padded with spaces to ten characters.
            Dim Local_sql As New SqlCommand("
     
            Alter Table VELTENIX_App_Config
            Add Service_Module char(10)                 
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','8','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','8','Failure')"
            Call Create_DB_Version()
        End Try

        'Generate Services Module on Config file 2.Copy values from xml file

        Try
            ' The appSettings value is a string that the If test converts to Boolean, so "True"
            ' writes '1' and "False" writes '0'. A value that cannot be converted throws before
            ' con is opened and is logged as Failure. Only rows still NULL are filled, so a rerun
            ' leaves rows that are already set as they are.
            If ConfigurationManager.AppSettings.Get("Services Module") Then
                con.Open()
                Dim Local_sql As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Service_Module='1'
        WHERE Service_Module is NULL
                      ", con)
                Local_sql.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','184','9','Ok')"
                Call Create_DB_Version()
            Else
                con.Open()
                Dim Local_sql As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Service_Module='0'
        WHERE Service_Module is NULL
                      ", con)
                Local_sql.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','184','9','Ok')"
                Call Create_DB_Version()
            End If
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','184','9','Failure')"
            Call Create_DB_Version()
        End Try


        'Add Row Template Height on Config file 1.Change Table Structure

        Try
            ' Runs after sub-steps 8 and 9 but is logged as sub-step 7 under DB_Version 6.0.8.5.
            con.Open()
            Dim Local_sql As New SqlCommand("
     
            Alter Table VELTENIX_App_Config
            Add Row_Template_Height char(10)                 
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','7','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','184','7','Failure')"
            Call Create_DB_Version()
        End Try

        'Add Row Template Height on Config file 2.Copy values from xml file

        Try
            con.Open()
            ' Fills only NULL rows, so it depends on the previous step having created
            ' Row_Template_Height. If the column is missing, the UPDATE raises and sub-step 10 is
            ' logged as Failure.
            Dim Local_sql As New SqlCommand("
            
             Update VELTENIX_App_Config
           SET Row_Template_Height=@Row_Template_Height
        WHERE Row_Template_Height is NULL
                      ", con)
            ' A missing Row Template Height setting gives Nothing, which the If operator replaces
            ' with an empty string. NULL rows then receive blanks instead of staying NULL, so a
            ' later rerun will not fill them again. A setting longer than ten characters does not
            ' fit the char(10) column and makes the step fail.
            Local_sql.Parameters.AddWithValue("@Row_Template_Height", If(ConfigurationManager.AppSettings.Get("Row Template Height"), ""))
            Local_sql.ExecuteNonQuery()
            con.Close()
            ' Sub-steps 9 and 10, the two fill steps, are the only ones in this routine logged
            ' with DB_Version 6.0.8.6.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','184','10','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.6','184','10','Failure')"
            Call Create_DB_Version()
        End Try

    End Sub

    Public Sub Execute_HF_185()
        'Re-arrange Z_invoice table
        Try
            con.Open()
            Dim Local_sql As New SqlCommand("
     
            Alter Table Z_Invoice
            Add Source nvarchar(50)                  
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','6','Failure')"
            Call Create_DB_Version()
        End Try

        'Re-arrange License Table
        Try
            con.Open()
            ' Both License columns are added in one statement. If either already exists, neither
            ' is added and sub-step 1 is logged as Failure.
            Dim Local_sql As New SqlCommand("
     
            Alter Table License
             ADD Print_Receipt_Voucher char(10),
            Print_Payment_Voucher char(10)
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','1','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','1','Failure')"
            Call Create_DB_Version()
        End Try

        'Add Use Receipt Voucher on License File 2.Copy values from xml file

        Try
            ' The setting is converted to Boolean as in Execute_HF_184: "True" writes '1' and
            ' "False" writes '0', only where Print_Receipt_Voucher is still NULL. This needs the
            ' column from sub-step 1. If the column is absent, the UPDATE raises and sub-step 2
            ' logs Failure.
            If ConfigurationManager.AppSettings.Get("Print Receipt Voucher") Then
                con.Open()
                Dim Local_sql As New SqlCommand("
            
             Update License
           SET Print_Receipt_Voucher='1'
        WHERE Print_Receipt_Voucher is NULL
                      ", con)
                Local_sql.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','2','Ok')"
                Call Create_DB_Version()
            Else
                con.Open()
                Dim Local_sql As New SqlCommand("
            
             Update License
           SET Print_Receipt_Voucher='0'
        WHERE Print_Receipt_Voucher is NULL
                      ", con)
                Local_sql.ExecuteNonQuery()
                con.Close()
                ' As with Service_Module, both branches log Ok, so the log shows only that the
                ' fill ran, not the value chosen.
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','2','Ok')"
                Call Create_DB_Version()
            End If
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','2','Failure')"
            Call Create_DB_Version()
        End Try

        'Add Use Payment Voucher on License File 2.Copy values from xml file

        Try
            ' Fills Print_Payment_Voucher for rows where it is NULL and is logged as sub-step 3.
            ' Both branches log Ok here too.
            If ConfigurationManager.AppSettings.Get("Print Receipt Voucher") Then
                con.Open()
                Dim Local_sql As New SqlCommand("
            
             Update License
           SET Print_Payment_Voucher='1'
        WHERE Print_Payment_Voucher is NULL
                      ", con)
                Local_sql.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','3','Ok')"
                Call Create_DB_Version()
            Else
                con.Open()
                Dim Local_sql As New SqlCommand("
            
             Update License
           SET Print_Payment_Voucher='0'
        WHERE Print_Payment_Voucher is NULL
                      ", con)
                Local_sql.ExecuteNonQuery()
                con.Close()
                sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','3','Ok')"
                Call Create_DB_Version()
            End If
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','3','Failure')"
            Call Create_DB_Version()
        End Try

        'Add Show_Gold_Details_Data_Sheet on VELTENIX_CONFIG Table
        Try
            con.Open()
            ' Targets VELTENIX_CONFIG, a different table from the VELTENIX_App_Config altered in
            ' Execute_HF_184.
            Dim Local_sql As New SqlCommand("
     
            Alter Table VELTENIX_CONFIG
             ADD Show_Gold_Details_Data_Sheet char(10)
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','4','Failure')"
            Call Create_DB_Version()
        End Try

        'Set default value in Show_Gold_Details_Data_Sheet Column
        Try
            con.Open()
            ' Reads no setting: every NULL row gets '0', stored padded to ten characters in the
            ' char(10) column. A rerun changes nothing because no NULL rows remain.
            Dim Local_sql As New SqlCommand("
            
             Update VELTENIX_CONFIG
           SET Show_Gold_Details_Data_Sheet='0'
        WHERE Show_Gold_Details_Data_Sheet is NULL
                      ", con)
            Local_sql.ExecuteNonQuery()
            con.Close()
            ' Logged as sub-step 5, the last step to run in this routine.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.0.8.5','185','5','Failure')"
            Call Create_DB_Version()
        End Try
    End Sub
End Class
