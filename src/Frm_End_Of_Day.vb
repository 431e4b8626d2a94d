' Closes the current operation day and reports on it. On load, the form soft-deletes empty orders
' that have no client and fills the DG grid with the first and last date and reference number of
' each kind of document for the day. The end-day button checks that no sales or consignment orders
' are open. It then runs the shift and day closing, the cashier-to-safe transfer
' (Move_Funds_To_Safe) and the DG summary inserts on one open connection inside one transaction
' held in Day_Tran. After that it shows the reports that are enabled and calls
' Send_End_Day_Report, which builds SMS_BODY from many totals queries and sends it by SMS and
' email. DG_Temp is a scratch grid that each query overwrites before its cells are read by index.
Imports System.Data.SqlClient
Public Class Frm_End_Of_Day
    Dim sql As String
    Dim con, con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Day_Tran As SqlTransaction
    Public SMS_BODY As String
    Public Email_Body As String
    Public Mobile, Email As String
    Dim Revenue_Polish As String
    Dim Revenue_Gold_Purchase As String
    Dim Revenue_P As String
    Dim Revenue_SO As String
    Dim Revenue_SO_Gold As String
    Dim Revenue_R As String
    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Public Sub Move_Funds_To_Safe()

        Dim Time_Entry As String
        Time_Entry = Now

        '******************* Getting Current Funds
        Dim Safe_USD, Safe_Gold_18K, Safe_Cheques, Cashier_USD, Cashier_Cheques As String
        Dim Safe_Gold_21K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_22K, Safe_Gold_995, Safe_Secondary As String

        ' Rows come newest first, so row 0 read below is the latest funds snapshot. The column
        ' order here fixes the grid indexes used next: 0 is Safe_Usd, 1 is Cashier_Usd, 2 is
        ' Safe_Cheques, 3 is Cashier_Cheques, and 4 to 10 are the gold and secondary columns.
        sql = "Select top 5  Safe_Usd,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K
            ,Safe_Gold_22K,Safe_Gold_995,Safe_Secondary from funds order by id desc"
        cmd = New SqlCommand(sql, con)
        ' This method uses con and Day_Tran as they stand and never opens, commits or closes them.
        ' The caller must have opened con and begun Day_Tran first, or the command fails.
        cmd.Transaction = Day_Tran
        adp = New SqlDataAdapter(cmd)
        Dim dtb_Temp As DataTable = New DataTable
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtb_Temp)
        DG_Temp.DataSource = dtb_Temp
        ' Each value comes back as text. CDbl later turns the money and cheque values into
        ' numbers, so a NULL, which becomes an empty string here, makes that conversion throw and
        ' the caller's transaction roll back.
        Safe_USD = DG_Temp.Item(0, 0).Value.ToString
        Cashier_USD = DG_Temp.Item(1, 0).Value.ToString
        Safe_Cheques = DG_Temp.Item(2, 0).Value.ToString
        Cashier_Cheques = DG_Temp.Item(3, 0).Value.ToString
        Safe_Gold_18K = DG_Temp.Item(4, 0).Value.ToString
        Safe_Gold_21K = DG_Temp.Item(5, 0).Value.ToString
        Safe_Gold_14K = DG_Temp.Item(6, 0).Value.ToString
        Safe_Gold_24K = DG_Temp.Item(7, 0).Value.ToString
        Safe_Gold_22K = DG_Temp.Item(8, 0).Value.ToString
        Safe_Gold_995 = DG_Temp.Item(9, 0).Value.ToString
        Safe_Secondary = DG_Temp.Item(10, 0).Value.ToString

        ' Each transfer is written as a pair: a Priority 1 row that credits the whole cashier
        ' balance out of 'Cashier', then a Priority 2 row that debits the same amount into 'Safe'.
        ' All four rows share Time_Entry, so they carry the same timestamp.
        sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,'SYSTEM',@Entry_Date,'0',@Credit,@Balance_Before,'0','Cashier','Transfer Cashier to Safe',N'MONEY','End OF Day','1')"
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Time_Entry
        cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = Cashier_USD
        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Cashier_USD
        cmd.ExecuteNonQuery()
        sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,'SYSTEM',@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Transfer Cashier to Safe',N'MONEY','End OF Day','2')"
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Time_Entry
        cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = Cashier_USD
        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_USD
        ' The safe's balance after is the old safe balance plus the whole cashier balance. For
        ' example, Safe_USD "1000" and Cashier_USD "250" give "1250".
        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = CStr(CDbl(Safe_USD) + CDbl(Cashier_USD))
        cmd.ExecuteNonQuery()
        ' This is the same pair as above for cheques: the cashier cheque total leaves the cashier,
        ' and the next insert adds it to Safe_Cheques.
        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,'SYSTEM',@Entry_Date,'0',@Credit,@Balance_Before,'0','Cashier','Transfer Cashier to Safe',N'CHEQUES','End OF Day','1')"
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Time_Entry
        cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = Cashier_Cheques
        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Cashier_Cheques
        cmd.ExecuteNonQuery()
        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,'SYSTEM',@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Transfer Cashier to Safe',N'CHEQUES','End OF Day','2')"
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Time_Entry
        cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = Cashier_Cheques
        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Cheques
        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = CStr(CDbl(Safe_Cheques) + CDbl(Cashier_Cheques))
        cmd.ExecuteNonQuery()

        ' A new funds row is appended, not updated, so it becomes the latest snapshot that the
        ' select above reads next time. Cashier_Usd and Cashier_Cheques are set to '0'. The safe
        ' money and cheques get the summed values, and every gold and secondary column is carried
        ' over unchanged.
        sql = "Insert into funds(Safe_Secondary,Safe_Usd,  Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Secondary,@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,'0',@Safe_Cheques,'0',@Last_Modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = Safe_Secondary
        ' This must match the Balance_After written to Fund_Statement above, so the statement and
        ' the funds snapshot agree.
        cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = CStr(CDbl(Safe_USD) + CDbl(Cashier_USD))
        cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = Safe_Gold_18K
        cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = Safe_Gold_21K
        cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = Safe_Gold_14K
        cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = Safe_Gold_24K
        cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = Safe_Gold_22K
        cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = Safe_Gold_995
        cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = CStr(CDbl(Safe_Cheques) + CDbl(Cashier_Cheques))
        cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = Time_Entry
        cmd.ExecuteNonQuery()

    End Sub
    Private Sub Frm_End_Of_Day_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover text are applied before the fields are filled, so the texts
        ' set below are not overwritten by the translation pass.
        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        ' These text boxes hold the day and order id that the end-day button later uses to close
        ' the Operation_Day row.
        T_Entry_D.Text = Frm_Main.Operation_Day
        T_Operation_Day_Order_ID.Text = Frm_Main.Operation_Day_Order_ID
        ' The connection string is the first entry in appSettings. The same con object is reused
        ' by every method in this form, which opens and closes it around each use.
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Orders with no client, status '0' and a zero total are marked deleted by 'SYSADMIN'.
        ' Because the summary query below filters on Delete_Flag='0', these empty orders are left
        ' out of the day's date and reference ranges.
        sql = "update Order_Main  set delete_flag ='1', delete_date=@Delete_Date,
        delete_by= 'SYSADMIN' where C_ID is null and O_Status ='0' and ( total ='0.00' or total='0') 
            "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Each Union All branch gives one row: a type label, the first and last entry date, and
        ' the first and last reference number for the current operation day and order id. An
        ' aggregate with no matching rows still returns one row with NULLs, so the grid always has
        ' one row per branch. The Production Transaction branch filters by operation day only.
        sql = " Select 'Sales' as [Type],Min(O_Date) as [Min Date],Max(O_Date) as [Max Date],Min(I_ID) as [Min Ref#],Max(I_ID) as [Max Ref#]
                From Order_Main where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID and Delete_Flag='0' 
                  Union All Select 'Returns',Min(Entry_Date),Max(Entry_Date),Min(Return_Number) ,Max(Return_Number) 
                From Order_Return where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID
                        Union All Select 'Client RV',Min(Entry_Date),Max(Entry_Date),Min(Receipt_Number) ,Max(Receipt_Number) 
                From Client_Payment_Details where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID and Delete_Flag='0' and Cancel_Flag is null
        Union All Select 'Client PV',Min(Entry_Date),Max(Entry_Date),Min(Receipt_Number) ,Max(Receipt_Number) 
                From Client_PV_Details where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID and Delete_Flag='0' and Cancel_Flag is null
        Union All Select 'Supplier PV',Min(Entry_Date),Max(Entry_Date),Min(Receipt_Number) ,Max(Receipt_Number) 
                From Supplier_Payment_Details where operation_day =@Operation_Day
                        and operation_day_order_id =@Order_ID and Delete_Flag='0' and Cancel_Flag is null
 Union All Select 'Expenses',Min(Entry_Date),Max(Entry_Date),Min(E_ID) ,Max(E_ID) 
                From Expenses where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID and Delete_Flag='0' 
 Union All Select 'Gold Purchase From Clients',Min(Entry_Date),Max(Entry_Date),Min(ID) ,Max(ID) 
                From  Gold_Purchase where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID and Delete_Flag='0' 
 Union All Select 'Production Orders',Min(Entry_Date),Max(Entry_Date),Min(ID) ,Max(ID) 
                From  Production_Order where operation_day =@Operation_Day
                      and operation_day_order_id =@Order_ID and Delete_Flag='0' 
