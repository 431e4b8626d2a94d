' Edits and reloads the stone rows of one stone master record, keyed by Inv_ST_MID, and keeps
' per-carat and total selling prices in step. Clicking a grid row copies it into the edit boxes.
' The update button writes those boxes back by row ID. Load_Details then refreshes the stone grid,
' the stone totals, the service grid and the service totals. The price boxes update each other
' through TextChanged handlers, and the shared Check_Stop_Price_Carat_Cost flag decides which
' direction runs. Return_To_Stock adds imported carats, and stones where they are counted, back to
' stock inside the caller's open transaction and writes an audit row.
Imports System.Data.SqlClient


Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes the total selling price from the per-carat price, but only when the flag is 1 and
    ''' CalDiscount is not 1. In per-piece mode the price is multiplied by T_Stones_Count, otherwise
    ''' by T_Carat; for example 1500 per carat at 0.75 carat gives 1125, rounded to two decimals.
    ''' Blank inputs skip the calculation. Text that cannot be converted to a number is swallowed by
    ''' the empty Catch, leaving the total unchanged.
    ''' </summary>
    Private Sub T_Selling_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_Price_Carat.TextChanged
        Try


            If CalDiscount <> 1 And Check_Stop_Price_Carat_Cost = 1 Then
                Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text
                If Sell_Stone_Per_Piece = "1" Then
                    If T_Stones_Count.Text <> "" And T_Selling_Price_Carat.Text <> "" Then
                        T_Total_Selling.Text = Math.Round(Selling_Price_Carat_After_Discount * T_Stones_Count.Text, 2)
                    End If
                Else
                    If T_Carat.Text <> "" And T_Selling_Price_Carat.Text <> "" Then
                        T_Total_Selling.Text = Math.Round(Selling_Price_Carat_After_Discount * T_Carat.Text, 2)
                    End If

                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Tags the shared lookup form with this caller's key before showing it, so the key is already
    ''' set when the lookup opens.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "PO OTHER DETAILS"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Total_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Selling.TextChanged
        ' The reverse of the selling handler, run only while the flag is 0. In per-piece mode it
        ' divides by T_Stones_Count and does nothing while that is blank.
        If T_Carat.Text <> "" And T_Total_Selling.Text <> "" And Check_Stop_Price_Carat_Cost = 0 Then

            ' T_Carat must be filled even in per-piece mode, because the outer check tests it
            ' before the mode is chosen.
            If Sell_Stone_Per_Piece = "1" Then
                If T_Stones_Count.Text = "" Then Exit Sub
                T_Selling_Price_Carat.Text = T_Total_Selling.Text / T_Stones_Count.Text
            Else
                T_Selling_Price_Carat.Text = T_Total_Selling.Text / T_Carat.Text
            End If
            ' The quotient is rounded to two decimals in a second assignment; for example a total
            ' of 1125 over 0.75 carat gives 1500. Because the flag is 0 here, the resulting change
            ' to T_Selling_Price_Carat does not recompute the total, so the two handlers do not
            ' feed each other.
            T_Selling_Price_Carat.Text = Math.Round(CDbl(T_Selling_Price_Carat.Text), 2)
            Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text

        End If
    End Sub

    ''' <summary>
    ''' Validates the edit boxes and writes them over the stone row selected in DG, matched by its
    ''' ID column. It then reloads the grids and resets the form for a new entry.
    ''' </summary>
    Private Sub B_UPDATE_ROW_Click(sender As Object, e As EventArgs) Handles B_UPDATE_ROW.Click

        Try
            ' Closes any connection left open by earlier code, because opening an already open
            ' SqlConnection throws; an error from closing is ignored.
            con.Close()
        Catch
        End Try
        ' Carat and total cost are the only required fields; the other boxes are saved as typed,
        ' blanks included.
        If T_Carat.Text = "" Then
            LocalizedMsgBox("Carat is mandatory")
            Exit Sub
        Else

            If T_Total_Cost.Text = "" Then
                LocalizedMsgBox("Cost is mandatory")
                Exit Sub
            End If

            sql = " Update Inventory_Stone_Details 
