' Saves application settings entered on the maintenance form: each Click handler writes one value
' to the database and then mirrors it into the matching field on Frm_Main, so the running program
' sees the change without reloading. Text-box handlers send the box's Text as the @Value
' parameter. Toggle handlers write a fixed '1' or '0', chosen from the toggle's Checked state, and
' report Enabled or Disabled. Most settings go to VELTENIX_App_Config with no WHERE clause, while
' the image, name and module settings go to License and are limited to the row matching
' Frm_Main.Counter. The saving handlers share the sql, cmd, con and Result variables and open con
' only around one ExecuteNonQuery call, so con must be closed when a handler starts.
Imports System.Data.SqlClient

Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    Private Sub B_Target_DB_Click(sender As Object, e As EventArgs) Handles B_Target_DB.Click
        ' There is no WHERE clause, so every row in VELTENIX_App_Config receives the new value.
        sql = "Update VELTENIX_App_Config 
            Set Target_DB_Name=@Value  "
        ' A fresh SqlCommand is built on the shared con for each click, so parameters added by an
        ' earlier handler never carry over to this statement.
        cmd = New SqlCommand(sql, con)
        ' AddWithValue with a String types @Value from the text. An empty box therefore stores an
        ' empty string rather than NULL, and SQL Server does any conversion to the column's own
        ' type.
        cmd.Parameters.AddWithValue("@Value", T_Target_DB.Text)
        ' SqlConnection.Open throws if con is already open, so each handler relies on the previous
        ' one having closed it; the connection stays open only for this one statement.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Frm_Main's copy is assigned only after ExecuteNonQuery returns, so if the update throws,
        ' both the cached value and the success message are skipped.
        Frm_Main.Target_DB_Name = T_Target_DB.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same save pattern as B_Target_DB_Click: the whole VELTENIX_App_Config table gets
    ''' T_Prefix_Gold's text in Prefix_Gold, and then Frm_Main.Prefix_Gold is refreshed.
    ''' </summary>
    Private Sub B_Prefix_Gold_Click(sender As Object, e As EventArgs) Handles B_Prefix_Gold.Click
        sql = "Update VELTENIX_App_Config 
            Set Prefix_Gold=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prefix_Gold.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Prefix_Gold = T_Prefix_Gold.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Prefix_Diamond and Prefix_Production use the same single-column, table-wide update; only the
    ''' column, the text box and the Frm_Main field differ.
    ''' </summary>
    Private Sub B_Prefix_Diamond_Click(sender As Object, e As EventArgs) Handles B_Prefix_Diamond.Click
        sql = "Update VELTENIX_App_Config 
            Set Prefix_Diamond=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prefix_Diamond.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Prefix_Diamond = T_Prefix_Diamond.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Prefix_Production_Click(sender As Object, e As EventArgs) Handles B_Prefix_Production.Click
        sql = "Update VELTENIX_App_Config 
            Set Prefix_Production=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prefix_Production.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Prefix_Production = T_Prefix_Production.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The three SMS name buttons and the three SMS buttons below each save one text box into its
    ''' own column, so SMS1_Name and SMS1 are stored and cached independently.
    ''' </summary>
    Private Sub B_SMS1_Name_Click(sender As Object, e As EventArgs) Handles B_SMS1_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS1_Name=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS1_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS1_Name = T_SMS1_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMS2_Name_Click(sender As Object, e As EventArgs) Handles B_SMS2_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS2_Name=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS2_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS2_Name = T_SMS2_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMS3_Name_Click(sender As Object, e As EventArgs) Handles B_SMS3_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS3_Name=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS3_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS3_Name = T_SMS3_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Saves T_SMS1 into SMS1; as with the name handlers, changing one slot leaves the other two
    ''' untouched.
    ''' </summary>
    Private Sub B_SMS1_Click(sender As Object, e As EventArgs) Handles B_SMS1.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS1=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS1.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS1 = T_SMS1.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_SMS2_Click(sender As Object, e As EventArgs) Handles B_SMS2.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS2=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS2.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS2 = T_SMS2.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_SMS3_Click(sender As Object, e As EventArgs) Handles B_SMS3.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS3=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS3.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS3 = T_SMS3.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Runs on B_Polsih_SMS.Click. Going by its statement, it saves T_Polish_SMS into
    ''' Polish_SMS_Body and into Frm_Main.Polish_SMS_Body.
    ''' </summary>
    Private Sub TG_Gold_Purchase_Sales_Click(sender As Object, e As EventArgs) Handles B_Polsih_SMS.Click
        sql = "Update VELTENIX_App_Config 
            Set Polish_SMS_Body=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Polish_SMS.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Polish_SMS_Body = T_Polish_SMS.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    ''' <summary>
    ''' Stores the whole T_Settings_SMS text as Settings_SMS_Body. Text the column cannot hold makes
    ''' ExecuteNonQuery throw, and the cached body then stays as it was.
    ''' </summary>
    Private Sub B_Settings_SMS_Click(sender As Object, e As EventArgs) Handles B_Settings_SMS.Click
        sql = "Update VELTENIX_App_Config 
            Set Settings_SMS_Body=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Settings_SMS.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Settings_SMS_Body = T_Settings_SMS.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Client_Report_SMS_Template is saved as entered; nothing here checks or expands placeholders,
    ''' so the template reaches Frm_Main exactly as typed.
    ''' </summary>
    Private Sub B_Client_Report_Click(sender As Object, e As EventArgs) Handles B_Client_Report.Click
        sql = "Update VELTENIX_App_Config 
            Set Client_Report_SMS_Template=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Client_Report.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Client_Report_SMS_Template = T_Client_Report.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Image_Click(sender As Object, e As EventArgs) Handles B_Main_Image.Click
        ' Unlike the VELTENIX_App_Config updates, License updates are limited to the row whose counter
        ' equals Frm_Main.Counter, so only that row changes.
        sql = "Update License 
            Set Main_Image=@Value where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image.Text)
        ' Frm_Main.Counter picks the License row. The affected-row count from ExecuteNonQuery is
        ' discarded, so the cache update and the message follow even when no row has that counter.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Main_Image is cached as the raw text from T_Main_Image; no file or path check happens
        ' before it is stored.
        Frm_Main.Main_Image = T_Main_Image.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Button52 saves the main image width to the current License row. The Text is sent as a
    ''' string, so a value such as 250 reaches the server as text and is converted there, and text
    ''' the column type cannot accept makes the update throw.
    ''' </summary>
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        sql = "Update License 
            Set Main_Image_Width=@Value where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_Width.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Main_Image_Width = T_Main_Image_Width.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Button53 mirrors Button52 for Main_Image_Height, with the same counter-scoped WHERE clause
    ''' and string parameter.
    ''' </summary>
    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        sql = "Update License 
            Set Main_Image_Height=@Value where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_Height.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Main_Image_Height = T_Main_Image_Height.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Button54 writes the License Name column for the current counter row.
    ''' </summary>
    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        sql = "Update License 
            Set Name=@Value where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Name.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The License column is Name, but the value is cached in Frm_Main.Business_Name, so a
        ' search for one name will not find the other.
        Frm_Main.Business_Name = T_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Toggle handler pattern: the branch is chosen from Checked as read inside the Click handler,
    ''' a literal '1' or '0' is written to every VELTENIX_App_Config row, and Result feeds the
    ''' confirmation text.
    ''' </summary>
    Private Sub Toggle13_Click(sender As Object, e As EventArgs) Handles Toggle13.Click
        ' Worked case: if Checked reads False here, Gold_Purchase_Sales becomes '1',
        ' Frm_Main.Gold_Purchase_Sales becomes "1" and the message reads "Gold_Purchase_Sales
        ' Enabled !". If it reads True, both become '0' and the message says Disabled.
        If Toggle13.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Gold_Purchase_Sales='1'"
            ' Result is a shared variable, set in both branches, so the message never shows a
            ' value left over from another handler.
            Result = "Enabled"
            Frm_Main.Gold_Purchase_Sales = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Gold_Purchase_Sales='0'"
            Result = "Disabled"
            Frm_Main.Gold_Purchase_Sales = "0"
        End If
        ' The SQL is a fixed literal with no parameters, so the command is built only after the
        ' branch has chosen which statement to run.
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The flag name in the message is hard-coded text, not read from the SQL.
        Cls_Other_Functions.LocalizedMsgBox("Gold_Purchase_Sales " & Result & " !")
    End Sub

    Private Sub TG_Settings_Load(sender As Object, e As EventArgs) Handles TG_Settings.Load

    End Sub

    ''' <summary>
    ''' Manufacturing_Model uses the same mapping: Checked reading False writes '1', otherwise '0',
    ''' both to the table and to Frm_Main.Manufacturing_Model.
    ''' </summary>
    Private Sub TG_Manufacturing_Click(sender As Object, e As EventArgs) Handles TG_Manufacturing.Click
        If TG_Manufacturing.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Manufacturing_Model='1'"
            Result = "Enabled"
            Frm_Main.Manufacturing_Model = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Manufacturing_Model='0'"
            Result = "Disabled"
            Frm_Main.Manufacturing_Model = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Manufacturing_Model " & Result & " !")
    End Sub

    Private Sub TG_Future_Payments_Reminder_Load(sender As Object, e As EventArgs) Handles TG_Future_Payments_Reminder.Load

    End Sub

    ''' <summary>
    ''' Saves T_Update_Migrated_Inventory_ID into Migration_Inventory_ID table-wide. It is the only
    ''' handler here that wraps ExecuteNonQuery in Try/Finally.
    ''' </summary>
    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles B_Update_Migrated_Inventory_ID.Click
        sql = "Update VELTENIX_App_Config Set Migration_Inventory_ID= @Value "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Update_Migrated_Inventory_ID.Text)
        con.Open()
        ' Try/Finally closes con even when the update throws. The exception still propagates, so
        ' Frm_Main.Migration_Inventory_ID and the message are skipped, and the next handler finds
        ' con closed.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Reached only after a successful update, so the cached ID matches what was written.
        Frm_Main.Migration_Inventory_ID = T_Update_Migrated_Inventory_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Migration_Inventory_ID  Updated Successfully!")
    End Sub

    Private Sub TG_Override_Exchange_Rate_Load(sender As Object, e As EventArgs) Handles TG_Override_Exchange_Rate.Load

    End Sub

    ''' <summary>
    ''' Migrated is written as '1' when Checked reads False and '0' otherwise, across the whole
    ''' table, then cached as the matching string in Frm_Main.Migrated.
    ''' </summary>
    Private Sub TG_Migrated_Click(sender As Object, e As EventArgs) Handles TG_Migrated.Click
        If TG_Migrated.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Migrated='1'"
            Result = "Enabled"
            Frm_Main.Migrated = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Migrated='0'"
            Result = "Disabled"
            Frm_Main.Migrated = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Migrated " & Result & " !")
    End Sub

    Private Sub TG_Certificate_No_Layout_Load(sender As Object, e As EventArgs) Handles TG_Certificate_No_Layout.Load

    End Sub

    Private Sub TG_Inventory_Add_Deduct_Maintenance_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Add_Deduct_Maintenance.Load

    End Sub

    ''' <summary>
    ''' Import_Warehouse_Stock_From_Cloud and Export_Warehouse_Stock_To_Cloud are separate columns
    ''' toggled by separate handlers, so enabling one does not change the other.
    ''' </summary>
    Private Sub TG_Import_Stock_Click(sender As Object, e As EventArgs) Handles TG_Import_Stock.Click
        If TG_Import_Stock.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Import_Warehouse_Stock_From_Cloud='1'"
            Result = "Enabled"
            Frm_Main.Import_Warehouse_Stock_From_Cloud = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Import_Warehouse_Stock_From_Cloud='0'"
            Result = "Disabled"
            Frm_Main.Import_Warehouse_Stock_From_Cloud = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Import_Warehouse_Stock_From_Cloud " & Result & " !")
    End Sub

    Private Sub TG_Single_Product_Load(sender As Object, e As EventArgs) Handles TG_Single_Product.Load

    End Sub

    ''' <summary>
    ''' Counterpart of TG_Import_Stock_Click for Export_Warehouse_Stock_To_Cloud, with the same '1'
    ''' and '0' mapping and the same cache update.
    ''' </summary>
    Private Sub TG_Export_Stock_Click(sender As Object, e As EventArgs) Handles TG_Export_Stock.Click
        If TG_Export_Stock.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Export_Warehouse_Stock_To_Cloud='1'"
            Result = "Enabled"
            Frm_Main.Export_Warehouse_Stock_To_Cloud = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Export_Warehouse_Stock_To_Cloud='0'"
            Result = "Disabled"
            Frm_Main.Export_Warehouse_Stock_To_Cloud = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Export_Warehouse_Stock_To_Cloud " & Result & " !")
    End Sub

    Private Sub TG_Supplier_Default_Currency_Load(sender As Object, e As EventArgs) Handles TG_Supplier_Default_Currency.Load

    End Sub

    Private Sub TG_Polish_Click(sender As Object, e As EventArgs) Handles TG_Polish.Click
        If TG_Polish.Checked = False Then
            ' This module flag lives in License, not VELTENIX_App_Config, so it is scoped to the
            ' current counter row. Other License rows keep their own value.
            sql = "Update License Set Polish_Module='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Polish_Module = "1"
        Else
            sql = "Update License Set Polish_Module='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Polish_Module = "0"
        End If
        cmd = New SqlCommand(sql, con)
        ' Both statements use @Counter, so one parameter added after the branch serves either one;
        ' without it, SQL Server rejects the statement for an undeclared variable.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Polish_Module " & Result & " !")
    End Sub

    Private Sub TG_Sales_Client_Supplier_Load(sender As Object, e As EventArgs) Handles TG_Sales_Client_Supplier.Load

    End Sub

    ''' <summary>
    ''' Settings_Module follows the TG_Polish_Click pattern: one License row scoped by
    ''' Frm_Main.Counter, with '1' written when Checked reads False.
    ''' </summary>
    Private Sub TG_Settings_Click(sender As Object, e As EventArgs) Handles TG_Settings.Click
        If TG_Settings.Checked = False Then
            sql = "Update License Set Settings_Module='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Settings_Module = "1"
        Else
            sql = "Update License Set Settings_Module='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Settings_Module = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Settings_Module " & Result & " !")
    End Sub

    Private Sub TG_Client_Voucher_Extra_Copy_Load(sender As Object, e As EventArgs) Handles TG_Client_Voucher_Extra_Copy.Load

    End Sub

    ''' <summary>
    ''' Future_Payments_Reminder toggle; the Frm_Main copy and the message follow only a successful
    ''' write.
    ''' </summary>
    Private Sub TG_Future_Payments_Reminder_Click(sender As Object, e As EventArgs) Handles TG_Future_Payments_Reminder.Click
        If TG_Future_Payments_Reminder.Checked = False Then
            ' Future_Payments_Reminder is a VELTENIX_App_Config flag with no WHERE clause, so the value
            ' applies to every row of that table.
            sql = "Update VELTENIX_App_Config Set Future_Payments_Reminder='1'"
            Result = "Enabled"
            Frm_Main.Future_Payments_Reminder = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Future_Payments_Reminder='0'"
            Result = "Disabled"
            Frm_Main.Future_Payments_Reminder = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Future_Payments_Reminder " & Result & " !")
    End Sub

    ''' <summary>
    ''' Override_Exchange_Rate is a table-wide VELTENIX_App_Config flag; the cached
    ''' Frm_Main.Override_Exchange_Rate changes only after the write succeeds.
    ''' </summary>
    Private Sub TG_Override_Exchange_Rate_Click(sender As Object, e As EventArgs) Handles TG_Override_Exchange_Rate.Click
        If TG_Override_Exchange_Rate.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Override_Exchange_Rate='1'"
            Result = "Enabled"
            Frm_Main.Override_Exchange_Rate = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Override_Exchange_Rate='0'"
            Result = "Disabled"
            Frm_Main.Override_Exchange_Rate = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Override_Exchange_Rate " & Result & " !")
    End Sub

    Private Sub TG_Payroll_Module_Load(sender As Object, e As EventArgs) Handles TG_Payroll_Module.Load

    End Sub

    ''' <summary>
    ''' Inventory_Add_Deduct_Maintenance toggle: the same literal '1' or '0' write and cache update
    ''' as the other config flags.
    ''' </summary>
    Private Sub TG_Inventory_Add_Deduct_Maintenance_Click(sender As Object, e As EventArgs) Handles TG_Inventory_Add_Deduct_Maintenance.Click
        If TG_Inventory_Add_Deduct_Maintenance.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Inventory_Add_Deduct_Maintenance='1'"
            Result = "Enabled"
            Frm_Main.Inventory_Add_Deduct_Maintenance = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_Add_Deduct_Maintenance='0'"
            Result = "Disabled"
            Frm_Main.Inventory_Add_Deduct_Maintenance = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Inventory_Add_Deduct_Maintenance " & Result & " !")
    End Sub

    Private Sub TG_Repair_SMS_Automatic_Load(sender As Object, e As EventArgs) Handles TG_Repair_SMS_Automatic.Load

    End Sub

    ''' <summary>
    ''' Single_Product flag; the confirmation text is built from the literal "Single_Product " plus
    ''' Result.
    ''' </summary>
    Private Sub TG_Single_Product_Click(sender As Object, e As EventArgs) Handles TG_Single_Product.Click
        If TG_Single_Product.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Single_Product='1'"
            Result = "Enabled"
            Frm_Main.Single_Product = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Single_Product='0'"
            Result = "Disabled"
            Frm_Main.Single_Product = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Single_Product " & Result & " !")
    End Sub

    Private Sub TG_Skip_Bill_Load(sender As Object, e As EventArgs) Handles TG_Skip_Bill.Load

    End Sub

    ''' <summary>
    ''' Certificate_No_Layout toggle, written table-wide and cached in
    ''' Frm_Main.Certificate_No_Layout as "1" or "0".
    ''' </summary>
    Private Sub TG_Certificate_No_Layout_Click(sender As Object, e As EventArgs) Handles TG_Certificate_No_Layout.Click
        If TG_Certificate_No_Layout.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Certificate_No_Layout='1'"
            Result = "Enabled"
            Frm_Main.Certificate_No_Layout = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Certificate_No_Layout='0'"
            Result = "Disabled"
            Frm_Main.Certificate_No_Layout = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Certificate_No_Layout " & Result & " !")
    End Sub

    Private Sub TG_Print_Invoice_Load(sender As Object, e As EventArgs) Handles TG_Print_Invoice.Load

    End Sub

    ''' <summary>
    ''' Supplier_Default_Currency is stored here as a '1' or '0' flag. The currency label and
    ''' control settings further down store free text instead.
    ''' </summary>
    Private Sub TG_Supplier_Default_Currency_Click(sender As Object, e As EventArgs) Handles TG_Supplier_Default_Currency.Click
        If TG_Supplier_Default_Currency.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Supplier_Default_Currency='1'"
            Result = "Enabled"
            Frm_Main.Supplier_Default_Currency = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Supplier_Default_Currency='0'"
            Result = "Disabled"
            Frm_Main.Supplier_Default_Currency = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Supplier_Default_Currency " & Result & " !")
    End Sub

    Private Sub TG_PO_Cost_To_Supplier_Load(sender As Object, e As EventArgs) Handles TG_PO_Cost_To_Supplier.Load

    End Sub

    ''' <summary>
    ''' Runs on TG_Sales_Client_Supplier's CausesValidationChanged event, not on Click. When it
    ''' fires, Checked is read the same way and Sales_Clients_Supplier is set to '1' or '0'.
    ''' </summary>
    Private Sub TG_Sales_Client_Supplier_CausesValidationChanged(sender As Object, e As EventArgs) Handles TG_Sales_Client_Supplier.CausesValidationChanged
        If TG_Sales_Client_Supplier.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Sales_Clients_Supplier='1'"
            Result = "Enabled"
            Frm_Main.Sales_Clients_Supplier = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Sales_Clients_Supplier='0'"
            Result = "Disabled"
            Frm_Main.Sales_Clients_Supplier = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Sales_Client_Supplier " & Result & " !")
    End Sub

    ''' <summary>
    ''' Gem_Shapes is saved as one text value from T_Gem_Shapes; nothing here splits it, so any list
    ''' structure inside it is kept exactly as typed.
    ''' </summary>
    Private Sub B_Gem_Shapes_Click(sender As Object, e As EventArgs) Handles B_Gem_Shapes.Click
        sql = "Update VELTENIX_App_Config 
            Set Gem_Shapes=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Gem_Shapes.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Gem_Shapes = T_Gem_Shapes.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Rappaport_User_Name and Rappaport_Password are saved by separate buttons, so each can change
    ''' without re-entering the other.
    ''' </summary>
    Private Sub B_Rappaprt_User_Name_Click(sender As Object, e As EventArgs) Handles B_Rappaprt_User_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set Rappaport_User_Name=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Rappaprt_User_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Rappaport_User_Name = T_Rappaprt_User_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Rappaprt_Password_Click(sender As Object, e As EventArgs) Handles B_Rappaprt_Password.Click
        sql = "Update VELTENIX_App_Config 
            Set Rappaport_Password=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Rappaprt_Password.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Rappaport_Password = T_Rappaprt_Password.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' SMTP_Server and SMTP_Port are stored by separate buttons; Frm_Main keeps them in the fields
    ''' SMTP_SERVER and SMTP_PORT.
    ''' </summary>
    Private Sub B_SMTP_Server_Click(sender As Object, e As EventArgs) Handles B_SMTP_Server.Click
        sql = "Update VELTENIX_App_Config 
            Set SMTP_Server=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMTP_Server.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMTP_SERVER = T_SMTP_Server.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMTP_Port_Click(sender As Object, e As EventArgs) Handles B_SMTP_Port.Click
        sql = "Update VELTENIX_App_Config 
            Set SMTP_Port=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The port is sent as text, so a port such as 25 is passed as entered, and a non-numeric
        ' value is rejected only if the column's type forces a conversion.
        cmd.Parameters.AddWithValue("@Value", T_SMTP_Port.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMTP_PORT = T_SMTP_Port.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The secondary and main currency labels are independent columns; each click changes only its
    ''' own label.
    ''' </summary>
    Private Sub B_Secondary_Currency_Label_Click(sender As Object, e As EventArgs) Handles B_Secondary_Currency_Label.Click
        sql = "Update VELTENIX_App_Config 
            Set Secondary_Currency_Label=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Secondary_Currency_Label.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Secondary_Currency_Label = T_Secondary_Currency_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Currency_Label_Click(sender As Object, e As EventArgs) Handles B_Main_Currency_Label.Click
        sql = "Update VELTENIX_App_Config 
            Set Main_Currency_Label=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Currency_Label.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Main_Currency_Label = T_Main_Currency_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Currency_Control is saved as the raw text of T_Currency_Control; no list of allowed values
    ''' is enforced here.
    ''' </summary>
    Private Sub B_Currency_Control_Click(sender As Object, e As EventArgs) Handles B_Currency_Control.Click
        sql = "Update VELTENIX_App_Config 
            Set Currency_Control=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Currency_Control.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Currency_Control = T_Currency_Control.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' VAT_Type is likewise free text; the database and Frm_Main receive exactly what the box
    ''' holds.
    ''' </summary>
    Private Sub B_VAT_Type_Click(sender As Object, e As EventArgs) Handles B_VAT_Type.Click
        sql = "Update VELTENIX_App_Config 
            Set VAT_Type=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_VAT_Type.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.VAT_Type = T_VAT_Type.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Email_User and Email_Password are stored by their own buttons, as with the SMTP server and
    ''' port.
    ''' </summary>
    Private Sub B_Email_User_Click(sender As Object, e As EventArgs) Handles B_Email_User.Click
        sql = "Update VELTENIX_App_Config 
            Set Email_User=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Email_User.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Email_User = T_Email_User.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Email_Password_Click(sender As Object, e As EventArgs) Handles B_Email_Password.Click
        sql = "Update VELTENIX_App_Config 
            Set Email_Password=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Email_Password.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Email_Password = T_Email_Password.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Invoice_Directory is stored as a path string, without checking that the folder exists.
    ''' </summary>
    Private Sub B_Invoice_Directory_Click(sender As Object, e As EventArgs) Handles B_Invoice_Directory.Click
        sql = "Update VELTENIX_App_Config 
            Set Invoice_Directory=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Invoice_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Invoice_Directory = T_Invoice_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Supplier_Image_Directory is handled the same way: the path text is stored and cached without
    ''' any check on disk.
    ''' </summary>
    Private Sub B_Supplier_Image_Directory_Click(sender As Object, e As EventArgs) Handles B_Supplier_Image_Directory.Click
        sql = "Update VELTENIX_App_Config 
            Set Supplier_Image_Directory=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Supplier_Image_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Supplier_Image_Directory = T_Supplier_Image_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Sales_Order_Inventory_Default stores the text of T_Sales_Order_Inventory_Default across the
    ''' whole table.
    ''' </summary>
    Private Sub B_Sales_Order_Inventory_Default_Click(sender As Object, e As EventArgs) Handles B_Sales_Order_Inventory_Default.Click
        sql = "Update VELTENIX_App_Config 
            Set Sales_Order_Inventory_Default=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Sales_Order_Inventory_Default.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Sales_Order_Inventory_Default = T_Sales_Order_Inventory_Default.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Application_Location is the last text setting; like the other VELTENIX_App_Config saves, it
    ''' overwrites the column in every row.
    ''' </summary>
    Private Sub B_Application_Location_Click(sender As Object, e As EventArgs) Handles B_Application_Location.Click
        sql = "Update VELTENIX_App_Config 
            Set Application_Location=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Application_Location.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Application_Location = T_Application_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
End Class
