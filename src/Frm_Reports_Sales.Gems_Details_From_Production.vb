' Fills the grid DG with the stone details recorded in production for sold items. It adds the same
' details as negative rows for returned items, so that totals over both kinds of row net out. The
' handler builds one SQL text in the shared sql variable: a sales branch and a returns branch
' joined by UNION ALL, each narrowed by whichever filter fields on the form are filled in. It then
' runs the text through cmd, adp and con, and formats the carat columns.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    '************************** B_Sales_Gems_Details_From_Production_Click ************************
    Private Sub B_Sales_Gems_Details_From_Production_Click(sender As Object, e As EventArgs) Handles B_Sales_Gems_Details_From_Production.Click
        Dim DT As DataTable
        Clear_Fields()

        ' Sales branch, dated by OD.Entry_Date. Each stored carat or quantity becomes a float only
        ' when isnumeric accepts it, and anything else becomes 0: '1.25' gives 1.25 and 'n/a'
        ' gives 0. Production data is found by matching P.Inventory_Ref_Number to the item's
        ' barcode, so an item with two live production detail rows that have a stone type gives
        ' two rows.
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
from Order_Main O, Order_Details OD,Clients C, Inventory I,Production_Details PD, Production_Order P
where  I.ID= od.Stock_ID and C.ID=O.C_ID 
 and (PD.Stone_Type Is Not NULL) And PD.PO_ID = P.ID And P.Inventory_Ref_Number = I.Barcode
 and P.Delete_Flag='0' and PD.Delete_Flag='0' 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @From and @To  
        and od.delete_Flag='0'  "

        ' Each filter is added only when its field has text. All parameters are still supplied
        ' further down, and a parameter the text never uses is simply ignored.
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " and od.barcode = @Barcode "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql = sql & " and o.I_ID = @Invoice_Number "
        End If
        If T_Model.Text <> "" Then
            ' The typed text is wrapped in '%' on both sides, so it matches anywhere in the model.
            ' Any % or _ typed by the user still acts as a wildcard.
            sql = sql & " and I.Model like '%' + @Model + '%' "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            ' Drops rows whose invoice number is the string '0'.
            sql = sql & " and O.I_ID <>'0' "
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
            sql = sql & " and  od.description Like '%' + @Description + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql & " and od.Warehouse=@Warehouse "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql = sql & " And od.Stock_Type=@Stock_Type "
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

        ' Returns branch, dated by Orr.Entry_Date instead of the order date. Its columns must keep
        ' the same count and order as the sales select, because UNION ALL pairs columns by
        ' position and takes the names from the first branch. Every number is multiplied by -1, so
        ' a stone of 0.50 carat sold and then returned gives 0.50 and -0.50.
        sql = sql & " UNION ALL   Select  Od.Barcode,C.Name,ord.return_number as [Inv/Ret#],O.O_Date as [Date],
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
        Clients C, Order_Return Orr , Inventory I ,Production_Details PD, Production_Order P
 		  where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date  
       and Orr.Entry_Date between @From and @To
       and od.delete_Flag='0' 
 and (PD.Stone_Type Is Not NULL) And PD.PO_ID = P.ID And P.Inventory_Ref_Number = I.Barcode
 and P.Delete_Flag='0' and PD.Delete_Flag='0' 
"

        ' These filters repeat the sales ones because each WHERE binds only to its own branch.
        ' Appended after the returns select, they narrow only returns. Here the invoice field is
        ' compared with the return number, and the warehouse with the return detail's warehouse.
        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If
        If T_Model.Text <> "" Then
            sql = sql & " and I.Model like '%' + @Model + '%' "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql = sql & " and ord.Return_Number = @Invoice_Number "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql = sql & " and O.I_ID <>'0' "
        End If
        If CB_S_Category.Text <> "" Then
            sql = sql & " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql = sql & " and od.S_ID=@S_ID "
        End If
        If T_Description_Filter.Text <> "" Then
            sql = sql & " and  od.description Like '%' + @Description + '%' "
        End If
        If CB_Collection.Text <> "" Then
            sql = sql & " And I.Collection=@Collection "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql = sql & " And od.Stock_Type=@Stock_Type "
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

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Moves the end date to 23:59:59, so entries made during the last chosen day still fall
        ' inside BETWEEN. For example, To on the 5th covers up to 5th 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        ' Falls back to an empty string when CT_ID is Nothing, so the parameter always carries a
        ' value. The same applies to S_ID below.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        adp = New SqlDataAdapter(cmd)
        ' Allows the query up to 360 seconds before it is cancelled.
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        DT = New DataTable
        con.Open()
        ' Opening con here means Fill uses it as it stands. The Finally block closes it even when
        ' the query throws, so the next run can open it again.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        ' The grid builds its columns from the DataTable's column names, which the select's
        ' aliases set.
        DG.DataSource = DT
        ' The columns are looked up by the names given in the select, so renaming a column there
        ' changes which column gets this format.
        DG.Columns.Item("Carat1").DefaultCellStyle.Format = "N2"
        DG.Columns.Item("Carat2").DefaultCellStyle.Format = "N2"
        DG.Columns.Item("Carat3").DefaultCellStyle.Format = "N2"
        ' Clears the selection the grid puts on its first row after binding.
        DG.Rows(0).Selected = False

    End Sub
End Class
