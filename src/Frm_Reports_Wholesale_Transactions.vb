' Builds a wholesale transactions report for a date range, an optional client or supplier text and
' an optional warehouse, with separate client and supplier modes. Button1 (clients) and Button4
' (suppliers) each fill the main grid, then the labor and weight totals, then the loss total, and
' record the mode in Receiver. Clicking a grid cell loads that transaction's detail lines and
' their sums. Button2 then copies the selected row and those sums into the public fields and opens
' the matching print form. All queries share one connection that is opened and closed around each
' fill.
Imports System.Data.SqlClient
Public Class Frm_Reports_Wholesale_Transactions
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds "Client" or "Supplier" according to which search ran last, and decides which print
    ''' form Button2 opens.
    ''' </summary>
    Public Receiver As String
    Public Receiver2 As String

    Public ID As String
    Public Entry_Date As String
    Public Warehouse As String


    Public Gold_Ounce As String
    Public Total_Operation_Money As String
    Public Total_Operation_Gold As String
    Public Total_Operation_Silver As String
    Public Balance_Before As String
    Public Balance_After As String
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String
    Public Balance_Before_Silver As String

    Public Balance_After_Silver As String

    ''' <summary>
    ''' Kept as fields, not locals, so they are cleared and refilled on each cell click instead of
    ''' being replaced.
    ''' </summary>
    Public dt_Details As New DataTable
    Public dt_SUMS As New DataTable

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()


    End Sub

    Private Sub Frm_Reports_Wholesale_Transactions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry by position, not by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)


        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' Warehouse controls are shown only when Inventory_Warehouses is exactly "1"; any other
        ' value hides them, but the combo's text still filters the queries.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Written again after binding so the default warehouse is shown rather than whatever
        ' binding selects.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Must run after cmd is created for each query. All four parameters are always added, and the
    ''' query text decides which are used. The times added to the picker text make BETWEEN cover
    ''' both whole days, e.g. From "1/5/2024 00:00:00 AM" to "1/7/2024 11:59:59 PM".
    ''' </summary>
    Private Sub Add_Filter_Parameters()
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@Client", T_Client.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
    End Sub

    ''' <summary>
    ''' Client mode lists only transactions with no detail line of type Supplier Purchase or
    ''' Supplier Return, so a transaction holding even one such line appears only in supplier mode.
    ''' </summary>
    Public Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Receiver = "Client"
        sql = "Select W.ID, W.Entry_Date,C.Name,Total_Labor,Total_Weight,
            W.Warehouse,W.Balance_Before,W.Balance_After,W.Balance_Before_Gold,W.Balance_After_Gold,W.Balance_Before_Silver,W.Balance_After_Silver
            From Clients C, WholeSale_Main W
            where C.ID = w.C_ID and w.Delete_Flag='0'    
            and w.ID Not in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return') )
            and Entry_Date  between @From and @To   
"
        If T_Client.Text <> "" Then
            ' Substring match on name or mobile; the text goes in as a parameter, so characters in
            ' it are not read as SQL.
            sql = sql + " and( C.Name like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%' )"
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql + " and W.Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The grid's column indexes, as used in Button2, sit one above this select list: index 1
        ' is W.ID, 3 is the name, 6 is Warehouse, and 7 to 12 are the six balance columns.
        DG.DataSource = dt



        ' Uses the same filters as the list query, so the totals match the rows shown.
        sql = "Select Sum(W.Total_Labor),Sum(W.Total_Weight)
          From Clients C, WholeSale_Main W
            where C.ID = w.C_ID and w.Delete_Flag='0'    
            and w.ID Not in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return') )
            and Entry_Date  between @From and @To   
"
        If T_Client.Text <> "" Then
            sql = sql + " and( C.Name like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%' )"
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql + " and W.Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        ' SUM over no rows still returns one row with NULLs, so the text boxes become empty; the
        ' Catch leaves the old values if the read fails.
        Try
            T_Total_Operation_Labor.Text = dt2.Rows(0).Item(0).ToString
            T_Total_Operation_Gold.Text = dt2.Rows(0).Item(1).ToString
        Catch

        End Try


        ' Loss per detail line is (Weight*995/Gold_Factor)*Loss*0.01; e.g. Weight 10, Gold_Factor
        ' 875, Loss 2 gives 10*995/875 = 11.371, times 0.02 = 0.227. Rows with Gold_Factor 0 are
        ' left out so the division never sees zero.
        sql = "Select Sum( (Weight*995/Gold_Factor )*Loss*0.01)
            From Clients C, WholeSale_Main W, WholeSale_Details WD
            where C.ID = w.C_ID and w.Delete_Flag='0'    and WD.WS_ID=W.ID    and Gold_Factor <>0 
            and wd.Transaction_Type <> 'Supplier Purchase' and  wd.Transaction_Type <> 'Supplier Return' 
            and W.Entry_Date  between @From and @To 
"
        If T_Client.Text <> "" Then
            sql = sql + " and( C.Name like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%' )"
        End If

        If CB_Warehouse.Text <> "" Then
            ' Unlike the two queries above, this one filters on the warehouse of each detail line,
            ' not the transaction header.
            sql = sql + " and wd.Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        Try
            T_TOTAL_LOSS.Text = dt3.Rows(0).Item(0).ToString
        Catch

        End Try
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Nothing is loaded while the grid's last row is selected; otherwise the selected row, not
        ' necessarily the clicked cell, picks the transaction.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then

        Else

            ' The two halves split the lines on Gold_Factor: non-zero rows get a computed
            ' Loss_Amount and zero rows get 0, so no division by zero occurs. ID is among the
            ' GROUP BY columns, so each Sum column covers only rows sharing that ID rather than
            ' the whole transaction.
            sql = "Select ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,Loss ,
                (Weight*995/Gold_Factor )*Loss*0.01 as [Loss_Amount],Carat,Unit_Price,
            Sum(Weight_995) as [Total_Operation_Gold], Sum(Total_Labor) as [Total_Operation_Money],Sum(Weight_995_Silver) as [Total_Operation_Silver],Weight_995_Silver,Alloy_type,Alloy_Weight,Alloy_Price
            From  WholeSale_Details
            where  Delete_Flag='0' and Gold_Factor<>'0'
            and WS_ID=@WS_ID 
            GROUP BY 
    ID,Description,
    Stock_Type,
    Weight,
    Weight_995,
    Gold_Factor,
    Labor,
    Total_Labor,
    Loss,
    Carat,
    Unit_Price,
    Weight_995_Silver,
    Alloy_type,
    Alloy_Weight,
    Alloy_Price
            union all
            Select ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,Loss ,0,Carat,Unit_Price,
            Sum(Weight_995) as [Total_Operation_Gold], Sum(Total_Labor) as [Total_Operation_Money],Sum(Weight_995_Silver) as [Total_Operation_Silver],Weight_995_Silver,Alloy_type,Alloy_Weight,Alloy_Price
            From  WholeSale_Details
            where  Delete_Flag='0' and Gold_Factor='0'
            and WS_ID=@WS_ID 
GROUP BY 
     ID,
    Description,
    Stock_Type,
    Weight,
    Weight_995,
    Gold_Factor,
    Labor,
    Total_Labor,
    Loss,
    Carat,
    Unit_Price,
    Weight_995_Silver,
    Alloy_type,
    Alloy_Weight,
    Alloy_Price
Order by ID asc
            "
            cmd = New SqlCommand(sql, con)
            ' Column 1 of the main grid holds the transaction ID, matching the offset noted after
            ' the list query.
            cmd.Parameters.AddWithValue("@WS_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            dt_Details.Clear()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Details)
            con.Close()
            ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
            DG_Details.DataSource = New DataView(dt_Details)


            ' Transaction totals for the Button2 printout; lines with Gold_Factor 0 are left out
            ' of these sums though they appear in the details grid.
            sql = "Select Sum(Weight_995) as [Total_Operation_Gold], Sum(Total_Labor) as [Total_Operation_Money],Sum(Weight_995_Silver) as [Total_Operation_Silver]
        From  WholeSale_Details
            where  Delete_Flag='0' and Gold_Factor<>'0'
            and WS_ID=@WS_ID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@WS_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            dt_SUMS.Clear()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_SUMS)
            con.Close()
            DG_SUMS.DataSource = New DataView(dt_SUMS)
        End If
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Printing needs details loaded by a cell click first; with an empty details grid the
        ' button does nothing.
        If Not DG_Details.Rows.Count <= 0 Then
            If Receiver = "Client" Then
                ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                ' The customer name is stored in this form's own Name property.
                Me.Name = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Entry_Date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString


                Warehouse = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString

                ' The ounce price comes from the main form at print time, not from the stored
                ' transaction.
                Gold_Ounce = Frm_Main.Gold_Ounce
                ' Read from the first row of DG_SUMS, so these reflect the transaction last loaded
                ' by a cell click, which can differ from the currently selected main-grid row.
                Total_Operation_Money = DG_SUMS.Rows(0).Cells("Total_Operation_Money").Value.ToString
                Total_Operation_Gold = DG_SUMS.Rows(0).Cells("Total_Operation_Gold").Value.ToString
                Total_Operation_Silver = DG_SUMS.Rows(0).Cells("Total_Operation_Silver").Value.ToString
                Balance_Before = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Balance_After = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
                Balance_Before_Gold = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Balance_After_Gold = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Balance_Before_Silver = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
                Balance_After_Silver = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString

                Frm_Print_WholeSale_Transaction_Dynamic.Receiver2 = "Reprint Wholesale"
                Frm_Print_WholeSale_Transaction_Dynamic.Show()
            Else
                Frm_Print_Supplier_WholeSale.WS_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString


                Frm_Print_Supplier_WholeSale.Show()
            End If

        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()


    End Sub

    ''' <summary>
    ''' Mirror of Button1 for suppliers: same filters, but joined to Suppliers and limited to
    ''' transactions that have at least one Supplier Purchase or Supplier Return line.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Receiver = "Supplier"
        sql = "Select W.ID, W.Entry_Date,S.Name,Total_Labor,Total_Weight 
            From Suppliers S, WholeSale_Main W
            where S.ID = w.C_ID and w.Delete_Flag='0'  
            and w.ID in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return'))
            and Entry_Date  between @From and @To   