Union All Select 'Production Transaction',Min(Entry_Date),Max(Entry_Date),Min(ID) ,Max(ID) 
                From  Production_Transactions where operation_day =@Operation_Day
                       and Delete_Flag='0' 

        
        "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
        adp = New SqlDataAdapter(cmd)
        Dim dtb_Temp As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtb_Temp)
        con.Close()
        ' DG keeps these rows for the end-day button, which copies columns 0 to 4 of each row into
        ' End_Day_Summary_Status.
        DG.DataSource = dtb_Temp
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_END_DAY.Click

        ' The end-day steps run only when the main form reports zero open sales orders and zero
        ' open consignment orders. Otherwise the user is told and nothing is changed.
        If Frm_Main.Orders_Open <> "0" Then
            LocalizedMsgBox("All Sales orders must be closed before ending the day", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If Frm_Main.Consignment_Open <> "0" Then
            LocalizedMsgBox("All Consignment orders must be closed before ending the day", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        ' The button is hidden before any database work so it cannot start a second run. No path
        ' in this method shows it again, even when the transaction fails.
        B_END_DAY.Visible = False

        ' The connection stays open for the whole transaction. Move_Funds_To_Safe and the summary
        ' inserts rely on this, and each command is enlisted through cmd.Transaction.
        con.Open()
        Day_Tran = con.BeginTransaction()
        Try
        '**********************   Operation Day Closing
        sql = " update Operation_shift Set status='1' where Operation_Day =@Operation_Day and order_id=@Order_ID and shift_id =@Shift_Id  "
        ' Order of steps: close the shift, close the day, move funds, save the summary rows, then
        ' send reports. The steps up to the summary rows share one open connection and one
        ' transaction, so a failure partway leaves none of them committed.
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
        cmd.Parameters.Add("@Shift_Id", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
        cmd.ExecuteNonQuery()
        ' The day row is closed with the values shown in the form's text boxes, upper-cased, while
        ' the shift update above takes them straight from Frm_Main.
        sql = " update Operation_Day set status='1' where Operation_Day =@Operation_Day and order_id=@Order_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Transaction = Day_Tran
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = T_Entry_D.Text.ToString.ToUpper
        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = T_Operation_Day_Order_ID.Text.ToString.ToUpper
        cmd.ExecuteNonQuery()

        '**********************   Transfer Cashier to safe
        Move_Funds_To_Safe()

        Dim I As Integer = 0
        Do
            sql = "  Insert into End_Day_Summary_Status (Operation_Day, Type, Min_Date, Max_Date, Min_Ref, Max_Ref)
                        Values (@Operation_Day, @Type, @Min_Date, @Max_Date, @Min_Ref, @Max_Ref)
                "
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = Day_Tran
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            ' Each cell is read with .Value.ToString, so a NULL date or reference from the load
            ' query is stored as an empty string.
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = DG.Item(0, I).Value.ToString
            cmd.Parameters.Add("@Min_Date", SqlDbType.NVarChar).Value = DG.Item(1, I).Value.ToString
            cmd.Parameters.Add("@Max_Date", SqlDbType.NVarChar).Value = DG.Item(2, I).Value.ToString
            cmd.Parameters.Add("@Min_Ref", SqlDbType.NVarChar).Value = DG.Item(3, I).Value.ToString
            cmd.Parameters.Add("@Max_Ref", SqlDbType.NVarChar).Value = DG.Item(4, I).Value.ToString
            cmd.ExecuteNonQuery()

            I = I + 1
        Loop Until I = DG.Rows.Count - 1
            ' The commit runs only after the shift and day updates, the funds transfer and every
            ' summary row have succeeded.
            Day_Tran.Commit()
        Catch
            ' Any failure undoes all of the closing steps. Throw then passes the same exception
            ' on, so the reports and the main-form reset below never run for a failed close.
            Day_Tran.Rollback()
            Throw
        Finally
            ' Day_Tran is cleared and the connection closed on both paths. Send_End_Day_Report
            ' opens con itself, so con must be closed by the time it runs.
            Day_Tran = Nothing
            con.Close()
        End Try


        ' Each report is switched on by its own "1" setting on the main form. They run only after
        ' the commit, so they read the closed day's data.
        If Frm_Main.End_Day_Sales_Report = "1" Then
            Frm_Reports_Sales.Receiver = "Email Report"
            Frm_Reports_Sales.Show()
        End If

        If Frm_Main.End_Day_Dashboard = "1" Then
            Frm_Dashboard.Receiver = "End Of Day"
            Frm_Dashboard.Show()
        End If

        If Frm_Main.End_Day_Summary = "1" Then
            Send_End_Day_Report()
        End If

        If Frm_Main.End_Day_Dates_References = "1" Then
            Frm_Print_Daily_Summary.Show()

        End If
        ' After the message, the main form goes back to the "Start Day" state, and its operation
        ' buttons are disabled until a new day is started.
        LocalizedMsgBox("End Of DAY Successfully Done!", MsgBoxStyle.Exclamation, "")
        Frm_Main.MI_Start_Day.Text = "Start Day"
        Frm_Main.DAY_FLAG = 0
        Frm_Main.FLAG = 0
        Frm_Main.MI_Operations.Enabled = False
        Frm_Main.B_Production_Orders.Enabled = False
        Frm_Main.B_Sales_New.Enabled = False
        Frm_Main.B_Repair_Orders.Enabled = False
        Frm_Main.B_Sales_Orders.Enabled = False
        Frm_Main.B_Gold_Purchase.Enabled = False
        Frm_Main.B_Cash_Management.Enabled = False
        Frm_Main.B_Consignment_Actions.Enabled = False
        Frm_Main.B_Consignment_New.Enabled = False
        Frm_Main.B_Consignment_Open.Enabled = False
        Frm_Main.B_Production_Orders.Enabled = False
        Frm_Main.B_Repair_Orders.Enabled = False
        Frm_Main.B_Factory_Operations.Enabled = False
        Frm_Main.B_Other_Operations.Enabled = False
        Frm_Main.B_Check_Status.Enabled = False
        Frm_Main.B_Gold_Purchase.Enabled = False
        Frm_Main.B_Cash_Management.Enabled = False
        Frm_Main.B_Sales_Open_Orders.Enabled = False
        Frm_Main.B_SALES_SIMULATION.Enabled = False
        Frm_Main.B_Sales_Return.Enabled = False


        ' The form closes only on the success path. After a failed transaction the exception
        ' leaves the method before this line.
        Me.Close()
    End Sub
    Public Sub Send_End_Day_Report()
        Try


            '********************** Getting Mail & Mobile
            sql = "Select Mobile,Email from email_library"
            ' Every query in this method opens and closes con around its own fill, with no
            ' transaction. The whole body is inside a Try with an empty Catch, so any failure that
            ' is not caught deeper stops the report silently.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dtb_Temp As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb_Temp)
            con.Close()
            DG_Temp.DataSource = dtb_Temp
            ' The mobile list is the first row's number, then rows 1 onward joined with commas.
            ' The loop stops when J reaches RowCount - 1, and any error while reading a row is
            ' swallowed by the surrounding Try.
            Dim J As Integer = 1
            Mobile = DG_Temp.Item(0, 0).Value.ToString
            Try
                If Mobile <> "" Then
                    Do
                        Mobile = Mobile & "," & DG_Temp.Item(0, J).Value.ToString
                        J = J + 1
                    Loop Until J = DG_Temp.RowCount - 1
                End If
            Catch ex As Exception
            End Try

            If Mobile <> "" Then

                Dim Sales_After_Return As String
                Dim Sales, Sales_Return As String
                ' This is net sales for the day: each detail line's final price less the order's
                ' percent discount, rounded to 2 places and summed. For example, a price of 200
                ' with a 10 discount gives 200 - 20 = 180.
                sql = "Select sum(round((sd.final_price -(sd.final_price *sc.discount *0.01)),2)) 
                from Order_details sd,Order_Main SC where  sc.O_Date=sd.Entry_Date and sc.delete_Flag='0' and sd.delete_Flag='0' 
                And sc.operation_Day=@Operation_Day and  sc.operation_Day_order_ID=@Order_ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dtb_Temp_3 As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb_Temp_3)
                con.Close()
                DG_Temp.DataSource = dtb_Temp_3
                ' Sales keeps the gross figure for the "Total Sales" line, while
                ' Sales_After_Return is reduced by returns below. A NULL sum becomes "" and is set
                ' to "0".
                Sales_After_Return = DG_Temp.Item(0, 0).Value.ToString
                Sales = Sales_After_Return
                If Sales_After_Return = "" Then
                    Sales_After_Return = "0"
                End If
                If Sales = "" Then
                    Sales = "0"
                End If

                '*********************** Getting Sales Return Value
                sql = "select sum(round((sd.final_price),2))    from Order_return_details sd,Order_return SC 
            where sc.return_number=sd.return_number  and sc.operation_Day=@Operation_Day 
            and sc.return_number <>0 and
                    sc.operation_Day_order_ID=@Order_ID and sd.delete_flag='0' "
                ' This sums the rounded final price of return lines for the day, skipping return
                ' number 0 and deleted detail lines.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dtb_Temp_2 As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb_Temp_2)
                con.Close()
                DG_Temp.DataSource = dtb_Temp_2
                Sales_Return = DG_Temp.Item(0, 0).Value.ToString
                If Sales_Return = "" Then
                    Sales_Return = "0"
                End If
                ' Late-bound subtraction turns both strings into numbers and stores the result
                ' back as text. For example, "500" - "50" gives "450".
                Sales_After_Return = Sales_After_Return - Sales_Return
                Dim Sales_Cost As String = "0"
                Dim Expenses As String = "0"

                ' The three Union All parts give three rows in order: non-stone lines joined to
                ' Inventory (quantity times cost for 'Piece' items, cost alone otherwise), service
                ' lines (quantity times cost), and stone lines joined to Stones_Inventory (cost
                ' alone). Only orders with a client and a nonzero I_ID count.
                sql = "select sum(case when od.item_type ='Piece' then 
(od.Cost_price*od.qty) else od.cost_price END) 
from Order_Main O, Order_Details OD,Clients C, Inventory I 
where  I.ID= od.Stock_ID and C.ID=O.C_ID 
and   OD.Entry_Date=O.O_Date   and od.Inventory_Type <>  'Stones'
and O.operation_Day=@Operation_Day 
                       and        O.operation_Day_order_ID=@Order_ID
and od.delete_Flag='0' and O.I_ID<> 0 " +
                    " Union all select sum(od.Cost_price*od.qty)
from Order_Main O, Order_Details OD,Clients C
where  C.ID=O.C_ID 
and   OD.Entry_Date=O.O_Date   and od.Inventory_Type = 'Service'
and O.operation_Day=@Operation_Day 
                      and         O.operation_Day_order_ID=@Order_ID
and od.delete_Flag='0' and O.I_ID<> 0  " +
                    " Union all select sum(od.cost_price) 
from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I 
where  I.ID= od.Stock_ID and C.ID=O.C_ID 
and   OD.Entry_Date=O.O_Date   and od.Inventory_Type='Stones'
and O.operation_Day=@Operation_Day 
                       and        O.operation_Day_order_ID=@Order_ID
and od.delete_Flag='0' and O.I_ID<> 0 "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dtb_Temp_5 As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb_Temp_5)
                con.Close()
                DG_Temp.DataSource = dtb_Temp_5
                Try
                    ' Each row is added in its own Try. A NULL sum becomes "", CDbl throws, and
                    ' only that part is skipped, so the other two parts still add to Sales_Cost.
                    Sales_Cost = CDbl(Sales_Cost) + CDbl(DG_Temp.Item(0, 0).Value.ToString)
                Catch ex As Exception
                End Try
                Try
                    Sales_Cost = CDbl(Sales_Cost) + CDbl(DG_Temp.Item(0, 1).Value.ToString)
                Catch ex As Exception
                End Try
                Try
                    Sales_Cost = CDbl(Sales_Cost) + CDbl(DG_Temp.Item(0, 2).Value.ToString)
                Catch ex As Exception
                End Try
                ' Sales_Cost starts as "0" and only grows by sums, so this check guards only the
                ' starting value.
                If Sales_Cost = "" Then
                    Sales_Cost = "0"
                End If
                ' This is the cost of returned goods on the day's returns: total cost times
                ' returned quantity. The first part covers non-stone inventory lines and the
                ' second covers service lines, giving two rows in that order.
                sql = "Select sum(ord.Total_Cost*ord.qty)  
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, 
Order_Return Orr , Inventory I 
where  I.ID= od.Stock_ID   and od.Inventory_Type<>'Stones' and  orr.return_number<> 0 
and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date  
and Orr.operation_Day=@Operation_Day 
                       and        Orr.operation_Day_order_ID=@Order_ID
and od.delete_Flag='0' and O.I_ID<> 0 " +
                    " Union all Select sum(ord.Total_Cost*ord.qty)  
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, 
Order_Return Orr 
where  od.Inventory_Type='Service' and  orr.return_number<> 0 
and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date  
and Orr.operation_Day=@Operation_Day 
                       and        Orr.operation_Day_order_ID=@Order_ID
and od.delete_Flag='0' and O.I_ID<> 0 "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dtb_Temp_55 As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb_Temp_55)
                con.Close()
                DG_Temp.DataSource = dtb_Temp_55
                ' Both rows are subtracted from Sales_Cost. If either cell cannot be read or
                ' converted, nothing from this block is subtracted.
                Try
                    Dim Return_Service, Return_Piece As String
                    Return_Service = DG_Temp.Item(0, 0).Value.ToString
                    Return_Piece = DG_Temp.Item(0, 1).Value.ToString
                    If Return_Service = "" Then
                        Return_Service = "0"
                    End If
                    If Return_Piece = "" Then
                        Return_Piece = "0"
                    End If
                    Sales_Cost = Sales_Cost - Return_Service - Return_Piece
                Catch ex As Exception
                End Try
                ' This is the same return-cost sum for stone lines. Unlike the query above, it
                ' does not exclude return number 0.
                sql = "Select sum(ord.Total_Cost*ord.qty)  
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, 
Order_Return Orr , Stones_Inventory I 
where  I.ID= od.Stock_ID and od.Inventory_Type='Stones' and  orr.return_number =ord.return_number 
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date 
and Orr.operation_Day=@Operation_Day 
                       and        Orr.operation_Day_order_ID=@Order_ID
and od.delete_Flag='0' and O.I_ID<> 0 "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dtb_Temp_5Y As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb_Temp_5Y)
                con.Close()
                DG_Temp.DataSource = dtb_Temp_5Y
                Try
                    Dim Return_St As String
                    Return_St = DG_Temp.Item(0, 0).Value.ToString
                    If Return_St = "" Then
                        Return_St = "0"
                    End If
                    Sales_Cost = Sales_Cost - Return_St

                Catch ex As Exception

                End Try

                ' The variable named Expenses holds the gross margin, net sales less net cost. It
                ' is what the SMS shows as "Sales Revenue". For example, 450 - 300 gives 150.
                Expenses = Sales_After_Return - Sales_Cost
                ' The "Standard" format gives two decimals with group separators, for example
                ' 1234.5 becomes "1,234.50". Arithmetic further down that reads these strings
                ' converts the formatted text back.
                Sales_After_Return = Format(Sales_After_Return, "Standard")
                Sales = Format(Sales, "Standard")
                Sales_Return = Format(Sales_Return, "Standard")
                Expenses = Format(Expenses, "Standard")

                Sales_Cost = Format(Sales_Cost, "Standard")

                '**********************  Summing Total Expenses
                sql = " select sum(Amount_USd) +sum(Amount_LBP)/@LBP_Rate  
            from Expenses   where   operation_Day=@Operation_Day 
            and  operation_Day_order_ID=@Order_ID and delete_flag ='0'"

                cmd = New SqlCommand(sql, con)
                ' LBP expenses are turned into USD by dividing by the buy rate. For example, 100
                ' USD plus 1,500,000 LBP at a rate of 15000 gives 100 + 100 = 200. In SQL, if
                ' either sum is NULL the whole expression is NULL, which leads to the "0" below.
                cmd.Parameters.Add("@LBP_Rate", SqlDbType.Decimal).Value = CDec(Frm_Main.LBP_RATE_Buy)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dtb_Temp_51 As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb_Temp_51)
                con.Close()
                DG_Temp.DataSource = dtb_Temp_51

                Dim Total_Expenses As String
                Total_Expenses = DG_Temp.Item(0, 0).Value.ToString
                If Total_Expenses = "" Then
                    Total_Expenses = "0"
                End If
                Dim Revenue As String
                ' Revenue is the sales after returns less the day's expenses in USD.
                Revenue = Sales_After_Return - Total_Expenses
                If Revenue = "" Then
                    Revenue = "0"
                End If

                Total_Expenses = Format(Total_Expenses, "Standard")
                ' The report lines are built in a fixed order: the day, then gross sales, returns,
                ' net sales, cost and margin. The operation day text is parsed with CDate and
                ' shown as dd-MM-yyyy.
                SMS_BODY = "Operation Day: " & CDate(Frm_Main.Operation_Day).ToString("dd-MM-yyyy") & vbCrLf & "Total Sales:" & Sales & vbCrLf & "Total Returns:" & Sales_Return & vbCrLf & "Sales After Returns:" & Sales_After_Return & vbCrLf & "Sales Cost:" & Sales_Cost & vbCrLf & "Sales Revenue:" & Expenses
                ' The Total Expenses line is left out when the business name contains this word
                ' and appended otherwise.
                If Frm_Main.Business_Name.Contains("Solvator") Then
                Else
                    SMS_BODY = SMS_BODY & vbCrLf & "Total Expenses:" & Total_Expenses
                End If


                ''**********************   REVENUE POLISH
                If Frm_Main.Polish_Module.Trim = "1" Then

                    ' Each optional module block below runs only when its main-form flag is "1".
                    ' When a flag is off, its Revenue_ field is not assigned here, so the profit
                    ' sum at the end uses whatever that field already holds.
                    Try
                        ' Polish revenue is the order totals less each order's percent discount,
                        ' rounded to 2 places, for the day.
                        sql = "select   round(SUM((od.total_price - (od.total_price * 0.01* o.discount))),2) 
                    From Polish_Orders O , Polish_Order_Details OD
                    where OD.O_ID=o.O_ID  and operation_Day=@Operation_Day
                    and  operation_Day_order_ID=@Order_ID
                    and delete_flag ='0' "
                        Dim DataTable_Polish As New DataTable
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                        adp = New SqlDataAdapter(cmd)
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DataTable_Polish)
                        con.Close()
                        ' The first cell of the single aggregate row is read. NULL gives "", which
                        ' is replaced by "0".
                        Revenue_Polish = DataTable_Polish.Rows(0).ItemArray(0).ToString
                        If Revenue_Polish = "" Then
                            Revenue_Polish = "0"
                        End If
                        Try
                            ' Polish returns are priced the same way. An empty (NULL) result makes
                            ' the subtraction below throw, and this inner Catch keeps the sales
                            ' figure without the return deduction.
                            sql = " select Sum(round((od.total_price - (od.total_price * 0.01* o.discount)),2)) 
                    from  Polish_Order_Return O , Polish_Order_Return_Details OD 
                    where OD.O_ID=o.O_ID  and  o.operation_Day=@Operation_Day 
                    and  o.operation_Day_order_ID=@Order_ID      "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                            cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                            adp = New SqlDataAdapter(cmd)
                            Dim DataTable_Polish_Return As New DataTable
                            con.Open()
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(DataTable_Polish_Return)
                            con.Close()
                            ' The return total is subtracted only when it is not the text "0". For
                            ' example, 300 in sales and 40 in returns give 260.
                            If DataTable_Polish_Return.Rows(0).ItemArray(0).ToString <> "0" Then
                                Revenue_Polish = Revenue_Polish - DataTable_Polish_Return.Rows(0).ItemArray(0).ToString
                            End If
                        Catch ex As Exception
                        End Try

                        ' The figure is rounded to 2 places and added to the report only when it
                        ' is nonzero, under the module's configured display name.
                        Revenue_Polish = Math.Round(CDbl(Revenue_Polish), 2)
                        If Revenue_Polish <> 0 Then
                            SMS_BODY = SMS_BODY & vbCrLf & "Total " & Frm_Main.Service_Management_Module_Name & ":" & Revenue_Polish

                        End If
                    Catch ex As Exception
                        ' On any failure the connection is closed in case the error hit while it
                        ' was open, and the polish revenue counts as 0 in the profit.
                        Try
                            con.Close()
                        Catch ex2 As Exception
                        End Try
                        Revenue_Polish = "0"
                    End Try
                End If
                ' This block is empty, so the Settings_Module flag changes nothing in the report.
                If Frm_Main.Settings_Module.Trim = "1" Then

                End If
                If Frm_Main.Gold_Purchase.Trim = "1" Then
                    Try
                        ' This sums the Revenue column of undeleted gold-purchase detail rows for
                        ' the day, joined to their undeleted headers.
                        sql = "select sum(Revenue)as [Revenue]      
