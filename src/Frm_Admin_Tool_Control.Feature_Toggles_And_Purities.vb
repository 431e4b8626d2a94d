' Lets an administrator switch shop-wide feature flags and save fixed values, such as gold
' purchase purities, a margin default and a birthday SMS template, into the VELTENIX_Config table.
' Every Click handler puts its UPDATE text in the form's shared sql field, wraps it in the shared
' cmd on the shared con, opens that connection for the one statement and closes it in a Finally
' block, so con is closed again before the next click needs to open it. Toggle handlers derive '1'
' or '0' from the switch's Checked value, while value buttons pass text box contents as named
' parameters. Most handlers also copy the saved text into a same-named field on Frm_Main, and each
' Click handler shows a LocalizedMsgBox from Cls_Other_Functions.
Imports System.Data.SqlClient

Partial Public Class Frm_Admin_Tool_Control
    Inherits Form

    ''' <summary>
    ''' Every switch handler here follows one pattern. An unchecked switch is stored as '1' and a
    ''' checked one as '0', so Checked is read as the state before the click. The flag goes to
    ''' VELTENIX_Config and to the matching field on Frm_Main, and both hold it as the text '1' or '0',
    ''' not as a Boolean.
    ''' </summary>
    Private Sub TG_Sales_Description_With_Color_Size_Click(sender As Object, e As EventArgs) Handles TG_Sales_Description_With_Color_Size.Click
        ' msg only feeds the closing message: 'Enabled' goes with a stored '1' and 'Disabled' with
        ' a stored '0'.
        Dim msg As String
        If TG_Sales_Description_With_Color_Size.Checked = False Then
            ' The UPDATE has no WHERE clause, so every row of VELTENIX_Config takes the new value.
            sql = "Update VELTENIX_Config Set Sales_Description_With_Color_Size='1'  "
            msg = "Enabled"
            ' Frm_Main takes the new value before the UPDATE runs, so if ExecuteNonQuery throws,
            ' the exception leaves the handler with Frm_Main already changed, the table unchanged
            ' and no message shown. Every toggle handler in this file uses this same order.
            Frm_Main.Sales_Description_With_Color_Size = "1"
        Else
            sql = "Update VELTENIX_Config Set Sales_Description_With_Color_Size='0'  "
            msg = "Disabled"
            Frm_Main.Sales_Description_With_Color_Size = "0"
        End If

        ' A fresh SqlCommand replaces the form's cmd on each click; it needs no parameters because
        ' the value in its text is one of two fixed literals, never user input.
        cmd = New SqlCommand(sql, con)
        ' Open runs outside the Try, so the Finally guards only the execute. The handler relies on
        ' con being closed on entry, since an ADO.NET connection throws InvalidOperationException
        ' when opened twice; each Finally Close keeps that true for the next click.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The box appears only once ExecuteNonQuery has returned, so it follows a completed write.
        ' Trace: switch off, Checked False, '1' is stored and the text reads 'Show Color and Size
        ' with Sales Desciption is set to  Enabled !', with two spaces before the word.
        Cls_Other_Functions.LocalizedMsgBox("Show Color and Size with Sales Desciption is set to  " + msg + " !")
    End Sub

    Private Sub Toggle1_Load(sender As Object, e As EventArgs) Handles TG_Transfer_Branch_Auto_Add.Load

    End Sub

    ''' <summary>
    ''' Toggles Group_Stones_Label_Certificate_By_Type. Its confirmation text is word for word the
    ''' one used by the _Only switch further down, so the box alone does not show which of the two
    ''' flags changed.
    ''' </summary>
    Private Sub TG_Group_Stones_Label_Certificate_By_Type_Click(sender As Object, e As EventArgs) Handles TG_Group_Stones_Label_Certificate_By_Type.Click
        Dim msg As String
        If TG_Group_Stones_Label_Certificate_By_Type.Checked = False Then
            sql = "Update VELTENIX_Config Set Group_Stones_Label_Certificate_By_Type='1'  "
            msg = "Enabled"
            Frm_Main.Group_Stones_Label_Certificate_By_Type = "1"
        Else
            sql = "Update VELTENIX_Config Set Group_Stones_Label_Certificate_By_Type='0'  "
            msg = "Disabled"
            Frm_Main.Group_Stones_Label_Certificate_By_Type = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Group Stones Label By Type on Certificate and Invoice is set to  " + msg + " !")
    End Sub

    Private Sub TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers_Load(sender As Object, e As EventArgs) Handles TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Load

    End Sub

    ''' <summary>
    ''' Toggles Gems_Purchase_Price_Per_Carat_Only. Besides the Enabled or Disabled text, the
    ''' message adds a second line through vbNewLine asking for a restart; the table and Frm_Main
    ''' are still written at once, as in the other toggles.
    ''' </summary>
    Private Sub TG_Gems_Purchase_Price_Per_Carat_Only_Click(sender As Object, e As EventArgs) Handles TG_Gems_Purchase_Price_Per_Carat_Only.Click
        Dim msg As String
        If TG_Gems_Purchase_Price_Per_Carat_Only.Checked = False Then
            sql = "Update VELTENIX_Config Set Gems_Purchase_Price_Per_Carat_Only='1'  "
            msg = "Enabled"
            Frm_Main.Gems_Purchase_Price_Per_Carat_Only = "1"

        Else
            sql = "Update VELTENIX_Config Set Gems_Purchase_Price_Per_Carat_Only='0'  "
            msg = "Disabled"
            Frm_Main.Gems_Purchase_Price_Per_Carat_Only = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Gems Purchase Price Per Carat Only has been  " + msg + " !" + vbNewLine + "Restart the App to take effect")
    End Sub

    Private Sub B_RV_995_Purity_Downlift_Value_Click(sender As Object, e As EventArgs) Handles B_RV_995_Purity_Downlift_Value.Click

        ' Only an exactly empty box is refused; a space or any non-numeric text passes this test
        ' and is sent as typed, with no numeric check made here.
        If T_Client_RV_995_Purity_Downlift_Value.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
        Else
            sql = "Update VELTENIX_Config Set Client_RV_995_Purity_Downlift_Value= @Value "
            cmd = New SqlCommand(sql, con)
            ' AddWithValue types the parameter from the .NET String, so it goes as Unicode text
            ' and SQL Server converts it to the column's type when it writes.
            cmd.Parameters.AddWithValue("@Value", T_Client_RV_995_Purity_Downlift_Value.Text)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Frm_Main.Production_SLA = T_SLA_Production.Text
            Cls_Other_Functions.LocalizedMsgBox("Client RV Purity Downlift Value !, Restart All your applications to take effect")
        End If
    End Sub

    Private Sub TG_Sales_Gold_Set_Labor_Per_Gram_Load(sender As Object, e As EventArgs) Handles TG_Sales_Gold_Set_Labor_Per_Gram.Load

    End Sub

    ''' <summary>
    ''' Toggles Dynamic_Print_Layouts; like the per-carat switch, its message carries a restart
    ''' notice on a second line.
    ''' </summary>
    Private Sub TG_Dynamic_Print_Layouts_Click(sender As Object, e As EventArgs) Handles TG_Dynamic_Print_Layouts.Click
        Dim msg As String
        If TG_Dynamic_Print_Layouts.Checked = False Then
            sql = "Update VELTENIX_Config Set Dynamic_Print_Layouts='1'  "
            msg = "Enabled"
            Frm_Main.Dynamic_Print_Layouts = "1"

        Else
            sql = "Update VELTENIX_Config Set Dynamic_Print_Layouts='0'  "
            msg = "Disabled"
            Frm_Main.Dynamic_Print_Layouts = "0"

        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Dynamic Print Layouts has been  " + msg + " !" + vbNewLine + "Restart the App to take effect")
    End Sub

    Private Sub TG_Sales_Invoice_Group_By_Description_Load(sender As Object, e As EventArgs) Handles TG_Group_Sales_By_Description.Load
    End Sub

    ''' <summary>
    ''' Toggles Group_Stones_Label_Certificate_By_Type_Only, a separate column from the non-_Only
    ''' flag above; each switch writes only its own column and Frm_Main field, so the two can be on
    ''' or off independently.
    ''' </summary>
    Private Sub TG_Group_Stones_Label_Certificate_By_Type_Only_Click(sender As Object, e As EventArgs) Handles TG_Group_Stones_Label_Certificate_By_Type_Only.Click
        Dim msg As String
        If TG_Group_Stones_Label_Certificate_By_Type_Only.Checked = False Then
            sql = "Update VELTENIX_Config Set Group_Stones_Label_Certificate_By_Type_Only='1'  "
            msg = "Enabled"
            Frm_Main.Group_Stones_Label_Certificate_By_Type_Only = "1"
        Else
            sql = "Update VELTENIX_Config Set Group_Stones_Label_Certificate_By_Type_Only='0'  "
            msg = "Disabled"
            Frm_Main.Group_Stones_Label_Certificate_By_Type_Only = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Group Stones Label By Type on Certificate and Invoice is set to  " + msg + " !")
    End Sub

    Private Sub TG_Sales_Gold_Set_Labor_Per_Gram_All_Load(sender As Object, e As EventArgs) Handles TG_Sales_Gold_Set_Labor_Per_Gram_All.Load

    End Sub

    ''' <summary>
    ''' Same pattern: an unchecked switch is saved as '1'. The flag is kept as text in VELTENIX_Config
    ''' and on Frm_Main.
    ''' </summary>
    Private Sub TG_TAX_Control_At_Sales_Order_Click(sender As Object, e As EventArgs) Handles TG_TAX_Control_At_Sales_Order.Click
        Dim msg As String

        ' Trace: with the switch showing off, Checked is False here, so '1' is stored and the box
        ' says 'TAX Control At Sales Order is set to  Enabled !'.
        If TG_TAX_Control_At_Sales_Order.Checked = False Then
            sql = "Update VELTENIX_Config Set TAX_Control_At_Sales_Order='1'  "
            msg = "Enabled"
            Frm_Main.TAX_Control_At_Sales_Order = "1"
        Else
            sql = "Update VELTENIX_Config Set TAX_Control_At_Sales_Order='0'  "
            msg = "Disabled"
            Frm_Main.TAX_Control_At_Sales_Order = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("TAX Control At Sales Order is set to  " + msg + " !")
    End Sub

    Private Sub TG_Diamond_PO_Stone_Details_Cost_Control_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stone_Details_Cost_Control.Load

    End Sub

    ''' <summary>
    ''' Toggles Production_IN_OUT_Auto_Print_Slip; the column, the Frm_Main field and the control
    ''' share one name, which is the pattern to copy when adding a new switch.
    ''' </summary>
    Private Sub TG_Production_IN_OUT_Auto_Print_Slip_Click(sender As Object, e As EventArgs) Handles TG_Production_IN_OUT_Auto_Print_Slip.Click
        Dim msg As String
        If TG_Production_IN_OUT_Auto_Print_Slip.Checked = False Then
            sql = "Update VELTENIX_Config Set Production_IN_OUT_Auto_Print_Slip='1'  "
            msg = "Enabled"
            Frm_Main.Production_IN_OUT_Auto_Print_Slip = "1"
        Else
            sql = "Update VELTENIX_Config Set Production_IN_OUT_Auto_Print_Slip='0'  "
            msg = "Disabled"
            Frm_Main.Production_IN_OUT_Auto_Print_Slip = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Production IN / OUT Auto Print Slip is set to  " + msg + " !")
    End Sub

    Private Sub TG_Diamond_PO_Stone_Details_Cost_Control_Default_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stone_Details_Cost_Control_Default.Load

    End Sub

    ''' <summary>
    ''' Toggles Transfer_Branch_Auto_Add. Nothing in the handler reads the table back after the
    ''' write, so the switch and Frm_Main reflect what was sent, not a value read from the database.
    ''' </summary>
    Private Sub TG_Transfer_Branch_Auto_Add_Click(sender As Object, e As EventArgs) Handles TG_Transfer_Branch_Auto_Add.Click
        Dim msg As String
        If TG_Transfer_Branch_Auto_Add.Checked = False Then
            sql = "Update VELTENIX_Config Set Transfer_Branch_Auto_Add='1'  "
            msg = "Enabled"
            Frm_Main.Transfer_Branch_Auto_Add = "1"
        Else
            sql = "Update VELTENIX_Config Set Transfer_Branch_Auto_Add='0'  "
            msg = "Disabled"
            Frm_Main.Transfer_Branch_Auto_Add = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Transfer Branch Auto Add is set to  " + msg + " !")
    End Sub

    Private Sub Toggle1_Load_1(sender As Object, e As EventArgs) Handles TG_Group_Stones_By_Name.Load

    End Sub

    ''' <summary>
    ''' Toggles Production_IN_OUT_Enable_Transfer_Between_Suppliers, writing the column and the
    ''' Frm_Main field of that name.
    ''' </summary>
    Private Sub TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers_Click(sender As Object, e As EventArgs) Handles TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Click
        Dim msg As String
        If TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Checked = False Then
            sql = "Update VELTENIX_Config Set Production_IN_OUT_Enable_Transfer_Between_Suppliers='1'  "
            msg = "Enabled"
            Frm_Main.Production_IN_OUT_Enable_Transfer_Between_Suppliers = "1"
        Else
            sql = "Update VELTENIX_Config Set Production_IN_OUT_Enable_Transfer_Between_Suppliers='0'  "
            msg = "Disabled"
            Frm_Main.Production_IN_OUT_Enable_Transfer_Between_Suppliers = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Production IN / OUT Auto Print Slip is set to  " + msg + " !")
    End Sub

    Private Sub TG_Sell_Certified_Stones_Rap_Net_Price_Load(sender As Object, e As EventArgs) Handles TG_Sell_Certified_Stones_Rap_Net_Price.Load

    End Sub

    ''' <summary>
    ''' Toggles Sales_Gold_Set_Labor_Per_Gram, a column apart from Sales_Gold_Set_Labor_Per_Gram_All
    ''' further down; both handlers show the same message text, which names neither suffix.
    ''' </summary>
    Private Sub TG_Sales_Gold_Set_Labor_Per_Gram_Click(sender As Object, e As EventArgs) Handles TG_Sales_Gold_Set_Labor_Per_Gram.Click
        Dim msg As String
        If TG_Sales_Gold_Set_Labor_Per_Gram.Checked = False Then
            sql = "Update VELTENIX_Config Set Sales_Gold_Set_Labor_Per_Gram='1'  "
            msg = "Enabled"
            Frm_Main.Sales_Gold_Set_Labor_Per_Gram = "1"
        Else
            sql = "Update VELTENIX_Config Set Sales_Gold_Set_Labor_Per_Gram='0'  "
            msg = "Disabled"
            Frm_Main.Sales_Gold_Set_Labor_Per_Gram = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Gold Set Labor Per Gram is  " + msg + " !")
    End Sub

    Private Sub TG_Weight_Before_Production_Loss_Control_Load(sender As Object, e As EventArgs) Handles TG_Weight_Before_Production_Loss_Control.Load

    End Sub

    ''' <summary>
    ''' Though its name speaks of a sales invoice, this handler is wired through Handles to
    ''' TG_Group_Sales_By_Description and writes the Group_Sales_By_Description column and Frm_Main
    ''' field; the method name plays no part in which control triggers it.
    ''' </summary>
    Private Sub TG_Sales_Invoice_Group_By_Description_Click(sender As Object, e As EventArgs) Handles TG_Group_Sales_By_Description.Click
        Dim msg As String
        If TG_Group_Sales_By_Description.Checked = False Then
            sql = "Update VELTENIX_Config Set Group_Sales_By_Description='1'  "
            msg = "Enabled"
            Frm_Main.Group_Sales_By_Description = "1"
        Else
            sql = "Update VELTENIX_Config Set Group_Sales_By_Description='0'  "
            msg = "Disabled"
            Frm_Main.Group_Sales_By_Description = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Group Sales By Description is " + msg + " !")
    End Sub

    Private Sub TG_LAYAWAY_MANAGEMENT_Load(sender As Object, e As EventArgs) Handles TG_LAYAWAY_MANAGEMENT.Load

    End Sub

    ''' <summary>
    ''' Toggles Sales_Gold_Set_Labor_Per_Gram_All independently of the per-gram switch above;
    ''' turning one on does not touch the other's column or Frm_Main field.
    ''' </summary>
    Private Sub TG_Sales_Gold_Set_Labor_Per_Gram_All_Click(sender As Object, e As EventArgs) Handles TG_Sales_Gold_Set_Labor_Per_Gram_All.Click
        Dim msg As String
        If TG_Sales_Gold_Set_Labor_Per_Gram_All.Checked = False Then
            sql = "Update VELTENIX_Config Set Sales_Gold_Set_Labor_Per_Gram_All='1'  "
            msg = "Enabled"
            Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All = "1"
        Else
            sql = "Update VELTENIX_Config Set Sales_Gold_Set_Labor_Per_Gram_All='0'  "
            msg = "Disabled"
            Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Gold Set Labor Per Gram is  " + msg + " !")
    End Sub

    ''' <summary>
    ''' Saves five gold purchase purities, for 14K, 18K, 21K, 22K and 24K, in one statement. Unlike
    ''' the toggles, it writes the table first and only then copies the values into Frm_Main, so a
    ''' failed UPDATE leaves Frm_Main unchanged.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' All five boxes are required. Or evaluates every test without short-circuit, which makes
        ' no difference here; one empty box, say 14K blank with the rest filled, refuses the whole
        ' save and nothing is written. Text made of spaces counts as filled.
        If T_Gold_Purchase_Purity_18K.Text = "" Or T_Gold_Purchase_Purity_14K.Text = "" Or T_Gold_Purchase_Purity_21K.Text = "" Or T_Gold_Purchase_Purity_22K.Text = "" Or T_Gold_Purchase_Purity_24K.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Purity is mandatory!!")
        Else
            ' A single UPDATE sets all five columns, so the purities are never half saved: either
            ' every column takes its new text or, if the statement fails, none does.
            sql = " Update VELTENIX_Config Set 
                 Gold_Purchase_Purity_14K=@Purity14K,
                 Gold_Purchase_Purity_18K=@Purity18K,
                 Gold_Purchase_Purity_21K=@Purity21K,
                 Gold_Purchase_Purity_22K=@Purity22K,
                 Gold_Purchase_Purity_24K=@Purity24K
            "
            cmd = New SqlCommand(sql, con)
            ' Named parameters bind by name, so the order of these AddWithValue calls need not
            ' match the column order in the SQL; each carries the box text as typed, untrimmed.
            cmd.Parameters.AddWithValue("@Purity14K", T_Gold_Purchase_Purity_14K.Text)
            cmd.Parameters.AddWithValue("@Purity18K", T_Gold_Purchase_Purity_18K.Text)
            cmd.Parameters.AddWithValue("@Purity21K", T_Gold_Purchase_Purity_21K.Text)
            cmd.Parameters.AddWithValue("@Purity22K", T_Gold_Purchase_Purity_22K.Text)
            cmd.Parameters.AddWithValue("@Purity24K", T_Gold_Purchase_Purity_24K.Text)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' The message comes before the Frm_Main copies; both run only when ExecuteNonQuery
            ' returned, since an exception would skip everything after the Finally.
            Cls_Other_Functions.LocalizedMsgBox("Gold Purchase Cost Purity Updated Successfully !")
            Frm_Main.Gold_Purchase_Purity_14K = T_Gold_Purchase_Purity_14K.Text
            Frm_Main.Gold_Purchase_Purity_18K = T_Gold_Purchase_Purity_18K.Text
            Frm_Main.Gold_Purchase_Purity_21K = T_Gold_Purchase_Purity_21K.Text
            Frm_Main.Gold_Purchase_Purity_22K = T_Gold_Purchase_Purity_22K.Text
            Frm_Main.Gold_Purchase_Purity_24K = T_Gold_Purchase_Purity_24K.Text
        End If
    End Sub

    Private Sub TG_Cash_Payment_Non_Zero_Balance_Load(sender As Object, e As EventArgs) Handles TG_Cash_Payment_Non_Zero_Balance.Load

    End Sub

    ''' <summary>
    ''' Toggles Diamond_PO_Stone_Details_Cost_Control; its default counterpart below is a separate
    ''' column with its own switch.
    ''' </summary>
    Private Sub TG_Diamond_PO_Stone_Details_Cost_Control_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stone_Details_Cost_Control.Click
        Dim msg As String
        If TG_Diamond_PO_Stone_Details_Cost_Control.Checked = False Then
            sql = "Update VELTENIX_Config Set Diamond_PO_Stone_Details_Cost_Control='1'  "
            msg = "Enabled"
            Frm_Main.Diamond_PO_Stone_Details_Cost_Control = "1"
        Else
            sql = "Update VELTENIX_Config Set Diamond_PO_Stone_Details_Cost_Control='0'  "
            msg = "Disabled"
            Frm_Main.Diamond_PO_Stone_Details_Cost_Control = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Diamond PO Details Cost Control is  " + msg + " !")
    End Sub

    Private Sub TG_Sales_Discount_On_Total_Load(sender As Object, e As EventArgs) Handles TG_Sales_Discount_On_Total.Load

    End Sub

    ''' <summary>
    ''' Toggles Diamond_PO_Stone_Details_Cost_Control_Default. Changing it leaves
    ''' Diamond_PO_Stone_Details_Cost_Control as it is; the handler writes only the _Default column
    ''' and field.
    ''' </summary>
    Private Sub TG_Diamond_PO_Stone_Details_Cost_Control_Default_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stone_Details_Cost_Control_Default.Click
        Dim msg As String
        If TG_Diamond_PO_Stone_Details_Cost_Control_Default.Checked = False Then
            sql = "Update VELTENIX_Config Set Diamond_PO_Stone_Details_Cost_Control_Default='1'  "
            msg = "Enabled"
            Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default = "1"

        Else
            sql = "Update VELTENIX_Config Set Diamond_PO_Stone_Details_Cost_Control_Default='0'  "
            msg = "Disabled"
            Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Diamond PO Details Cost Control Defaul is  " + msg + " !")
    End Sub

    Private Sub TG_Push_Item_To_Website_Load(sender As Object, e As EventArgs) Handles TG_Push_Item_To_Website.Load

    End Sub

    ''' <summary>
    ''' Despite the Toggle1 name, Handles wires this to TG_Group_Stones_By_Name.Click, and it writes
    ''' the Group_Stones_By_Name column and field.
    ''' </summary>
    Private Sub Toggle1_Click(sender As Object, e As EventArgs) Handles TG_Group_Stones_By_Name.Click
        Dim msg As String
        If TG_Group_Stones_By_Name.Checked = False Then
            sql = "Update VELTENIX_Config Set Group_Stones_By_Name='1'  "
            msg = "Enabled"
            Frm_Main.Group_Stones_By_Name = "1"
        Else
            sql = "Update VELTENIX_Config Set Group_Stones_By_Name='0'  "
            msg = "Disabled"
            Frm_Main.Group_Stones_By_Name = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Group Stones By Stone Name is set to  " + msg + " !")
    End Sub

    Private Sub TG_Skip_Sales_Margin_Profit_Money_Selling_Price_Load(sender As Object, e As EventArgs) Handles TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Load

    End Sub

    ''' <summary>
    ''' Trace: if the switch shows on, Checked is True, so the Else branch stores '0' in
    ''' Sell_Certified_Stones_Rap_Net_Price and the message reads '... is set to  Disabled !'.
    ''' </summary>
    Private Sub TG_Sell_Certified_Stones_Rap_Net_Price_Click(sender As Object, e As EventArgs) Handles TG_Sell_Certified_Stones_Rap_Net_Price.Click
        Dim msg As String
        If TG_Sell_Certified_Stones_Rap_Net_Price.Checked = False Then
            sql = "Update VELTENIX_Config Set Sell_Certified_Stones_Rap_Net_Price='1'  "
            msg = "Enabled"
            Frm_Main.Sell_Certified_Stones_Rap_Net_Price = "1"
        Else
            sql = "Update VELTENIX_Config Set Sell_Certified_Stones_Rap_Net_Price='0'  "
            msg = "Disabled"
            Frm_Main.Sell_Certified_Stones_Rap_Net_Price = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Sell Certified Stones Rap Net Price is set to  " + msg + " !")
    End Sub

    Private Sub TG_Diamond_PO_Stone_Details_Auto_Add_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stone_Details_Auto_Add.Load

    End Sub

    Private Sub TG_Weight_Before_Production_Loss_Control_Click(sender As Object, e As EventArgs) Handles TG_Weight_Before_Production_Loss_Control.Click
        Dim msg As String
        If TG_Weight_Before_Production_Loss_Control.Checked = False Then
            sql = "Update VELTENIX_Config Set Weight_Before_Production_Loss_Control='1'  "
            msg = "Enabled"
            Frm_Main.Weight_Before_Production_Loss_Control = "1"
        Else
            sql = "Update VELTENIX_Config Set Weight_Before_Production_Loss_Control='0'  "
            msg = "Disabled"
            Frm_Main.Weight_Before_Production_Loss_Control = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Weight Before Production Loss Control is " + msg + " !")
    End Sub

    Private Sub TG_Apply_Grouping_On_Apprisal_Load(sender As Object, e As EventArgs) Handles TG_Apply_Grouping_On_Apprisal.Load

    End Sub

    Private Sub TG_LAYAWAY_MANAGEMENT_Click(sender As Object, e As EventArgs) Handles TG_LAYAWAY_MANAGEMENT.Click
        Dim msg As String
        If TG_LAYAWAY_MANAGEMENT.Checked = False Then
            sql = "Update VELTENIX_Config Set LAYAWAY_MANAGEMENT='1'  "
            msg = "Enabled"
            Frm_Main.LAYAWAY_MANAGEMENT = "1"
        Else
            sql = "Update VELTENIX_Config Set LAYAWAY_MANAGEMENT='0'  "
            msg = "Disabled"
            Frm_Main.LAYAWAY_MANAGEMENT = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("LAYAWAY MANAGEMENT Control is " + msg + " !")
    End Sub

    Private Sub TG_End_Day_Dashboard_Load(sender As Object, e As EventArgs) Handles TG_End_Day_Dashboard.Load

    End Sub

    ''' <summary>
    ''' Toggles Cash_Payment_Non_Zero_Balance, writing the column and Frm_Main field of that name.
    ''' </summary>
    Private Sub TG_Cash_Payment_Non_Zero_Balance_Click(sender As Object, e As EventArgs) Handles TG_Cash_Payment_Non_Zero_Balance.Click
        Dim msg As String
        If TG_Cash_Payment_Non_Zero_Balance.Checked = False Then
            sql = "Update VELTENIX_Config Set Cash_Payment_Non_Zero_Balance='1'  "
            msg = "Enabled"
            Frm_Main.Cash_Payment_Non_Zero_Balance = "1"
        Else
            sql = "Update VELTENIX_Config Set Cash_Payment_Non_Zero_Balance='0'  "
            msg = "Disabled"
            Frm_Main.Cash_Payment_Non_Zero_Balance = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Diamond PO Details Cost Control is  " + msg + " !")
    End Sub

    Private Sub TG_End_Day_Summary_Load(sender As Object, e As EventArgs) Handles TG_End_Day_Summary.Load

    End Sub

    Private Sub TG_Sales_Discount_On_Total_Click(sender As Object, e As EventArgs) Handles TG_Sales_Discount_On_Total.Click
        Dim msg As String
        If TG_Sales_Discount_On_Total.Checked = False Then
            sql = "Update VELTENIX_Config Set Sales_Discount_On_Total='1'  "
            msg = "Enabled"
            Frm_Main.Sales_Discount_On_Total = "1"
        Else
            sql = "Update VELTENIX_Config Set Sales_Discount_On_Total='0'  "
            msg = "Disabled"
            Frm_Main.Sales_Discount_On_Total = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Discount on Total Invoice is  " + msg + " !")
    End Sub

    Private Sub TG_End_Day_Sales_Report_Load(sender As Object, e As EventArgs) Handles TG_End_Day_Sales_Report.Load

    End Sub

    ''' <summary>
    ''' Toggles Push_Item_To_Website. This handler only records the flag; it sends nothing to any
    ''' website itself.
    ''' </summary>
    Private Sub TG_Push_Item_To_Website_Click(sender As Object, e As EventArgs) Handles TG_Push_Item_To_Website.Click
        Dim msg As String
        If TG_Push_Item_To_Website.Checked = False Then
            sql = "Update VELTENIX_Config Set Push_Item_To_Website='1'  "
            msg = "Enabled"
            Frm_Main.Push_Item_To_Website = "1"
        Else
            sql = "Update VELTENIX_Config Set Push_Item_To_Website='0'  "
            msg = "Disabled"
            Frm_Main.Push_Item_To_Website = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Push Items to Website Feature is  " + msg + " !")
    End Sub

    Private Sub TG_End_Day_Dates_References_Load(sender As Object, e As EventArgs) Handles TG_End_Day_Dates_References.Load

    End Sub

    ''' <summary>
    ''' Toggles Skip_Sales_Margin_Profit_Money_Selling_Price. The flag is phrased as a skip, so a
    ''' stored '1', shown as Enabled, switches the skipping on rather than the margin feature.
    ''' </summary>
    Private Sub TG_Skip_Sales_Margin_Profit_Money_Selling_Price_Click(sender As Object, e As EventArgs) Handles TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Click
        Dim msg As String
        If TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Checked = False Then
            sql = "Update VELTENIX_Config Set Skip_Sales_Margin_Profit_Money_Selling_Price='1'  "
            msg = "Enabled"
            Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "1"
        Else
            sql = "Update VELTENIX_Config Set Skip_Sales_Margin_Profit_Money_Selling_Price='0'  "
            msg = "Disabled"
            Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Skip Sales Margin Profit Money Selling Price Feature is  " + msg + " !")
    End Sub

    Private Sub TG_LookUp_Suppliers_Show_Balances_Load(sender As Object, e As EventArgs) Handles TG_LookUp_Suppliers_Show_Balances.Load
        ' Mirrors Frm_Main's text flag onto the switch when the control loads: Trim drops
        ' surrounding spaces before the compare, so ' 1 ' gives Checked True while '0', '' or any
        ' other text gives False. If the Frm_Main field is Nothing, Trim throws
        ' NullReferenceException.
        TG_LookUp_Suppliers_Show_Balances.Checked = (Frm_Main.LookUp_Suppliers_Show_Balances.Trim = "1")
    End Sub

    ''' <summary>
    ''' Toggles Diamond_PO_Stone_Details_Auto_Add, writing only that column and its Frm_Main field.
    ''' </summary>
    Private Sub TG_Diamond_PO_Stone_Details_Auto_Add_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stone_Details_Auto_Add.Click
        Dim msg As String
        If TG_Diamond_PO_Stone_Details_Auto_Add.Checked = False Then
            sql = "Update VELTENIX_Config Set Diamond_PO_Stone_Details_Auto_Add='1'  "
            msg = "Enabled"
            Frm_Main.Diamond_PO_Stone_Details_Auto_Add = "1"
        Else
            sql = "Update VELTENIX_Config Set Diamond_PO_Stone_Details_Auto_Add='0'  "
            msg = "Disabled"
            Frm_Main.Diamond_PO_Stone_Details_Auto_Add = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Diamond PO Stone Details Auto Add Feature is  " + msg + " !")
    End Sub

    Private Sub TG_Warehouse_Funds_View_Load(sender As Object, e As EventArgs) Handles TG_Warehouse_Funds_View.Load

    End Sub

    ''' <summary>
    ''' Toggles Apply_Grouping_On_Apprisal, spelled that way in the column, the Frm_Main field and
    ''' the control, so code touching this flag must use the same spelling.
    ''' </summary>
    Private Sub TG_Apply_Grouping_On_Apprisal_Click(sender As Object, e As EventArgs) Handles TG_Apply_Grouping_On_Apprisal.Click
        Dim msg As String
        If TG_Apply_Grouping_On_Apprisal.Checked = False Then
            sql = "Update VELTENIX_Config Set Apply_Grouping_On_Apprisal='1'  "
            msg = "Enabled"
            Frm_Main.Apply_Grouping_On_Apprisal = "1"
        Else
            sql = "Update VELTENIX_Config Set Apply_Grouping_On_Apprisal='0'  "
            msg = "Disabled"
            Frm_Main.Apply_Grouping_On_Apprisal = "0"
        End If

        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Apply Grouping On Apprisal Feature is  " + msg + " !")
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        sql = "Update VELTENIX_Config Set Bday_SMS_Template= @Template "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Template", T_Bday_SMS_Template.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Birthday Template Updated Successfully !")
        Frm_Main.Bday_SMS_Template = T_Bday_SMS_Template.Text
    End Sub

    ''' <summary>
    ''' Saves the Diamond PO margin profit default. An empty box shows the mandatory message and
    ''' writes nothing; other text, numeric or not, is sent as typed. As with the purities, Frm_Main
    ''' is updated only after the write and the message, and the message still asks for a restart.
    ''' </summary>
    Private Sub B_Diamond_PO_Margin_Profit_Default_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Margin_Profit_Default.Click
        If T_Diamond_PO_Margin_Profit_Default.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox(" Diamond PO_ Margin Profit Default Value is mandatory ")
        Else
            sql = "Update VELTENIX_Config Set Diamond_PO_Margin_Profit_Default=@Value  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Margin_Profit_Default.Text)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Diamond PO Margin Profit Default been Updated !" + vbNewLine + "Restart the App to take effect")
            Frm_Main.Diamond_PO_Margin_Profit_Default = T_Diamond_PO_Margin_Profit_Default.Text
        End If
    End Sub

End Class
