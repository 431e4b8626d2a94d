' Builds and runs two gem sales reports from the filter controls on Frm_Reports_Sales and binds
' the result to the DG grid. Each report is one SQL string made of two UNION ALL branches: sold
' order lines counted as positive, and returned lines from Order_Return/ORder_return_details
' multiplied by -1, so returns cancel sales in any total. Each click handler appends the same
' optional filter clauses to both branches, then builds cmd and adp and calls
' Add_Filter_Parameters to bind every placeholder. The shared con, cmd, adp and sql fields are
' reassigned on each click.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds all fourteen placeholders to the shared cmd every time, whether or not the current sql
    ''' uses them, so it must run after cmd is rebuilt for that query. Text values are sent exactly
    ''' as typed, including empty strings.
    ''' </summary>
    Private Sub Add_Filter_Parameters()
        ' The picker date gets a time of day so BETWEEN covers both whole days. A From and To of
        ' the same date spans that single day. The value is sent as a date, not as text.
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        cmd.Parameters.AddWithValue("@InvoiceNumber", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        ' CT_ID and S_ID may be Nothing, and If() sends an empty string in that case. The SQL
        ' compares these only when the matching combo box has text.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@StockType", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
    End Sub

    ''' <summary>
    ''' Builds the per-stone-type summary of cost, selling price and carat for sold non-'Stones'
    ''' lines in the date range, with returns subtracted.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Call Clear_Fields()
        ' The sales branch joins with commas, so it is an inner join: an order line drops out if
        ' its client, inventory item or any non-deleted Inventory_Stone_Details row is missing.
        ' Order header and line are matched on both O_ID and the same date. A Carat value that
        ' ISNUMERIC rejects adds 0 rather than failing the cast.
        sql = " 

        Select Temp.Stone_Type, Sum(Temp.Total_Cost_Price) as[Total_Cost_Price],
            Sum(Temp.Total_Selling_Price) as[Total_Selling_Price],
            Sum(Temp.Total_Carat) as[Total_Carat] 
