' Lets a user filter stone stock and load one of several reports into the grid DG: totals per
' stone type, stone totals from production orders, per-stone detail rows, a catalog with reference
' prices, a listing for CSV export and a general inventory listing. The Load handler creates the
' shared connection and fills the filter combos, so it must run before any query handler. Choosing
' a category or supplier stores its ID in CT_ID or S_ID, and the reports read those fields as
' filters. Each report adds one condition per filled-in control to a base query, runs it on the
' shared connection and binds the result to DG. Print buttons pass a layout name to separate print
' forms.
Imports System.Data.SqlClient
Imports System.IO
Imports Zuby
Public Class Frm_Reports_Gems_Catalog
    ''' <summary>
    ''' Scratch state shared by all handlers: each handler assigns sql, cmd and adp before using
    ''' them, so none of them carries meaning from one call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created and given its connection string only in the Load handler; every query handler opens
    ''' and closes this one connection around its own fill.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the text of the last catalog or listing query built by the literal-string report
    ''' handlers, assigned just before that query runs.
    ''' </summary>
    Public Print_Sql As String
    Public Receiver As String
    Public C_ID As String
    ''' <summary>
    ''' Category ID for the chosen category name, set by the category selection handler. Reports use
    ''' it only while the category combo has text, so text that never fires a selection leaves the
    ''' previous ID in place.
    ''' </summary>
    Public CT_ID As String
    Public SC_ID As String
    ''' <summary>
    ''' Supplier ID set by the supplier selection handler. Unlike the category filter, reports test
    ''' this field and not the combo text, so the filter stays until a later selection replaces or
    ''' clears it.
    ''' </summary>
    Public S_ID As String
    Dim MyBarcodeFilter As String


    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            ' Looks up the ID of the chosen category among rows not flagged deleted. The result
            ' passes through DG_TEMP, which every lookup and combo fill in this form reuses as a
            ' scratch grid.
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim tbl As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
            con.Close()
            DG_TEMP.DataSource = tbl
            ' Takes the first matching ID. When nothing matches, reading row 0 throws and the
            ' Catch sets CT_ID to empty.
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch ex As Exception
            CT_ID = ""
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Try
            ' A setting of "1" sends printing to the dynamic-layout form with a layout name. Any
            ' other value uses the fixed catalog form.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                ' The receiver is set on the form's default instance before Show, so the value is
                ' in place when the form is displayed.
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Listing"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Listing"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Clear_Fields()
        Dim Params As New List(Of SqlParameter)
        ' Totals cost, selling price and carat per stone type over stock items with quantity above
        ' zero. Carat is tested before the cast: '1.25' adds 1.25, while a non-numeric entry adds
        ' 0 and the query does not fail.
        sql = " Select ISD.Stone_Type, sum(isd.total_Cost) as[Total Cost Price],
