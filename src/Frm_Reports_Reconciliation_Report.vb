' A reconciliation screen that lists records missing, or present, in the matching log, statement
' or fund tables over the date range picked in DTP_From and DTP_TO. Each button handler writes its
' own SQL into the shared sql field and binds @From and @To on a new command over the shared
' connection. It then fills a new DataTable and binds it to the grid DG, replacing whatever an
' earlier click showed. All but one query keep rows with no matching entry, using a zero-count
' subquery or NOT IN; the sales/returns query keeps rows with at least one match. Load must run
' first, because it builds the connection every handler opens and closes.
Imports System.Data.SqlClient
Public Class Frm_Reports_Reconciliation_Report

    ''' <summary>
    ''' Holds the query text; each handler starts it with a plain assignment before any appends, so
    ''' text from an earlier click never reaches a new query.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created on load and shared by every handler, which opens it right before its query and
    ''' closes it after the fill.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' Replaced on each click, so parameters bound for an earlier query are never carried into a
    ''' new one.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Uncompleted_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' Only builds the connection object here; it stays closed until a handler opens it.
        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position rather than by key, so the
        ' connection string must remain the first entry in the configuration file.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    ''' <summary>
    ''' Lists sales lines of orders with status '0' and returned lines of return number '0' in the
    ''' range, keeping only lines whose barcode has at least one audit-log entry of the matching
    ''' source.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The log date test "between OD.Entry_Date and IL.Entry_Date" uses the log row's own date
        ' as the upper bound, so it reduces to a log entry dated on or after the order line. UNION
        ' ALL takes its column names from the first select, so the returns rows also appear under
        ' [Client].
        sql = "  select 'Sales' as [Type],od.Barcode, od.Entry_Date,Od.Warehouse,C.Name as [Client]
               from Order_Main O, Order_Details OD, Inventory I,Clients C
                    where  I.ID= od.Stock_ID 
                and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and C.ID=OD.C_ID 
               and O.O_Status='0' and 1  <= (
                Select count(*) from Inventory_Audit_Log IL where IL.Barcode=od.Barcode
                and IL.Source='Sales Order'
                and IL.Entry_Date between OD.Entry_Date and IL.Entry_Date)
               and OD.Entry_Date between @From and @To
               and od.delete_Flag='0' 
                           Union all 
               select 'Returns' as [Type],od.Barcode, od.Entry_Date,Od.Warehouse,C.Name as [Client Name]
 from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr, Inventory I  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=OD.C_ID and ord.OD_ID=od.ID   
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
       and od.delete_Flag='0' and I.ID= od.Stock_ID  and orr.Invoice_Number=o.I_ID 
                and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
              and orr.return_number='0'  and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date  and 1  <= (
                Select count(*) from Inventory_Audit_Log IL where IL.Barcode=od.Barcode
                and IL.Source='Return Order'
                and IL.Entry_Date between OD.Entry_Date and IL.Entry_Date)
               and ORR.Entry_Date between @From and @To
               and od.delete_Flag='0'  

"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' @From is the start of the first picked day and @To is the last picked day plus 23:59:59.
        ' Picking the 3rd through the 5th gives a BETWEEN range of the 3rd 00:00:00 to the 5th
        ' 23:59:59, which covers entries made at any time on the 5th.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            ' Allows up to 360 seconds per execution, and it applies to both runs below.
            cmd.CommandTimeout = 360
            ' ExecuteNonQuery runs the select on the open connection and discards its rows. Fill
            ' then runs it again to load dt, and leaves the connection open because it was already
            ' open.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' Closes the shared connection even when the query throws, so the next click can open
            ' it again. The exception still reaches the caller, and the grid keeps its old data.
            con.Close()
        End Try
        ' Binding a new table replaces the columns and rows of whichever report was shown before.
        DG.DataSource = dt
        ' Clears the selection on the first row after binding, so no row looks picked when the
        ' report opens.
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

    ''' <summary>
    ''' Lists invoices in the range with a nonzero, non-null I_ID that has no client_Statement row
    ''' with Reference 'INVOICE' and the same R_ID. The newest order id comes first.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Under SQL NOT IN rules, one NULL R_ID among the 'INVOICE' rows makes the test fail for
        ' every invoice, and the report comes back empty.
        sql = "  Select  I_ID As [INVOICE#], O_Date As [INVOICE Date],C.Name,Total 
