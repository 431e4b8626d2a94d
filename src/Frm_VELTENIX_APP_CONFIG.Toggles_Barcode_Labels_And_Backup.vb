' Saves feature switches and text settings from this configuration form to SQL Server, and copies
' each saved value into the matching field on Frm_Main. Global settings go to VELTENIX_App_Config
' with no WHERE clause. Per-counter settings go to License, filtered by Frm_Main.Counter. Each
' toggle's Click handler stores the string '1' or '0' depending on Checked. Each button copies its
' text box through a parameter. Every handler reuses the shared sql, cmd, Result and con
' variables: it opens con, runs one UPDATE and closes con in a Finally block, so con must be
' closed before any handler starts. The Load handlers have empty bodies.
Partial Public Class Frm_VELTENIX_APP_CONFIG
    Inherits Form

    Private Sub TG_Skip_Bill_Click(sender As Object, e As EventArgs) Handles TG_Skip_Bill.Click
        ' Checked is read as it stands when Click runs. A False reading stores '1' and reports
        ' Enabled, and a True reading stores '0' and reports Disabled. For example, a toggle
        ' reading False sends Skip_Bill='1' and shows "Skip_Bill Enabled !".
        If TG_Skip_Bill.Checked = False Then

            ' There is no WHERE clause, so every row of VELTENIX_App_Config gets the value. This makes
            ' the setting common to all counters, unlike the License settings below, which are
            ' filtered by Frm_Main.Counter.
            sql = "Update VELTENIX_App_Config Set Skip_Bill='1'"
            Result = "Enabled"
            ' Frm_Main is assigned before the UPDATE runs. If the command throws,
            ' Frm_Main.Skip_Bill already holds the new string while the table keeps its old value,
            ' and no message is shown.
            Frm_Main.Skip_Bill = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Skip_Bill='0'"
            Result = "Disabled"
            Frm_Main.Skip_Bill = "0"
        End If

        ' sql, cmd and Result are shared variables, not locals. Each handler overwrites them with
        ' a fresh SqlCommand, so no state from an earlier click is used.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Open sits outside the Try, so con must be closed on entry, because opening an already
        ' open SqlConnection throws. If Open fails, neither the Finally nor the message runs.
        con.Open()
        Try
            ' The number of affected rows that ExecuteNonQuery returns is discarded, so the
            ' message below appears even when no row changed.
            cmd.ExecuteNonQuery()
        Finally
            ' Closing in Finally leaves con closed for the next handler's Open even when the
            ' UPDATE throws. The exception still propagates, so the message after End Try is
            ' skipped.
            con.Close()
        End Try
        ' Result was set in the chosen branch, so the text names the new state, for example
        ' "Skip_Bill Disabled !".
        LocalizedMsgBox("Skip_Bill " & Result & " !")
    End Sub

    Private Sub TG_Print_Invoice_Click(sender As Object, e As EventArgs) Handles TG_Print_Invoice.Click
        ' This toggle writes to License, not VELTENIX_App_Config, so it changes only the row whose
        ' counter matches Frm_Main.Counter.
        If TG_Print_Invoice.Checked = False Then
            ' The line break inside this literal is only whitespace to SQL. Both branches use the
            ' same @Counter filter.
            sql = "Update License Set Print_Invoice='1'  
                    where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Print_Invoice = "1"
        Else
            sql = "Update License Set Print_Invoice='0'  where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Print_Invoice = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        ' AddWithValue infers the parameter type from the value held in Frm_Main.Counter. If no
        ' License row has that counter, zero rows change, no error is raised, and the message
        ' still reports the new state.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Print_Invoice " & Result & " !")
    End Sub


    Private Sub TG_PO_Cost_To_Supplier_Click(sender As Object, e As EventArgs) Handles TG_PO_Cost_To_Supplier.Click
        ' Like Skip_Bill, a False reading here stores '1' and a True reading stores '0'.
        If TG_PO_Cost_To_Supplier.Checked = False Then

            ' This is a global setting with no WHERE clause, like the other VELTENIX_App_Config
            ' toggles.
            sql = "Update VELTENIX_App_Config Set PO_Cost_To_Supplier='1'"
            Result = "Enabled"
            ' Frm_Main.PO_Cost_To_Supplier mirrors the column as the same one-character string "1"
            ' or "0" that the UPDATE writes.
            Frm_Main.PO_Cost_To_Supplier = "1"
        Else
            sql = "Update VELTENIX_App_Config Set PO_Cost_To_Supplier='0'"
            Result = "Disabled"
            Frm_Main.PO_Cost_To_Supplier = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("PO_Cost_To_Supplier " & Result & " !")
    End Sub

    ''' <summary>
    ''' Runs when this toggle loads but does nothing. Its setting is written only by the matching
    ''' Click handler further down.
    ''' </summary>
    Private Sub TG_Inv_Contain_Multiple_Wwarehouses_Load(sender As Object, e As EventArgs) Handles TG_Inv_Contain_Multiple_Wwarehouses.Load

    End Sub

    Private Sub TG_Repair_Auto_Supp_Gold_Calc_Click(sender As Object, e As EventArgs) Handles TG_Repair_Auto_Supp_Gold_Calc.Click

        ' A False reading stores '1' in every VELTENIX_App_Config row and sets
        ' Frm_Main.Repairs_Automatic_Supp_Gold_Calc to "1". A True reading stores '0'.
        If TG_Repair_Auto_Supp_Gold_Calc.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Repairs_Automatic_Supp_Gold_Calc='1'"
            Result = "Enabled"
            Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repairs_Automatic_Supp_Gold_Calc='0'"
            Result = "Disabled"
            Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The label repeats the column name, so the message reads
        ' "Repairs_Automatic_Supp_Gold_Calc Enabled !" or "Repairs_Automatic_Supp_Gold_Calc
        ' Disabled !".
        LocalizedMsgBox("Repairs_Automatic_Supp_Gold_Calc " & Result & " !")
    End Sub

    Private Sub TG_Load_Grid_After_Inventory_Maintenance_Load(sender As Object, e As EventArgs) Handles TG_Load_Grid_After_Inventory_Maintenance.Load

    End Sub

    Private Sub TG_Production_Multiple_Qty_Handling_Click(sender As Object, e As EventArgs) Handles TG_Production_Multiple_Qty_Handling.Click

        ' The Frm_Main field is spelled Production_Multiple_QTY_Handling while the column uses
        ' Qty. VB identifiers are case-insensitive, so both spellings refer to the same member.
        If TG_Production_Multiple_Qty_Handling.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Production_Multiple_Qty_Handling='1'"
            Result = "Enabled"
            Frm_Main.Production_Multiple_QTY_Handling = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Production_Multiple_Qty_Handling='0'"
            Result = "Disabled"
            Frm_Main.Production_Multiple_QTY_Handling = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Production_Multiple_Qty_Handling " & Result & " !")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Specs_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Specs.Load

    End Sub

    Private Sub TG_Repair_Print_Tag_Automatic_Click(sender As Object, e As EventArgs) Handles TG_Repair_Print_Tag_Automatic.Click

        ' The column and Frm_Main field are Repair_Tag_Print_Automatic, while the control is
        ' TG_Repair_Print_Tag_Automatic. The word order differs, so search by the column name when
        ' tracing this setting.
        If TG_Repair_Print_Tag_Automatic.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Repair_Tag_Print_Automatic='1'"
            Result = "Enabled"
            Frm_Main.Repair_Tag_Print_Automatic = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Repair_Tag_Print_Automatic='0'"
            Result = "Disabled"
            Frm_Main.Repair_Tag_Print_Automatic = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Repair_Tag_Print_Automatic " & Result & " !")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Stones_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Stones.Load

    End Sub

    Private Sub TG_Inventory_PO_Secondary_Currency_Click(sender As Object, e As EventArgs) Handles TG_Inventory_PO_Secondary_Currency.Click

        ' A global flag written to every row. Frm_Main.Inventory_PO_Secondary_Currency receives
        ' the same "1" or "0" before the UPDATE runs.
        If TG_Inventory_PO_Secondary_Currency.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Inventory_PO_Secondary_Currency='1'"
            Result = "Enabled"
            Frm_Main.Inventory_PO_Secondary_Currency = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_PO_Secondary_Currency='0'"
            Result = "Disabled"
            Frm_Main.Inventory_PO_Secondary_Currency = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Inventory_PO_Secondary_Currency " & Result & " !")

    End Sub

    Private Sub TG_Print_External_Click(sender As Object, e As EventArgs) Handles TG_Print_External.Click
        ' Print_External is global, written without a counter filter. A False reading stores '1'
        ' and shows "Print_External Enabled !".
        If TG_Print_External.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Print_External='1'"
            Result = "Enabled"
            Frm_Main.Print_External = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Print_External='0'"
            Result = "Disabled"
            Frm_Main.Print_External = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Print_External " & Result & " !")
    End Sub

    Private Sub TG_Print_External_Load(sender As Object, e As EventArgs) Handles TG_Print_External.Load

    End Sub

    Private Sub TG_Services_Module_Load(sender As Object, e As EventArgs) Handles TG_Services_Module.Load

    End Sub

    ''' <summary>
    ''' Bill_Repairs is global in VELTENIX_App_Config, not per counter.
    ''' </summary>
    Private Sub TG_Bill_Repairs_Click(sender As Object, e As EventArgs) Handles TG_Bill_Repairs.Click

        If TG_Bill_Repairs.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Bill_Repairs='1'"
            Result = "Enabled"
            ' Like the other toggles, Frm_Main.Bill_Repairs changes before the database does, so a
            ' failed UPDATE leaves the two out of step.
            Frm_Main.Bill_Repairs = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Bill_Repairs='0'"
            Result = "Disabled"
            Frm_Main.Bill_Repairs = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Bill_Repairs " & Result & " !")
    End Sub

    Private Sub B_SMS_Body_Production_Order_Click(sender As Object, e As EventArgs) Handles B_SMS_Body_Production_Order.Click
        ' There is no WHERE clause, so the SMS text replaces the value in every row of
        ' VELTENIX_App_Config. The line break inside the literal is only SQL whitespace.
        sql = "Update VELTENIX_App_Config 
            Set SMS_Body_Production_Order=@Value  "
        ' Only @Value is bound. There is no @Counter here, so the SMS text is shared rather than
        ' kept per counter.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The text box contents go in as a parameter, so quotes or line breaks in the SMS body are
        ' stored literally instead of becoming part of the SQL.
        cmd.Parameters.AddWithValue("@Value", T_SMS_Body_Production_Order.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Unlike the toggles, this copy into Frm_Main happens only after the UPDATE returns. A
        ' failed command therefore leaves the in-memory text unchanged.
        Frm_Main.SMS_Body_Production_Order = T_SMS_Body_Production_Order.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub


    Private Sub TG_Diamonds_Inventory_Filter_By_Ounce_Load(sender As Object, e As EventArgs) Handles TG_Diamonds_Inventory_Filter_By_Ounce.Load

    End Sub

    Private Sub TG_Inv_Contain_Multiple_Wwarehouses_Click(sender As Object, e As EventArgs) Handles TG_Inv_Contain_Multiple_Wwarehouses.Click
        ' The column and Frm_Main field are Invoice_Contain_Multiple_Warehouses, a different name
        ' from this control's. A False reading stores '1' globally.
        If TG_Inv_Contain_Multiple_Wwarehouses.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Invoice_Contain_Multiple_Warehouses='1'"
            Result = "Enabled"
            Frm_Main.Invoice_Contain_Multiple_Warehouses = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Invoice_Contain_Multiple_Warehouses='0'"
            Result = "Disabled"
            Frm_Main.Invoice_Contain_Multiple_Warehouses = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Invoice_Contain_Multiple_Warehouses " & Result & " !")
    End Sub

    Private Sub TG_RV_PV_Approval_Load(sender As Object, e As EventArgs) Handles TG_RV_PV_Approval.Load

    End Sub

    Private Sub TG_Load_Grid_After_Inventory_Maintenance_Click(sender As Object, e As EventArgs) Handles TG_Load_Grid_After_Inventory_Maintenance.Click
        ' A global flag. A False reading stores '1' and a True reading stores '0' in every
        ' VELTENIX_App_Config row.
        If TG_Load_Grid_After_Inventory_Maintenance.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Load_Grid_After_Inventory_Maintenance='1'"
            Result = "Enabled"
            Frm_Main.Load_Grid_After_Inventory_Maintenance = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Load_Grid_After_Inventory_Maintenance='0'"
            Result = "Disabled"
            Frm_Main.Load_Grid_After_Inventory_Maintenance = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Load_Grid_After_Inventory_Maintenance " & Result & " !")
    End Sub

    Private Sub TG_Inventory_Validation_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Validation.Load

    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Specs_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Specs.Click
        ' This flag is kept per counter in License. '1' or '0' goes only to the row whose counter
        ' equals Frm_Main.Counter.
        If TG_Diamond_PO_Stones_Tag_Show_Specs.Checked = False Then

            ' The literal spans two lines, and the embedded line break is ignored by SQL as
            ' whitespace.
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Specs='1' 
                where counter =@Counter"
            Result = "Enabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1"
        Else
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Specs='0' 
            where counter =@Counter"
            Result = "Disabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Binding @Counter is required because both statements name it. SQL Server rejects a query
        ' that refers to an undeclared parameter.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Diamond_PO_Stones_Tag_Show_Specs " & Result & " !")
    End Sub


    Private Sub TG_Daily_Summary_Transactions_Load(sender As Object, e As EventArgs) Handles TG_Daily_Summary_Transactions.Load

    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Stones_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Stones.Click

        ' Also kept per counter in License. Like the Specs toggle above, it filters on
        ' Frm_Main.Counter and mirrors the value into Frm_Main.
        If TG_Diamond_PO_Stones_Tag_Show_Stones.Checked = False Then

            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Stones='1' where counter =@Counter"
            Result = "Enabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1"
        Else
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Stones='0' where counter =@Counter"
            Result = "Disabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Diamond_PO_Stones_Tag_Show_Stones " & Result & " !")
    End Sub

    Private Sub TG_Inventory_Warehouses_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Warehouses.Load

    End Sub

    Private Sub tg_Diamond_PO_Gold_Tag_Prefix_Display_Click(sender As Object, e As EventArgs) Handles tg_Diamond_PO_Gold_Tag_Prefix_Display.Click

        ' Worked example: with Frm_Main.Counter holding 3 and the toggle reading False, only the
        ' License row with counter 3 gets Diamond_PO_Gold_Tag_Prefix_Display='1', and other
        ' counters keep their own values.
        If tg_Diamond_PO_Gold_Tag_Prefix_Display.Checked = False Then

            sql = "Update License Set Diamond_PO_Gold_Tag_Prefix_Display='1' where counter =@Counter"
            Result = "Enabled"
            Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display = "1"
        Else
            sql = "Update License Set Diamond_PO_Gold_Tag_Prefix_Display='0' where counter =@Counter"
            Result = "Disabled"
            Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Diamond_PO_Gold_Tag_Prefix_Display " & Result & " !")
    End Sub


    Private Sub TG_Quote_Management_Load(sender As Object, e As EventArgs) Handles TG_Quote_Management.Load

    End Sub

    Private Sub TG_Services_Module_Click(sender As Object, e As EventArgs) Handles TG_Services_Module.Click
        ' The column and Frm_Main field are Service_Module. The message label below is "Service
        ' Module" with a space, unlike the other toggles, which echo the column name.
        If TG_Services_Module.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Service_Module='1'"
            Result = "Enabled"
            Frm_Main.Service_Module = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Service_Module='0'"
            Result = "Disabled"
            Frm_Main.Service_Module = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Service Module " & Result & " !")
    End Sub

    Private Sub TG_Allow_Zero_Gold_Prduction_Load(sender As Object, e As EventArgs) Handles TG_Allow_Zero_Gold_Prduction.Load

    End Sub

    Private Sub TG_Diamonds_Inventory_Filter_By_Ounce_Click(sender As Object, e As EventArgs) Handles TG_Diamonds_Inventory_Filter_By_Ounce.Click
        ' A global flag. Frm_Main.Diamonds_Inventory_Filter_By_Ounce receives the matching "1" or
        ' "0" before the write.
        If TG_Diamonds_Inventory_Filter_By_Ounce.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Diamonds_Inventory_Filter_By_Ounce='1'"
            Result = "Enabled"
            Frm_Main.Diamonds_Inventory_Filter_By_Ounce = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Diamonds_Inventory_Filter_By_Ounce='0'"
            Result = "Disabled"
            Frm_Main.Diamonds_Inventory_Filter_By_Ounce = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Diamonds_Inventory_Filter_By_Ounce " & Result & " !")
    End Sub

    ''' <summary>
    ''' RV_PV_Approval is global in VELTENIX_App_Config, so switching it here affects every counter that
    ''' reads the table.
    ''' </summary>
    Private Sub TG_RV_PV_Approval_Click(sender As Object, e As EventArgs) Handles TG_RV_PV_Approval.Click

        If TG_RV_PV_Approval.Checked = False Then

            sql = "Update VELTENIX_App_Config Set RV_PV_Approval='1'"
            Result = "Enabled"
            ' Frm_Main.RV_PV_Approval changes only in this running instance. Other counters'
            ' in-memory copies are not updated by this code.
            Frm_Main.RV_PV_Approval = "1"
        Else
            sql = "Update VELTENIX_App_Config Set RV_PV_Approval='0'"
            Result = "Disabled"
            Frm_Main.RV_PV_Approval = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("RV_PV_Approval " & Result & " !")
    End Sub

    Private Sub B_Barcode_Label_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label.Click
        ' Barcode_Label is kept per counter. The text goes only to the License row matching
        ' Frm_Main.Counter.
        sql = "Update License 
            Set Barcode_Label=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label.Text)
        ' SqlClient binds parameters by name, so the order in which @Value and @Counter are added
        ' does not matter.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main.Barcode_Label is updated only after the UPDATE returns. If the command throws,
        ' the old label stays in memory.
        Frm_Main.Barcode_Label = T_Barcode_Label.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Label_Stone_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Stone.Click
        ' Same per-counter write as Barcode_Label, for the Barcode_Label_Stone column and
        ' Frm_Main.Barcode_Label_Stone.
        sql = "Update License 
            Set Barcode_Label_Stone=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label_Stone.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Label_Stone = T_Barcode_Label_Stone.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Label_Diamond_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Diamond.Click
        ' Same per-counter write, for Barcode_Label_Diamond, which is kept separately from
        ' Barcode_Label_Diamond2 below.
        sql = "Update License 
            Set Barcode_Label_Diamond=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label_Diamond.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Label_Diamond = T_Barcode_Label_Diamond.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Barcode_Label_Diamond2_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Diamond2.Click
        ' Barcode_Label_Diamond2 is its own License column with its own text box and its own
        ' Frm_Main field.
        sql = "Update License 
            Set Barcode_Label_Diamond2=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label_Diamond2.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Label_Diamond2 = T_Barcode_Label_Diamond2.Text
        LocalizedMsgBox("Updated Successfully!")


    End Sub

    Private Sub B_Barcode_Label_Production_Click(sender As Object, e As EventArgs) Handles B_Barcode_Label_Production.Click
        ' Per-counter label for production, stored in License.Barcode_Label_Production and
        ' mirrored after a successful write.
        sql = "Update License 
            Set Barcode_Label_Production=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Barcode_Label_Production.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Barcode_Label_Production = T_Barcode_Label_Production.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Production_Order_Directory_Click(sender As Object, e As EventArgs) Handles B_Production_Order_Directory.Click
        ' The folder text is stored exactly as typed. Nothing here checks that the path exists or
        ' how it ends.
        sql = "Update License 
            Set Production_Order_Directory=@Value where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Production_Order_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Production_Order_Directory = T_Production_Order_Directory.Text
        LocalizedMsgBox("Updated Successfully!")

    End Sub

    ''' <summary>
    ''' PO_Directory is another per-counter License folder, written and mirrored the same way as
    ''' Production_Order_Directory.
    ''' </summary>
    Private Sub B_PO_Directory_Click(sender As Object, e As EventArgs) Handles B_PO_Directory.Click
        sql = "Update License 
            Set PO_Directory=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_PO_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.PO_Directory = T_PO_Directory.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Stones_Directory is kept per counter and copied into Frm_Main.Stones_Directory only after
    ''' the UPDATE succeeds.
    ''' </summary>
    Private Sub B_Stones_Directory_Click(sender As Object, e As EventArgs) Handles B_Stones_Directory.Click
        sql = "Update License 
            Set Stones_Directory=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Stones_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Stones_Directory = T_Stones_Directory.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Monture_Directory_Click(sender As Object, e As EventArgs) Handles B_Monture_Directory.Click
        sql = "Update License 
            Set Monture_Directory=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Monture_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Monture_Directory = T_Monture_Directory.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Stock_Directory is the last of this group of per-counter folder settings, written and
    ''' mirrored in the same way.
    ''' </summary>
    Private Sub B_Stock_Directory_Click(sender As Object, e As EventArgs) Handles B_Stock_Directory.Click
        sql = "Update License 
            Set Stock_Directory=@Value where counter=@Counter  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Stock_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Stock_Directory = T_Stock_Directory.Text
        LocalizedMsgBox("Updated Successfully!")

    End Sub

    Private Sub TG_Secondary_Currency_Feature_Load(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_Feature.Load

    End Sub

    Private Sub TG_Inventory_Validation_Click(sender As Object, e As EventArgs) Handles TG_Inventory_Validation.Click

        If TG_Inventory_Validation.Checked = False Then

            ' Inventory_Validation is global in VELTENIX_App_Config, written to every row.
            sql = "Update VELTENIX_App_Config Set Inventory_Validation='1'"
            Result = "Enabled"
            ' Frm_Main.Inventory_Validation receives "1" or "0" before the UPDATE, just as in the
            ' other toggles.
            Frm_Main.Inventory_Validation = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_Validation='0'"
            Result = "Disabled"
            Frm_Main.Inventory_Validation = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Inventory_Validation " & Result & " !")
    End Sub

    Private Sub TG_Split_Charges_Load(sender As Object, e As EventArgs) Handles TG_Split_Charges.Load

    End Sub

    Private Sub TG_Daily_Summary_Transactions_Click(sender As Object, e As EventArgs) Handles TG_Daily_Summary_Transactions.Click
        ' A global flag. The message names it "Daily_Summary_Transactions" followed by Enabled or
        ' Disabled.
        If TG_Daily_Summary_Transactions.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Daily_Summary_Transactions='1'"
            Result = "Enabled"
            Frm_Main.Daily_Summary_Transactions = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Daily_Summary_Transactions='0'"
            Result = "Disabled"
            Frm_Main.Daily_Summary_Transactions = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Daily_Summary_Transactions " & Result & " !")
    End Sub

    ''' <summary>
    ''' The backup settings (LDF, MDF, Source, USB_Drive, Google_Drive) go to VELTENIX_App_Config with no
    ''' WHERE clause. They are shared by all counters, unlike the folders in License.
    ''' </summary>
    Private Sub B_LDF_Click(sender As Object, e As EventArgs) Handles B_LDF.Click
        sql = "Update VELTENIX_App_Config 
            Set LDF=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_LDF.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The Frm_Main field is Config_LDF, not LDF. MDF and Source use the same Config_ prefix,
        ' while USB_Drive and Google_Drive keep their plain names.
        Frm_Main.Config_LDF = T_LDF.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Source_Click(sender As Object, e As EventArgs) Handles B_Source.Click
        ' Writes the Source column in every VELTENIX_App_Config row and then mirrors the text into
        ' Frm_Main.Config_Source.
        sql = "Update VELTENIX_App_Config 
            Set Source=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Source.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Config_Source = T_Source.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_USB_Drive_Click(sender As Object, e As EventArgs) Handles B_USB_Drive.Click
        ' USB_Drive is a global text setting. Its Frm_Main field has no Config_ prefix.
        sql = "Update VELTENIX_App_Config 
            Set USB_Drive=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_USB_Drive.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.USB_Drive = T_USB_Drive.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_MDF_Click(sender As Object, e As EventArgs) Handles B_MDF.Click
        ' MDF pairs with LDF above. Both are written globally, and MDF is mirrored into
        ' Frm_Main.Config_MDF.
        sql = "Update VELTENIX_App_Config 
            Set MDF=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_MDF.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Config_MDF = T_MDF.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Google_Drive_Click(sender As Object, e As EventArgs) Handles B_Google_Drive.Click
        ' Google_Drive is written to every row with no counter filter and then copied into
        ' Frm_Main.Google_Drive.
        sql = "Update VELTENIX_App_Config 
            Set Google_Drive=@Value  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Google_Drive.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Google_Drive = T_Google_Drive.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub


    Private Sub TG_Repair_Auto_Supp_Gold_Calc_Load(sender As Object, e As EventArgs) Handles TG_Repair_Auto_Supp_Gold_Calc.Load

    End Sub

    ''' <summary>
    ''' Unlike the global backup settings above, Repair_Order_Directory is kept per counter in
    ''' License and filtered by Frm_Main.Counter.
    ''' </summary>
    Private Sub B_Repair_Order_Directory_Click(sender As Object, e As EventArgs) Handles B_Repair_Order_Directory.Click
        sql = "Update License 
            Set Repair_Order_Directory=@Value where counter=@Counter   "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Repair_Order_Directory.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Repair_Order_Directory = T_Repair_Order_Directory.Text
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Prefix_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Prefix.Load

    End Sub

    ''' <summary>
    ''' Inventory_Warehouses is global in VELTENIX_App_Config and separate from
    ''' Invoice_Contain_Multiple_Warehouses.
    ''' </summary>
    Private Sub TG_Inventory_Warehouses_Click(sender As Object, e As EventArgs) Handles TG_Inventory_Warehouses.Click
        If TG_Inventory_Warehouses.Checked = False Then

            sql = "Update VELTENIX_App_Config Set Inventory_Warehouses='1'"
            Result = "Enabled"
            ' Frm_Main.Inventory_Warehouses is set before the write. It receives "1" when the
            ' toggle reads False and "0" when it reads True.
            Frm_Main.Inventory_Warehouses = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Inventory_Warehouses='0'"
            Result = "Disabled"
            Frm_Main.Inventory_Warehouses = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Inventory_Warehouses " & Result & " !")
    End Sub

End Class
