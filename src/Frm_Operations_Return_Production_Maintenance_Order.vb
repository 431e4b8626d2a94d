' Revokes finished production, repair and remodel orders by setting them back to Pending and
' undoing what finishing them did. B_Search_Click fills the DG grid with finished orders of the
' type picked by the radio buttons. Clicking a row runs DG_CellContentClick, which asks for
' confirmation and then undoes the order's effects according to its type and status: the client
' charge, the produced stock or the billed sale. When a caller sets Receiver to "Revoke PMI"
' before showing the form, Load runs the search and revokes the order in the first grid row
' without asking. The form-level connection is created in Load and shared by every query, each
' opening it just before executing and closing it right after.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Return_Production_Maintenance_Order
    Dim sql As String
    ''' <summary>
    ''' Created only in Load, so every other handler depends on Load having run first; sql, cmd and
    ''' adp are simply overwritten before each query.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Set by the caller before Show; the value "Revoke PMI" makes Load revoke the first search
    ''' result straight away.
    ''' </summary>
    Public Receiver As String

    ''' <summary>
    ''' Client id of the row being revoked, read from the grid as text and reused by the balance
    ''' queries that follow.
    ''' </summary>
    Private C_ID As String
    ''' <summary>
    ''' Order total as text; the subtraction below relies on VB's implicit conversion of these
    ''' strings to numbers.
    ''' </summary>
    Private ToTal_Selling As String


    ''' <summary>
    ''' Client money balance read before the reversal, and the value written back after the credited
    ''' total is subtracted.
    ''' </summary>
    Private Balance_Before As String
    Private Balance_After As String
    Private CT_ID As String


    ''' <summary>
    ''' Applies language and layout, prepares the warehouse selector and, in "Revoke PMI" mode,
    ''' performs the whole production revoke and hands over to the production order form.
    ''' </summary>
    Private Sub Frm_Operations_Return_Special_Maintenance_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry of the appSettings section, so that entry's
        ' position in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        CB_Warehouse.Items.Clear()
        ' The combo lists the user's warehouses loaded by the main form and starts on the default
        ' warehouse.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' Changing the warehouse is allowed unless the main form's Gen_Update_Warehouse setting is
        ' "OFF".
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True

        End If

        ' Add Warehouse On Common Forms

        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            ' Clearing the text matters: B_Search_Click adds its warehouse filter only when this
            ' text is non-empty and the setting is "1", so a hidden combo never narrows the
            ' search.
            CB_Warehouse.Text = ""

        Else
            CB_Warehouse.Visible = True
        End If

        'End of Add Warehouse On Common Forms


        If Receiver = "Revoke PMI" Then
            ' Runs the search with the form's current filters; the rest of this block assumes at
            ' least one row came back and works only on row 0, the highest id because the search
            ' sorts by ID descending.
            B_Search_Click(Nothing, Nothing)

            sql = " Update Production_Order set Status='Pending' where id =@PO_ID "
            cmd = New SqlCommand(sql, con)
            ' Column 1 of the grid holds the order id, here and in the click handler.
            cmd.Parameters.AddWithValue("@PO_ID", DG.Item(1, 0).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            'Get Barcode
            sql = "Select Id, Barcode,Warehouse,Description,Qty from Inventory
                        where PO_ID=@PO_ID and Inventory_Type='Production' and Delete_Flag='0'
                    "
            ' Collects every live production inventory row made from this order, so each can be
            ' soft-deleted and logged on its own.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", DG.Item(1, 0).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt_barcode = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_barcode)
            con.Close()

            ' Example: an order that produced two barcodes yields two rows, giving two inventory
            ' updates and two audit entries.
            For Z = 0 To dt_barcode.Rows.Count - 1
                Dim bar_ID As String = dt_barcode.Rows(Z).Item("Id")
                Dim bar_barcode As String = dt_barcode.Rows(Z).Item("Barcode")
                Dim bar_warehouse As String = dt_barcode.Rows(Z).Item("Warehouse")
                Dim bar_desc As String = dt_barcode.Rows(Z).Item("Description")
                Dim bar_qty As String = dt_barcode.Rows(Z).Item("Qty")



                'Delete Inventory
                sql = " Update inventory set delete_flag='1',Delete_By=@User,Last_Modified=@Now 
                where ID=@ID "
                ' Soft-deletes by flag rather than removing the row, recording who did it and
                ' when; the row keeps its PO_ID.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                ' The timestamp is sent as text in the current culture's date format, as are the
                ' other @Now values in this form.
                cmd.Parameters.AddWithValue("@Now", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", bar_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                'Add to Inventory Audit log Barcode
                sql = "Insert into inventory_Audit_log (warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Warehouse,@User,'Revoke Production Order ' + @PO_ID,@Barcode,@Description,@Qty,@Now,'Inventory Delete / Revoke Production' ,'0','0','0','0')"

                ' The remark is the fixed text followed by the order id, e.g. order 57 gives
                ' "Revoke Production Order 57"; weights and stock quantity are logged as zero.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", bar_warehouse)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@PO_ID", DG.Item(1, 0).Value.ToString)
                cmd.Parameters.AddWithValue("@Barcode", bar_barcode)
                cmd.Parameters.AddWithValue("@Description", bar_desc)
                cmd.Parameters.AddWithValue("@Qty", bar_qty)
                cmd.Parameters.AddWithValue("@Now", CStr(Now))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            Next

            ' Closes the production order form and opens it again in ReOpen mode for this order.
            ' Receiver and PO_ID are set before Show so they are in place when that form loads,
            ' and its product grid handler is then called directly; this form closes last.
            Frm_Operations_Production_Order.Close()

            Frm_Operations_Production_Order.Receiver = "ReOpen"
            Frm_Operations_Production_Order.PO_ID = DG.Item(1, 0).Value.ToString
            Frm_Operations_Production_Order.Show()
            Frm_Operations_Production_Order.DG_Products_CellContentClick(Nothing, Nothing)
            Me.Close()

        End If



    End Sub

    ''' <summary>
    ''' Revokes the selected order after a Yes/No prompt whose default button is No. The branch
    ''' follows the checked radio button, not the grid contents, so the grid must have been filled
    ''' for the same order type. Every id comes from column 1 of the first selected row, so a row
    ''' must be selected.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Revoke the order: ",
                                                                    MsgBoxStyle.DefaultButton2 +
                                                                    MsgBoxStyle.Critical +
                                                                    MsgBoxStyle.YesNo,
                                                                    "Confirm Update !") = MsgBoxResult.Yes Then
            If RB_Production_Orders.Checked Then
                ' The order of this select list matters: the values are read back from DG_Temp by
                ' position 0 to 6.
                sql = " Select C_ID,Total_Selling,Status,CT_ID,Split_Flag,Total_Money,Total_Gold_995 
