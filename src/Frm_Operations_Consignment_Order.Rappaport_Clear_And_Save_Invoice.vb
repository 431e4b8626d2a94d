' Prices a selected gem, resets the item grid and saves a consignment invoice, all through the
' form's shared connection and its shared sql, cmd and adp fields. Retrieve_Rappaport_Price reads
' the selected DG_Main row from ds_Gems, normalises its shape, clarity and size, and stores the
' looked-up price per carat in Rapnet_Selling_Price_Carat. Clear_Grid_Result empties that price
' and the other per-item form state, then rebinds DG_Main to an empty result for the chosen
' inventory type. Save_Invoice runs the invoice number, totals and client statement row in one
' transaction, and calls Print_Invoice only when that transaction commits.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Consignment_Order
    Inherits Form

    ''' <summary>
    ''' Leaves Rapnet_Selling_Price_Carat untouched when any of the five fields is blank, so a
    ''' caller may see the previous item's price unless Clear_Grid_Result ran first.
    ''' </summary>
    Public Sub Retrieve_Rappaport_Price()
        Dim Stone_Size_Rappap, Color_Rappap, Shape_Rappap, Clarity_Rappap As String
        ' The selected grid row's index is used as a row index into ds_Gems, so this relies on
        ' DG_Main showing ds_Gems rows in the same order, and on at least one row being selected.
        Stone_Size_Rappap = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stone_Size").ToString.Trim()
        Color_Rappap = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Color").ToString.Trim()
        Shape_Rappap = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Shape").ToString.Trim()
        Clarity_Rappap = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Clarity").ToString.Trim()
        ' Carat is a form-level field, not a local, so the value read here stays available to
        ' other code on the form after this call.
        Carat = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Carat").ToString.Trim()

        If Carat <> "" And Shape_Rappap <> "" And Color_Rappap <> "" And Stone_Size_Rappap <> "" And Clarity_Rappap <> "" Then
            Dim Rappap_Shape As String
            ' Any shape that does not contain ROUND is priced as pear, whatever its actual cut.
            If Shape_Rappap.ToUpper.Contains("ROUND") Then Rappap_Shape = "round" Else Rappap_Shape = "pear"
            ' Adds a leading zero so the size text matches the stored ranges, for example ".5"
            ' becomes "0.5".
            If Stone_Size_Rappap.StartsWith(".") Then Stone_Size_Rappap = "0" & Stone_Size_Rappap
            ' LC and FL are both looked up under the "if" clarity grade.
            If Clarity_Rappap = "LC" Or Clarity_Rappap = "FL" Then Clarity_Rappap = "if"
            sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@Shape and color=@Color and clarity=@Clarity 
                   and @Stone_Size between low_size and high_size 
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Shape", Rappap_Shape)
            cmd.Parameters.AddWithValue("@Color", Color_Rappap.ToLower)
            cmd.Parameters.AddWithValue("@Clarity", Clarity_Rappap.ToLower)
            cmd.Parameters.AddWithValue("@Stone_Size", Stone_Size_Rappap)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Rapnet As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Rapnet)
            Finally
                con.Close()
            End Try
            ' Only the first matching row is used; no match clears the price to an empty string.
            If dt_Rapnet.Rows.Count > 0 Then
                Rapnet_Selling_Price_Carat = dt_Rapnet.Rows(0).Item("caratprice").ToString()
            Else
                Rapnet_Selling_Price_Carat = ""
            End If
        End If
    End Sub

    Public Sub Clear_Grid_Result()
        ' Clears the Rappaport price so the next Retrieve_Rappaport_Price call cannot carry over
        ' the previous item's value.
        Rapnet_Selling_Price_Carat = ""
        T_Carat.Clear()
        T_Stone_Qty.Clear()
        T_S_Barcode.Focus()
        CB_S_Category.Text = ""
        CT_ID = ""
        T_Qty.Text = "1"
        T_Weight.Clear()
        Gold_Weight = ""
        Stock_Type = ""
        Item_Type = ""
        Stock_Purity = ""
        Calculated_Labor_Selling_Price = ""
        Calculated_Labor_Cost_Price = ""
        T_DP_Cost_Price.Clear()
        T_DP_Description.Clear()
        T_DP_Gold.Clear()
        T_DP_Diamonds.Clear()
        T_DP_Selling_Price.Clear()
        ' Clearing the item fields and hiding the pricing panel prepares the form for the next
        ' barcode, which gets focus above.
        P_Dynamic_Pricing.Visible = False

        ' Both queries filter on ID 0, so they bind the grid to the column layout of the chosen
        ' inventory and return rows only if a record with ID 0 exists.
        If RB_Gems_Inventory.Checked = True Then
            sql = " select   Image_DB, Image_File_Directory, G.ID as [Stock_ID], Entry_Date, Barcode, Carat , Cut as [Shape], Clarity, Color,FL,
                    NoStones_Flag,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
                C.Category, Description,  Stone_Size, Stones_Qty,
                  Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, 
                Certificate_Flag, Certificate_Type, 
            Certificate_Number, Cachette_Number,C.ID as [CT_ID],
            Secondary_Currency_Flag,Sell_Stone_Per_Piece,G.Warehouse
            From Stones_Inventory G, suppliers S, Setup_Category C  
            where S.Id = G.S_ID
            and  C.ID = G.CT_ID and g.id='0'         
               "
        Else
            sql = " Select Image_File_Name, Image_File_Directory,ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,Qty,G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat,  G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,G_Margin_Profit,   T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,T_Equivalent_Platinum  From Inventory I where id =0"
        End If
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Item_Result As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Item_Result)
        Finally
            con.Close()
        End Try
        DG_Main.DataSource = dt_Item_Result
        ' Assumes the grid holds a row at index 0 after binding; without one this line throws.
        DG_Main.Rows(0).Selected = False
        Dim i As Integer = 0
        ' Makes columns visible from index 0 up to but not including the last one, undoing any
        ' hiding done earlier for the other inventory type.
        Do
            DG_Main.Columns(i).Visible = True
            i += 1
        Loop Until i = DG_Main.Columns.Count - 1
        ' Gem-specific detail columns are hidden again after the reset above.
        If RB_Gems_Inventory.Checked = True Then
            DG_Main.Columns("NoStones_Flag").Visible = False
            DG_Main.Columns("Finish_Cut").Visible = False
            DG_Main.Columns("Finish_Polish").Visible = False
            DG_Main.Columns("Finish_Symmetry").Visible = False
            DG_Main.Columns("Shades").Visible = False
            DG_Main.Columns("FL").Visible = False
            ' For one specific business name, the description and grading columns are hidden as
            ' well.
            If Frm_Main.Business_Name = "Sample Jewelers" Then
                DG_Main.Columns("Description").Visible = False
                DG_Main.Columns("Clarity").Visible = False
                DG_Main.Columns("Color").Visible = False
                DG_Main.Columns("Stone_Size").Visible = False
            End If
        End If

        P_Description.Visible = False
        P_Bulk.Visible = False
        B_Proceed.Text = "PROCEED"
    End Sub

    ''' <summary>
    ''' Every database step shares one transaction, so a failure at any point rolls back the invoice
    ''' number, the totals and the statement row together.
    ''' </summary>
    Public Sub Save_Invoice()
        Try
            ' Closes any connection left open by earlier code so BeginTransaction starts on a
            ' fresh open.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            Total_Excise_Tax = "0"

            ' With VAT calculations on, the VAT box supplies the tax. Otherwise both taxes are
            ' percentages of T_Total; for example, a total of 1000 with rates 5 and 2 gives 50 and
            ' 20, so Total_After_Tax is 1070.
            If Frm_Main.Sales_VAT_Calculations = "1" Then
                Total_State_Tax = T_Total_VAT.Text
                Total_Additional_Tax = "0"
            Else
                Total_State_Tax = CDbl(T_Total.Text) * CDbl(Frm_Main.State_Tax) * 0.01
                Total_Additional_Tax = CDbl(T_Total.Text) * CDbl(Frm_Main.Additional_Tax) * 0.01
            End If
            Total_After_Tax = CDbl(T_Total.Text) + CDbl(Total_State_Tax) + CDbl(Total_Excise_Tax) + CDbl(Total_Additional_Tax)
            Dim Split_Flag As String
            If CB_Split_Charges.Checked = "True" Then Split_Flag = "1" Else Split_Flag = "0"
            ' Text containing E, such as a value shown in scientific notation, is replaced by 0
            ' before it is saved.
            If T_Total_Money.Text.Contains("E") Then T_Total_Money.Text = "0"
            ' UPDLOCK and HOLDLOCK keep the MAX row range locked until commit, so two saves
            ' running together cannot take the same invoice number. Only rows with delete_Flag '0'
            ' count, and if none exist MAX is NULL, so I_ID becomes NULL.
            sql = " Update Consignment_Main set   I_ID = (Select MAX (I_ID) from Consignment_Main WITH (UPDLOCK, HOLDLOCK) where delete_Flag='0') +1                  
            ,Remarks=@Remarks
        ,Source=@Source,
        Split_Flag=@Split_Flag, 
        Total_Money=@Total_Money, 
            Total_Gold_995=@Total_Gold_995,
            Warehouse=@Warehouse,
            Payment_Type=@Payment_Type,
            C_ID=@C_ID,
            O_status ='1' , 
          Subtotal=@Subtotal,
            Discount='0',
            Total =@Total,
            Modified_By =@Modified_By,
            Credit_Flag='0', 
        State_Tax =@State_Tax, 
        Excise_Tax =@Excise_Tax, 
        Additional_Tax =@Additional_Tax, 
        Total_After_Tax =@Total_After_Tax,
        Paid_Amount='0',Delivery_Status='Pending',Payment_Method=@Payment_Method
        where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter
         "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
            cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
            cmd.Parameters.AddWithValue("@Split_Flag", Split_Flag)
            cmd.Parameters.AddWithValue("@Total_Money", T_Total_Money.Text)
            cmd.Parameters.AddWithValue("@Total_Gold_995", T_Total_Gold_995.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Payment_Type", If(Payment_Type, ""))
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@Subtotal", T_Total.Text)
            cmd.Parameters.AddWithValue("@Total", T_Total.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@State_Tax", Total_State_Tax)
            cmd.Parameters.AddWithValue("@Excise_Tax", Total_Excise_Tax)
            cmd.Parameters.AddWithValue("@Additional_Tax", Total_Additional_Tax)
            cmd.Parameters.AddWithValue("@Total_After_Tax", Total_After_Tax)
            cmd.Parameters.AddWithValue("@Payment_Method", If(Payment_Method, ""))
            cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Reads back the invoice number just assigned; it is visible here because the read
            ' runs on the same transaction.
            sql = "Select I_ID from Consignment_Main where  O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt_Invoice_ID As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Invoice_ID)
            ' Needs the update above to have matched a row, otherwise Rows(0) throws and the catch
            ' rolls everything back.
            I_ID = dt_Invoice_ID.Rows(0).ItemArray(0)

            sql = "Select Account_balance,Account_Balance_Gold from clients where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt_client_Due_Balance As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_client_Due_Balance)
            ' The balances are read through DG_Temp by column position: column 0 is
            ' Account_balance and column 1 is Account_Balance_Gold.
            DG_Temp.DataSource = dt_client_Due_Balance
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
            ' Comparing the Boolean with the string "False" relies on Visual Basic conversion, so
            ' this branch runs when split charges is unchecked.
            If CB_Split_Charges.Checked = "False" Then
                ' Balance_After is written equal to Balance_Before, so the statement row records
                ' the debit without changing the stored balance.
                Balance_After = Balance_Before
                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Remarks) " &
                    "values (@Warehouse,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Consignment',@C_ID,@R_ID,'2',@Remarks)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit", Total_After_Tax)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Parameters.AddWithValue("@R_ID", If(I_ID, ""))
                cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = " Update clients Set Last_Transaction_Date=@Last_Transaction_Date
                 where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            Else
                ' In split mode the taxes are recalculated on T_Total_Money instead of T_Total.
                ' The totals already written to Consignment_Main keep the earlier figures, while
                ' the statement debit uses these new ones.
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Total_State_Tax = T_Total_VAT.Text
                    Total_Additional_Tax = "0"
                Else
                    Total_State_Tax = CDbl(T_Total_Money.Text) * CDbl(Frm_Main.State_Tax) * 0.01
                    Total_Additional_Tax = CDbl(T_Total_Money.Text) * CDbl(Frm_Main.Additional_Tax) * 0.01
                End If
                Total_After_Tax = CDbl(T_Total_Money.Text) + CDbl(Total_State_Tax) + CDbl(Total_Excise_Tax) + CDbl(Total_Additional_Tax)
                Dim Balance_After_gold As String
                ' The gold balance is also carried over unchanged, while the gold debit comes from
                ' T_Total_Gold_995.
                Balance_After_gold = Balance_Before_Gold
                Balance_After = Balance_Before
                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,
                     Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                    Reference,C_ID,R_ID,Priority,Remarks) values (@Warehouse,@Entry_Date,@Debit,'0',@Balance_Before,
         @Balance_After,
         @Debit_Grams,'0',@Balance_Before_Grams,
         @Balance_After_Grams,'Consignment',@C_ID,@R_ID,'2',@Remarks)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit", Total_After_Tax)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@Debit_Grams", T_Total_Gold_995.Text)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_gold)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Parameters.AddWithValue("@R_ID", If(I_ID, ""))
                cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            transaction.Commit()

        Catch ex As Exception
            ' transaction is Nothing only if the failure happened before BeginTransaction, for
            ' example when opening the connection failed.
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            ' After a failed save, B_Credit_Order is shown again.
            B_Credit_Order.Visible = True
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Transaction_Failed is reset to "0" only after the connection opens and is set to "1" in
        ' the catch, so printing happens only after a commit, or when an earlier failure left the
        ' flag at "0".
        If Transaction_Failed = "0" Then
            Print_Invoice()
        End If
    End Sub

End Class
