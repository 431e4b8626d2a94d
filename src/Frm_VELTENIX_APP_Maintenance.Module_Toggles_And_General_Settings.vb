' Saves the maintenance form's feature switches and general settings to SQL Server, and copies
' each saved value into a matching member of Frm_Main so the running session uses it. Each toggle
' handler reads its toggle's Checked state, picks '1' or '0', runs one UPDATE through the shared
' sql, cmd and con members, and reports Enabled or Disabled through
' Cls_Other_Functions.LocalizedMsgBox. Each button handler sends one text box's content as the
' @Value parameter. Values go either to VELTENIX_App_Config or VELTENIX_Config with no filter, or
' to License filtered by Frm_Main.Counter. Every handler opens con just before its command and
' closes it afterwards, so each handler expects to find con closed when it starts.
Imports System.Data.SqlClient
Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits Form

    ''' <summary>
    ''' Unlike the other toggle handlers, this one keeps the new value in the local New_Value and
    ''' copies it into Frm_Main only after the write has returned. The others assign Frm_Main inside
    ''' the If, before the database is touched.
    ''' </summary>
    Private Sub TG_Sales_Order_Auto_Add_Click(sender As Object, e As EventArgs) Handles TG_Sales_Order_Auto_Add.Click

        Dim New_Value As String
        ' The value written is the inverse of Checked as read inside the handler. If Checked reads
        ' False, the column gets '1', Result is "Enabled" and New_Value is "1". If it reads True,
        ' the column gets '0' and Result is "Disabled". Every toggle Click handler in this class
        ' uses the same mapping.
        If TG_Sales_Order_Auto_Add.Checked = False Then
            ' There is no WHERE clause, so every row of VELTENIX_App_Config gets the value. The table
            ' is handled as one shop-wide settings row.
            sql = "Update VELTENIX_App_Config Set Sales_Order_Automatic_Add='1'"
            Result = "Enabled"
            New_Value = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Sales_Order_Automatic_Add='0'"
            Result = "Disabled"
            New_Value = "0"
        End If
        ' cmd, sql and Result are shared members that each handler overwrites in turn, so none of
        ' them holds a value between clicks. con must be closed here, because SqlConnection.Open
        ' throws InvalidOperationException on a connection that is already open.
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        ' If the update throws, the connection is still closed, but the Frm_Main assignment and the
        ' message are skipped. If VELTENIX_App_Config has no rows, nothing is written, but Frm_Main
        ' is still set and the message still appears, because the row count is not checked.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The in-memory flag is stored as the string "1" or "0", the same text written to the
        ' column, so code comparing Frm_Main.Sales_Order_Automatic_Add sees the same value as the
        ' database.
        Frm_Main.Sales_Order_Automatic_Add = New_Value
        ' The message joins the column name with Result. For example, enabling gives
        ' "Sales_Order_Auto_Add Enabled !", and that whole string is passed to LocalizedMsgBox.
        Cls_Other_Functions.LocalizedMsgBox("Sales_Order_Auto_Add " & Result & " !")

    End Sub

    ''' <summary>
    ''' The toggles' Load handlers in this class have empty bodies, so loading a toggle runs none of
    ''' this class's code and does not read or set its Checked state.
    ''' </summary>
    Private Sub TG_Production_Load(sender As Object, e As EventArgs) Handles TG_Production.Load

    End Sub

    ''' <summary>
    ''' This handler sets Frm_Main.Simplify_Cash_RV_PV_Screens before the UPDATE runs. If
    ''' ExecuteNonQuery throws, the in-memory value has already changed while the table has not.
    ''' </summary>
    Private Sub TG_Simplify_Cash_RV_PV_Screens_Click(sender As Object, e As EventArgs) Handles TG_Simplify_Cash_RV_PV_Screens.Click

        If TG_Simplify_Cash_RV_PV_Screens.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Simplify_Cash_RV_PV_Screens='1'"
            Result = "Enabled"
            Frm_Main.Simplify_Cash_RV_PV_Screens = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Simplify_Cash_RV_PV_Screens='0'"
            Result = "Disabled"
            Frm_Main.Simplify_Cash_RV_PV_Screens = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Simplify_Cash_RV_PV_Screens " & Result & " !")

    End Sub

    Private Sub TG_Gold_Purchase_Load(sender As Object, e As EventArgs) Handles TG_Gold_Purchase.Load

    End Sub

    ''' <summary>
    ''' Fixed_Cost_Default is written to every row of VELTENIX_App_Config and mirrored into
    ''' Frm_Main.Fixed_Cost_Default as "1" or "0".
    ''' </summary>
    Private Sub TG_Fixed_Cost_Click(sender As Object, e As EventArgs) Handles TG_Fixed_Cost.Click

        If TG_Fixed_Cost.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Fixed_Cost_Default='1'"
            Result = "Enabled"
            Frm_Main.Fixed_Cost_Default = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Fixed_Cost_Default='0'"
            Result = "Disabled"
            Frm_Main.Fixed_Cost_Default = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Fixed_Cost_Default " & Result & " !")

    End Sub

    Private Sub TG_Polish_Load(sender As Object, e As EventArgs) Handles TG_Polish.Load

    End Sub

    Private Sub TG_Special_Order_Load(sender As Object, e As EventArgs) Handles TG_Special_Order.Load

    End Sub

    ''' <summary>
    ''' Fixed_Selling_Default has its own column, separate from Fixed_Cost_Default, and nothing here
    ''' links the two. Both can be "1" at the same time.
    ''' </summary>
    Private Sub TG_Fixed_Selling_Click(sender As Object, e As EventArgs) Handles TG_Fixed_Selling.Click

        If TG_Fixed_Selling.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Fixed_Selling_Default='1'"
            Result = "Enabled"
            Frm_Main.Fixed_Selling_Default = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Fixed_Selling_Default='0'"
            Result = "Disabled"
            Frm_Main.Fixed_Selling_Default = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Fixed_Selling_Default " & Result & " !")

    End Sub

    Private Sub TG_Dashboard_Load(sender As Object, e As EventArgs) Handles TG_Dashboard.Load

    End Sub

    ''' <summary>
    ''' This toggle switches Export_CSV in the shared table. The export directory is saved
    ''' separately by B_ExportCSV_Click into License for the current counter only.
    ''' </summary>
    Private Sub TG_Export_CSV_Click(sender As Object, e As EventArgs) Handles TG_Export_CSV.Click

        If TG_Export_CSV.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Export_CSV='1'"
            Result = "Enabled"
            Frm_Main.Export_CSV = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Export_CSV='0'"
            Result = "Disabled"
            Frm_Main.Export_CSV = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Export_CSV " & Result & " !")

    End Sub

    Private Sub TG_Wholesale_Load(sender As Object, e As EventArgs) Handles TG_Wholesale.Load

    End Sub

    ''' <summary>
    ''' Result is a shared member, so the message built here always uses the value chosen a few
    ''' lines above in this same handler, for example "Consignment Disabled !".
    ''' </summary>
    Private Sub TG_Consignment_Click(sender As Object, e As EventArgs) Handles TG_Consignment.Click

        If TG_Consignment.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Consignment='1'"
            Result = "Enabled"
            Frm_Main.Consignment = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Consignment='0'"
            Result = "Disabled"
            Frm_Main.Consignment = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Consignment " & Result & " !")

    End Sub

    Private Sub Toggle13_Load(sender As Object, e As EventArgs) Handles Toggle13.Load

    End Sub

    Private Sub TG_Repairs_Click(sender As Object, e As EventArgs) Handles TG_Repairs.Click

        ' Same inverse mapping as the other toggles: Checked reading True writes '0' to Repairs
        ' and stores "0" in Frm_Main.Repairs.
        If TG_Repairs.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repairs='1'"
            Result = "Enabled"
            Frm_Main.Repairs = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repairs='0'"
            Result = "Disabled"
            Frm_Main.Repairs = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Repairs " & Result & " !")

    End Sub

    Private Sub TG_Manufacturing_Load(sender As Object, e As EventArgs) Handles TG_Manufacturing.Load

    End Sub

    ''' <summary>
    ''' This is the only toggle handler here that writes to License instead of VELTENIX_App_Config.
    ''' Because of the counter filter, the production switch changes only the current counter's row,
    ''' and other counters keep their own Production_Module value.
    ''' </summary>
    Private Sub TG_Production_Click(sender As Object, e As EventArgs) Handles TG_Production.Click

        If TG_Production.Checked = False Then
            sql = "Update License Set Production_Module='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Production_Module = "1"
        Else
            sql = "Update License Set Production_Module='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Production_Module = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Concatenating with "" turns Frm_Main.Counter into its string form, for example 3 becomes
        ' "3". AddWithValue then sends the parameter as a string, and SQL Server compares it with
        ' the counter column.
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Production " & Result & " !")

    End Sub

    ''' <summary>
    ''' Gold_Purchase only switches the feature. The labor multiplier and additional amount saved by
    ''' B_Mult_Click and B_Add_Click are stored in their own columns whatever this flag holds.
    ''' </summary>
    Private Sub TG_Gold_Purchase_Click(sender As Object, e As EventArgs) Handles TG_Gold_Purchase.Click

        If TG_Gold_Purchase.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Gold_Purchase='1'"
            Result = "Enabled"
            Frm_Main.Gold_Purchase = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Gold_Purchase='0'"
            Result = "Disabled"
            Frm_Main.Gold_Purchase = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Gold_Purchase " & Result & " !")

    End Sub

    ''' <summary>
    ''' The Special_Order flag is table-wide, while the special order directory saved by
    ''' B_Special_Order_Click is kept per counter in License.
    ''' </summary>
    Private Sub TG_Special_Order_Click(sender As Object, e As EventArgs) Handles TG_Special_Order.Click

        If TG_Special_Order.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Special_Order='1'"
            Result = "Enabled"
            Frm_Main.Special_Order = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Special_Order='0'"
            Result = "Disabled"
            Frm_Main.Special_Order = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Special_Order " & Result & " !")

    End Sub

    ''' <summary>
    ''' Dashboard follows the same steps: pick '1' or '0', set Frm_Main.Dashboard, run the
    ''' table-wide UPDATE, then show the message.
    ''' </summary>
    Private Sub TG_Dashboard_Click(sender As Object, e As EventArgs) Handles TG_Dashboard.Click

        If TG_Dashboard.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Dashboard='1'"
            Result = "Enabled"
            Frm_Main.Dashboard = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Dashboard='0'"
            Result = "Disabled"
            Frm_Main.Dashboard = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Dashboard " & Result & " !")

    End Sub

    Private Sub TG_Export_Stock_Load(sender As Object, e As EventArgs) Handles TG_Export_Stock.Load

    End Sub

    ''' <summary>
    ''' The column is Wholesale_Transactions, while the Frm_Main member is written
    ''' WholeSale_Transactions. Visual Basic identifiers ignore case, so both spellings refer to the
    ''' same member.
    ''' </summary>
    Private Sub TG_Wholesale_Click(sender As Object, e As EventArgs) Handles TG_Wholesale.Click
        If TG_Wholesale.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Wholesale_Transactions='1'"
            Result = "Enabled"
            Frm_Main.WholeSale_Transactions = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Wholesale_Transactions='0'"
            Result = "Disabled"
            Frm_Main.WholeSale_Transactions = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Wholesale_Transactions " & Result & " !")
    End Sub

    Private Sub B_Server_Click(sender As Object, e As EventArgs) Handles B_Server.Click
        ' Settings saved to License apply only to the current counter's row. Settings saved to
        ' VELTENIX_App_Config apply to every row of that table. The multi-line literal keeps its line
        ' break and indentation inside the SQL text, and SQL Server treats them as whitespace.
        sql = "Update License 
            Set Server=@Value where counter=@Counter "
        ' Server is stored per counter, so changing it on one counter leaves the Server value of
        ' other counters' License rows as it was.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Server.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Server = T_Server.Text

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Server.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Instance is kept next to Server in the current counter's License row. Frm_Main.Instance is
    ''' assigned only after ExecuteNonQuery returns.
    ''' </summary>
    Private Sub B_Instance_Click(sender As Object, e As EventArgs) Handles B_Instance.Click
        sql = "Update License 
            Set Instance=@Value where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Instance.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Instance = T_Instance.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The extra spaces before and after "=" and at the end of the SQL text are ignored by SQL
    ''' Server. Only the counter's own row gets the new warehouse.
    ''' </summary>
    Private Sub B_Default_Warehouse_Click(sender As Object, e As EventArgs) Handles B_Default_Warehouse.Click
        sql = "Update License 
            Set Default_Warehouse=@Value where counter =@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Default_Warehouse = T_Default_Warehouse.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Sender_ID_Click(sender As Object, e As EventArgs) Handles B_Sender_ID.Click
        ' This value has no counter filter, so it is shared by every counter that reads
        ' VELTENIX_App_Config.
        sql = "Update VELTENIX_App_Config 
            Set Sender_ID=@Value  "
        ' The text box content goes to the server as a parameter value and is never pasted into
        ' the SQL text, so quotes or other SQL characters in it are stored as typed.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Sender_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Sender_ID = T_Sender_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' User_Name, like Sender_ID and Password, has no counter filter. One value is shared by all
    ''' counters, and the last save from any counter replaces it.
    ''' </summary>
    Private Sub B_User_Name_Click(sender As Object, e As EventArgs) Handles B_User_Name.Click
        sql = "Update VELTENIX_App_Config 
            Set User_Name=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_User_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.User_Name = T_User_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Password_Click(sender As Object, e As EventArgs) Handles B_Password.Click
        sql = "Update VELTENIX_App_Config 
            Set Password=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Password.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Password = T_Password.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The template text is written and mirrored as typed. This handler does not check or change
    ''' its contents.
    ''' </summary>
    Private Sub B_SMS_Sales_Click(sender As Object, e As EventArgs) Handles B_SMS_Sales.Click
        sql = "Update VELTENIX_App_Config 
            Set Send_SMS_Sales_Template=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SMS_Sales.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Send_SMS_Sales_Template = T_SMS_Sales.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Button51_Click saves the Crystal Reports directory for the current counter. The path is
    ''' stored as entered, and nothing here checks that the directory exists.
    ''' </summary>
    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        sql = "Update License 
            Set Crystal_Report_Directory=@Value where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Crystal_Reports.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Crystal_Report_Directory = T_Crystal_Reports.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Barcode_Label_Return is a per-counter value, so each counter can keep its own return label
    ''' setting in its License row.
    ''' </summary>
    Private Sub B_Update_Return_Click(sender As Object, e As EventArgs) Handles B_Update_Return.Click
        sql = "Update License 
            Set Barcode_Label_Return=@Value  where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Return.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Barcode_Label_Return = T_Return.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The polish image directory is saved per counter, and the path is stored as typed, without
    ''' checking that it exists.
    ''' </summary>
    Private Sub B_Polish_Image_Directory_Click(sender As Object, e As EventArgs) Handles B_Polish_Image_Directory.Click
        sql = "Update License 
            Set Polish_Image_Directory=@Value  where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Polish_Image.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Polish_Image_Directory = T_Polish_Image.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Polish_Label_Click(sender As Object, e As EventArgs) Handles B_Polish_Label.Click
        sql = "Update License 
            Set Polish_Label=@Value  where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Polish_Label.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Polish_Label = T_Polish_Label.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' There is no numeric check before saving. A multiplier typed as 1.5 goes to the column as the
    ''' text "1.5" and is stored in Frm_Main exactly as typed. If the column is numeric, text the
    ''' server cannot convert makes ExecuteNonQuery throw before Frm_Main is updated.
    ''' </summary>
    Private Sub B_Mult_Click(sender As Object, e As EventArgs) Handles B_Mult.Click
        sql = "Update VELTENIX_App_Config 
            Set Gold_Purchase_Labor_Multiplier=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Mult.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Gold_Purchase_Labor_Multiplier = T_Mult.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The additional labor amount follows the same rule as the multiplier: it is sent as text and
    ''' copied to Frm_Main unchanged once the UPDATE returns.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        sql = "Update VELTENIX_App_Config 
            Set Gold_Purchase_Labor_Additional=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Add.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Gold_Purchase_Labor_Additional = T_Add.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' This writes VELTENIX_Config, a different table from VELTENIX_App_Config. Its in-memory copy is
    ''' Conf_Margin_Profit.
    ''' </summary>
    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles B_Margin_Profit.Click
        ' Button56_Click is bound to B_Margin_Profit through its Handles clause, so the method
        ' name does not match the control it serves.
        sql = "Update VELTENIX_Config 
            Set Margin_Profit=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Margin_Profit.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Conf_Margin_Profit = T_Margin_Profit.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Default_Cost_Price_Stone is table-wide, so a new default stone cost applies to every counter
    ''' that reads VELTENIX_App_Config.
    ''' </summary>
    Private Sub B_Cost_Stones_Click(sender As Object, e As EventArgs) Handles B_Cost_Stones.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Cost_Price_Stone=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Cost_Stones.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Default_Cost_Price_Stone = T_Cost_Stones.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The default stock type for gold purchase orders is saved as the text in
    ''' T_Default_Stock_Type_PO_Gold, with no lookup or check against existing stock types.
    ''' </summary>
    Private Sub B_Stock_Type_Click(sender As Object, e As EventArgs) Handles B_Stock_Type.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Stock_Type_PO_Gold=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Stock_Type_PO_Gold.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Default_Stock_Type_PO_Gold = T_Default_Stock_Type_PO_Gold.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Exchange_Days is sent as text. For example, typing 7 sends "7" and stores "7" in
    ''' Frm_Main.Exchange_Days.
    ''' </summary>
    Private Sub B_Exchange_Days_Click(sender As Object, e As EventArgs) Handles B_Exchange_Days.Click
        sql = "Update VELTENIX_App_Config 
            Set Exchange_Days=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Exchange_Days.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Exchange_Days = T_Exchange_Days.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The Finally block closes con even when the UPDATE throws, so the next handler's con.Open
    ''' does not fail on an already open connection. If the UPDATE throws, the Frm_Main assignment
    ''' and the message are skipped.
    ''' </summary>
    Private Sub B_Prod_S_ID_Click(sender As Object, e As EventArgs) Handles B_Prod_S_ID.Click
        sql = "Update VELTENIX_App_Config 
            Set Production_Order_Default_S_ID=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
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
    ''' Same Try/Finally pattern as the production default: con is closed on every path, and
    ''' Frm_Main.Repair_Order_Default_S_ID is set only when the write does not throw.
    ''' </summary>
    Private Sub B_Repair_S_ID_Click(sender As Object, e As EventArgs) Handles B_Repair_S_ID.Click
        sql = "Update VELTENIX_App_Config 
            Set Repair_Order_Default_S_ID=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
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
    ''' The setting order default uses the same guarded steps as the production and repair defaults,
    ''' each in its own column.
    ''' </summary>
    Private Sub B_Settings_S_ID_Click(sender As Object, e As EventArgs) Handles B_Settings_S_ID.Click
        sql = "Update VELTENIX_App_Config 
            Set Setting_Order_Default_S_ID=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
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
    ''' Repair_Order_Highlight_Repairs_Days is stored as typed text, both in the table and in
    ''' Frm_Main.
    ''' </summary>
    Private Sub B_Highlight_Click(sender As Object, e As EventArgs) Handles B_Highlight.Click
        sql = "Update VELTENIX_App_Config 
            Set Repair_Order_Highlight_Repairs_Days=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Highlight.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Repair_Order_Highlight_Repairs_Days = T_Highlight.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The button and text box names mention a cost price, but the value is written to the
    ''' Other_Stock_Cost_Label column and to Frm_Main.Other_Stock_Cost_Label.
    ''' </summary>
    Private Sub B_Other_Stock_Cost_Price_Click(sender As Object, e As EventArgs) Handles B_Other_Stock_Cost_Price.Click
        sql = "Update VELTENIX_App_Config 
            Set Other_Stock_Cost_Label=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Other_Stock_Cost_Price.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Other_Stock_Cost_Label = T_Other_Stock_Cost_Price.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The number of repair receipt copies is saved table-wide, so every counter gets the same copy
    ''' count.
    ''' </summary>
    Private Sub B_Repair_Receipt_Copies_Click(sender As Object, e As EventArgs) Handles B_Repair_Receipt_Copies.Click
        sql = "Update VELTENIX_App_Config 
            Set Repair_Receipt_Copies=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Repair_Receipt_Copies.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Repair_Receipt_Copies = T_Repair_Receipt_Copies.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' Invoice_Layout is one shared value. Changing it here changes the layout setting seen by
    ''' every counter that reads the table.
    ''' </summary>
    Private Sub B_Invoice_Layout_Click(sender As Object, e As EventArgs) Handles B_Invoice_Layout.Click
        sql = "Update VELTENIX_App_Config 
            Set Invoice_Layout=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Invoice_Layout.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Invoice_Layout = T_Invoice_Layout.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Screen_Resolution is saved table-wide, not per counter, although it is kept in Frm_Main for
    ''' this session.
    ''' </summary>
    Private Sub B_Screen_Resolution_Click(sender As Object, e As EventArgs) Handles B_Screen_Resolution.Click
        sql = "Update VELTENIX_App_Config 
            Set Screen_Resolution=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Screen_Resolution.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Screen_Resolution = T_Screen_Resolution.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Button58_Click saves Default_Main_Screen from T_Default_Main_Screen into the shared table.
    ''' </summary>
    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        sql = "Update VELTENIX_App_Config 
            Set Default_Main_Screen=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Default_Main_Screen.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Default_Main_Screen = T_Default_Main_Screen.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' Button59_Click saves the inventory report print template name as typed, for all counters.
    ''' </summary>
    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        sql = "Update VELTENIX_App_Config 
            Set Inventory_Report_Print_Template=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Inv_Report_Print_Template.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Inventory_Report_Print_Template = T_Inv_Report_Print_Template.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' This is the per-counter export directory. The shared Export_CSV flag is switched by
    ''' TG_Export_CSV_Click.
    ''' </summary>
    Private Sub B_ExportCSV_Click(sender As Object, e As EventArgs) Handles B_ExportCSV.Click
        sql = "Update License 
            Set Export_CSV_Directory=@Value where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Export_CSV.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Export_CSV_Directory = T_Export_CSV.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' User_Directory is written only to the row whose counter matches Frm_Main.Counter in its
    ''' string form.
    ''' </summary>
    Private Sub B_User_Directory_Click(sender As Object, e As EventArgs) Handles B_User_Directory.Click
        sql = "Update License 
            Set User_Directory=@Value where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_User_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.User_Directory = T_User_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The special order directory lives in License, while the Special_Order on/off flag is in
    ''' VELTENIX_App_Config.
    ''' </summary>
    Private Sub B_Special_Order_Click(sender As Object, e As EventArgs) Handles B_Special_Order.Click
        sql = "Update License 
            Set Special_Order_Directory=@Value  where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Special_Order_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Special_Order_Directory = T_Special_Order_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Settings_Image_Directory_Click(sender As Object, e As EventArgs) Handles B_Settings_Image_Directory.Click
        ' Image and order directories stored in License belong to the current counter.
        ' Sync_Directory and Client_Image_Directory below are stored in VELTENIX_App_Config and shared
        ' by all counters.
        sql = "Update License 
            Set Settings_Image_Directory=@Value  where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Settings_Image_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Settings_Image_Directory = T_Settings_Image_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Every counter sees the same Sync_Directory value, because the UPDATE has no counter filter.
    ''' </summary>
    Private Sub B_Sync_Directory_Click(sender As Object, e As EventArgs) Handles B_Sync_Directory.Click
        sql = "Update VELTENIX_App_Config 
            Set Sync_Directory=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Sync_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Sync_Directory = T_Sync_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The client image directory goes to VELTENIX_App_Config, unlike the other image directories, which
    ''' go to License per counter.
    ''' </summary>
    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        sql = "Update VELTENIX_App_Config 
            Set Client_Image_Directory=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Client_Image_Directory.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Client_Image_Directory = T_Client_Image_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The manufacturing order directory is per counter, like the special order and settings image
    ''' directories.
    ''' </summary>
    Private Sub B_Manufacturing_Directory_Click(sender As Object, e As EventArgs) Handles B_Manufacturing_Directory.Click
        sql = "Update License 
            Set Manufacturing_Order_Directory=@Value where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Manufacturing_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Manufacturing_Order_Directory = T_Manufacturing_Directory.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Single_Tag is stored per counter as the text in T_Single_Tag.
    ''' </summary>
    Private Sub B_Single_Tag_Click(sender As Object, e As EventArgs) Handles B_Single_Tag.Click
        sql = "Update License 
            Set Single_Tag=@Value  where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Single_Tag.Text)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Single_Tag = T_Single_Tag.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Source_DB_Name is saved table-wide. Only Frm_Main.Source_DB_Name changes in memory, and this
    ''' handler keeps using the same con for its own command.
    ''' </summary>
    Private Sub B_Source_DB_Click(sender As Object, e As EventArgs) Handles B_Source_DB.Click
        sql = "Update VELTENIX_App_Config 
            Set Source_DB_Name=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Source_DB.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Main.Source_DB_Name = T_Source_DB.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

End Class
