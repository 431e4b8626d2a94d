' Builds a sales-and-returns report per client and supplier for a chosen date range, with an
' optional warehouse filter. It reads SQL Server data through one connection that the Load handler
' creates and the report button reuses, so Load must run before any report is built. Load also
' fills the supplier list and sets up the warehouse selector from settings held on Frm_Main. The
' report button picks a query shape from the radio buttons. It joins aggregated sales rows and
' negated return rows with UNION ALL and binds the result to the grid.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Sales_Client_Supplier
    ''' <summary>
    ''' The query text, connection, command and adapter are form-level and shared by both handlers,
    ''' so each handler overwrites whatever the other left in them.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim Receiver As String
    Dim S_ID As String
    Dim CT_ID As String

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub
    ''' <summary>
    ''' Builds the report. Every SELECT joined by UNION ALL must return the same number of columns.
    ''' The gems branch returns five columns with no weight column, while the other two branches
    ''' return six.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Jewelry covers non-stone lines priced against Inventory. Each line's gold weight is
        ' scaled by a factor chosen by Stock_Type over 995, so an 18K line of 10 gives 10*750/995,
        ' about 7.54, and unlisted types add 0.
        If RB_Jewelry.Checked Then
            sql = "Select  'Sales' as [Type],C.Name as [Client],S.Name as [Supplier],Sum(od.Qty) As [Total],Sum(od.Final_Price) As [Total Sales]," & vbCrLf &
                "Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*750/995) when '9K' then (od.Weight_Gold*375/995) when '14K' then (od.Weight_Gold*585/995) when '21K' then (od.Weight_Gold*875/995) when '22K' then (od.Weight_Gold*916/995) when '24K' then (od.Weight_Gold*999.99/995) Else '0' End ) as [Weight995]  " & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                "            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'" & vbCrLf &
                "            and od.delete_Flag='0'  "
            ' The warehouse clause is added only when a warehouse is chosen. The parameter added
            ' after the branches uses the same test, so the two conditions must change together.
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  S.Name,C.Name "
            ' Return rows come from return details joined back to their order lines. Quantity is
            ' kept positive, while price and weight are multiplied by -1. Summing a client and
            ' supplier's rows therefore gives net figures, for example sales 1000 plus return -200
            ' gives 800.
            sql = sql & "  UNION ALL Select  'Return',C.Name,S.Name,sum(ord.Qty), Sum(ord.Final_Price)*(-1)," & vbCrLf &
                "            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*750/995) when '9K' then (od.Weight_Gold*375/995) when '14K' then (od.Weight_Gold*585/995) when '21K' then (od.Weight_Gold*875/995) when '22K' then (od.Weight_Gold*916/995) when '24K' then (od.Weight_Gold*999.99/995) Else '0' End ) *(-1)   " & vbCrLf &
                "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S" & vbCrLf &
                "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                "        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "

        ElseIf RB_Gems.Checked Then
            ' Gems draws only lines whose Inventory_Type is 'Stones', joined to Stones_Inventory,
            ' and reports quantity and price with no weight.
            sql = "select  'Sales' as [Type],C.Name as [Client],S.Name as [Supplier],Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales]" & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type= 'Stones'" & vbCrLf &
                "            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'" & vbCrLf &
                "            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "
            sql = sql & "  UNION ALL Select  'Return',C.Name,S.Name,sum(ord.Qty), Sum(ord.Final_Price)*(-1)" & vbCrLf &
                "           " & vbCrLf &
                "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S" & vbCrLf &
                "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'" & vbCrLf &
                "        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "

        Else
            ' With neither radio button checked, the report stacks four blocks: non-stone sales,
            ' non-stone returns, stone sales and stone returns. A client and supplier can
            ' therefore appear in up to four rows.
            sql = "select  'Sales' as [Type],C.Name as [Client],S.Name as [Supplier],Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales]," & vbCrLf &
                "Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*750/995) when '9K' then (od.Weight_Gold*375/995) when '14K' then (od.Weight_Gold*585/995) when '21K' then (od.Weight_Gold*875/995) when '22K' then (od.Weight_Gold*916/995) when '24K' then (od.Weight_Gold*999.99/995) Else '0' End ) as [Weight995]  " & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                "            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'" & vbCrLf &
                "            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "
            sql = sql & "  UNION ALL Select  'Return',C.Name,S.Name,sum(ord.Qty), Sum(ord.Final_Price)*(-1)," & vbCrLf &
                "            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*750/995) when '9K' then (od.Weight_Gold*375/995) when '14K' then (od.Weight_Gold*585/995) when '21K' then (od.Weight_Gold*875/995) when '22K' then (od.Weight_Gold*916/995) when '24K' then (od.Weight_Gold*999.99/995) Else '0' End ) *(-1)   " & vbCrLf &
                "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S" & vbCrLf &
                "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                "        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "

            ' The stone blocks here also compute the weight column, so that their column count
            ' matches the jewelry blocks above them.
            sql = sql & "union all select 'Sales', C.Name,S.Name,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales]," & vbCrLf &
                "Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*750/995) when '9K' then (od.Weight_Gold*375/995) when '14K' then (od.Weight_Gold*585/995) when '21K' then (od.Weight_Gold*875/995) when '22K' then (od.Weight_Gold*916/995) when '24K' then (od.Weight_Gold*999.99/995) Else '0' End ) as [Weight995]  " & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type= 'Stones'" & vbCrLf &
                "            and Od.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'" & vbCrLf &
                "            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "
            sql = sql & "  UNION ALL Select  'Return',C.Name,S.Name,sum(ord.Qty), Sum(ord.Final_Price)*(-1)," & vbCrLf &
                "            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*750/995) when '9K' then (od.Weight_Gold*375/995) when '14K' then (od.Weight_Gold*585/995) when '21K' then (od.Weight_Gold*875/995) when '22K' then (od.Weight_Gold*916/995) when '24K' then (od.Weight_Gold*999.99/995) Else '0' End ) *(-1)   " & vbCrLf &
                "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S" & vbCrLf &
                "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'" & vbCrLf &
                "        and Orr.Entry_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            sql = sql & " Group by  C.Name,S.Name  "

        End If
        ' A fresh command is built on the shared connection. Only the warehouse value is passed as
        ' a parameter, while the dates are spliced into the text from the pickers' displayed text.
        cmd = New SqlCommand(sql, con)
        If CB_Warehouse.Text <> "" Then cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' The connection is opened by hand, and the Finally block closes it even if the query
        ' fails. The exception still propagates to the caller.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Clears the selection the grid gives its first row on binding. This assumes the result
        ' has at least one row.
        DG.Rows(0).Selected = False

    End Sub
    ''' <summary>
    ''' Language switching, layout and hover translations are applied before any data is loaded.
    ''' </summary>
    Private Sub Frm_Reports_Sales_Client_Supplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, read by position, so reordering
        ' that section of the config changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The supplier names pass through the hidden grid DG_Drop and are then copied into the
        ' combo box one cell at a time.
        DG_Drop.DataSource = dt
        Try
            ' The loop exits once the index reaches Rows.Count - 1, so the grid's last row is
            ' never read. Any exception during copying ends filling silently, leaving whatever
            ' names were already added.
            Dim i = 0
            Do While True
                CB_Supplier.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                i = i + 1
                If i = DG_Drop.Rows.Count - 1 Then Exit Do
            Loop
        Catch
        End Try

        ' The default warehouse is written here, before the data source is bound, and written
        ' again at the end of Load.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' The warehouse selector and its label are shown only when Inventory_Warehouses is "1".
        ' When hidden, the combo box still holds the default warehouse, so reports are still
        ' filtered by it.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' Changing the warehouse is blocked only when the general update setting is "OFF" and the
        ' dynamic warehouse setting is not 1. Either setting alone is enough to enable it.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        ' The selector is bound to the user's allowed warehouses, and each item shows the
        ' "Warehouse" column.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Binding a DataSource moves the combo box to its first item, so the default warehouse is
        ' written again afterwards to restore it as the selection.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub
End Class
