' Resets the purchase-order diamond item form, reloads the order's item grid with cost and
' quantity totals and a converted cost, moves item images into or out of per-order and
' per-inventory folders, and recomputes labor. TextChanged handlers on the carat, price-per-carat,
' weight, loss and labor boxes call Cal_Diamonds_Price, Cal_Labor and Cal_Total, so typing into
' those boxes or clearing them re-runs the calculations. The image routines share the form fields
' Directory, File_Name, Inventory_ID, PO_Directory and Monture_Directory. Load_Monture_Grid resets
' PO_Directory to the configured base path, and Create_Image_Purchase_Order then appends the order
' number to it. Database access goes through the shared con, cmd and adp fields.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks the entry controls for the next item. When the keep-stock setting is "1", the fields
    ''' cleared only inside the Else keep their values for the next item: remarks, description, loss
    ''' percentages, default discount, category, the other attributes and the per-gram labor rates.
    ''' Everything after End If is reset in both cases.
    ''' </summary>
    Public Sub Clear_Fields()
        If Frm_Main.Inventory_Add_Keep_Stock_Type.Trim = "1" Then

        Else
            CB_LOCATION.Text = ""
            T_Appraisal_Remarks.Text = ""
            T_Appraisal_Details.Clear()
            T_Description.Clear()
            T_Loss_Percentage_A.Clear()
            T_Loss_Percentage_B.Clear()
            CB_Group.Text = ""
            CB_Brand.Text = ""
            CB_COLOR.Text = ""
            CB_SIZE.Text = ""
            CB_Collection.Text = ""
            CB_Origin.Text = ""
            CB_Other1.Text = ""
            CB_Other2.Text = ""
            CB_Other3.Text = ""
            T_Other4.Text = ""
            T_Default_Discount.Clear()
            CB_Category.Text = ""
            T_Description.Clear()
            T_Loss_Percentage_A.Clear()
            T_Loss_Percentage_B.Clear()

            T_Labor_Gram_A.Clear()
            T_Labor_Gram_B.Clear()
            T_Labor_Gram_A_Selling.Clear()
            T_Labor_Gram_B_Selling.Clear()

        End If
        T_Ref_Number.Clear()
        CT_ID = ""
        CB_Group.Text = ""
        CB_Brand.Text = ""
        CB_COLOR.Text = ""
        CB_SIZE.Text = ""
        CB_Collection.Text = ""
        CB_Origin.Text = ""
        CB_LOCATION.Text = ""
        Labor_Selling = 0
        Inv_ST_MID = ""
        ' Quantity goes back to 1, not blank, so a new item starts as a single piece.
        T_Qty.Text = "1"
        T_External_Ref_Number.Clear()
        T_External_URL.Clear()
        T_P_TOTAL_COST_BEFORE_UPLIFT.Clear()
        T_COST_MARGING_PERCENTAGE_INCREASE.Clear()
        ' Clearing a non-empty carat or weight box raises its TextChanged handler, so the diamond
        ' price, labor and total routines run during the reset itself.
        T_CS_Carat.Clear()
        T_CS_Stone_Count.Clear()
        T_MD_Carat.Clear()
        T_MD_Stone_Count.Clear()
        T_OD_Carat.Clear()
        T_OD_Stone_Count.Clear()
        T_P_Equivalent_Gold_18K.Clear()
        T_P_Equivalent_Silver_952.Clear()
        T_P_Equivalent_Platinum.Clear()
        T_P_Overall_Cost.Clear()
        T_P_Selling_Price.Clear()
        T_P_Total_Cost.Clear()
        T_P_Total_Diamond_Stones.Clear()
        T_P_Total_Labor.Clear()
        T_Tagged_Weight_A.Clear()
        T_Tagged_Weight_B.Clear()
        T_P_Overall_Cost.Clear()
        T_P_Total_Cost.Clear()
        T_MD_Specs.Clear()
        T_OD_Specs.Clear()
        T_CS_Specs.Clear()
        T_Dimensions1.Clear()
        T_Dimensions2.Clear()
        T_Dimensions3.Clear()
        File_Name = ""
        Directory = ""
        Inventory_ID = ""
        CB_SIZE.Text = ""
        T_Weight_Gold_A.Clear()
        T_Weight_Gold_B.Clear()
        T_P_Settings.Clear()
        T_P_Polish.Clear()
        T_P_Other1.Clear()
        T_P_Other2.Clear()
        T_P_Other3.Clear()
        T_P_Other4.Clear()
        T_P_Other5.Clear()
        T_MD_Price_Carat.Clear()
        T_OD_Price_Carat.Clear()
        T_CS_Price_Carat.Clear()
        CB_Prefix1.Text = ""
        CB_Prefix2.Text = ""
        CB_Prefix3.Text = ""
        T_P_Total_Cost.Clear()
        T_Product_ID.Clear()
        T_Variant_ID.Clear()
        T_P_Other7.Clear()
        T_P_Selling_Price_WS.Clear()
        T_Virtual_Cost_Price.Clear()
        ' Unlike the other price boxes, the virtual cost increase is refilled from the main form's
        ' configured percentage instead of being left empty.
        T_Virtual_Cost_Price_Increase.Text = Frm_Main.Diamond_PO_Virtual_Cost_Percentage
        CB_Fixed_Cost_Price.Checked = False
        CB_Fixed_Selling_Price.Checked = False
        PB_Gallery1.BackgroundImage = Nothing
        ' These settings decide the final state of both checkboxes. A value of "1" checks the box
        ' and any other value unchecks it, which overrides the False set a few lines above.
        If Frm_Main.Fixed_Cost_Default.Trim = "1" Then
            CB_Fixed_Cost_Price.Checked = True
        Else
            CB_Fixed_Cost_Price.Checked = False
        End If
        If Frm_Main.Fixed_Selling_Default.Trim = "1" Then
            CB_Fixed_Selling_Price.Checked = True
        Else
            CB_Fixed_Selling_Price.Checked = False
        End If
        New_Barcode = ""
        New_Barcode_Flag = ""
        L_Reference.Text = "REF#"
        L_Reference.ForeColor = Color.Black
        ' A blank margin default leaves the retail and wholesale margin boxes empty. Otherwise
        ' both boxes receive the same default.
        If Frm_Main.Diamond_PO_Margin_Profit_Default.Trim = "" Then
            T_P_Margin_Profit.Clear()
            T_P_Margin_Profit_WS.Clear()
        Else
            T_P_Margin_Profit.Text = Frm_Main.Diamond_PO_Margin_Profit_Default
            T_P_Margin_Profit_WS.Text = Frm_Main.Diamond_PO_Margin_Profit_Default
        End If
    End Sub


    ''' <summary>
    ''' Loads this order's non-deleted lines for the current counter into DG, newest first. It then
    ''' totals cost and quantity and converts the total cost into the other currency.
    ''' </summary>
    Public Sub Load_Monture_Grid()
        ' The first two selected columns depend on where images are stored. In "DB" mode they are
        ' the stored image and its directory, otherwise the file name and directory. Later code
        ' reads the grid by column position, so this order matters.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select " + " " + " Image_DB, Image_File_Directory, "
        Else
            sql = " select " + " " + " Image_File_Name, Image_File_Directory,  "
        End If
        ' Total Cost is unit cost multiplied by quantity and is computed in SQL, so the grid sum
        ' below is already per line.
        sql += "  ID,Ref_Number,CT_ID, Category, Description,Qty,Color,Size,G_Stock_Type," + vbCrLf +
             "            G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, G_Color," + vbCrLf +
             "                      MD_Carat as [Carat Part1], MD_Stones_Qty as [#Stones Part1], " + vbCrLf +
             "                      OD_Carat as [Carat Part2], OD_Stones_Qty as [#Stones Part2], " + vbCrLf +
             "                      CS_Carat as [Carat Part3], CS_Stones_Qty as [#Stones Part3], T_Equivalent_Gold_18K  , T_Equivalent_Silver_952,T_Equivalent_Platinum,  T_Total_Labor, " + vbCrLf +
             "                      T_Total_Diamonds_Stones, T_Overall_Cost, " + vbCrLf +
             "                      T_Total_Cost * qty as [Total Cost], T_Profit_Percentage, T_Total_Selling,Warehouse,Default_Discount,Shopify_Product_ID, Shopify_Variant_ID " +
              " from Purchase_Order_Details " +
              " where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter order by ID Desc"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        ' A Nothing counter is sent as an empty string, so the parameter always has a value.
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        adp = New SqlDataAdapter(cmd)
        ' The timeout is in seconds, so a slow query is allowed six minutes before it fails.
        cmd.CommandTimeout = 360
        Dim dt2 = New DataTable()
        ' The connection is closed in Finally, so a failing query does not leave it open.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt2
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' These positional indexes, and the ones in the totals loop, follow the grid's column
        ' order. Adding or reordering columns in the select list or in the grid shifts all of
        ' them.
        DG.Columns(0).Width = 100
        DG.Columns(1).Width = 120
        DG.Columns(2).Visible = False
        DG.Columns(3).Visible = False
        DG.Columns(4).Visible = False
        DG.Columns("Shopify_Product_ID").Visible = False
        DG.Columns("Shopify_Variant_ID").Visible = False
        If Frm_Main.Show_Diamond_PO_Weight_B = "0" Then
            DG.Columns(15).Visible = False
            DG.Columns(16).Visible = False
            DG.Columns(17).Visible = False
        End If
        ' This resets the path that Create_Image_Purchase_Order extends with the order number.
        PO_Directory = Frm_Main.PO_Directory
        T_Total_Cost.Text = "0"
        T_Total_Qty.Text = "0"
        Try
            Dim i As Integer = 0
            Dim Cell_Value As Double
            ' The loop runs until i reaches one less than the row count. With Rows.Count = 4 it
            ' runs for i = 0, 1 and 2, so the final row is left out. Any exception, such as a
            ' failing image load, ends the loop through the empty Catch and keeps the totals
            ' summed so far.
            Do
                ' Only in Local mode, each row's picture cell is loaded from the path held at
                ' position 3.
                If Frm_Main.Images_Location = "Local" Then
                    Dim Picture As String = PO_Directory + DG.Item(3, i).Value.ToString
                    DG.Rows(i).Cells(1).Value = Image.FromFile(DG.Item(3, i).Value.ToString)
                End If
                ' The running total is stored as text and converted back on each pass. A
                ' blank or non-numeric cell adds nothing to its total.
                If Double.TryParse(DG.Item(32, i).Value.ToString, Cell_Value) Then T_Total_Cost.Text = CDbl(T_Total_Cost.Text) + Cell_Value
                If Double.TryParse(DG.Item(9, i).Value.ToString, Cell_Value) Then T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + Cell_Value
                i += 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try
        ' In DB mode position 2 is shown as the stretched picture and position 1 is hidden. File
        ' mode does the reverse. Each cast expects the chosen position to be an image column.
        If Frm_Main.Images_Location = "DB" Then
            DG.Columns(1).Visible = False
            CType(DG.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            DG.Columns(2).Visible = True
        Else
            CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            DG.Columns(1).Visible = True
            DG.Columns(2).Visible = False
        End If
        Try
            ' The total is multiplied by the buy rate when the control is Multiply with Primary
            ' currency, or Divide with Secondary; otherwise it is divided by the rate. Example: a
            ' total of 1000 at rate 1.5 gives 1500 when multiplied, or 666.667 when divided and
            ' rounded to 3 decimals.
            If T_Total_Cost.Text <> "0" Then
                If (Frm_Main.Currency_Control = "Multiply" And Default_Currency = "Primary") Or (Frm_Main.Currency_Control = "Divide" And Default_Currency = "Secondary") Then
                    T_Equivalent_Cost_Secondary_Currency.Text = (T_Total_Cost.Text) * Frm_Main.LBP_RATE_Buy
                    T_Equivalent_Cost_Secondary_Currency.Text = Math.Round(CDbl(T_Equivalent_Cost_Secondary_Currency.Text), 3)
                Else
                    T_Equivalent_Cost_Secondary_Currency.Text = (T_Total_Cost.Text) / Frm_Main.LBP_RATE_Buy
                    T_Equivalent_Cost_Secondary_Currency.Text = Math.Round(CDbl(T_Equivalent_Cost_Secondary_Currency.Text), 3)
                End If
            Else
                ' A total of exactly "0" skips the rate and shows "0". If the conversion throws,
                ' the empty Catch leaves the previous value in place.
                T_Equivalent_Cost_Secondary_Currency.Text = "0"
            End If


        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Every carat or price-per-carat change reprices the diamonds. The total carats label shows
    ''' only the main-stone carat text, not a sum of all three parts.
    ''' </summary>
    Private Sub T_MD_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_MD_Carat.TextChanged
        Cal_Diamonds_Price()
        L_Total_Carats.Text = "TOTAL CARATS: " + T_MD_Carat.Text
    End Sub

    Private Sub T_MD_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_MD_Price_Carat.TextChanged
        Cal_Diamonds_Price()
    End Sub

    ''' <summary>
    ''' Appends the order number to PO_Directory each time it runs, so PO_Directory must hold the
    ''' base path first, as Load_Monture_Grid leaves it. The image is compressed and saved only when
    ''' its source path differs from the destination, so a picture already in the order folder is
    ''' not processed again.
    ''' </summary>
    Public Sub Create_Image_Purchase_Order()
        PO_Directory += T_PO_ID.Text + "\"

        If Not System.IO.Directory.Exists(PO_Directory) Then
            System.IO.Directory.CreateDirectory(PO_Directory)

        End If
        If Directory <> PO_Directory + File_Name Then
            Cls_Image_Compress_Save.Image_Compress_Save(Directory, PO_Directory, File_Name)
        End If

    End Sub

    Private Sub T_OD_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_OD_Price_Carat.TextChanged
        Cal_Diamonds_Price()
    End Sub

    ''' <summary>
    ''' Works like Create_Image_Purchase_Order, but keys the folder by Inventory_ID. It expects
    ''' Monture_Directory to hold the base inventory path before the call.
    ''' </summary>
    Public Sub Create_Image_Monture_Inventory()
        Monture_Directory += Inventory_ID + "\"

        If Not System.IO.Directory.Exists(Monture_Directory) Then
            System.IO.Directory.CreateDirectory(Monture_Directory)

        End If
        If Directory <> Monture_Directory + File_Name Then
            Cls_Image_Compress_Save.Image_Compress_Save(Directory, Monture_Directory, File_Name)
        End If

    End Sub

    Private Sub T_CS_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Price_Carat.TextChanged
        Cal_Diamonds_Price()
    End Sub
    ''' <summary>
    ''' Moves the item's image into a Deleted subfolder of the order folder rather than removing it.
    ''' A missing source or an existing target makes Move throw, and the empty Catch swallows that.
    ''' Afterwards PO_Directory holds the full file path, not the base folder.
    ''' </summary>
    Public Sub Delete_Image_Purchase_Order()
        PO_Directory = Frm_Main.PO_Directory
        Dim Delete_Path As String = PO_Directory + T_PO_ID.Text + "\" + "Deleted\"
        PO_Directory = Frm_Main.PO_Directory + T_PO_ID.Text + "\" + File_Name
        If Not System.IO.Directory.Exists(Delete_Path) Then
            System.IO.Directory.CreateDirectory(Delete_Path)
        End If
        Try
            System.IO.File.Move(PO_Directory, Delete_Path + File_Name)
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Works like Delete_Image_Purchase_Order for inventory images. Afterwards Monture_Directory
    ''' holds the full file path.
    ''' </summary>
    Public Sub Delete_Image_Monture_Inventory()
        Monture_Directory = Frm_Main.Monture_Directory
        Dim Delete_Path As String = Monture_Directory + Inventory_ID + "\" + "Deleted\"
        Monture_Directory = Frm_Main.Monture_Directory + Inventory_ID + "\" + File_Name
        If Not System.IO.Directory.Exists(Delete_Path) Then
            System.IO.Directory.CreateDirectory(Delete_Path)
        End If
        Try
            System.IO.File.Move(Monture_Directory, Delete_Path + File_Name)
        Catch
        End Try

    End Sub

    Private Sub T_OD_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_OD_Carat.TextChanged
        Cal_Diamonds_Price()
    End Sub

    Private Sub T_CS_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Carat.TextChanged
        Cal_Diamonds_Price()
    End Sub

    Private Sub CB_Prefix1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Prefix1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Weight B is copied into tagged weight B before labor and total are recomputed. Cal_Labor's
    ''' write to T_P_Total_Labor also fires Cal_Total through its handler, so Cal_Total can run
    ''' twice here.
    ''' </summary>
    Private Sub T_Weight_Gold_B_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Gold_B.TextChanged
        T_Tagged_Weight_B.Text = T_Weight_Gold_B.Text
        Cal_Labor()
        Cal_Total()
    End Sub

    Private Sub CB_Prefix2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Prefix2.SelectedIndexChanged

    End Sub

    Private Sub T_Loss_Percentage_A_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Percentage_A.TextChanged
        Cal_Total()
    End Sub

    Private Sub CB_Prefix3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Prefix3.SelectedIndexChanged

    End Sub
    Private Sub T_Loss_Percentage_B_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Percentage_B.TextChanged
        Cal_Total()
    End Sub

    Private Sub T_Barcode_Existing_TextChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub T_P_Total_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_P_Total_Labor.TextChanged
        Cal_Total()
    End Sub

    Private Sub T_Weight_Import1_TextChanged(sender As Object, e As EventArgs)


    End Sub


    ''' <summary>
    ''' Computes cost labor into T_P_Total_Labor, and selling labor into Labor_Selling and its
    ''' label, by multiplying weights by per-gram rates. Nothing is changed when
    ''' Gold_External_Calculation is "1".
    ''' </summary>
    Public Sub Cal_Labor()
        If Gold_External_Calculation = "1" Then
            Exit Sub
        End If
        Dim Total_Labor As Double = 0
        ' For these two business names, cost labor is the 18K-equivalent weight times rate A only.
        ' Otherwise it is weight A times rate A plus weight B times rate B, each part rounded to 2
        ' decimals. Example: 5.5 g at 12 gives 66, plus 2 g at 10.25 gives 20.5, for a total of
        ' 86.5.
        If Frm_Main.Business_Name = "Tornelix Jewelry" Or Frm_Main.Business_Name = "Sysafen Jewelry" Then

            If T_P_Equivalent_Gold_18K.Text <> "" And T_P_Equivalent_Gold_18K.Text <> "0" Then
                If T_Labor_Gram_A.Text <> "" Then
                    Try
                        ' The text-times-text product relies on VB's implicit numeric conversion.
                        ' Non-numeric input throws, the exception is caught, and T_P_Total_Labor
                        ' keeps its old value.
                        Total_Labor = Math.Round(T_P_Equivalent_Gold_18K.Text * T_Labor_Gram_A.Text, 2)
                        T_P_Total_Labor.Text = Total_Labor
                    Catch
                    End Try

                End If
            End If

        Else
            If T_Weight_Gold_A.Text <> "" And T_Weight_Gold_A.Text <> "0" Then
                If T_Labor_Gram_A.Text <> "" Then
                    Try
                        Total_Labor = Math.Round(T_Weight_Gold_A.Text * T_Labor_Gram_A.Text, 2)
                        T_P_Total_Labor.Text = Total_Labor
                    Catch
                    End Try

                End If
            End If
            ' Unlike part A, a weight B of "0" is not skipped and simply adds 0. If part A was
            ' skipped, Total_Labor is still 0, so only the part B amount is written.
            If T_Weight_Gold_B.Text <> "" Then
                If T_Labor_Gram_B.Text <> "" Then
                    Try
                        Total_Labor += Math.Round(T_Weight_Gold_B.Text * T_Labor_Gram_B.Text, 2)
                        T_P_Total_Labor.Text = Total_Labor
                    Catch
                    End Try
                End If
            End If
        End If
        ' Selling labor is reset first and always uses weights A and B with the selling rates,
        ' whatever the business name. Failed conversions add nothing.
        Labor_Selling = 0
        If T_Weight_Gold_A.Text <> "" And T_Weight_Gold_A.Text <> "0" Then
            If T_Labor_Gram_A_Selling.Text <> "" Then
                Try
                    Labor_Selling = Math.Round(T_Weight_Gold_A.Text * T_Labor_Gram_A_Selling.Text, 2)
                Catch
                End Try
            End If
        End If
        If T_Weight_Gold_B.Text <> "" Then
            If T_Labor_Gram_B_Selling.Text <> "" Then
                Try
                    Labor_Selling += Math.Round(T_Weight_Gold_B.Text * T_Labor_Gram_B_Selling.Text, 2)
                Catch
                End Try
            End If
        End If
        ' CStr formats the rounded double, so 86.5 is shown as "LABOR SELLING: 86.5".
        L_LABOR_SELLING.Text = "LABOR SELLING: " + CStr(Labor_Selling)
    End Sub

End Class
