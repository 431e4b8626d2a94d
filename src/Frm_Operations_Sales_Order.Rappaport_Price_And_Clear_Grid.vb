' Looks up a per-carat selling price for the gem row selected in DG_Main, and resets the
' order-entry form between items. Retrieve_Rappaport_Price reads the selected row of ds_Gems and
' maps its shape, size and clarity to the values the price table uses. It stores the first
' matching caratprice in Rapnet_Selling_Price_Carat, or an empty string when nothing matches.
' Clear_Grid_Result blanks that price and the other per-item fields, then rebinds DG_Main to a
' result whose columns depend on which inventory radio button is checked. Both methods share the
' form-level con, cmd, adp and sql fields, and open and close the connection within each call.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' At least one grid row must be selected. Its grid index is used directly as the ds_Gems row
    ''' index, so the grid's row order must match ds_Gems.
    ''' </summary>
    Public Sub Retrieve_Rappaport_Price()
        Dim T_Size As String = ds_Gems.Rows(DG_Main.SelectedRows.Item(0).Index)("Stone_Size").ToString.Trim
        Dim T_Color As String = ds_Gems.Rows(DG_Main.SelectedRows.Item(0).Index)("Color").ToString.Trim
        Dim T_Shape As String = ds_Gems.Rows(DG_Main.SelectedRows.Item(0).Index)("Shape").ToString.Trim
        Dim T_Clarity As String = ds_Gems.Rows(DG_Main.SelectedRows.Item(0).Index)("Clarity").ToString.Trim
        ' Carat is a form-level field, so it is updated even when the lookup below is skipped.
        Carat = ds_Gems.Rows(DG_Main.SelectedRows.Item(0).Index)("Carat").ToString.Trim
        ' If any of the five values is blank, the method returns without touching
        ' Rapnet_Selling_Price_Carat, which keeps whatever value it held before.
        If Carat <> "" And T_Shape <> "" And T_Color <> "" And T_Size <> "" And T_Clarity <> "" Then
            Dim T_Cut As String
            ' The lookup knows only two shape groups. Any shape containing ROUND, in any case,
            ' maps to round, and every other shape maps to pear.
            If T_Shape.ToUpper.Contains("ROUND") = True Then
                T_Cut = "round"
            Else
                T_Cut = "pear"
            End If

            ' A leading zero is added so that a size entered as ".30" becomes "0.30" before it is
            ' compared with the table's size range.
            If T_Size.StartsWith(".") = True Then
                T_Size = "0" + T_Size
            End If

            ' LC and FL both map to the clarity "if". Any other clarity is only lowercased, so
            ' "VS1" becomes "vs1".
            If T_Clarity = "LC" Or T_Clarity = "FL" Then
                T_Clarity = "if"
            Else
                T_Clarity = T_Clarity.ToLower
            End If

            ' BETWEEN includes both ends, so a size equal to low_size or high_size still matches
            ' that row.
            sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@Shape and color=@Color and clarity=@Clarity 
                   and @Size between low_size and high_size 
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Shape", T_Cut)
            cmd.Parameters.AddWithValue("@Color", T_Color.ToLower)
            cmd.Parameters.AddWithValue("@Clarity", T_Clarity.ToLower)
            cmd.Parameters.AddWithValue("@Size", T_Size)
            adp = New SqlDataAdapter(cmd)
            Dim ds = New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds)
            Finally
                con.Close()
            End Try
            ' When size ranges overlap and several rows match, only the first returned row's price
            ' is used.
            If ds.Rows.Count > 0 Then
                Rapnet_Selling_Price_Carat = ds.Rows(0)("caratprice").ToString
            Else
                Rapnet_Selling_Price_Carat = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Blanks the per-item fields and textboxes, sets the quantity back to 1, hides the dynamic
    ''' pricing panel, and moves focus to the barcode box.
    ''' </summary>
    Public Sub Clear_Grid_Result()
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
        Stock_Id = ""
        ' Both queries select ID 0, which gives the grid the column set for the chosen inventory
        ' type.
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
            sql = $" Select Image_File_Name, Image_File_Directory,ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,Qty,G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat,  G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,G_Margin_Profit,   T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,T_Equivalent_Platinum  From Inventory I where id =0"
        End If
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG_Main.DataSource = ds
        DG_Main.Rows(0).Selected = False
        ' Makes columns visible from the first one up to, but not including, the last one. The
        ' gems branch below then hides its detail columns.
        Dim i As Integer = 0
        Do
            DG_Main.Columns(i).Visible = True
            i += 1
        Loop Until i = DG_Main.Columns.Count - 1
        If RB_Gems_Inventory.Checked = True Then
            DG_Main.Columns("NoStones_Flag").Visible = False
            DG_Main.Columns("Finish_Cut").Visible = False
            DG_Main.Columns("Finish_Polish").Visible = False
            DG_Main.Columns("Finish_Symmetry").Visible = False
            DG_Main.Columns("Shades").Visible = False
            DG_Main.Columns("FL").Visible = False
            ' For one specific business name, further descriptive columns are hidden as well.
            If Frm_Main.Business_Name = "Sample Stones Co" Then
                DG_Main.Columns("Description").Visible = False
                DG_Main.Columns("Clarity").Visible = False
                DG_Main.Columns("Color").Visible = False
                DG_Main.Columns("Stone_Size").Visible = False
            End If
        End If

        ' Hides the description and bulk panels and restores the action button's caption.
        P_Description.Visible = False
        P_Bulk.Visible = False
        B_Proceed.Text = "Proceed"
    End Sub

End Class