FROM  Gold_Purchase_Details GPP, Gold_Purchase GP where 1=1 
and  GP.ID=GPP.GP_ID
and GP.operation_Day=@Operation_Day 
                    and  GP.operation_Day_order_ID=@Order_ID
and  gpp.delete_flag='0' and GP.Delete_Flag='0' 
"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                        adp = New SqlDataAdapter(cmd)
                        Dim Dtb_Gold As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Dtb_Gold)
                        con.Close()
                        ' Unlike the other module blocks, this Catch does not reset
                        ' Revenue_Gold_Purchase, so after a failure the field keeps its earlier
                        ' value.
                        Revenue_Gold_Purchase = Dtb_Gold.Rows(0).ItemArray(0).ToString
                        If Revenue_Gold_Purchase = "" Then
                            Revenue_Gold_Purchase = "0"
                        End If
                        Revenue_Gold_Purchase = Math.Round(CDbl(Revenue_Gold_Purchase), 2)
                        If Revenue_Gold_Purchase <> 0 Then
                            SMS_BODY = SMS_BODY & vbCrLf & "Total Gold Purchase:" & Revenue_Gold_Purchase
                        End If
                    Catch ex As Exception
                        Try
                            con.Close()
                        Catch ex2 As Exception
                        End Try
                    End Try
                End If
                If Frm_Main.Special_Order.Trim = "1" Then
                    Try
                        ' One row holds two sums over finished special orders: money margin (USD
                        ' total less USD cost) and gold margin (gold total less gold cost).
                        sql = "select  sum(Total_USD-Total_Cost_USD) , Sum(Total_Gold-Total_Cost_Gold) from Special_Order P where operation_Day=@Operation_Day and  operation_Day_order_ID=@Order_ID and status ='Finished' and  p.delete_flag='0' "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                        adp = New SqlDataAdapter(cmd)
                        Dim Dtb_Special_Orders As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Dtb_Special_Orders)
                        con.Close()
                        Revenue_SO = Dtb_Special_Orders.Rows(0).ItemArray(0).ToString
                        Revenue_SO_Gold = Dtb_Special_Orders.Rows(0).ItemArray(1).ToString
                        If Revenue_SO = "" Then
                            Revenue_SO = "0"
                        End If
                        If Revenue_SO_Gold = "" Then
                            Revenue_SO_Gold = "0"
                        End If
                        Revenue_SO = Math.Round(CDbl(Revenue_SO), 2)
                        Revenue_SO_Gold = Math.Round(CDbl(Revenue_SO_Gold), 2)
                        ' The line is added only when the money margin is nonzero. The gold margin
                        ' is shown beside it but never decides this.
                        If Revenue_SO <> 0 Then
                            SMS_BODY = SMS_BODY & vbCrLf & "Total Special Orders: Money:" & Revenue_SO & " Gold:" & Revenue_SO_Gold
                        End If
                    Catch ex As Exception
                        Try
                            con.Close()
                        Catch ex2 As Exception
                        End Try
                        Revenue_SO = "0"
                        Revenue_SO_Gold = "0"
                    End Try
                End If
                If Frm_Main.Production_Module.Trim = "1" Then
                    Try
                        ' Production revenue is selling total less cost for orders in status
                        ' 'Finished - Sell' on the current day.
                        sql = "select   sum(Total_Selling-Total_Cost)  from Production_Order 
                where  operation_Day=@Operation_Day and  operation_Day_order_ID=@Order_ID  and status ='Finished - Sell' and  delete_flag='0'  "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                        cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                        adp = New SqlDataAdapter(cmd)
                        Dim Dtb_Production As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Dtb_Production)
                        con.Close()
                        Revenue_P = Dtb_Production.Rows(0).ItemArray(0).ToString
                        If Revenue_P = "" Then
                            Revenue_P = "0"
                        End If
                        Revenue_P = Math.Round(CDbl(Revenue_P), 2)
                        If Revenue_P <> 0 Then
                            SMS_BODY = SMS_BODY & vbCrLf & "Total Production Revenue:" & Revenue_P
                        End If
                    Catch ex As Exception
                        Try
                            con.Close()
                        Catch ex2 As Exception
                        End Try
                        Revenue_P = "0"
                    End Try
                End If
                If Frm_Main.Repairs = "1" Then
                    Try
                        ' Repairs are not filtered by operation day. They use the Last_Modified
                        ' time within today's calendar date, built from Today() with fixed start
                        ' and end times passed as text.
                        sql = "select  sum(Total_Selling_Price-Total_Cost_Price)  from Product P where Last_Modified between @Day_Start and @Day_End 
                and status ='Finished' and  p.delete_flag='0' "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Day_Start", SqlDbType.NVarChar).Value = Today() & " 00:00:00 AM"
                        cmd.Parameters.Add("@Day_End", SqlDbType.NVarChar).Value = Today() & " 11:59:59 PM"
                        adp = New SqlDataAdapter(cmd)
                        Dim Dtb_Repair As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Dtb_Repair)
                        con.Close()
                        Revenue_R = Dtb_Repair.Rows(0).ItemArray(0).ToString
                        If Revenue_R = "" Then
                            Revenue_R = "0"
                        End If
                        Revenue_R = Math.Round(CDbl(Revenue_R), 2)
                        If Revenue_R <> 0 Then
                            SMS_BODY = SMS_BODY & vbCrLf & "Today Repairs And Custom Order Revenues:" & Revenue_R
                        End If
                    Catch ex As Exception
                        Try
                            con.Close()
                        Catch ex2 As Exception
                        End Try
                        Revenue_R = "0"
                    End Try
                End If
                Dim Profit As String
                ' Total profit is the sales margin plus each module figure. For example, 150 + 20
                ' + 0 + 30 + 0 + 0 gives 200, shown as "200.00".
                Profit = CDbl(Expenses) + CDbl(Revenue_Polish) + CDbl(Revenue_Gold_Purchase) + CDbl(Revenue_SO) + CDbl(Revenue_P) + CDbl(Revenue_R)
                Profit = Format(Profit, "Standard")
                SMS_BODY = SMS_BODY & vbCrLf & "Total Profit:" & Profit

                '*******************    Getting Payments
                sql = vbCrLf + "