from Order_Main O, Clients C
where I_ID Not in (Select R_ID from client_Statement where Reference='INVOICE')
And I_ID <>0 And I_ID Is Not null
And C.ID=O.C_ID
and O_Date between @From and @To
order by O.id desc 
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

    ''' <summary>
    ''' Lists vouchers in the range that are not cancelled, not deleted and have no Fund_Statement
    ''' row whose Notes equal the receipt number under the matching Action. The vouchers are client
    ''' receipts (RV), supplier payments (PV), client PVs (C PV) and expense payments (EX PV).
    ''' Payment rows are negated so their sign sets them apart from receipts.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Currency_Control decides how the two amounts become a total. "Divide" uses
        ' Amount_Lbp/Rate + Amount_USD; any other value uses Amount_Lbp*Rate + Amount_USD.
        If Frm_Main.Currency_Control = "Divide" Then
            ' Receipts show Total_Amount as stored. Credit-card receipts are skipped, and this
            ' mode also skips zero totals. The currency labels are joined into the column aliases
            ' as text, because SQL Server accepts no parameters for aliases.
            sql = "Select 'RV' as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date],
Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
Rate,Total_Amount,
Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By  
from Client_Payment_Details SD,Clients C 
where Cancel_flag is null and SD.C_ID= C.ID and sd.delete_Flag='0'
and Entry_Date between  @From and @To  
          and 1 > (Select Count(*) from Fund_Statement where Action='Client RV' 
            and Notes =Receipt_Number) and Payment_Type<>'Credit Card' and Total_Amount <>'0' 
        "
            ' In Divide mode, Amount_LBP 150000 at Rate 15000 with Amount_USD 10 gives
            ' 150000/15000 + 10 = 20, shown as -20. A Rate of 0 makes the division fail on the
            ' server.
            sql += " Union ALL  Select 'PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ], 
           Amount_USD*(-1) as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By 
           from Supplier_Payment_Details SD,Suppliers S where Cancel_flag is null 
           and SD.S_ID= S.ID and sd.delete_Flag='0' 
           and value_date between  @From and @To 
            and 1 > (Select Count(*) from Fund_Statement where Action='Supplier Payment' 
            and Notes =Receipt_Number)
            "
            sql += "      Union ALL  Select 'C PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Client_PV_Details SD,Clients S where Cancel_flag is null and sd.delete_Flag='0' and SD.C_ID= S.ID and value_date between  @From and @To 
               and 1 > (Select Count(*) from Fund_Statement where Action='Client PV'
                and Notes =Receipt_Number)
            "
            ' Expense payments paid by cheque, or with a computed total of zero, are left out.
            ' Either Action name in Fund_Statement counts as a match.
            sql += " Union ALL  Select 'EX PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Expense_Payment_Details SD,Other_Accounts S where Cancel_flag is null and sd.delete_Flag='0' and SD.S_ID= S.ID
           and value_date between  @From and @To 
                and 1 > (Select Count(*) from Fund_Statement where (Action='Expense PV' or Action ='Expense Payment')
                and Notes =Receipt_Number)
               and payment_type <>'Cheque' and (Amount_Lbp/Rate + Amount_USD ) <>0
"
            ' Orders the whole union by the id column, so rows from the four voucher tables
            ' interleave by their own ids.
            sql += "  order by sd.ID asc"

        Else
            ' In this mode the receipt branch has no zero-total filter, so receipts with a
            ' Total_Amount of 0 are listed.
            sql = "Select 'RV' as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date],
Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
Rate,Total_Amount,
Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By  from Client_Payment_Details SD,Clients C 
where Cancel_flag is null and SD.C_ID= C.ID and sd.delete_Flag='0' 
and Entry_Date between  @From and @To  
          and 1 > (Select Count(*) from Fund_Statement where Action='Client RV' 
            and Notes =Receipt_Number) and Payment_Type<>'Credit Card'
        "

            ' Here the total multiplies instead: Amount_LBP 2 at Rate 1500 with Amount_USD 100
            ' gives 2*1500 + 100 = 3100, shown as -3100.
            sql += " Union ALL  Select 'PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ], 
           Amount_USD*(-1) as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By 
           from Supplier_Payment_Details SD,Suppliers S where Cancel_flag is null 
           and SD.S_ID= S.ID and sd.delete_Flag='0' and value_date between  @From and @To 
               and 1 > (Select Count(*) from Fund_Statement where Action='Supplier Payment' 
            and Notes =Receipt_Number)
            "
            sql += " Union ALL  Select 'C PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Client_PV_Details SD,Clients S where Cancel_flag is null and sd.delete_Flag='0' and SD.C_ID= S.ID and value_date between  @From and @To 
                 and 1 > (Select Count(*) from Fund_Statement where Action='Client PV'
                and Notes =Receipt_Number)
            "
            ' The multiplied total is displayed, but the zero check below still uses
            ' Amount_Lbp/Rate + Amount_USD.
            sql += "   Union ALL  Select 'EX PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Expense_Payment_Details SD,Other_Accounts S where Cancel_flag is null and sd.delete_Flag='0' and SD.S_ID= S.ID and value_date between  @From and @To 
    and 1 > (Select Count(*) from Fund_Statement where (Action='Expense PV' or Action ='Expense Payment')
                and Notes =Receipt_Number)
            and payment_type <>'Cheque' and (Amount_Lbp/Rate + Amount_USD ) <>0
            "
            sql += " order by sd.ID asc"


        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' A "-" secondary label hides grid positions 4, 5 and 6, which are the two amount columns
        ' and Rate. The positions follow the select-list order, so reordering the selects moves
        ' them.
        If Frm_Main.Secondary_Currency_Label = "-" Then
            DG.Columns(4).Visible = False
            DG.Columns(6).Visible = False
            DG.Columns(5).Visible = False

        End If
        ' Shows the two amount columns and the total at position 7 with two decimals and thousands
        ' separators.
        DG.Columns(5).DefaultCellStyle.Format = "N2"
        DG.Columns(4).DefaultCellStyle.Format = "N2"
        DG.Columns(7).DefaultCellStyle.Format = "N2"
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

    ''' <summary>
    ''' Lists deleted order lines (delete_Flag '1') in the range whose barcode has no 'Delete at
    ''' Sales Order' log entry dated on or after the line.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The zero-count test keeps a line only when the subquery finds no log row. As above, the
        ' log date bound reduces to a log entry dated on or after the line.
        sql = "  select od.Barcode, od.Entry_Date,Od.Warehouse,C.Name as [Client]
               from Order_Details OD,Clients C
                    where   C.ID=OD.C_ID 
              and 1  > (
                Select count(*) from Inventory_Audit_Log IL where IL.Barcode=od.Barcode
                and IL.Source='Delete at Sales Order'
                and IL.Entry_Date between OD.Entry_Date and IL.Entry_Date)
               and OD.Entry_Date between @From and @To
               and od.delete_Flag='1' 