Set Modified_By=@Modified_By,
 Carat=@Carat, Cut=@Cut, Clarity=@Clarity, Color=@Color, 
Stones=@Stones, Stone_Type=@Stone_Type, Dimensions=@Dimensions,
Certificate_Number=@Certificate_Number,
            Purchase_Carat=@Purchase_Carat, Total_Cost=@Total_Cost,  
Selling_Carat=@Selling_Carat, Total_Selling=@Total_Selling, 
Approximate_Weight=@Approximate_Weight, Import_Flag=@Import_Flag, Import_Barcode=@Import_Barcode
        Where ID=@ID
    
                "
            Try
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text


            cmd.Parameters.Add("@Inventory_ID", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text

            ' Every value is sent as NVarChar text, so any conversion to a column's type happens
            ' on the server when the update runs.
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
            cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
            cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
            cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text


            cmd.Parameters.Add("@Purchase_Carat", SqlDbType.NVarChar).Value = T_Purchase_Price_Carat.Text
            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_Total_Cost.Text
            cmd.Parameters.Add("@Selling_Carat", SqlDbType.NVarChar).Value = T_Selling_Price_Carat.Text
            cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_Total_Selling.Text

            ' The checkbox is stored as "1" or "0", the same encoding DG_CellContentClick reads
            ' back.
            If CB_Approximate_Weight.Checked = True Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If
            ' Blank import markers are set to "0" in the shared fields themselves, so they stay
            ' "0" after this save. Nothing also compares equal to an empty string in Visual Basic,
            ' so a Nothing value is replaced too.
            If Import_Carat_Flag = "" Then
                Import_Carat_Flag = "0"
            End If
            If Import_Barcode = "" Then
                Import_Barcode = "0"
            End If
            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Carat_Flag
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = Import_Barcode

            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' The row ID comes from the first selected grid row, not from the edit boxes. The
            ' Finally below closes the connection whether or not the update succeeds.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
            cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' Reloading before clearing makes the grid and totals show the saved values. Hiding
            ' both buttons means a row must be clicked again before another update or delete.
            Load_Details()

            B_DELETE_ROW.Visible = False
            B_UPDATE_ROW.Visible = False
            Clear_Fields()
        End If
    End Sub

    ''' <summary>
    ''' Fills the stone grid, the stone totals, the service grid and the service totals for the
    ''' current Inv_ST_MID, opening and closing the shared connection around each query. A Nothing
    ''' Inv_ST_MID is sent as an empty string.
    ''' </summary>
    Sub Load_Details()

        sql = " Select ID,Entry_Date,Import_Barcode, Barcode, Description, Appraisal_Details, Carat, Cut,
Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number, Purchase_Carat,
Total_Cost, Selling_Carat, 
                  Total_Selling, Approximate_Weight, Import_Flag, 
Appraisal_Remarks,Add_Cost_Supplier,S_ID , (Select Name from Suppliers Where Suppliers.ID=Inventory_Stone_Details.S_ID) as [Name]
From Inventory_Stone_Details Where Inv_ST_MID = @Inv_ST_MID and delete_Flag='0' 

"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = If(Inv_ST_MID, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' Fill works on the connection already opened above and leaves it open, so the Close after
        ' it is what releases it.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Columns(0).Width = 130
        ' Columns are hidden by position, which follows the SELECT list: 1 Entry_Date, 4
        ' Description, 5 Appraisal_Details, 6 Carat, 17 Total_Selling, 18 Approximate_Weight, 21
        ' Add_Cost_Supplier. Reordering the SELECT changes which columns these lines hide. Hidden
        ' columns are still read by name when a row is clicked.
        DG.Columns(1).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(18).Visible = False
        DG.Columns(17).Visible = False
        DG.Columns(21).Visible = False
        DG.Columns("Add_Cost_Supplier").Visible = False

        DG.Columns("S_ID").Visible = False


        ' Sums cost, selling, carats and stones for the same master, counting only rows with a
        ' carat value; carat or stone text that is not numeric adds 0. With no matching rows, the
        ' query still returns one row of nulls.
        sql = " Select sum(Total_Cost),sum(Total_Selling),SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END),SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END)
                            from Inventory_Stone_Details
                            where Delete_Flag='0' and Inv_ST_MID =@Inv_ST_MID and Carat <>'' and Carat is not null
                            "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = If(Inv_ST_MID, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()

        Try
            ' A null sum cannot be converted to text, so the Catch shows 0 instead. Setting
            ' T_TOTAL_CARATS also fires its handler, which fills the gram equivalent.
            T_TOTAL_STONES_COST.Text = dt3.Rows(0).ItemArray(0)
        Catch
            T_TOTAL_STONES_COST.Text = "0"
        End Try
        Try
            T_TOTAL_STONES_SELLING.Text = dt3.Rows(0).ItemArray(1)
        Catch
            T_TOTAL_STONES_SELLING.Text = "0"
        End Try

        Try
            T_TOTAL_CARATS.Text = dt3.Rows(0).ItemArray(2)
        Catch
            T_TOTAL_CARATS.Text = "0"
        End Try
        Try
            T_Total_Stones.Text = dt3.Rows(0).ItemArray(3)
        Catch
            T_Total_Stones.Text = "0"
        End Try

        'read services
        sql = " Select  ID.ID, ID.Entry_Date,
  Service_Type, S.Name, Stones, Price_Per_Stone,
Total_Cost,Total_Selling, Notes ,Modified_By,ID.S_ID,Add_Cost_Supplier 
From Inventory_Service_Details ID, Suppliers S  
where Inv_ST_MID =@Inv_ST_MID 
and ID.Delete_Flag='0' and (Gold_Flag is null or Gold_Flag='0')
and ID.S_ID=S.ID
"
        ' Services come from an inner join with Suppliers, so a service row without a matching
        ' supplier is left out. Rows whose Gold_Flag is anything other than null or '0' are
        ' excluded.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = If(Inv_ST_MID, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Services.DataSource = dt2
        DG_Services.Columns(0).Width = 130
        ' Service columns are also hidden by SELECT position: 1 Entry_Date and 10 S_ID.
        DG_Services.Columns(1).Visible = False
        DG_Services.Columns(10).Visible = False
        DG_Services.Columns("Add_Cost_Supplier").Visible = False
        Dim i As Integer
        ' Totals start at 0, so a master with no services shows 0 rather than values left from a
        ' previous load.
        T_Total_Service_Cost.Text = "0"
        T_Total_Service_Selling.Text = "0"

        Try
            If dt2.Rows.Count > 0 Then
                i = 0
                Do While i <> dt2.Rows.Count
                    ' Running sums are kept in the text boxes and rounded to two decimals after
                    ' each row; for example, costs of 120.5 and 30.25 give 150.75. A null or
                    ' non-numeric amount ends the loop through the Catch, leaving the sums of the
                    ' rows before it.
                    T_Total_Service_Cost.Text = Math.Round(CDbl(T_Total_Service_Cost.Text) + CDbl(dt2.Rows(i).Item("Total_Cost")), 2)
                    T_Total_Service_Selling.Text = Math.Round(CDbl(T_Total_Service_Selling.Text) + CDbl(dt2.Rows(i).Item("Total_Selling")), 2)
                    i = i + 1
                Loop
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected stone row into the edit boxes. Rows with Import_Flag or
    ''' Add_Cost_Supplier equal to 1 may only be deleted, so their values are not loaded and the
    ''' update button stays hidden.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            If DG.Item("Import_Flag", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Or DG.Item("Add_Cost_Supplier", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                B_DELETE_ROW.Visible = True
                B_UPDATE_ROW.Visible = False
                Exit Sub
            Else

                ' When NoUpdate is "1", the buttons keep their current visibility, but the row is
                ' still loaded into the boxes.
                If NoUpdate <> "1" Then
                    B_DELETE_ROW.Visible = True
                    B_UPDATE_ROW.Visible = True
                End If


                ' Assigning T_Carat fires its TextChanged handler, which reruns the purchase-price
                ' handler. The price and total boxes below fire their own handlers in the same
                ' way.
                T_Carat.Text = DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString
                CB_Cut.Text = DG.Item("Cut", DG.SelectedRows(0).Index).Value.ToString
                CB_Clarity.Text = DG.Item("Clarity", DG.SelectedRows(0).Index).Value.ToString
                CB_Color.Text = DG.Item("Color", DG.SelectedRows(0).Index).Value.ToString
                T_Stones_Count.Text = DG.Item("Stones", DG.SelectedRows(0).Index).Value.ToString
                CB_Stone_Name.Text = DG.Item("Stone_Type", DG.SelectedRows(0).Index).Value.ToString
                T_Dimensions.Text = DG.Item("Dimensions", DG.SelectedRows(0).Index).Value.ToString
                T_Certificate_Number.Text = DG.Item("Certificate_Number", DG.SelectedRows(0).Index).Value.ToString

                If DG.Item("Approximate_Weight", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                    CB_Approximate_Weight.Checked = True
                Else
                    CB_Approximate_Weight.Checked = False
                End If
                T_Purchase_Price_Carat.Text = DG.Item("Purchase_Carat", DG.SelectedRows(0).Index).Value.ToString
                T_Total_Cost.Text = DG.Item("Total_Cost", DG.SelectedRows(0).Index).Value.ToString
                T_Selling_Price_Carat.Text = DG.Item("Selling_Carat", DG.SelectedRows(0).Index).Value.ToString
                ' The saved selling total is assigned after the per-carat price. If the flag-1
                ' handler recalculated the total from that price, this assignment replaces the
                ' result with the stored value.
                T_Total_Selling.Text = DG.Item("Total_Selling", DG.SelectedRows(0).Index).Value.ToString
            End If
        Catch
            Try
                ' Any error while reading the row, such as no selected row or a missing column, is
                ' ignored after closing the connection, and the boxes may be left partly filled.
                con.Close()
            Catch
            End Try

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the purchase side in step with the carat weight by calling the purchase-price handler
    ''' directly with no sender or event arguments; a blank carat skips the call.
    ''' </summary>
    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
        If T_Carat.Text <> "" Then
            T_Purchase_Price_Carat_TextChanged(Nothing, Nothing)
        End If

    End Sub

    Private Sub T_TOTAL_CARATS_TextChanged(sender As Object, e As EventArgs) Handles T_TOTAL_CARATS.TextChanged
        If T_TOTAL_CARATS.Text <> "" Then
            ' Converts carats to grams at 5 carats per gram, rounded to two decimals; for example,
            ' 12.5 ct gives 2.5 g.
            T_EQUIV_WEIGHT_GRAMS.Text = Math.Round(T_TOTAL_CARATS.Text / 5, 2)
        End If
    End Sub


    Private Sub B_Add_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
    End Sub


    Private Sub B_Import_Gold_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Uses the same lookup pattern as the client button, but with this form's supplier key.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_Load_Supp.Click
        Frm_LookUp.Receiver = "Diamond PO Stone Details"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Frm_LookUp.Receiver = "Diamond PO Stone Details Gold"
        Frm_LookUp.Show()
    End Sub


    ''' <summary>
    ''' Adds an imported stone's carats, and its stone count when stones are counted, back to its
    ''' stock row, then records the change in Gems_Audit_Log. It opens no connection itself: con
    ''' must already be open with transaction begun on it. Each command is enlisted in that
    ''' transaction, as SqlClient requires for a connection with a pending local transaction.
    ''' </summary>
    Sub Return_To_Stock()

        sql = " select   Carat, Cut, Clarity, Color,Stone_Size, Stones_Qty, Purchase_Price_Carat, Purchase_Price_Carat_After_Discount, Stone_Cost_Price,Certificate_Flag, Certificate_Type, 
                 Certificate_Number, Cachette_Number,S_ID,Barcode,NoStones_Flag,
                 Selling_Price_Carat, Discount_Selling, Dimension_Length, Dimension_Width, Dimension_Depth,Stone_Type,S_ID

                    from Stones_Inventory  
                 where Barcode=@Import_Barcode and delete_flag='0' and carat>=0"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
        adp = New SqlDataAdapter(cmd)
        Dim dtA As New DataTable
        cmd.Transaction = transaction
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtA)
        ' When the barcode no longer matches a stock row that is undeleted with a non-negative
        ' carat, the user is told and nothing is written.
        If dtA.Rows.Count = 0 Then
            LocalizedMsgBox("Item No Longer Exist in Stock, Carats will not be return to Inventory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim NoStones_Flag = dtA.Rows(0).Item("NoStones_Flag").ToString.Trim
        ' With NoStones_Flag equal to "1", only carats are returned, and the audit row records the
        ' stone count as "Stones Not Counted".
        If NoStones_Flag.Trim = "1" Then
            sql = "Update Stones_Inventory set Carat=Carat+@Imported_Carat 
                where Barcode=@Import_Barcode
                and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Imported_Carat", SqlDbType.NVarChar).Value = If(Imported_Carat, "")
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The balance is read back after the update, so the audit row logs the post-return
            ' totals; this read does not filter on delete_flag.
            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Import_Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)

            Dim Carat_Balance As String = dt.Rows(0).Item("Carat")
            Dim Stones_Balance As String = dt.Rows(0).Item("Stones_Qty")
            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
            ' Only the Receiver values "Diamond PO" and "Maintenance" add an @Action parameter,
            ' whose text names the source document from the matching form.
            If Receiver = "Diamond PO" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = " Delete at Diamond PO - " & Frm_Operations_PO_Diamond_Item.Prefix & Frm_Operations_PO_Diamond_Item.T_Ref_Number.Text
            ElseIf Receiver = "Maintenance" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = " Delete at Inventory Maintenance - " & Frm_Operations_Inventory_Maintenance_Production.T_Barcode.Text
            End If
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Stones Not Counted"
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_Balance
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt.Rows(0).Item("Warehouse")

            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
        Else

            ' Otherwise carats and stones are both returned. For example, stock of 5.00 ct and 20
            ' stones, with 0.75 ct and 3 stones imported, becomes 5.75 ct and 23 stones, and the
            ' audit row logs CT 0.75, Stones 3, CT_Balance 5.75 and Stones_Balance 23.
            sql = "Update Stones_Inventory set Carat=Carat+@Imported_Carat ,
                Stones_Qty= Stones_Qty+@Imported_Stone_Count 
                where Barcode=@Import_Barcode
                and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Imported_Carat", SqlDbType.NVarChar).Value = If(Imported_Carat, "")
            cmd.Parameters.Add("@Imported_Stone_Count", SqlDbType.NVarChar).Value = If(Imported_Stone_Count, "")
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Import_Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)

            Dim Carat_Balance As String = dt.Rows(0).Item("Carat")
            Dim Stones_Balance As String = dt.Rows(0).Item("Stones_Qty")
            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "N/A"
            If Receiver = "Diamond PO" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = " Delete at Diamond PO - " & Frm_Operations_PO_Diamond_Item.Prefix & Frm_Operations_PO_Diamond_Item.T_Ref_Number.Text
            ElseIf Receiver = "Maintenance" Then
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = " Delete at Inventory Maintenance - " & Frm_Operations_Inventory_Maintenance_Production.T_Barcode.Text
            End If
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
            ' Unlike the carat-only branch, this audit row records the actual stone count
            ' returned.
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Imported_Stone_Count
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat_Balance
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = dt.Rows(0).Item("Warehouse")

            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
        End If
    End Sub
End Class
