' Lists the open, undeleted orders of the current operation day, day-order ID and shift, joined to
' their clients, and lets the user open one in the sales order form or start a new one. The caller
' sets the public fields before showing the form; Load then copies the day, shift and counter from
' Frm_Main, builds the shared connection and, for ordinary sources, tidies zero-total orders
' before filling the grid. When Source is a production source (Repair, Remodel, Custom,
' Manufacturing, Valuation), Load opens the order itself: it reuses the client's open order if one
' is listed, else has the source form start a new one. Otherwise the user filters by name or
' mobile, picks a row, or switches counter. Every close refreshes the main form's order counter.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_LookUp_Orders
    ''' <summary>
    ''' Shared by all handlers and rebuilt before each query, so each handler must set sql, cmd and
    ''' adp before opening con.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created only in Load from the first appSettings entry, so every query in the form depends on
    ''' Load having run.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Source, C_ID, Warehouse, Sales_Source, receiver and Client_ID come from the caller. Load
    ''' overwrites Operation_Day, Operation_Day_Order_ID, Shift_ID and Counter from Frm_Main.
    ''' </summary>
    Public Warehouse, Sales_Source, Client_ID, C_ID, Source, receiver, Operation_Day, Operation_Day_Order_ID, Shift_ID, Counter As String

    ''' <summary>
    ''' Reruns the grid query with a contains-match on name or mobile. Clearing the box runs
    ''' nothing, so the grid keeps the last filtered result.
    ''' </summary>
    Private Sub T_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_Name_Mobile.TextChanged
        If T_Name_Mobile.Text <> "" Then
            sql = " Select O_ID as [Order#],OM.O_Date as [Date], C.Name,C.ID,C.Fidelity_Discount,
        C.Account_Balance,Gold_Purchase,C.Email,C.Mobile,Om.Counter,
                Om.Remarks,C.Country,c.wHOLESALER,Om.Counter,Om.Source  from Order_Main om, Clients C where  C.ID=om.C_ID and  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID and om.delete_Flag='0' and om.O_Status='0' "
            ' A Customer 360 caller with a client ID narrows the list to that one client.
            If receiver = "Customer 360" And Client_ID <> "" Then
                sql = sql & " and C.ID=@Client_ID "

            End If
            If T_Name_Mobile.Text <> "" Then
                ' The search text is wrapped in wildcards, so "055" matches any mobile or name
                ' containing it.
                sql = sql & " and (C.MObile like '%' + @Search + '%' or C.Name like '%' + @Search + '%' ) "
            End If
            cmd = New SqlCommand(sql, con)
            ' Nothing-valued fields are sent as empty strings so AddWithValue never receives a
            ' null.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
            cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
            cmd.Parameters.AddWithValue("@Search", T_Name_Mobile.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)  'fill the datable 
            Finally
                con.Close()
            End Try
            DG_Open_Orders.DataSource = dt
            ' Hides the detail columns. Column 10, which the click handler compares with the
            ' current counter, stays visible.
            DG_Open_Orders.Columns(4).Visible = False
            DG_Open_Orders.Columns(5).Visible = False
            DG_Open_Orders.Columns(6).Visible = False
            DG_Open_Orders.Columns(7).Visible = False
            DG_Open_Orders.Columns(8).Visible = False
            DG_Open_Orders.Columns(9).Visible = False
            DG_Open_Orders.Columns(11).Visible = False
            DG_Open_Orders.Columns(12).Visible = False
            DG_Open_Orders.Columns(13).Visible = False
            DG_Open_Orders.Columns(14).Visible = False
            ' Clears the automatic first-row selection, so a row is selected only when the user
            ' picks it.
            DG_Open_Orders.Rows(0).Selected = False
        End If
    End Sub
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' The order of steps matters: language and layout first, then the connection, then the
    ''' Frm_Main values that the queries below bind as parameters.
    ''' </summary>
    Private Sub Frm_LookUp_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        ' The admin panel with the counter switch is hidden only for users who are neither Admin
        ' nor CEO while Gen_Switch_Counters is "OFF".
        If Frm_Main.User_Profile <> "Admin" And Frm_Main.User_Profile <> "CEO" And Frm_Main.Gen_Switch_Counters = "OFF" Then
            P_Admin.Visible = False
        Else
            P_Admin.Visible = True
        End If
        ' The two cleanup updates run only when the form is not opened from a production source.
        If Source <> "Repair" And Source <> "Remodel" And Source <> "Manufacturing" And Source <> "Custom" And Source <> "Valuation" Then
            ' For open, un-invoiced orders with a zero total that still have live detail rows,
            ' this copies the client of the first matching detail row into C_ID and clears the
            ' delete flag. For example, an order totalling '0.00' with two live detail rows for
            ' client 17 ends up with C_ID 17.
            sql = "
