' Loads the inventory item picked in the DG grid into the edit form. It copies the row's stored
' columns into text boxes, checkboxes and module fields, then reads its category, images,
' supplier, print lines and stone and service totals from SQL Server. It recomputes the
' metal-based cost and, for production items, the selling price from the current metal rates held
' on Frm_Main. Every query reuses the form's sql, cmd, adp and con fields and opens and closes con
' around each fill. Stop_Changes is "1" while the branch runs and "0" afterwards, and
' Cal_Total_Cost runs wherever the checkbox states or service totals have just changed.
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.ComponentModel

Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Web
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every value is read from DG.SelectedRows(0), not from e.RowIndex, so the selected row drives
    ''' the load. Columns are read both by name and by position. The numbered positions (1 to 78)
    ''' tie this method to the grid's column order, so inserting or moving a column shifts every
    ''' numbered read after it.
    ''' </summary>
    Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick


        ' Stop_Changes stays "1" while the controls are filled and is set back to "0" after the
        ' branch below, whichever way the branch goes.
        Stop_Changes = "1"

        ' Clicking the grid's last row loads nothing. Only the Stop_Changes reset and the trailing
        ' Skip_Weight_Calculations and gold-ounce steps run for it.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then

        Else

            ' Loading is refused while either details form is open. The message returns before any
            ' field, control or module value is changed.
            If Application.OpenForms().OfType(Of Frm_Operations_PO_Diamond_Item_Stone_Details).Any() Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Stone Details / Other Details first", MsgBoxStyle.Information, "")
                Exit Sub
            End If



            If Application.OpenForms().OfType(Of Frm_Operations_PO_Diamond_Gold_Details).Any() Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Gold Details first", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            Gold_External_Calculation = DG("Gold_External_Calculation", DG.SelectedRows(0).Index).Value.ToString.Trim



            ' Column 21 is the fixed-cost flag. When it is not "1", the supplier-adjustment box is
            ' unchecked and disabled. When it is "1", that box keeps whatever enabled and checked
            ' state it already had.
            Initial_Fixed_Cost_Price = DG(21, DG.SelectedRows(0).Index).Value.ToString.Trim

            If Initial_Fixed_Cost_Price <> "1" Then
                CB_Supplier_Adjustment.Enabled = False
                CB_Supplier_Adjustment.Checked = False

            End If


            If DG(21, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Fixed_Cost_Price.Checked = True
            Else
                CB_Fixed_Cost_Price.Checked = False
            End If


            ' Columns 22 and 74 are the fixed-selling and skip flags. Only the trimmed text "1"
            ' checks a box; "0", "True" or an empty value all leave it unchecked.
            If DG(22, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Fixed_Selling_Price.Checked = True
            Else
                CB_Fixed_Selling_Price.Checked = False
            End If

            If DG(74, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Skip.Checked = True
            Else
                CB_Skip.Checked = False
            End If


            ' Cal_Total_Cost runs here after the fixed-price and skip boxes are set, but before
            ' any cost, weight or stone text box is loaded from the new row.
            Cal_Total_Cost()


            ' Column 59 decides whether every cost and selling formula below converts metal rates
            ' with the LBP buy or sell rate.
            If DG(59, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If


            ' Inv_Id is the key for every Inventory query below and for the migration check.
            ' Initial_Qty, Qty_old and Initial_Cost hold copies of the values as loaded, separate
            ' from the editable boxes.
            Inv_Id = DG(1, DG.SelectedRows(0).Index).Value.ToString
            T_Barcode.Text = DG(2, DG.SelectedRows(0).Index).Value
            T_Description.Text = DG(4, DG.SelectedRows(0).Index).Value.ToString
            T_QTY.Text = DG(5, DG.SelectedRows(0).Index).Value.ToString
            Initial_Qty = DG(5, DG.SelectedRows(0).Index).Value.ToString
            Qty_old = T_QTY.Text
            CB_Stock_Type.Text = DG(7, DG.SelectedRows(0).Index).Value.ToString
            CB_Stock_Type2.Text = DG(9, DG.SelectedRows(0).Index).Value.ToString

            T_MD_Carat.Text = DG(10, DG.SelectedRows(0).Index).Value.ToString
            T_MD_Stone_Count.Text = DG(11, DG.SelectedRows(0).Index).Value.ToString
            T_OD_Carat.Text = DG(12, DG.SelectedRows(0).Index).Value.ToString
            T_OD_Stone_Count.Text = DG(13, DG.SelectedRows(0).Index).Value.ToString
            T_CS_Carat.Text = DG(14, DG.SelectedRows(0).Index).Value.ToString()
            T_CS_Stone_Count.Text = DG(15, DG.SelectedRows(0).Index).Value.ToString()


            T_P_Overall_Cost.Text = DG(16, DG.SelectedRows(0).Index).Value.ToString

            T_Weight_Gold.Text = DG(6, DG.SelectedRows(0).Index).Value.ToString


            T_Weight_Gold2.Text = DG(8, DG.SelectedRows(0).Index).Value.ToString


            ' These hold the stored pre-uplift cost and the stored uplift. The pre-uplift figure
            ' is recalculated below unless the fixed-cost box is checked, and T_P_Total_Cost is
            ' recalculated from both in every case.
            T_P_TOTAL_COST_BEFORE_UPLIFT.Text = DG("T_Total_Cost_before_Margin", DG.SelectedRows(0).Index).Value.ToString.Trim

            T_COST_MARGING_PERCENTAGE_INCREASE.Text = DG("T_Total_Cost_Margin_Increase", DG.SelectedRows(0).Index).Value.ToString.Trim

            T_P_Total_Cost.Text = DG(17, DG.SelectedRows(0).Index).Value.ToString

            Initial_Cost = DG(17, DG.SelectedRows(0).Index).Value.ToString


            T_P_Margin_Profit.Text = DG(18, DG.SelectedRows(0).Index).Value.ToString


            ' Directory is used as the full image path when Images_Location is not "DB".
            File_Name = DG(23, DG.SelectedRows(0).Index).Value.ToString
            Directory = DG(24, DG.SelectedRows(0).Index).Value.ToString


            T_P_Other3.Text = DG(60, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Other4.Text = DG(61, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Other5.Text = DG(62, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Other6.Text = DG(63, DG.SelectedRows(0).Index).Value.ToString.Trim

            T_P_Other7.Text = DG(64, DG.SelectedRows(0).Index).Value.ToString.Trim
            CB_COLOR.Text = DG(65, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_Remarks.Text = DG(66, DG.SelectedRows(0).Index).Value.ToString.Trim
            CB_Group.Text = DG("Item_Group", DG.SelectedRows(0).Index).Value.ToString.Trim

            T_Tagged_Weight_Gold.Text = DG(67, DG.SelectedRows(0).Index).Value.ToString
            T_Tagged_Weight_Gold2.Text = DG(68, DG.SelectedRows(0).Index).Value.ToString
            T_Default_Discount.Text = DG(69, DG.SelectedRows(0).Index).Value.ToString


            T_Dimensions1.Text = DG(70, DG.SelectedRows(0).Index).Value.ToString
            T_Dimensions2.Text = DG(71, DG.SelectedRows(0).Index).Value.ToString
            T_Dimensions3.Text = DG(72, DG.SelectedRows(0).Index).Value.ToString


            ' Inv_ST_MID links the item to its stone and service detail rows. An empty value or
            ' "0" means the item has none, and the totals are zeroed further down.
            Inv_ST_MID = DG(73, DG.SelectedRows(0).Index).Value.ToString

            T_Appraisal_Details.Text = DG(77, DG.SelectedRows(0).Index).Value.ToString

            T_Appraisal_Remarks.Text = DG(78, DG.SelectedRows(0).Index).Value.ToString

            CT_ID = DG("CT_ID", DG.SelectedRows(0).Index).Value.ToString()
            S_ID = DG("S_ID", DG.SelectedRows(0).Index).Value.ToString()

            ' An empty CT_ID shows the category text stored in the grid. Otherwise the name is
            ' looked up in Setup_Category by id, and the first column of the first returned row
            ' becomes the combo text.
            If CT_ID = "" Then
                CB_Category.Text = DG("Category", DG.SelectedRows(0).Index).Value.ToString()

            Else


                sql = " select Category FROM Setup_Category where id=@CT_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t1)
                con.Close()

                CB_Category.Text = t1.Rows(0).ItemArray(0).ToString()

            End If


            ' With Images_Location "DB", both gallery images come from byte arrays. The first
            ' comes from the grid's Image_DB column and the second from Inventory.Image_DB2, which
            ' is queried by Inv_Id.
            If Frm_Main.Images_Location = "DB" Then

                Try
                    ' Each image is copied into a new Bitmap so the MemoryStream and the decoded
                    ' image can be disposed at once; an image made by Image.FromStream needs its
                    ' stream to stay open for as long as it lives. A null or non-image value fails
                    ' the cast or decode and clears the picture box.
                    Dim ms As New MemoryStream(CType(DG("Image_DB", DG.SelectedRows(0).Index).Value, Byte()))
                    Dim Loaded_Image As Image = Image.FromStream(ms)
                    PB_Gallery1.BackgroundImage = New Bitmap(Loaded_Image)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                    ' originalImage gets its own copy, and the crop rectangle and crop mode are
                    ' reset, so a crop from the previous item does not carry over.
                    originalImage = New Bitmap(Loaded_Image)
                    cropRect = Rectangle.Empty
                    isCropMode = False
                    PB_Gallery1.Refresh()
                    Loaded_Image.Dispose()
                    ms.Dispose()
                Catch
                    PB_Gallery1.BackgroundImage = Nothing

                End Try


                sql = "select Image_DB2 from Inventory where ID=@Inv_Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id)
                adp = New SqlDataAdapter(cmd)
                Dim t2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t2)
                con.Close()


                ' A missing row or a null Image_DB2 makes this throw, and the catch leaves the
                ' second gallery empty.
                Try
                    Dim ms As New MemoryStream(CType(t2.Rows(0).ItemArray(0), Byte()))
                    Dim Loaded_Image As Image = Image.FromStream(ms)
                    PB_Gallery2.BackgroundImage = New Bitmap(Loaded_Image)
                    PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom
                    Loaded_Image.Dispose()
                    ms.Dispose()

                Catch
                    PB_Gallery2.BackgroundImage = Nothing
                End Try


            Else

                ' In file mode only the first gallery is loaded. The old image is captured first
                ' and disposed only after the new one is assigned, so the box never shows a
                ' disposed image. A bad or missing path falls back to a fixed empty picture.
                Dim Old_Image As Image = PB_Gallery1.BackgroundImage
                Try
                    PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                Catch
                    PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                End Try
                If Old_Image IsNot Nothing Then Old_Image.Dispose()

            End If


            ' Weight before loss and both loss values are shown as stored; nothing in this method
            ' recomputes them.
            T_WEIGHT_BEFORE_LOSS_A.Text = DG("Weight_Before_Loss", DG.SelectedRows(0).Index).Value.ToString

            T_Loss.Text = DG(25, DG.SelectedRows(0).Index).Value.ToString
            T_Loss2.Text = DG(26, DG.SelectedRows(0).Index).Value.ToString

            Inventory_Type = DG("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString

            ' This visibility holds for non-production items. For production items the branch
            ' further down overrides it: hidden when migrated, shown otherwise.
            If DG("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString = "Production" Then
                B_Revoke.Visible = True
            Else
                B_Revoke.Visible = False
            End If

            CB_Prefix1.Text = DG(28, DG.SelectedRows(0).Index).Value.ToString
            CB_Prefix2.Text = DG(29, DG.SelectedRows(0).Index).Value.ToString
            CB_Prefix3.Text = DG(30, DG.SelectedRows(0).Index).Value.ToString
            T_MD_Price_Carat.Text = DG(31, DG.SelectedRows(0).Index).Value.ToString
            T_MD_Specs.Text = DG(32, DG.SelectedRows(0).Index).Value.ToString
            T_OD_Price_Carat.Text = DG(33, DG.SelectedRows(0).Index).Value.ToString
            T_OD_Specs.Text = DG(34, DG.SelectedRows(0).Index).Value.ToString
            T_CS_Price_Carat.Text = DG(35, DG.SelectedRows(0).Index).Value.ToString
            T_CS_Specs.Text = DG(36, DG.SelectedRows(0).Index).Value.ToString

            CB_Warehouse.Text = DG(37, DG.SelectedRows(0).Index).Value.ToString

            ' The three equivalent weights are the multipliers for every metal cost and selling
            ' formula below, applied to the 18K gold, silver 925 and platinum rates.
            Equivalent_18K = DG(38, DG.SelectedRows(0).Index).Value.ToString
            Equivalent_Silver = DG(39, DG.SelectedRows(0).Index).Value.ToString
            Equivalent_Platinum = DG(40, DG.SelectedRows(0).Index).Value.ToString


            T_External_URL.Text = DG(43, DG.SelectedRows(0).Index).Value.ToString
            T_External_Ref_Number.Text = DG(44, DG.SelectedRows(0).Index).Value.ToString
            T_Size.Text = DG(45, DG.SelectedRows(0).Index).Value.ToString

            If DG(46, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Show_In_Catalog.Checked = True
            Else
                CB_Show_In_Catalog.Checked = False
            End If


            CB_Collection.Text = DG(48, DG.SelectedRows(0).Index).Value.ToString
            T_Product_ID.Text = DG(50, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_Variant_ID.Text = DG(57, DG.SelectedRows(0).Index).Value.ToString.Trim

            T_P_Total_Diamond_Stones.Text = DG(51, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Total_Labor.Text = DG(52, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Polish.Text = DG(53, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Settings.Text = DG(54, DG.SelectedRows(0).Index).Value.ToString.Trim

            T_P_Other1.Text = DG(55, DG.SelectedRows(0).Index).Value.ToString.Trim
            T_P_Other2.Text = DG(56, DG.SelectedRows(0).Index).Value.ToString.Trim

            T_Virtual_Cost_Price_Increase.Text = DG("Virtual_Cost_Perecentage", DG.SelectedRows(0).Index).Value.ToString.Trim
            T_Virtual_Cost_Price.Text = DG("Virtual_Cost_Price", DG.SelectedRows(0).Index).Value.ToString.Trim


            T_Gold_Ounce.Text = DG("Gold_Ounce", DG.SelectedRows(0).Index).Value.ToString.Trim


            CB_Origin.Text = DG("Origin", DG.SelectedRows(0).Index).Value.ToString.Trim

            CB_LOCATION.Text = DG("Location", DG.SelectedRows(0).Index).Value.ToString.Trim

            CB_Brand.Text = DG("Brand", DG.SelectedRows(0).Index).Value.ToString.Trim

            CB_Other1.Text = DG("Other1", DG.SelectedRows(0).Index).Value.ToString()
            CB_Other2.Text = DG("Other2", DG.SelectedRows(0).Index).Value.ToString()
            CB_Other3.Text = DG("Other3", DG.SelectedRows(0).Index).Value.ToString()
            T_Other4.Text = DG("Other4", DG.SelectedRows(0).Index).Value.ToString()
            ' Show_QR_Code runs only after the barcode, description and all the descriptive combos
            ' above have been filled.
            Show_QR_Code()


            ' Raw metal cost is each equivalent weight times its buying rate. For example,
            ' Equivalent_18K 10 at a gold rate of 60 with no silver or platinum gives 600. With
            ' secondary currency, Currency_Control "Multiply" divides each rate by LBP_RATE_Buy
            ' (rate 2 gives 300), and any other setting multiplies by it (1200). A conversion
            ' error clears the field.
            Try

                If CB_Prices_Secondary_Currency.Checked Then

                    If Frm_Main.Currency_Control = "Multiply" Then

                        T_Cost_Raw_Material.Text = ((Equivalent_18K) * (Gold_Buying_18K_Real / Frm_Main.LBP_RATE_Buy) + Equivalent_Silver * (Frm_Main.Silver_925_Buying / Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Buying / Frm_Main.LBP_RATE_Buy))

                    Else

                        T_Cost_Raw_Material.Text = ((Equivalent_18K) * (Frm_Main.LBP_RATE_Buy) * Gold_Buying_18K_Real + Equivalent_Silver * (Frm_Main.Silver_925_Buying) * (Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Buying) * (Frm_Main.LBP_RATE_Buy))


                    End If

                Else
                    T_Cost_Raw_Material.Text = ((Equivalent_18K) * (Gold_Buying_18K_Real) + Equivalent_Silver * (Frm_Main.Silver_925_Buying) + Equivalent_Platinum * (Frm_Main.Platinum_Buying))

                End If

            Catch
                T_Cost_Raw_Material.Text = ""
            End Try


            ' With a fixed cost price, the stored pre-uplift cost is kept as loaded. Otherwise it
            ' is the overall cost plus the metal part, computed the same way as the raw material
            ' cost: overall 100 with metal 600 gives 700. With skip checked, the metal part is
            ' left out and the value equals the overall cost. The result is rounded to 2 decimals.
            If CB_Fixed_Cost_Price.Checked = False Then

                If Not CB_Skip.Checked Then
                    If CB_Prices_Secondary_Currency.Checked Then

                        If Frm_Main.Currency_Control = "Multiply" Then

                            T_P_TOTAL_COST_BEFORE_UPLIFT.Text = CDbl(T_P_Overall_Cost.Text) + (Equivalent_18K) * (Gold_Buying_18K_Real / Frm_Main.LBP_RATE_Buy) + Equivalent_Silver * (Frm_Main.Silver_925_Buying / Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Buying / Frm_Main.LBP_RATE_Buy)

                        Else
                            T_P_TOTAL_COST_BEFORE_UPLIFT.Text = CDbl(T_P_Overall_Cost.Text) + (Equivalent_18K) * (Frm_Main.LBP_RATE_Buy) * Gold_Buying_18K_Real + Equivalent_Silver * (Frm_Main.Silver_925_Buying) * (Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Buying) * (Frm_Main.LBP_RATE_Buy)
                        End If


                    Else
                        T_P_TOTAL_COST_BEFORE_UPLIFT.Text = CDbl(T_P_Overall_Cost.Text) + (Equivalent_18K) * (Gold_Buying_18K_Real) + Equivalent_Silver * (Frm_Main.Silver_925_Buying) + Equivalent_Platinum * (Frm_Main.Platinum_Buying)

                    End If
                Else
                    T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_P_Overall_Cost.Text
                End If

                T_P_TOTAL_COST_BEFORE_UPLIFT.Text = Math.Round(CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text), 2)

            End If


            ' Diamond_PO_COST_Inc_Type "Percentage" treats the uplift as a percent: 700 with 10
            ' gives 700 + 700 × 0.01 × 10 = 770. Any other setting adds it as an amount, giving
            ' 710. An empty or non-numeric uplift copies the pre-uplift cost unchanged.
            If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
                Try
                    If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                        T_P_Total_Cost.Text = (T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                    Else
                        T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                Catch ex As Exception
                    T_P_Total_Cost.Text = (T_P_TOTAL_COST_BEFORE_UPLIFT.Text)

                End Try
            Else

                Try
                    If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                        T_P_Total_Cost.Text = (T_P_TOTAL_COST_BEFORE_UPLIFT.Text)

                    Else
                        T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                Catch ex As Exception
                    T_P_Total_Cost.Text = (T_P_TOTAL_COST_BEFORE_UPLIFT.Text)

                End Try
            End If


            ' The left join keeps the item row even when it has no supplier; Name is then empty
            ' and the label shows only its prefix. DG_Temp serves as a scratch grid whose cells
            ' are read back by (column, row).
            sql = "Select Name,I.Entry_Date from Inventory I left Join Suppliers S on I.S_ID =S.ID Where  I.id=@Inv_Id "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id)
            adp = New SqlDataAdapter(cmd)
            Dim T_Temp As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(T_Temp)
            con.Close()

            DG_Temp.DataSource = T_Temp

            L_Supplier.Text = "Supplier:".ToUpper & DG_Temp(0, 0).Value.ToString.ToUpper
            L_Active_Date.Text = "Creation Date:".ToUpper & DG_Temp(1, 0).Value.ToString.ToUpper


            Try
                sql = "Select Line1,Line2,Line3,Line4,Line5,Line6,T_Total_Diamonds_Stones,  T_Overall_Selling from Inventory where id = @Inv_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()


                DG_Temp.DataSource = t
                T_Line1.Text = DG_Temp(0, 0).Value.ToString
                T_Line2.Text = DG_Temp(1, 0).Value.ToString
                T_Line3.Text = DG_Temp(2, 0).Value.ToString
                T_Line4.Text = DG_Temp(3, 0).Value.ToString
                T_Line5.Text = DG_Temp(4, 0).Value.ToString
                T_Line6.Text = DG_Temp(5, 0).Value.ToString

                If DG_Temp(6, 0).Value.ToString() = "0" Or DG_Temp(6, 0).Value.ToString() = "" Then
                    T_Line2.Text = "Total M:" & DG_Temp(7, 0).Value.ToString()
                End If

            Catch
                Try
                    con.Close()
                Catch
                End Try
            End Try

            ' The overall selling figure comes from the grid, not from the query above. Both
            ' margin change flags are set to "0" before the margin and selling boxes below are
            ' filled.
            Overall_Selling = DG("T_Overall_Selling", DG.SelectedRows(0).Index).Value.ToString

            T_P_Overall_Selling.Text = DG("T_Overall_Selling", DG.SelectedRows(0).Index).Value.ToString
            Margin_Text_Change = "0"
            Margin_WS_Text_Change = "0"


            T_P_Margin_Profit_WS.Text = DG(75, DG.SelectedRows(0).Index).Value.ToString

            T_P_Selling_Price.Text = DG(19, DG.SelectedRows(0).Index).Value.ToString


            T_P_Selling_Price_WS.Text = DG(76, DG.SelectedRows(0).Index).Value.ToString

            ' When Migrated is "1", production items with an id up to Migrated_INV_ID use the
            ' normal view with Migrated_Flag "1". For example, with Migrated_INV_ID 500, item 480
            ' counts as migrated and item 520 does not. Later items get the production panel and a
            ' recalculated selling price.
            If DG("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString = "Production" Then
                If Migrated = "1" AndAlso CInt(Inv_Id) <= CInt(Migrated_INV_ID) Then

                    B_Revoke.Visible = False
                    P_Normal.Visible = True
                    P_Production.Visible = False
                    B_View_Details.Visible = True
                    Migrated_Flag = "1"
                    View_Type = "Normal"
                Else
                    P_Normal.Visible = False
                    P_Production.Visible = True
                    B_Revoke.Visible = False
                    B_View_Details.Visible = False
                    Migrated_Flag = "0"


                    ' This reload writes all six lines again, so the "Total M:" substitution made
                    ' above does not survive in the production view.
                    sql = "Select Line1,Line2,Line3,Line4,Line5,Line6 from Inventory where id = @Inv_Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Inv_Id", Inv_Id)
                    adp = New SqlDataAdapter(cmd)
                    Dim t As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(t)
                    con.Close()

                    DG_Temp.DataSource = t
                    T_Line1.Text = DG_Temp(0, 0).Value.ToString
                    T_Line2.Text = DG_Temp(1, 0).Value.ToString
                    T_Line3.Text = DG_Temp(2, 0).Value.ToString
                    T_Line4.Text = DG_Temp(3, 0).Value.ToString
                    T_Line5.Text = DG_Temp(4, 0).Value.ToString
                    T_Line6.Text = DG_Temp(5, 0).Value.ToString

                    ' Selling_Su is the overall selling figure plus metal at selling rates,
                    ' converted with LBP_RATE_SELL in the same divide-or-multiply pattern as the
                    ' cost. For example, overall 400 plus 10 × 60 gives 1000. A conversion failure
                    ' sets it to "0".
                    Dim Selling_Su As String
                    Try

                        If CB_Prices_Secondary_Currency.Checked Then

                            If Frm_Main.Currency_Control = "Multiply" Then
                                Selling_Su = CDbl(T_P_Overall_Selling.Text) + (Equivalent_18K) * (Gold_Selling_18K / Frm_Main.LBP_RATE_SELL) + Equivalent_Silver * (Frm_Main.Silver_925_Selling / Frm_Main.LBP_RATE_SELL) + Equivalent_Platinum * (Frm_Main.Platinum_Selling / Frm_Main.LBP_RATE_SELL)

                            Else

                                Selling_Su = CDbl(T_P_Overall_Selling.Text) + (Equivalent_18K) * (Gold_Selling_18K) * (Frm_Main.LBP_RATE_SELL) + Equivalent_Silver * (Frm_Main.LBP_RATE_SELL) * (Frm_Main.Silver_925_Selling) + Equivalent_Platinum * (Frm_Main.LBP_RATE_SELL) * (Frm_Main.Platinum_Selling)

                            End If

                        Else
                            Selling_Su = CDbl(T_P_Overall_Selling.Text) + (Equivalent_18K) * (Gold_Selling_18K) + Equivalent_Silver * (Frm_Main.Silver_925_Selling) + Equivalent_Platinum * (Frm_Main.Platinum_Selling)


                        End If
                    Catch
                        Selling_Su = "0"
                    End Try

                    ' Unless the selling price is fixed, Conf_Margin_Profit "Multiplier"
                    ' multiplies by the margin (1000 × 1.5 = 1500) and "Percentage" adds it as a
                    ' percent (1000 with 20 gives 1200). Any other setting keeps the grid's
                    ' selling price, which is still rounded to 2 decimals. Errors are swallowed
                    ' and leave the box as it stood.
                    Try

                        If Not CB_Fixed_Selling_Price.Checked Then
                            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                                T_P_Selling_Price.Text = Selling_Su * (T_P_Margin_Profit.Text)
                            Else
                                If Frm_Main.Conf_Margin_Profit = "Percentage" Then

                                    T_P_Selling_Price.Text = Selling_Su + Selling_Su * 0.01 * T_P_Margin_Profit.Text

                                End If
                            End If
                            T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                        End If
                    Catch ex As Exception

                    End Try
                    ' Both buttons end up visible for non-migrated production items, overriding
                    ' the hiding done at the start of this branch.
                    View_Type = "Production"
                    B_Revoke.Visible = True
                    B_View_Details.Visible = True
                End If
            Else

                ' Non-production items add metal at buying rates to the overall selling figure and
                ' show the result as "T.Selling".
                Dim Total_Overall_Cost As String

                ' With skip checked, the label shows the overall selling figure alone, still
                ' rounded to 2 decimals.
                If Not CB_Skip.Checked Then
                    If CB_Prices_Secondary_Currency.Checked Then
                        If Frm_Main.Currency_Control = "Multiply" Then


                            Total_Overall_Cost = CDbl(T_P_Overall_Selling.Text) + (Equivalent_18K) * (Gold_Buying_18K_Real / Frm_Main.LBP_RATE_Buy) + Equivalent_Silver * (Frm_Main.Silver_925_Buying / Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Buying / Frm_Main.LBP_RATE_Buy)


                        Else

                            Total_Overall_Cost = CDbl(T_P_Overall_Selling.Text) + (Equivalent_18K) * (Frm_Main.LBP_RATE_Buy) * Gold_Buying_18K_Real + Equivalent_Silver * (Frm_Main.Silver_925_Buying) * (Frm_Main.LBP_RATE_Buy) + Equivalent_Platinum * (Frm_Main.Platinum_Buying) * (Frm_Main.LBP_RATE_Buy)


                        End If


                    Else
                        Total_Overall_Cost = CDbl(T_P_Overall_Selling.Text) + (Equivalent_18K) * (Gold_Buying_18K_Real) + ((Equivalent_Silver) * (Frm_Main.Silver_925_Buying) + (Equivalent_Platinum * (Frm_Main.Platinum_Buying)))

                    End If
                Else
                    Total_Overall_Cost = T_P_Overall_Selling.Text
                End If

                L_Total_Selling.Text = "T.Selling " & Math.Round(CDbl(Total_Overall_Cost), 2)

                P_Production.Visible = False
                P_Normal.Visible = True
                View_Type = "Normal"

                ' Stone totals are summed over non-deleted detail rows that have a carat value.
                ' The CASE with isnumeric turns non-numeric carat or stone text into 0 instead of
                ' failing the cast. If no rows match, the sums come back NULL, the conversion to
                ' text throws, and the catch leaves the stone boxes and labels unchanged.
                If Not Inv_ST_MID = "" And Not Inv_ST_MID = "0" Then
                    sql = " Select sum(Total_Cost),sum(Total_Selling),
            SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END),
        SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END)
                            from Inventory_Stone_Details
                            where Delete_Flag='0' and Inv_ST_MID =@Inv_ST_MID and Carat <>'' and Carat is not null
                            "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
                    adp = New SqlDataAdapter(cmd)
                    Dim t1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(t1)
                    con.Close()
                    Try
                        If t1.Rows.Count > 0 Then
                            T_P_Total_Diamond_Stones.Text = t1.Rows(0).ItemArray(0)
                            Total_Stones_Selling_Price = t1.Rows(0).ItemArray(1)
                            L_Stones_Selling.Text = "STONES SELLING: " & t1.Rows(0).ItemArray(1)
                            L_Total_Stones.Text = "TOTAL STONES: " & t1.Rows(0).ItemArray(3)
                        End If
                    Catch

                    End Try

                    ' The inner join with Suppliers drops service rows whose S_ID has no matching
                    ' supplier, and rows flagged as gold are excluded.
                    sql = " Select  Sum(Total_Cost) as [Total_Cost],Sum(Total_Selling) as [Total_Selling]
 From Inventory_Service_Details ID, Suppliers S  
where Inv_ST_MID =@Inv_ST_MID 
and ID.Delete_Flag='0' and (Gold_Flag is null or Gold_Flag='0')
and ID.S_ID=S.ID
"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
                    adp = New SqlDataAdapter(cmd)
                    Dim t4 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(t4)
                    con.Close()
                    ' Both service values are set to "0" first, so a failed read, such as NULL
                    ' sums when nothing matches, leaves zeros. Cal_Total_Cost runs only after
                    ' T_P_Other7 holds the new service cost.
                    T_P_Other7.Text = "0"
                    Total_Services_Selling = "0"
                    Try
                        T_P_Other7.Text = t4.Rows(0)("Total_Cost")
                        Total_Services_Selling = t4.Rows(0)("Total_Selling")
                        Cal_Total_Cost()
                    Catch
                        Try
                            con.Close()
                        Catch
                        End Try

                    End Try


                Else

                    ' Without a stone or service link, the stone and service totals are all reset
                    ' to "0".
                    Total_Services_Selling = "0"
                    T_P_Other7.Text = "0"
                    T_P_Total_Diamond_Stones.Text = "0"
                    Total_Stones_Selling_Price = "0"
                End If
            End If

            P_Scroll.Visible = True
            ' Row_Position records the index of the grid row now loaded into the form.
            Row_Position = DG.SelectedRows(0).Index


        End If
        Stop_Changes = "0"


        ' This recalculation runs after Stop_Changes is back at "0", including when the last row
        ' was clicked.
        If Skip_Weight_Calculations = "1" Then
            Cal_Total_Cost()
        End If


        ' Only when neither price is fixed is the ounce value from the row replaced with the
        ' current Frm_Main.Gold_Ounce. A fixed-price item keeps the ounce value stored in its row.
        If CB_Fixed_Cost_Price.Checked = False And CB_Fixed_Selling_Price.Checked = False Then
            T_Gold_Ounce.Text = Frm_Main.Gold_Ounce
        End If

    End Sub

End Class