SELECT 'Client Receivables' as [Source],Payment_Type, Sum(Total_Amount) as [Total]
FROM     Client_Payment_Details
where operation_Day=@Operation_Day and  operation_Day_order_ID=@Order_ID  and  Cancel_flag is null and Delete_Flag='0'
Group by Payment_Type
Union All
SELECT 'Expense Payments' ,Payment_Type, Sum(Total_Amount) as [Total]
FROM     Expense_Payment_Details
where operation_Day=@Operation_Day and  operation_Day_order_ID=@Order_ID  and  Cancel_flag is null and Delete_Flag='0'
Group by Payment_Type 
Union All
SELECT 'Supplier Payments',Payment_Type, Sum(Total_Amount) as [Total]
FROM     Supplier_Payment_Details
where operation_Day=@Operation_Day 
and  operation_Day_order_ID=@Order_ID  
and  Cancel_flag is null and Delete_Flag='0' and Payment_Type <> 'Gold-Gold'
Group by Payment_Type
Union All
SELECT 'Supplier Payments',Payment_Type, Sum(Amount_Gold) as [Total]
FROM     Supplier_Payment_Details
where operation_Day=@Operation_Day 
and  operation_Day_order_ID=@Order_ID  
and  Cancel_flag is null and Delete_Flag='0' and Payment_Type = 'Gold-Gold'
Group by Payment_Type