Update Order_Main 
Set C_ID = (Select top 1 C_ID from Order_Details where Order_Details.Entry_Date=Order_Main.O_Date and order_Details.Delete_Flag='0'
			and order_Details.Operation_Day=order_Main.Operation_Day 
			and order_Details.Operation_Day_Order_ID=Order_Main.Operation_Day_Order_ID and Order_Details.Counter=Order_main.Counter
			),Delete_Flag='0'
Where O_Status ='0' and (I_ID is null or I_ID=0)
            and ( total ='0.00' or total='0')
			and 0<(select count(*) from order_Details od where od.Entry_Date=Order_Main.O_Date and od.Delete_Flag='0'
			and Order_Main.Operation_Day=od.Operation_Day and Order_Main.Operation_Day_Order_ID=od.Operation_Day_Order_ID 
			and Od.Counter=Order_main.Counter
			)
                "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dtCKC As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtCKC)  'fill the datable 
            con.Close()


            ' This runs after the repair above, so it soft-deletes only zero-total open orders on
            ' this counter that still have no client and no live detail rows. Each one is stamped
            ' with the current time and SYSADMIN.
            sql = "update Order_Main  set delete_flag ='1', delete_date=@Delete_Date, 
            delete_by= 'SYSADMIN' 
            where C_ID is null and O_Status ='0' and (I_ID is null or I_ID=0)  and delete_Flag='0'
            and ( total ='0.00' or total='0') and counter =@Counter  
            and 0 = (select count(*) from order_Details od where od.Entry_Date=Order_Main.O_Date and od.Delete_Flag='0'
			and Order_Main.Operation_Day=od.Operation_Day and Order_Main.Operation_Day_Order_ID=od.Operation_Day_Order_ID )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            cmd.Parameters.AddWithValue("@Delete_Date", Now)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' Same query as the search handler. A text typed before Load is honoured here.
        sql = " Select O_ID as [Order#],OM.O_Date as [Date], C.Name,C.ID,C.Fidelity_Discount,
        C.Account_Balance,Gold_Purchase,C.Email,C.Mobile,Om.Counter,
                Om.Remarks,C.Country,c.wHOLESALER,Om.Counter,Om.Source  from Order_Main om, Clients C where  C.ID=om.C_ID and  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID and om.delete_Flag='0' and om.O_Status='0' "
        If receiver = "Customer 360" And Client_ID <> "" Then
            sql = sql & " and C.ID=@Client_ID "

        End If
        If T_Name_Mobile.Text <> "" Then
            sql = sql & " and (C.MObile like '%' + @Search + '%' or C.Name like '%' + @Search + '%' ) "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
        cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
        cmd.Parameters.AddWithValue("@Search", T_Name_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)  'fill the datable 
        con.Close()
        DG_Open_Orders.DataSource = dt
        DG_Open_Orders.Columns(4).Visible = False
        DG_Open_Orders.Columns(5).Visible = False
        DG_Open_Orders.Columns(6).Visible = False
        DG_Open_Orders.Columns(7).Visible = False
        DG_Open_Orders.Columns(8).Visible = False
        DG_Open_Orders.Columns(9).Visible = False
        DG_Open_Orders.Columns(11).Visible = False
        DG_Open_Orders.Columns(12).Visible = False
        DG_Open_Orders.Columns(13).Visible = False
        DG_Open_Orders.Columns(14).Visible = False
        DG_Open_Orders.Rows(0).Selected = False
        ' For production sources the form opens the order itself and closes, so the user never
        ' picks a row.
        If Source = "Repair" Or Source = "Remodel" Or Source = "Manufacturing" Or Source = "Custom" Or Source = "Valuation" Then
            Dim i As Integer = 0



            ' Looks for the first listed order whose client column (4) equals C_ID. The loop stops
            ' before the last grid row, which the click handler also never treats as an order.
            If dt.Rows.Count > 0 Then

                Do

                    If DG_Open_Orders.Item(4, i).Value.ToString = C_ID Then
                        ' Adopts the order's own counter from column 14 through the switch
                        ' handler, so Frm_Main.Counter matches the order being opened.
                        CB_COUNTER.Text = DG_Open_Orders.Item(14, i).Value.ToString()
                        B_Switch_Counter_Click(Nothing, Nothing)
                        Frm_Operations_Sales_Order.O_ID = DG_Open_Orders.Item(1, i).Value.ToString()
                        Frm_Operations_Sales_Order.Entry_date = DG_Open_Orders.Item(2, i).Value.ToString()
                        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Open_Orders.Item(3, i).Value.ToString()
                        Frm_Operations_Sales_Order.C_ID = DG_Open_Orders.Item(4, i).Value.ToString()
                        Frm_Operations_Sales_Order.Client_Discount = DG_Open_Orders.Item(5, i).Value.ToString()
                        Frm_Operations_Sales_Order.Balance_Before = DG_Open_Orders.Item(6, i).Value.ToString()
                        Frm_Operations_Sales_Order.Email = DG_Open_Orders.Item(8, i).Value.ToString()
                        Frm_Operations_Sales_Order.Mobile = DG_Open_Orders.Item(9, i).Value.ToString()
                        ' Here the sales source comes from the caller's Sales_Source, not from the
                        ' row.
                        Frm_Operations_Sales_Order.CB_Source.Text = Sales_Source
                        Frm_Operations_Sales_Order.T_INVOICE_REMARKS.Text = DG_Open_Orders.Item(11, i).Value.ToString()
                        Frm_Operations_Sales_Order.Country = DG_Open_Orders.Item(12, i).Value.ToString()
                        If DG_Open_Orders.Item(13, i).Value.ToString().Trim() = "1" Then
                            Frm_Operations_Sales_Order.Wholesaler = "1"
                        Else
                            Frm_Operations_Sales_Order.Wholesaler = "0"
                        End If
                        Frm_Operations_Sales_Order.Receiver = "Open Existing"

                        Frm_Operations_Sales_Order.Show()
                        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Open_Orders.Item(6, i).Value.ToString()
                        Frm_Operations_Sales_Order.CB_Warehouse.Text = Warehouse
                        Frm_Operations_Sales_Order.Warehouse = Warehouse
                        ' Only after the sales order form is shown and filled is the source form
                        ' told to push its data into it.
                        If Source = "Repair" Then
                            Frm_Operations_Repair_Order.Send_Repair_To_Sales()
                        ElseIf Source = "Remodel" Or Source = "Custom" Then
                            Frm_Operations_Remodel.Send_Remodel_To_Sales()
                        ElseIf Source = "Valuation" Then
                            Frm_Operations_Appraisal.Send_Appraisal_To_Sales()
                        ElseIf Source = "Manufacturing" Then
                            Frm_Operations_Orders.Send_Remodel_To_Sales()
                        End If

                        Me.Close()
                        ' Exit Sub skips the new-order path below and the counter list.
                        Exit Sub
                    End If
                    i = i + 1
                Loop Until i = DG_Open_Orders.Rows.Count - 1
            End If
            ' Reached when no listed order belongs to C_ID. The source form opens a fresh sales
            ' order and then sends its data to it.
            If Source = "Repair" Then
                Frm_Operations_Repair_Order.Open_New_Sales_Order()

                Frm_Operations_Repair_Order.Send_Repair_To_Sales()

                Me.Close()
            ElseIf Source = "Remodel" Or Source = "Custom" Then
                Frm_Operations_Remodel.Open_New_Sales_Order()

                Frm_Operations_Remodel.Send_Remodel_To_Sales()

                Me.Close()

            ElseIf Source = "Manufacturing" Then
                Frm_Operations_Orders.Open_New_Sales_Order()

                Frm_Operations_Orders.Send_Remodel_To_Sales()

                Me.Close()
            ElseIf Source = "Valuation" Then
                Frm_Operations_Appraisal.Open_New_Sales_Order()

                Frm_Operations_Appraisal.Send_Appraisal_To_Sales()

                Me.Close()
            End If
        End If

        ' Fills the counter choices from the distinct counters in License. The box text starts at
        ' Frm_Main's current counter.
        sql = " Select Distinct Counter From License"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)  'fill the datable 
        con.Close()
        CB_COUNTER.Items.Clear()
        CB_COUNTER.Text = Frm_Main.Counter
        Try
            Dim Counter_Index As Int16 = 0
            ' The body runs before the test. With an empty result Rows(0) throws, the empty Catch
            ' swallows it, and the list stays empty.
            Do
                CB_COUNTER.Items.Add(dt1.Rows(Counter_Index).ItemArray(0))
                Counter_Index = Counter_Index + 1
            Loop Until Counter_Index = dt1.Rows.Count
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands the selected order to the sales order form and closes. Any error, such as having no
    ''' selected row, is swallowed and the form stays open.
    ''' </summary>
    Private Sub DG_Open_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Open_Orders.CellContentClick
        Try
            ' The last grid row is skipped, matching the scan in Load.
            If DG_Open_Orders.SelectedRows(0).Index <> DG_Open_Orders.RowCount - 1 Then
                ' The case-insensitive comparison means a "main" order opens from counter "MAIN".
                ' An order from another counter is refused with a message naming that counter,
                ' until the user switches to it.
                If DG_Open_Orders.Item(10, DG_Open_Orders.SelectedRows(0).Index).Value.ToString().ToUpper() <> Frm_Main.Counter.ToUpper() Then
                    Cls_Other_Functions.LocalizedMsgBox("Need to open the order from " & DG_Open_Orders.Item(10, DG_Open_Orders.SelectedRows(0).Index).Value.ToString())
                    Exit Sub
                End If
                ' Only one sales order form may be open, because the values below go onto the
                ' shared default instance.
                If Application.OpenForms.OfType(Of Frm_Operations_Sales_Order)().Any() Then
                    Cls_Other_Functions.LocalizedMsgBox("Please Close the Sales Order first", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                Frm_Operations_Sales_Order.O_ID = DG_Open_Orders.Item(1, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.Entry_date = DG_Open_Orders.Item(2, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Open_Orders.Item(3, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.C_ID = DG_Open_Orders.Item(4, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.Client_Discount = DG_Open_Orders.Item(5, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.Balance_Before = DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.Email = DG_Open_Orders.Item(8, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.Mobile = DG_Open_Orders.Item(9, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.T_INVOICE_REMARKS.Text = DG_Open_Orders.Item(11, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Sales_Order.Country = DG_Open_Orders.Item(12, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                ' Source is read by column name rather than by index.
                Frm_Operations_Sales_Order.CB_Source.Text = DG_Open_Orders("Source", DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                If DG_Open_Orders.Item(13, DG_Open_Orders.SelectedRows(0).Index).Value.ToString().Trim() = "1" Then
                    Frm_Operations_Sales_Order.Wholesaler = "1"
                    ' Wholesale clients get split charges ticked. All other clients get it
                    ' cleared, so nothing carries over from a previous order.
                    Frm_Operations_Sales_Order.CB_Split_Charges.Checked = True
                Else
                    Frm_Operations_Sales_Order.Wholesaler = "0"
                    Frm_Operations_Sales_Order.CB_Split_Charges.Checked = False
                End If
                ' Comparing the balance text with 0 converts it to a number, so "0.00" counts as
                ' zero. With the setting "0", a balance such as "125.5" hides the cash and Visa
                ' payment controls. The AndAlso keeps an empty balance from being converted.
                If Frm_Main.Cash_Payment_Non_Zero_Balance = "0" And DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString() <> "" AndAlso DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString() <> 0 Then
                    Frm_Operations_Sales_Order.B_Visa.Visible = False
                    Frm_Operations_Sales_Order.B_Cash.Visible = False
                    Frm_Operations_Sales_Order.P_VISA.Visible = False
                Else
                    Frm_Operations_Sales_Order.B_Visa.Visible = True
                    Frm_Operations_Sales_Order.B_Cash.Visible = True
                    Frm_Operations_Sales_Order.P_VISA.Visible = True
                End If

                ' Receiver tells the sales order form that it is reopening an existing order.
                Frm_Operations_Sales_Order.Receiver = "Open Existing"
                Frm_Operations_Sales_Order.Show()
                Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString()
                ' Same numeric test as above: a non-zero balance shows in red, while an empty or
                ' zero balance shows in black.
                If DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString() <> "" AndAlso DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index).Value.ToString() <> 0 Then
                    Frm_Operations_Sales_Order.L_Balance.ForeColor = Color.Red
                Else
                    Frm_Operations_Sales_Order.L_Balance.ForeColor = Color.Black
                End If
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Load also calls this with Nothing arguments. An empty combo text leaves both counters
    ''' unchanged.
    ''' </summary>
    Private Sub B_Switch_Counter_Click(sender As Object, e As EventArgs) Handles B_Switch_Counter.Click

        If CB_COUNTER.Text <> "" Then
            ' Changing Frm_Main.Counter globally is what lets the click handler open orders from
            ' the chosen counter, even though the grid is not reloaded.
            Frm_Main.Counter = CB_COUNTER.Text
            Counter = CB_COUNTER.Text
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts a blank order instead of an existing one. The form closes right after showing it.
    ''' </summary>
    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Frm_Operations_Sales_Order.Receiver = "New Order"

        Frm_Operations_Sales_Order.Show()
        Me.Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs on every close, including the ones Load triggers for production sources, so the
    ''' main form's order count is always refreshed.
    ''' </summary>
    Private Sub Frm_LookUp_Orders_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Frm_Main.Load_Orders_Counter()
    End Sub
End Class
