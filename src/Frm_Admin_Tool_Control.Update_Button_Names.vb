' Admin handlers that save button captions and the end-of-day dashboard flag to the
' VELTENIX_Config table and copy the new values onto fields of Frm_Main. Both handlers put their
' SQL into the shared sql and cmd fields and run it on the shared con connection, which is opened
' just before execution and closed in a Finally block. The caption handler changes Frm_Main only
' after the update returns without an exception. The dashboard handler sets Frm_Main before its
' command runs.
Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    Private Sub B_Update_Botton_Names_Click(sender As Object, e As EventArgs) Handles B_Update_Botton_Names.Click


        ' Only a box that is exactly empty is rejected, so a caption made only of spaces passes.
        ' The checks stop at the first group that fails, so the user sees one message at a time.
        If T_Invoice_Print_B1.Text = "" Or T_Invoice_Print_B2.Text = "" Or T_Invoice_Print_B3.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Invoice Print Buttons are all mandatory!")
            Exit Sub
        End If

        If T_On_Account_Label.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox(" On Account / Layaway Label Button is mandatory!")
            Exit Sub
        End If
        If T_Gems_Inventory_B1.Text = "" Or T_Gems_Inventory_B2.Text = "" Or T_Gems_Inventory_B3.Text = "" Or T_Gems_Inventory_B4.Text = "" Or T_Gems_Inventory_B5.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gems Print Buttons are all mandatory!")
            Exit Sub
        End If
        ' There is no WHERE clause, so every row in VELTENIX_Config receives these captions.
        sql = "Update VELTENIX_Config Set On_Account_Label= @On_Account_Label,
Gems_Inventory_B1= @Gems_Inventory_B1, Gems_Inventory_B2= @Gems_Inventory_B2,
Gems_Inventory_B3= @Gems_Inventory_B3, Gems_Inventory_B4= @Gems_Inventory_B4, 
Gems_Inventory_B5= @Gems_Inventory_B5, Invoice_Print_B1= @Invoice_Print_B1, 
                  Invoice_Print_B2= @Invoice_Print_B2, Invoice_Print_B3= @Invoice_Print_B3


                "
        ' Each caption is bound as a parameter rather than joined into the text, so quotes inside
        ' a caption cannot change the statement.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@On_Account_Label", T_On_Account_Label.Text)
        cmd.Parameters.AddWithValue("@Gems_Inventory_B1", T_Gems_Inventory_B1.Text)
        cmd.Parameters.AddWithValue("@Gems_Inventory_B2", T_Gems_Inventory_B2.Text)
        cmd.Parameters.AddWithValue("@Gems_Inventory_B3", T_Gems_Inventory_B3.Text)
        cmd.Parameters.AddWithValue("@Gems_Inventory_B4", T_Gems_Inventory_B4.Text)
        cmd.Parameters.AddWithValue("@Gems_Inventory_B5", T_Gems_Inventory_B5.Text)
        cmd.Parameters.AddWithValue("@Invoice_Print_B1", T_Invoice_Print_B1.Text)
        cmd.Parameters.AddWithValue("@Invoice_Print_B2", T_Invoice_Print_B2.Text)
        cmd.Parameters.AddWithValue("@Invoice_Print_B3", T_Invoice_Print_B3.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try


        ' This step is reached only if ExecuteNonQuery did not throw. The success message still
        ' asks users to restart their applications.
        Frm_Main.On_Account_Label = T_On_Account_Label.Text

        Frm_Main.Gems_Inventory_B1 = T_Gems_Inventory_B1.Text
        Frm_Main.Gems_Inventory_B2 = T_Gems_Inventory_B2.Text
        Frm_Main.Gems_Inventory_B3 = T_Gems_Inventory_B3.Text
        Frm_Main.Gems_Inventory_B4 = T_Gems_Inventory_B4.Text
        Frm_Main.Gems_Inventory_B5 = T_Gems_Inventory_B5.Text

        Frm_Main.Invoice_Print_B1 = T_Invoice_Print_B1.Text
        Frm_Main.Invoice_Print_B2 = T_Invoice_Print_B2.Text
        Frm_Main.Invoice_Print_B3 = T_Invoice_Print_B3.Text

        Cls_Other_Functions.LocalizedMsgBox("Button Names Updated Successfully !, Restart All your applications to take effect")

    End Sub
    Private Sub TG_Link_Supplier_Client_Load(sender As Object, e As EventArgs) Handles TG_Link_Supplier_Client.Load



    End Sub
    Private Sub TG_End_Day_Dashboard_Click(sender As Object, e As EventArgs) Handles TG_End_Day_Dashboard.Click
        Dim msg As String
        ' The value written is the opposite of Checked as read here. False stores '1' and reports
        ' Enabled, and True stores '0' and reports Disabled.
        If TG_End_Day_Dashboard.Checked = False Then
            ' Like the caption update, this statement has no WHERE clause, so every config row
            ' gets the flag.
            sql = "Update VELTENIX_Config Set End_Day_Dashboard='1'  "
            msg = "Enabled"

            Frm_Main.End_Day_Dashboard = "1"
        Else
            sql = "Update VELTENIX_Config Set End_Day_Dashboard='0'  "
            msg = "Disabled"

            ' Frm_Main is already changed at this point, so it keeps the new value even if the
            ' update below throws.
            Frm_Main.End_Day_Dashboard = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("End Day Dashboard Control is " & msg & " !")
    End Sub
End Class