Union All
SELECT 'Client Payment' as [Source] ,Payment_Type, Sum(Total_Amount) as [Total]
FROM     Client_PV_Details
where operation_Day=@Operation_Day and  operation_Day_order_ID=@Order_ID and  Cancel_flag is null and Delete_Flag='0'
Group by Payment_Type


                    "
                ' Each Union All part groups one payment source by Payment_Type. Supplier
                ' 'Gold-Gold' payments are summed from Amount_Gold instead of Total_Amount, so
                ' that line is a gold quantity and not money.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt_payments As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_payments)
                con.Close()
                ' The Count check guards the Do ... Loop Until, which would otherwise read row 0
                ' of an empty table. Each payment row adds one "source type total" line to the
                ' report.
                If dt_payments.Rows.Count > 0 Then
                    Dim I As Integer = 0
                    Do
                        SMS_BODY = SMS_BODY & vbCrLf & dt_payments.Rows(I).ItemArray(0).ToString & " " & dt_payments.Rows(I).ItemArray(1).ToString & " " & Format(dt_payments.Rows(I).ItemArray(2).ToString, "Standard")
                        I = I + 1
                    Loop Until I = dt_payments.Rows.Count
                End If

                '**********************************************************************************************************************************************
                '************ GETTING SMS ID ************************
                sql = " select max(Bulk_ID) from Bulk_SMS_Details "
                ' The next bulk id is the current maximum plus one, or "1" when the table has no
                ' rows and MAX returns NULL.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim Dtb_SMS_Bulk As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Dtb_SMS_Bulk)
                con.Close()
                DG_Temp.DataSource = Dtb_SMS_Bulk
                Dim ID As String

                ID = DG_Temp(0, 0).Value.ToString
                If ID = "" Then
                    ID = "1"
                Else
                    ID = CInt(ID) + 1
                End If

                '***********************      SENDING SMS
                Dim Sender_Id As String
                Sender_Id = Frm_Main.Sender_ID
                Dim SMS_Text_enc As String
                ' The SMS is sent only when End_Day_SMS is "1". The emails below are sent either
                ' way.
                If Frm_Main.End_Day_SMS.Trim = "1" Then

                    ' This call gets the bulk id, the comma-joined mobile list built above, the
                    ' full report text and the configured sender id.
                    SMS_Text_enc = Cls_Send_SMS_Broadnet.FnSendSMSType3(ID, Mobile, SMS_BODY, Sender_Id)
                End If

                ' Every row of the email_library table read at the start gets one email, in row
                ' order. Each send has its own Try, so a failure for one address does not stop the
                ' rest. An empty table makes row 0 throw, and the outer Catch ends the method.
                Dim Y As Integer = 0
                Do
                    Try


                        '*********************     SENDING EMAIL
                        Dim Email_Subject As String
                        Email_Subject = Frm_Main.Soft_Name & " - End of Day Report"
                        Email_Body = "Dear All, " & vbCrLf & vbCrLf & "Following you may find End of Day report " & vbCrLf & vbCrLf & SMS_BODY & vbCrLf & vbCrLf & "Best Regards," & vbCrLf & vbCrLf & "BrimeLia" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "       Powered by BrimeLia www.brimelia.example +1 555 0100"
                        ' The email body wraps SMS_BODY unchanged, so the email and the SMS carry
                        ' the same figures.
                        C_Send_Email.Fn_Send_Email_No_Attachment("1", Email_Subject, Email_Body, dtb_Temp.Rows(Y).Item("Email"))
                    Catch ex As Exception
                    End Try

                    Y = Y + 1
                Loop Until Y = dtb_Temp.Rows.Count
            End If


        Catch ex As Exception

        End Try
    End Sub


End Class