sum(isd.Total_Selling) as [Total Selling Price],
SUM(CASE WHEN isnumeric(isd.Carat) <> 0 THEN CAST(isd.Carat AS float) ELSE 0 END) as [Total Carat]
From Inventory_Stone_Details ISD,Inventory I
where ISD.Inv_ST_MID=I.Inv_ST_MID and I.Delete_Flag='0' and ISD.Delete_Flag='0'
and I.Qty >0
            "


        ' Each filter below adds one condition and, where user input is used, a matching
        ' parameter. The list is attached only after the SQL is complete, so the names in the text
        ' and in the list must match.
        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and I.Barcode=@Barcode "
            Params.Add(New SqlParameter("@Barcode", T_S_REF_NUMBER.Text))
        End If


        If CB_Certificate.Checked = True Then
            ' In this report the certificate filter means a non-empty certificate number on the
            ' detail row, not a flag on the item.
            sql = sql & " and ISD.Certificate_Number  <>'' "
        End If


        If CB_S_Category.Text <> "" Then
            sql = sql & " and I.CT_ID=@CT_ID "
            ' Bound to the looked-up CT_ID; the combo text only turns the filter on.
            Params.Add(New SqlParameter("@CT_ID", CT_ID))
        End If

        If T_Description.Text <> "" Then
            ' The wildcards are added on the server around the parameter, which gives a contains
            ' match without putting user text into the SQL.
            sql = sql & " and I.Description like '%' + @Description + '%'"
            Params.Add(New SqlParameter("@Description", T_Description.Text))
        End If

        If CB_ALL_DATES.Checked = False Then
            ' The picker texts are joined with a start and end time of day, so the range covers
            ' both end days in full. For example, From and To on the same day keep everything from
            ' 00:00:00 to 11:59:59 PM. The server must be able to read the picker's text as a
            ' date.
            sql = sql & " and I.entry_date between @DateFrom and @DateTo"
            Params.Add(New SqlParameter("@DateFrom", DTP_From.Text & " " & "00:00:00 AM"))
            Params.Add(New SqlParameter("@DateTo", DTP_TO.Text & " " & "11:59:59 PM"))
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            ' A fixed condition with no parameter: when the box is ticked, only stock flagged for
            ' the secondary currency appears.
            sql = sql & " and I.Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and I.S_ID = @S_ID "
            Params.Add(New SqlParameter("@S_ID", S_ID))
        End If

        '--------Start Filter By Warehouse------------------

        If CB_Warehouse.Text <> "" Then
            ' Applies whenever the combo has text, even when Load hid it, because Load always
            ' writes the default warehouse into the combo.
            sql = sql & " and I.warehouse=@Warehouse "
            Params.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
        End If
        '------------- End Filter By Warehouse---------

        If CB_Collection.Text <> "" Then
            sql = sql & " and I.Collection=@Collection "
            Params.Add(New SqlParameter("@Collection", CB_Collection.Text))
        End If

        If CB_Clarity.Text <> "" Then
            ' Clarity is matched on the detail rows, so only the stones with that clarity are
            ' summed, not every stone of a matching item.
            sql = sql & " and ISD.Clarity=@Clarity "
            Params.Add(New SqlParameter("@Clarity", CB_Clarity.Text))
        End If


        ' Grouping is added last because every filter above belongs in the WHERE part.
        sql = sql & " Group by ISD.Stone_Type"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(Params.ToArray())
        adp = New SqlDataAdapter(cmd)
        ' The timeout is read when the command runs, so setting it after the adapter is built
        ' still applies.
        cmd.CommandTimeout = 360 'seconds
        Dim tbl As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG.DataSource = tbl
        ' The Try stops a missing column from ending the handler; the data is already bound at
        ' this point.
        Try
            DG.Columns(1).DefaultCellStyle.Format = "N2"
            DG.Columns(2).DefaultCellStyle.Format = "N2"
            DG.Columns(3).DefaultCellStyle.Format = "N2"
        Catch ex As Exception

        End Try

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub B_Produced_Items_Stones_Click(sender As Object, e As EventArgs)
        Clear_Fields()
        Dim Params As New List(Of SqlParameter)
        ' Sums carat per stone type and name over production-order details. Each order is linked
        ' to stock by its inventory reference number, matched against the item barcode, and detail
        ' rows with no stone type are left out.
        sql = "   Select  PD.Stone_Type, PD.Stone_Name, SUM(PD.Carat) As [Total Carat]
From Production_Details PD, Inventory I, Production_Order P
Where (PD.Stone_Type Is Not NULL) And PD.PO_ID = P.ID And P.Inventory_Ref_Number = I.Barcode
And I.Delete_Flag='0' and P.Delete_Flag='0' and PD.Delete_Flag='0' "

        ' These filters apply to the linked stock item I, so they choose production details by the
        ' item each order points to.
        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and I.Barcode=@Barcode "
            Params.Add(New SqlParameter("@Barcode", T_S_REF_NUMBER.Text))
        End If


        If CB_S_Category.Text <> "" Then
            sql = sql & " and I.CT_ID=@CT_ID "
            Params.Add(New SqlParameter("@CT_ID", CT_ID))
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and I.Description like '%' + @Description + '%'"
            Params.Add(New SqlParameter("@Description", T_Description.Text))
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and I.entry_date between @DateFrom and @DateTo"
            Params.Add(New SqlParameter("@DateFrom", DTP_From.Text & " " & "00:00:00 AM"))
            Params.Add(New SqlParameter("@DateTo", DTP_TO.Text & " " & "11:59:59 PM"))
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and I.Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and I.S_ID = @S_ID "
            Params.Add(New SqlParameter("@S_ID", S_ID))
        End If

        '--------Start Filter By Warehouse------------------

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and I.warehouse=@Warehouse "
            Params.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
        End If
        '------------- End Filter By Warehouse---------

        If CB_Collection.Text <> "" Then
            sql = sql & " and I.Collection=@Collection "
            Params.Add(New SqlParameter("@Collection", CB_Collection.Text))
        End If

        If CB_Clarity.Text <> "" Then
            ' Clarity here comes from the production detail row, not from the stock item.
            sql = sql & " and PD.Clarity=@Clarity "
            Params.Add(New SqlParameter("@Clarity", CB_Clarity.Text))
        End If

        ' GROUP BY is added after all the filters, as in the totals report.
        sql = sql & "
