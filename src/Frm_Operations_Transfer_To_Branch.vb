' Moves stock of one barcode from a source warehouse to a target warehouse and records the
' movement. Load fills both warehouse lists, and pressing Enter in the barcode box loads the
' source row and sets the item and inventory type. Submit reads that state and picks one of two
' paths: piece-style items move quantity only, and bulk purchase-order items move quantity and
' gold weight. If the target warehouse has no row for the barcode yet, Submit clones the source
' row. Each transfer then writes audit-log rows and a branch-transfer log row, which can be
' printed.
Imports System
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Public Class Frm_Operations_Transfer_To_Branch
    ''' <summary>
    ''' All queries share one command text, connection, command and adapter. The connection is
    ''' created in Load, so no other handler may run before Load.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Currency As String
    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String
    Public Cost_Price As String
    ''' <summary>
    ''' ID of the source inventory row. The Enter key handler sets it from the barcode lookup, and
    ''' every source-side update in Submit writes to this row.
    ''' </summary>
    Public Inventory_ID_Source As String
    ''' <summary>
    ''' ID of the target warehouse's row for the same barcode. It is set only when Submit finds an
    ''' existing target row.
    ''' </summary>
    Public Inventory_ID_Target As String
    Dim Stock_ID As Integer
    Dim save As Integer
    Dim Skip_Close_Confirmation As Integer
    ''' <summary>
    ''' Scratch values for the target row's new quantity, ID and weight, computed inside Submit
    ''' before the target update.
    ''' </summary>
    Dim W_Qty_In_Stock As String
    Dim W_Stock_ID As String
    Dim W_Weight_In_Stock As String
    Dim currencies As New List(Of CurrencyInfo)()
    Dim OD_ID As String
    Dim R_ID As String
    ''' <summary>
    ''' Taken from the G_Item_Type column when a barcode is loaded. Together with Inventory_Type, it
    ''' decides which transfer path Submit takes and whether target weight can be edited.
    ''' </summary>
    Dim Item_Type As String
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String
    Dim Carat As String
    ''' <summary>
    ''' Taken from the Inventory_Type column of the loaded row. Values other than the ones Submit
    ''' tests for make Submit skip all inventory changes.
    ''' </summary>
    Dim Inventory_Type As String
    Dim Qty As String
    Dim Qty_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String
    Public Sold_Warehouse As String
    Public Balance_Before As String
    Public Balance_After As String
    Public Client_ID As String
    Public Return_Number As String
    Public Entry_Date As String
    Public Weight_Gold As String
    Public Weight_Silver As String
    Public Stock_Type As String
    ''' <summary>
    ''' Moves the cursor back to the barcode box so the next scan can follow a warehouse change
    ''' without a click.
    ''' </summary>
    Private Sub CB_Warehouse_Target_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Target.SelectedIndexChanged
        T_Barcode.Focus()


    End Sub

    ''' <summary>
    ''' Same refocus as the target list. Changing the source does not reload the current barcode;
    ''' only a new Enter in the barcode box does.
    ''' </summary>
    Private Sub CB_Warehouse_Source_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Source.SelectedIndexChanged
        T_Barcode.Focus()

    End Sub

    ''' <summary>
    ''' Needs a barcode loaded with Enter first, because Inventory_ID_Source, Item_Type and
    ''' Inventory_Type come from that lookup. Each query opens and closes the connection itself, so
    ''' no transaction joins the steps. If a later statement throws, the earlier updates stay
    ''' written.
    ''' </summary>
    Private Sub B_Submit_Click(sender As Object, e As EventArgs) Handles B_Submit.Click

        ' The comparisons below use only the displayed warehouse names, not IDs.
        If CB_Warehouse_Source.Text = "" Or CB_Warehouse_Target.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouses are mandatory")
            Exit Sub
        End If

        ' Blocks a transfer into the same warehouse, which would otherwise add and deduct on the
        ' same row or clone it in place.
        If CB_Warehouse_Source.Text = CB_Warehouse_Target.Text Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouses can not be the same")
            Exit Sub
        End If

        ' An empty target is rejected here because CInt on empty text would throw on the next
        ' check.
        If T_Qty_Target.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Target Qty is mandatory")
            Exit Sub
        End If

        ' CInt rounds fractions to the nearest even whole number, so "2.5" against "2" passes as 2
        ' against 2. Text that is not a number, including an empty source quantity, throws here.
        If CInt(T_Qty_Target.Text) > CInt(T_Qty_Source.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Error! Target Qty > Source Qty ")
            Exit Sub
        End If


        ' Only bulk purchase-order items need a typed weight. For piece-style types, the Enter
        ' handler has already copied the source weight into the read-only target box.
        If T_Weight_Target.Text = "" And Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then
            Cls_Other_Functions.LocalizedMsgBox("Target Weight is mandatory")
            Exit Sub
        End If

        ' Piece-style path: it moves quantity only and leaves the weight columns of both rows
        ' alone.
        If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or (Inventory_Type = "Production") Or (Inventory_Type = "Diamond PO") Then

            ' Looks for a live row of the same barcode in the target warehouse. Its presence
            ' decides between adding to that row and cloning a new one.
            sql = "Select ID from Inventory where Barcode=@Barcode and Warehouse=@Warehouse and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()

            ' The connection is opened beforehand, so Fill uses it as is and leaves it open. The
            ' Close that follows releases it.
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(dt)
            con.Close()
            ' The target row exists, so its quantity is read, raised by the moved amount and
            ' written back. Example: target has 5 and 3 are moved, so it becomes 8.
            If dt.Rows.Count > 0 Then
                Inventory_ID_Target = dt.Rows(0).ItemArray(0)


                sql = " Select Qty from  Inventory where id=@ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                adp = New SqlDataAdapter(cmd)
                Dim TOTAL_Cash_amount_DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()

                adp.Fill(TOTAL_Cash_amount_DT)
                con.Close()

                If TOTAL_Cash_amount_DT.Rows.Count > 0 Then
                    W_Qty_In_Stock = TOTAL_Cash_amount_DT.Rows(0).ItemArray(0)
                    ' CInt on both sides means fractional quantities are rounded before they are
                    ' added.
                    W_Qty_In_Stock = CInt(W_Qty_In_Stock) + CInt(T_Qty_Target.Text)
                    sql = " Update Inventory set Qty = @Qty where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)

                    con.Open()

                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The source box now holds the remaining quantity, and that text is written to
                    ' the source row. Example: 10 in source minus 3 moved leaves 7.
                    T_Qty_Source.Text = CDbl(T_Qty_Source.Text) - CDbl(T_Qty_Target.Text)

                    sql = " Update Inventory set Qty = @Qty where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)

                    con.Open()

                    cmd.ExecuteNonQuery()
                    con.Close()

                End If


            Else


                ' No target row exists, so the source row is copied column for column into a new
                ' row. Qty_Inv is set to '0' in the copy. The trailing SCOPE_IDENTITY returns the
                ' new row's ID in the same batch.
                sql = "insert into inventory (T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group,Origin,Location,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, Qty_Inv, T_Polish, T_Settings, T_Other1, T_Other2, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag)
                      Select T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group,Origin,Location,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, '0', T_Polish, T_Settings, T_Other1, T_Other2, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag

                      from Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                con.Open()
                Dim id As Integer ' It is the id of inserted row 
                ' ExecuteScalar returns the identity as a numeric value. It is converted
                ' implicitly to Integer for the follow-up update.
                id = cmd.ExecuteScalar()

                con.Close()

                ' The clone still carries the source warehouse and quantity. This update moves it
                ' to the target and gives it only the moved quantity, with the pending amounts
                ' cleared.
                sql = "Update Inventory Set warehouse=@Warehouse,Qty = @Qty,Qty_Pending='0',Weight_Pending='0' where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                cmd.Parameters.AddWithValue("@ID", CStr(id))

                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()
                ' The source keeps the difference. Example: 10 minus 4 moved leaves 6 on the
                ' source row.
                T_Qty_Source.Text = CDbl(T_Qty_Source.Text) - CDbl(T_Qty_Target.Text)


                sql = " Update Inventory set Qty = @Qty where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)

                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()
                ' Keeps the new row's ID in a form-level field.
                Stock_ID = id
                ''''''''''''LOG''''''''''''''''''

            End If
            ' Deduct entry for the source warehouse. Qty and G_Weight_Gold are stored as the moved
            ' amounts with a leading minus sign. Stock_Qty holds the source quantity left after
            ' the move.
            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer From Warehouse',@Barcode,
            @Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Target.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Target.Text)
            ' Now is formatted with the current culture's date format before it is sent.
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
            cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Source.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Add entry for the target warehouse, with positive moved amounts. On this path
            ' Weight_Gold still carries the source weight text, and Stock_Qty carries only the
            ' moved quantity.
            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',
            @Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,
            'Inventory Add (Transfer)' ,@Weight_Gold,@Stock_Qty)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
            cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Target.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then

            ' Bulk path: the same lookup of the target row, but this time quantity and gold weight
            ' move together.
            sql = "Select ID from Inventory where Barcode=@Barcode and Warehouse=@Warehouse and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(dt)
            con.Close()
            ' On this path, both audit entries are written only inside the existing-row branch
            ' when the second lookup returns the row.
            If dt.Rows.Count > 0 Then
                Inventory_ID_Target = dt.Rows(0).ItemArray(0)

                sql = " Select Id,Qty,G_Weight_Gold from  Inventory where ID=@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                adp = New SqlDataAdapter(cmd)
                Dim TOTAL_Cash_amount_DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()

                adp.Fill(TOTAL_Cash_amount_DT)
                con.Close()

                If TOTAL_Cash_amount_DT.Rows.Count > 0 Then
                    W_Stock_ID = TOTAL_Cash_amount_DT.Rows(0).ItemArray(0)
                    W_Qty_In_Stock = TOTAL_Cash_amount_DT.Rows(0).ItemArray(1)
                    W_Weight_In_Stock = TOTAL_Cash_amount_DT.Rows(0).ItemArray(2)
                    ' New target totals. Example: target holding 2 units and 8.0 weight receives 4
                    ' units and 20.2, giving 6 and 28.2.
                    W_Qty_In_Stock = CInt(W_Qty_In_Stock) + CInt(T_Qty_Target.Text)
                    W_Weight_In_Stock = CDbl(W_Weight_In_Stock) + CDbl(T_Weight_Target.Text)

                    ' Source remainders are computed into the text boxes first, because those
                    ' boxes feed both the source update and the deduct log. Example: 10 and 50.5
                    ' minus 4 and 20.2 leave 6 and 30.3.
                    T_Qty_Source.Text = CDbl(T_Qty_Source.Text) - CDbl(T_Qty_Target.Text)
                    T_Weight_Source.Text = CDbl(T_Weight_Source.Text) - CDbl(T_Weight_Target.Text)

                    ' Writes the source remainders to the source row.
                    sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Source.Text)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Writes the target totals, keyed by the ID read back from the target row.
                    sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Qty", W_Qty_In_Stock)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", W_Weight_In_Stock)
                    cmd.Parameters.AddWithValue("@ID", W_Stock_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Deduct entry for the source. It uses negative moved amounts plus the source
                    ' quantity and weight left after the move.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer From Warehouse',@Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Target.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Target.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
                    cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Source.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Add entry for the target. Weight_Gold and Stock_Qty hold the target's new
                    ' totals, unlike the piece-style path.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',@Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Add (Transfer)' ,@Weight_Gold,@Stock_Qty)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", W_Weight_In_Stock)
                    cmd.Parameters.AddWithValue("@Stock_Qty", W_Qty_In_Stock)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If


            Else


                ' Same clone of the source row as on the piece-style path, with Qty_Inv set to '0'
                ' and the new ID returned by SCOPE_IDENTITY.
                sql = "insert into inventory (T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group,Origin,Location,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, Qty_Inv, T_Polish, T_Settings, T_Other1, T_Other2, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag)
                      Select T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Item_Group,Origin,Location,Gold_External_Calculation,Virtual_Cost_Price, Virtual_Cost_Perecentage,Dimensions1, Dimensions2, Dimensions3,Qty_Pending,Weight_Pending,Default_Discount,Warehouse,S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Set_Ref_Number, Image_File_Name, 
                      Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, 
                      G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, 
                      CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, 
                      T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, highlight, Fixed_Cost_Price, MD_Carat_Price, OD_Carat_Price, 
                      CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, '0', T_Polish, T_Settings, T_Other1, T_Other2, Remarks, MD_Specs, OD_Specs, CS_Specs, Image2, 
                  Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, 
                  Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag
 from Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                con.Open()
                Dim id As Integer ' It is the id of inserted row 
                id = cmd.ExecuteScalar()

                con.Close()

                ' Moves the clone to the target warehouse and sets its quantity and gold weight to
                ' exactly the moved amounts, with the pending amounts cleared.
                sql = "Update Inventory Set Warehouse=@Warehouse, Qty = @Qty,G_Weight_Gold =@G_Weight_Gold,Qty_Pending='0',Weight_Pending='0'  where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
                cmd.Parameters.AddWithValue("@ID", CStr(id))

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Source remainders for quantity and weight. They are written back right after and
                ' reused in the deduct log.
                T_Qty_Source.Text = CDbl(T_Qty_Source.Text) - CDbl(T_Qty_Target.Text)
                T_Weight_Source.Text = CDbl(T_Weight_Source.Text) - CDbl(T_Weight_Target.Text)

                sql = " Update Inventory set Qty = @Qty, G_Weight_Gold = @G_Weight_Gold where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", T_Qty_Source.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Source.Text)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Stock_ID = id

                ' Deduct entry for the source, with negative moved amounts and source remainders.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer From Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,
                'Inventory Deduct (Transfer)' ,@Weight_Gold,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty_Target.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight_Target.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Source.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Source.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Add entry for the new target row. Because the row was just created, its stock
                ' equals the moved quantity and weight.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer To Warehouse',@Barcode,
                @Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Add (Transfer)' ,
                @Weight_Gold,@Stock_Qty)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", T_Qty_Target.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Target.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Target.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty_Target.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            End If

        End If
        ' This branch-transfer log is written for every Submit that passes validation, even when
        ' neither inventory path ran.
        Dim id2 As String
        ' SCOPE_IDENTITY returns the new log row's ID in the same batch, so the print form can
        ' open that exact transfer.
        sql = "Insert into Transfer_Branch_Log (
                    Source, Target, Barcode, Description, Entry_Date, Weight, QTY
                    ) values ( @Source, @Target,
            @Barcode,@Description,@Entry_Date,@Weight
                    ,@QTY); SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Source", CB_Warehouse_Source.Text)
        cmd.Parameters.AddWithValue("@Target", CB_Warehouse_Target.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Weight", T_Weight_Target.Text)
        cmd.Parameters.AddWithValue("@QTY", T_Qty_Target.Text)
        con.Open()
        ' The numeric identity is converted implicitly to the string held in id2.
        id2 = cmd.ExecuteScalar()
        con.Close()

        ' The print form is the default instance. Its TL_ID is set before Show so it knows which
        ' log row to load.
        If CB_Print.Checked = True Then
            Frm_Print_Transfer_Branch.TL_ID = id2
            Frm_Print_Transfer_Branch.Show()
        End If

        ' The inputs are cleared for the next scan. Inventory_ID_Source and the type fields keep
        ' their old values until the next Enter lookup replaces them.
        Cls_Other_Functions.LocalizedMsgBox("Transfer Successfully Done")
        T_Description.Clear()
        T_Barcode.Clear()
        T_Barcode.Focus()
        T_Qty_Source.Clear()
        T_Qty_Target.Clear()
        T_Weight_Target.Clear()
        T_Weight_Source.Clear()

    End Sub

    ''' <summary>
    ''' Closes the form directly, with no confirmation.
    ''' </summary>
    Private Sub B_CLose_Click(sender As Object, e As EventArgs) Handles B_CLose.Click
        Close()
    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub

    ''' <summary>
    ''' The connection must be ready before any other handler runs, because Submit and the barcode
    ''' lookup reuse it.
    ''' </summary>
    Private Sub Frm_Operation_Transfer_To_Branch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in the application settings, read by position
        ' and not by name.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse_Source.Items.Clear()

        CB_Warehouse_Source.Items.Clear()
        ' Source choices are limited to the warehouses in the shared user-warehouse table that the
        ' main form holds. The text then preselects the default warehouse.
        CB_Warehouse_Source.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_Source.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse_Source.Text = Frm_Main.Default_Warehouse.ToString

        CB_Warehouse_Target.Items.Clear()




        ' Target choices come from every warehouse not flagged deleted, in name order. They are
        ' not limited to the user's warehouses.
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim PASSCOMMAND_DT As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()

        adp.Fill(PASSCOMMAND_DT)
        con.Close()
        ' The query result goes through the DG_DROP grid, and the target list is filled from that
        ' grid's first column.
        DG_DROP.DataSource = PASSCOMMAND_DT
        ' The Do...Loop Until body runs once before the count check, so it reads row 0 even when
        ' the grid has no data rows. Any exception from the cell indexing is caught and ignored,
        ' and the items already added stay in the list.
        Try
            Dim I As Integer = 0
            Do
                CB_Warehouse_Target.Items.Add(DG_DROP(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG_DROP.Rows.Count - 1
        Catch ex As Exception

        End Try

        T_Barcode.Focus()

    End Sub

    ''' <summary>
    ''' Runs the barcode lookup on Enter and decides which target boxes the user may edit.
    ''' </summary>
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress

        ' Character code 39 is the single quote. Marking it handled keeps it out of the barcode
        ' text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True ' Ignore the single quote
        Else
            e.Handled = False
        End If
        ' Keys.Enter has the value 13, the same as the carriage-return character a scanner or
        ' keyboard sends.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Looks up the live row for the barcode in the source warehouse selected now. Only the
            ' first matching row is used.
            sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type from Inventory where delete_Flag='0' and Barcode=@Barcode and warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
            adp = New SqlDataAdapter(cmd)
            Dim LOADBARCODE_DT As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(LOADBARCODE_DT)
            con.Close()
            ' An unknown barcode clears all inputs but leaves the last loaded IDs and types in
            ' place.
            If LOADBARCODE_DT.Rows.Count = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
                T_Description.Clear()
                T_Barcode.Clear()
                T_Barcode.Focus()
                T_Qty_Source.Clear()
                T_Qty_Target.Clear()
                T_Weight_Target.Clear()
                T_Weight_Source.Clear()
                Exit Sub
            Else
                ' These values are the state Submit relies on: the source row ID, its current
                ' quantity and weight, and the description.
                Inventory_ID_Source = LOADBARCODE_DT.Rows(0).ItemArray(0).ToString
                T_Qty_Source.Text = LOADBARCODE_DT.Rows(0).ItemArray(1).ToString
                T_Weight_Source.Text = LOADBARCODE_DT.Rows(0).ItemArray(2).ToString
                T_Description.Text = LOADBARCODE_DT.Rows(0).ItemArray(3).ToString

                ' Item_Type is read from G_Item_Type, and Inventory_Type from the column of the
                ' same name. Both steer Submit and the weight lock below.
                Item_Type = LOADBARCODE_DT.Rows(0).ItemArray(4).ToString
                Inventory_Type = LOADBARCODE_DT.Rows(0).ItemArray(5).ToString
                ' This is the same type test Submit uses for its piece-style path. For those
                ' items, target weight is fixed to the full source weight and cannot be edited.
                If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or (Inventory_Type = "Production") Or (Inventory_Type = "Diamond PO") Then
                    T_Weight_Target.Text = T_Weight_Source.Text
                    T_Weight_Target.ReadOnly = True
                Else

                    ' Bulk and other types get an editable target weight. For bulk purchase-order
                    ' items, Submit then requires it.
                    T_Weight_Target.ReadOnly = False
                End If

            End If

        End If

    End Sub
End Class
