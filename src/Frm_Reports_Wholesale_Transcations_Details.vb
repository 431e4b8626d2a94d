' Shows a wholesale transactions detail report for suppliers or clients over a date range, which
' can be narrowed by a name-or-mobile search and a warehouse. Load sets up the shared connection
' and the warehouse picker from settings held on Frm_Main. The load-report button fills the grid
' with one row per transaction line, adds up labor and pure gold from the grid, and runs a
' separate database sum for total loss. The groups button uses the same filters to show weight
' summed per description and stock type. Every query opens and closes the one shared connection,
' and the last detail query text is kept in the public sql_Print.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Reports_Wholesale_Transcations_Details
    ''' <summary>
    ''' All handlers reuse the query text, connection, command and adapter, so after each query
    ''' these fields hold only that query's objects.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The value "Supplier WholeSale" switches queries to the Suppliers table instead of Clients;
    ''' in the report button a checked RB_Suppliers does the same.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Holds the last detail query built by the load-report button; the loss and group queries do
    ''' not overwrite it.
    ''' </summary>
    Public sql_Print As String
    Private Sub Frm_Reports_Wholesale_Transcations_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry, so that entry's position in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        ' The default warehouse is set here and again after binding, because assigning the
        ' DataSource can change the selected text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' With "OFF" the user stays on the default warehouse, and that value still filters every
        ' query because the filter reads the combo text.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' Designer items are cleared before the combo is bound to the user's warehouse table, and
        ' the list shows its Warehouse column.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' This only disables the date pickers; their current values still set the range of every
        ' query.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub
    Public Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        ' Supplier path: Receiver forces it even when the radio buttons point to clients.
        If Receiver = "Supplier WholeSale" Or RB_Suppliers.Checked = True Then
            ' First half of the union covers lines with a nonzero gold factor, with the loss
            ' converted to 995 pure weight; for example Weight 10.0, Gold_Factor 875 and Loss 2
            ' give 10*995/875 = 11.37, times 2*0.01, about 0.227.
            sql = "Select S.Name,SD.Entry_Date,sd.Description,sd.Gold_Factor,sd.Stock_Type,
            sd.Weight,sd.Weight_995,Labor,sd.Total_Labor,sd.Loss ,
            (sd.Weight*995/sd.Gold_Factor )*sd.Loss*0.01 as [Loss_Amount] , "
            sql = sql & " sm.Total_Labor  as [Total_All_Labor] , "
            sql = sql & " sm.Total_Weight  as [Total_All_Gold]  "
            ' The picker text gets start and end times added so both end days count in full; that
            ' text has to be a date format SQL Server can parse.
            sql = sql & "  From  WholeSale_Details SD, Suppliers S,WholeSale_Main SM
            where   sd.WS_ID=sm.ID  and S.ID=SD.C_ID and  sd.Delete_Flag='0' and sd.Gold_Factor<>'0'  
            and sd.Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'   
                     "
            ' Finds the search text anywhere in the name or mobile; single quotes are doubled so
            ' the text stays inside the SQL literal.
            If T_Client.Text <> "" Then sql = sql & " and( S.Name like '%" & T_Client.Text.Replace("'", "''") & "%' or S.Mobile like '%" & T_Client.Text.Replace("'", "''") & "%' )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and sd.Warehouse = '" & CB_Warehouse.Text.Replace("'", "''") & "' "

            ' Second half covers lines with a zero gold factor, kept apart so the loss formula
            ' never divides by zero, and their Loss_Amount is 0. The filters are repeated because
            ' each half of a union needs its own WHERE clause.
            sql = sql & " union all