GROUP BY PD.Stone_Type, PD.Stone_Name
        "


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(Params.ToArray())
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360 'seconds
        Dim tbl As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG.DataSource = tbl
        DG.Columns(3).DefaultCellStyle.Format = "N2" 'total carat
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs)
        Try
            ' Same routing as the listing button, but the dynamic form gets layout "Template2";
            ' the fixed form is still opened in "Listing" mode.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Template2"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Listing"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Try
            ' As above, with layout "Template3" for the dynamic form and "Listing" for the fixed
            ' one.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Template3"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Listing"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both forms receive "Catalog", whichever one the setting picks.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Try
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Gems_Inventory_Dynamic.receiver = "Catalog"
                Frm_Print_Gems_Inventory_Dynamic.Show()
            Else
                Frm_Print_Gems_Inventory_Catalog.receiver = "Catalog"
                Frm_Print_Gems_Inventory_Catalog.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' No setting check: layout "Template4" always opens the dynamic form.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Try
            Frm_Print_Gems_Inventory_Dynamic.receiver = "Template4"
            Frm_Print_Gems_Inventory_Dynamic.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Clear_Fields()
        ' Lists stones not flagged deleted, with a reference carat price from Gems_Rappaport.
        ' Round cuts match 'round' rows and every other cut matches 'pear' rows. The stone's carat
        ' must also fall between the row's size bounds, and color and clarity must be equal. The
        ' LEFT JOIN keeps stones with no match, and for them the reference price and Discount_Cost
        ' come back NULL. Discount_Cost is the percent below the reference: a price after discount
        ' of 800 against 1000 gives 100 - 80 = 20.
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

        If T_S_REF_NUMBER.Text <> "" Then
            ' From here on, values go into the SQL as quoted literals through SqlLiteral, so any
            ' text that reaches this query must pass through it.
            sql = sql & " and Barcode='" & SqlLiteral(T_S_REF_NUMBER.Text) & "' "
        End If

        If CB_Certificate.Checked = True Then
            ' Unlike the detail-table reports, this certificate filter tests the stone's
            ' Certificate_Flag.
            sql = sql & " and Certificate_Flag = '1' "
        End If

        If CB_S_Category.Text <> "" Then
            sql = sql & " and CT_ID='" & SqlLiteral(CT_ID) & "' "
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & SqlLiteral(T_Description.Text) & "%'"
        End If

        If CB_ALL_DATES.Checked = False Then
            ' Covers the same whole-day range as the parameter-based reports, but the times are
            ' written into quoted literals.
            sql = sql & " and G.entry_date between '" & SqlLiteral(DTP_From.Text) & " " & "00:00:00 AM" & "' and '" & SqlLiteral(DTP_TO.Text) & " " & "11:59:59 PM" & "'"
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and S_ID = '" & SqlLiteral(S_ID) & "' "
        End If


        If CB_Warehouse.Text <> "" Then
            sql = sql & " and warehouse='" & SqlLiteral(CB_Warehouse.Text) & "' "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " and Collection='" & SqlLiteral(CB_Collection.Text) & "' "
        End If

        If CB_Clarity.Text <> "" Then
            ' Clarity and color are prefixed with G because the reference-price subquery has
            ' columns with the same names.
            sql = sql & " and G.Clarity='" & SqlLiteral(CB_Clarity.Text) & "' "
        End If

        If CB_COLOR.Text <> "" Then
            sql = sql & " and G.Color='" & SqlLiteral(CB_COLOR.Text) & "' "
        End If

        If CB_CUT.Text <> "" Then
            sql = sql & " and G.Cut='" & SqlLiteral(CB_CUT.Text) & "' "
        End If

        If CB_STONE_NAME.Text <> "" Then
            ' The stone-name combo filters Stone_Type.
            sql = sql & " and Stone_Type='" & SqlLiteral(CB_STONE_NAME.Text) & "' "
        End If

        '-------RB_QTY_Greater_Zero.Checked------------------------
        If RB_QTY_Greater_Zero.Checked = True Then
            ' The stock test depends on how a stone is sold: per-carat stones need Carat above 0,
            ' per-piece stones need Stones_Qty above 0. The options are checked in order, so only
            ' the first ticked option adds a condition.
            sql = sql & " and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"

        ElseIf RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then
            ' Keeps stones below the typed number on the same per-carat or per-piece basis. For
            ' example, typing 1 keeps a 0.5-carat stone or a per-piece line with 0 pieces. The
            ' number is sent as a quoted string for the server to convert, and with T_NUM empty
            ' this option adds nothing.
            sql = sql & " and ( (Carat < '" & SqlLiteral(T_NUM.Text) & "' and Sell_Stone_Per_Piece <> '1' ) or (Stones_Qty < '" & SqlLiteral(T_NUM.Text) & "' and Sell_Stone_Per_Piece = '1' ) ) "
        ElseIf RB_Carat_Between.Checked = True Then
            ' Both bounds are required. Otherwise the user is told and the handler exits before
            ' querying, so the grid keeps its previous result.
            If T_Range_Min.Text = "" Or T_Range_Max.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Min and Max Range are Mandatory!")
                Exit Sub
            End If
            ' BETWEEN includes both ends: bounds of 0.5 and 1 keep stones of exactly 0.5 and 1
            ' carat.
            sql = sql & " and ( Carat between  '" & SqlLiteral(T_Range_Min.Text) & "' and '" & SqlLiteral(T_Range_Max.Text) & "' ) "
        End If

        '---------ORDER BY ------------
        If CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity asc" Then
            ' Two known order texts map to fixed clauses. The CASE gives 0 to cuts whose first
            ' five letters are 'Round' and 1 to the rest, so 'Round Brilliant' sorts before
            ' 'Oval'.
            sql = sql & " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
  END,G.Cut asc,G.Carat asc,G.Color asc,G.Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity desc" Then
            sql = sql & " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
   END,G.Cut asc,G.Carat desc,G.Color asc,G.Clarity asc,Certificate_Type asc,Dimension_Length asc"

        ElseIf CB_Order_By.Text = "" OrElse Not CB_Order_By.Items.Contains(CB_Order_By.Text) Then
            ' Empty text, or text not in the list, falls back to cut then carat. Any other list
            ' item is appended unchanged, so every further item in CB_Order_By must be a complete
            ' ORDER BY clause.
            sql = sql & " Order by G.Cut, G.Carat asc"
        Else
            sql = sql & " " & CB_Order_By.Text
        End If

        ' Assigned before the query runs, so it holds the last query built even if running it then
        ' fails.
        Print_Sql = sql

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360 'seconds
        Dim tbl As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG.DataSource = tbl
        ' Called after DataSource is set, because the grid's columns exist only once the table is
        ' bound.
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' Hidden by position: in this query the first three columns are the image file name, the
        ' image data and G.ID. This holds only while the grid keeps the query's column order.
        DG.Columns(2).Visible = False
        DG.Columns(1).Visible = False
        DG.Columns(0).Visible = False
        DG.Columns("Category").Visible = False
        DG.Columns("Stone_Size").Visible = False
        DG.Columns("Stones_Qty").Visible = False
        DG.Columns("NoStones_Flag").Visible = False
        DG.Columns("Shades").Visible = False

        ' Only Discount_Cost gets two-decimal formatting here, and it is found by alias, so
        ' renaming the alias in the query would break this line.
        DG.Columns("Discount_Cost").DefaultCellStyle.Format = "N2"
        Dim ApplicationNameKey As String
        ApplicationNameKey = System.Configuration.ConfigurationManager.AppSettings.Get("Stones_Directory")
    End Sub

    Private Sub Frm_Reports_Gems_Catalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover texts are applied first, before the combos are filled from
        ' the database.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The connection string is read by position as the first appSettings entry, so it must
        ' stay first in the configuration.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' The secondary-currency box is shown only when that feature is on. When shown, its
        ' starting tick follows the auto-check setting; when hidden, it is forced unticked so its
        ' filter never applies.
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True
            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            CB_Prices_Secondary_Currency.Text = "Prices in " & Frm_Main.Secondary_Currency_Label
        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
        End If
        '------------------CB_Group------------ --------------
        CB_Group.Items.Clear()
        ' Each combo fill below follows the same steps: run the query, bind the result to DG_TEMP,
        ' then copy column 0 row by row.
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_V As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_V)
        con.Close()
        DG_TEMP.DataSource = tbl_V
        Try
            Dim I = 0
            ' The loop reads a row before it tests the end condition Rows.Count - 1. Any read that
            ' fails, such as on an empty grid, is caught by the empty Catch, and the items already
            ' added are kept.
            Do
                CB_Group.Items.Add(DG_TEMP.Item(0, I).Value.ToString)
                I += 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try
        '------------------End CB_Group------------ --------------
        '------------------CB_Category------------ --------------
        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Q As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Q)
        con.Close()
        DG_TEMP.DataSource = tbl_Q
        Try
            Dim I = 0
            Do
                CB_S_Category.Items.Add(DG_TEMP.Item(0, I).Value.ToString)
                I += 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try
        '------------------End CB_CATEGORY------------ --------------
        '------------------CB_Supplier------------ --------------
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_S3 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_S3)
        con.Close()
        DG_TEMP.DataSource = tbl_S3
        Try
            Dim I = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, I).Value.ToString)
                I += 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try
        '------------------End CB_Supplier------------ --------------

        '----------------------------CB_Collection-----------------
        CB_Collection.Items.Clear()
        ' Collections are listed without a delete-flag filter, unlike the other lists.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Q1 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Q1)
        con.Close()
        DG_TEMP.DataSource = tbl_Q1
        Try
            Dim I = 0
            Do
                CB_Collection.Items.Add(DG_TEMP.Item(0, I).Value.ToString)
                I += 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try
        '----------------------End CB_Collection-------------------

        'Load default warehouse
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

        ' --------------------CB_Warehouse - Load Based on User Warheouses setup------------------
        If Frm_Main.Inventory_Warehouses = "1" Then
            ' This changes visibility only: each report still filters by warehouse whenever the
            ' combo holds text, visible or not.
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' Clear the control
        CB_Warehouse.Items.Clear()
        ' Items are cleared before binding so the list comes only from the shared user-warehouse
        ' table. Setting DataSource changes the selection, so the default warehouse text is
        ' written again afterward.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        'Load default warehouse
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        ' ---------------------------------------------------------
        '-------------------------CB_COLOR------------------
        Try
            ' Colors come in ID order, not alphabetical order. This fill reads the DataTable
            ' directly and stops exactly at Rows.Count.
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim tbl_ As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_)
            con.Close()
            ' Existing items are cleared only when rows came back, so an empty result keeps the
            ' previous items.
            If tbl_.Rows.Count > 0 Then
                CB_COLOR.Items.Clear()
            End If
            Try
                Dim I = 0
                Do
                    CB_COLOR.Items.Add(tbl_.Rows(I)(0).ToString)
                    I += 1
                Loop Until I = tbl_.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

        '-------------------------End : CB_COLOR----------------------------
        '-----------------------L_CLARITY---------------------

        Try
            ' Same steps for clarity, also in ID order; the outer Try catches query failures so
            ' Load can continue.
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim tbl_ As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_)
            con.Close()
            If tbl_.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If
            Try
                Dim I = 0
                Do
                    CB_Clarity.Items.Add(tbl_.Rows(I)(0).ToString)
                    I += 1
                Loop Until I = tbl_.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        '-----------------------------------END : L_CLARITY----------------------
        '-------------------------CB_STONE_NAME------------------

        CB_STONE_NAME.Items.Clear()
        ' Stone names fill the combo that the reports use as the Stone_Type filter.
        sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_STONE_NAME As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_STONE_NAME)
        con.Close()
        DG_TEMP.DataSource = tbl_STONE_NAME
        Try
            Dim I = 0
            Do
                CB_STONE_NAME.Items.Add(DG_TEMP.Item(0, I).Value.ToString)
                I += 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try

        '-------------------------End : CB_STONE_NAME----------------------------

    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs)
        Clear_Fields()
        Dim Params As New List(Of SqlParameter)
        ' Lists every stone detail row of in-stock items with its item barcode. Carat is cast the
        ' same guarded way as in the totals report, with non-numeric text giving 0.
        sql = " Select I.Barcode,ISD.Stone_Type,Import_Barcode,
        CASE WHEN isnumeric(isd.Carat) <> 0 THEN CAST(isd.Carat AS float) ELSE 0 END as [Carat],Cut,Stones,
      isd.total_Cost as [Cost Price],isd.Total_Selling as [Selling Price],  isd.Clarity,isd.Color,isd.Certificate_Number

