' Runs the gem stock report and prepares the form it runs in. On load, the form applies language
' and layout settings, creates the shared connection `con` and sets feature switches from
' `Frm_Main`. It then fills each filter dropdown from a setup table. The search button builds one
' SQL string from a base query, adding an AND clause for each filled filter and then an ORDER BY.
' It binds the result to `DG` and sums carats, stones, cost and selling over the grid rows. The
' load handler must run before any search, because it is the only code here that creates `con`;
' `CT_ID` and `S_ID` are set by other handlers of this class.
Imports System.Configuration

Partial Public Class Frm_Reports_Gem_Inventory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the fields first, then rebuilds the whole query from the current control values. If a
    ''' required range is missing, the handler exits before the query runs and before any total is
    ''' touched.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click


        Clear_Fields()



        ' The LEFT JOIN picks one Rappaport price row. Round stones use 'round' rows and all other
        ' cuts use 'pear' rows, within the size band and with the same color and clarity. With no
        ' match, Purchase_Price_Carat and Discount_Cost are null. For example, a price of 1000 and
        ' a discounted purchase price of 700 give Discount_Cost = 100 - 70 = 30. The WHERE clause
        ' ends open, so every filter below starts with " and".
        sql = " Select 
    Image_File_Name,
    Image_DB,
    G.ID,
    Barcode,
    Carat,
   Cut As [Shape],
    G.Clarity,
    G.Color,
    FL,
    c.Category,
    Description,
    Stone_Size,
    Stones_Qty,
    NoStones_Flag,
    Finish_Cut,
    Finish_Polish,
    Finish_Symmetry,
    Shades,
     GR.CaratPrice As Purchase_Price_Carat, 
    (100 - ((Purchase_Price_Carat_After_Discount /  GR.CaratPrice ) * 100))  as Discount_Cost, 
    Purchase_Price_Carat_After_Discount,
    Selling_Price_Carat,
    Discount_Selling,
    Selling_Price_Carat_After_Discount,
    Certificate_Flag,
    Certificate_Type,
    Certificate_Number,
    Cachette_Number,
    Shape_Directory,
    CASE 
        WHEN Sell_Stone_Per_Piece = '1' 
        THEN Selling_Price_Carat_After_Discount * Stones_Qty 
        Else Selling_Price_Carat_After_Discount * Carat 
    End As [Total_Selling],
    CASE 
        WHEN Sell_Stone_Per_Piece = '1' 
        THEN (100 - ((Purchase_Price_Carat_After_Discount /  GR.CaratPrice ) * 100)) * Stones_Qty 
        ELSE (100 - ((Purchase_Price_Carat_After_Discount /  GR.CaratPrice ) * 100)) * Carat 
    END AS [Total_Cost],
    Logo_Small,
    S.Name,
    Sell_Stone_Per_Piece,
    Stone_Type,
    TD_Percentage,
    Table_Percentage,
    Laser,
    (Dimension_Length + 'x' + Dimension_Width + 'x' + Dimension_Depth) AS Dimensions
  
FROM 
    Stones_Inventory G
JOIN 
    suppliers S ON S.Id = G.S_ID
JOIN 
    Setup_Category C ON C.ID = G.CT_ID
JOIN 
    Display ON g.delete_flag = '0'
LEFT JOIN 
    (SELECT 
         Shape, 
         Low_Size, 
         High_Size, 
         Color, 
         Clarity, 
         CaratPrice
     FROM 
         Gems_Rappaport) GR 
    ON (G.Cut = 'round' AND GR.Shape = 'round' OR G.Cut <> 'round' AND GR.Shape = 'pear') 
    AND G.Carat BETWEEN GR.Low_Size AND GR.High_Size
    AND G.Color = GR.Color
    AND G.Clarity = GR.Clarity
