' A Windows form that sends stock of one inventory item back to a supplier and records it against
' that supplier's dollar and gram balances. On load it connects and fills the warehouse list. A
' barcode is then retrieved with the Enter key or the retrieve button, and Check_Item_Details
' fills the fields and proposes costs. Either save button validates the inputs, then calls
' Save_Transfer, which runs four statements in order: lower the inventory quantity, write an audit
' row, rewrite the supplier balances, and add a statement line. Stock_Id links retrieval to
' saving, because an empty Stock_Id blocks every save.
Imports System.Data.SqlClient
Imports DPFP
Public Class Frm_Operations_Transfer_Inventory_To_Supplier
    Dim sql As String
    Dim Rest_API As String
    ''' <summary>
    ''' One connection is shared by every query in the form; each step opens it just before it runs
    ''' and closes it right after.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' S_ID picks the Suppliers row whose balances Save_Transfer rewrites, and both save buttons
    ''' refuse to run while it is empty.
    ''' </summary>
    Public Balance_Before_Gold, Receiver, I_ID, C_ID, CT_ID, S_ID, Weight_Diamond_A, Weight_Diamond_b, Weight_OS As String, Quality_Diamond As String, Type_Stone As String, Number_Stone As String
    Dim Migrated_INV_ID, Migrated_Flag, Migrated As String
    ''' <summary>
    ''' Holds the T_Overall_Cost column of the retrieved row; it becomes the USD cost only for
    ''' "Diamond PO" and "Production" items.
    ''' </summary>
    Dim T_OverAll_Cost As String
    Public Barcode As String
    Public Client_Discount, Balance_Before, Balance_After, Mobile, Email, Address, Price, Cost_Price, Cost_Extra, Final_Price, Item_Discount, O_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Counter, Entry_date As String
    Dim Temp As String
    Dim Check_Trigger, Check_Stop_Discount As String
    Dim Total_Price As String
    Dim x As String
    Dim Stock_Type As String
    Dim Inventory_Type As String
    ''' <summary>
    ''' Inventory row ID used by Save_Transfer's update. It is set only from a retrieved row and
    ''' cleared on barcode edits, failed lookups and rejected bulk items, so it always belongs to
    ''' the barcode shown or is empty.
    ''' </summary>
    Dim Stock_Id As String
    Dim Stock_Description As String
    Dim Row, Column, Header, Header_Row As String
    Dim Category As String
    Dim Sub_Category As String
    Dim Catg_ID As String
    Dim Gold_Selling_Price_Gram, Gold_Labor_Selling_Price_Gram, Gold_Labor_Cost_Price_Gram As String
    Dim Payment_Type, SMS_Template, Invoice_Text As String
    Dim Gold_Weight, Silver_Weight, Margin_Profit As String
    Dim Access_Right As String
    Dim C_ID_BC, SO_ID_BC As String
    Dim Total_Excise_Tax, Total_State_Tax, Total_Additional_Tax, Total_After_Tax, T_Equivalent_Gold_18K, T_Equivalent_Silver As String
    Dim Verificator As Verification.Verification
    Dim Capturer As Capture.Capture
    Dim Enroller As Processing.Enrollment
    Dim Template As Template
    Dim Decoded_Ref, Sub_Category_Decoded, Carat, Loss, Stock_Qty, Fixed_Cost_Price, Labor_Cost_Price As String
    Dim Labor_Selling_Price, Item_Type As String
    Dim Stock_Type2, Gold_Weight2, Loss2, Fixed_Cost_Price_Flag, Fixed_Selling_Price_Flag, Fixed_Selling_Price As String
    Dim Total_Balance, Total_Debit, Total_Credit, Buying_Price_Gram, Selling_Price_Gram, Tagged_Weight As String
    Dim Bulk_ID, SMS_Body, SMS_BODY2 As String
    Dim Equivalent_Gold_18K, Equivalent_Silver_952 As String
    Dim Total_Labor, Total_Diamonds_Stones, Overall_Cost As String
    Public Order_Return_Flag As String
    Public Weight_Gold_Invoice As String
    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any edit to the barcode drops the retrieved ID, so saving needs a fresh retrieval and cannot
    ''' update the row of an earlier barcode.
    ''' </summary>
    Private Sub T_S_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_S_Barcode.TextChanged
        Stock_Id = ""

    End Sub

    ''' <summary>
    ''' The checks run in order and only the first failure is shown. OrElse stops the quantity test
    ''' before CDbl can fail on text that is not a number. For example, with a stock of 3, a
    ''' quantity of 5 is rejected. On success the form closes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
        ElseIf T_S_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode is mandatory")
        ElseIf T_Transfer_USD_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("USD Cost is mandatory")
        ElseIf T_Transfer_995_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("995 Cost is mandatory")
        ElseIf String.IsNullOrEmpty(Stock_Id) Then
            Cls_Other_Functions.LocalizedMsgBox("Retrieve the item before saving")
        ElseIf Not IsNumeric(T_Transfer_Qty.Text) OrElse CDbl(T_Transfer_Qty.Text) <= 0 OrElse CDbl(T_Transfer_Qty.Text) > CDbl(Stock_Qty) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer quantity must be above zero and not more than the stocked quantity")
        Else
            Save_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Item Transfer was successful")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same checks as Button3, but after a save it clears the fields and returns focus to
    ''' the barcode box so the next item can be scanned.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
        ElseIf T_S_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode is mandatory")
        ElseIf T_Transfer_USD_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("USD Cost is mandatory")
        ElseIf T_Transfer_995_Cost.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("995 Cost is mandatory")
        ElseIf String.IsNullOrEmpty(Stock_Id) Then
            Cls_Other_Functions.LocalizedMsgBox("Retrieve the item before saving")
        ElseIf Not IsNumeric(T_Transfer_Qty.Text) OrElse CDbl(T_Transfer_Qty.Text) <= 0 OrElse CDbl(T_Transfer_Qty.Text) > CDbl(Stock_Qty) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer quantity must be above zero and not more than the stocked quantity")
        Else
            Save_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Item Transfer was successful")
            Clear_Fields()
            T_S_Barcode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The Finally block closes the connection if any step throws. The exception still reaches the
    ''' caller, so the success message is skipped, but any earlier statements stay written.
    ''' </summary>
    Public Sub Save_Transfer()
        Try
        ' The amount is subtracted inside SQL, so the result is based on the stored quantity at
        ' update time rather than the Stock_Qty read at retrieval.
        sql = "Update Inventory Set Qty=Qty-@Qty, 
            Modified_By=@Modified_By where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Qty", T_Transfer_Qty.Text)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        ' Stock_Id is set only by Check_Item_Details and is cleared when the barcode changes.
        cmd.Parameters.AddWithValue("@ID", If(Stock_Id, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' An item without gold weight is logged with 0 instead of an empty string.
        If String.IsNullOrEmpty(Gold_Weight) Then Gold_Weight = 0

        'Audit log
        sql = "Insert into inventory_Audit_log (WareHouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client,G_Weight_Gold, Cost_Price) values (  @WareHouse,@Employee,@Barcode,@Description,
         @Qty,@Entry_Date,'Transfer To Supplier',@Client,@G_Weight_Gold,@Cost_Price )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@WareHouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        ' The audit quantity is stored as negative text: a transfer of "2" is logged as "-2".
        cmd.Parameters.AddWithValue("@Qty", "-" & T_Transfer_Qty.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Client", T_Name.Text)
        cmd.Parameters.AddWithValue("@G_Weight_Gold", Gold_Weight)
        ' The audit cost comes from the computed total USD field, not from the transfer cost times
        ' quantity used for the supplier.
        cmd.Parameters.AddWithValue("@Cost_Price", T_Total_Cost_USD.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '******** Update Suppliers & Suppliers_Statement ******

        'Get Existing Account Balance ( Suppliers )
        sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id =@S_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New Data.DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        Dim Total_Balance_Gold, Total_Balance, Total_Balance_Before_Gold As String
        ' Reads the first matching supplier row. If no row matches, Rows(0) throws after the
        ' inventory and audit writes have already run.
        Dim Total_Balance_Before As String = dt2.Rows(0).Item("Account_Balance").ToString
        Total_Balance_Before_Gold = dt2.Rows(0).Item("Account_Balance_Gold").ToString
        ' Strings are converted to numbers implicitly here. Example: a balance of 1000 with a USD
        ' cost of 50 and a quantity of 2 gives 1000 - 100 = 900.
        Total_Balance = Total_Balance_Before - T_Transfer_USD_Cost.Text * T_Transfer_Qty.Text

        ' The same subtraction applied to grams: a gold balance of 20 with a 995 cost of 1.5 and a
        ' quantity of 2 gives 17.
        Total_Balance_Gold = Total_Balance_Before_Gold - T_Transfer_995_Cost.Text * T_Transfer_Qty.Text
        'Update Suppliers
        sql = "Update Suppliers set account_balance_Gold= @Balance_Gold
                ,account_balance= @Balance where id= @S_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Balance_Gold", Total_Balance_Gold)
        cmd.Parameters.AddWithValue("@Balance", Total_Balance)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        'Update Suppliers_Statement
        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'INV Transfer To Supp',@S_ID,@R_ID,'5')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
        cmd.Parameters.AddWithValue("@Debit_Dollar", CStr(T_Transfer_USD_Cost.Text * T_Transfer_Qty.Text))
        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Total_Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Total_Balance)
        cmd.Parameters.AddWithValue("@Debit_Grams", CStr(T_Transfer_995_Cost.Text * T_Transfer_Qty.Text))
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Total_Balance_Before_Gold)
        cmd.Parameters.AddWithValue("@Balance_After_Grams", Total_Balance_Gold)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@R_ID", T_S_Barcode.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Clearing a non-empty barcode raises TextChanged, which also clears Stock_Id. A save always
    ''' has a barcode, so the next save after Button2 needs a new retrieval.
    ''' </summary>
    Public Sub Clear_Fields()
        T_S_Barcode.Clear()
        T_Description.Clear()
        T_Transfer_995_Cost.Clear()
        T_Transfer_USD_Cost.Clear()
        T_Transfer_Qty.Clear()
        T_Qty.Clear()
        T_Total_Cost_995.Clear()
        T_Total_Cost_USD.Clear()


    End Sub
    ''' <summary>
    ''' Opens the lookup form with a Receiver text that identifies this form as the caller.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Tranfer Inventory To Supplier"
        Frm_LookUp.Show()
    End Sub

    Private Sub Frm_Operations_Transfer_Inventory_To_Supplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, so the order of
        ' entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        'Load Warehouse
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse box is locked only when both conditions hold; And evaluates both sides.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New Data.DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        ' Adds column 0 of each row and stops when i reaches Rows.Count - 1. Any exception ends
        ' the fill silently, and the list keeps whatever was added before it.
        Try
            Dim i As Integer = 0
            Do
                CB_Warehouse.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1

            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Matches the barcode only in the selected warehouse, with stock above zero and not deleted.
    ''' Check_Item_Details reads the bound grid by column position, so the SELECT column order must
    ''' not change.
    ''' </summary>
    Private Sub B_Retrieve_Click(sender As Object, e As EventArgs) Handles B_Retrieve.Click
        sql = " Select ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,Qty,
            G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,
                G_Margin_Profit, T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones,
                T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,
                CT_ID,Fixed_Cost_Price,G_Stock_Type2,G_Weight_Gold2 " _
                & " From Inventory I where qty>0 " _
                & " and warehouse =@Warehouse 
                and Barcode = @Barcode and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
        adp = New SqlDataAdapter(cmd)
        Dim Dt = New Data.DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_MAIN.DataSource = Dt
        If Dt.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
            Stock_Id = ""
        Else
            T_OverAll_Cost = Dt.Rows(0).Item("T_Overall_Cost").ToString
            Check_Item_Details()
        End If
    End Sub
    ''' <summary>
    ''' Reads only the first grid row, so if several rows match, the first is used.
    ''' </summary>
    Public Sub Check_Item_Details()
        Stock_Id = DG_MAIN.Item(0, 0).Value.ToString
        Barcode = DG_MAIN.Item(1, 0).Value.ToString
        Category = DG_MAIN.Item(2, 0).Value.ToString
        T_Description.Text = DG_MAIN.Item(3, 0).Value.ToString
        Inventory_Type = DG_MAIN.Item(4, 0).Value.ToString
        Item_Type = DG_MAIN.Item(5, 0).Value.ToString
        Stock_Qty = DG_MAIN.Item(6, 0).Value.ToString
        Stock_Type = DG_MAIN.Item(7, 0).Value.ToString
        Gold_Weight = DG_MAIN.Item(8, 0).Value.ToString
        Loss = DG_MAIN.Item(9, 0).Value.ToString
        ' By position, Fixed_Cost_Price gets column 13 (G_Labor_Cost_Fixed) and
        ' Fixed_Cost_Price_Flag gets column 28 (the Fixed_Cost_Price column).
        Fixed_Cost_Price = DG_MAIN.Item(13, 0).Value.ToString
        Gold_Labor_Cost_Price_Gram = DG_MAIN.Item(14, 0).Value.ToString
        Fixed_Selling_Price = DG_MAIN.Item(15, 0).Value.ToString
        Gold_Labor_Selling_Price_Gram = DG_MAIN.Item(16, 0).Value.ToString
        Margin_Profit = DG_MAIN.Item(17, 0).Value.ToString
        T_Equivalent_Gold_18K = DG_MAIN.Item(18, 0).Value.ToString
        T_Equivalent_Silver = DG_MAIN.Item(19, 0).Value.ToString
        Fixed_Cost_Price_Flag = DG_MAIN.Item(28, 0).Value.ToString
        T_Qty.Text = Stock_Qty

        ' Rejected bulk items keep their displayed fields, but clearing Stock_Id blocks the save.
        If Item_Type = "Bulk" And Inventory_Type = "Purchase Order" Then
            Cls_Other_Functions.LocalizedMsgBox("This option is not available for Bulk Items")
            Stock_Id = ""
            Exit Sub
        End If
        ' The text is read as a number for this test, so an empty column value reads as false.
        If Val(Fixed_Cost_Price_Flag) = 1 Then
            ' For fixed-cost items the USD cost is column 23 (T_Total_Cost), the gram cost is 0
            ' and the quantity is forced to 1, whatever the stock is.
            T_Total_Cost_USD.Text = DG_MAIN.Item(23, 0).Value.ToString
            T_Total_Cost_995.Text = "0"
            T_Transfer_USD_Cost.Text = T_Total_Cost_USD.Text
            T_Transfer_995_Cost.Text = T_Total_Cost_995.Text
            T_Transfer_Qty.Text = 1
            Exit Sub
        End If
        'Calculate Total Cost Dollar
        If Gold_Labor_Cost_Price_Gram = "" Then Gold_Labor_Cost_Price_Gram = "0"
        If Loss = "" Then Loss = "0"
        If Fixed_Cost_Price = "" Then Fixed_Cost_Price = "0"
        If Overall_Cost = "" Then Overall_Cost = "0"
        Dim Primary_GoldFund As String
        ' Divisor that converts gold amounts into the main gold fund; it falls back to "995" when
        ' none is configured.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            Primary_GoldFund = Frm_Main.Main_Gold_Fund_Type
        Else
            Primary_GoldFund = "995"
        End If
        'For Diamond PO & Production get value from Inventory
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Production" Then
            T_Total_Cost_USD.Text = T_OverAll_Cost
            ' Converts the 18K equivalent weight to the fund purity. For example, 10 g with fund
            ' 995 gives 10 × 750 / 995 ≈ 7.54.
            T_Total_Cost_995.Text = Math.Round(T_Equivalent_Gold_18K * 750 / Primary_GoldFund, 2)
        ElseIf Inventory_Type = "Purchase Order" Then
            Dim EG18k_PO As String
            ' Adds the loss percentage to the weight. For example, 10 g with loss 5 gives 10 + 10
            ' × 0.01 × 5 = 10.5. With a labor cost of 20 per gram the USD cost is 210 plus column
            ' 13.
            EG18k_PO = Gold_Weight + Gold_Weight * 0.01 * Loss
            T_Total_Cost_USD.Text = EG18k_PO * Gold_Labor_Cost_Price_Gram + Fixed_Cost_Price
            ' Weight times the configured value for the item's karat, divided by the fund. Silver
            ' and unlisted karats give 0.
            If Stock_Type = "18K" Then
                T_Total_Cost_995.Text = Gold_Weight * Frm_Main.Stock_Type_18K_Value / Primary_GoldFund
            ElseIf Stock_Type = "14K" Then
                T_Total_Cost_995.Text = Gold_Weight * Frm_Main.Stock_Type_14K_Value / Primary_GoldFund
            ElseIf Stock_Type = "21K" Then
                T_Total_Cost_995.Text = Gold_Weight * Frm_Main.Stock_Type_21K_Value / Primary_GoldFund
            ElseIf Stock_Type = "22K" Then
                T_Total_Cost_995.Text = Gold_Weight * Frm_Main.Stock_Type_22K_Value / Primary_GoldFund
            ElseIf Stock_Type = "24K" Then
                T_Total_Cost_995.Text = Gold_Weight * Frm_Main.Stock_Type_24K_Value / Primary_GoldFund
            ElseIf Stock_Type = "Silver" Then
                T_Total_Cost_995.Text = "0"
            Else
                T_Total_Cost_995.Text = "0"
            End If
            T_Total_Cost_995.Text = Math.Round(CDbl(T_Total_Cost_995.Text), 2)
        Else
            ' Any other inventory type combines the labor-based USD formula with the
            ' 18K-equivalent gram conversion.
            Dim EG18k_PO As String
            EG18k_PO = Gold_Weight + Gold_Weight * 0.01 * Loss
            T_Total_Cost_USD.Text = EG18k_PO * Gold_Labor_Cost_Price_Gram + Fixed_Cost_Price
            T_Total_Cost_995.Text = Math.Round(T_Equivalent_Gold_18K * 750 / Primary_GoldFund, 2)
        End If
        ' Defaults the transfer to the full stock at the computed costs. The user may edit these,
        ' and Save_Transfer multiplies both costs by this quantity.
        T_Transfer_Qty.Text = T_Qty.Text
        T_Transfer_995_Cost.Text = T_Total_Cost_995.Text
        T_Transfer_USD_Cost.Text = T_Total_Cost_USD.Text
    End Sub

    Private Sub T_S_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Barcode.KeyPress
        ' Blocks the apostrophe character from being typed into the barcode box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter runs the same retrieval as the button.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Retrieve_Click(Nothing, Nothing)
        End If
    End Sub

    Public Delegate Sub FunctionCall()
End Class