Select S.Name,SD.Entry_Date,sd.Description,sd.Gold_Factor,sd.Stock_Type,sd.Weight,
            sd.Weight_995,sd.Labor,sd.Total_Labor,sd.Loss  ,0 , "
            sql = sql & " sm.Total_Labor  as [Total_All_Labor] , "
            sql = sql & " sm.Total_Weight  as [Total_All_Gold]  "
            sql = sql & " From  WholeSale_Details SD, Suppliers S,WholeSale_Main SM
            where  sd.WS_ID=sm.ID and S.ID=SD.C_ID and sd.Delete_Flag='0' and Gold_Factor='0'   and sd.Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'   
                     "
            If T_Client.Text <> "" Then sql = sql & " and( S.Name like '%" & T_Client.Text.Replace("'", "''") & "%' or S.Mobile like '%" & T_Client.Text.Replace("'", "''") & "%' )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and sd.Warehouse = '" & CB_Warehouse.Text.Replace("'", "''") & "' "
            sql_Print = sql

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt

            ' The per-invoice totals stay in the table but are hidden from the grid.
            DG.Columns("Total_All_Labor").Visible = False
            DG.Columns("Total_All_Gold").Visible = False

            ' Totals are added up from the grid rows, so they match what is shown. A cell that
            ' cannot convert ends the loop before the assignments, so the boxes keep their
            ' previous values.
            Try
                Dim Labor As Decimal = 0
                Dim Gold As Decimal = 0

                For Each row As DataGridViewRow In DG.Rows
                    Labor += Convert.ToDecimal(row.Cells("Total_Labor").Value)
                    Gold += Convert.ToDecimal(row.Cells("Weight_995").Value)
                Next

                T_Total_Operation_Labor.Text = Labor
                T_Total_Operation_Gold.Text = Gold
            Catch

            End Try
        Else
            ' Client path, the same two-part union as the supplier path but joined to Clients.
            sql = "Select C.Name,SD.Entry_Date,sd.Description,sd.Gold_Factor,sd.Stock_Type,
            sd.Weight,sd.Weight_995,Labor,sd.Total_Labor,sd.Loss ,
            (sd.Weight*995/sd.Gold_Factor )*sd.Loss*0.01 as [Loss_Amount] , "
            sql = sql & " sm.Total_Labor  as [Total_All_Labor] , "
            sql = sql & " sm.Total_Weight  as [Total_All_Gold]  "
            sql = sql & "  From  WholeSale_Details SD, Clients C,WholeSale_Main SM
            where   sd.WS_ID=sm.ID  and C.ID=SD.C_ID and  sd.Delete_Flag='0' and sd.Gold_Factor<>'0'  
            and sd.Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'   
                     "
            If T_Client.Text <> "" Then sql = sql & " and( C.Name like '%" & T_Client.Text.Replace("'", "''") & "%' or C.Mobile like '%" & T_Client.Text.Replace("'", "''") & "%' )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and sd.Warehouse = '" & CB_Warehouse.Text.Replace("'", "''") & "' "
            ' With the Clients radio checked, invoices that hold any supplier purchase or return
            ' line are left out of the client list.
            If RB_Clients.Checked = True Then sql = sql & " and SM.ID Not in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return') ) "
            sql = sql & " union all
Select C.Name,SD.Entry_Date,sd.Description,sd.Gold_Factor,sd.Stock_Type,sd.Weight,
            sd.Weight_995,sd.Labor,sd.Total_Labor,sd.Loss  ,0 , "
            sql = sql & " sm.Total_Labor  as [Total_All_Labor] , "
            sql = sql & " sm.Total_Weight  as [Total_All_Gold]  "
            sql = sql & " From  WholeSale_Details SD, Clients C,WholeSale_Main SM
            where  sd.WS_ID=sm.ID and C.ID=SD.C_ID and sd.Delete_Flag='0' and Gold_Factor='0'   and sd.Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'   
                     "
            If T_Client.Text <> "" Then sql = sql & " and( C.Name like '%" & T_Client.Text.Replace("'", "''") & "%' or C.Mobile like '%" & T_Client.Text.Replace("'", "''") & "%' )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and sd.Warehouse = '" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If RB_Clients.Checked = True Then sql = sql & " and SM.ID Not in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return') ) "
            sql_Print = sql

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt


            Try
                Dim Labor As Decimal = 0
                Dim Gold As Decimal = 0

                For Each row As DataGridViewRow In DG.Rows
                    Labor += Convert.ToDecimal(row.Cells("Total_Labor").Value)
                    Gold += Convert.ToDecimal(row.Cells("Weight_995").Value)
                Next

                T_Total_Operation_Labor.Text = Labor
                T_Total_Operation_Gold.Text = Gold
            Catch

            End Try
        End If
        '''''load total loss amount'''''
        If Receiver = "Supplier WholeSale" Or RB_Suppliers.Checked = True Then
            ' Total loss is a database sum of the same formula, but it checks the delete flag and
            ' entry date on the main invoice, not on the line. So it can differ from the
            ' Loss_Amount values in the grid.
            sql = "Select Sum( (Weight*995/Gold_Factor )*Loss*0.01) as [Total_Loss]
                    From Suppliers S, WholeSale_Main W, WholeSale_Details WD
                    where S.ID = w.C_ID and w.Delete_Flag='0'    and WD.WS_ID=W.ID    and Gold_Factor <>0 
                    and W.Entry_Date  between '" + DTP_From.Text + " 00:00:00 AM' and '" + DTP_TO.Text + " 11:59:59 PM' 
        "
            If T_Client.Text <> "" Then sql = sql & " and( S.Name like @Client or S.Mobile like @Client )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and wd.Warehouse = @Warehouse "
            cmd = New SqlCommand(sql, con)
            ' Both parameters are always added; SQL Server ignores the one the query text does not
            ' use.
            cmd.Parameters.AddWithValue("@Client", "%" & T_Client.Text & "%")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Try
                ' SUM over no matching rows gives NULL, which shows as an empty box.
                T_TOTAL_LOSS.Text = dt.Rows(0)(0).ToString


            Catch

            End Try
        Else
            ' Client total loss always leaves out invoices with supplier purchase or return lines,
            ' whether or not RB_Clients is checked.
            sql = "Select Sum( (Weight*995/Gold_Factor )*Loss*0.01) as [Total_Loss]
                    From Clients C, WholeSale_Main W, WholeSale_Details WD
                    where C.ID = w.C_ID and w.Delete_Flag='0'    and WD.WS_ID=W.ID    and Gold_Factor <>0