From Inventory_Stone_Details ISD,Inventory I
where ISD.Inv_ST_MID=I.Inv_ST_MID and I.Delete_Flag='0' and ISD.Delete_Flag='0'
and I.Qty >0
            "

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and I.Barcode=@Barcode "
            Params.Add(New SqlParameter("@Barcode", T_S_REF_NUMBER.Text))
        End If
        If CB_Certificate.Checked = True Then
            sql = sql & " and ISD.Certificate_Number  <>'' "
        End If

        If CB_S_Category.Text <> "" Then
            sql = sql & " and I.CT_ID=@CT_ID "
            Params.Add(New SqlParameter("@CT_ID", CT_ID))
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and I.Description like '%' + @Description + '%'"
            Params.Add(New SqlParameter("@Description", T_Description.Text))
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and I.entry_date between @DateFrom and @DateTo"
            Params.Add(New SqlParameter("@DateFrom", DTP_From.Text & " " & "00:00:00 AM"))
            Params.Add(New SqlParameter("@DateTo", DTP_TO.Text & " " & "11:59:59 PM"))
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and I.Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and I.S_ID = @S_ID "
            Params.Add(New SqlParameter("@S_ID", S_ID))
        End If

        '--------Start Filter By Warehouse------------------

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and I.warehouse=@Warehouse "
            Params.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
        End If
        '------------- End Filter By Warehouse---------

        If CB_Collection.Text <> "" Then
            sql = sql & " and I.Collection=@Collection "
            Params.Add(New SqlParameter("@Collection", CB_Collection.Text))
        End If

        If CB_Clarity.Text <> "" Then
            sql = sql & " and ISD.Clarity=@Clarity "
            Params.Add(New SqlParameter("@Clarity", CB_Clarity.Text))
        End If

        ' Ordering by the item ID keeps all detail rows of one item together.
        sql = sql & " Order by i.ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(Params.ToArray())
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360 'seconds
        Dim tbl As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG.DataSource = tbl
        DG.Columns(6).DefaultCellStyle.Format = "N2"
        DG.Columns(2).DefaultCellStyle.Format = "N2"
        DG.Columns(5).DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub B_Load_To_Export_Odoo_Click(sender As Object, e As EventArgs)
        Clear_Fields()
        ' Builds the export listing: purchase price per carat after discount, its LBP value, and
        ' totals for the stone's carat. The buy rate is joined into the SQL text, so it must
        ' format as a plain numeric literal. For example, 500 per carat at a rate of 90000 gives
        ' 45000000 per carat, and 2 carats give 1000 total USD and 90000000 total LBP.
        sql = " select  Entry_Date, Barcode, Description, Carat, 
                Purchase_Price_Carat_After_Discount as [Carat Price USD],
                (Purchase_Price_Carat_After_Discount*" & Frm_Main.LBP_RATE_Buy & ") as [Carat Price LBP],
                (Purchase_Price_Carat_After_Discount*carat) as [Total Balance USD],
                ((Purchase_Price_Carat_After_Discount*carat) *" & Frm_Main.LBP_RATE_Buy & " ) as [Total Balance LBP]
                 From Stones_Inventory G, suppliers S, Setup_Category C ,Display  
                  where S.Id = G.S_ID And  C.ID = G.CT_ID And g.delete_flag='0' "

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and Barcode='" & SqlLiteral(T_S_REF_NUMBER.Text) & "' "
        End If

        If CB_Certificate.Checked = True Then
            sql = sql & " and Certificate_Flag = '1' "
        End If

        If CB_S_Category.Text <> "" Then
            sql = sql & " and CT_ID='" & SqlLiteral(CT_ID) & "' "
        End If

        If CB_Group.Text <> "" Then
            ' Only this listing and the inventory report filter by item group.
            sql = sql & " and Item_Group= '" & SqlLiteral(CB_Group.Text) & "' "
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & SqlLiteral(T_Description.Text) & "%'"
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and G.entry_date between '" & SqlLiteral(DTP_From.Text) & " " & "00:00:00 AM" & "' and '" & SqlLiteral(DTP_TO.Text) & " " & "11:59:59 PM" & "'"
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and S_ID = '" & SqlLiteral(S_ID) & "' "
        End If


        If CB_Warehouse.Text <> "" Then
            sql = sql & " and warehouse='" & SqlLiteral(CB_Warehouse.Text) & "' "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " and Collection='" & SqlLiteral(CB_Collection.Text) & "' "
        End If

        If CB_Clarity.Text <> "" Then
            sql = sql & " and Clarity='" & SqlLiteral(CB_Clarity.Text) & "' "
        End If
        If CB_COLOR.Text <> "" Then
            sql = sql & " and Color='" & SqlLiteral(CB_COLOR.Text) & "' "
        End If

        If CB_CUT.Text <> "" Then
            sql = sql & " and Cut='" & SqlLiteral(CB_CUT.Text) & "' "
        End If

        If CB_STONE_NAME.Text <> "" Then
            sql = sql & " and Stone_Type='" & SqlLiteral(CB_STONE_NAME.Text) & "' "
        End If

        '-------RB_QTY_Greater_Zero.Checked------------------------
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"

        ElseIf RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then
            sql = sql & " and ( (Carat < '" & SqlLiteral(T_NUM.Text) & "' and Sell_Stone_Per_Piece <> '1' ) or (Stones_Qty < '" & SqlLiteral(T_NUM.Text) & "' and Sell_Stone_Per_Piece = '1' ) ) "
        ElseIf RB_Carat_Between.Checked = True Then
            If T_Range_Min.Text = "" Or T_Range_Max.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Min and Max Range are Mandatory!")
                Exit Sub
            End If
            sql = sql & " and ( Carat between  '" & SqlLiteral(T_Range_Min.Text) & "' and '" & SqlLiteral(T_Range_Max.Text) & "' ) "
        End If

        '---------ORDER BY ------------
        If CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity asc" Then
            sql = sql & " Order by 