WHERE 
    g.delete_flag = '0'
                        "

        '---------------  Sales Reference Number
        If Not T_S_REF_NUMBER.Text = "" Then
            ' Doubling each apostrophe keeps a typed value such as O'Neil inside the SQL string
            ' literal. The same Replace is used for every free-text filter below.
            sql &= " and Barcode='" & T_S_REF_NUMBER.Text.Replace("'", "''") & "' "
        End If


        If CB_Certificate.Checked Then
            sql &= " and Certificate_Flag = '1' "
        End If

        '-----------------Category
        If Not CB_S_Category.Text = "" Then
            ' CT_ID comes from the category selection handler. When no active category matched, it
            ' is "" and this clause keeps only rows whose CT_ID equals ''.
            sql &= " and CT_ID='" & CT_ID & "' "
        End If

        '-----------------Description
        If Not T_Description.Text = "" Then
            sql &= " and Description like '%" & T_Description.Text.Replace("'", "''") & "%'"
        End If


        If Not CB_ALL_DATES.Checked = True Then
            ' A time is added to each picker's text so BETWEEN covers whole days, from the first
            ' day at midnight to the last day at 11:59:59 PM.
            sql &= " and G.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'"
        End If
        If CB_Prices_Secondary_Currency.Checked = True Then
            sql &= " and Secondary_Currency_Flag ='1' "
        End If

        '-----------------Supplier Code
        If Not S_ID = "" Then
            ' S_ID is a class field set outside this method. Because Nothing compares equal to ""
            ' in Visual Basic, an unset supplier skips this filter.
            sql &= " and S_ID = '" & S_ID & "' "
        End If

        '-----------------Warehouse
        If Not CB_Warehouse.Text = "" Then
            sql &= " and warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        End If
        If Not CB_Collection.Text = "" Then
            sql &= " and Collection='" & CB_Collection.Text.Replace("'", "''") & "' "
        End If


        If Not CB_Origin.Text = "" Then
            sql &= " and Origin='" & CB_Origin.Text.Replace("'", "''") & "' "
        End If

        If Not CB_Stone_Treatment.Text = "" Then
            sql &= " and Stone_Treatment='" & CB_Stone_Treatment.Text.Replace("'", "''") & "' "
        End If
        If Not CB_Clarity.Text = "" Then
            sql &= " and G.Clarity='" & CB_Clarity.Text.Replace("'", "''") & "' "
        End If

        If Not CB_COLOR.Text = "" Then
            sql &= " and G.Color='" & CB_COLOR.Text.Replace("'", "''") & "' "
        End If


        If CB_Load_Filetered_Barcodes.Checked = True Then
            ' Filter_My_Barcodes must run first because it fills MyBarcodeFilter. That text is
            ' appended as it stands, so it has to fit after the other AND clauses.
            Filter_My_Barcodes()
            sql &= MyBarcodeFilter
        End If

        If Not CB_CUT.Text = "" Then
            sql &= " and G.Cut='" & CB_CUT.Text.Replace("'", "''") & "' "
        End If

        If Not CB_STONE_NAME.Text = "" Then
            sql &= " and Stone_Type='" & CB_STONE_NAME.Text.Replace("'", "''") & "' "
        End If



        ' Per-piece stones are tested on Stones_Qty and all others on Carat. For example, a
        ' per-piece row with Carat 0 and Stones_Qty 4 is kept.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"

        ElseIf RB_QTY_Less_1.Checked = True And Not T_NUM.Text = "" Then
            sql &= " and ( (Carat < '" & T_NUM.Text.Replace("'", "''") & "' and Sell_Stone_Per_Piece <> '1' ) or (Stones_Qty < '" & T_NUM.Text.Replace("'", "''") & "' and Sell_Stone_Per_Piece = '1' ) ) "

        ElseIf RB_Carat_Between.Checked = True Then

            ' Both bounds are required; with either box empty the search stops with a message and
            ' the grid keeps whatever Clear_Fields left.
            If (T_Range_Min.Text = "" Or T_Range_Max.Text = "") Then
                LocalizedMsgBox("Min and Max Range are Mandatory!")
                Exit Sub
            Else

                sql &= " and ( Carat between  '" & T_Range_Min.Text.Replace("'", "''") & "' and '" & T_Range_Max.Text.Replace("'", "''") & "' ) "

            End If


        End If

        ' In both fixed orderings the CASE gives 0 to cuts whose first five letters are 'Round'
        ' and 1 to the rest, so round stones come first. After that, rows sort by cut, carat and
        ' so on.
        If CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity asc" Then

            sql &= " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
  END,G.Cut asc,G.Carat asc,G.Color asc,G.Clarity asc,Certificate_Type asc,Dimension_Length asc"


        ElseIf CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity desc" Then

            sql &= " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
   END,G.Cut asc,G.Carat desc,G.Color asc,G.Clarity asc,Certificate_Type asc,Dimension_Length asc"


        ElseIf CB_Order_By.Text = "" OrElse CB_Order_By.FindStringExact(CB_Order_By.Text) < 0 Then

            ' Empty text, or text that matches no list item, falls back to sorting by cut and then
            ' carat.
            sql &= " Order by G.Cut, G.Carat asc"
        Else
            ' Any other listed item's text is appended as the ORDER BY clause itself, so each such
            ' item must be a complete clause.
            sql &= " " & CB_Order_By.GetItemText(CB_Order_By.Items(CB_Order_By.FindStringExact(CB_Order_By.Text)))

        End If

        Print_Sql = sql

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' The long timeout, 360 seconds, allows for the price join over the whole stock table.
        cmd.CommandTimeout = 360

        Dim DT As New DataTable


        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG.DataSource = DT
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")

        ' These columns are hidden by position rather than by name. Reordering the select list, or
        ' a column inserted by the picture helper, changes which columns disappear.
        DG.Columns(2).Visible = False
        DG.Columns(1).Visible = False
        DG.Columns(0).Visible = False
        DG.Columns("Category").Visible = False
        DG.Columns("Stone_Size").Visible = False
        DG.Columns("Stones_Qty").Visible = False

        DG.Columns("NoStones_Flag").Visible = False
        DG.Columns("Shades").Visible = False
        DG.Columns("Discount_Cost").DefaultCellStyle.Format = "N2"
        ' The totals are reset to "0" because the loop adds onto the current text through CDbl.
        T_Total_Stones_Cost_Price.Text = "0"
        T_Total_Carats.Text = "0"
        T_Total_Stones.Text = "0"
        T_Total_Estimate_Selling.Text = "0"
        Dim dirname As String = ConfigurationManager.AppSettings.Get("Stones_Directory")
        Dim p As String
        Try

            ' Indexes 4, 20 and 23 match Carat, Purchase_Price_Carat_After_Discount and
            ' Selling_Price_Carat_After_Discount in the select list. Adding or moving a selected
            ' column therefore changes which values are summed.
            Dim i As Integer = 0

            ' Do...Loop Until runs the body before the test. On an empty grid, reading row 0
            ' throws and the outer Catch leaves every total at 0. Any other failure stops the loop
            ' and keeps the partial sums.
            Do

                If Frm_Main.Images_Location = "Local" Then
                    p = dirname & DG(2, i).Value.ToString()
                End If
                If Not DG(4, i).Value.ToString() = "" Then

                    ' Per-piece rows count Carat times Stones_Qty. For example, 20 stones of 0.05
                    ' carat add 1.0 carat, while a loose 1.2 carat stone adds 1.2.
                    If Not DG("Sell_Stone_Per_Piece", i).Value.ToString().Trim() = "1" Then
                        T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + CDbl(DG(4, i).Value.ToString())
                    Else
                        T_Total_Carats.Text = CDbl(T_Total_Carats.Text) + (CDbl(DG(4, i).Value.ToString()) * CDbl(DG("Stones_Qty", i).Value.ToString()))
                    End If
                End If
                ' This inner Try means a quantity that cannot be converted skips only the stone
                ' count for that row. The cost and selling sums for the row still run.
                Try
                    If Not DG("Stones_Qty", i).Value.ToString() = "" Then
                        T_Total_Stones.Text = CDbl(T_Total_Stones.Text) + CDbl(DG("Stones_Qty", i).Value.ToString())
                    End If
                Catch

                End Try

                ' Cost is the discounted purchase price per unit times carats, or times the stone
                ' count for per-piece rows. For example, 700 × 1.5 carats adds 1050.
                If Not DG(20, i).Value.ToString() = "" And Not DG(4, i).Value.ToString() = "" Then

                    If Not DG("Sell_Stone_Per_Piece", i).Value.ToString().Trim() = "1" Then
                        T_Total_Stones_Cost_Price.Text = CDbl(T_Total_Stones_Cost_Price.Text) + CDbl(DG(20, i).Value.ToString()) * CDbl(DG(4, i).Value.ToString())
                    Else
                        T_Total_Stones_Cost_Price.Text = CDbl(T_Total_Stones_Cost_Price.Text) + (CDbl(DG(20, i).Value.ToString()) * CDbl(DG("Stones_Qty", i).Value.ToString()))
                    End If
                End If
                ' Selling follows the same rule as cost, using the discounted selling price per
                ' unit.
                If Not DG(24, i).Value.ToString() = "" Then

                    If Not DG("Sell_Stone_Per_Piece", i).Value.ToString().Trim() = "1" Then
                        T_Total_Estimate_Selling.Text = CDbl(T_Total_Estimate_Selling.Text) + CDbl(DG(23, i).Value.ToString()) * CDbl(DG(4, i).Value.ToString())
                    Else
                        T_Total_Estimate_Selling.Text = CDbl(T_Total_Estimate_Selling.Text) + (CDbl(DG(23, i).Value.ToString()) * CDbl(DG("Stones_Qty", i).Value.ToString()))
                    End If
                End If


                i = i + 1
            Loop Until i = DG.Rows.Count

        Catch


        End Try

        ' Only the cost and selling totals are reformatted with the "Standard" number format. The
        ' carat and stone totals keep the raw text of their sums.
        T_Total_Stones_Cost_Price.Text = Format(T_Total_Stones_Cost_Price.Text, "Standard")
        T_Total_Estimate_Selling.Text = Format(T_Total_Estimate_Selling.Text, "Standard")

    End Sub

    Private Sub T_Catalog_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Catalog_Barcode.TextChanged

    End Sub

    ''' <summary>
    ''' Sets up the form in order: language, layout and hover translations first, then the
    ''' connection, captions and feature switches, and last the dropdown lists. The lists depend on
    ''' the connection created here.
    ''' </summary>
    Private Sub Frm_Reports_Gem_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        Dim DT As DataTable

        con = New SqlClient.SqlConnection
        ' Get(0) reads the first appSettings entry by position, so that entry has to be the
        ' connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' The five print buttons take their captions from settings held on the main form.
        B1.Text = Frm_Main.Gems_Inventory_B1
        B2.Text = Frm_Main.Gems_Inventory_B2
        B3.Text = Frm_Main.Gems_Inventory_B3
        B4.Text = Frm_Main.Gems_Inventory_B4
        B5.Text = Frm_Main.Gems_Inventory_B5


        ' Each switch counts as on only when its trimmed value is exactly "1".
        If Frm_Main.Production.Trim() = "1" Then
            B_Produced_Items_Stones.Visible = True
        Else

            B_Produced_Items_Stones.Visible = False
        End If
        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG.Trim() = "1" Then
            B_Inventory_Items_Stones.Visible = True
        Else
            B_Inventory_Items_Stones.Visible = False
        End If
        ' When this feature is off, the box is hidden and unchecked. This keeps the search from
        ' applying a secondary-currency filter the user cannot see.
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True
            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim() = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            CB_Prices_Secondary_Currency.Text = "Prices in " & Frm_Main.Secondary_Currency_Label
        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
        End If

        ' Each setup list follows the same pattern. The code clears the combo, queries the table,
        ' binds the result to DG_TEMP as a staging grid, and copies column 0 into the combo.
        ' Errors inside the copy loop are swallowed, so a failed read leaves the list with
        ' whatever was added before the error.
        CB_Group.Items.Clear()
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_Group.Items.Add(DG_TEMP(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch


        End Try


        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_S_Category.Items.Add(DG_TEMP(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch

        End Try

        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_Supplier.Items.Add(DG_TEMP(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch

        End Try
        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_Collection.Items.Add(DG_TEMP(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch

        End Try


        ' The text is set here and again after binding. Assigning a DataSource selects the first
        ' item, which replaces the default warehouse text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Inventory_Warehouses = "1" Then

            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse box stays editable unless warehouse updates are "OFF" and dynamic
        ' warehouses are not 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not Frm_Main.Dynamic_Warehouse = 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()


        ' The list comes from the main form's user warehouse table, with its Warehouse column
        ' shown in the combo.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' Color and clarity read DT directly and stop at Rows.Count. The list is cleared only when
        ' rows came back, so an empty table keeps the combo's existing items. The outer Try also
        ' covers a failed query.
        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            DT = New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)

            con.Close()
            If DT.Rows.Count > 0 Then
                CB_COLOR.Items.Clear()
            End If
            Try

                Dim i As Integer = 0

                Do
                    CB_COLOR.Items.Add(DT.Rows(i)(0).ToString())
                    i = i + 1
                Loop Until i = DT.Rows.Count
            Catch

            End Try

        Catch

        End Try

        ' Clarity follows the same rules as color: it is ordered by ID, and the list is cleared
        ' only when the table returned rows.
        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            DT = New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)

            con.Close()
            If DT.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If
            Try

                Dim i As Integer = 0

                Do
                    CB_Clarity.Items.Add(DT.Rows(i)(0).ToString())


                    i = i + 1
                Loop Until i = DT.Rows.Count

            Catch

            End Try

        Catch

        End Try

        ' Stone names fill the list that the search matches against Stone_Type.
        CB_STONE_NAME.Items.Clear()
        sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_STONE_NAME.Items.Add(DG_TEMP(0, i).Value.ToString())


                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1

        Catch

        End Try
        ' Origins come only from rows not flagged as deleted and are sorted by name.
        CB_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_Origin.Items.Add(DG_TEMP(0, i).Value.ToString())


                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1

        Catch

        End Try

        ' Treatments fill the list that the search compares with the Stone_Treatment column.
        CB_Stone_Treatment.Items.Clear()
        sql = " select Stone_Treatment FROM Setup_Stone_Treatment where delete_Flag='0' Order by Stone_Treatment asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        DT = New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)

        con.Close()
        DG_TEMP.DataSource = DT
        Try

            Dim i As Integer = 0

            Do
                CB_Stone_Treatment.Items.Add(DG_TEMP(0, i).Value.ToString())


                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1

        Catch

        End Try


    End Sub

End Class