from Production_Order where id =@ID and delete_flag='0'"

                cmd = New SqlCommand(sql, con)
                ' Looks up the selected order by id, skipping deleted orders.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()

                ' DG_Temp serves as a scratch grid to read the single result row by index; if the
                ' order is deleted or missing there is no row 0 and the reads fail.
                DG_Temp.DataSource = dt
                C_ID = DG_Temp.Item(0, 0).Value.ToString
                ToTal_Selling = DG_Temp.Item(1, 0).Value.ToString
                Dim Status = DG_Temp.Item(2, 0).Value.ToString
                CT_ID = DG_Temp.Item(3, 0).Value.ToString
                Dim DualCurrency = DG_Temp.Item(4, 0).Value.ToString
                Dim ToTal_Selling_Curr1 As String
                Dim ToTal_Selling_Curr2 As String

                ' Split orders credit money and gold separately, e.g. Total_Money 300 and
                ' Total_Gold_995 2.5 give a credit of 300 and 2.5 grams.
                If DualCurrency.Trim = "1" Then
                    ToTal_Selling_Curr1 = DG_Temp.Item(5, 0).Value.ToString
                    ToTal_Selling_Curr2 = DG_Temp.Item(6, 0).Value.ToString

                Else
                    ' Without a split, the whole total is credited in money and nothing in grams;
                    ' e.g. a total of 900 gives 900 and 0.
                    ToTal_Selling_Curr1 = ToTal_Selling
                    ToTal_Selling_Curr2 = "0"
                End If

                ' Only a sold order charged the client, so only this branch credits the client
                ' back.
                If Status = "Finished - Sell" Then
                    'Check Client Balance
                    sql = "Select account_balance,Account_Balance_Gold from clients where id=@C_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_bal = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_bal)
                    con.Close()

                    DG_Temp.DataSource = dt_bal
                    ' Column 0 is the money balance and column 1 the gold balance, in the order of
                    ' the select above.
                    Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                    Dim Balance_Before_2 As String = DG_Temp.Item(1, 0).Value.ToString

                    ' Example: balances 1000 and 10 with credits 300 and 2.5 give after-balances
                    ' of 700 and 7.5.
                    Balance_After = Balance_Before - ToTal_Selling_Curr1
                    Dim Balance_After_2 As String = Balance_Before_2 - ToTal_Selling_Curr2

                    'Update Balance Client_Statement
                    sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
                     Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                    Reference,C_ID,R_ID,Priority) values (@Now,'0',@Credit,@Balance_Before,
         @Balance_After,
         '0',@Credit_Grams,@Balance_Before_Grams,
         @Balance_After_Grams,'PROD ORDDER RETURN',@C_ID,@R_ID,'5')"

                    ' The statement row records the reversal as a credit in money and grams with
                    ' both before and after balances, and R_ID ties it to the production order id.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Credit", ToTal_Selling_Curr1)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Credit_Grams", ToTal_Selling_Curr2)
                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_2)
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_2)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    cmd.Parameters.AddWithValue("@R_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Update Balance Client
                    sql = " Update clients set Last_Transaction_Date=@Now,Account_Balance = @Balance_After,
            account_balance_Gold = @Balance_After_Grams where ID=@C_ID"
                    ' Writes the same after-balances to the client so the account matches the
                    ' statement row just added.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_2)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Update Production_Order
                    sql = " Update Production_Order set Status='Pending' where id =@ID "
                    ' Setting the status back to Pending is what removes the order from later
                    ' searches, which list only finished orders.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                ElseIf Status = "Finished - Stock" Then
                    'Update Production_Order
                    sql = " Update Production_Order set Status='Pending' where id =@ID "
                    ' A stock order charged no client, so revoking it means reopening the order
                    ' and withdrawing the stock it produced.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Set Audit Log
                    sql = "Insert into inventory_Audit_log (warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  '',@User,'Revoke Production Order',@Barcode,N'','1',@Now,'Production Revoke' ,'0','0','0','1')"
                    ' Logged once per order with quantity 1 and the barcode taken from grid column
                    ' 2, unlike the per-barcode loop in Load.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Update Inventory
                    sql = " Update inventory set delete_flag='1',Delete_By=@User,Last_Modified=@Now where PO_ID=@PO_ID and Inventory_Type='Production'"
                    ' Soft-deletes every production inventory row of the order in one statement.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@PO_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Marks pending transfer entries (Approval_Required 1) for this order's
                    ' barcodes with '999' and a revoke remark. The subquery filters only on PO_ID
                    ' and Inventory_Type, so it still finds the barcodes soft-deleted just above.
                    sql = "Update Transfer_Branch_Log set 
                Approval_Required = '999', Remarks='Revoke Production Order'                            
                            Where Approval_Required =1 and Barcode in (
                        Select Barcode from Inventory where PO_ID= @PO_ID and Inventory_Type='Production'
)
                    "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@PO_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If


                ' Reached for any status, so an order whose status matched neither branch is still
                ' reported as revoked and reopened.
                Cls_Other_Functions.LocalizedMsgBox("Production Order was successfully Revoked.",
                    MsgBoxStyle.Information, "")

                Frm_Operations_Production_Order.Close()
                Frm_Operations_Production_Order.Receiver = "ReOpen"
                Frm_Operations_Production_Order.PO_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
                ' Revoke_Flag is set only on this interactive path, not in Load's automatic
                ' revoke.
                Frm_Operations_Production_Order.Revoke_Flag = "1"
                Frm_Operations_Production_Order.Show()
                Frm_Operations_Production_Order.DG_Products_CellContentClick(Nothing, Nothing)
                Me.Close()

            ElseIf RB_Repair_Order.Checked Then
                ' When Bill_Repairs is not "1" the client account was charged directly and the
                ' charge is reversed here; otherwise the billed sale is returned through the
                ' return forms.
                If Frm_Main.Bill_Repairs <> "1" Then
                    sql = " Select Client_ID,Total_Selling_Price,Total_TTC from Product where id =@ID and delete_flag='0'"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()

                    DG_Temp.DataSource = dt
                    C_ID = DG_Temp.Item(0, 0).Value.ToString
                    ' The credited amount is Total_TTC (column 2), not Total_Selling_Price.
                    ToTal_Selling = DG_Temp.Item(2, 0).Value.ToString


                    'Check Client Balance
                    sql = "Select account_balance from clients where id=@C_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_bal = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_bal)
                    con.Close()

                    DG_Temp.DataSource = dt_bal
                    Balance_Before = DG_Temp.Item(0, 0).Value.ToString

                    ' Example: a balance of 500 and a Total_TTC of 120 give an after-balance of
                    ' 380.
                    Balance_After = Balance_Before - ToTal_Selling

                    'Update Balance Client_Statement
                    sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Now,'0',@Credit,@Balance_Before,@Balance_After,'REPAIR ORD RETURN',@C_ID,@R_ID,'5')"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Credit", ToTal_Selling)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    cmd.Parameters.AddWithValue("@R_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Update Balance Client
                    sql = " Update clients set Account_Balance = @Balance_After where ID=@C_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Else
                    ' Column 4 of the selected row supplies the reference number used to find the
                    ' sale that billed this repair.
                    Dim Invoice = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString

                    Dim ReturnReference As String
                    ReturnReference = "Repair Ref #" & Invoice
                    'get I_ID 
                    sql = " Select top 1 I_ID from Order_Main where Delete_Flag='0'
                        and Remarks like '%' + @Reference + '%' order by id desc
                        "
                    ' Takes the newest live Order_Main whose Remarks contain "Repair Ref #" plus
                    ' that number, e.g. "Repair Ref #88", as the billing sale.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Reference", ReturnReference)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Order_Main = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Order_Main)
                    con.Close()

                    'If No Order_Main exit
                    If dt_Order_Main.Rows.Count = 0 Then
                        Cls_Other_Functions.LocalizedMsgBox("Order Return can not be done; Need to complete it from Sales Return")
                        Exit Sub
                    Else


                        Dim Inv = dt_Order_Main.Rows(0).Item(0).ToString

                        'If More than 1 Record exit
                        sql = "Select count(*) from  Order_Main S,Order_Details OD where  od.Entry_Date= O_Date            
                        and od.Delete_Flag='0' and S.Delete_Flag='0' 
                     and od.warehouse = s.warehouse and S.I_ID=@I_ID "

                        ' Counts detail lines tied to that sale by matching entry date and
                        ' warehouse; the automatic return runs only when there is at most one, so
                        ' a sale that also holds other items must be returned by hand.
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@I_ID", Inv)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt_od_s = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt_od_s)
                        con.Close()
                        If dt_od_s.Rows.Count = 0 Then
                            Cls_Other_Functions.LocalizedMsgBox("Order Return can not be done; Need to Complete it from Sales Return")
                            Exit Sub
                        Else
                            ' Example: a count of 1 continues to the automatic return, while 3
                            ' stops here with the message.
                            If dt_od_s.Rows(0).ItemArray(0) > 1 Then
                                Cls_Other_Functions.LocalizedMsgBox("Order Return can not be done; Order has multiple Items Other than the Repair Order. Need to do it from Sales Return")
                                Exit Sub
                            Else
                                ' Drives the lookup and return forms as a user would: load the
                                ' invoice, search, pick its first row, move it into the return,
                                ' select the first buffered line and save. The steps depend on
                                ' this order and on each form's first row being the right one.
                                Frm_lookUp_Invoice.T_Invoice_Number.Text = Inv
                                Frm_lookUp_Invoice.Show()
                                Frm_lookUp_Invoice.receiver = "RETURN"
                                Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
                                Frm_lookUp_Invoice.DG.Rows(0).Selected = True
                                Frm_lookUp_Invoice.DG_CellContentClick(Nothing, Nothing)

                                Frm_Operations_Return.DG_Buffer.Rows(0).Selected = True
                                Frm_Operations_Return.DG_Buffer_CellContentClick(Nothing, Nothing)
                                Frm_Operations_Return.B_Save_Click(Nothing, Nothing)
                            End If

                        End If

                    End If


                End If


                'Update Product
                sql = " Update Product set Status='Pending' where id =@ID "
                ' Runs for both billing modes once the reversal or the automatic return is done;
                ' any earlier Exit Sub skips it.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                'Update Product_Details 
                sql = " Update Product_Details set Bill_Flag='0' where P_id =@ID "
                ' Clears the billed flag on the product's detail lines; the remodel branch below
                ' has no such step.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Cls_Other_Functions.LocalizedMsgBox("Repair Order was successfully Revoked.",
                    MsgBoxStyle.Information, "")

                Me.Close()

            ElseIf RB_Remodel_Order.Checked Then
                ' Takes the same two paths as the repair branch, with "Remodel Ref #" as the sales
                ' reference.
                If Frm_Main.Bill_Repairs <> "1" Then
                    sql = " Select Client_ID,Total_Selling_Price,Total_TTC from Product where id =@ID and delete_flag='0'"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()

                    DG_Temp.DataSource = dt
                    C_ID = DG_Temp.Item(0, 0).Value.ToString
                    ToTal_Selling = DG_Temp.Item(2, 0).Value.ToString


                    'Check Client Balance
                    sql = "Select account_balance from clients where id=@C_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_bal = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_bal)
                    con.Close()

                    DG_Temp.DataSource = dt_bal
                    Balance_Before = DG_Temp.Item(0, 0).Value.ToString

                    ' Example: a balance of 800 and a Total_TTC of 200 give an after-balance of
                    ' 600.
                    Balance_After = Balance_Before - ToTal_Selling

                    'Update Balance Client_Statement
                    sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Now,'0',@Credit,@Balance_Before,@Balance_After,'REPAIR ORD RETURN',@C_ID,@R_ID,'5')"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Credit", ToTal_Selling)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    cmd.Parameters.AddWithValue("@R_ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    'Update Balance Client
                    sql = " Update clients set Account_Balance = @Balance_After where ID=@C_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@C_ID", C_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Else
                    Dim Invoice = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString

                    Dim ReturnReference As String
                    ReturnReference = "Remodel Ref #" & Invoice
                    'get I_ID 
                    sql = " Select top 1 I_ID from Order_Main where Delete_Flag='0'
                        and Remarks like '%' + @Reference + '%' order by id desc
                        "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Reference", ReturnReference)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Order_Main = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Order_Main)
                    con.Close()

                    'If No Order_Main exit
                    If dt_Order_Main.Rows.Count = 0 Then
                        ' This message and the two below stop the revoke before any change is
                        ' made.
                        Cls_Other_Functions.LocalizedMsgBox("Order Return can not be done; Need to do it from Sales Return")
                        Exit Sub
                    Else


                        Dim Inv = dt_Order_Main.Rows(0).Item(0).ToString

                        'If More than 1 Record exit
                        sql = "Select count(*) from  Order_Main S,Order_Details OD where  od.Entry_Date= O_Date            
                        and od.Delete_Flag='0' and S.Delete_Flag='0' 
                     and od.warehouse = s.warehouse and S.I_ID=@I_ID "

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@I_ID", Inv)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt_od_s = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt_od_s)
                        con.Close()
                        If dt_od_s.Rows.Count = 0 Then
                            Cls_Other_Functions.LocalizedMsgBox("Order Return can not be done; Need to do it from Sales Return")
                            Exit Sub
                        Else
                            If dt_od_s.Rows(0).ItemArray(0) > 1 Then
                                Cls_Other_Functions.LocalizedMsgBox("Order Return can not be done; Order has multiple Items Other than the Remodel Order. Need to do it from Sales Return")
                                Exit Sub
                            Else
                                Frm_lookUp_Invoice.T_Invoice_Number.Text = Inv
                                Frm_lookUp_Invoice.Show()
                                Frm_lookUp_Invoice.receiver = "RETURN"
                                Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
                                Frm_lookUp_Invoice.DG.Rows(0).Selected = True
                                Frm_lookUp_Invoice.DG_CellContentClick(Nothing, Nothing)

                                Frm_Operations_Return.DG_Buffer.Rows(0).Selected = True
                                Frm_Operations_Return.DG_Buffer_CellContentClick(Nothing, Nothing)
                                Frm_Operations_Return.B_Save_Click(Nothing, Nothing)
                            End If

                        End If

                    End If


                End If


                'Update Product
                sql = " Update Product set Status='Pending' where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                Cls_Other_Functions.LocalizedMsgBox("Remodel Order was successfully Revoked.",
                    MsgBoxStyle.Information, "")

                Me.Close()
            End If

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds one of three queries from the checked radio button and adds each optional filter only
    ''' when its input is filled. Repair and remodel searches list Product rows in status Finished
    ''' and can filter by warehouse. Production searches list orders in either finished status and
    ''' can filter by inventory reference instead.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        If RB_Repair_Order.Checked = True Then
            ' Each query joins to Clients for the name and mobile filter; the revoke code reads
            ' the order id from grid column 1 and, for repair and remodel, the sales reference
            ' from column 4.
            sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Repair Order' and C.ID = p.Client_ID 
               
                and  p.delete_flag='0' and status ='Finished'"

            If Not (T_Name_Mobile.Text = "") Then
                ' Example: typing 0551 matches any client whose name or mobile contains 0551.
                sql += " and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') "
            End If


            'add a condition for the warehouse
            If Not (CB_Warehouse.Text = "") And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
                sql += " and p.warehouse =@Warehouse "

            End If

            If CB_ALL_DATES.Checked = False Then
                ' The upper bound is the start of the day after To, so the whole of the To day is
                ' included.
                sql = sql & "  and p.Entry_Date >= @Date_From and p.Entry_Date < @Date_To   "
            End If

            'add condition if not empty for the order
            If Not (T_SO_Reference.Text = "") Then
                sql += " and p.ID =@Order_ID "
            End If

        ElseIf RB_Remodel_Order.Checked = True Then

            sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status,   Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Remodel Order' and C.ID = p.Client_ID 
               
                and  p.delete_flag='0' and status ='Finished'"

            If Not (T_Name_Mobile.Text = "") Then
                sql += " and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') "
            End If


            'add a condition for the warehouse
            If Not (CB_Warehouse.Text = "") And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
                sql += " and p.warehouse =@Warehouse "

            End If

            If CB_ALL_DATES.Checked = False Then
                sql = sql & "  and p.Entry_Date >= @Date_From and p.Entry_Date < @Date_To   "
            End If

            'add condition if not empty for the order
            If Not (T_SO_Reference.Text = "") Then
                sql += " and p.ID =@Order_ID "
            End If

        ElseIf RB_Production_Orders.Checked = True Then
            ' The production list shows Split_Flag, Total_Money and Total_Gold_995, but the revoke
            ' reads them again from the database rather than from the grid.
            sql = "select p.ID,Inventory_Ref_Number as [InvRef#], Entry_Date, C.Name,  Ref_Number, Qty, Description, Status,Total_Cost,
                Profit_Percentage as [Margin Profit Mutliplier],Total_Selling, Counter, Employee,Split_Flag,Total_Money,Total_Gold_995 from Production_Order P, Clients C where C.ID = p.C_ID 
                        and p.delete_flag='0' and status in ('Finished - Sell','Finished - Stock')"

            If Not (T_Name_Mobile.Text = "") Then
                sql += " and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') "
            End If


            If CB_ALL_DATES.Checked = False Then
                sql = sql & "  and p.Entry_Date >= @Date_From and p.Entry_Date < @Date_To   "
            End If

            'add condition if not empty for the order
            If Not (T_SO_Reference.Text = "") Then
                sql += " and p.ID =@Order_ID "
            End If

            If Not (T_Inv_Reference.Text = "") Then
                sql += "  and  Inventory_Ref_Number =@Inv_Ref "
            End If

        End If

        ' Newest first, which is why Load's automatic revoke takes row 0.
        sql += " Order by P.ID desc"
        cmd = New SqlCommand(sql, con)
        ' Every parameter is supplied on each search whether or not the built SQL refers to it, so
        ' an optional filter only needs its SQL fragment added above.
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.AddDays(1))
        cmd.Parameters.AddWithValue("@Order_ID", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Inv_Ref", T_Inv_Reference.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Replaces the grid's data; the columns change with the order type searched.
        DG.DataSource = dt


    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub


    Private Sub RB_Productoin_Orders_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Production_Orders.CheckedChanged
        Check_Radio()
    End Sub

    Private Sub RB_Repair_Order_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Repair_Order.CheckedChanged
        Check_Radio()
    End Sub

    ''' <summary>
    ''' Shows the inventory reference filter only for production orders and empties it otherwise, so
    ''' an earlier value is not carried into a later production search unseen.
    ''' </summary>
    Sub Check_Radio()
        If RB_Production_Orders.Checked Then
            L_Inv_Ref_Number.Visible = True
            T_Inv_Reference.Visible = True
        Else
            L_Inv_Ref_Number.Visible = False
            T_Inv_Reference.Visible = False
            T_Inv_Reference.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Enter runs the search at once; the name/mobile and inventory reference boxes behave the same
    ''' way.
    ''' </summary>
    Private Sub T_SO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SO_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then    'Handle the ' key.
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' Keys.Enter is 13, the carriage return code produced by the Enter key.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub T_SO_Reference_TextChanged(sender As Object, e As EventArgs) Handles T_SO_Reference.TextChanged

    End Sub

    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then    'Handle the ' key.
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub T_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_Name_Mobile.TextChanged

    End Sub

    ''' <summary>
    ''' Only shown for production orders, where B_Search_Click matches it exactly against
    ''' Inventory_Ref_Number.
    ''' </summary>
    Private Sub T_Inv_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Inv_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then    'Handle the ' key.
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub T_Inv_Reference_TextChanged(sender As Object, e As EventArgs) Handles T_Inv_Reference.TextChanged

    End Sub
End Class
