' Saves settings from this configuration window to SQL Server, one click handler per setting, and
' copies each saved value into a matching Frm_Main member so the running program sees it without
' reloading. Branch-specific settings go to the License row chosen by Frm_Main.Counter. The other
' settings go to VELTENIX_App_Config with no row filter, and Margin_Profit also goes to
' VELTENIX_Config. Each click handler reuses the sql, cmd and con fields in the same order: it
' builds the statement in sql, binds values on a new command over con, opens con, executes, and
' closes con in a Finally. Toggle handlers choose between two fixed statements writing '1' or '0'
' and report the outcome through Result and Cls_Other_Functions.LocalizedMsgBox.
Partial Public Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polish_Label is stored per branch: the WHERE clause limits the write to the License row
    ''' whose counter equals Frm_Main.Counter, so labels in other License rows stay as they are.
    ''' </summary>
    Private Sub B_Polish_Label_Click(sender As Object, e As EventArgs) Handles B_Polish_Label.Click
        sql = "Update License 
            Set Polish_Label=@Value  where counter=@Counter  "
        ' A new SqlCommand is built on each click and assigned to the shared cmd field, so
        ' parameters bound by an earlier click never carry over to this statement.
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Polish_Label.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        ' Open sits outside the Try, so if the connection cannot open, the exception leaves the
        ' handler before Close, before Frm_Main is touched and before any message is shown.
        con.Open()
        Try
            ' ExecuteNonQuery returns the number of rows changed, but that count is discarded; a
            ' Counter that matches no License row changes nothing and still reaches the success
            ' message.
            cmd.ExecuteNonQuery()
        Finally
            ' Closing in Finally leaves con closed for the next handler, which calls Open again;
            ' calling Open on a SqlConnection that is already open throws.
            con.Close()
        End Try
        ' Frm_Main's copy is updated only after the write returns, so an exception from the
        ' database leaves the in-memory setting at its old value.
        Frm_Main.Polish_Label = T_Polish_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' VELTENIX_App_Config is updated with no WHERE clause, so every row of that table takes the value.
    ''' Each VELTENIX_App_Config update on this form behaves the same way.
    ''' </summary>
    Private Sub B_Mult_Click(sender As Object, e As EventArgs) Handles B_Mult.Click
        ' When VELTENIX_App_Config has no rows, zero rows change and the handler still reports
        ' success.
        sql = "Update VELTENIX_App_Config 
            Set Gold_Purchase_Labor_Multiplier=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        ' The text box string is bound as is, with no trimming or number check, so AddWithValue
        ' sends an NVarChar value; if the column is numeric, SQL Server does the conversion, and
        ' text it cannot convert makes ExecuteNonQuery throw.
        cmd.Parameters.AddWithValue("@Value", T_Mult.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Gold_Purchase_Labor_Multiplier = T_Mult.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Writes Gold_Purchase_Labor_Additional with the same unfiltered pattern as B_Mult_Click; the
    ''' multiplier and the additional amount are saved by separate buttons, never in one statement.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        sql = "Update VELTENIX_App_Config 
            Set Gold_Purchase_Labor_Additional=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Add.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Only this one Frm_Main member changes; Gold_Purchase_Labor_Multiplier keeps whatever
        ' value B_Mult_Click last stored.
        Frm_Main.Gold_Purchase_Labor_Additional = T_Add.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Wired to B_Margin_Profit. Margin_Profit is kept in two tables, VELTENIX_Config and
    ''' VELTENIX_App_Config, and both receive the same text with no WHERE clause.
    ''' </summary>
    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles B_Margin_Profit.Click
        ' VELTENIX_Config is written first; the Frm_Main copy and the success message wait until
        ' both tables have been updated.
        sql = "Update VELTENIX_Config 
            Set Margin_Profit=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Margin_Profit.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        'Add the margin to the APP CONFIG 06-20-2018
        sql = "Update VELTENIX_App_Config 
            Set Margin_Profit=@Value  "
        ' The second write runs only if the first succeeded. The two are not in one transaction,
        ' so a failure here leaves VELTENIX_Config changed and VELTENIX_App_Config still old.
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Margin_Profit.Text)
        ' The first Finally closed con, so it is opened again here; both writes bind the same
        ' T_Margin_Profit.Text, so the two tables hold equal values when both succeed.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Conf_Margin_Profit receives the text only after both writes returned, and this one
        ' Frm_Main member stands for the value held in both tables.
        Frm_Main.Conf_Margin_Profit = T_Margin_Profit.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Stores the default stone cost price in every VELTENIX_App_Config row; an empty text box is
    ''' sent as an empty string, not as NULL.
    ''' </summary>
    Private Sub B_Cost_Stones_Click(sender As Object, e As EventArgs) Handles B_Cost_Stones.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Cost_Price_Stone=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Cost_Stones.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Default_Cost_Price_Stone = T_Cost_Stones.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Default_Stock_Type_PO_Gold is saved exactly as typed, with no check against any list of
    ''' stock types before the write.
    ''' </summary>
    Private Sub B_Stock_Type_Click(sender As Object, e As EventArgs) Handles B_Stock_Type.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Stock_Type_PO_Gold=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Stock_Type_PO_Gold.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Default_Stock_Type_PO_Gold = T_Default_Stock_Type_PO_Gold.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Exchange_Days is saved as typed text: entering 30 sends the string "30", and any conversion
    ''' to a number happens on the server.
    ''' </summary>
    Private Sub B_Exchange_Days_Click(sender As Object, e As EventArgs) Handles B_Exchange_Days.Click
        sql = "Update VELTENIX_App_Config 
            Set Exchange_Days=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Exchange_Days.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Exchange_Days = T_Exchange_Days.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The three default S_ID handlers for production, repair and setting orders are independent:
    ''' each writes only its own column and its own Frm_Main member.
    ''' </summary>
    Private Sub B_Prod_S_ID_Click(sender As Object, e As EventArgs) Handles B_Prod_S_ID.Click
        sql = "Update VELTENIX_App_Config 
            Set Production_Order_Default_S_ID=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prod_S_ID.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Production_Order_Default_S_ID = T_Prod_S_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Repair_Order_Default_S_ID is shared across all VELTENIX_App_Config rows; the production and
    ''' setting defaults are left untouched.
    ''' </summary>
    Private Sub B_Repair_S_ID_Click(sender As Object, e As EventArgs) Handles B_Repair_S_ID.Click
        sql = "Update VELTENIX_App_Config 
            Set Repair_Order_Default_S_ID=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Repair_S_ID.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Repair_Order_Default_S_ID = T_Repair_S_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Setting_Order_Default_S_ID is saved for all rows and mirrored into Frm_Main, following the
    ''' same order as the other two S_ID handlers.
    ''' </summary>
    Private Sub B_Settings_S_ID_Click(sender As Object, e As EventArgs) Handles B_Settings_S_ID.Click
        sql = "Update VELTENIX_App_Config 
            Set Setting_Order_Default_S_ID=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Settings_S_ID.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Setting_Order_Default_S_ID = T_Settings_S_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The handler only stores the number of days and copies it to Frm_Main; nothing here
    ''' highlights any repair or uses the value.
    ''' </summary>
    Private Sub B_Highlight_Click(sender As Object, e As EventArgs) Handles B_Highlight.Click
        sql = "Update VELTENIX_App_Config 
            Set Repair_Order_Highlight_Repairs_Days=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Highlight.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Repair_Order_Highlight_Repairs_Days = T_Highlight.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Repair_Receipt_Copies is sent as text, so a value such as 2 reaches the server as "2" and a
    ''' blank box arrives as an empty string.
    ''' </summary>
    Private Sub B_Repair_Receipt_Copies_Click(sender As Object, e As EventArgs) Handles B_Repair_Receipt_Copies.Click
        sql = "Update VELTENIX_App_Config 
            Set Repair_Receipt_Copies=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Repair_Receipt_Copies.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Repair_Receipt_Copies = T_Repair_Receipt_Copies.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Invoice_Layout is saved as the typed text, with no check that it names a layout the program
    ''' knows.
    ''' </summary>
    Private Sub B_Invoice_Layout_Click(sender As Object, e As EventArgs) Handles B_Invoice_Layout.Click
        sql = "Update VELTENIX_App_Config 
            Set Invoice_Layout=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Invoice_Layout.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Invoice_Layout = T_Invoice_Layout.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Screen_Resolution is saved and mirrored into Frm_Main; this handler resizes no window
    ''' itself.
    ''' </summary>
    Private Sub B_Screen_Resolution_Click(sender As Object, e As EventArgs) Handles B_Screen_Resolution.Click
        sql = "Update VELTENIX_App_Config 
            Set Screen_Resolution=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Screen_Resolution.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Screen_Resolution = T_Screen_Resolution.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Wired to Button58. Saves Default_Main_Screen for all rows of VELTENIX_App_Config.
    ''' </summary>
    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Main_Screen=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Main_Screen.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Only the stored setting and the Frm_Main member change; the handler opens no screen.
        Frm_Main.Default_Main_Screen = T_Default_Main_Screen.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Wired to Button59; saves Inventory_Report_Print_Template to every VELTENIX_App_Config row
    ''' and mirrors it into Frm_Main.
    ''' </summary>
    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        sql = "Update VELTENIX_App_Config 
            Set Inventory_Report_Print_Template=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Inv_Report_Print_Template.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Inventory_Report_Print_Template = T_Inv_Report_Print_Template.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Export_CSV_Directory is per branch and is written only to the License row whose counter
    ''' equals Frm_Main.Counter.
    ''' </summary>
    Private Sub B_ExportCSV_Click(sender As Object, e As EventArgs) Handles B_ExportCSV.Click
        sql = "Update License 
            Set Export_CSV_Directory=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        ' The stored value gets one trailing space that Frm_Main.Export_CSV_Directory does not get
        ' (Frm_Main trims it when it reads the setting).
        cmd.Parameters.AddWithValue("@Value", T_Export_CSV.Text & " ")
        ' Concatenating an empty string turns Counter into a String before binding: a Counter of 7
        ' is sent as "7", and the server converts it when comparing with counter.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Export_CSV_Directory = T_Export_CSV.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' User_Directory is per branch, stored in the License row picked by Frm_Main.Counter, like the
    ''' Special_Order_Directory. Sync_Directory and Client_Image_Directory, by contrast, go to the
    ''' shared VELTENIX_App_Config.
    ''' </summary>
    Private Sub B_User_Directory_Click(sender As Object, e As EventArgs) Handles B_User_Directory.Click
        ' Only the path text is stored; the handler does not check that the folder exists and does
        ' not create it.
        sql = "Update License 
            Set User_Directory=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_User_Directory.Text)
        ' Counter is bound without string conversion here, so the parameter type follows
        ' Frm_Main.Counter's own type, unlike B_ExportCSV_Click and B_Special_Order_Click.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.User_Directory = T_User_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Special_Order_Directory goes to the current branch's License row; like B_ExportCSV_Click, it
    ''' binds Counter as a string.
    ''' </summary>
    Private Sub B_Special_Order_Click(sender As Object, e As EventArgs) Handles B_Special_Order.Click
        sql = "Update License 
            Set Special_Order_Directory=@Value  where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Special_Order_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Special_Order_Directory = T_Special_Order_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Settings_Image_Directory is per branch; no folder is checked or created before the path is
    ''' saved.
    ''' </summary>
    Private Sub B_Settings_Image_Directory_Click(sender As Object, e As EventArgs) Handles B_Settings_Image_Directory.Click
        sql = "Update License 
            Set Settings_Image_Directory=@Value  where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Settings_Image_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Settings_Image_Directory = T_Settings_Image_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    ''' <summary>
    ''' Shared: every VELTENIX_App_Config row takes the same sync folder.
    ''' </summary>
    Private Sub B_Sync_Directory_Click(sender As Object, e As EventArgs) Handles B_Sync_Directory.Click
        sql = "Update VELTENIX_App_Config 
            Set Sync_Directory=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Sync_Directory.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Sync_Directory = T_Sync_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Wired to Button57; writes Client_Image_Directory to every VELTENIX_App_Config row, so all
    ''' rows share one client image folder.
    ''' </summary>
    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        sql = "Update VELTENIX_App_Config 
            Set Client_Image_Directory=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Client_Image_Directory.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Client_Image_Directory = T_Client_Image_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Manufacturing_Order_Directory belongs to the current branch's License row, unlike the shared
    ''' Sync_Directory and Client_Image_Directory.
    ''' </summary>
    Private Sub B_Manufacturing_Directory_Click(sender As Object, e As EventArgs) Handles B_Manufacturing_Directory.Click
        sql = "Update License 
            Set Manufacturing_Order_Directory=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Manufacturing_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Manufacturing_Order_Directory = T_Manufacturing_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Single_Tag is saved per branch as typed text, with Counter bound as it is.
    ''' </summary>
    Private Sub B_Single_Tag_Click(sender As Object, e As EventArgs) Handles B_Single_Tag.Click
        sql = "Update License 
            Set Single_Tag=@Value  where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Single_Tag.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Single_Tag = T_Single_Tag.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Source_DB_Name is stored as a plain name; this handler only saves the text and neither
    ''' connects to nor checks that database.
    ''' </summary>
    Private Sub B_Source_DB_Click(sender As Object, e As EventArgs) Handles B_Source_DB.Click
        sql = "Update VELTENIX_App_Config 
            Set Source_DB_Name=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Source_DB.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Source_DB_Name = T_Source_DB.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Target_DB_Name is set independently of Source_DB_Name, so saving one leaves the other
    ''' unchanged.
    ''' </summary>
    Private Sub B_Target_DB_Click(sender As Object, e As EventArgs) Handles B_Target_DB.Click
        sql = "Update VELTENIX_App_Config 
            Set Target_DB_Name=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Target_DB.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Target_DB_Name = T_Target_DB.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Number prefixes are shared: every VELTENIX_App_Config row takes the same Prefix_Gold. The diamond
    ''' and production prefixes behave the same way.
    ''' </summary>
    Private Sub B_Prefix_Gold_Click(sender As Object, e As EventArgs) Handles B_Prefix_Gold.Click
        ' The prefix is saved as typed, with no length or character check: typing G stores "G" in
        ' every row and sets Frm_Main.Prefix_Gold to "G".
        sql = "Update VELTENIX_App_Config 
            Set Prefix_Gold=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prefix_Gold.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Prefix_Gold = T_Prefix_Gold.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Prefix_Diamond has its own button and column, so changing it leaves Prefix_Gold and
    ''' Prefix_Production as they were.
    ''' </summary>
    Private Sub B_Prefix_Diamond_Click(sender As Object, e As EventArgs) Handles B_Prefix_Diamond.Click
        sql = "Update VELTENIX_App_Config 
            Set Prefix_Diamond=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prefix_Diamond.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Prefix_Diamond = T_Prefix_Diamond.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Prefix_Production is written to all rows in one statement, just like the gold and diamond
    ''' prefixes.
    ''' </summary>
    Private Sub B_Prefix_Production_Click(sender As Object, e As EventArgs) Handles B_Prefix_Production.Click
        sql = "Update VELTENIX_App_Config 
            Set Prefix_Production=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Prefix_Production.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Prefix_Production = T_Prefix_Production.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Each SMS name and each SMS field has its own button, so saving SMS1_Name leaves SMS1 and the
    ''' other SMS columns unchanged.
    ''' </summary>
    Private Sub B_SMS1_Name_Click(sender As Object, e As EventArgs) Handles B_SMS1_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS1_Name=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS1_Name.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMS1_Name = T_SMS1_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMS2_Name_Click(sender As Object, e As EventArgs) Handles B_SMS2_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS2_Name=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS2_Name.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMS2_Name = T_SMS2_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_SMS3_Name_Click(sender As Object, e As EventArgs) Handles B_SMS3_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS3_Name=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS3_Name.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMS3_Name = T_SMS3_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' SMS1 is saved as the complete text box contents with no length check first; text longer than
    ''' the column allows makes ExecuteNonQuery throw, and then Frm_Main.SMS1 keeps its old value.
    ''' </summary>
    Private Sub B_SMS1_Click(sender As Object, e As EventArgs) Handles B_SMS1.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS1=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS1.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMS1 = T_SMS1.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' SMS2 follows the same steps as SMS1 and touches no other SMS column.
    ''' </summary>
    Private Sub B_SMS2_Click(sender As Object, e As EventArgs) Handles B_SMS2.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS2=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS2.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMS2 = T_SMS2.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' SMS3 is the last of the three independent SMS fields; it is written to every
    ''' VELTENIX_App_Config row.
    ''' </summary>
    Private Sub B_SMS3_Click(sender As Object, e As EventArgs) Handles B_SMS3.Click
        sql = "Update VELTENIX_App_Config 
            Set SMS3=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS3.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.SMS3 = T_SMS3.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    ''' <summary>
    ''' Wired to B_Polsih_SMS.Click; saves Polish_SMS_Body to every VELTENIX_App_Config row and
    ''' mirrors it into Frm_Main.
    ''' </summary>
    Private Sub TG_Gold_Purchase_Sales_Click(sender As Object, e As EventArgs) Handles B_Polsih_SMS.Click
        sql = "Update VELTENIX_App_Config 
            Set Polish_SMS_Body=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Polish_SMS.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Polish_SMS_Body = T_Polish_SMS.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
    ''' <summary>
    ''' Settings_SMS_Body is saved for all rows, independent of the per-branch Settings_Module
    ''' toggle handled below.
    ''' </summary>
    Private Sub B_Settings_SMS_Click(sender As Object, e As EventArgs) Handles B_Settings_SMS.Click
        sql = "Update VELTENIX_App_Config 
            Set Settings_SMS_Body=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Settings_SMS.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Settings_SMS_Body = T_Settings_SMS.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Client_Report_SMS_Template is stored exactly as typed; nothing here fills in or checks
    ''' anything inside the template text.
    ''' </summary>
    Private Sub B_Client_Report_Click(sender As Object, e As EventArgs) Handles B_Client_Report.Click
        sql = "Update VELTENIX_App_Config 
            Set Client_Report_SMS_Template=@Value  "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Client_Report.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Client_Report_SMS_Template = T_Client_Report.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Main_Image is per branch; only the text from the box is stored, and no image file is opened
    ''' or checked.
    ''' </summary>
    Private Sub B_Main_Image_Click(sender As Object, e As EventArgs) Handles B_Main_Image.Click
        sql = "Update License 
            Set Main_Image=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Image = T_Main_Image.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Wired to Button52; saves Main_Image_Width for the current branch as text, so a width of 800
    ''' is sent as "800".
    ''' </summary>
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        sql = "Update License 
            Set Main_Image_Width=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_Width.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Image_Width = T_Main_Image_Width.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Wired to Button53; Main_Image_Height is saved independently of the width, so changing one
    ''' leaves the other as it was.
    ''' </summary>
    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        sql = "Update License 
            Set Main_Image_Height=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Main_Image_Height.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Main_Image_Height = T_Main_Image_Height.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Wired to Button54; writes the License column Name but mirrors it into
    ''' Frm_Main.Business_Name, so the column and the member carry different names.
    ''' </summary>
    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        sql = "Update License 
            Set Name=@Value where counter=@Counter "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Name.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Business_Name = T_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub


    ''' <summary>
    ''' Picks one of two fixed statements from Checked as it reads while Click is handled: unchecked
    ''' writes '1' and reports Enabled, checked writes '0' and reports Disabled. No parameter is
    ''' bound because the value sits as a literal in the SQL text.
    ''' </summary>
    Private Sub Toggle13_Click(sender As Object, e As EventArgs) Handles Toggle13.Click
        If Toggle13.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Gold_Purchase_Sales='1'"
            Result = "Enabled"
            ' Frm_Main's flag is set here, before the database write, while the text handlers set
            ' Frm_Main only after ExecuteNonQuery returns.
            Frm_Main.Gold_Purchase_Sales = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Gold_Purchase_Sales='0'"
            Result = "Disabled"
            Frm_Main.Gold_Purchase_Sales = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Result, filled in by the branch above, supplies the word for the message, giving for
        ' example "Gold_Purchase_Sales Enabled !".
        Cls_Other_Functions.LocalizedMsgBox("Gold_Purchase_Sales " & Result & " !")
    End Sub


    Private Sub TG_Settings_Load(sender As Object, e As EventArgs) Handles TG_Settings.Load

    End Sub

    ''' <summary>
    ''' Uses the same toggle scheme as Toggle13_Click for Manufacturing_Model and writes the flag to
    ''' every VELTENIX_App_Config row.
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
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Manufacturing_Model " & Result & " !")
    End Sub

    Private Sub TG_Future_Payments_Reminder_Load(sender As Object, e As EventArgs) Handles TG_Future_Payments_Reminder.Load

    End Sub

    ''' <summary>
    ''' Wired to B_Update_Migrated_Inventory_ID. Saves Migration_Inventory_ID to every
    ''' VELTENIX_App_Config row.
    ''' </summary>
    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles B_Update_Migrated_Inventory_ID.Click
        sql = "Update VELTENIX_App_Config Set Migration_Inventory_ID= @Value "
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        ' Migration_Inventory_ID is bound from the text box like the other text settings; an empty
        ' box sends an empty string.
        cmd.Parameters.AddWithValue("@Value", T_Update_Migrated_Inventory_ID.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main is set after the write, so an ID the table refuses leaves the window unchanged.
        Frm_Main.Migration_Inventory_ID = T_Update_Migrated_Inventory_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Migration_Inventory_ID  Updated Successfully!")
    End Sub

    Private Sub TG_Override_Exchange_Rate_Load(sender As Object, e As EventArgs) Handles TG_Override_Exchange_Rate.Load

    End Sub

    ''' <summary>
    ''' Migrated is shared: every VELTENIX_App_Config row gets the same "1" or "0".
    ''' </summary>
    Private Sub TG_Migrated_Click(sender As Object, e As EventArgs) Handles TG_Migrated.Click
        ' Reads TG_Migrated.Checked at click time: False leads to '1' and Enabled, True leads to
        ' '0' and Disabled.
        If TG_Migrated.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Migrated='1'"
            Result = "Enabled"
            Frm_Main.Migrated = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Migrated='0'"
            Result = "Disabled"
            Frm_Main.Migrated = "0"
        End If
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Migrated " & Result & " !")
    End Sub


    Private Sub TG_Certificate_No_Layout_Load(sender As Object, e As EventArgs) Handles TG_Certificate_No_Layout.Load

    End Sub

    Private Sub TG_Inventory_Add_Deduct_Maintenance_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Add_Deduct_Maintenance.Load

    End Sub

    ''' <summary>
    ''' Sets Import_Warehouse_Stock_From_Cloud for all rows; this handler only stores the flag and
    ''' starts no import.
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
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Import_Warehouse_Stock_From_Cloud " & Result & " !")
    End Sub

    Private Sub TG_Single_Product_Load(sender As Object, e As EventArgs) Handles TG_Single_Product.Load

    End Sub

    ''' <summary>
    ''' Export_Warehouse_Stock_To_Cloud is toggled separately from the import flag, and each toggle
    ''' changes only its own column.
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
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export_Warehouse_Stock_To_Cloud " & Result & " !")
    End Sub

    Private Sub TG_Supplier_Default_Currency_Load(sender As Object, e As EventArgs) Handles TG_Supplier_Default_Currency.Load

    End Sub

    ''' <summary>
    ''' Polish_Module is per branch: the literal '1' or '0' goes into the SQL text, and only Counter
    ''' is bound, which limits the write to the current License row.
    ''' </summary>
    Private Sub TG_Polish_Click(sender As Object, e As EventArgs) Handles TG_Polish.Click
        If TG_Polish.Checked = False Then
            sql = "Update License Set Polish_Module='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Polish_Module = "1"
        Else
            sql = "Update License Set Polish_Module='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Polish_Module = "0"
        End If
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        ' Counter is bound after the statement is chosen; both variants contain @Counter, so one
        ' binding serves either branch.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Polish_Module " & Result & " !")
    End Sub
    Private Sub TG_Sales_Client_Supplier_Load(sender As Object, e As EventArgs) Handles TG_Sales_Client_Supplier.Load

    End Sub

    ''' <summary>
    ''' Settings_Module is per branch, like Polish_Module. Manufacturing_Model and the stock flags,
    ''' by contrast, are shared in VELTENIX_App_Config.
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
        cmd = New System.Data.SqlClient.SqlCommand(sql, con)
        ' As in TG_Polish_Click, Frm_Main.Counter is bound as it is, and only the License row with
        ' that counter takes the new Settings_Module flag.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Settings_Module " & Result & " !")
    End Sub

    Private Sub TG_Client_Voucher_Extra_Copy_Load(sender As Object, e As EventArgs) Handles TG_Client_Voucher_Extra_Copy.Load

    End Sub
End Class