and  w.ID Not in (Select WS_ID from WholeSale_Details where transaction_Type in ('Supplier Purchase','Supplier Return') )
                    and W.Entry_Date  between '" + DTP_From.Text + " 00:00:00 AM' and '" + DTP_TO.Text + " 11:59:59 PM' 
        "
            If T_Client.Text <> "" Then sql = sql & " and( C.Name like @Client or C.Mobile like @Client )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and wd.Warehouse = @Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client", "%" & T_Client.Text & "%")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Try
                T_TOTAL_LOSS.Text = dt.Rows(0)(0).ToString


            Catch

            End Try
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click 'Print
        ' The value "1" opens the dynamic-layout print form; either form is told it is printing
        ' details.
        If Frm_Main.Dynamic_Print_Layouts = "1" Then
            Frm_Print_WholeSale_Transaction_Dynamic.receiver = "Details"
            Frm_Print_WholeSale_Transaction_Dynamic.Show()
        Else
            Frm_Print_WholeSale_Transaction.receiver = "Details"
            Frm_Print_WholeSale_Transaction.Show()
        End If
    End Sub

    ''' <summary>
    ''' Loads weight grouped by description and stock type. Here only Receiver picks suppliers, and
    ''' no supplier-invoice exclusion applies to clients.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Load_Groups.Click
        If Receiver = "Supplier WholeSale" Then
            sql = "Select Wd.Description,Wd.Stock_Type   ,Sum(Weight) as [Weight]        
                    From Suppliers S, WholeSale_Main W, WholeSale_Details WD
                    where S.ID = w.C_ID and w.Delete_Flag='0'    and WD.WS_ID=W.ID   
                    and W.Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' 
                    and '" & DTP_TO.Text & " 11:59:59 PM'       "
            If T_Client.Text <> "" Then sql = sql & " and( S.Name like @Client or S.Mobile like @Client )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and Wd.Warehouse = @Warehouse "
            ' GROUP BY is added after all optional filters so that they end up in the WHERE
            ' clause.
            sql = sql & " Group by  Description, Stock_Type "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client", "%" & T_Client.Text & "%")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
        Else
            sql = "Select Wd.Description,Wd.Stock_Type   ,Sum(Weight) as [Weight]        
                    From Clients C, WholeSale_Main W, WholeSale_Details WD
                    where C.ID = w.C_ID and w.Delete_Flag='0'    and WD.WS_ID=W.ID   
                    and W.Entry_Date  between '" & DTP_From.Text & " 00:00:00 AM' 
                    and '" & DTP_TO.Text & " 11:59:59 PM'       "
            If T_Client.Text <> "" Then sql = sql & " and( C.Name like @Client or C.Mobile like @Client )"
            If CB_Warehouse.Text <> "" Then sql = sql & " and Wd.Warehouse = @Warehouse "
            sql = sql & " Group by  Description, Stock_Type "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client", "%" & T_Client.Text & "%")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
        End If

    End Sub

    ''' <summary>
    ''' Close button.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'Close
        Me.Close()
    End Sub
End Class