CASE 
    WHEN SUBSTRING(G.Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
  END,G.Cut asc,Carat asc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity desc" Then
            sql = sql & " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
   END,Cut asc,Carat desc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"

        ElseIf CB_Order_By.Text = "" OrElse Not CB_Order_By.Items.Contains(CB_Order_By.Text) Then
            sql = sql & " Order by Cut, Carat asc"
        Else
            sql = sql & " " & CB_Order_By.Text
        End If

        ' Stored in Print_Sql like the catalog and inventory queries.
        Print_Sql = sql

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360 'seconds
        Dim tbl As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG.DataSource = tbl

    End Sub

    Private Sub B_Export_Report_Click(sender As Object, e As EventArgs)
        ' The file path is built by plain concatenation, so Export_CSV_Directory must end with a
        ' path separator.
        Dim MyFolderPath As String = Frm_Main.Export_CSV_Directory
        If Directory.Exists(MyFolderPath) = False Then
            ' Creates the folder, with any missing parent folders, when it does not exist.
            Directory.CreateDirectory(MyFolderPath)
        End If
        Dim NewTime As String
        Dim MyTime As String

        MyTime = CStr(Now())
        ' HH is the hour on a 24-hour clock and fff the milliseconds, so each export gets a new
        ' name.
        NewTime = Now.ToString("ddMMyyyyHHmmssfff")

        Dim MyFilePath As String = MyFolderPath & "Stock_Gems_Odoo_" & NewTime & ".csv"

        Try
            ' Removes any file with the same name so that AppendText below starts from an empty
            ' file; a failed delete is ignored.
            File.Delete(MyFilePath)
        Catch
            'avoids the crash if file doesn't exist
        End Try

        Dim Active As String = ""

        ' AppendText creates the file when it is absent, which is why the existence check below
        ' passes.
        Dim objWriter As StreamWriter = File.AppendText(MyFilePath)
        Try
        If File.Exists(MyFilePath) Then
            objWriter.Write("Entry Date,Item Code,Description,Carat,Carat Price USD,Carat Price LBP,Total Balance USD, Total Balance LBP")
            objWriter.Write(Environment.NewLine)

            Dim MyStringCount As String = CStr(DG.RowCount - 1)

            Dim I As Integer = 0
            Do While I < DG.RowCount
                ' Columns are read by the names produced by the export load query, so the grid
                ' must hold that result before exporting. Only the description is quoted.
                objWriter.Write(DG.Item("Entry_Date", I).Value.ToString & ",")
                objWriter.Write(DG.Item("Barcode", I).Value.ToString & ",")
                ' Double quotes inside the description are doubled within the quoted field: a
                ' description 8" strand is written as "8"" strand".
                objWriter.Write("""" & DG.Item("Description", I).Value.ToString.Replace("""", """""") & """,")
                objWriter.Write(DG.Item("Carat", I).Value.ToString & ",")
                objWriter.Write(DG.Item("Carat Price USD", I).Value.ToString & ",")
                objWriter.Write(DG.Item("Carat Price LBP", I).Value.ToString & ",")
                objWriter.Write(DG.Item("Total Balance USD", I).Value.ToString & ",")
                objWriter.Write(DG.Item("Total Balance LBP", I).Value.ToString)
                objWriter.Write(Environment.NewLine)
                I += 1

            Loop
        End If
        Finally
            ' Closes the writer even if reading a cell throws. The exception still propagates, so
            ' the success message and the folder opening below happen only after a full write.
            objWriter.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
        ' Starting a folder path opens that folder in the shell.
        Process.Start(Frm_Main.Export_CSV_Directory)
    End Sub
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            ' Looks up the supplier ID by name among suppliers not flagged deleted, using the
            ' scratch grid.
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim tbl As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
            con.Close()
            DG_TEMP.DataSource = tbl
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch ex As Exception
            ' When there is no match or any failure, both the combo text and S_ID are cleared,
            ' which removes the supplier filter.
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value stays inside one quoted SQL literal: a'b becomes a''b.
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlLiteral(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    Public Sub Clear_Fields()

    End Sub

    Public Sub B_Load_INV_Report_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Clear_Fields()
        ' With images stored in the database, the grid gets the image data; otherwise it gets the
        ' image folder. Either way two image columns come before G.ID, so the hiding by position
        ' below still covers image name, image source and ID.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select  Image_File_Name, Image_DB, "
        Else
            sql = " select  Image_File_Name, Image_File_Directory,  "
        End If

        ' Total_Selling is the price after discount times the piece count for per-piece stones,
        ' and times carat for the rest. For example, 300 × 4 pieces = 1200, or 300 × 2.5 carat =
        ' 750.
        sql = sql & "   G.ID,Barcode, Carat, Cut As [Shape], Clarity, Color,FL, c.Category, Description, 
        Stone_Size, Stones_Qty, NoStones_Flag,
            Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
          Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type,
        Certificate_Number, Cachette_Number,Shape_Directory,
Case Sell_Stone_Per_Piece When '1' Then  Selling_Price_Carat_After_Discount*Stones_Qty Else Selling_Price_Carat_After_Discount*carat End as [Total_Selling],
Logo_Small,S.Name,Sell_Stone_Per_Piece,Stone_Type,TD_Percentage,Table_Percentage,Laser , (Dimension_Length +'x'+ Dimension_Width + 'x'+ Dimension_Depth) as Dimensions
                 From Stones_Inventory G, suppliers S, Setup_Category C ,Display  
                  where S.Id = G.S_ID And  C.ID = G.CT_ID And g.delete_flag='0' "

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & " and Barcode='" & SqlLiteral(T_S_REF_NUMBER.Text) & "' "
        End If

        If CB_Certificate.Checked = True Then
            sql = sql & " and Certificate_Flag = '1' "
        End If

        If CB_S_Category.Text <> "" Then
            sql = sql & " and CT_ID='" & SqlLiteral(CT_ID) & "' "
        End If

        If CB_Group.Text <> "" Then
            sql = sql & " and Item_Group= '" & SqlLiteral(CB_Group.Text) & "' "
        End If


        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%" & SqlLiteral(T_Description.Text) & "%'"
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and G.entry_date between '" & SqlLiteral(DTP_From.Text) & " " & "00:00:00 AM" & "' and '" & SqlLiteral(DTP_TO.Text) & " " & "11:59:59 PM" & "'"
        End If

        If CB_Prices_Secondary_Currency.Checked = True Then
            sql = sql & " and Secondary_Currency_Flag ='1' "
        End If

        If S_ID <> "" Then
            sql = sql & " and S_ID = '" & SqlLiteral(S_ID) & "' "
        End If


        If CB_Warehouse.Text <> "" Then
            sql = sql & " and warehouse='" & SqlLiteral(CB_Warehouse.Text) & "' "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " and Collection='" & SqlLiteral(CB_Collection.Text) & "' "
        End If

        If CB_Clarity.Text <> "" Then
            sql = sql & " and Clarity='" & SqlLiteral(CB_Clarity.Text) & "' "
        End If

        If CB_COLOR.Text <> "" Then
            sql = sql & " and Color='" & SqlLiteral(CB_COLOR.Text) & "' "
        End If

        If CB_CUT.Text <> "" Then
            sql = sql & " and Cut='" & SqlLiteral(CB_CUT.Text) & "' "
        End If

        If CB_STONE_NAME.Text <> "" Then
            sql = sql & " and Stone_Type='" & SqlLiteral(CB_STONE_NAME.Text) & "' "
        End If

        '-------RB_QTY_Greater_Zero.Checked------------------------
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"

        ElseIf RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then
            sql = sql & " and ( (Carat < '" & SqlLiteral(T_NUM.Text) & "' and Sell_Stone_Per_Piece <> '1' ) or (Stones_Qty < '" & SqlLiteral(T_NUM.Text) & "' and Sell_Stone_Per_Piece = '1' ) ) "
        ElseIf RB_Carat_Between.Checked = True Then
            If T_Range_Min.Text = "" Or T_Range_Max.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Min and Max Range are Mandatory!")
                Exit Sub
            End If
            sql = sql & " and ( Carat between  '" & SqlLiteral(T_Range_Min.Text) & "' and '" & SqlLiteral(T_Range_Max.Text) & "' ) "
        End If

        '---------ORDER BY ------------
        If CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity asc" Then
            sql = sql & " Order by 
CASE 
    WHEN SUBSTRING(G.Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
  END,G.Cut asc,Carat asc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity desc" Then
            sql = sql & " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
   END,Cut asc,Carat desc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "" OrElse Not CB_Order_By.Items.Contains(CB_Order_By.Text) Then
            sql = sql & " Order by Cut, Carat asc"
        Else
            sql = sql & " " & CB_Order_By.Text
        End If

        ' Stored before running, as in the catalog report, so it holds this query even if the fill
        ' fails.
        Print_Sql = sql

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360 'seconds
        Dim tbl As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl)
        con.Close()
        DG.DataSource = tbl
        ' The picture column is added only when image data was selected, because Image_DB is in
        ' the result only in that case.
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Columns(2).Visible = False
        DG.Columns(1).Visible = False
        DG.Columns(0).Visible = False
        DG.Columns("Category").Visible = False
        DG.Columns("Stone_Size").Visible = False
        DG.Columns("Stones_Qty").Visible = False
        DG.Columns("NoStones_Flag").Visible = False
        DG.Columns("Shades").Visible = False

        Dim ApplicationNameKey As String
        ApplicationNameKey = System.Configuration.ConfigurationManager.AppSettings.Get("Stones_Directory")
    End Sub
End Class
