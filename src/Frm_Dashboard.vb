Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Totals of a period (and warehouse) for the owner: sales, returns, cost and revenue, money
''' received and paid by kind, balances still open. Frm_Print_PandL, Frm_Print_Cash_Dashboard and
''' Frm_Print_Gold_Purchase_Details read their figures from this form. Receiver "End Of Day" (from
''' Frm_End_Of_Day) computes today's figures and sends the P and L report.
''' </summary>
Public Class Frm_Dashboard
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public ds_Client, ds_Suppliers, ds_ACT As New DataTable
    Public Revenue_MO, Revenue_GP, Revenue_PO, Revenue_SO, Revenue_Polish, Revenue_Settings As String
    Public total_expenses, Account_Main, Account_Secondary As String
    Public Total_Weight, Total_Cost As Double
    Public Sql_Gold_Purchase As String

    Private Sub Frm_Dashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim dt As DataTable = Get_Table(" select Warehouse FROM Setup_Warehouses where Delete_Flag='0' union all select 'All' order by Warehouse asc ")
        CB_Warehouse.DataSource = dt
        CB_Warehouse.DisplayMember = "Warehouse"
        CB_Warehouse.Text = "All"
        B_Search_Click(Nothing, Nothing)
    End Sub

    ''' <summary>At the end of the day the P and L report mails itself and then closes this form.</summary>
    Private Sub Frm_Dashboard_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Receiver = "End Of Day" Then
            Frm_Print_PandL.Receiver = "End Of Day"
            Frm_Print_PandL.Show()
        End If
    End Sub

    ''' <summary>Runs a query with the period (@From, @To) and the warehouse (@Warehouse) as parameters.</summary>
    Function Get_Table(ByVal query As String) As DataTable
        cmd = New SqlCommand(query, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Return dt
    End Function

    ''' <summary>The first value of a query's first row as a number, 0 when empty or NULL.</summary>
    Function Sum_Of(ByVal query As String) As Double
        Dim dt As DataTable = Get_Table(query)
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return Math.Round(CDbl(dt.Rows(0)(0)), 2)
    End Function

    ''' <summary>Period and warehouse filter on a table's Entry_Date and Warehouse (prefix: alias and dot).</summary>
    Function Period(ByVal prefix As String, Optional ByVal dateColumn As String = "Entry_Date") As String
        Period = " and " & prefix & dateColumn & " between @From and @To "
        If CB_Warehouse.Text <> "" And CB_Warehouse.Text <> "All" Then Period &= " and " & prefix & "Warehouse=@Warehouse "
    End Function

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        'Sales, by line: pieces are costed per unit, the rest per line (as in Frm_Reports_Sales)
        Dim sales As DataTable = Get_Table("select Sum(od.Final_Price), Sum(case when od.Item_Type='Piece' then od.Cost_Price*od.Qty else od.Cost_Price end),
                Sum(od.Weight_995) from Order_Details od where od.Delete_Flag='0' " & Period("od."))
        Dim gross As Double = Num(sales.Rows(0)(0))
        Dim cost As Double = Num(sales.Rows(0)(1))
        Dim returns As Double = Sum_Of("select Sum(Total) from Order_Return where 1=1 " & Period(""))
        T_Sales_Gross_Sales.Text = gross
        T_Total_Cost.Text = cost
        T_Total_Sold_Gold_995.Text = Num(sales.Rows(0)(2))
        T_Total_Returns.Text = returns
        T_Sales_After_Returns.Text = Math.Round(gross - returns, 2)
        T_Revenues.Text = Math.Round(gross - returns - cost, 2)

        'Other revenues
        Revenue_GP = Sum_Of("select Sum(Revenue) from Gold_Purchase_Details where Delete_Flag='0' " & Period(""))
        Revenue_MO = Sum_Of("select Sum(Price) from Daily_Transactions where Delete_Flag='0' and Transaction_Type='Repairs' and Operation_Day between @From and @To ")
        'Production orders end as stock items, so their revenue is in the sales above
        Revenue_PO = 0
        Revenue_SO = Sum_Of("select Sum(Total_USD - Total_Cost_USD) from Special_Order where Delete_Flag='0' and Entry_Date between @From and @To ")
        Revenue_Polish = Sum_Of("select Sum(Total) from Polish_Orders where Entry_Date between @From and @To ")
        Revenue_Settings = Sum_Of("select Sum(Total) from Setting_Invoices where Entry_Date between @From and @To ")
        total_expenses = Sum_Of("select Sum(Total) from Expenses where Delete_Flag='0' " & Period(""))
        T_Net_Revenue.Text = Math.Round(CDbl(T_Revenues.Text) + CDbl(Revenue_GP) + CDbl(Revenue_MO) + CDbl(Revenue_SO) _
            + CDbl(Revenue_Polish) + CDbl(Revenue_Settings) - CDbl(total_expenses), 2)

        'Money received from clients, by kind
        Dim Receipts As String = "select Sum(Amount_USD), Sum(Amount_LBP) from Client_Payment_Details where Delete_Flag='0' and Cancel_Flag is null " & Period("")
        Dim dt As DataTable = Get_Table(Receipts & " and upper(Payment_Type)='CASH' ")
        T_Total_USD_Cash.Text = Num(dt.Rows(0)(0)) : T_Total_LBP_Cash.Text = Num(dt.Rows(0)(1))
        dt = Get_Table(Receipts & " and upper(Payment_Type) in ('CREDIT CARD','VISA') ")
        T_Total_USD_Visa.Text = Num(dt.Rows(0)(0)) : T_Total_LBP_Visa.Text = Num(dt.Rows(0)(1))
        dt = Get_Table(Receipts & " and upper(Payment_Type)='CHEQUE' ")
        T_Total_USD_Cheques.Text = Num(dt.Rows(0)(0)) : T_Total_LBP_Cheques.Text = Num(dt.Rows(0)(1))
        T_RV_Gold.Text = Sum_Of("select Sum(Amount_Gold) from Client_Payment_Details where Delete_Flag='0' and Cancel_Flag is null " & Period(""))

        'Money paid to suppliers and expense accounts, by kind
        Dim Payments As String = "select Sum(Amount_USD), Sum(Amount_LBP) from (
                select Amount_USD, Amount_LBP, Payment_Type from Supplier_Payment_Details where Delete_Flag='0' and Cancel_Flag is null " & Period("", "Value_Date") & "
                union all
                select Amount_USD, Amount_LBP, Payment_Type from Expense_Payment_Details where Delete_Flag='0' and Cancel_Flag is null " & Period("", "Value_Date") & ") P where "
        dt = Get_Table(Payments & " upper(Payment_Type)='CASH' ")
        T_PMT_USD_Cash.Text = Num(dt.Rows(0)(0)) : T_PMT_LBP_Cash.Text = Num(dt.Rows(0)(1))
        dt = Get_Table(Payments & " upper(Payment_Type)='CHEQUE' ")
        T_PMT_USD_Cheques.Text = Num(dt.Rows(0)(0)) : T_PMT_LBP_Cheques.Text = Num(dt.Rows(0)(1))
        T_PMT_GOLD.Text = Sum_Of("select Sum(Amount_Gold) from Supplier_Payment_Details where Delete_Flag='0' and Cancel_Flag is null " & Period("", "Value_Date"))

        'Money paid back to clients, by kind (columns read by name in Frm_Print_Cash_Dashboard)
        DG_Client_PV.DataSource = Get_Table("select Payment_Type, Sum(Amount_USD) as [Amount USD], Sum(Amount_LBP) as [Amount Secondary]
                from Client_PV_Details where Delete_Flag='0' and Cancel_Flag is null " & Period("", "Value_Date") & " group by Payment_Type")

        'Stock: weight as 995 equivalent and cost of what is on hand
        Total_Weight = Sum_Of("select Sum(G_Weight_Gold * Qty * case upper(G_Stock_Type) when '8K' then 333 when '9K' then 375 when '10K' then 417
                when '14K' then 585 when '16K' then 667 when '17K' then 708 when '18K' then 750 when '21K' then 875 when '22K' then 917
                when '24K' then 999.99 else 0 end / 995) from Inventory where Delete_Flag='0' and Qty > 0 ")
        Total_Cost = Sum_Of("select Sum(T_Total_Cost) from Inventory where Delete_Flag='0' and Qty > 0 ")

        'Balances still open
        ds_Client = Get_Table("select isnull(Sum(cast(Account_Balance as float)), 0) from Clients where Delete_Flag='0' ")
        ds_Suppliers = Get_Table("select isnull(Sum(cast(Account_Balance as float)), 0), isnull(Sum(cast(Account_Balance_Gold as float)), 0) from Suppliers where Delete_Flag='0' ")
        ds_ACT = Get_Table("select isnull(Sum(cast(Account_Balance as float)), 0) from Other_Accounts where Delete_Flag='0' ")
        dt = Get_Table("select Sum(Account_USD), Sum(Account_Secondary) from Setup_Warehouses where Delete_Flag='0' " &
                       If(CB_Warehouse.Text <> "" And CB_Warehouse.Text <> "All", " and Warehouse=@Warehouse ", ""))
        Account_Main = Num(dt.Rows(0)(0))
        Account_Secondary = Num(dt.Rows(0)(1))

        'Frm_Print_Gold_Purchase_Details runs this text as it is, so the dates are written into it
        Sql_Gold_Purchase = "select * from Gold_Purchase_Details where Delete_Flag='0' and Entry_Date between '" &
            DTP_From.Value.ToString("yyyy-MM-dd") & " 00:00:00' and '" & DTP_TO.Value.ToString("yyyy-MM-dd") & " 23:59:59' order by ID asc"
    End Sub

    Function Num(ByVal value As Object) As Double
        If IsDBNull(value) OrElse value Is Nothing Then Return 0
        Return Math.Round(CDbl(value), 2)
    End Function

    Private Sub B_PandL_Click(sender As Object, e As EventArgs) Handles B_PandL.Click
        Frm_Print_PandL.Show()
    End Sub

    Private Sub B_Cash_Report_Click(sender As Object, e As EventArgs) Handles B_Cash_Report.Click
        Frm_Print_Cash_Dashboard.Show()
    End Sub

    Private Sub B_Gold_Purchase_Click(sender As Object, e As EventArgs) Handles B_Gold_Purchase.Click
        Frm_Print_Gold_Purchase_Details.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
