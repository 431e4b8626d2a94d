' Saves configuration settings from this maintenance form to SQL Server, one setting per button or
' toggle click. Text settings are sent from the matching textbox as the @Value parameter. Toggles
' write a fixed '1' or '0', chosen from the toggle's Checked state. Each saving handler puts its
' statement in the shared sql and cmd fields and opens the shared con connection only around
' ExecuteNonQuery. It then copies the value into the matching Frm_Main member and reports through
' Cls_Other_Functions.LocalizedMsgBox. Most settings go to VELTENIX_App_Config, while the Diamond
' PO tag settings, Print_Invoice and Client_Vouchers_Extra_Copy go to License.
Imports System.Data.SqlClient

Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every button on this form saves one setting in three steps: it writes the value to the
    ''' database, copies the same value into the matching Frm_Main field, and then shows a
    ''' confirmation. The UPDATE has no WHERE clause, so every row of VELTENIX_App_Config gets the value.
    ''' The string literal spans two lines, so its line break and indentation are part of the SQL
    ''' text sent to the server.
    ''' </summary>
    Private Sub B_Service_Management_Module_Name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Service_Management_Module_Name.Click
        ' Only the column name changes from one text handler to the next. When adding a setting,
        ' the SET column, the textbox and the Frm_Main member must all be changed together, or the
        ' saved value and the in-memory value will refer to different settings.
        sql = "Update VELTENIX_App_Config 
            Set Service_Management_Module_Name=@Value  "
        ' A new SqlCommand starts with an empty Parameters collection, so the @Value from an
        ' earlier click can never be carried into this statement. Replacing cmd on every click is
        ' what makes sharing the field across handlers work.
        cmd = New SqlCommand(sql, con)
        ' AddWithValue infers the parameter type from the .NET value, and a String becomes
        ' nvarchar. Any conversion to the column's own type therefore happens on the server.
        ' Because the text is a parameter, a quote typed in the box is stored as a character
        ' instead of ending the SQL literal.
        cmd.Parameters.AddWithValue("@Value", T_Service_Management_Module_Name.Text)
        ' The connection is opened here and closed two lines below, so it must already be closed
        ' when the handler starts. SqlConnection.Open throws InvalidOperationException if the
        ' connection is already open.
        con.Open()
        ' The affected-row count that ExecuteNonQuery returns is not read. If the table has zero
        ' rows, the statement changes nothing and the handler still goes on to update Frm_Main and
        ' show the message.
        cmd.ExecuteNonQuery()
        con.Close()
        ' This runs only after ExecuteNonQuery has returned. If the update throws, Frm_Main keeps
        ' its previous value and no confirmation appears.
        Frm_Main.Service_Management_Module_Name = T_Service_Management_Module_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Default_Client_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Default_Client_Country.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Client_Country=@Value  "
        cmd = New SqlCommand(sql, con)
        ' TextBox.Text is never Nothing, so an empty box stores an empty string rather than NULL.
        ' Leading and trailing spaces are stored exactly as typed.
        cmd.Parameters.AddWithValue("@Value", T_Default_Client_Country.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Default_Client_Country = T_Default_Client_Country.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Images_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Images_Location.Click
        sql = "Update VELTENIX_App_Config 
            Set Images_Location=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The location is saved as plain text; the handler does not check whether the path exists
        ' or can be reached.
        cmd.Parameters.AddWithValue("@Value", T_Images_Location.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Images_Location = T_Images_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Label_Repairs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Barcode_Label_Repairs.Click
        sql = "Update VELTENIX_App_Config 
            Set Barcode_Label_Repairs=@Value  "
        cmd = New SqlCommand(sql, con)
        ' This barcode setting goes to VELTENIX_App_Config; only the Diamond PO tag settings and a
        ' few toggles further down write to License.
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label_Repairs.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Barcode_Label_Repairs = T_Barcode_Label_Repairs.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Gold_Fund_Type_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Main_Gold_Fund_Type.Click
        sql = "Update VELTENIX_App_Config 
            Set Main_Gold_Fund_Type=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Gold_Fund_Type.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Main_Gold_Fund_Type = T_Main_Gold_Fund_Type.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Print_Mode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Barcode_Print_Mode.Click
        sql = "Update VELTENIX_App_Config 
            Set Barcode_Print_Mode=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Print_Mode.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Barcode_Print_Mode = T_Barcode_Print_Mode.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Print_From_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Barcode_Print_From.Click
        sql = "Update VELTENIX_App_Config 
            Set Barcode_Print_From=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Print_From.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Barcode_Print_From = T_Barcode_Print_From.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Print_External_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Print_External_Location.Click
        sql = "Update VELTENIX_App_Config 
            Set Print_External_Location=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Print_External_Location.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Print_External_Location = T_Print_External_Location.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Default_Sales_Source_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Default_Sales_Source.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Sales_Source=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Sales_Source.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Default_Sales_Source = T_Default_Sales_Source.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Image_X_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Main_Image_X_Axis.Click
        sql = "Update VELTENIX_App_Config 
            Set Main_Image_X_Axis=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The coordinate is sent as text. If the column is numeric, SQL Server must convert it,
        ' and text it cannot convert, such as "12a", makes ExecuteNonQuery throw.
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_X_Axis.Text)
        con.Open()
        ' The Finally closes con whether or not the update throws. On an exception, control leaves
        ' the method after closing, so the Frm_Main assignment and the message below are skipped.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Image_X_Axis = T_Main_Image_X_Axis.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Main_Image_Y_Axis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Main_Image_Y_Axis.Click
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

    Private Sub B_Gold_Ounce_Selling_Uplift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Gold_Ounce_Selling_Uplift.Click
        sql = "Update VELTENIX_App_Config 
            Set Gold_Ounce_Selling_Uplift=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The uplift is sent as the textbox text. Any decimal separator or sign typed in it is
        ' left for the server to interpret against the column's type.
        cmd.Parameters.AddWithValue("@Value", T_Gold_Ounce_Selling_Uplift.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Gold_Ounce_Selling_Uplift = T_Gold_Ounce_Selling_Uplift.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Gold_Ounce_Buying_Downlift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Gold_Ounce_Buying_Downlift.Click
        sql = "Update VELTENIX_App_Config 
            Set Gold_Ounce_Buying_Downlift=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The downlift follows the same path as the uplift: the text goes through @Value
        ' unchanged, and Frm_Main receives the same string once the update returns.
        cmd.Parameters.AddWithValue("@Value", T_Gold_Ounce_Buying_Downlift.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Gold_Ounce_Buying_Downlift = T_Gold_Ounce_Buying_Downlift.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    Private Sub B_Diamond_PO_Other1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other1.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other1=@Value  "
        cmd = New SqlCommand(sql, con)
        ' Other1 through Other7 each have their own button, column and Frm_Main member, so saving
        ' one slot leaves the other six unchanged.
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other1.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other1 = T_Diamond_PO_Other1.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Other2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other2.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other2=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other2.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other2 = T_Diamond_PO_Other2.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other3.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other3=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other3.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other3 = T_Diamond_PO_Other3.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other4.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other4=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other4.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other4 = T_Diamond_PO_Other4.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other5.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other5=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other5.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other5 = T_Diamond_PO_Other5.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other6.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other6=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other6.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other6 = T_Diamond_PO_Other6.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Diamond_PO_Other7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Other7.Click
        sql = "Update VELTENIX_App_Config 
            Set Diamond_PO_Other7=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Other7.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Other7 = T_Diamond_PO_Other7.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    ''' <summary>
    ''' From here on, the tag display and prefix texts are written to the License table, not
    ''' VELTENIX_App_Config. This statement also has no WHERE clause, so every License row is changed.
    ''' </summary>
    Private Sub B_Diamond_PO_Gold_Tag_Display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Gold_Tag_Display.Click
        sql = "Update License 
            Set Diamond_PO_Gold_Tag_Display=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The gold and stones tag display texts are separate License columns, and each has its own
        ' button, so saving one does not touch the other.
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Gold_Tag_Display.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Gold_Tag_Display = T_Diamond_PO_Gold_Tag_Display.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Stones_Tag_Display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Stones_Tag_Display.Click
        sql = "Update License 
            Set Diamond_PO_Stones_Tag_Display=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Stones_Tag_Display.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Stones_Tag_Display = T_Diamond_PO_Stones_Tag_Display.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Stones_Tag_Prefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Stones_Tag_Prefix.Click
        sql = "Update License 
            Set Diamond_PO_Stones_Tag_Prefix=@Value  "
        cmd = New SqlCommand(sql, con)
        ' An empty box stores an empty prefix string; nothing here rejects or trims the value
        ' before it is saved.
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Stones_Tag_Prefix.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Diamond_PO_Stones_Tag_Prefix = T_Diamond_PO_Stones_Tag_Prefix.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Diamond_PO_Ct_Tag_Prefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Diamond_PO_Ct_Tag_Prefix.Click
        sql = "Update License 
            Set Diamond_PO_Ct_Tag_Prefix=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Ct_Tag_Prefix.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The Frm_Main member is written Diamond_PO_CT_Tag_Prefix while the textbox uses Ct. VB
        ' identifiers are case-insensitive, so the difference in case does not change which member
        ' is bound.
        Frm_Main.Diamond_PO_CT_Tag_Prefix = T_Diamond_PO_Ct_Tag_Prefix.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The Handles clause attaches this to the toggle's Load event, but the body is empty, so
    ''' loading the control runs no code here.
    ''' </summary>
    Private Sub TG_Bill_Repairs_Load(sender As Object, e As EventArgs) Handles TG_Bill_Repairs.Load

    End Sub

    Private Sub TG_Client_Voucher_Extra_Copy_Click(sender As Object, e As EventArgs) Handles TG_Client_Voucher_Extra_Copy.Click
        ' The branch depends on Checked as read when this handler runs. False writes '1', sets
        ' Frm_Main.Client_Vouchers_Extra_Copy to "1" and reports Enabled. True writes '0' and
        ' reports Disabled.
        If TG_Client_Voucher_Extra_Copy.Checked = False Then
            ' Client_Vouchers_Extra_Copy is written to License, while most toggles on this form
            ' write to VELTENIX_App_Config.
            sql = "Update License Set Client_Vouchers_Extra_Copy='1'"
            result = "Enabled"
            Frm_Main.Client_Vouchers_Extra_Copy = "1"
        Else
            sql = "Update License Set Client_Vouchers_Extra_Copy='0'"
            result = "Disabled"
            Frm_Main.Client_Vouchers_Extra_Copy = "0"
        End If
        ' The statement is a constant string with the flag value written into it, so no parameters
        ' are added to the new command.
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The label in the message says Client_Voucher_Extra_Copy, while the column and the
        ' Frm_Main member are Client_Vouchers_Extra_Copy, so searching by the message text will
        ' not find the column.
        Cls_Other_Functions.LocalizedMsgBox("Client_Voucher_Extra_Copy " & result & " !")
    End Sub

    ''' <summary>
    ''' This writes the Payroll_Module column in VELTENIX_App_Config. A successful run shows
    ''' "Payroll_Module Enabled !" or "Payroll_Module Disabled !".
    ''' </summary>
    Private Sub TG_Payroll_Module_Click(sender As Object, e As EventArgs) Handles TG_Payroll_Module.Click
        ' Both branches set sql, result and the Frm_Main member, so result always holds Enabled or
        ' Disabled by the time the message is built.
        If TG_Payroll_Module.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Payroll_Module='1'"
            result = "Enabled"
            ' In the toggle handlers Frm_Main is assigned before the update runs. If
            ' ExecuteNonQuery throws, the in-memory flag already holds the new value while the
            ' table keeps the old one.
            Frm_Main.Payroll_Module = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Payroll_Module='0'"
            result = "Disabled"
            Frm_Main.Payroll_Module = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Payroll_Module " & result & " !")
    End Sub

    Private Sub TG_Repair_SMS_Automatic_Click(sender As Object, e As EventArgs) Handles TG_Repair_SMS_Automatic.Click
        If TG_Repair_SMS_Automatic.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repair_SMS_Automatic='1'"
            result = "Enabled"
            Frm_Main.Repair_SMS_Automatic = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repair_SMS_Automatic='0'"
            result = "Disabled"
            Frm_Main.Repair_SMS_Automatic = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Repair_SMS_Automatic " & result & " !")
    End Sub

    Private Sub TG_Skip_Bill_Click(sender As Object, e As EventArgs) Handles TG_Skip_Bill.Click
        If TG_Skip_Bill.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Skip_Bill='1'"
            result = "Enabled"
            Frm_Main.Skip_Bill = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Skip_Bill='0'"
            result = "Disabled"
            Frm_Main.Skip_Bill = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Skip_Bill " & result & " !")
    End Sub

    ''' <summary>
    ''' Print_Invoice is stored in License, unlike the neighbouring toggles, which write to
    ''' VELTENIX_App_Config.
    ''' </summary>
    Private Sub TG_Print_Invoice_Click(sender As Object, e As EventArgs) Handles TG_Print_Invoice.Click
        ' This uses the same pattern as the toggles around it. The flag stays a string, '1' in SQL
        ' and "1" in Frm_Main, rather than a Boolean.
        If TG_Print_Invoice.Checked = False Then
            sql = "Update License Set Print_Invoice='1'"
            result = "Enabled"
            Frm_Main.Print_Invoice = "1"
        Else
            sql = "Update License Set Print_Invoice='0'"
            result = "Disabled"
            Frm_Main.Print_Invoice = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Print_Invoice " & result & " !")
    End Sub

    Private Sub TG_PO_Cost_To_Supplier_Click(sender As Object, e As EventArgs) Handles TG_PO_Cost_To_Supplier.Click
        If TG_PO_Cost_To_Supplier.Checked = False Then
            sql = "Update VELTENIX_App_Config Set PO_Cost_To_Supplier='1'"
            result = "Enabled"
            Frm_Main.PO_Cost_To_Supplier = "1"
        Else
            sql = "Update VELTENIX_App_Config Set PO_Cost_To_Supplier='0'"
            result = "Disabled"
            Frm_Main.PO_Cost_To_Supplier = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("PO_Cost_To_Supplier " & result & " !")
    End Sub

    Private Sub TG_Inv_Contain_Multiple_Wwarehouses_Load(sender As Object, e As EventArgs) Handles TG_Inv_Contain_Multiple_Wwarehouses.Load

    End Sub

    Private Sub TG_Repair_Auto_Supp_Gold_Calc_Click(sender As Object, e As EventArgs) Handles TG_Repair_Auto_Supp_Gold_Calc.Click
        If TG_Repair_Auto_Supp_Gold_Calc.Checked = False Then
            ' The column and Frm_Main member are Repairs_Automatic_Supp_Gold_Calc, which is longer
            ' than the control name, so search by the SQL text when tracing where this flag is
            ' read.
            sql = "Update VELTENIX_App_Config Set Repairs_Automatic_Supp_Gold_Calc='1'"
            result = "Enabled"
            Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repairs_Automatic_Supp_Gold_Calc='0'"
            result = "Disabled"
            Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Repairs_Automatic_Supp_Gold_Calc " & result & " !")
    End Sub

    Private Sub TG_Load_Grid_After_Inventory_Maintenance_Load(sender As Object, e As EventArgs) Handles TG_Load_Grid_After_Inventory_Maintenance.Load

    End Sub

    Private Sub TG_Production_Multiple_Qty_Handling_Click(sender As Object, e As EventArgs) Handles TG_Production_Multiple_Qty_Handling.Click
        If TG_Production_Multiple_Qty_Handling.Checked = False Then
            ' The column is spelled Production_Multiple_Qty_Handling, but the Frm_Main member is
            ' Production_Multiple_QTY_Handling. The casing differs, and VB resolves both to the
            ' same member name.
            sql = "Update VELTENIX_App_Config Set Production_Multiple_Qty_Handling='1'"
            result = "Enabled"
            Frm_Main.Production_Multiple_QTY_Handling = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Production_Multiple_Qty_Handling='0'"
            result = "Disabled"
            Frm_Main.Production_Multiple_QTY_Handling = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Production_Multiple_Qty_Handling " & result & " !")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Specs_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Specs.Load

    End Sub

    Private Sub TG_Repair_Print_Tag_Automatic_Click(sender As Object, e As EventArgs) Handles TG_Repair_Print_Tag_Automatic.Click
        If TG_Repair_Print_Tag_Automatic.Checked = False Then
            ' The column and Frm_Main member use the word order Repair_Tag_Print_Automatic, not
            ' the control's Repair_Print_Tag_Automatic.
            sql = "Update VELTENIX_App_Config Set Repair_Tag_Print_Automatic='1'"
            result = "Enabled"
            Frm_Main.Repair_Tag_Print_Automatic = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repair_Tag_Print_Automatic='0'"
            result = "Disabled"
            Frm_Main.Repair_Tag_Print_Automatic = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Repair_Tag_Print_Automatic " & result & " !")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Stones_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Stones.Load

    End Sub

    Private Sub TG_Inventory_PO_Secondary_Currency_Click(sender As Object, e As EventArgs) Handles TG_Inventory_PO_Secondary_Currency.Click
        If TG_Inventory_PO_Secondary_Currency.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Inventory_PO_Secondary_Currency='1'"
            result = "Enabled"
            Frm_Main.Inventory_PO_Secondary_Currency = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_PO_Secondary_Currency='0'"
            result = "Disabled"
            Frm_Main.Inventory_PO_Secondary_Currency = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Inventory_PO_Secondary_Currency " & result & " !")
    End Sub

    Private Sub TG_Print_External_Click(sender As Object, e As EventArgs) Handles TG_Print_External.Click
        If TG_Print_External.Checked = False Then
            ' This on/off flag is a separate column from the Print_External_Location text saved by
            ' its own button. Toggling it does not change the stored location.
            sql = "Update VELTENIX_App_Config Set Print_External='1'"
            result = "Enabled"
            Frm_Main.Print_External = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Print_External='0'"
            result = "Disabled"
            Frm_Main.Print_External = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Print_External " & result & " !")
    End Sub

    Private Sub TG_Print_External_Load(sender As Object, e As EventArgs) Handles TG_Print_External.Load

    End Sub

    Private Sub TG_Services_Module_Load(sender As Object, e As EventArgs) Handles TG_Services_Module.Load

    End Sub

    Private Sub TG_Bill_Repairs_Click(sender As Object, e As EventArgs) Handles TG_Bill_Repairs.Click
        If TG_Bill_Repairs.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Bill_Repairs='1'"
            result = "Enabled"
            Frm_Main.Bill_Repairs = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Bill_Repairs='0'"
            result = "Disabled"
            Frm_Main.Bill_Repairs = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Bill_Repairs " & result & " !")
    End Sub

    Private Sub B_SMS_Body_Production_Order_Click(sender As Object, e As EventArgs) Handles B_SMS_Body_Production_Order.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS_Body_Production_Order=@Value  "
        cmd = New SqlCommand(sql, con)
        ' The message body is stored exactly as the textbox text. Any line breaks typed into it
        ' are sent as part of the nvarchar parameter value.
        cmd.Parameters.AddWithValue("@Value", T_SMS_Body_Production_Order.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.SMS_Body_Production_Order = T_SMS_Body_Production_Order.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Diamonds_Inventory_Filter_By_Ounce_Load(sender As Object, e As EventArgs) Handles TG_Diamonds_Inventory_Filter_By_Ounce.Load

    End Sub

    Private Sub TG_Inv_Contain_Multiple_Wwarehouses_Click(sender As Object, e As EventArgs) Handles TG_Inv_Contain_Multiple_Wwarehouses.Click
        If TG_Inv_Contain_Multiple_Wwarehouses.Checked = False Then
            ' The column and Frm_Main member are Invoice_Contain_Multiple_Warehouses. The control
            ' name, TG_Inv_Contain_Multiple_Wwarehouses, is spelled differently and is used as it
            ' stands.
            sql = "Update VELTENIX_App_Config Set Invoice_Contain_Multiple_Warehouses='1'"
            result = "Enabled"
            Frm_Main.Invoice_Contain_Multiple_Warehouses = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Invoice_Contain_Multiple_Warehouses='0'"
            result = "Disabled"
            Frm_Main.Invoice_Contain_Multiple_Warehouses = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Invoice_Contain_Multiple_Warehouses " & result & " !")
    End Sub

    Private Sub TG_RV_PV_Approval_Load(sender As Object, e As EventArgs) Handles TG_RV_PV_Approval.Load

    End Sub

    Private Sub TG_Load_Grid_After_Inventory_Maintenance_Click(sender As Object, e As EventArgs) Handles TG_Load_Grid_After_Inventory_Maintenance.Click
        If TG_Load_Grid_After_Inventory_Maintenance.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Load_Grid_After_Inventory_Maintenance='1'"
            result = "Enabled"
            Frm_Main.Load_Grid_After_Inventory_Maintenance = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Load_Grid_After_Inventory_Maintenance='0'"
            result = "Disabled"
            Frm_Main.Load_Grid_After_Inventory_Maintenance = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Load_Grid_After_Inventory_Maintenance " & result & " !")
    End Sub

    Private Sub TG_Inventory_Validation_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Validation.Load

    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Specs_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Specs.Click
        If TG_Diamond_PO_Stones_Tag_Show_Specs.Checked = False Then
            ' This stones tag flag is written to License, like the other Diamond PO tag settings,
            ' not to VELTENIX_App_Config.
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Specs='1'"
            result = "Enabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1"
        Else
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Specs='0'"
            result = "Disabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Diamond_PO_Stones_Tag_Show_Specs " & result & " !")
    End Sub

    Private Sub TG_Daily_Summary_Transactions_Load(sender As Object, e As EventArgs) Handles TG_Daily_Summary_Transactions.Load

    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Stones_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Stones.Click
        If TG_Diamond_PO_Stones_Tag_Show_Stones.Checked = False Then
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Stones='1'"
            result = "Enabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1"
        Else
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Stones='0'"
            result = "Disabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Diamond_PO_Stones_Tag_Show_Stones " & result & " !")
    End Sub

    Private Sub TG_Inventory_Warehouses_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Warehouses.Load

    End Sub

    Private Sub tg_Diamond_PO_Gold_Tag_Prefix_Display_Click(sender As Object, e As EventArgs) Handles tg_Diamond_PO_Gold_Tag_Prefix_Display.Click
        If tg_Diamond_PO_Gold_Tag_Prefix_Display.Checked = False Then
            ' The control is named with a lowercase tg_ prefix. VB is case-insensitive, so the
            ' Handles clause and the Checked reads still bind to it. The flag is stored in License
            ' with the other Diamond PO tag settings.
            sql = "Update License Set Diamond_PO_Gold_Tag_Prefix_Display='1'"
            result = "Enabled"
            Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display = "1"
        Else
            sql = "Update License Set Diamond_PO_Gold_Tag_Prefix_Display='0'"
            result = "Disabled"
            Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Diamond_PO_Gold_Tag_Prefix_Display " & result & " !")
    End Sub

End Class
