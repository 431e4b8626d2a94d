' Builds two sales reports on this form from parameterised SQL, shows them in the grid DG, and
' writes the second to a CSV file. The price-range handler merges sold quantities, stock
' quantities and returned quantities per category and price band into one grid. The load handler
' chooses one of three line-level sale queries by radio button and binds the result to DG. The
' export handler then reads DG's cells by column position, so it relies on the load handler having
' placed its ten columns in that order. The handlers share the form-level sql, cmd, adp and con
' fields, open con only around the fill and close it in Finally.
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports Seagull.BarTender.Print

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one statement of three UNION ALL branches inside the derived table "combined", then
    ''' groups again by category and range so each output row sums its branches. Example: category X
    ''' in range A with 10 sold, 2 returned and 5 in stock gives branch rows (10,0), (-2,0) and
    ''' (0,5), which combine into Sold_Qty 8 and Stock_Qty 5.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click


        Clear_Fields()
        sql = "select Range,Category,Sum(Sold_Qty)  as Sold_Qty,sum(Stock_Qty) as Stock_Qty from(" & vbNewLine
        ' First branch: sale lines joined to their order header on both O_ID and entry date, with
        ' stone lines left out. The price band is an inner join on final price lying between
        ' From_Value and To_Value, so a line priced outside every band is dropped and a line
        ' inside two overlapping bands is counted in both.
        sql = sql & "select P.Range,i.Category,Sum(od.Qty)  as Sold_Qty,0 as Stock_Qty " & vbNewLine & "from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S , Setup_Price_Range P where I.S_ID=S.ID and I.ID= od.Stock_ID and  " & vbNewLine & "C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones' and Od.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0' " & vbNewLine & "and od.Final_Price BETWEEN P.from_value  and  P.to_value and i.delete_flag='0'" & vbNewLine
        ' Each filter below appears in the SQL only when its control has text, but every parameter
        ' is still added later. The server ignores the parameters the text never references.
        If CB_Warehouse.Text <> "" Then sql = sql & " and od.warehouse=@Warehouse"
        '==========INVENTORY TYPE=======================
        If RB_GOLD.Checked = True Then
            ' RB_GOLD keeps two inventory types and RB_Diamonds keeps one; with neither checked,
            ' all non-stone types stay in.
            sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        ElseIf RB_Diamonds.Checked = True Then
            sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"
        End If
        '===============================================

        If T_Description_Filter.Text <> "" Then sql = sql & " and  od.description Like '%' + @Description + '%' "
        'ITEM_TYPE
        If CB_Item_Type.Text <> "" Then
            sql = sql & " And i.G_Item_Type=@ItemType "
        End If
        'STOCK_TYPE
        If CB_Stock_Type.Text <> "" Then
            sql = sql & " And i.G_Stock_Type=@StockType "
        End If
        'ORIGIN
        If CB_Origin.Text <> "" Then
            sql = sql & " And i.Origin=@Origin "
        End If
        'WArehouse
        If CB_Warehouse.Text <> "" Then sql = sql & " and od.Warehouse=@Warehouse "

        'SALES SOURCE
        If T_SALES_SOURCE.Text <> "" Then sql = sql & " and o.Source=@Source "
        'Employee
        If T_Employee.Text <> "" Then sql = sql & " and o.Employee=@Employee "
        'Invoice Number
        If T_Invoice_Number.Text <> "" Then sql = sql & " and o.I_ID = @InvoiceNumber "

        If CB_Other1.Text <> "" Then
            sql = sql & " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql = sql & " And I.Other2 =@Other2 "
        End If

        ' The typed text is wrapped in '%' on the server side, giving a contains match while the
        ' text itself stays a parameter. Any wildcard characters typed still act as patterns.
        If T_Other3.Text <> "" Then sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
        If T_Other4.Text <> "" Then sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
        'remarks

        If T_REMARKS.Text <> "" Then sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
        ' When checked, orders whose invoice number is '0' are left out of the sold quantities.
        If CB_Exclude_Open_Orders.Checked = True Then
            sql = sql & " and O.I_ID <>'0' "
        End If
        ' Combined with the band join, this keeps only lines priced inside the
        ' From_Value..To_Value of the band chosen in the combo.
        If CB_PRICE_RANGE.Text <> "" Then
            sql = sql & " And od.final_price BETWEEN @PriceFrom and @PriceTo "
        End If
        ' Each branch groups on its own before UNION ALL, so the outer query sums already
        ' aggregated rows.
        sql = sql & " Group by I.Category, P.Range"
        ' Second branch: current stock quantity per category and band of T_Total_Selling. The LEFT
        ' JOIN keeps items priced outside every band, with a null Range. Only items whose barcode
        ' was sold, or returned, inside the date window are counted, so this column shows the
        ' stock of items that moved in the period rather than the whole inventory.
        sql = sql & " union all select P.Range,i.Category,0 as Sold_Qty,SUM(I.qty) as Stock_Qty 
            from inventory i left join Setup_Price_Range P on i.T_Total_Selling between p.From_Value and p.To_Value
            where I.Delete_Flag='0'
            and (Barcode in (Select Barcode from order_Details where delete_Flag='0' 
                    and  Entry_Date between @DateFrom and @DateTo)
         or  Barcode in (Select Barcode from Inventory where ID in (Select Stock_ID from order_Return_Details where delete_Flag='0' 
                    and  Entry_Date between @DateFrom and @DateTo))
)
   "


        ' This branch has no order tables, so its filters apply to inventory columns. Source,
        ' employee, invoice, remarks, open-order and price-band filters are not applied to stock.
        If CB_Warehouse.Text <> "" Then sql = sql & " and i.warehouse=@Warehouse"
        '==========INVENTORY TYPE=======================
        If RB_GOLD.Checked = True Then
            sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        ElseIf RB_Diamonds.Checked = True Then
            sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"
        End If
        '===============================================
        If T_Description_Filter.Text <> "" Then sql = sql & " and  i.description Like '%' + @Description + '%' "
        'ITEM_TYPE
        If CB_Item_Type.Text <> "" Then
            sql = sql & " And i.G_Item_Type=@ItemType "
        End If
        'STOCK_TYPE
        If CB_Stock_Type.Text <> "" Then
            sql = sql & " And i.G_Stock_Type=@StockType "
        End If
        'ORIGIN
        If CB_Origin.Text <> "" Then
            sql = sql & " And i.Origin=@Origin "
        End If
        'WArehouse
        If CB_Warehouse.Text <> "" Then sql = sql & " and i.Warehouse=@Warehouse "

        If CB_Other1.Text <> "" Then
            sql = sql & " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql = sql & " And I.Other2 =@Other2 "
        End If

        If T_Other3.Text <> "" Then sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
        If T_Other4.Text <> "" Then sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
        sql = sql & " Group by I.Category, P.Range"
        ' Third branch: returned quantities, negated so they reduce Sold_Qty. Each return detail
        ' is tied to its sale detail through OD_ID and to its return header by invoice number. The
        ' date window tests the return date, not the sale date, so a return made in the window
        ' against an earlier sale still lowers this period's figure. The band comes from the
        ' original sale's final price.
        sql = sql & " UNION ALL select   P.Range,i.Category,Sum(ord.Qty)*(-1)  as Sold_Qty,0 as Stock_Qty 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S , Setup_Price_Range P
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0' 
and od.Final_Price BETWEEN P.from_value  and  P.to_value and i.delete_flag='0'
"
        If CB_Warehouse.Text <> "" Then sql = sql & " and od.warehouse=@Warehouse"
        '==========INVENTORY TYPE=======================
        If RB_GOLD.Checked = True Then
            sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        ElseIf RB_Diamonds.Checked = True Then
            sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"
        End If
        '===============================================

        If T_Description_Filter.Text <> "" Then sql = sql & " and  od.description Like '%' + @Description + '%' "
        'ITEM_TYPE
        If CB_Item_Type.Text <> "" Then
            sql = sql & " And i.G_Item_Type=@ItemType "
        End If
        'STOCK_TYPE
        If CB_Stock_Type.Text <> "" Then
            sql = sql & " And i.G_Stock_Type=@StockType "
        End If
        'ORIGIN
        If CB_Origin.Text <> "" Then
            sql = sql & " And i.Origin=@Origin "
        End If
        'WArehouse
        If CB_Warehouse.Text <> "" Then sql = sql & " and od.Warehouse=@Warehouse "

        'SALES SOURCE
        If T_SALES_SOURCE.Text <> "" Then sql = sql & " and o.Source=@Source "
        'Employee
        If T_Employee.Text <> "" Then sql = sql & " and o.Employee=@Employee "
        'Invoice Number
        If T_Invoice_Number.Text <> "" Then sql = sql & " and o.I_ID = @InvoiceNumber "

        'remarks

        If T_REMARKS.Text <> "" Then sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "


        If CB_Other1.Text <> "" Then
            sql = sql & " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql = sql & " And I.Other2 =@Other2 "
        End If

        If T_Other3.Text <> "" Then sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
        If T_Other4.Text <> "" Then sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "

        If CB_Exclude_Open_Orders.Checked = True Then
            sql = sql & " and O.I_ID <>'0' "
        End If
        If CB_PRICE_RANGE.Text <> "" Then
            sql = sql & " And od.final_price BETWEEN @PriceFrom and @PriceTo "
        End If
        sql = sql & " Group by I.Category, P.Range"
        ' The outer grouping adds the three branches per category and range, giving one row for
        ' each pair that appears in any branch.
        sql = sql & ")  as combined group by category,range"

        cmd = New SqlCommand(sql, con)
        ' The bounds cover whole days, from midnight of the first day to 11:59:59 PM of the last.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' All values are sent as control text, whether or not their filter is present in the SQL.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@ItemType", CB_Item_Type.Text)
        cmd.Parameters.AddWithValue("@StockType", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@Source", T_SALES_SOURCE.Text)
        cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
        cmd.Parameters.AddWithValue("@InvoiceNumber", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        If CB_PRICE_RANGE.Text <> "" Then
            ' The selected item is read as a row carrying From_Value and To_Value columns. Both
            ' are sent as strings and converted by SQL Server when compared with final_price.
            cmd.Parameters.AddWithValue("@PriceFrom", CB_PRICE_RANGE.SelectedItem("From_Value").ToString)
            cmd.Parameters.AddWithValue("@PriceTo", CB_PRICE_RANGE.SelectedItem("To_Value").ToString)
        End If
        adp = New SqlDataAdapter(cmd)
        ' The 360-second timeout covers the execution inside the Try below.
        cmd.CommandTimeout = 360
        Dim dt_1 As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_1)
        Finally
            ' The connection is closed even when the query throws; the exception still reaches the
            ' caller.
            con.Close()
        End Try

        ' Binding replaces the grid with the columns Range, Category, Sold_Qty and Stock_Qty.
        DG.DataSource = dt_1

        ' Clears the default first-row selection. The total boxes are emptied because this report
        ' fills none of them.
        DG.Rows(0).Selected = False
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()
    End Sub

    ''' <summary>
    ''' Lists individual sale lines with amounts and VAT converted by Frm_Main.LBP_RATE_Buy. VAT
    ''' rule per category: when Tax_On_Net_Profit is '0', the VAT already included in the price is
    ''' extracted as price/(1+VAT%)*VAT%; when it is '1', the margin is taxed as (price-cost)*VAT%;
    ''' otherwise it is 0. Example: price 110, VAT 10 gives 110/1.1*0.1 = 10; under '1' with cost 60
    ''' it gives 50*0.1 = 5.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles B_Load_To_Export_Odoo.Click
        Dim dt_1 As DataTable
        If RB_GOLD.Checked = True Then
            ' The rate is spliced into the SQL as text. Final_Price_LBP multiplies the price by
            ' it, and VAT_Amount_LBP multiplies the same CASE result by it.
            sql = "select  O.O_Date as [Date], o.I_ID as [Invoice#],C.Name, od.Final_Price, ( od.Final_Price * " & Frm_Main.LBP_RATE_Buy & " ) as [Final_Price_LBP], Sc.VAT as [VAT%],
        CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END AS [VAT_Amount], 
      (( CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END ) * " & Frm_Main.LBP_RATE_Buy & " ) as [VAT_Amount_LBP], 
        Od.Barcode,od.Description   
        from Order_Main O, Order_Details OD,Clients C , Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type <>'Stones' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @DateFrom and @DateTo
        and od.delete_Flag='0' "
            ' Warehouse is the only filter this report applies; the other filter controls on the
            ' form have no effect here.
            If CB_Warehouse.Text <> "" Then sql = sql & "and od.warehouse=@Warehouse "
            sql = sql & " order by I_ID asc "
        ElseIf RB_Gems.Checked = True Then
            ' Stone lines come from Stones_Inventory and need Inventory_Type = 'Stones', mirroring
            ' the gold query's column list.
            sql = "select  O.O_Date as [Date], o.I_ID as [Invoice#],C.Name, od.Final_Price, ( od.Final_Price * " & Frm_Main.LBP_RATE_Buy & " ) as [Final_Price_LBP], Sc.VAT as [VAT%],
        CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END AS [VAT_Amount],
       (( CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END ) * " & Frm_Main.LBP_RATE_Buy & " ) as [VAT_Amount_LBP], 
        Od.Barcode,od.Description
        from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type = 'Stones' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @DateFrom and @DateTo
        and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "and od.warehouse=@Warehouse "
            sql = sql & " order by I_ID asc "
        Else
            ' With neither radio checked, three queries are unioned: inventory lines other than
            ' stones and services, then stone lines, then service lines. Services are excluded
            ' here so that no line appears twice.
            sql = "select  O.O_Date as [Date], o.I_ID as [Invoice#],C.Name, od.Final_Price, ( od.Final_Price * " & Frm_Main.LBP_RATE_Buy & " ) as [Final_Price_LBP], Sc.VAT as [VAT%],
        CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END AS [VAT_Amount],
       (( CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END ) * " & Frm_Main.LBP_RATE_Buy & " ) as [VAT_Amount_LBP], 
        Od.Barcode,od.Description
        from Order_Main O, Order_Details OD,Clients C , Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type <>'Stones' and Od.Inventory_Type <>'Service' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @DateFrom and @DateTo
        and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "and od.warehouse=@Warehouse "
            'Union all Gems
            sql = sql & " Union all select  O.O_Date as [Date], o.I_ID as [Invoice#],C.Name, od.Final_Price, ( od.Final_Price * " & Frm_Main.LBP_RATE_Buy & " ) as [Final_Price_LBP], Sc.VAT as [VAT%],
        CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END AS [VAT_Amount],
       (( CASE WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
             WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
             ELSE 0 END ) * " & Frm_Main.LBP_RATE_Buy & " ) as [VAT_Amount_LBP], 
        Od.Barcode,od.Description
        from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type = 'Stones' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @DateFrom and @DateTo
        and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "and od.warehouse=@Warehouse "
            'union services
            sql = sql & " Union all select  O.O_Date as [Date], o.I_ID as [Invoice#],C.Name,OD.Final_Price, ( OD.Final_Price * " & Frm_Main.LBP_RATE_Buy & " ) as [Final_Price_LBP], OD.Vat_Percentage as [VAT%],
        OD.VAT_Amount as [VAT_Amount]
, ( OD.VAT_Amount * " & Frm_Main.LBP_RATE_Buy & " ) as [VAT_Amount_LBP], 
        OD.Barcode,od.Description  
        from Order_Main O, Order_Details OD,Clients C 
        where   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and OD.Inventory_Type = 'Service' 
        and O.O_ID = OD.O_ID  and OD.Entry_Date between @DateFrom and @DateTo
        and OD.delete_Flag='0'  "
            ' The service branch has no inventory or category join; it takes VAT percentage and
            ' amount as stored on the detail line instead of computing them.
            If CB_Warehouse.Text <> "" Then sql = sql & "and od.warehouse=@Warehouse "
            sql = sql & "order by I_ID asc"
        End If

        ' The grid is unbound first, so it stays empty if the query below throws.
        DG.DataSource = Nothing
        cmd = New SqlCommand(sql, con)
        ' Only the date window on the detail entry date and the warehouse are parameters in this
        ' report.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        dt_1 = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_1)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt_1
        ' N2 affects display only. The export reads cell Value, so it writes the unformatted
        ' numbers.
        DG.Columns("VAT_Amount").DefaultCellStyle.Format = "N2"
        DG.Rows(0).Selected = False
    End Sub

    ''' <summary>
    ''' Writes a header and then one line per grid row, reading columns 0 to 9 by position. The grid
    ''' must therefore hold the layout produced by the load handler.
    ''' </summary>
    Private Sub B_Export_Odoo_Click(sender As Object, e As EventArgs) Handles B_Export_Odoo.Click
        Dim dir As String
        dir = Frm_Main.Export_CSV_Directory
        If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
        Dim dt_export As String
        Dim file_name As String
        ' A timestamp down to milliseconds gives each click its own file name.
        dt_export = Now.ToString("ddMMyyyyHHmmssfff")
        ' The directory string is joined without a separator, so Export_CSV_Directory must end
        ' with one for the file to land inside it.
        file_name = dir & ("Sales_Odoo_" & dt_export & ".csv")

        Try
            ' Removes any file already at that name, ignoring errors, so AppendText below starts a
            ' new file.
            File.Delete(file_name)
        Catch
        End Try
        Dim starter As String
        starter = ""

        Dim sw As StreamWriter = File.AppendText(file_name)
        Try
            ' AppendText has just created the file, so this check passes whenever the writer was
            ' opened.
            If File.Exists(file_name) Then
                sw.Write("Date,Invoice Number,Customer Name,Amount_USD,Amount_LBP,VAT_Sales_Account,VAT_Sales_Amount_USD,VAT_Sales_Amount_LBP,Item_Code,Item_Description")
                sw.Write(Environment.NewLine)
                Dim max_records As String
                max_records = (DG.RowCount - 1)
                Dim count As Integer = 0
                ' Rows 0 to RowCount-2 are written, so the grid's last row is not exported.
                Do While count < DG.RowCount - 1
                    ' Only the customer name and the description pass through Csv_Field; the other
                    ' values are written as their ToString text. DBNull cells become empty fields.
                    sw.Write(DG.Item(0, count).Value.ToString() + ",") 'Date
                    sw.Write(DG.Item(1, count).Value.ToString() + ",") 'Invoice_NUmber
                    sw.Write(Csv_Field(DG.Item(2, count).Value.ToString()) + ",") 'Customer

                    sw.Write(DG.Item(3, count).Value.ToString() + ",") 'Grand_Total_USD
                    sw.Write(DG.Item(4, count).Value.ToString() + ",") 'Grand_Total_LBP

                    sw.Write(DG.Item(5, count).Value.ToString() + ",") 'VAT_Sales_Account

                    sw.Write(DG.Item(6, count).Value.ToString() + ",") 'VAT_Sales_Amount_USD
                    sw.Write(DG.Item(7, count).Value.ToString() + ",") 'VAT_Sales_Amount_LBP

                    sw.Write(DG.Item(8, count).Value.ToString() + ",") 'Barcode
                    ' The description is the last field, so it has no trailing comma before the
                    ' line break.
                    sw.Write(Csv_Field(DG.Item(9, count).Value.ToString())) 'description
                    sw.Write(Environment.NewLine)
                    count = count + 1
                Loop
            End If
        Finally
            ' Closing in Finally flushes whatever was written, even if reading a cell fails
            ' partway.
            sw.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")

        ' Opens the export folder with the shell's default handler so the new file can be found.
        System.Diagnostics.Process.Start(Frm_Main.Export_CSV_Directory)

    End Sub
End Class