"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        ' Lists 'PRODUCTION IN' and 'PRODUCTION OUT' supplier statement rows whose Entry_Date
        ' equals no Production_Transactions entry_Date. The match is on the full date and time
        ' value, so a one-second difference counts as missing.
        sql = "  Select  Entry_Date,S.Name
From Supplier_Statement ST, Suppliers S
Where Reference In ('PRODUCTION IN','PRODUCTION OUT') and S.ID=St.S_ID
And Entry_Date Not in (select entry_Date from Production_Transactions )
   and st.Entry_Date between @From and @To
          
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Widens the two result columns, the date and the supplier name, by position.
        DG.Columns(0).Width = 200
        DG.Columns(1).Width = 300
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

    ''' <summary>
    ''' Lists production inventory entries from the gold audit log and the gems audit log whose
    ''' Entry_Date matches no Production_Transactions row of type 'Gold' or 'Gems' respectively.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs)
        ' The gems branch's Description appears under the first select's names, so it shows as
        ' [Notes]. Each branch takes its own @From/@To test, and the same parameter values serve
        ' both.
        sql = "  select Entry_Date,Barcode,Remarks as [Notes]
from Inventory_Audit_Log IL
where source like 'Prod Inventory%'
and Entry_Date not in (select entry_Date from Production_Transactions where Transaction_Type='Gold')
 and Entry_Date between @From and @To
   
union all
select Entry_Date,Barcode,Description
from Gems_Audit_Log IL
where Action like 'Prod Inventory%'
and Entry_Date not in (select entry_Date from Production_Transactions where Transaction_Type='Gems')
   and Entry_Date between @From and @To
          
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Columns(0).Width = 200
        DG.Columns(2).Width = 300
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

    ''' <summary>
    ''' Lists 'Prod Inventory Deduct' and 'Prod Inventory Add' audit rows in the range that have no
    ''' Production_Transactions row for the same barcode. A match is a row whose Entry_Date or
    ''' Out_Date equals the log row's date exactly.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        ' The source filter appears both inside the subquery and outside it. Only the outer one
        ' limits which log rows are listed; the inner one only affects the count for rows already
        ' in those sources.
        sql = "  select I.Barcode,I.Entry_Date,I.Source,I.Warehouse,G_Weight_Gold,i.Employee
                    From Inventory_Audit_Log I
                    where  1  > (
                Select count(*) from  Production_Transactions P where I.Barcode=P.Barcode
                and I.Source in ('Prod Inventory Deduct','Prod Inventory Add')
                and (P.Entry_Date = I.Entry_Date or P.Out_Date = I.Entry_Date ))
               and I.Entry_Date between @From and @To
         and I.Source in ('Prod Inventory Deduct','Prod Inventory Add')
 order by id asc       
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        cmd.CommandTimeout = 360
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False


    End Sub

    ''' <summary>
    ''' Builds the same voucher query, date binding and grid formatting as Button2_Click, with
    ''' identical text in both currency modes. A change to one copy must be repeated in the other to
    ''' keep the two reports alike.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        ' As in Button2_Click, "Divide" makes totals divide the first amount by Rate, and any
        ' other value multiplies by it.
        If Frm_Main.Currency_Control = "Divide" Then
            sql = "Select 'RV' as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date],
Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
Rate,Total_Amount,
Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By  
from Client_Payment_Details SD,Clients C 
where Cancel_flag is null and SD.C_ID= C.ID and sd.delete_Flag='0'
and Entry_Date between  @From and @To  
          and 1 > (Select Count(*) from Fund_Statement where Action='Client RV' 
            and Notes =Receipt_Number) and Payment_Type<>'Credit Card' and Total_Amount <>'0' 
        "
            sql += " Union ALL  Select 'PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ], 
           Amount_USD*(-1) as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By 
           from Supplier_Payment_Details SD,Suppliers S where Cancel_flag is null 
           and SD.S_ID= S.ID and sd.delete_Flag='0' 
           and value_date between  @From and @To 
            and 1 > (Select Count(*) from Fund_Statement where Action='Supplier Payment' 
            and Notes =Receipt_Number)
            "
            sql += "      Union ALL  Select 'C PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Client_PV_Details SD,Clients S where Cancel_flag is null and sd.delete_Flag='0' and SD.C_ID= S.ID and value_date between  @From and @To 
               and 1 > (Select Count(*) from Fund_Statement where Action='Client PV'
                and Notes =Receipt_Number)
            "
            sql += " Union ALL  Select 'EX PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Expense_Payment_Details SD,Other_Accounts S where Cancel_flag is null and sd.delete_Flag='0' and SD.S_ID= S.ID
           and value_date between  @From and @To 
                and 1 > (Select Count(*) from Fund_Statement where (Action='Expense PV' or Action ='Expense Payment')
                and Notes =Receipt_Number)
               and payment_type <>'Cheque' and (Amount_Lbp/Rate + Amount_USD ) <>0
"
            sql += "  order by sd.ID asc"

        Else
            sql = "Select 'RV' as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date],
Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
Rate,Total_Amount,
Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By  from Client_Payment_Details SD,Clients C 
where Cancel_flag is null and SD.C_ID= C.ID and sd.delete_Flag='0' 
and Entry_Date between  @From and @To  
          and 1 > (Select Count(*) from Fund_Statement where Action='Client RV' 
            and Notes =Receipt_Number) and Payment_Type<>'Credit Card'
        "

            sql += " Union ALL  Select 'PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ], 
           Amount_USD*(-1) as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By 
           from Supplier_Payment_Details SD,Suppliers S where Cancel_flag is null 
           and SD.S_ID= S.ID and sd.delete_Flag='0' and value_date between  @From and @To 
               and 1 > (Select Count(*) from Fund_Statement where Action='Supplier Payment' 
            and Notes =Receipt_Number)
            "
            sql += " Union ALL  Select 'C PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Client_PV_Details SD,Clients S where Cancel_flag is null and sd.delete_Flag='0' and SD.C_ID= S.ID and value_date between  @From and @To 
                 and 1 > (Select Count(*) from Fund_Statement where Action='Client PV'
                and Notes =Receipt_Number)
            "
            sql += "   Union ALL  Select 'EX PV',s.NAME,Receipt_Number, Value_Date,
           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ],
           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ],
           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1),
           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By 
           from Expense_Payment_Details SD,Other_Accounts S where Cancel_flag is null and sd.delete_Flag='0' and SD.S_ID= S.ID and value_date between  @From and @To 
    and 1 > (Select Count(*) from Fund_Statement where (Action='Expense PV' or Action ='Expense Payment')
                and Notes =Receipt_Number)
            and payment_type <>'Cheque' and (Amount_Lbp/Rate + Amount_USD ) <>0
            "
            sql += " order by sd.ID asc"


        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Hides the amount and Rate columns by position when the secondary label is "-". Like the
        ' formatting below, this relies on the select-list order of the first union branch.
        If Frm_Main.Secondary_Currency_Label = "-" Then
            DG.Columns(4).Visible = False
            DG.Columns(6).Visible = False
            DG.Columns(5).Visible = False

        End If
        DG.Columns(5).DefaultCellStyle.Format = "N2"
        DG.Columns(4).DefaultCellStyle.Format = "N2"
        DG.Columns(7).DefaultCellStyle.Format = "N2"
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False
    End Sub

End Class
