' Lists the open quotation orders for the current operation day, order ID and shift, and hands the
' chosen one to Frm_Operations_Quotation_Order. On load it copies the session values from
' Frm_Main, soft-deletes empty quotations for the current counter, then fills the order grid and
' the counter list. Clicking a row copies its cell values into the order form, marks it "Open
' Existing" and shows it, while B_New opens the same form as "New Order". Closing this form
' refreshes Frm_Main's order counter.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Lookup_Quotation_Orders
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public receiver As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Shift_ID As String
    Public Counter As String
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Frm_Lookup_Quotation_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' Initialize Connection
        con = New SqlConnection
        ' The first appSettings entry is taken as the connection string, so the order of entries
        ' in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' These session values feed the queries below, and If(x, "") sends an empty string in
        ' place of Nothing.
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        If Not (Frm_Main.User_Profile = "Admin") Then
            P_Admin.Visible = False
        Else
            P_Admin.Visible = True
        End If
        ' Delete Empty Orders
        sql = "update Quotation_Main  set delete_flag ='1', delete_date=@Delete_Date, 
            delete_by= '" & "SYSADMIN" & "' 
            where C_ID is null and O_Status ='0' and isnull(delete_flag,'0') <> '1'
            and ( total ='0.00' or total='0') and counter =@Counter"
        ' This only marks rows with no client, status 0 and a zero total stored as either '0' or
        ' '0.00', and only for this counter, so other counters' empty drafts stay untouched.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        cmd.Parameters.AddWithValue("@Delete_Date", Now)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Load Not Completed Orders Only
        sql = " Select O_ID as [Quotation#],OM.O_Date as [Date], C.Name,C.ID,C.Fidelity_Discount,
        C.Account_Balance,Gold_Purchase,C.Email,C.Mobile,Om.Counter,Om.Remarks,C.Country  from Quotation_Main om, Clients C where  C.ID=om.C_ID and  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID and om.delete_Flag='0' and om.O_Status='0' "
        ' The join to Clients leaves out orders without a client, and there is no counter filter,
        ' so orders from every counter are listed and the counter is checked on click instead.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt_orders As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_orders)
        con.Close()
        DG_Open_Orders.DataSource = dt_orders
        ' Grid indexes are one higher than the select's column positions, for example Quotation#
        ' is at 1, Counter at 10 and Country at 12. Only Quotation#, Date, Name and Counter stay
        ' visible.
        DG_Open_Orders.Columns(4).Visible = False
        DG_Open_Orders.Columns(5).Visible = False
        DG_Open_Orders.Columns(6).Visible = False
        DG_Open_Orders.Columns(7).Visible = False
        DG_Open_Orders.Columns(8).Visible = False
        DG_Open_Orders.Columns(9).Visible = False
        DG_Open_Orders.Columns(11).Visible = False
        DG_Open_Orders.Columns(12).Visible = False
        ' This clears the default selection of the first row.
        DG_Open_Orders.Rows(0).Selected = False
        '' Load Available counters
        sql = " Select Distinct Counter From License"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_counters As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_counters)
        con.Close()
        CB_COUNTER.Items.Clear()
        ' The current counter is shown as text even though the item list is rebuilt below.
        CB_COUNTER.Text = Frm_Main.Counter
        Try
            ' Do...Loop Until runs its body before testing, so with no License rows Rows(0)
            ' throws, the empty Catch absorbs it, and the list stays empty.
            Dim i As Int16 = 0
            Do
                CB_COUNTER.Items.Add(dt_counters.Rows(i).ItemArray(0))
                i = i + 1
            Loop Until i = dt_counters.Rows.Count
        Catch
        End Try
    End Sub
    Private Sub DG_Open_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Open_Orders.CellContentClick
        Try
            ' Clicks on the grid's last row are ignored. If no row is selected, SelectedRows(0)
            ' throws and the message box below shows the error.
            If Not (DG_Open_Orders.SelectedRows(0).Index = DG_Open_Orders.RowCount - 1) Then
                Dim Current_Counter As String = Frm_Main.Counter
                ' The comparison is case-insensitive. An order from another counter is refused,
                ' and the message names that order's counter.
                If DG_Open_Orders.Item(10, DG_Open_Orders.SelectedRows(0).Index).Value.ToString.ToUpper <> Frm_Main.Counter.ToUpper Then
                    Cls_Other_Functions.LocalizedMsgBox("Need to open the order from " & DG_Open_Orders.Item(10, DG_Open_Orders.SelectedRows(0).Index).Value.ToString)
                    Exit Sub
                End If
                ' All fields are set before Show so the order form can use them when it opens.
                Frm_Operations_Quotation_Order.O_ID = DG_Open_Orders.Item(1, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Entry_date = DG_Open_Orders.Item(2, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.T_Client_Name.Text = DG_Open_Orders.Item(3, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.C_ID = DG_Open_Orders.Item(4, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Client_Discount = DG_Open_Orders.Item(5, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Balance_Before = DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Email = DG_Open_Orders.Item(8, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Mobile = DG_Open_Orders.Item(9, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.T_INVOICE_REMARKS.Text = DG_Open_Orders.Item(11, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Quotation_Order.Country = DG_Open_Orders.Item(12, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                ' to know if new order or open existing one
                Frm_Operations_Quotation_Order.Receiver = "Open Existing"
                Frm_Operations_Quotation_Order.Show()
                Frm_Operations_Quotation_Order.T_S_Barcode.Focus()
                ' The balance label is built from the Account_Balance column, so it shows the
                ' client's balance as loaded here.
                Frm_Operations_Quotation_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Me.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Empty text keeps the current counter. Frm_Main.Counter changes at once, so later row
        ' clicks compare against the new counter without reloading the grid.
        If Not (CB_COUNTER.Text = "") Then
            Frm_Main.Counter = CB_COUNTER.Text
            Counter = CB_COUNTER.Text
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        ' The Receiver value tells the order form to start a blank quotation instead of loading
        ' one.
        Frm_Operations_Quotation_Order.Receiver = "New Order"
        Frm_Operations_Quotation_Order.Show()
        Me.Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub Frm_LookUp_Orders_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs on every close, including after a row click or B_New, so Frm_Main's order
        ' count reflects the deletions done on load.
        Frm_Main.Load_Orders_Counter()
    End Sub
End Class
