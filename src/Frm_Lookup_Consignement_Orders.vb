' Lets the user pick an open consignment order for the current operation day, order ID and shift,
' or start a new one, and hands the chosen order to Frm_Operations_Consignment_Order. On load it
' repairs open zero-total orders and soft-deletes the ones that still have no client, then fills
' the grid and the counter list. All queries share one SqlConnection that is opened and closed
' around each command. Every way of closing the form refreshes Frm_Main's order counter.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Lookup_Consignement_Orders

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public receiver As String
    ''' <summary>
    ''' These four values are copied from Frm_Main on each load and are used as query parameters.
    ''' </summary>
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Shift_ID As String
    Public Counter As String

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)

        Me.Close()

    End Sub

    Private Sub Frm_Lookup_Consignement_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The first entry in appSettings is taken as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter

        ' Only the "Admin" profile sees the P_Admin panel; every other profile value hides it.
        If Frm_Main.User_Profile <> "Admin" Then
            P_Admin.Visible = False
        Else
            P_Admin.Visible = True
        End If
        'Prevention
        sql = "
Update Consignment_Main 
Set C_ID = (Select top 1 C_ID from Consignment_Details where Consignment_Details.Entry_Date=Consignment_Main.O_Date and Consignment_Details.O_ID=Consignment_Main.O_ID and Consignment_Details.Delete_Flag='0'
			and Consignment_Details.Operation_Day=Consignment_Main.Operation_Day 
			and Consignment_Details.Operation_Day_Order_ID=Consignment_Main.Operation_Day_Order_ID and Consignment_Details.Counter=Consignment_Main.Counter
			),Delete_Flag='0'
Where O_Status ='0' and (I_ID is null or I_ID=0)
            and ( total ='0.00' or total='0')
			and 0<(select count(*) from Consignment_Details od where od.Entry_Date=Consignment_Main.O_Date and od.O_ID=Consignment_Main.O_ID and od.Delete_Flag='0'
			and Consignment_Main.Operation_Day=od.Operation_Day and Consignment_Main.Operation_Day_Order_ID=od.Operation_Day_Order_ID 
			and Od.Counter=Consignment_Main.Counter
			)
                "
        ' Re-links open zero-total orders that have no invoice to the client of a live detail line
        ' with the same date, order number, operation day, order ID and counter, and clears their
        ' delete flag.
        ' Orders with no such detail line are left as they are.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt11 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt11)
        con.Close()

        ' This runs after the re-link step, so it only catches open zero-total orders that are
        ' still without a client. Example: an order with total '0.00', C_ID null and delete_flag
        ' null on this counter gets delete_flag '1', today's time and delete_by 'SYSADMIN'.
        sql = "update Consignment_Main  set delete_flag ='1', delete_date=@Delete_Date, 
            delete_by= 'SYSADMIN' 
            where C_ID is null and O_Status ='0' and isnull(delete_flag,'0') <> '1'
            and ( total ='0.00' or total='0') and counter =@Counter"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Delete_Date", Now)
        ' A Nothing counter is sent as an empty string, so only rows whose counter is empty would
        ' match.
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The inner join on Clients drops orders whose C_ID has no client row. Counter is not
        ' filtered here, so orders from other counters are listed and rejected only when clicked.
        sql = " Select O_ID as [Consignment#],OM.O_Date as [Date], C.Name,C.ID,C.Fidelity_Discount,
        C.Account_Balance,Gold_Purchase,C.Email,C.Mobile,Om.Counter,Om.Remarks,C.Country  from Consignment_Main om, Clients C where  C.ID=om.C_ID and  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID and om.delete_Flag='0' and om.O_Status='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()

        DG_Open_Orders.DataSource = dt1
        ' Hidden indices run one above the select list (4 = C.ID, 9 = Mobile, 11 = Remarks, 12 =
        ' Country), so the grid carries one column ahead of the query's columns.
        DG_Open_Orders.Columns(4).Visible = False
        DG_Open_Orders.Columns(5).Visible = False
        DG_Open_Orders.Columns(6).Visible = False
        DG_Open_Orders.Columns(7).Visible = False
        DG_Open_Orders.Columns(8).Visible = False
        DG_Open_Orders.Columns(9).Visible = False
        DG_Open_Orders.Columns(11).Visible = False '#Remarks
        DG_Open_Orders.Columns(12).Visible = False '#Country
        DG_Open_Orders.Rows(0).Selected = False

        sql = " Select Distinct Counter From License"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        CB_COUNTER.Items.Clear()

        ' The current counter is shown as text even if it is not among the License counters added
        ' below.
        CB_COUNTER.Text = Frm_Main.Counter
        Try
            For i As Short = 0 To dt.Rows.Count - 1
                CB_COUNTER.Items.Add(dt.Rows(i).ItemArray(0))
            Next
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Reads the selected row by grid index, still one above the select order (1 = Consignment#, 6
    ''' = Account_Balance, 10 = Counter, 12 = Country), and pushes each value into the order form
    ''' before showing it in "Open Existing" mode.
    ''' </summary>
    Private Sub DG_Open_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Open_Orders.CellContentClick
        Try

            ' Clicks on the grid's last row do nothing.
            If DG_Open_Orders.SelectedRows(0).Index <> DG_Open_Orders.RowCount - 1 Then

                Dim Selected_Order_Counter As String = Frm_Main.Counter


                ' The comparison ignores case, so "c1" and "C1" count as the same counter; an
                ' order from any other counter is refused with a message.
                If DG_Open_Orders.Item(10, DG_Open_Orders.SelectedRows(0).Index).Value.ToString.ToUpper <> Frm_Main.Counter.ToUpper Then
                    LocalizedMsgBox("Need to open the order from " & DG_Open_Orders.Item(10, DG_Open_Orders.SelectedRows(0).Index).Value.ToString)
                    Exit Sub
                End If

                Frm_Operations_Consignment_Order.O_ID = DG_Open_Orders.Item(1, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Entry_date = DG_Open_Orders.Item(2, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.T_Client_Name.Text = DG_Open_Orders.Item(3, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.C_ID = DG_Open_Orders.Item(4, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Client_Discount = DG_Open_Orders.Item(5, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Balance_Before = DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Email = DG_Open_Orders.Item(8, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Mobile = DG_Open_Orders.Item(9, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.T_INVOICE_REMARKS.Text = DG_Open_Orders.Item(11, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Country = DG_Open_Orders.Item(12, DG_Open_Orders.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Consignment_Order.Receiver = "Open Existing"
                ' Values are set before Show so the order form already has them when it opens,
                ' then focus goes to the barcode box.
                Frm_Operations_Consignment_Order.Show()
                Frm_Operations_Consignment_Order.T_S_Barcode.Focus()
                Frm_Operations_Consignment_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString

                Me.Close()

            End If

        Catch ex As Exception
            ' Any failure, such as a null cell value or no selected row, ends up here as a message
            ' and the form stays open.
            LocalizedMsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changes the working counter both here and on Frm_Main; an empty selection leaves both
    ''' unchanged. The grid is not reloaded.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If CB_COUNTER.Text <> "" Then
            Frm_Main.Counter = CB_COUNTER.Text
            Counter = CB_COUNTER.Text
            Exit Sub
        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens the order form in "New Order" mode without passing any order values.
    ''' </summary>
    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click

        Frm_Operations_Consignment_Order.Receiver = "New Order"
        Frm_Operations_Consignment_Order.Show()
        Me.Close()


    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs on every close, including after an order is opened or a new one started, so Frm_Main's
    ''' order count is refreshed each time.
    ''' </summary>
    Private Sub Frm_LookUp_Orders_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Frm_Main.Load_Orders_Counter()

    End Sub

End Class
