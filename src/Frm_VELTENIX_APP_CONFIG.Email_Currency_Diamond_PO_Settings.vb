' Saves configuration values from this settings form to the database and copies each value into
' the matching field of Frm_Main, so the running application uses it without reloading. Toggle
' handlers write a '1' or '0' flag chosen from the control's Checked state. Button handlers write
' the text of their paired T_ text box through an @Value parameter. Most settings go to
' VELTENIX_App_Config with no WHERE clause, the currency labels and Currency_Control also go to
' VELTENIX_App_Config's sibling VELTENIX_Config, and the Diamond PO tag and voucher settings go to
' the License row whose counter equals Frm_Main.Counter. The writing handlers share the sql, cmd,
' con and Result fields, open con just before their command and close it in a Finally, so con is
' closed again when each handler ends.
Imports System.Data.SqlClient
Partial Public Class Frm_VELTENIX_APP_CONFIG
    Inherits Form

    Private Sub TG_Future_Payments_Reminder_Click(sender As Object, e As EventArgs) Handles TG_Future_Payments_Reminder.Click
        ' Checked is read as it stands when this handler runs. False writes '1' and reports
        ' Enabled; True writes '0' and reports Disabled.
        If TG_Future_Payments_Reminder.Checked = False Then
            ' There is no WHERE clause, so every row of VELTENIX_App_Config gets the value and the
            ' table acts as one settings row. If the table has no rows, nothing is saved, yet the
            ' message still reports the change. Flags are stored as the strings '1' and '0', the
            ' same text assigned to Frm_Main.
            sql = "Update VELTENIX_App_Config Set Future_Payments_Reminder='1'"
            Result = "Enabled"
            ' Frm_Main is changed here, before the database write. If ExecuteNonQuery then throws,
            ' Frm_Main already holds the new flag while the table keeps the old one.
            Frm_Main.Future_Payments_Reminder = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Future_Payments_Reminder='0'"
            Result = "Disabled"
            Frm_Main.Future_Payments_Reminder = "0"
        End If

        ' A new SqlCommand is built on each click from the sql text chosen above. It needs no
        ' parameters because the flag is written into the literal SQL.
        cmd = New SqlCommand(sql, con)
        ' Open sits outside the Try, so a failed Open leaves the method without calling Close.
        ' Each handler relies on con being closed when it starts, which every Finally keeps true;
        ' SqlConnection.Open throws if the connection is already open.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message joins the setting name and Result, so "Future_Payments_Reminder " &
        ' "Enabled" & " !" gives "Future_Payments_Reminder Enabled !". It is reached only if the
        ' write returned, since an exception from ExecuteNonQuery leaves the method after the
        ' Finally.
        Cls_Other_Functions.LocalizedMsgBox("Future_Payments_Reminder " & Result & " !")

    End Sub

    Private Sub TG_Override_Exchange_Rate_Click(sender As Object, e As EventArgs) Handles TG_Override_Exchange_Rate.Click
        ' Same flag rule applies. Checked False stores '1' in Override_Exchange_Rate and in
        ' Frm_Main.Override_Exchange_Rate, and Checked True stores '0' in both.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' This is shown only when the write returns. Frm_Main was set in the If above before the
        ' write ran.
        Cls_Other_Functions.LocalizedMsgBox("Override_Exchange_Rate " & Result & " !")
    End Sub

    ''' <summary>
    ''' Does nothing. The Handles clause ties it to TG_Payroll_Module.Load; the toggle's value is
    ''' saved by TG_Payroll_Module_Click further down.
    ''' </summary>
    Private Sub TG_Payroll_Module_Load(sender As Object, e As EventArgs) Handles TG_Payroll_Module.Load

    End Sub

    ''' <summary>
    ''' This has the same flow as the other VELTENIX_App_Config toggles: the pre-click Checked decides
    ''' the value, and every row is updated.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' With Checked True on entry this shows "Inventory_Add_Deduct_Maintenance Disabled !"
        ' after '0' has been written.
        Cls_Other_Functions.LocalizedMsgBox("Inventory_Add_Deduct_Maintenance " & Result & " !")
    End Sub

    ''' <summary>
    ''' Does nothing when the control loads; TG_Repair_SMS_Automatic is saved by
    ''' TG_Repair_SMS_Automatic_Click near the end of the class.
    ''' </summary>
    Private Sub TG_Repair_SMS_Automatic_Load(sender As Object, e As EventArgs) Handles TG_Repair_SMS_Automatic.Load

    End Sub

    Private Sub TG_Single_Product_Click(sender As Object, e As EventArgs) Handles TG_Single_Product.Click
        ' Checked False writes Single_Product='1' to every VELTENIX_App_Config row and sets
        ' Frm_Main.Single_Product before the write; Checked True writes '0'.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Single_Product " & Result & " !")
    End Sub

    ''' <summary>
    ''' Does nothing when TG_Skip_Bill loads.
    ''' </summary>
    Private Sub TG_Skip_Bill_Load(sender As Object, e As EventArgs) Handles TG_Skip_Bill.Load

    End Sub

    Private Sub TG_Certificate_No_Layout_Click(sender As Object, e As EventArgs) Handles TG_Certificate_No_Layout.Click
        ' Certificate_No_Layout follows the same flag rule, with Frm_Main.Certificate_No_Layout
        ' set before the write.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Certificate_No_Layout " & Result & " !")
    End Sub

    ''' <summary>
    ''' Does nothing when TG_Print_Invoice_A4 loads.
    ''' </summary>
    Private Sub TG_Print_Invoice_A4_Load(sender As Object, e As EventArgs) Handles TG_Print_Invoice_A4.Load

    End Sub

    Private Sub TG_Supplier_Default_Currency_Click(sender As Object, e As EventArgs) Handles TG_Supplier_Default_Currency.Click
        ' Supplier_Default_Currency is stored as a '1'/'0' flag here, not as a currency code or
        ' name.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Supplier_Default_Currency " & Result & " !")
    End Sub

    ''' <summary>
    ''' Does nothing when TG_PO_Cost_To_Supplier loads.
    ''' </summary>
    Private Sub TG_PO_Cost_To_Supplier_Load(sender As Object, e As EventArgs) Handles TG_PO_Cost_To_Supplier.Load

    End Sub

    ''' <summary>
    ''' Runs when the CausesValidation property of TG_Sales_Client_Supplier changes, not on a click,
    ''' and does nothing.
    ''' </summary>
    Private Sub TG_Sales_Client_Supplier_CausesValidationChanged(sender As Object, e As EventArgs) Handles TG_Sales_Client_Supplier.CausesValidationChanged

    End Sub

    Private Sub B_Gem_Shapes_Click(sender As Object, e As EventArgs) Handles B_Gem_Shapes.Click
        ' The string literal spans two lines, so the SQL text holds a line break and leading
        ' spaces after the table name. SQL Server reads them as whitespace. With no WHERE clause
        ' every row of VELTENIX_App_Config receives the value.
        sql = "Update VELTENIX_App_Config 
            Set Gem_Shapes=@Value  "
        cmd = New SqlCommand(sql, con)
        ' AddWithValue takes its type from the String in Text, so the box's contents are sent as
        ' text exactly as typed, including an empty box or surrounding spaces. Quotes in the text
        ' travel as data rather than being joined into the SQL.
        cmd.Parameters.AddWithValue("@Value", T_Gem_Shapes.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main is updated only after ExecuteNonQuery returns. If it throws, the exception
        ' passes through the Finally and skips this line and the message, which is the reverse of
        ' the order the toggle handlers use.
        Frm_Main.Gem_Shapes = T_Gem_Shapes.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Rappaprt_User_Name_Click(sender As Object, e As EventArgs) Handles B_Rappaprt_User_Name.Click
        ' The control names spell Rappaprt while the column and the Frm_Main field spell
        ' Rappaport, so a search for one spelling misses the other.
        sql = "Update VELTENIX_App_Config 
            Set Rappaport_User_Name=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Rappaprt_User_Name.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Rappaport_User_Name = T_Rappaprt_User_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Rappaprt_Password_Click(sender As Object, e As EventArgs) Handles B_Rappaprt_Password.Click
        sql = "Update VELTENIX_App_Config 
            Set Rappaport_Password=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The password is written exactly as it appears in the text box, with no change in this
        ' handler, and the same text is copied to Frm_Main.Rappaport_Password.
        cmd.Parameters.AddWithValue("@Value", T_Rappaprt_Password.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Rappaport_Password = T_Rappaprt_Password.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMTP_Server_Click(sender As Object, e As EventArgs) Handles B_SMTP_Server.Click
        sql = "Update VELTENIX_App_Config 
            Set SMTP_Server=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMTP_Server.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The field is written SMTP_SERVER here; Visual Basic names are not case-sensitive, so
        ' this is the same member whatever case its declaration uses.
        Frm_Main.SMTP_SERVER = T_SMTP_Server.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMTP_Port_Click(sender As Object, e As EventArgs) Handles B_SMTP_Port.Click
        sql = "Update VELTENIX_App_Config 
            Set SMTP_Port=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The port is bound as the box's String with no numeric check here, so any text reaches
        ' the SMTP_Port column and Frm_Main.SMTP_PORT unchanged.
        cmd.Parameters.AddWithValue("@Value", T_SMTP_Port.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMTP_PORT = T_SMTP_Port.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The label is kept in both VELTENIX_App_Config and VELTENIX_Config. The two updates are separate
    ''' commands with no transaction, so if the second throws, VELTENIX_App_Config already holds the new
    ''' label while VELTENIX_Config keeps the old one and Frm_Main is not updated.
    ''' </summary>
    Private Sub B_Secondary_Currency_Label_Click(sender As Object, e As EventArgs) Handles B_Secondary_Currency_Label.Click
        sql = "Update VELTENIX_App_Config 
            Set Secondary_Currency_Label=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Secondary_Currency_Label.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The second statement targets VELTENIX_Config with the same text. It still has no WHERE
        ' clause, so every row of that table changes as well.
        sql = "Update VELTENIX_Config 
            Set Secondary_Currency_Label=@Value  "
        ' A fresh SqlCommand starts with an empty Parameters list, so @Value is bound once for
        ' this statement instead of being added again to the first command's list.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Secondary_Currency_Label.Text)
        ' con can be opened again only because the Finally above closed it.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main changes only after both tables have been written without an exception.
        Frm_Main.Secondary_Currency_Label = T_Secondary_Currency_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' This follows the same two-table order as the secondary label. A failure in the VELTENIX_Config
    ''' update leaves the two tables holding different main labels.
    ''' </summary>
    Private Sub B_Main_Currency_Label_Click(sender As Object, e As EventArgs) Handles B_Main_Currency_Label.Click
        sql = "Update VELTENIX_App_Config 
            Set Main_Currency_Label=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Currency_Label.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Same second write as for the secondary label: every VELTENIX_Config row gets the main
        ' label typed in T_Main_Currency_Label.
        sql = "Update VELTENIX_Config 
            Set Main_Currency_Label=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Currency_Label.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main.Main_Currency_Label is set only when both writes returned.
        Frm_Main.Main_Currency_Label = T_Main_Currency_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Currency_Control is also written to both tables, first VELTENIX_App_Config and then VELTENIX_Config,
    ''' with the same split if the second write fails.
    ''' </summary>
    Private Sub B_Currency_Control_Click(sender As Object, e As EventArgs) Handles B_Currency_Control.Click
        sql = "Update VELTENIX_App_Config 
            Set Currency_Control=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Currency_Control.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Currency_Control is bound as the box's text to both tables, with no check on its
        ' contents in this handler.
        sql = "Update VELTENIX_Config 
            Set Currency_Control=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Currency_Control.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main.Currency_Control changes only after both updates have run.
        Frm_Main.Currency_Control = T_Currency_Control.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_VAT_Type_Click(sender As Object, e As EventArgs) Handles B_VAT_Type.Click
        ' VAT_Type is saved as free text from T_VAT_Type; no list of allowed values is checked in
        ' this handler.
        sql = "Update VELTENIX_App_Config 
            Set VAT_Type=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_VAT_Type.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.VAT_Type = T_VAT_Type.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Email_User_Click(sender As Object, e As EventArgs) Handles B_Email_User.Click
        ' Email_User and the Email_Password handler below each save one column, so changing both
        ' takes two separate clicks and two separate writes.
        sql = "Update VELTENIX_App_Config 
            Set Email_User=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Email_User.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Email_User = T_Email_User.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Email_Password_Click(sender As Object, e As EventArgs) Handles B_Email_Password.Click
        ' The password text is stored as typed and copied to Frm_Main.Email_Password after the
        ' write returns.
        sql = "Update VELTENIX_App_Config 
            Set Email_Password=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Email_Password.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Email_Password = T_Email_Password.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Invoice_Directory_Click(sender As Object, e As EventArgs) Handles B_Invoice_Directory.Click
        ' The directory path is stored as typed; this handler does not check that the folder
        ' exists or that the path is well formed.
        sql = "Update VELTENIX_App_Config 
            Set Invoice_Directory=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Invoice_Directory.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Invoice_Directory = T_Invoice_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Supplier_Image_Directory_Click(sender As Object, e As EventArgs) Handles B_Supplier_Image_Directory.Click
        ' Same as the invoice directory: the text is saved and copied to Frm_Main without any path
        ' check.
        sql = "Update VELTENIX_App_Config 
            Set Supplier_Image_Directory=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Supplier_Image_Directory.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Supplier_Image_Directory = T_Supplier_Image_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Sales_Order_Inventory_Default_Click(sender As Object, e As EventArgs) Handles B_Sales_Order_Inventory_Default.Click
        ' Sales_Order_Inventory_Default is saved as whatever text the box holds.
        sql = "Update VELTENIX_App_Config 
            Set Sales_Order_Inventory_Default=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Sales_Order_Inventory_Default.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Sales_Order_Inventory_Default = T_Sales_Order_Inventory_Default.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Application_Location_Click(sender As Object, e As EventArgs) Handles B_Application_Location.Click
        ' Application_Location is written to every VELTENIX_App_Config row, so all users of that
        ' table see the same location.
        sql = "Update VELTENIX_App_Config 
            Set Application_Location=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Application_Location.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Application_Location = T_Application_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Service_Management_Module_Name_Click(sender As Object, e As EventArgs) Handles B_Service_Management_Module_Name.Click
        ' The module name is saved as free text and copied to
        ' Frm_Main.Service_Management_Module_Name only after the write returns.
        sql = "Update VELTENIX_App_Config 
            Set Service_Management_Module_Name=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Service_Management_Module_Name.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Service_Management_Module_Name = T_Service_Management_Module_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Default_Client_Country_Click(sender As Object, e As EventArgs) Handles B_Default_Client_Country.Click
        ' Default_Client_Country stores the box's text as entered; no lookup against a country
        ' list happens here.
        sql = "Update VELTENIX_App_Config 
            Set Default_Client_Country=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Client_Country.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Default_Client_Country = T_Default_Client_Country.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

#Region "AppConfig"
    Private Sub B_Images_Location_Click(sender As Object, e As EventArgs) Handles B_Images_Location.Click

        ' Images_Location follows the same pattern: one unfiltered update, then Frm_Main, then the
        ' message.
        sql = "Update VELTENIX_App_Config 
            Set Images_Location=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Images_Location.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Images_Location = T_Images_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Label_Repairs_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Repairs.Click

        ' Barcode_Label_Repairs is saved as text from T_Barcode_Label_Repairs, with no check on
        ' its contents in this handler.
        sql = "Update VELTENIX_App_Config 
            Set Barcode_Label_Repairs=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label_Repairs.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Label_Repairs = T_Barcode_Label_Repairs.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Gold_Fund_Type_Click(sender As Object, e As EventArgs) Handles B_Main_Gold_Fund_Type.Click

        ' Main_Gold_Fund_Type is saved as the box's text with no check against a set of allowed
        ' types.
        sql = "Update VELTENIX_App_Config 
            Set Main_Gold_Fund_Type=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Gold_Fund_Type.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Gold_Fund_Type = T_Main_Gold_Fund_Type.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Print_Mode_Click(sender As Object, e As EventArgs) Handles B_Barcode_Print_Mode.Click
        ' Barcode_Print_Mode and Barcode_Print_From below are saved by separate buttons, each with
        ' its own write.
        sql = "Update VELTENIX_App_Config 
            Set Barcode_Print_Mode=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Print_Mode.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Print_Mode = T_Barcode_Print_Mode.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Print_From_Click(sender As Object, e As EventArgs) Handles B_Barcode_Print_From.Click
        sql = "Update VELTENIX_App_Config 
            Set Barcode_Print_From=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Print_From.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Print_From = T_Barcode_Print_From.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Print_External_Location_Click(sender As Object, e As EventArgs) Handles B_Print_External_Location.Click
        ' The external print location is stored as typed and copied to
        ' Frm_Main.Print_External_Location.
        sql = "Update VELTENIX_App_Config 
            Set Print_External_Location=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Print_External_Location.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Print_External_Location = T_Print_External_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Default_Sales_Source_Click(sender As Object, e As EventArgs) Handles B_Default_Sales_Source.Click
        ' Default_Sales_Source is written to every VELTENIX_App_Config row as plain text.
        sql = "Update VELTENIX_App_Config 
            Set Default_Sales_Source=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Sales_Source.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Default_Sales_Source = T_Default_Sales_Source.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Image_X_Axis_Click(sender As Object, e As EventArgs) Handles B_Main_Image_X_Axis.Click
        ' The axis value is bound as a String, not parsed; text such as "12.5" or "abc" is sent
        ' unchanged, and the column's own type decides what the database accepts.
        sql = "Update VELTENIX_App_Config 
            Set Main_Image_X_Axis=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_X_Axis.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Image_X_Axis = T_Main_Image_X_Axis.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Image_Y_Axis_Click(sender As Object, e As EventArgs) Handles B_Main_Image_Y_Axis.Click
        ' Same handling as the X axis: the text of T_Main_Image_Y_Axis is bound without any
        ' numeric parse.
        sql = "Update VELTENIX_App_Config 
            Set Main_Image_Y_Axis=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_Y_Axis.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Image_Y_Axis = T_Main_Image_Y_Axis.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Other1_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other1.Click
        ' The seven Diamond_PO_Other handlers pair T_Diamond_PO_OtherN with the column and the
        ' Frm_Main field of the same number, for N from 1 to 7.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other1=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other1.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other1 = T_Diamond_PO_Other1.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other2_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other2.Click
        ' Diamond_PO_Other2 is written to every VELTENIX_App_Config row, not to the License row
        ' used by the tag settings further down.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other2=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other2.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other2 = T_Diamond_PO_Other2.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other3_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other3.Click
        ' Same pattern for slot 3: one unfiltered update, then Frm_Main.Diamond_PO_Other3, then
        ' the message.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other3=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other3.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other3 = T_Diamond_PO_Other3.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other4_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other4.Click
        ' Slot 4 saves T_Diamond_PO_Other4's text to Diamond_PO_Other4.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other4=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other4.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other4 = T_Diamond_PO_Other4.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other5_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other5.Click
        ' Slot 5 saves T_Diamond_PO_Other5's text to Diamond_PO_Other5.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other5=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other5.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other5 = T_Diamond_PO_Other5.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other6_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other6.Click
        ' Slot 6 saves T_Diamond_PO_Other6's text to Diamond_PO_Other6.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other6=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other6.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other6 = T_Diamond_PO_Other6.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other7_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Other7.Click
        ' Slot 7 is the last of the numbered slots and saves T_Diamond_PO_Other7's text to
        ' Diamond_PO_Other7.
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other7=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other7.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Other7 = T_Diamond_PO_Other7.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    ''' <summary>
    ''' The Diamond PO tag settings live in License and are keyed by counter, unlike the
    ''' VELTENIX_App_Config settings, which apply to every row. Only the row matching Frm_Main.Counter
    ''' changes. If no row matches, nothing is saved, yet Frm_Main and the message still show the
    ''' new value.
    ''' </summary>
    Private Sub B_Diamond_PO_Gold_Tag_Display_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Gold_Tag_Display.Click
        sql = "Update License 
            Set Diamond_PO_Gold_Tag_Display=@Value  where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Gold_Tag_Display.Text)
        ' Joining Counter with & "" makes a String, so @Counter is bound as text, and SQL Server
        ' converts it as needed to compare it with the counter column.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Gold_Tag_Display = T_Diamond_PO_Gold_Tag_Display.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Stones_Tag_Display_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Stones_Tag_Display.Click
        ' Like the gold tag display, this changes only the License row whose counter matches
        ' Frm_Main.Counter.
        sql = "Update License 
            Set Diamond_PO_Stones_Tag_Display=@Value  where counter=@Counter  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Stones_Tag_Display.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Stones_Tag_Display = T_Diamond_PO_Stones_Tag_Display.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Stones_Tag_Prefix_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Stones_Tag_Prefix.Click
        ' The stones tag prefix is saved per License row, keyed by the same Counter text as the
        ' other tag settings.
        sql = "Update License 
            Set Diamond_PO_Stones_Tag_Prefix=@Value  where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Stones_Tag_Prefix.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Diamond_PO_Stones_Tag_Prefix = T_Diamond_PO_Stones_Tag_Prefix.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Ct_Tag_Prefix_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Ct_Tag_Prefix.Click
        ' The carat tag prefix is also stored in the License row matching Frm_Main.Counter.
        sql = "Update License 
            Set Diamond_PO_Ct_Tag_Prefix=@Value  where counter=@Counter  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Ct_Tag_Prefix.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The field is written Diamond_PO_CT_Tag_Prefix while the control uses Ct; Visual Basic
        ' ignores case in names, so both refer to the same member.
        Frm_Main.Diamond_PO_CT_Tag_Prefix = T_Diamond_PO_Ct_Tag_Prefix.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Does nothing when TG_Bill_Repairs loads.
    ''' </summary>
    Private Sub TG_Bill_Repairs_Load(sender As Object, e As EventArgs) Handles TG_Bill_Repairs.Load

    End Sub

    ''' <summary>
    ''' This uses the same pre-click Checked rule as the other toggles, but the flag sits in the
    ''' License row for Frm_Main.Counter rather than in VELTENIX_App_Config.
    ''' </summary>
    Private Sub TG_Client_Voucher_Extra_Copy_Click(sender As Object, e As EventArgs) Handles TG_Client_Voucher_Extra_Copy.Click
        If TG_Client_Voucher_Extra_Copy.Checked = False Then
            ' The column is Client_Vouchers_Extra_Copy, plural, while the control and the message
            ' below use Client_Voucher_Extra_Copy, so a search for the message text does not find
            ' the column.
            sql = "Update License Set Client_Vouchers_Extra_Copy='1'  where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Client_Vouchers_Extra_Copy = "1"
        Else
            sql = "Update License Set Client_Vouchers_Extra_Copy='0'  where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Client_Vouchers_Extra_Copy = "0"
        End If

        cmd = New SqlCommand(sql, con)
        ' The parameter is added after the If because both SQL strings use @Counter, so one
        ' binding serves either branch.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' This is shown only when the write returns, even if no License row matched the counter.
        Cls_Other_Functions.LocalizedMsgBox("Client_Voucher_Extra_Copy " & Result & " !")

    End Sub

    ''' <summary>
    ''' This has the same flow as the other VELTENIX_App_Config toggles. Frm_Main.Payroll_Module is set
    ''' before the write and stays set if the write fails.
    ''' </summary>
    Private Sub TG_Payroll_Module_Click(sender As Object, e As EventArgs) Handles TG_Payroll_Module.Click
        If TG_Payroll_Module.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Payroll_Module='1'"
            Result = "Enabled"
            Frm_Main.Payroll_Module = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Payroll_Module='0'"
            Result = "Disabled"
            Frm_Main.Payroll_Module = "0"
        End If

        ' The flag is part of the SQL text chosen above, so this command carries no parameters.
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Payroll_Module " & Result & " !")
    End Sub

    ''' <summary>
    ''' This has the same flow as the other VELTENIX_App_Config toggles. Frm_Main.Repair_SMS_Automatic is
    ''' set before the write and stays set if the write fails.
    ''' </summary>
    Private Sub TG_Repair_SMS_Automatic_Click(sender As Object, e As EventArgs) Handles TG_Repair_SMS_Automatic.Click
        If TG_Repair_SMS_Automatic.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repair_SMS_Automatic='1'"
            Result = "Enabled"
            Frm_Main.Repair_SMS_Automatic = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repair_SMS_Automatic='0'"
            Result = "Disabled"
            Frm_Main.Repair_SMS_Automatic = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' This shows "Repair_SMS_Automatic Enabled !" or "Repair_SMS_Automatic Disabled !",
        ' depending on the branch taken above.
        Cls_Other_Functions.LocalizedMsgBox("Repair_SMS_Automatic " & Result & " !")

    End Sub

#End Region
End Class
