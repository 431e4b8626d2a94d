' Handles the detail side of a remodel order: it creates or updates the order's product row and
' image, adds raw-material lines, reloads every detail grid and total, returns imported stones to
' inventory, and hands finished orders to sales. All methods share form-level state: the
' connection con, the current transaction, the working sql/cmd/adp variables, P_ID (the product ID
' of the open order) and the Transaction_Failed flag. Write handlers close any open connection,
' open it, begin a transaction, and then commit or roll back. They call Load_Details only when
' Transaction_Failed is still "0". Load_Details opens and closes con around each query, so it runs
' after the writers' Finally has closed the connection. Return_To_Stock neither opens, commits nor
' rolls back; it needs a caller that already holds con open with a live transaction.
Imports System.Data.SqlClient
Imports System.IO
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts Imported_Carat, and Imported_Stone_Count when stones are counted, back onto the live
    ''' Stones_Inventory row for Import_Barcode, then writes a Gems_Audit_Log row with the new
    ''' balances. Every command is attached to the shared transaction, so the caller decides whether
    ''' the return is committed. If no live row with carat above zero matches, the user is told and
    ''' nothing is written.
    ''' </summary>
    Sub Return_To_Stock()
        ' The carat>0 filter means an item whose carat has dropped to zero counts as gone, so the
        ' return is skipped rather than reviving it. Of this row only NoStones_Flag is read.
        sql = " select   Carat, Cut, Clarity, Color,Stone_Size, Stones_Qty, Purchase_Price_Carat, Purchase_Price_Carat_After_Discount, Stone_Cost_Price,Certificate_Flag, Certificate_Type, 
                 Certificate_Number, Cachette_Number,S_ID,Barcode,NoStones_Flag,
                 Selling_Price_Carat, Discount_Selling, Dimension_Length, Dimension_Width, Dimension_Depth,Stone_Type,S_ID

                    from Stones_Inventory  
                 where Barcode=@Barcode and delete_flag='0' and carat>0"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        cmd.Transaction = transaction
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        If dt1.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Item No Longer Exist in Stock, Carats will not be return to Inventory", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A flag of "1" marks an item tracked by carat alone: only Carat is increased and the log
        ' says "Stones Not Counted". Any other value, including empty, increases both Carat and
        ' Stones_Qty.
        Dim Flag As String = dt1.Rows(0)("NoStones_Flag").ToString.Trim
        If Flag.Trim = "1" Then
            ' The addition runs in SQL on the stored value. For example, a stored Carat of 2.5
            ' with Imported_Carat "0.75" leaves 3.25.
            sql = "Update Stones_Inventory set Carat=Carat+@Carat 
                where Barcode=@Barcode
                and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Imported_Carat
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            'Query for Audit Log
            Dim CT_Balance As String
            Dim Stones_Balance As String
            ' This runs inside the same transaction, so it sees the balance just updated. It has
            ' no delete_flag filter, and the first matching row is taken as the balance.
            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            adp = New SqlDataAdapter(cmd)
            Dim dt_AL1 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_AL1)
            CT_Balance = dt_AL1.Rows(0)("Carat")
            Stones_Balance = dt_AL1.Rows(0)("Stones_Qty")
            'End of Query for Audit Log
            '
            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            ' The audit row records the amount returned (CT) next to the resulting balances. The
            ' Action text starts with a space and ends with the order's reference number.
            ' Entry_Date is Now converted to a string in the machine's local format.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
            cmd.Parameters.Add("@Action", SqlDbType.NVarChar).Value = " Delete at Remodel - " & T_Ref_Number.Text
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Stones Not Counted"
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt_AL1.Rows(0)("Warehouse")
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
        Else
            '' update stone inventory
            sql = "Update Stones_Inventory set Carat=Carat+@Carat ,
                Stones_Qty= Stones_Qty+@Stones_Qty 
                where Barcode=@Barcode
                and delete_flag='0'"
            ' Same update as the carat-only branch, with the stone count added to Stones_Qty as
            ' well.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Imported_Carat
            cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = Imported_Stone_Count
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            '
            'Query for Audit Log
            Dim CT_Balance As String
            Dim Stones_Balance As String
            ' Re-reads the balance after the update, within the transaction, for the audit row
            ' below.
            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            adp = New SqlDataAdapter(cmd)
            Dim dt_AL1 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_AL1)
            CT_Balance = dt_AL1.Rows(0)("Carat")
            Stones_Balance = dt_AL1.Rows(0)("Stones_Qty")
            'End of Query for Audit Log
            '
            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
            cmd.Parameters.Add("@Action", SqlDbType.NVarChar).Value = " Delete at Remodel - " & T_Ref_Number.Text
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
            ' Here the audit log gets the actual stone count returned instead of the fixed text
            ' used for carat-only items.
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Imported_Stone_Count
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt_AL1.Rows(0)("Warehouse")
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected service line into the edit boxes and reveals the update and delete
    ''' buttons. The buttons are made visible before the copy, so they stay visible even if the copy
    ''' fails. Any error, such as no selected row or a missing cell, is swallowed and can leave the
    ''' boxes only partly filled.
    ''' </summary>
    Private Sub DG_Other_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Other.CellContentClick
        Try
            B_Update_Other.Visible = True
            B_Delete_Other.Visible = True
            CB_Type_Of_Service.Text = DG_Other.Item("Service_Type", DG_Other.SelectedRows(0).Index).Value.ToString
            T_Services_Description.Text = DG_Other.Item("Service_Description", DG_Other.SelectedRows(0).Index).Value.ToString
            T_Cost_Price_Services.Text = DG_Other.Item("Cost_Price", DG_Other.SelectedRows(0).Index).Value.ToString
            T_Selling_Price_Services.Text = DG_Other.Item("Selling_Price", DG_Other.SelectedRows(0).Index).Value.ToString
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the import popup keyed by this order's reference number, with weights labelled in
    ''' carats. Show is non-modal, so this handler returns at once and the popup does its work on
    ''' its own.
    ''' </summary>
    Private Sub B_Gems_Import_Click(sender As Object, e As EventArgs) Handles BP_Gems_Import.Click
        'Upload of Purchase-Stock return initiated..
        Frm_Popup_Import_Stock.Barcode = T_Ref_Number.Text
        ' The popup branches on this Receiver text, so the string must match what the popup
        ' expects.
        Frm_Popup_Import_Stock.Receiver = "Remodel Details" 'If Receiver is Remodel->This is used in the Return functionality
        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
        Frm_Popup_Import_Stock.Show()
    End Sub
    ''' <summary>
    ''' Only the exact status "Pending" is blocked; any other text, including empty, passes this
    ''' check.
    ''' </summary>
    Private Sub B_PUSH_SALES_Click(sender As Object, e As EventArgs) Handles B_PUSH_SALES.Click
        If CB_Product_Status.Text = "Pending" Then
            Cls_Other_Functions.LocalizedMsgBox("Need to update the status to finished first")
            Exit Sub
        Else
        End If
        ' Blocks the push only when repair billing is on and a sales order form is open for a
        ' different client. With no sales order form open, the push goes ahead.
        If Frm_Main.Bill_Repairs = "1" And Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any _
            And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Order is open for a different Client, Need to close before proceeding with Push to Sales", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Checked is compared with the string "True", which VB converts, so this acts as a plain
        ' Boolean test. As with the sales check, it blocks only when an appraisal form for another
        ' client is open.
        If CB_Valuation.Checked = "True" And Application.OpenForms().OfType(Of Frm_Operations_Appraisal).Any _
            And Frm_Operations_Appraisal.C_ID <> Client_Id Then
            Cls_Other_Functions.LocalizedMsgBox("Please Close the Appraisal Order first", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Push_To_Sales is set before Save_Remodel runs, and the form closes right after it.
        Push_To_Sales = "1"
        Save_Remodel()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Adds one raw-material line to the open order in its own transaction, then reloads the grids
    ''' on success. Blank weight and price boxes are set to "0" in the textboxes themselves, so the
    ''' user sees the zeros even if the insert later fails.
    ''' </summary>
    Private Sub B_Gold_Add_Click(sender As Object, e As EventArgs) Handles B_Gold_Add.Click
        If T_Weight.Text = "" Then
            T_Weight.Text = "0"
        End If
        If T_Cost_Price_Gold.Text = "" Then
            T_Cost_Price_Gold.Text = "0"
        End If
        If T_Selling_Price_Gold.Text = "" Then
            T_Selling_Price_Gold.Text = "0"
        End If
        ' The radio buttons choose the value written to Source. The Stock_Type column takes
        ' CB_Stock_Type.Text instead.
        Dim Stock_Type As String = ""
        If RB_G_Own_Material.Checked Then
            Stock_Type = "Own Material"
        Else
            Stock_Type = "Stock Material"
        End If
        ' An empty import flag is stored as "0", so manually entered lines are saved with "0".
        If Import_Flag_Gold = "" Then
            Import_Flag_Gold = "0"
        End If
        '
        Try
            ' Closing any open connection first gives this insert a fresh connection and
            ' transaction. It also means any transaction still open on con is abandoned.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            Transaction_Failed = "0"
            '
            sql = " Insert into  Remodel_details (Type,RM_ID, Entry_Date, Modified_By,
              Delete_Flag,Stock_Type,Weight,Cost_Price,Selling_Price,Import_Flag,Source,Import_From )
                    Values (@Type,@RM_ID, @Entry_Date, @Modified_By,
              @Delete_Flag,@Stock_Type,@Weight,@Cost_Price,@Selling_Price,@Import_Flag,@Source,@Import_From)
    
                "
            cmd = New SqlCommand(sql, con)
            ' P_ID links the line to the order. It must be set by B_Create_Product_Click or a
            ' product-grid click before lines are added.
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            ' The literal 'Row Material' must match the Type filter in Load_Details, or the new
            ' line will not appear in DG_GOLD or the weight total.
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Row Material"
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Gold.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Gold.Text
            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gold
            cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Stock_Type
            cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gold
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"

            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()

            ' On failure the inputs are left in place, so the user can correct them and retry.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Only on success are the inputs cleared, the import flag reset to empty, and the grids
        ' reloaded.
        If Transaction_Failed = "0" Then
            T_Weight.Clear()
            T_Cost_Price_Gold.Clear()
            T_Selling_Price_Gold.Clear()
            Import_Flag_Gold = ""
            Import_Flag_Gold = ""
            Load_Details()
        End If
    End Sub
    ''' <summary>
    ''' Rebinds the raw-material, gems, other-services and summary grids, and refreshes Total_Weight
    ''' and the two price totals, all filtered to live lines of order P_ID. Each query opens and
    ''' closes con itself with no transaction. It must not run while con is already open, because
    ''' opening an open SqlConnection throws.
    ''' </summary>
    Sub Load_Details()
        If P_ID = "" Then Exit Sub 'Search for Order will not exist if it was not selected
        '1.ROW MATERIAL DATA
        sql = " Select ID,Source,Entry_Date,
              Stock_Type,Weight,Cost_Price,Selling_Price,Import_Flag,Import_From,Modified_By
                From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Row Material'
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt_gold As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_gold)
        con.Close()
        DG_GOLD.DataSource = dt_gold
        DG_GOLD.Columns(1).Visible = False 'Hidding the ID Column
        '7.Total r.m weight
        Try
            ' Sum over no rows gives one NULL row; DBNull.ToString gives "", so Total_Weight
            ' becomes empty. Any error is swallowed and leaves Total_Weight at its previous value.
            sql = " Select Sum(Weight) 
                From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Row Material'
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt_Total_Weight As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Total_Weight)
            con.Close()
            Total_Weight = dt_Total_Weight.Rows(0).ItemArray(0).ToString
        Catch
        End Try
        '2.GEMS DATA
        sql = " Select ID,Source,Entry_Date,
               Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Cost_Price,Selling_Price,Import_Flag,Import_From, Modified_By
                From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Gems'
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt_Gems As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Gems)
        con.Close()
        DG_Gems.DataSource = dt_Gems
        DG_Gems.Columns(1).Visible = False 'Hidding the ID Column
        '4.OTHER SERVICES
        sql = " Select ID,Source,Entry_Date,
              Service_Type,Service_Description,Cost_Price,Selling_Price,Modified_By
                From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Other Services'
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt_Other As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Other)
        con.Close()
        DG_Other.DataSource = dt_Other
        DG_Other.Columns(1).Visible = False 'Hidding the ID Column


        '3.SUMMARY DATA
        sql = " Select Type,Service_Type,Sum(Cost_Price) as [Cost Price],Sum(Selling_Price) as [Selling Price]
                  From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID 
                    Group by Type,Service_Type
                    "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt_Summary As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Summary)
        con.Close()
        DG_Summary.DataSource = dt_Summary
        '5.SUM OF COST PRICE AND SELLING PRICE
        sql = " Select Sum(Cost_Price),Sum(Selling_Price)
                  From Remodel_Details where Delete_Flag='0' and RM_ID=@RM_ID 
                  
                    "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt_Sum As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Sum)
        con.Close()
        ' For an order with no lines, Sum returns one row of NULLs, which are shown as "0". On any
        ' other failure the Catch writes "0" only into boxes that are empty, so a box that already
        ' holds a value keeps it.
        Try
            If dt_Sum.Rows.Count > 0 Then
                T_Total_Cost_Price.Text = If(IsDBNull(dt_Sum.Rows(0).ItemArray(0)), "0", dt_Sum.Rows(0).ItemArray(0).ToString)
                T_Total_Selling_Price.Text = If(IsDBNull(dt_Sum.Rows(0).ItemArray(1)), "0", dt_Sum.Rows(0).ItemArray(1).ToString)
            End If
        Catch
            If T_Total_Cost_Price.Text = "" Then
                T_Total_Cost_Price.Text = "0"
            End If
            If T_Total_Selling_Price.Text = "" Then
                T_Total_Selling_Price.Text = "0"
            End If
        End Try
        '
        B_DELETE_ROW.Visible = False
        ' Both row buttons are hidden after a reload, because the grids were rebound and no line
        ' is selected.
        B_UPDATE_ROW.Visible = False
        '
    End Sub
    ''' <summary>
    ''' The button's caption doubles as the mode flag. "CREATE ORDER" inserts a new product row and
    ''' captures its ID; any other caption updates the existing row. Both paths then store the
    ''' gallery image, all in one transaction.
    ''' </summary>
    Private Sub B_Create_Product_Click(sender As Object, e As EventArgs) Handles B_Create_Product.Click
        Try
            ' The transaction is opened before validation. An Exit Sub from a failed check still
            ' runs Finally, which closes the connection with nothing written. The code after End
            ' Try, including Load_Details, is skipped because Exit Sub leaves the method.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            Transaction_Failed = "0"
            'If the Button is Create Order Then-> this is the 1st time that the user entered that page
            If B_Create_Product.Text = "CREATE ORDER" Then
                'Creating the Order
                Entry_Date = Now
                ' A remodel order is always created with quantity 1.
                T_QTY.Text = "1"
                'If Ckecking all the Mandatory fields filled:
                If Client_Id = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Client Is mandatory", MsgBoxStyle.Information)
                    Exit Sub
                End If
                '
                If CB_Warehouse.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Warehouse Is mandatory", MsgBoxStyle.Information)
                    Exit Sub
                End If
                '
                If T_Description_Job.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Description Is mandatory", MsgBoxStyle.Information)
                    Exit Sub
                End If
                'If Repair Mandatory Serial is ON-> then it is mandatory. 
                If Frm_Main.Repair_Serial_Mandatory.Trim = "1" And T_Serial_Number.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Serial Number is mandatory", MsgBoxStyle.Information)
                    Exit Sub
                End If
                Load_VAT_Percentage()
                ' Type, Prefix, Product, Status, Delete_Flag, Paid_Amount, Delivery_Status and
                ' Total_Selling_Price are fixed literals for every new remodel order.
                ' SCOPE_IDENTITY returns the ID generated by this insert, which becomes P_ID.
                sql = "Insert into product (
                  Expected_Delivery_Date,Serial_number,Warehouse, Type, Entry_Date, Prefix, Ref, Ref_Number, Client_Id, Product, Qty, Description, Image, Status, Delete_Flag, Paid_Amount, Delivery_Status, Total_Selling_Price, modified_by, Employee) Values ( @Expected_Delivery_Date,@Serial_number,@Warehouse,'Remodel Order',@Entry_Date,'RM',@Ref,@Ref_Number,@Client_Id,'Remodel',@Qty,@Description,@Image,'Pending','0','0','Pending','0',@modified_by,@Employee) ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
                cmd.Parameters.Add("@Serial_number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                cmd.Parameters.Add("@Ref", SqlDbType.NVarChar).Value = Next_Ref
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Ref_Number.Text
                cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = Client_Id
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = T_QTY.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Job.Text
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = File_Name
                cmd.Parameters.Add("@modified_by", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee.Text
                cmd.Transaction = transaction
                P_ID = cmd.ExecuteScalar
                ' Changing the caption sends the next click to the update branch below.
                B_Create_Product.Text = "Update Order Details".ToUpper
                ''For Saving in DB
                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim ms_DB As New MemoryStream
                    ' The helper works on a Bitmap copy of the background image; the copy, the
                    ' result and the stream are disposed after the update.
                    Dim b As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim newImage As Image
                    If Frm_Main.Compress_Images <> "1" Then 'if compress image is off, the ResizeAndPadImage gets the second parameter of the quality
                        newImage = Cls_Other_Functions.ResizeAndPadImage(b, 1.0)
                    Else
                        newImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(b, 1, 500)
                    End If

                    newImage.Save(ms_DB, System.Drawing.Imaging.ImageFormat.Jpeg)
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms_DB.ToArray()
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    newImage.Dispose()
                    b.Dispose()
                    ms_DB.Dispose()
                End If
            Else
                ' The update branch rewrites only these five fields; Warehouse, Qty and the
                ' reference fields keep the values set at creation.
                sql = " Update product set
                            Serial_number=@Serial_number,
                              Client_Id=@Client_ID,
                                Description=@Description,Expected_Delivery_Date=@Expected_Delivery_Date,Employee=@Employee
                            Where ID=@ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                cmd.Parameters.Add("@Serial_number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
                cmd.Parameters.Add("@Client_ID", SqlDbType.NVarChar).Value = Client_Id
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Job.Text
                cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee.Text
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Same image handling as the create branch, so the stored image is replaced on
                ' every update while a picture is present.
                If PB_Gallery1.BackgroundImage IsNot Nothing Then
                    sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim ms_DB As New MemoryStream
                    Dim b As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim newImage As Image
                    If Frm_Main.Compress_Images <> "1" Then 'if compress image is off, the ResizeAndPadImage gets the second parameter of the quality
                        newImage = Cls_Other_Functions.ResizeAndPadImage(b, 1.0)
                    Else
                        newImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(b, 1, 500)
                    End If

                    newImage.Save(ms_DB, System.Drawing.Imaging.ImageFormat.Jpeg)
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms_DB.ToArray()
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    newImage.Dispose()
                    b.Dispose()
                    ms_DB.Dispose()
                End If
            End If

            ' One commit covers the product row and its image together. A failure in either one
            ' rolls back both.
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()

            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' The product panels appear only after a successful save, because lines can be added only
        ' once P_ID exists.
        If Transaction_Failed = "0" Then
            Load_Details()
            P_Product.Visible = True
            P_Product_Totals.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the clicked order in the details tab: it takes the product ID from column index 2,
    ''' loads the header, VAT percentage and lines, and switches tabs. A click on the grid's last
    ''' row is ignored.
    ''' </summary>
    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        If DG_Products.SelectedRows(0).Index = DG_Products.RowCount - 1 Then
            Exit Sub
        End If
        ' The details tab is added back and the summary tab removed, so only one of the two is
        ' ever in TC_Production.
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        '
        P_ID = DG_Products(2, DG_Products.SelectedRows(0).Index).Value.ToString
        Load_Product_Main()
        Load_VAT_Percentage()
        Load_Details()
        B_Create_Product.Text = "Update Order Details".ToUpper
        ' Whether the delete button shows is decided by the OP_Repair_Price_Update check below,
        ' which overrides this line.
        B_Delete_Product.Visible = True
        P_Product.Visible = True
        P_Product_Totals.Visible = True
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        If Frm_Main.OP_Repair_Price_Update = "ON" Then
            B_Delete_Product.Visible = True
        Else
            B_Delete_Product.Visible = False
        End If
        ' Writes whatever the date picker shows after the loads back to the product row. It runs
        ' on its own open and close of con, outside any transaction.
        sql = "Update product set Expected_Delivery_Date = @Expected_Delivery_Date " & " where id= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
End Class