"
        If T_Client.Text <> "" Then
            sql = sql + " and( S.Name like '%' + @Client + '%' or S.Mobile like '%' + @Client + '%' )"
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql + " and W.Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        sql = "Select Sum(W.Total_Labor),Sum(W.Total_Weight)
              From Suppliers S, WholeSale_Main W
            where S.ID = w.C_ID and w.Delete_Flag='0'  
            and w.ID in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return'))
            and Entry_Date  between @From and @To   
"
        If T_Client.Text <> "" Then
            sql = sql + " and( S.Name like '%' + @Client + '%' or S.Mobile like '%' + @Client + '%' )"
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql + " and W.Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        Try
            T_Total_Operation_Labor.Text = dt2.Rows(0).Item(0).ToString
            T_Total_Operation_Gold.Text = dt2.Rows(0).Item(1).ToString
        Catch

        End Try



        ' Unlike client mode, only the supplier-type detail lines count here, and the warehouse
        ' filter uses the transaction header's warehouse.
        sql = "Select Sum( (Weight*995/Gold_Factor )*Loss*0.01)
            From Suppliers S, WholeSale_Main W, WholeSale_Details WD
            where S.ID = w.C_ID and w.Delete_Flag='0'    
            and WD.WS_ID=W.ID    and Gold_Factor <>0 
            and (wd.Transaction_Type='Supplier Purchase' or wd.Transaction_Type='Supplier Return' )
            and W.Entry_Date  between @From and @To 
"
        If T_Client.Text <> "" Then
            sql = sql + " and( S.Name like '%' + @Client + '%' or S.Mobile like '%' + @Client + '%' )"
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql + " and W.Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        Try
            T_TOTAL_LOSS.Text = dt3.Rows(0).Item(0).ToString

        Catch

        End Try

    End Sub
End Class