from (
    Select ISD.Stone_Type, sum(isd.total_Cost) as[Total_Cost_Price],
sum(isd.Total_Selling) as [Total_Selling_Price],
SUM(CASE WHEN isnumeric(isd.Carat) <> 0 THEN CAST(isd.Carat AS float) ELSE 0 END) as [Total_Carat]
from Order_Main O, Order_Details OD,Clients C, Inventory I,Inventory_Stone_Details ISD
where  I.ID= od.Stock_ID and C.ID=O.C_ID and ISD.Inv_ST_MID=I.Inv_ST_MID and ISD.Delete_Flag='0'
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @FromDate and @ToDate  
        and od.delete_Flag='0'  "


        ' Each filter is appended only when its control has text, and this runs before the GROUP
        ' BY below, so every condition extends this branch's WHERE.
        If T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql += " and o.I_ID = @InvoiceNumber "
        End If
        If T_Model.Text <> "" Then
            sql += " and I.Model like '%' + @Model + '%' "
        End If
        ' With the box checked, rows whose order I_ID is still '0' are left out.
        If CB_Exclude_Open_Orders.Checked = True Then
            sql += " and O.I_ID <>'0' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If

        If CB_Collection.Text <> "" Then
            sql += " And I.Collection=@Collection "
        End If
        If T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and od.Warehouse=@Warehouse "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@StockType "
        End If
        If CB_Other1.Text <> "" Then
            sql += " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql += " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%' + @Other4 + '%' "
        End If
        ' Groups this branch on its own, so the return branch can append its own WHERE clauses
        ' after the UNION ALL.
        sql += " Group by ISD.Stone_Type"

        ' The return branch takes cost, selling price and carat from the same stone rows and
        ' multiplies them by -1. Only returns whose Order_Return Entry_Date falls in the range are
        ' counted, whenever the original sale happened. The column names come from the first
        ' branch, so this branch's differently named carat alias is still read as Total_Carat.
        sql += " UNION ALL  Select ISD.Stone_Type, sum(isd.total_Cost) *(-1) as[Total_Cost_Price],
sum(isd.Total_Selling)*(-1) as [Total_Selling_Price],
SUM(CASE WHEN isnumeric(isd.Carat) <> 0 THEN CAST(isd.Carat AS float) ELSE 0 END) *(-1) as [Total Carat]
 		 from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I,Inventory_Stone_Details ISD
 		  where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date and ISD.Inv_ST_MID=I.Inv_ST_MID and ISD.Delete_Flag='0'
       and Orr.Entry_Date between @FromDate and @ToDate
       and od.delete_Flag='0'  "
        If T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If T_Model.Text <> "" Then
            sql += " and I.Model like '%' + @Model + '%' "
        End If
        ' In this branch the invoice box is matched against the return number, not the sale's
        ' I_ID.
        If T_Invoice_Number.Text <> "" Then
            sql += " and ord.Return_Number = @InvoiceNumber "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql += " and O.I_ID <>'0' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If
        If T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If

        If CB_Collection.Text <> "" Then
            sql += " And I.Collection=@Collection "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@StockType "
        End If
        ' The warehouse is taken from the return line here, while the sales branch uses the order
        ' line's warehouse.
        If CB_Warehouse.Text <> "" Then
            sql += " and ord.Warehouse=@Warehouse "
        End If
        If CB_Other1.Text <> "" Then
            sql += " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql += " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%' + @Other4 + '%' "
        End If
        ' The outer query adds the two signed rows per stone type. For example, Ruby sales costing
        ' 500 with one return costing 100 give 500 and -100, so the grid shows 400.
        sql += " Group by ISD.Stone_Type
) as Temp
Group by Temp.Stone_Type
"

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' Parameters are added only after cmd is rebuilt for this sql, because each click creates
        ' a new command.
        Add_Filter_Parameters()
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        Dim dt As New DataTable

        ' The connection is opened here, so Fill uses it as it is and leaves it open. The Finally
        ' block closes it even if the query throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Column 3 is Total_Carat (after Stone_Type, Total_Cost_Price and Total_Selling_Price),
        ' shown with two decimals.
        DG.Columns(3).DefaultCellStyle.Format = "N2"
        DG.Rows(0).Selected = False

    End Sub

    ''' <summary>
    ''' Lists each sold and returned line on its own, with no grouping. Each row shows up to three
    ''' stone groups (Prefix, Carat, Stones Qty, Specs for 1, 2 and 3). Returned lines show negated
    ''' quantities.
    ''' </summary>
    Private Sub B_Sales_Gems_Details_Part123_Click(sender As Object, e As EventArgs) Handles B_Sales_Gems_Details_Part123.Click
        Call Clear_Fields()

        ' The sales half gives each order line's barcode, client, invoice I_ID and order date. Any
        ' carat or quantity value that ISNUMERIC rejects is shown as 0.
        sql = " 

        Select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],
            Prefix1 as [Prefix1],
               (CASE WHEN isnumeric(MD_Carat) <> 0 THEN CAST(MD_Carat AS float) ELSE 0 END) as [Carat1]
            ,   (CASE WHEN isnumeric(MD_Stones_Qty) <> 0 THEN CAST(MD_Stones_Qty AS float) ELSE 0 END)  as [Stones Qty1]
                , MD_Specs as [Specs1],
Prefix2 as [Prefix2], 
(CASE WHEN isnumeric(OD_Carat) <> 0 THEN CAST(OD_Carat AS float) ELSE 0 END) as [Carat2]
            ,   (CASE WHEN isnumeric(OD_Stones_Qty) <> 0 THEN CAST(OD_Stones_Qty AS float) ELSE 0 END)  as [Stones Qty2]
, OD_Specs as [Specs2],
Prefix3 as [Prefix3], (CASE WHEN isnumeric(CS_Carat) <> 0 THEN CAST(CS_Carat AS float) ELSE 0 END) as [Carat3]
            ,   (CASE WHEN isnumeric(CS_Stones_Qty) <> 0 THEN CAST(CS_Stones_Qty AS float) ELSE 0 END)  as [Stones Qty3]
, CS_Specs as [Specs3]
from Order_Main O, Order_Details OD,Clients C, Inventory I
where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @FromDate and @ToDate  
        and od.delete_Flag='0'  "

        If T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql += " and o.I_ID = @InvoiceNumber "
        End If
        If T_Model.Text <> "" Then
            sql += " and I.Model like '%' + @Model + '%' "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql += " and O.I_ID <>'0' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If

        If CB_Collection.Text <> "" Then
            sql += " And I.Collection=@Collection "
        End If
        If T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and od.Warehouse=@Warehouse "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@StockType "
        End If
        If CB_Other1.Text <> "" Then
            sql += " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql += " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%' + @Other4 + '%' "
        End If
        ' In the return half, Inv/Ret# holds the return number, while Date still shows the
        ' original order date O.O_Date. The range filter, however, uses the return's Entry_Date. A
        ' returned piece with MD_Carat 2.5 appears as Carat1 -2.5. Non-numeric values stay 0.
        sql += " UNION ALL   Select  Od.Barcode,C.Name,ord.return_number as [Inv/Ret#],O.O_Date as [Date],
             Prefix1 as [Prefix1],
                (CASE WHEN isnumeric(MD_Carat) <> 0 THEN CAST(MD_Carat AS float)*(-1) ELSE 0 END) as [Carat1]
            ,   (CASE WHEN isnumeric(MD_Stones_Qty) <> 0 THEN CAST(MD_Stones_Qty AS float)*(-1) ELSE 0 END)  as [Stones Qty1]
                , MD_Specs as [Specs1],
Prefix2 as [Prefix2], 
(CASE WHEN isnumeric(OD_Carat) <> 0 THEN CAST(OD_Carat AS float)*(-1) ELSE 0 END) as [Carat2]
            ,   (CASE WHEN isnumeric(OD_Stones_Qty) <> 0 THEN CAST(OD_Stones_Qty AS float)*(-1) ELSE 0 END)  as [Stones Qty2]
, OD_Specs as [Specs2],
Prefix3 as [Prefix3], (CASE WHEN isnumeric(CS_Carat) <> 0 THEN CAST(CS_Carat AS float)*(-1) ELSE 0 END) as [Carat3]
            ,   (CASE WHEN isnumeric(CS_Stones_Qty) <> 0 THEN CAST(CS_Stones_Qty AS float)*(-1) ELSE 0 END)  as [Stones Qty3]
, CS_Specs as [Specs3]
 		 from Order_Main O, Order_Details OD,ORder_return_details ord,
        Clients C, Order_Return Orr , Inventory I 
 		  where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date  
       and Orr.Entry_Date between @FromDate and @ToDate
       and od.delete_Flag='0'  "

        If T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If T_Model.Text <> "" Then
            sql += " and I.Model like '%' + @Model + '%' "
        End If
        ' As in the summary, the invoice box filters returns by return number.
        If T_Invoice_Number.Text <> "" Then
            sql += " and ord.Return_Number = @InvoiceNumber "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql += " and O.I_ID <>'0' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If
        If T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If

        If CB_Collection.Text <> "" Then
            sql += " And I.Collection=@Collection "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@StockType "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and ord.Warehouse=@Warehouse "
        End If
        If CB_Other1.Text <> "" Then
            sql += " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql += " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%' + @Other4 + '%' "
        End If

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' Binds all placeholders, including ones for filters left empty, to the command just
        ' created.
        Add_Filter_Parameters()
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        Dim dt As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Columns are found by their aliases from the first SELECT. Renaming Carat1–Carat3 in the
        ' SQL would break these lookups.
        DG.Columns("Carat1").DefaultCellStyle.Format = "N2"
        DG.Columns("Carat2").DefaultCellStyle.Format = "N2"
        DG.Columns("Carat3").DefaultCellStyle.Format = "N2"
        DG.Rows(0).Selected = False

    End Sub

End Class
