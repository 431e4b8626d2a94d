' Builds three sales reports for a chosen date range and shows them in the DG grid: totals per
' category, totals per client, and a line-by-line list of sales and returns, each optionally
' narrowed by warehouse and employee. Each report button assembles one large UNION ALL query as
' text. Sale blocks add quantities and amounts, and return blocks mostly negate them. The query
' runs on the shared connection and is bound to DG. Load must run before any button because it
' creates that connection and fills the warehouse list. The line-level report also fills the
' quantity, sales and gold total boxes and carries a hidden client ID that a double-click uses to
' open a client statement form.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Sales_Team_Sales
    ''' <summary>
    ''' The query text, command, adapter and connection are shared by every handler. Each click
    ''' rebuilds sql and replaces cmd and adp, so only the last report's objects remain.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created and given its connection string in Load. Each handler opens it just before running a
    ''' query and closes it in a Finally block.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Report_SQL As String
    Public Receiver As String
    Public S_ID As String
    Public CT_ID As String
    ''' <summary>
    ''' Set by DG_DoubleClick from the hidden ID column of the selected row, and left blank when no
    ''' usable row is chosen.
    ''' </summary>
    Dim Client_ID As String

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Category report built from six UNION ALL blocks, in this order: sales of non-stone
    ''' inventory, returns of it, stone sales, stone returns, service sales and service returns.
    ''' There is no outer grouping, so rows are not merged across blocks. The inventory blocks group
    ''' by I.Category and od.CT_ID, so one category can appear several times.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The equivalent-weight CASE multiplies Weight_Gold by the factor for its karat type and
        ' divides by Main_Gold_Fund_Type, all read from Frm_Main and spliced into the text. For
        ' example, Weight_Gold 10 with factor 3 and divisor 2 gives 15; types outside the six
        ' listed fall to Else '0'. Dates come from the pickers' displayed text, padded to midnight
        ' and 11:59:59 PM so the whole To day is included. Sales blocks filter on the detail
        ' line's Entry_Date.
        sql = "select I.Category,Sum(od.Qty) as[Total QTY],(Select Sum(Qty) from inventory where delete_Flag=0 and CT_ID=OD.CT_ID)  as[Remaining Stock QTY]," & vbCrLf & "Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight] " & vbCrLf & "from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S" & vbCrLf & "where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'" & vbCrLf & "and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0' "
        ' Each optional filter is appended only when its box is non-empty. The same placeholders
        ' recur in every block, and all of them bind to the single parameter of that name added
        ' below.
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If

        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        ' Grouping on od.CT_ID lets the correlated Remaining Stock QTY subquery refer to OD.CT_ID.
        ' That stock figure sums every non-deleted inventory row of the CT_ID and is not limited
        ' by date or warehouse.
        sql &= " Group by I.Category,od.CT_ID "

        ' A return line joins back to its sold line through ord.OD_ID, to the return header by
        ' return_number and matching Entry_Date, and to the order through Invoice_number = O.I_ID.
        ' The block is filtered on the return header's date, so a return counts in the period it
        ' was made. Quantity is summed from ord.Qty as stored, while the equivalent weight is
        ' negated and taken from the sold line's Weight_Gold.
        sql &= " UNION ALL select  I.Category,Sum(ord.Qty),(Select Sum(Qty) from inventory where delete_Flag=0 and CT_ID=OD.CT_ID)  as[Remaining Stock QTY],Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) " & vbCrLf & "from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S " & vbCrLf & "where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID " & vbCrLf & "and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'" & vbCrLf & " and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf & "and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'    "
        If CB_Warehouse.Text <> "" Then
            ' Return blocks filter on the warehouse stored on the return line, not on the sold
            ' line.
            sql &= " and ord.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        sql &= "  Group by I.Category,od.CT_ID "

        ' Stone blocks join Stones_Inventory instead of Inventory and report '0' as the equivalent
        ' weight. Their remaining-stock subquery still reads the inventory table.
        sql &= " union all select I.Category,Sum(od.Qty) as[Total QTY],(Select Sum(Qty) from inventory where delete_Flag=0 and CT_ID=OD.CT_ID)  as[Remaining Stock QTY],'0'
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
            and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= "Group by I.Category,od.CT_ID "

        ' Stone returns follow the inventory return block: ord.Qty is summed as stored and the
        ' weight column is '0'.
        sql &= " UNION ALL select  I.Category,Sum(ord.Qty),(Select Sum(Qty) from inventory where delete_Flag=0 and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], 
'0'
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
and od.delete_Flag='0'    "
        If CB_Warehouse.Text <> "" Then
            sql &= " and ord.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= "  Group by I.Category,od.CT_ID "


        ' Service lines have no inventory join, so Inventory_Type stands in as the category and
        ' the stock and weight columns are '0'. Grouping is by Inventory_Type alone.
        sql &= " Union all select  Od.Inventory_Type,Sum(od.Qty) as [Total],'0',
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
            and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        sql &= " Group by   Od.Inventory_Type  "

        sql &= "  UNION ALL Select Od.Inventory_Type,sum(ord.Qty),'0', 
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and ord.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        sql &= " Group by   Od.Inventory_Type  "

        ' Both parameters are always added. When a filter is blank its placeholder is absent from
        ' the text, and the value is simply not referenced.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
        adp = New SqlDataAdapter(cmd)
        ' The adapter wraps this same command object, so the 360-second timeout set after the
        ' adapter is created still applies when it fills.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable

        ' Fill uses the connection already opened here. Finally closes it even if the query
        ' throws, and in that case the exception propagates and the grid keeps its previous data.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt
        ' Clears the selection the grid places on its first row after binding.
        DG.Rows(0).Selected = False
    End Sub
    ''' <summary>
    ''' Client report: the same six kinds of blocks, each grouped by client Name and Mobile, sit
    ''' inside a derived table Temp that is grouped again, so sales and negated returns net out per
    ''' client. For example, 5 pieces sold for 1000 and 1 returned for 200 give rows (5, 1000) and
    ''' (-1, -200), shown as 4 and 800. Here the warehouse filter uses the client record's
    ''' c.Warehouse.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        sql = "Select Temp.Name,Temp.Mobile,sum(Temp.Total_QTY) as [Total QTY],Sum(Temp.Total_Price) as [Total Price],
        sum(Temp.Total_Equiv_Weight) as [Total_Equiv_Weight]
                    From (
                    "
        ' Temp's column names come from this first block's aliases: Total_Qty, Total_Price and
        ' Total_Equiv_Weight. UNION ALL ignores the aliases in later blocks, so renaming these
        ' breaks the outer query.
        sql &= "select  C.Name,C.Mobile,Sum(od.Qty) as [Total_Qty],Sum(od.Final_Price) as [Total_Price],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Total_Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
            and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and c.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= " Group by  C.Name  ,C.Mobile"


        ' Return blocks in this report negate quantity, price and equivalent weight alike.
        sql &= "  UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
        If CB_Warehouse.Text <> "" Then
            sql &= " and c.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= " Group by C.Name,C.Mobile  "

        ' Unlike the category report, stone blocks here apply the karat CASE to the stone line's
        ' Weight_Gold instead of reporting zero.
        sql &= " Union ALl select  C.Name,C.Mobile,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
            and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and c.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= " Group by C.Name,C.Mobile  "

        sql &= "  UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
        If CB_Warehouse.Text <> "" Then
            sql &= " and c.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        sql &= " Group by  C.Name  ,C.Mobile"

        ' Service blocks report '0' weight and need no inventory or supplier join.
        sql &= " Union ALl select  C.Name,C.Mobile,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
            and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and c.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= " Group by  C.Name,C.mobile "

        sql &= "  UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  

   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
        If CB_Warehouse.Text <> "" Then
            sql &= " and c.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        sql &= " Group by  C.Name,C.Mobile 
"

        ' Closing the derived table and regrouping merges each client's rows from all blocks into
        ' one. Two clients with the same name and mobile are merged as well.
        sql &= "    ) as Temp

                Group by Temp.Name,Temp.Mobile"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
        adp = New SqlDataAdapter(cmd)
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
        ' These lookups use the outer query's column aliases, so they must match the names chosen
        ' at the top of this method.
        DG.Columns("Total Price").DefaultCellStyle.Format = "N2"
        DG.Columns("Total_Equiv_Weight").DefaultCellStyle.Format = "N2"
    End Sub

    ''' <summary>
    ''' Line-level report listing every sold and returned line with no grouping and no ORDER BY. The
    ''' blocks are inventory sales and returns, service sales and returns, then stone sales and
    ''' returns. Return rows show the return number and return date, and they negate quantity,
    ''' prices, cost, revenue and weight, while Item_Discount keeps its sign.
    ''' </summary>
    Private Sub B_Sales_Click(sender As Object, e As EventArgs) Handles B_Sales.Click

        ' Cost depends on item_type: for 'Piece' lines cost_price is per unit and is multiplied by
        ' qty; otherwise it is taken as the line total. For example, a Piece line with cost_price
        ' 50, qty 3 and Final_Price 200 gives Cost 150 and Revenue 50. The weight CASE here
        ' divides by the literal 750 instead of Main_Gold_Fund_Type. The result's column names
        ' come from this SELECT, and the code below looks up Qty, Final_Price, Weight 18K, Cost,
        ' Revenue and ID by those names.
        sql = "select  C.ID,Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty,od.total_price,od.Item_Discount, od.Final_Price,
        case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
    (od.Final_Price - case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) as [Revenue],
               case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],I.External_Ref_Number as [External Ref#]
      ,C.Mobile       
             "

        sql &= "   
        from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
        and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        ' Return lines use the stored ord.total_Cost instead of recomputing it from cost_price,
        ' and revenue is the negated difference between return price and that cost.
        sql &= " UNION ALL select C.ID, Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.total_price*(-1),ord.Item_Discount ,ord.Final_Price*(-1), 
       ord.total_Cost*(-1),(ord.Final_Price - ord.total_Cost)*(-1),
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k]
            ,I.External_Ref_Number as [External Ref#]
              ,C.Mobile        
             "
        sql &= "     from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
       and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and ord.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        ' Service rows use the literal 'SERVICE' as category and an empty External Ref#, and they
        ' always multiply cost_price by qty.
        sql &= "Union All select  C.ID,Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],'SERVICE' as [Category],
        od.Qty,od.total_Price,od.Item_Discount, od.Final_Price,
        od.Cost_price*od.qty as [Cost] ,(od.Final_Price - od.Cost_price*od.qty),
                case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K],''
         ,C.Mobile"
        sql &= " 
            
        from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type ='SERVICE'
        and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
        and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If

        sql &= " UNION ALL select  C.ID,Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],'SERVICE',
       ord.qty*(-1),ord.total_price*(-1),ord.Item_Discount,ord.Final_Price*(-1), 
       ord.total_Cost*(-1),(ord.Final_Price - ord.total_Cost)*(-1),
                  case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K] ,''   ,C.Mobile"
        sql &= " 
            
             from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='SERVICE'
        and ord.OD_ID=od.ID 
      and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
       and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and ord.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        ' Stone sales take cost_price as the line cost whatever the item_type, and report '0'
        ' weight.
        sql &= "union all select C.ID, Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty,od.Total_Price,od.Item_Discount,od.Final_Price,
              od.cost_price ,od.Final_Price- od.cost_price ,
     '0',''   ,C.Mobile"
        sql &= " 
            
        from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  
        and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If
        ' Stone returns read Category from Stones_Inventory through the sold line's Stock_ID and
        ' use the stored return cost.
        sql &= " UNION ALL select  C.ID,Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.total_price*(-1),ord.Item_Discount,ord.Final_Price*(-1), 
              ord.total_Cost*(-1),(ord.Final_Price- ord.total_Cost)*(-1),'0',''   ,C.Mobile"
        sql &= " 
            
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'
       and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'
      and ord.Entry_Date=orr.Entry_Date 
       and od.delete_Flag='0'  "
        If CB_Warehouse.Text <> "" Then
            sql &= " and ord.Warehouse=@Warehouse "
        End If
        If T_Employee.Text <> "" Then
            sql &= " and o.Employee=@Employee "
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
        adp = New SqlDataAdapter(cmd)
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
        ' ID, Cost and Revenue stay in the bound data but are hidden. DG_DoubleClick still reads
        ' ID from the selected row.
        DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"
        DG.Columns("Cost").Visible = False
        DG.Columns("Revenue").Visible = False
        DG.Columns("ID").Visible = False

        ' Totals are rebuilt from the bound grid. Adding a String box to a Double converts the
        ' text back to a number, so each step is numeric: "0" + 2 gives 2, then "2" + 3.5 gives
        ' 5.5.
        Dim i As Integer
        Try
            T_Total_Gold.Text = "0"
            T_Total_Qty.Text = "0"
            T_Total_Sales.Text = "0"
            i = 0
            ' The loop stops when i reaches Rows.Count - 1, so with 4 grid rows it sums rows 0 to
            ' 2. With an empty grid the first cell access throws, and the empty Catch leaves all
            ' three totals at 0. Any other failed conversion stops the summing at that row and
            ' leaves the partial totals shown.
            Do
                ' Column 6 is Qty, and a negative quantity marks a return row, which is
                ' highlighted in yellow.
                If CInt(DG.Item(6, i).Value.ToString) < 0 Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                T_Total_Qty.Text = T_Total_Qty.Text + CDbl(DG.Item("Qty", i).Value.ToString)
                T_Total_Sales.Text = T_Total_Sales.Text + CDbl(DG.Item("Final_Price", i).Value.ToString)
                T_Total_Gold.Text = T_Total_Gold.Text + CDbl(DG.Item("Weight 18K", i).Value.ToString)
                i = i + 1
            Loop Until i = DG.Rows.Count - 1

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form before any button can run. It applies language and layout, creates the
    ''' connection every handler shares, and sets up the filters from Frm_Main settings.
    ''' </summary>
    Private Sub Frm_Reports_Sales_Team_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, so the order of entries in the
        ' configuration file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' When date-range access is "OFF", the pickers are disabled and keep whatever value they
        ' start with, so the user cannot change the report range.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
        ' The warehouse box is shown only when Inventory_Warehouses is "1". Even when hidden it
        ' still receives the default warehouse text below, and a non-empty value still filters
        ' every query.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The box is locked only when Gen_Update_Warehouse is "OFF" and Dynamic_Warehouse is also
        ' not 1. Either setting alone keeps it editable.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        ' Setting Text after binding picks the user's default warehouse, and that text is what
        ' every report filters on unless the user changes it.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

    End Sub
    ''' <summary>
    ''' Opens the account statement of the client on the selected row. Only the line-level report
    ''' returns an ID column. After the category or client report, the Contains check leaves
    ''' Client_ID blank and the user gets the select-row message.
    ''' </summary>
    Private Sub DG_DoubleClick(sender As Object, e As EventArgs) Handles DG.DoubleClick
        Client_ID = ""
        If DG.SelectedRows.Count > 0 AndAlso DG.Columns.Contains("ID") Then Client_ID = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
        If Client_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select the Row to proceed!")
            Exit Sub
        End If

        ' Reads the client's current money and gold balances, passing the ID as a parameter.
        sql = "Select Account_Balance, Account_balance_Gold From Clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Client_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        ' Expects the client to exist. With no matching row, dt.Rows(0) throws.
        Dim Balance As String = CType(dt.Rows(0).ItemArray(0), String)
        Dim Balance_Gold As String = CType(dt.Rows(0).ItemArray(1), String)

        ' When Client995 is "1", the 995 statement form opens and also receives the gold balance.
        ' Otherwise the standard form opens with only the money balance. Both are default form
        ' instances whose text boxes are filled before Show.
        If Frm_Main.Client995.Trim = "1" Then
            Frm_Accounts_Client_Statement_995.T_Client_ID.Text = Client_ID
            Frm_Accounts_Client_Statement_995.T_NAME.Text = DG.Item("Name", DG.SelectedRows(0).Index).Value.ToString
            Frm_Accounts_Client_Statement_995.T_Account.Text = Balance
            Frm_Accounts_Client_Statement_995.T_Account_995.Text = Balance_Gold
            Frm_Accounts_Client_Statement_995.Show()
        Else
            Frm_Accounts_Client_Statement.T_Client_ID.Text = Client_ID
            Frm_Accounts_Client_Statement.T_NAME.Text = DG.Item("Name", DG.SelectedRows(0).Index).Value.ToString
            Frm_Accounts_Client_Statement.T_Account.Text = Balance
            Frm_Accounts_Client_Statement.Show()
        End If

    End Sub
End Class
