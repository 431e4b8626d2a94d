' Shows completed setting-order items for a date range, optionally filtered by client name and
' employee, with running totals and per-item detail rows. Load builds the shared connection from
' the first appSettings entry and fills the employee drop-down. Search and the detail click reuse
' that connection and the sql, cmd and adp fields, so both depend on Load having run first. Each
' query is bound to a grid through a fresh DataTable.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Settings_Orders
    Dim sql As String
    ''' <summary>
    ''' Created once in Load and reused by every later query, each of which opens and closes it
    ''' around its own fill.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Reports_Setting_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Only employees whose delete_Flag is '0' are offered, sorted by name.
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_DROP.DataSource = dt
        Try
            ' Copies each name from the first column of DG_DROP into the combo box, stopping
            ' before the grid's last row; any exception ends the copying quietly, keeping the
            ' names added so far.
            Dim row As Integer = 0
            Do
                CB_D_Employee.Items.Add(DG_DROP.Item(0, row).Value.ToString())
                row += 1
            Loop Until row = DG_DROP.Rows.Count - 1
        Catch
        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' An empty employee box drops the Employee condition so every employee matches; an empty
        ' client box still matches every name because the pattern becomes '%%'.
        If CB_D_Employee.Text = "" Then
            sql = "Select O_ID as [Order#],C.Name,o.ID as [Order Item#],Description,Employee,Weight_Before,Weight_After,Weight_CT,Loss,Charge as [Setting_Price],Stone_Price, Total_Price,o.qty_used as [#Stones],Entry_Date_Time as [Date] from Setting_order_items O, Clients C where status='Completed' and C.Name like '%' + @Client + '%' and C.ID=O.C_ID and o.delete_flag='0' and O.Entry_Date_Time >= @From and O.Entry_Date_Time < @To order by o.id asc"
        Else
            sql = "Select O_ID as [Order#],C.Name,o.ID as [Order Item#],Description,Employee,Weight_Before,Weight_After,Weight_CT,Loss,Charge as [Setting_Price],Stone_Price, Total_Price,o.qty_used as [#Stones],Entry_Date_Time as [Date] from Setting_order_items O, Clients C where status='Completed' and C.Name like '%' + @Client + '%' and Employee=@Employee and C.ID=O.C_ID and o.delete_flag='0' and O.Entry_Date_Time >= @From and O.Entry_Date_Time < @To order by o.id asc"
        End If
        cmd = New SqlCommand(sql, con)
        ' Both query variants receive @Employee, but only the second one refers to it.
        cmd.Parameters.AddWithValue("@Client", T_Search_Client.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
        ' The range covers whole days, from the start of From up to, but not including, the
        ' start of the day after To.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Order_Items.DataSource = dt
        DG_Order_Items.Rows(0).Selected = False
        ' Totals restart at "0" on every search so earlier results are not carried over.
        T_Total_Charges.Text = "0"
        T_Total_Loss.Text = "0"
        T_Total_Stones_Count.Text = "0"
        T_Total_Stones_Price.Text = "0"
        Try
            Dim row As Integer = 0
            ' Adding a Double to the box text converts the text to a number first, so "0" followed
            ' by cells 12.5 and 7.5 gives "12.5", then "20". Cells are read by column index and
            ' the loop stops before the grid's last row; an exception, such as a cell that will
            ' not convert, stops the summing and keeps the totals reached so far.
            Do
                T_Total_Stones_Price.Text = T_Total_Stones_Price.Text + CDbl(DG_Order_Items.Item(11, row).Value.ToString())
                T_Total_Charges.Text = T_Total_Charges.Text + CDbl(DG_Order_Items.Item(10, row).Value.ToString())
                T_Total_Loss.Text = T_Total_Loss.Text + CDbl(DG_Order_Items.Item(9, row).Value.ToString())
                T_Total_Stones_Count.Text = T_Total_Stones_Count.Text + CDbl(DG_Order_Items.Item(13, row).Value.ToString())
                row += 1
            Loop Until row = DG_Order_Items.Rows.Count - 1
        Catch
        End Try
        ' Only the charge and loss totals get the Standard format; the two stone totals keep their
        ' plain summed text.
        T_Total_Charges.Text = Format(T_Total_Charges.Text, "Standard")
        T_Total_Loss.Text = Format(T_Total_Loss.Text, "Standard")
    End Sub
    Private Sub DG_Order_Items_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Order_Items.CellContentClick
        ' Clicking in the grid's last row loads nothing; any other row loads its detail lines.
        If Not (DG_Order_Items.SelectedRows.Item(0).Index = DG_Order_Items.RowCount - 1) Then
            sql = "select ID,Shape,Size,Type,Qty,Weight_Ct,Total_Weight_G,Price From  Setting_Order_Item_Details  where OI_ID=@OI_ID and delete_Flag='0' order by id asc"
            cmd = New SqlCommand(sql, con)
            ' The key is the text in column 3 of the first selected row.
            cmd.Parameters.AddWithValue("@OI_ID", DG_Order_Items.Item(3, DG_Order_Items.SelectedRows.Item(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable()
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG_Order_Item_Details.DataSource = dt
            ' Column 0 holds the detail ID, which is fetched but hidden.
            DG_Order_Item_Details.Columns(0).Visible = False
            DG_Order_Item_Details.Rows(0).Selected = False
        End If
    End Sub
End Class
