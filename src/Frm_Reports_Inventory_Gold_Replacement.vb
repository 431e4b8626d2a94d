' Shows a gold balance for a date range and an optional warehouse, expressed as equivalent weight
' in the main gold fund purity. On load the form translates and lays itself out, prepares a
' connection and fills the warehouse list. The load button then builds one UNION ALL query with
' four source rows, runs it, binds the result to the grid and sums the rows into a total box. The
' connection is created only in the Load handler, so the click handler depends on Load having run
' first. Purity factors and the fund divisor are read from Frm_Main each time the query is built.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Inventory_Gold_Replacement
    ''' <summary>
    ''' sql, con, cmd and adp are form-wide so the click handler can reuse the connection Load
    ''' creates; the query text is rebuilt from scratch on every click.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim WeightInOut As String
    Public Report_SQL As String
    Public Receiver As String
    Public S_ID As String
    Public CT_ID As String
    Private Sub Frm_Reports_Gold_In_Out_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 1. FIRST: TRANSLATE EVERYTHING
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' 2. REAPPLY SAVED LAYOUT
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' 3. APPLY TOOLTIP TRANSLATIONS
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection is only created here, not opened; the click handler opens and closes it
        ' around each query.
        con = New SqlConnection
        ' Takes the first entry of appSettings as the connection string, so the order of keys in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Setting Text after binding selects the matching warehouse when the default is in the
        ' list; an empty text leaves every branch of the query unfiltered by warehouse.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub

    Private Sub B_Load_Order_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ' Purchases from clients count as gold coming in. Each row's weight is multiplied by its
        ' karat's factor and divided by the fund type; with a hypothetical factor of 18 and
        ' divisor of 24, a 10 g row adds 7.5. Karats not listed fall to Else '0' and add nothing,
        ' and SUM gives NULL when no rows match.
        sql = "Select 'Buying Gold From Clients' as Source," &
            "sum(case gpp.Stock_Type when '9K' then (gpp.weight*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (gpp.weight*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (gpp.weight*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (gpp.weight*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (gpp.weight*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (gpp.weight*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End) as [Equiv Weight]
            
      FROM   Gold_Purchase_Details GPP ,Gold_Purchase GP 
    where 1=1  and GP.ID=GPP.GP_ID and GP.Delete_Flag='0' 
            and  GPP.value_date between @FromDate and @ToDate 
        and  gpp.delete_flag='0'"

        ' The warehouse condition is appended inside each branch before the next UNION ALL starts,
        ' so it filters only that branch's own table.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " and GPP.warehouse=@Warehouse "
        End If

        ' Sales are negated so they subtract from the balance. For 'Piece' items the gold weight
        ' is multiplied by quantity, while other items use the weight as is. Stones lines and
        ' orders with an I_ID of 0 are excluded, and the date range applies to the detail entry
        ' date.
        sql = sql &
            "union all select 'Sales Orders' as Source ,
            sum(
case od.Stock_Type when '9K' then 
case od.Item_Type when 'Piece' then (od.Weight_Gold*(-1)*od.qty*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*(-1)*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
 when '18K' then 
case od.Item_Type when 'Piece' then   (od.Weight_Gold*(-1)*od.qty*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
else (od.Weight_Gold*(-1)*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
 when '14K' then 
case od.Item_Type when 'Piece' then  (od.Weight_Gold*(-1)*od.qty*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*(-1)*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
            when '21K' then
case od.Item_Type when 'Piece' then  (od.Weight_Gold*(-1)*od.qty*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*(-1)*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
            when '22K' then
case od.Item_Type when 'Piece' then (od.Weight_Gold*(-1)*od.qty*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*(-1)*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
            when '24K' then 
case od.Item_Type when 'Piece' then (od.Weight_Gold*(-1)*od.qty*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*(-1)*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
Else '0' End) as [Equiv Weight]  
            
         from Order_Main O, Order_Details OD,Clients C, Inventory S 
        where  S.id = od.Stock_Id And C.ID=O.C_ID and O.I_ID <>0
        And  OD.Entry_Date=O.O_Date And od.delete_flag='0' and od.Inventory_Type <>'Stones' 
        and  Od.Entry_Date between @FromDate and @ToDate  
        "

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and od.warehouse=@Warehouse "
        End If
        ' Returns add gold back with a positive sign. For pieces the quantity comes from the
        ' return line rather than the order line, so a partial return counts only the returned
        ' pieces. The date range here is the return's entry date, not the sale date.
        sql = sql &
            "union all select 'Sales Returns' as Source,   sum(
case od.Stock_Type when '9K' then 
case od.Item_Type when 'Piece' then (od.Weight_Gold*ord.qty*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
 when '18K' then 
case od.Item_Type when 'Piece' then   (od.Weight_Gold*ord.qty*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
else (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
 when '14K' then 
case od.Item_Type when 'Piece' then  (od.Weight_Gold*ord.qty*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
            when '21K' then
case od.Item_Type when 'Piece' then  (od.Weight_Gold*ord.qty*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
            when '22K' then
case od.Item_Type when 'Piece' then (od.Weight_Gold*ord.qty*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
            when '24K' then 
case od.Item_Type when 'Piece' then (od.Weight_Gold*ord.qty*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
else (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") end
Else '0' End) as [Equiv Weight]  
                from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I 
                 where ord.delete_flag='0' and  I.ID= od.Stock_ID and od.Inventory_type <>'Stones' 
                and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
                 and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
                and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date  and Orr.Entry_Date between 
                @FromDate and @ToDate and od.delete_Flag='0'  
            "
        If CB_Warehouse.Text <> "" Then
            sql = sql & " and Orr.warehouse=@Warehouse "
        End If
        ' Purchase orders add weight without any quantity factor and are filtered by the purchase
        ' order header date.
        sql = sql &
            "union all select 'Inventory Purchase Order' as Source, sum(
               case POD.Stock_Type when '9K' then (POD.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (POD.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (POD.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (POD.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (POD.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (POD.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End) as [Equiv Weight] 
            
From Purchase_Order_Details POD,  Purchase_Order po where 
                 po.Entry_Date between @FromDate and @ToDate 
            and  po.delete_flag='0'  and  pod.delete_flag='0'  and POD.PO_ID=PO.PO_ID"

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and po.warehouse=@Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        ' The picker text is padded to the start and end of the day so the whole final day falls
        ' inside BETWEEN. SQL Server converts the string, so the picker's text format must be one
        ' the server can read.
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Text & " 11:59:59 PM")
        ' @Warehouse is always added; when the combo is empty no branch refers to it and it is
        ' ignored.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' The connection is closed in Finally, so an exception in either call still releases it.
        con.Open()
        Try
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        ' The grid shows one row per source in UNION ALL order; N2 changes only how values are
        ' displayed, not the stored numbers.
        DG.DataSource = dt
        DG.Columns("Source").Width = 250
        DG.Columns("Equiv Weight").DefaultCellStyle.Format = "N2"

        Dim i As Integer
        ' The total is summed by walking the grid rather than the DataTable, and it is kept as
        ' text that is converted back to Double on each row.
        T_Total_Gold.Text = "0"
        Try
            i = 0
            Do
                ' Empty cells come from NULL sums of sources with no matching rows and are skipped
                ' rather than counted as zero.
                If DG.Item("Equiv Weight", i).Value.ToString = "" Then
                Else
                    T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG.Item("Equiv Weight", i).Value.ToString)
                End If
                ' The loop stops when i reaches Rows.Count - 1, so the last grid row is never
                ' read. If the grid shows its new-row placeholder after four result rows,
                ' Rows.Count is 5 and rows 0 to 3 are summed. Any exception ends the loop silently
                ' and keeps the total reached so far.
                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch ex As Exception
        End Try

        ' "Standard" shows the total with thousands separators and two decimals, so 1234.5 appears
        ' as 1,234.50.
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
    End Sub
End Class
