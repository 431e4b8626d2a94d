' Writes feature flags and settings chosen on the configuration form to SQL Server, then copies
' each saved value into a matching field of Frm_Main so the running session uses it at once.
' Toggle Click handlers pick one of two fixed UPDATE statements from the toggle's Checked state.
' Most set a '1'/'0' text flag on every row of VELTENIX_App_Config. A few set the License row
' whose counter matches Frm_Main.Counter. Button Click handlers save a text box value through
' parameterized UPDATEs, either to License for the current counter or to every VELTENIX_App_Config
' row. Every handler reuses the shared sql, cmd, con and Result variables, opens con for its one
' statement, closes it in Finally and ends with a localized message.
Imports System.Windows.Forms.DataVisualization
Imports Newtonsoft.Json
Imports QRCoder
Imports System.Data.SqlClient

Partial Public Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every toggle handler follows one pattern. It chooses the SQL and the session value from the
    ''' toggle's Checked state, writes to the database, then reports the result. An unchecked toggle
    ''' stores '1' and a checked one stores '0', so the value written is always the opposite of
    ''' Checked as read here.
    ''' </summary>
    Private Sub TG_Auto_SMS_Click(sender As Object, e As EventArgs) Handles TG_Auto_SMS.Click
        If TG_Auto_SMS.Checked = False Then
            ' This UPDATE has no WHERE clause, so it sets the column on every row of
            ' VELTENIX_App_Config. The flag is therefore shared by every counter, not just the current
            ' one.
            sql = "Update VELTENIX_App_Config Set Send_SMS_Auto='1'"
            ' Result is a shared variable that every handler here overwrites. It holds only the
            ' word for the message and is read once, at the end of this same handler.
            Result = "Enabled"
            ' The session copy gets the same '1'/'0' text the column receives, so code reading
            ' Frm_Main sees the change without reloading the database.
            Frm_Main.Send_SMS_Auto = "1"

        Else
            ' Example: Checked reads True, so this branch sets '0' and Result becomes "Disabled",
            ' giving the message "Send_SMS_Auto Disabled !".
            sql = "Update VELTENIX_App_Config Set Send_SMS_Auto='0'"
            Result = "Disabled"
            Frm_Main.Send_SMS_Auto = "0"

        End If
        ' Both branches produce fixed literal statements, so this command takes no parameters.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' SqlConnection.Open throws if the connection is already open. Each handler therefore
        ' opens it for its single statement and closes it straight after, leaving it closed for
        ' the next handler.
        con.Open()
        ' Frm_Main.Send_SMS_Auto was set above, before this write. If ExecuteNonQuery throws, the
        ' session already holds the new value while the column keeps its old one, and the message
        ' box is skipped.
        Try
            ' The affected row count that ExecuteNonQuery returns is discarded. An empty
            ' VELTENIX_App_Config table means zero rows change, which raises no error, so the
            ' message still reports Enabled or Disabled.
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Result comes from the branch above, giving text such as "Send_SMS_Auto Enabled !".
        Cls_Other_Functions.LocalizedMsgBox("Send_SMS_Auto " & Result & " !")

    End Sub

    ''' <summary>
    ''' This Load handler has no body, so loading TG_Print_Receipt runs nothing from here.
    ''' </summary>
    Private Sub TG_Print_Receipt_Load(sender As Object, e As EventArgs) Handles TG_Print_Receipt.Load
    End Sub
    ''' <summary>
    ''' Automatic email is a shared flag in VELTENIX_App_Config, written the same way as automatic SMS.
    ''' </summary>
    Private Sub TG_Email_Auto_Click(sender As Object, e As EventArgs) Handles TG_Email_Auto.Click
        ' Same choice as the SMS toggle: a Checked of False writes '1' to Send_Email_Auto, and
        ' True writes '0'.
        If TG_Email_Auto.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Send_Email_Auto='1'"
            Result = "Enabled"
            Frm_Main.Send_Email_Auto = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Send_Email_Auto='0'"
            Result = "Disabled"
            Frm_Main.Send_Email_Auto = "0"

        End If
        ' A new SqlCommand is built on every click, so this parameterless statement never carries
        ' the @Counter parameter that the License handlers add to their own commands.
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Example: Checked reads True, the Else branch runs, and the message becomes
        ' "Send_Email_Auto Disabled !".
        Cls_Other_Functions.LocalizedMsgBox("Send_Email_Auto " & Result & " !")

    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this empty handler to
    ''' TG_Repair_Service_Enabled.Load. Renaming the method would not change which event it serves.
    ''' </summary>
    Private Sub Toggle7_Load(sender As Object, e As EventArgs) Handles TG_Repair_Service_Enabled.Load

    End Sub

    ''' <summary>
    ''' Barcode_Exchange is stored as '1'/'0' text, like the other VELTENIX_App_Config flags.
    ''' </summary>
    Private Sub TG_Exchange_Click(sender As Object, e As EventArgs) Handles TG_Exchange.Click
        ' Example: Checked reads False, so Barcode_Exchange becomes '1' in every row and in
        ' Frm_Main, and the message reads "Barcode_Exchange Enabled !".
        If TG_Exchange.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Barcode_Exchange='1'"
            Result = "Enabled"
            Frm_Main.Barcode_Exchange = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Barcode_Exchange='0'"
            Result = "Disabled"
            Frm_Main.Barcode_Exchange = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Barcode_Exchange " & Result & " !")

    End Sub
    Private Sub TG_Repair_Serial_Mandatory_Load(sender As Object, e As EventArgs) Handles TG_Repair_Serial_Mandatory.Load
    End Sub

    ''' <summary>
    ''' Client995 is a table-wide flag like the SMS and email ones. Its UPDATE has no WHERE, so
    ''' every counter sharing this database sees the change.
    ''' </summary>
    Private Sub TG_Client995_Click(sender As Object, e As EventArgs) Handles TG_Client995.Click
        If TG_Client995.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Client995='1'"
            Result = "Enabled"
            Frm_Main.Client995 = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Client995='0'"
            Result = "Disabled"
            Frm_Main.Client995 = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message label "Client 995" contains a space, but the column is Client995. Only the
        ' UPDATE text decides which column changes.
        Cls_Other_Functions.LocalizedMsgBox("Client 995 " & Result & " !")

    End Sub
    ''' <summary>
    ''' Empty handler bound to TG_Print_Payment_Voucher.Load. That toggle's write happens in
    ''' TG_Print_Payment_Voucher_Click.
    ''' </summary>
    Private Sub TG_Print_Payment_Voucher_Load(sender As Object, e As EventArgs) Handles TG_Print_Payment_Voucher.Load

    End Sub

    ''' <summary>
    ''' Writes Existing_Barcode_Button to every VELTENIX_App_Config row and mirrors the same '1'/'0'
    ''' text in Frm_Main.Existing_Barcode_Button.
    ''' </summary>
    Private Sub TG_Exsting_Barcode_Click(sender As Object, e As EventArgs) Handles TG_Exsting_Barcode.Click
        If TG_Exsting_Barcode.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Existing_Barcode_Button='1'"
            Result = "Enabled"
            Frm_Main.Existing_Barcode_Button = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Existing_Barcode_Button='0'"
            Result = "Disabled"
            Frm_Main.Existing_Barcode_Button = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message names the column, Existing_Barcode_Button, rather than the toggle control.
        Cls_Other_Functions.LocalizedMsgBox("Existing_Barcode_Button " & Result & " !")

    End Sub

    Private Sub TG_Print_Old_Tags_Load(sender As Object, e As EventArgs) Handles TG_Print_Old_Tags.Load
    End Sub
    ''' <summary>
    ''' The Handles clause wires this method to TG_Print_Certificate.Click. The toggle it reads and
    ''' the column it writes both use the name Print_Certificate.
    ''' </summary>
    Private Sub Toggle3_Click(sender As Object, e As EventArgs) Handles TG_Print_Certificate.Click
        If TG_Print_Certificate.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Print_Certificate='1'"
            Result = "Enabled"
            Frm_Main.Print_Certificate = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Print_Certificate='0'"
            Result = "Disabled"
            Frm_Main.Print_Certificate = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Example: a Checked of True gives sql ending in Print_Certificate='0', Result "Disabled"
        ' and the message "Print_Certificate Disabled !".
        Cls_Other_Functions.LocalizedMsgBox("Print_Certificate " & Result & " !")
    End Sub

    ''' <summary>
    ''' Bound to TG_Client_PV.Load through Handles, whatever its name says, and it has no body.
    ''' </summary>
    Private Sub Toggle12_Load(sender As Object, e As EventArgs) Handles TG_Client_PV.Load

    End Sub

    ''' <summary>
    ''' End_Day_SMS is stored table-wide in VELTENIX_App_Config and mirrored to
    ''' Frm_Main.End_Day_SMS, using the same inverted mapping as the other flags.
    ''' </summary>
    Private Sub TG_End_Day_SMS_Click(sender As Object, e As EventArgs) Handles TG_End_Day_SMS.Click
        If TG_End_Day_SMS.Checked = False Then
            sql = "Update VELTENIX_App_Config Set End_Day_SMS='1'"
            Result = "Enabled"
            Frm_Main.End_Day_SMS = "1"

        Else
            sql = "Update VELTENIX_App_Config Set End_Day_SMS='0'"
            Result = "Disabled"
            Frm_Main.End_Day_SMS = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("End_Day_SMS " & Result & " !")

    End Sub
    ''' <summary>
    ''' Empty Load handler for TG_Discount_Sales_Enabled. The write happens in its Click handler.
    ''' </summary>
    Private Sub TG_Discount_Sales_Enabled_Load(sender As Object, e As EventArgs) Handles TG_Discount_Sales_Enabled.Load
    End Sub
    ''' <summary>
    ''' Receipt printing follows the toggle pattern, but its flag lives in License rather than
    ''' VELTENIX_App_Config.
    ''' </summary>
    Private Sub TG_Print_Receipt_Click(sender As Object, e As EventArgs) Handles TG_Print_Receipt.Click
        ' Both branches use the same @Counter placeholder, so one AddWithValue call after the If
        ' serves either statement.
        If TG_Print_Receipt.Checked = False Then
            ' The WHERE on counter limits this write to the current counter's License row. Other
            ' counters keep their own setting.
            sql = "Update License Set Print_Receipt_Voucher='1' where counter =@Counter "
            Result = "Enabled"
            Frm_Main.Print_Receipt_Voucher = "1"

        Else
            ' Example: Checked reads True and Counter is "2", so only License rows with counter 2
            ' get Print_Receipt_Voucher='0', and the message is "Print_Receipt_Voucher Disabled
            ' !".
            sql = "Update License Set Print_Receipt_Voucher='0' where counter =@Counter"
            Result = "Disabled"
            Frm_Main.Print_Receipt_Voucher = "0"

        End If
        ' The parameter must be added after the command is created and before ExecuteNonQuery.
        ' Otherwise SQL Server rejects the statement because @Counter is undeclared.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Concatenating with "" turns a Nothing counter into an empty string, so the parameter
        ' always carries a string rather than Nothing.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        ' If no License row has a counter equal to Frm_Main.Counter, including the empty-string
        ' case, the UPDATE changes nothing and raises no error. Frm_Main.Print_Receipt_Voucher has
        ' already been set by then.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Print_Receipt_Voucher " & Result & " !")

    End Sub

    ''' <summary>
    ''' Empty handler bound to TG_Order_Return_Lookup_Visible.Load.
    ''' </summary>
    Private Sub TG_Order_Return_Lookup_Visible_Load(sender As Object, e As EventArgs) Handles TG_Order_Return_Lookup_Visible.Load
    End Sub
    ''' <summary>
    ''' Repair_Service_Enabled is written to every VELTENIX_App_Config row. The session field of the
    ''' same name changes before the write runs.
    ''' </summary>
    Private Sub TG_Repair_Service_Enabled_Click(sender As Object, e As EventArgs) Handles TG_Repair_Service_Enabled.Click
        If TG_Repair_Service_Enabled.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repair_Service_Enabled='1'"
            Result = "Enabled"
            Frm_Main.Repair_Service_Enabled = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Repair_Service_Enabled='0'"
            Result = "Disabled"
            Frm_Main.Repair_Service_Enabled = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Repair_Service_Enabled " & Result & " !")

    End Sub
    Private Sub TG_Print_All_Data_In_The_Grid_Load(sender As Object, e As EventArgs) Handles TG_Print_All_Data_In_The_Grid.Load
    End Sub
    ''' <summary>
    ''' Repair_Serial_Mandatory uses the shared-table pattern: a fixed statement with no parameters,
    ''' the session field set first, then the UPDATE and the message.
    ''' </summary>
    Private Sub TG_Repair_Serial_Mandatory_Click(sender As Object, e As EventArgs) Handles TG_Repair_Serial_Mandatory.Click
        If TG_Repair_Serial_Mandatory.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Repair_Serial_Mandatory='1'"
            Result = "Enabled"
            Frm_Main.Repair_Serial_Mandatory = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Repair_Serial_Mandatory='0'"
            Result = "Disabled"
            Frm_Main.Repair_Serial_Mandatory = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Repair_Serial_Mandatory " & Result & " !")

    End Sub

    Private Sub TG_Sales_Order_Auto_Add_Load(sender As Object, e As EventArgs) Handles TG_Sales_Order_Auto_Add.Load
    End Sub
    ''' <summary>
    ''' Stores Print_Payment_Voucher on the License row for Frm_Main.Counter, so each counter keeps
    ''' its own voucher-printing setting apart from the others.
    ''' </summary>
    Private Sub TG_Print_Payment_Voucher_Click(sender As Object, e As EventArgs) Handles TG_Print_Payment_Voucher.Click
        If TG_Print_Payment_Voucher.Checked = False Then
            ' Payment voucher printing is stored per counter in License, the same way as receipt
            ' printing.
            sql = "Update License Set Print_Payment_Voucher='1' where counter =@Counter"
            Result = "Enabled"
            Frm_Main.Print_Payment_Voucher = "1"

        Else
            sql = "Update License Set Print_Payment_Voucher='0' where counter =@Counter"
            Result = "Disabled"
            Frm_Main.Print_Payment_Voucher = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        ' AddWithValue takes its type from the String value, so @Counter is sent as text and SQL
        ' Server compares it with the counter column.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Print_Payment_Voucher " & Result & " !")

    End Sub

    Private Sub TG_Simplify_Cash_RV_PV_Screens_Load(sender As Object, e As EventArgs) Handles TG_Simplify_Cash_RV_PV_Screens.Load
    End Sub

    ''' <summary>
    ''' Print_Old_Tags is a shared flag. Example: Checked reads False, so every row gets '1' and the
    ''' message is "Print_Old_Tags Enabled !".
    ''' </summary>
    Private Sub TG_Print_Old_Tags_Click(sender As Object, e As EventArgs) Handles TG_Print_Old_Tags.Click
        If TG_Print_Old_Tags.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Print_Old_Tags='1'"
            Result = "Enabled"
            Frm_Main.Print_Old_Tags = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Print_Old_Tags='0'"
            Result = "Disabled"
            Frm_Main.Print_Old_Tags = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Print_Old_Tags " & Result & " !")
    End Sub
    Private Sub TG_Fixed_Cost_Load(sender As Object, e As EventArgs) Handles TG_Fixed_Cost.Load
    End Sub
    ''' <summary>
    ''' Handles TG_Client_PV.Click under a numbered name. It writes Client_PV to every
    ''' VELTENIX_App_Config row and to Frm_Main.Client_PV.
    ''' </summary>
    Private Sub Toggle12_Click(sender As Object, e As EventArgs) Handles TG_Client_PV.Click
        If TG_Client_PV.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Client_PV='1'"
            Result = "Enabled"
            Frm_Main.Client_PV = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Client_PV='0'"
            Result = "Disabled"
            Frm_Main.Client_PV = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Client_PV " & Result & " !")
    End Sub
    Private Sub TG_Fixed_Selling_Load(sender As Object, e As EventArgs) Handles TG_Fixed_Selling.Load
    End Sub

    ''' <summary>
    ''' The column and the Frm_Main field are both named Set_Discount_Sales_Enabled, while the
    ''' message at the end drops the Set_ prefix.
    ''' </summary>
    Private Sub TG_Discount_Sales_Enabled_Click(sender As Object, e As EventArgs) Handles TG_Discount_Sales_Enabled.Click
        If TG_Discount_Sales_Enabled.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Set_Discount_Sales_Enabled='1'"
            Result = "Enabled"
            Frm_Main.Set_Discount_Sales_Enabled = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Set_Discount_Sales_Enabled='0'"
            Result = "Disabled"
            Frm_Main.Set_Discount_Sales_Enabled = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Discount_Sales_Enabled " & Result & " !")

    End Sub
    Private Sub TG_Export_CSV_Load(sender As Object, e As EventArgs) Handles TG_Export_CSV.Load
    End Sub
    ''' <summary>
    ''' The toggle name ends in _Visible, but the column and session field written are
    ''' Order_Return_Lookup_Keep_Visible.
    ''' </summary>
    Private Sub TG_Order_Return_Lookup_Visible_Click(sender As Object, e As EventArgs) Handles TG_Order_Return_Lookup_Visible.Click
        If TG_Order_Return_Lookup_Visible.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Order_Return_Lookup_Keep_Visible='1'"
            Result = "Enabled"
            Frm_Main.Order_Return_Lookup_Keep_Visible = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Order_Return_Lookup_Keep_Visible='0'"
            Result = "Disabled"
            Frm_Main.Order_Return_Lookup_Keep_Visible = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Order_Return_Lookup_Keep_Visible " & Result & " !")

    End Sub
    ''' <summary>
    ''' Toggle2_Load is bound through Handles to TG_Consignment.Load and has no body.
    ''' </summary>
    Private Sub Toggle2_Load(sender As Object, e As EventArgs) Handles TG_Consignment.Load
    End Sub
    ''' <summary>
    ''' This toggle writes Print_All_Items_In_The_Grid. The word Data appears only in the control
    ''' and method names.
    ''' </summary>
    Private Sub TG_Print_All_Data_In_The_Grid_Click(sender As Object, e As EventArgs) Handles TG_Print_All_Data_In_The_Grid.Click
        If TG_Print_All_Data_In_The_Grid.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Print_All_Items_In_The_Grid='1'"
            Result = "Enabled"
            Frm_Main.Print_All_Items_In_The_Grid = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Print_All_Items_In_The_Grid='0'"
            Result = "Disabled"
            Frm_Main.Print_All_Items_In_The_Grid = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Print_All_Items_In_The_Grid " & Result & " !")
    End Sub
    Private Sub TG_Repairs_Load(sender As Object, e As EventArgs) Handles TG_Repairs.Load
    End Sub
    Private Sub TG_Sales_Order_Auto_Add_Click(sender As Object, e As EventArgs) Handles TG_Sales_Order_Auto_Add.Click
        If TG_Sales_Order_Auto_Add.Checked = False Then
            ' Sales_Order_Automatic_Add is both the column and the Frm_Main field, and both get
            ' the same '1'/'0' text.
            sql = "Update VELTENIX_App_Config Set Sales_Order_Automatic_Add='1'"
            Result = "Enabled"
            Frm_Main.Sales_Order_Automatic_Add = "1"

        Else
            sql = "Update VELTENIX_App_Config Set Sales_Order_Automatic_Add='0'"
            Result = "Disabled"
            Frm_Main.Sales_Order_Automatic_Add = "0"

        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message label Sales_Order_Auto_Add differs from the column name
        ' Sales_Order_Automatic_Add.
        Cls_Other_Functions.LocalizedMsgBox("Sales_Order_Auto_Add " & Result & " !")
    End Sub
    Private Sub TG_Production_Load(sender As Object, e As EventArgs) Handles TG_Production.Load
    End Sub
    ''' <summary>
    ''' Simplify_Cash_RV_PV_Screens is shared through VELTENIX_App_Config. The toggle, column,
    ''' session field and message all use this one name.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Simplify_Cash_RV_PV_Screens " & Result & " !")
    End Sub
    Private Sub TG_Gold_Purchase_Load(sender As Object, e As EventArgs) Handles TG_Gold_Purchase.Load
    End Sub
    ''' <summary>
    ''' TG_Fixed_Cost writes Fixed_Cost_Default, a shared flag. The message uses the column name
    ''' rather than the toggle name.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Fixed_Cost_Default " & Result & " !")
    End Sub

    Private Sub TG_Polish_Load(sender As Object, e As EventArgs) Handles TG_Polish.Load
    End Sub

    Private Sub TG_Special_Order_Load(sender As Object, e As EventArgs) Handles TG_Special_Order.Load
    End Sub

    ''' <summary>
    ''' Same pattern as Fixed_Cost_Default, here for the Fixed_Selling_Default column and its
    ''' Frm_Main copy.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Fixed_Selling_Default " & Result & " !")
    End Sub

    Private Sub TG_Dashboard_Load(sender As Object, e As EventArgs) Handles TG_Dashboard.Load
    End Sub

    ''' <summary>
    ''' Export_CSV is a table-wide flag. Example: a Checked of True writes '0' and shows "Export_CSV
    ''' Disabled !".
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export_CSV " & Result & " !")
    End Sub

    Private Sub TG_Wholesale_Load(sender As Object, e As EventArgs) Handles TG_Wholesale.Load
    End Sub

    ''' <summary>
    ''' Consignment is written to every VELTENIX_App_Config row and mirrored to Frm_Main.Consignment
    ''' before the database call.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Consignment " & Result & " !")
    End Sub

    ''' <summary>
    ''' Empty handler bound to Toggle13.Load.
    ''' </summary>
    Private Sub Toggle13_Load(sender As Object, e As EventArgs) Handles Toggle13.Load
    End Sub

    ''' <summary>
    ''' Repairs is a shared module flag. Compare TG_Production_Click, which scopes its module flag
    ''' to one counter in License.
    ''' </summary>
    Private Sub TG_Repairs_Click(sender As Object, e As EventArgs) Handles TG_Repairs.Click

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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Repairs " & Result & " !")
    End Sub

    Private Sub TG_Manufacturing_Load(sender As Object, e As EventArgs) Handles TG_Manufacturing.Load
    End Sub

    Private Sub TG_Production_Click(sender As Object, e As EventArgs) Handles TG_Production.Click
        If TG_Production.Checked = False Then
            ' The Production module flag is kept per counter in License. The other module toggles
            ' here, such as Repairs, Gold_Purchase and Dashboard, are shared through
            ' VELTENIX_App_Config.
            sql = "Update License Set Production_Module='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Production_Module = "1"
        Else
            ' Example: with Checked reading True, the License row for the current counter gets
            ' Production_Module='0', while VELTENIX_App_Config is left untouched.
            sql = "Update License Set Production_Module='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Production_Module = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        ' This is the same Nothing-to-empty-string conversion used for the counter elsewhere, so
        ' @Counter always has a string value.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message says Production, while the column and Frm_Main field are both
        ' Production_Module.
        Cls_Other_Functions.LocalizedMsgBox("Production " & Result & " !")
    End Sub

    ''' <summary>
    ''' Gold_Purchase is written table-wide. Example: Checked reads False, so every row gets '1' and
    ''' the message is "Gold_Purchase Enabled !".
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Gold_Purchase " & Result & " !")

    End Sub

    ''' <summary>
    ''' Special_Order follows the shared-table pattern: one fixed UPDATE with no WHERE clause, with
    ''' Frm_Main.Special_Order set before the write.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Special_Order " & Result & " !")

    End Sub


    ''' <summary>
    ''' Dashboard is a shared flag in VELTENIX_App_Config, and its Frm_Main copy changes before the
    ''' UPDATE runs.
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
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Dashboard " & Result & " !")

    End Sub

    ''' <summary>
    ''' Empty handler bound to TG_Export_Stock.Load.
    ''' </summary>
    Private Sub TG_Export_Stock_Load(sender As Object, e As EventArgs) Handles TG_Export_Stock.Load
    End Sub

    ''' <summary>
    ''' The toggle writes Wholesale_Transactions, and the message uses that column name too.
    ''' </summary>
    Private Sub TG_Wholesale_Click(sender As Object, e As EventArgs) Handles TG_Wholesale.Click

        If TG_Wholesale.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Wholesale_Transactions='1'"
            Result = "Enabled"
            ' The session field is spelled WholeSale_Transactions, while the column is
            ' Wholesale_Transactions.
            Frm_Main.WholeSale_Transactions = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Wholesale_Transactions='0'"
            Result = "Disabled"
            Frm_Main.WholeSale_Transactions = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Wholesale_Transactions " & Result & " !")

    End Sub


    ''' <summary>
    ''' Saves the server name for the current counter only. The text box value is stored exactly as
    ''' typed, and nothing here checks it, so an empty box writes an empty string.
    ''' </summary>
    Private Sub B_Server_Click(sender As Object, e As EventArgs) Handles B_Server.Click

        ' The line break inside this literal becomes part of the SQL text. SQL Server treats it as
        ' whitespace, so the statement runs as if it were on one line.
        sql = "Update License 
            Set Server=@Server where counter=@Counter "
        ' The command binds @Server to the typed text and @Counter to the current counter, so only
        ' the License row for this counter is updated.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Because the text is sent as a parameter, quotes or other characters in the server name
        ' are stored as data and cannot change the SQL.
        cmd.Parameters.AddWithValue("@Server", T_Server.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main.Server is assigned only after the first ExecuteNonQuery returns. If that call
        ' throws, the session keeps its previous value.
        Frm_Main.Server = T_Server.Text
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Server", T_Server.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' This message appears only if both ExecuteNonQuery calls above return. An exception from
        ' either one leaves the handler first.
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' Instance and the other License text fields below are all scoped by counter. Each one is
    ''' copied to Frm_Main only after its UPDATE returns, so a failed write leaves the session
    ''' unchanged.
    ''' </summary>
    Private Sub B_Instance_Click(sender As Object, e As EventArgs) Handles B_Instance.Click

        ' Instance is stored on the License row whose counter equals Frm_Main.Counter. If no row
        ' matches, nothing is written, but Frm_Main.Instance is still updated below.
        sql = "Update License 
            Set Instance=@Instance where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Instance", T_Instance.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Instance = T_Instance.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' The default warehouse is stored per counter as free text, so two counters can hold different
    ''' defaults.
    ''' </summary>
    Private Sub B_Default_Warehouse_Click(sender As Object, e As EventArgs) Handles B_Default_Warehouse.Click

        ' Like the other License saves, a Counter that matches no row writes nothing, while the
        ' Frm_Main update and the success message still follow.
        sql = "Update License 
            Set Default_Warehouse=@Default_Warehouse where counter =@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The typed warehouse text is stored without checking that such a warehouse exists.
        cmd.Parameters.AddWithValue("@Default_Warehouse", T_Default_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Default_Warehouse = T_Default_Warehouse.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' Sender_ID, User_Name, Password and the SMS sales template live in VELTENIX_App_Config without a
    ''' WHERE clause. One save therefore applies to every row, and so to every counter.
    ''' </summary>
    Private Sub B_Sender_ID_Click(sender As Object, e As EventArgs) Handles B_Sender_ID.Click

        sql = "Update VELTENIX_App_Config 
            Set Sender_ID=@Sender_ID  "
        ' The statement has one placeholder, so one parameter is bound. The typed text goes in
        ' unchanged, including an empty string.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Sender_ID", T_Sender_ID.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The session value changes only once the database write has returned without an
        ' exception.
        Frm_Main.Sender_ID = T_Sender_ID.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' Saves the typed User_Name to every VELTENIX_App_Config row, then copies it to
    ''' Frm_Main.User_Name once the write has returned.
    ''' </summary>
    Private Sub B_User_Name_Click(sender As Object, e As EventArgs) Handles B_User_Name.Click

        sql = "Update VELTENIX_App_Config 
            Set User_Name=@User_Name  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@User_Name", T_User_Name.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.User_Name = T_User_Name.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' The Password text is written as typed to every VELTENIX_App_Config row and copied to
    ''' Frm_Main.Password after the write returns.
    ''' </summary>
    Private Sub B_Password_Click(sender As Object, e As EventArgs) Handles B_Password.Click

        sql = "Update VELTENIX_App_Config 
            Set Password=@Password  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Password", T_Password.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Password = T_Password.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' The template text is saved exactly as typed. Nothing here validates it or trims it.
    ''' </summary>
    Private Sub B_SMS_Sales_Click(sender As Object, e As EventArgs) Handles B_SMS_Sales.Click

        ' The template travels as a parameter, so quotes or line breaks in it are stored as text
        ' rather than read as SQL.
        sql = "Update VELTENIX_App_Config 
            Set Send_SMS_Sales_Template=@Send_SMS_Sales_Template  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Send_SMS_Sales_Template", T_SMS_Sales.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main.Send_SMS_Sales_Template gets the same untrimmed text, so the template in use
        ' matches what was stored.
        Frm_Main.Send_SMS_Sales_Template = T_SMS_Sales.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' Stores the report directory for this counter only. The path is saved as text and is not
    ''' checked for existence here.
    ''' </summary>
    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click

        ' Crystal_Report_Directory is scoped by counter, so the same database can hold a different
        ' report path for each counter.
        sql = "Update License 
            Set Crystal_Report_Directory=@Crystal_Report_Directory where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Crystal_Report_Directory", T_Crystal_Reports.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Code that reads Crystal_Report_Directory from Frm_Main picks up the new path straight
        ' away, without a restart.
        Frm_Main.Crystal_Report_Directory = T_Crystal_Reports.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' The return barcode label is a per-counter License value, saved as typed and then copied to
    ''' the session.
    ''' </summary>
    Private Sub B_Update_Return_Click(sender As Object, e As EventArgs) Handles B_Update_Return.Click

        sql = "Update License 
            Set Barcode_Label_Return=@Barcode_Label_Return  where counter=@Counter "
        ' @Barcode_Label_Return receives the typed text, and @Counter selects this counter's
        ' License row.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode_Label_Return", T_Return.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main.Barcode_Label_Return takes the same text that was written, so the session and
        ' the database row agree after a successful save.
        Frm_Main.Barcode_Label_Return = T_Return.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' The polish image path is per counter. Saving an empty box stores an empty string in both
    ''' License and Frm_Main.
    ''' </summary>
    Private Sub B_Polish_Image_Directory_Click(sender As Object, e As EventArgs) Handles B_Polish_Image_Directory.Click

        ' Same counter-scoped pattern: bind the typed path and the counter, run the UPDATE with
        ' con open only for that call, then copy the path to Frm_Main.
        sql = "Update License 
            Set Polish_Image_Directory=@Polish_Image_Directory  where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Polish_Image_Directory", T_Polish_Image.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Polish_Image_Directory = T_Polish_Image.Text
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub
End Class
