' Produces a grouped sales report: one row per Stock_Type with net quantity and net gold weight
' over the chosen date range. The click handler builds a single SQL string from UNION ALL
' branches. Sales and returns of non-Stones lines are always included, and sales and returns of
' SERVICE lines are added when RB_All_But_Services is unchecked. Each branch adds a condition for
' every filter control that holds text, and an outer query sums the branches per Stock_Type.
' Parameters are then bound, the query runs on con, and the resulting table is shown in DG.
Imports System.Data.SqlClient


Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form



    Private Sub B_Stock_Type_Group_Click(sender As Object, e As EventArgs) Handles B_Stock_Type_Group.Click
        Clear_Fields()
        sql = "select  Temp.Stock_Type,Sum(Temp.Total) as [Total_QTY], Sum(Temp.Total_Weight) as [Total_Weight]
        from(
        (select  od.Stock_Type ,Sum(od.Qty) as [Total],Sum(od.Weight_Gold) As [Total_Weight]
       
        from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @From_Date and @To_Date  
        and od.delete_Flag='0'  "

        ' An empty control adds no condition, so it leaves that column unrestricted. The matching
        ' parameter is still bound later whether or not the query uses it.
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " and od.barcode = @Barcode "
        End If
        If T_SALES_SOURCE.Text <> "" Then
            sql = sql & " and o.Source=@Source "
        End If

        If CB_S_Category.Text <> "" Then
            sql = sql & " and od.CT_ID=@CT_ID "
        End If

        If CB_Supplier.Text <> "" Then
            sql = sql & " and od.S_ID=@S_ID "
        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " And I.Collection=@Collection "
        End If
        If T_Description_Filter.Text <> "" Then
            ' The % wildcards are joined to the parameter inside SQL, so the typed text can match
            ' anywhere in the column. Any % or _ the user types still act as wildcards.
            sql = sql & " and  od.description Like '%' + @Description + '%' "
        End If
        If CB_Location.Text <> "" Then
            sql = sql & " and I.Location= @Location "
        End If
        If T_REMARKS.Text <> "" Then
            sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
        End If
        If T_Model.Text <> "" Then
            sql = sql & " and I.Model like '%' + @Model + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql & " and od.Warehouse=@Warehouse "
        End If
        If T_Invoice_Number.Text <> "" Then
            ' In sales branches the invoice number is matched against the order header's I_ID.
            ' Returns branches match the same parameter against Return_Number instead.
            sql = sql & " and o.I_ID = @Invoice_Number "
        End If
        If CB_Other1.Text <> "" Then
            sql = sql & " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql = sql & " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
        End If

        ' MyCategoryFilter is read right after Filter_My_Categories runs. It is appended as raw
        ' SQL just before Group by, so its text has to be a valid continuation of the WHERE
        ' clause. The same step is repeated for the returns branch.
        If CB_Exclude_Filetered_Categories.Checked Then

            Filter_My_Categories()
            sql = sql & MyCategoryFilter
        End If
        ' Each branch needs its own Group by, because its SUMs are computed before UNION ALL
        ' combines the rows.
        sql = sql & " Group by  OD.Stock_Type  "

        ' Returns branch. Rows are picked by the return's Entry_Date, not the sale date. The
        ' returned Qty and the Weight_Gold of the original Order_Details row that the return line
        ' points to through OD_ID are negated, so the outer sums net returns against sales.
        sql = sql & " UNION ALL select  od.Stock_Type  ,Sum(ord.Qty)*(-1) as [Total],Sum(od.Weight_Gold)*(-1) As [Total Weight]
          from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @From_Date and @To_Date
       and od.delete_Flag='0'  "

        ' The returns branch uses a similar but not identical set of filters. Source comes from
        ' the return header (orr.Source) and warehouse from the return line (ord.Warehouse), while
        ' the remaining filters still test the original sale line and its inventory row.
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " and od.barcode = @Barcode "
        End If
        If T_Model.Text <> "" Then
            sql = sql & " and I.Model like '%' + @Model + '%' "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql = sql & " and ord.Return_Number = @Invoice_Number "
        End If
        If T_SALES_SOURCE.Text <> "" Then
            sql = sql & " and orr.Source=@Source "
        End If
        If CB_S_Category.Text <> "" Then
            sql = sql & " and od.CT_ID=@CT_ID "
        End If

        If T_REMARKS.Text <> "" Then
            sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
        End If

        If CB_Supplier.Text <> "" Then
            sql = sql & " and od.S_ID=@S_ID "
        End If
        If T_Description_Filter.Text <> "" Then
            sql = sql & " and  od.description Like '%' + @Description + '%' "
        End If
        If CB_Location.Text <> "" Then
            sql = sql & " and I.Location= @Location "
        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " And I.Collection=@Collection "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql & " and ord.Warehouse=@Warehouse "
        End If
        If CB_Other1.Text <> "" Then
            sql = sql & " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql = sql & " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
        End If
        If CB_Exclude_Filetered_Categories.Checked Then

            Filter_My_Categories()
            sql = sql & MyCategoryFilter
        End If
        sql = sql & " Group by  OD.Stock_Type  "
        ' The SERVICE branches join no Inventory table. For that reason only description, source,
        ' warehouse, remarks and invoice filters can apply to them.
        If RB_All_But_Services.Checked = False Then
            sql = sql & " Union ALl select  od.Stock_Type ,Sum(od.Qty) as [Total],Sum(od.Weight_Gold) As [Total Weight]
        from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type ='SERVICE'
        and Od.Entry_Date between @From_Date and @To_Date  
        and od.delete_Flag='0'  "
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and o.Source=@Source "
            End If
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.Warehouse=@Warehouse "
            End If
            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and o.I_ID = @Invoice_Number "
            End If
            sql = sql & " Group by  OD.Stock_Type  "
            sql = sql & " UNION ALL select  od.Stock_Type  ,Sum(ord.Qty)*(-1) as [Total],Sum(od.Weight_Gold)*(-1) As [Total Weight]
            
             from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
            and od.Inventory_Type ='SERVICE'
        and ord.OD_ID=od.ID 
      and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @From_Date and @To_Date
       and od.delete_Flag='0'  "
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and ord.Return_Number = @Invoice_Number "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and orr.Source=@Source "
            End If
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If
            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If

            If CB_Warehouse.Text <> "" Then
                sql = sql & " and ord.Warehouse=@Warehouse "
            End If
            sql = sql & " Group by  OD.Stock_Type ) "
        Else
            sql = sql & " ) "
        End If
        ' The outer query must alias the derived table and group by Stock_Type again to merge the
        ' subtotals from every branch.
        sql = sql & " ) as temp
 group by Stock_Type "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' cmd and adp.SelectCommand are the same object here, so both lines set the same
        ' 360-second timeout.
        cmd.CommandTimeout = 360
        adp.SelectCommand.CommandTimeout = 360
        ' Dates are sent as dates, not as text. The range runs from the start of the From day to
        ' 11:59:59 PM on the To day.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        cmd.Parameters.AddWithValue("@Source", T_SALES_SOURCE.Text)
        ' CT_ID and S_ID may be Nothing when no category or supplier is chosen. AddWithValue with
        ' a null value leaves the parameter unsent, so If() substitutes an empty string to keep
        ' every declared parameter supplied.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        Dim g As New DataTable
        con.Open()
        Try
            ' Fill uses the connection already opened above and leaves it open. The Finally block
            ' is what closes it, even when either call throws.
            adp.SelectCommand.ExecuteNonQuery() : adp.Fill(g)
        Finally
            con.Close()
        End Try
        DG.DataSource = g
        ' Clears the selection the grid gives its first row after binding.
        DG.Rows(0).Selected = False

        ' Only the exact text OFF hides P_Details. Any other value leaves its visibility as it
        ' was.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then P_Details.Visible = False
    End Sub


End Class
