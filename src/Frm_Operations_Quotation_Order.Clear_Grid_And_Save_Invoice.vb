' Resets the quotation order entry screen and saves a quotation order as a numbered record with a
' matching client statement entry. Clear_Grid_Result clears the per-item fields and rebinds the
' result grid to the columns of whichever inventory source is selected. Save_Invoice runs on the
' shared connection inside one transaction. It stamps the Quotation_Main header, numbering it if
' needed, updates the detail rows, writes a Client_Statement row, stores the client balances on
' the header, then commits and prints. The parameter helpers bind the five-part order key that
' every statement filters on. Save_Flag blocks a second save until a failure resets it.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the per-item entry fields and rebinds DG_Main to a query filtered on id 0. The grid
    ''' then takes the column layout of the selected source: stone columns when RB_Gems_Inventory is
    ''' checked, Inventory columns otherwise.
    ''' </summary>
    Public Sub Clear_Grid_Result()

        ' Module-level pricing and stock values are reset to empty strings so the next scanned
        ' item starts without the previous item's values.
        Rapnet_Selling_Price_Carat = ""
        T_Carat.Clear()
        T_Stone_Qty.Clear()
        T_S_Barcode.Focus()
        CB_S_Category.Text = ""
        CT_ID = ""
        ' Quantity goes back to 1 rather than empty, so a new item defaults to a single piece.
        T_Qty.Text = "1"
        T_Weight.Clear()
        Gold_Weight = ""
        Stock_Type = ""
        Item_Type = ""
        Stock_Purity = ""
        VAT_Percentage = ""

        Calculated_Labor_Selling_Price = ""
        Calculated_Labor_Cost_Price = ""

        Price = ""
        T_DP_Cost_Price.Clear()
        T_DP_Description.Clear()
        T_DP_Gold.Clear()
        T_DP_Diamonds.Clear()
        T_DP_Selling_Price.Clear()
        T_DP_Loss.Clear()
        P_Dynamic_Pricing.Visible = False
        ' Gems mode joins Stones_Inventory with suppliers and Setup_Category. This exposes stone
        ' fields such as carat, cut, clarity and certificate data, plus CT_ID from the category
        ' table.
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
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Runs while the previous table is still bound, before DataSource is replaced.
        Cls_Grid_Picture_Column.Dispose_Images(DG_Main)
        DG_Main.DataSource = dt
        ' Needs at least one row in the grid, otherwise Rows(0) throws.
        DG_Main.Rows(0).Selected = False
        ' Makes every column visible again, undoing columns hidden after an earlier binding. The
        ' Do…Loop Until tests only after the first pass, so it assumes the grid has at least one
        ' column.
        Dim i As Integer = 0
        Do
            DG_Main.Columns(i).Visible = True
            i = i + 1
        Loop Until i = DG_Main.Columns.Count

        ' In gems mode the finish, shade, fluorescence and no-stones columns stay loaded but
        ' hidden. Four more columns are hidden when Frm_Main.Business_Name matches one specific
        ' name.
        If RB_Gems_Inventory.Checked = True Then
            DG_Main.Columns("NoStones_Flag").Visible = False
            DG_Main.Columns("Finish_Cut").Visible = False
            DG_Main.Columns("Finish_Polish").Visible = False
            DG_Main.Columns("Finish_Symmetry").Visible = False
            DG_Main.Columns("Shades").Visible = False
            DG_Main.Columns("FL").Visible = False
            If Frm_Main.Business_Name = "Bluewater Jewelers" Then
                DG_Main.Columns("Description").Visible = False
                DG_Main.Columns("Clarity").Visible = False
                DG_Main.Columns("Color").Visible = False
                DG_Main.Columns("Stone_Size").Visible = False
            End If

        End If

        ' The description and bulk panels are hidden and the button caption reset, so the form
        ' returns to its plain entry state.
        P_Description.Visible = False
        P_Bulk.Visible = False
        B_Proceed.Text = "Proceed"


    End Sub

    ''' <summary>
    ''' Every parameter is bound as text. The binary If turns Nothing into an empty string so
    ''' AddWithValue never gets a null value. Callers that pass numbers or dates have them converted
    ''' to strings before binding.
    ''' </summary>
    Private Sub Add_Text_Parameter(command As SqlCommand, name As String, value As String)
        command.Parameters.AddWithValue(name, If(value, ""))
    End Sub

    ''' <summary>
    ''' These five values together identify one order. Every Quotation_Main and Quotation_Details
    ''' statement in Save_Invoice filters on all of them.
    ''' </summary>
    Private Sub Add_Order_Key_Parameters(command As SqlCommand)
        Add_Text_Parameter(command, "@O_ID", O_ID)
        Add_Text_Parameter(command, "@Operation_Day", Operation_Day)
        Add_Text_Parameter(command, "@Operation_Day_Order_ID", Operation_Day_Order_ID)
        Add_Text_Parameter(command, "@Shift_ID", Shift_ID)
        Add_Text_Parameter(command, "@Counter", Counter)
    End Sub

    ''' <summary>
    ''' Binds every header field set by the Quotation_Main updates, then the order key. Subtotal and
    ''' Total both take T_Total.Text.
    ''' </summary>
    Private Sub Add_Quotation_Main_Parameters(command As SqlCommand, Split_Charges As String)
        Add_Text_Parameter(command, "@Entry_date", Entry_date)
        Add_Text_Parameter(command, "@Remarks", T_INVOICE_REMARKS.Text)
        Add_Text_Parameter(command, "@Source", CB_Source.Text)
        Add_Text_Parameter(command, "@Split_Flag", Split_Charges)
        Add_Text_Parameter(command, "@Total_Money", T_Total_Money.Text)
        Add_Text_Parameter(command, "@Total_Gold_995", T_Total_Gold_995.Text)
        Add_Text_Parameter(command, "@Warehouse", CB_Warehouse.Text)
        Add_Text_Parameter(command, "@Payment_Type", Payment_Type)
        Add_Text_Parameter(command, "@C_ID", C_ID)
        Add_Text_Parameter(command, "@Subtotal", T_Total.Text)
        Add_Text_Parameter(command, "@Total", T_Total.Text)
        Add_Text_Parameter(command, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Add_Text_Parameter(command, "@State_Tax", Total_State_Tax)
        Add_Text_Parameter(command, "@Excise_Tax", Total_Excise_Tax)
        Add_Text_Parameter(command, "@Additional_Tax", Total_Additional_Tax)
        Add_Text_Parameter(command, "@Total_After_Tax", Total_After_Tax)
        Add_Text_Parameter(command, "@Payment_Method", Payment_Method)
        Add_Order_Key_Parameters(command)
    End Sub


    ''' <summary>
    ''' Order of steps: header update, detail update, client balance read, statement insert, header
    ''' balance update, commit. Printing happens only afterwards and only when nothing threw.
    ''' </summary>
    Sub Save_Invoice()

        Try
            ' An already open connection is closed first so that Open does not throw.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            ' The first call sets Save_Flag to 1. Later calls return here until the Catch block
            ' resets it to 0. The Finally block still closes the connection on that return.
            If Save_Flag = "0" Then
                Save_Flag = "1"
            Else

                Exit Sub
            End If
            Total_Excise_Tax = "0"

            ' In VAT mode the state tax is the form's VAT total and there is no additional tax.
            ' Otherwise both taxes are percentages of T_Total. Example: T_Total 1000, State_Tax 8
            ' and Additional_Tax 2 give 80 and 20, so Total_After_Tax is 1000 + 80 + 0 + 20 =
            ' 1100.
            If Frm_Main.Sales_VAT_Calculations = "1" Then
                Total_State_Tax = (T_Total_VAT.Text)
                Total_Additional_Tax = "0"
            Else
                Total_State_Tax = ((T_Total.Text * Frm_Main.State_Tax) * 0.01)
                Total_Additional_Tax = ((T_Total.Text * Frm_Main.Additional_Tax) * 0.01)
            End If

            Total_After_Tax = CDbl(T_Total.Text) + CDbl(Total_State_Tax) + CDbl(Total_Excise_Tax) + CDbl(Total_Additional_Tax)
            Dim Split_Charges As String
            ' The checkbox state is stored as "1" or "0" in Split_Flag.
            If CB_Split_Charges.Checked = "True" Then
                Split_Charges = "1"
            Else
                Split_Charges = "0"
            End If
            ' Text containing E, as a number written in exponent form like 1E-05 would be, is
            ' saved as 0 instead.
            If T_Total_Money.Text.Contains("E") Then
                T_Total_Money.Text = "0"
            End If


            ' The header row must already exist. Without it, dt.Rows(0) throws and the Catch block
            ' rolls everything back.
            sql = "Select I_ID from Quotation_Main where  O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter"
            cmd = New SqlCommand(sql, con)
            Add_Order_Key_Parameters(cmd)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            I_ID = dt.Rows(0).ItemArray(0)
            Entry_date = Now()
            ' An I_ID of 0 means the order has no invoice number yet. The update assigns the
            ' highest existing I_ID plus one (for example 57 becomes 58), then reads it back so
            ' the statement row can reference it.
            If I_ID = 0 Then
                sql = " Update Quotation_Main set  O_Date=@Entry_date, I_ID = (Select MAX (I_ID) from Quotation_Main ) +1                  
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
                Add_Quotation_Main_Parameters(cmd, Split_Charges)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                cmd = New SqlCommand("Select I_ID from Quotation_Main where  O_ID =@O_ID and Operation_Day=@Operation_Day and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter", con)
                Add_Order_Key_Parameters(cmd)
                cmd.Transaction = transaction
                I_ID = cmd.ExecuteScalar()
            Else
                ' An order that is already numbered keeps its I_ID. Only the other header fields
                ' are rewritten.
                sql = " Update Quotation_Main set  O_Date=@Entry_date                 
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
                Add_Quotation_Main_Parameters(cmd, Split_Charges)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' The detail rows receive the same Entry_date as the header, so both carry one save
            ' time.
            sql = " Update Quotation_Details set  Entry_Date=@Entry_date
        where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID 
        and Shift_ID=@Shift_ID and counter=@Counter
         "
            cmd = New SqlCommand(sql, con)
            Add_Text_Parameter(cmd, "@Entry_date", Entry_date)
            Add_Order_Key_Parameters(cmd)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Set once the header and detail updates have run. The Catch block does not reset it.
            Save_Invoice_Flag = "1"

            ' Client balances are read inside the transaction. DG_Temp cell indexes 0 and 1 map to
            ' Account_balance and Account_Balance_Gold in this column order.
            sql = "Select Account_balance,Account_Balance_Gold from clients where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            Add_Text_Parameter(cmd, "@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Dt_clients As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt_clients)
            DG_Temp.DataSource = Dt_clients

            ' A matching client row is required. With no rows, these cell reads throw and the save
            ' is rolled back.
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
            ' Without split charges, one money-only statement row is written. Debit is
            ' Total_After_Tax and credit is 0. Both balance columns hold Balance_Before, with
            ' reference 'Quotation Order', priority 2, and R_ID set to the invoice number.
            If CB_Split_Charges.Checked = "False" Then

                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Remarks) values (@Warehouse,@Statement_Date,@Debit,'0',@Balance_Before,@Balance_Before,'Quotation Order',@C_ID,@R_ID,'2',@Remarks)"

                cmd = New SqlCommand(sql, con)
                Add_Text_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                Add_Text_Parameter(cmd, "@Statement_Date", CStr(Now()))
                Add_Text_Parameter(cmd, "@Debit", Total_After_Tax)
                Add_Text_Parameter(cmd, "@Balance_Before", Balance_Before)
                Add_Text_Parameter(cmd, "@C_ID", C_ID)
                Add_Text_Parameter(cmd, "@R_ID", I_ID)
                Add_Text_Parameter(cmd, "@Remarks", T_INVOICE_REMARKS.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


            Else

                ' With split charges, taxes are recomputed on T_Total_Money instead of T_Total.
                ' Example: money 400 at rates 8 and 2 gives 32 and 8, so Total_After_Tax is 440.
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Total_State_Tax = (T_Total_VAT.Text)
                    Total_Additional_Tax = "0"
                Else
                    Total_State_Tax = ((T_Total_Money.Text * Frm_Main.State_Tax) * 0.01)
                    Total_Additional_Tax = ((T_Total_Money.Text * Frm_Main.Additional_Tax) * 0.01)
                End If

                Total_After_Tax = CDbl(T_Total_Money.Text) + CDbl(Total_State_Tax) + CDbl(Total_Excise_Tax) + CDbl(Total_Additional_Tax)
                Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Gold_995.Text)

                Balance_After = CDbl(Balance_Before) + CDbl(Total_After_Tax)
                ' The split row also carries a gold-gram debit taken from T_Total_Gold_995, with
                ' gram balances both set to Balance_Before_Gold.
                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,
                     Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                    Reference,C_ID,R_ID,Priority,Remarks) values (@Warehouse,@Statement_Date,@Debit,'0',@Balance_Before,
         @Balance_Before,
         @Debit_Grams,'0',@Balance_Before_Gold,
         @Balance_Before_Gold,'Quotation Order',@C_ID,@R_ID,'2',@Remarks)"

                cmd = New SqlCommand(sql, con)
                Add_Text_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                Add_Text_Parameter(cmd, "@Statement_Date", CStr(Now()))
                Add_Text_Parameter(cmd, "@Debit", Total_After_Tax)
                Add_Text_Parameter(cmd, "@Balance_Before", Balance_Before)
                Add_Text_Parameter(cmd, "@Debit_Grams", T_Total_Gold_995.Text)
                Add_Text_Parameter(cmd, "@Balance_Before_Gold", Balance_Before_Gold)
                Add_Text_Parameter(cmd, "@C_ID", C_ID)
                Add_Text_Parameter(cmd, "@R_ID", I_ID)
                Add_Text_Parameter(cmd, "@Remarks", T_INVOICE_REMARKS.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


            End If

            ' The header stores the balances read above. The after columns receive the same before
            ' values.
            sql = " Update Quotation_Main set  Balance_Before =@Balance_Before, 
                  Balance_Before_Gold=@Balance_Before_Gold, 
                  Balance_After=@Balance_Before, 
                  Balance_After_Gold=@Balance_Before_Gold
                Where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter"
            cmd = New SqlCommand(sql, con)
            Add_Text_Parameter(cmd, "@Balance_Before", Balance_Before)
            Add_Text_Parameter(cmd, "@Balance_Before_Gold", Balance_Before_Gold)
            Add_Order_Key_Parameters(cmd)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Commit makes the header, details and statement changes durable together. Any earlier
            ' exception leaves none of them saved.
            transaction.Commit()

        Catch ex As Exception

            ' Rollback undoes every statement run so far. Save_Flag returns to 0 so the user can
            ' retry, and B_Credit_Order is shown again.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If

            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Save_Flag = "0"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            B_Credit_Order.Visible = True

        Finally

            ' Runs on success, failure and the early return, so the shared connection is closed
            ' before printing.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

        End Try

        ' Printing runs only when Transaction_Failed is still "0", that is, after a successful
        ' commit.
        If Transaction_Failed = "0" Then
            Print_Invoice()
        End If


    End Sub

End Class
