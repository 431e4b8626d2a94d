' Builds the detailed cash report. On search, it composes a SQL Server query over client receipts
' and over supplier, client and expense payment vouchers, binds the result to the DG_Details grid,
' and sums its total column into cash, gold and other totals by payment type. The Load handler
' must run first, because it creates the shared connection and fills the warehouse and employee
' filters. The search button then picks Load_RV, Load_PV or Load_All from the option buttons, and
' the date range, warehouse, employee and cancellation choices feed each query's WHERE clauses.
' Each search also copies its rows into a public table, and the print button copies the totals
' into public fields before opening the print form.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Detailed_Cash_Report

    ''' <summary>
    ''' Query text, command and adapter are shared by every loader and by the Load handler. Each
    ''' call overwrites them, so they only ever hold the most recent query.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created and given its connection string only in the Load handler, so the search methods
    ''' depend on Load having run first. Each query opens and then closes it.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Receiver As String
    Public Frm As String
    Public Operation_Day As String
    ''' <summary>
    ''' Only Load_All sets this, to the text of its combined query; the RV and PV searches leave it
    ''' holding whatever it held before.
    ''' </summary>
    Public QuerySQl As String

    ''' <summary>
    ''' Snapshot of the latest search results for printing. Each search replaces it with a fresh
    ''' copy instead of sharing the table bound to the grid.
    ''' </summary>
    Public dataTableForCashReportPrint As DataTable = New DataTable
    ''' <summary>
    ''' These three are filled from the total text boxes only when the print button is clicked, so
    ''' they stay empty until then.
    ''' </summary>
    Public totalCash As String = String.Empty
    Public totalGold As String = String.Empty
    Public totalOther As String = String.Empty

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Unbinding first lets the grid drop the previous result's columns, since the three
        ' searches return different column sets.
        DG_Details.DataSource = Nothing

        ' The RV option shows receipts only and the PV option shows payments only. Any other
        ' choice falls through to the combined report.
        If RB_RV.Checked = True Then
            Me.Load_RV()
        ElseIf RB_PV.Checked = True Then
            Me.Load_PV()
        Else
            Me.Load_All()
        End If

    End Sub


    ''' <summary>
    ''' Combines receipts with three kinds of payment in one UNION ALL, with payments negated so
    ''' that summing the total column gives the net movement. Unlike the other loaders, it writes
    ''' the warehouse and employee filters straight into the SQL text.
    ''' </summary>
    Sub Load_All()
        ' The two branches differ in how payment totals convert the secondary amount. This branch
        ' divides it by Rate: 150000 secondary at rate 1500 plus 10 main gives (150000/1500 + 10)
        ' * -1 = -110.
        If Frm_Main.Currency_Control = "Divide" Then
            ' Receipts keep their stored Total_Amount and unsigned amounts, and this first
            ' SELECT's aliases name the whole UNION's columns. The date bounds are the picker text
            ' with a time appended, covering the From day's first second through the To day's last
            ' whole second, so the server must read the picker's text as a date.
            sql = "Select " & "'RV'" & " as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date]," &
            vbNewLine & "Amount_LBP as [Amount_" & Frm_Main.Secondary_Currency_Label & "]," &
            vbNewLine & "Amount_USD as [Amount_" & Frm_Main.Main_Currency_Label & "]," &
 vbNewLine & "Rate,Total_Amount," &
            vbNewLine & "Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By ," & vbTab & "Card_Type   ," &
 vbNewLine & vbTab & vbTab & vbTab & vbTab & "(Select SA.Account" &
              vbNewLine & vbTab & vbTab & vbTab & "from Setup_Accounts sa" &
              vbNewLine & vbTab & vbTab & vbTab & "where  sD.A_ID =sa.ID) as [BANK ACCOUNT],SD.Remarks" &
            vbNewLine & "from Client_Payment_Details SD,Clients C " &
            vbNewLine & "where SD.C_ID= C.ID and sd.delete_Flag='0'" &
            vbNewLine & "and Entry_Date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  "

            ' Remaining keeps rows with no Cancel_flag, Cancelled keeps only flagged rows, and a
            ' third choice adds no condition. The test is repeated for each SELECT because every
            ' part of the UNION has its own WHERE.
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            ' A blank combo adds no filter. Otherwise the text goes into an SQL literal with each
            ' single quote doubled, so a name such as O'Neil stays inside the quotes.
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "


            ' Supplier payments are negated so they offset receipts in the total. The three empty
            ' strings fill the Card_Type, BANK ACCOUNT and Remarks positions, because every SELECT
            ' in a UNION ALL must return the same eighteen columns.
            sql &= " Union ALL  Select 'PV',s.NAME,Receipt_Number, Value_Date," &
            vbNewLine & "           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ], " &
            vbNewLine & "           Amount_USD*(-1) as [ Amount_" & Frm_Main.Main_Currency_Label & " ]," &
            vbNewLine & "           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1)," &
            vbNewLine & "           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By ,'','','' as [Remarks]" &
            vbNewLine & "           from Supplier_Payment_Details SD,Suppliers S where 1=1  " &
            vbNewLine & "           and SD.S_ID= S.ID and sd.delete_Flag='0' and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            ' Client payment vouchers take the same shape and sign as supplier payments, tagged 'C
            ' PV'.
            sql &= "      Union ALL  Select 'C PV',s.NAME,Receipt_Number, Value_Date," &
            vbNewLine & "           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]," &
            vbNewLine & "           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ]," &
            vbNewLine & "           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1)," &
            vbNewLine & "           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By ,'','','' as [Remarks]" &
            vbNewLine & "           from Client_PV_Details SD,Clients S where  sd.delete_Flag='0' and SD.C_ID= S.ID and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            ' Expense payments match the other payment parts except that they keep their own
            ' Remarks in the last column.
            sql &= " Union ALL  Select 'EX PV',s.NAME,Receipt_Number, Value_Date," &
            vbNewLine & "           Amount_LBP*(-1) as [Amount_" & Frm_Main.Secondary_Currency_Label & "]," &
            vbNewLine & "           Amount_USD*(-1)as [Amount_" & Frm_Main.Main_Currency_Label & "]," &
            vbNewLine & "           Rate,(Amount_Lbp/Rate + Amount_USD) *(-1)," &
            vbNewLine & "           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By ,'','',SD.Remarks" &
            vbNewLine & "           from Expense_Payment_Details SD,Other_Accounts S where sd.delete_Flag='0' and SD.S_ID= S.ID" &
            vbNewLine & "           and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            ' The sort key is the id column of the select list, so rows from the four tables are
            ' interleaved by their detail ids rather than grouped by type or date.
            sql &= "  order by sd.ID asc"
        Else
            ' Same four-part UNION, but here each payment total multiplies the secondary amount by
            ' Rate: 100 secondary at rate 2 plus 10 main gives (100*2 + 10) * -1 = -210.
            sql = "Select " & "'RV'" & " as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date]," &
            vbNewLine & "Amount_LBP as [Amount_" & Frm_Main.Secondary_Currency_Label & "]," &
            vbNewLine & "Amount_USD as [Amount_" & Frm_Main.Main_Currency_Label & "]," &
            vbNewLine & "Rate,Total_Amount," &
            vbNewLine & "Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By," &
            vbNewLine & "Card_Type  ," &
            vbNewLine & vbTab & vbTab & vbTab & "(Select SA.Account" &
            vbNewLine & vbTab & vbTab & vbTab & "from Setup_Accounts sa" &
            vbNewLine & vbTab & vbTab & vbTab & "where  sD.A_ID =sa.ID) as [BANK ACCOUNT],SD.Remarks from Client_Payment_Details SD,Clients C " &
            vbNewLine & "where  SD.C_ID= C.ID and sd.delete_Flag='0' and Entry_Date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            sql &= " Union ALL  Select 'PV',s.NAME,Receipt_Number, Value_Date," &
            vbNewLine & "           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ], " &
            vbNewLine & "           Amount_USD*(-1) as [ Amount_" & Frm_Main.Main_Currency_Label & " ]," &
            vbNewLine & "           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1)," &
            vbNewLine & "           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,Sd.Warehouse,Sd.Modified_By,'','' ,'' as [Remarks]" &
            vbNewLine & "           from Supplier_Payment_Details SD,Suppliers S where 1=1" &
            vbNewLine & "           and SD.S_ID= S.ID and sd.delete_Flag='0' and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            sql &= " Union ALL  Select 'C PV',s.NAME,Receipt_Number, Value_Date," &
            vbNewLine & "           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]," &
            vbNewLine & "           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ]," &
            vbNewLine & "           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1)," &
            vbNewLine & "           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By ,'','','' as [Remarks]" &
            vbNewLine & "           from Client_PV_Details SD,Clients S where  sd.delete_Flag='0' and SD.C_ID= S.ID and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            sql &= "   Union ALL  Select 'EX PV',s.NAME,Receipt_Number, Value_Date," &
            vbNewLine & "           Amount_LBP*(-1) as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]," &
            vbNewLine & "           Amount_USD*(-1)as [ Amount_" & Frm_Main.Main_Currency_Label & " ]," &
            vbNewLine & "           Rate,(Amount_Lbp*Rate + Amount_USD) *(-1)," &
            vbNewLine & "           Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,Sd.Warehouse,Sd.Modified_By ,'','',SD.Remarks" &
            vbNewLine & "           from Expense_Payment_Details SD,Other_Accounts S where   sd.delete_Flag='0' and SD.S_ID= S.ID and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by ='" & CB_Employees.Text.Replace("'", "''") & "' "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            sql &= " order by sd.ID asc"
        End If

        ' The filter values are already embedded in the text, so this command is built without
        ' parameters.
        QuerySQl = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        ' The connection is opened explicitly, so Fill leaves it open and the Finally closes it.
        ' If the query fails, the connection is still closed and the exception leaves the method
        ' before the grid is rebound.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Details.DataSource = dt
        ' Indexes follow the SELECT order: 4 secondary amount, 5 main amount, 6 Rate, 7 total, 8
        ' Payment_Type. A secondary label of "-" hides both amounts and Rate, leaving only the
        ' total.
        If Frm_Main.Secondary_Currency_Label = "-" Then
            DG_Details.Columns(4).Visible = False
            DG_Details.Columns(6).Visible = False
            DG_Details.Columns(5).Visible = False
        End If
        DG_Details.Columns(5).DefaultCellStyle.Format = "N2"
        DG_Details.Columns(4).DefaultCellStyle.Format = "N2"
        DG_Details.Columns(7).DefaultCellStyle.Format = "N2"


        ' Clear empties the table handed out by the previous search. Clone then gives a new empty
        ' table with this result's schema, and ImportRow copies each row into it, so the print
        ' copy holds its own rows separate from the grid's table.
        dataTableForCashReportPrint.Clear()
        dataTableForCashReportPrint = dt.Clone
        For Each row As DataRow In dt.Rows
            dataTableForCashReportPrint.ImportRow(row)
        Next


        ' The running totals live in the text boxes as text and are re-parsed with CDbl on each
        ' row: "0" plus 25.5 becomes "25.5", then plus 10 becomes "35.5".
        T_Total.Text = "0"
        T_TOTAL_GOLD.Text = "0"
        T_Total_Other.Text = "0"
        Try
            Dim i As Integer = 0
            Do
                ' Payment_Type is matched case-sensitively. CASH, Cash and Gold-Cash count as
                ' cash, and Gold and GOLD count as gold. Anything else, including lowercase cash
                ' or a blank type, goes to other.
                If DG_Details.Item(8, i).Value.ToString = "CASH" Or DG_Details.Item(8, i).Value.ToString = "Cash" Or DG_Details.Item(8, i).Value.ToString = "Gold-Cash" Then
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                ElseIf DG_Details.Item(8, i).Value.ToString = "Gold" Or DG_Details.Item(8, i).Value.ToString = "GOLD" Then
                    T_TOTAL_GOLD.Text = CDbl(T_TOTAL_GOLD.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                Else
                    T_Total_Other.Text = CDbl(T_Total_Other.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                End If
                ' The body runs before the test, and the loop stops when i reaches Rows.Count - 1,
                ' so with 3 grid rows it sums rows 0 and 1. With no rows, or with a value CDbl
                ' cannot read, an exception ends the loop and the empty Catch keeps whatever was
                ' summed so far.
                i += 1
            Loop Until i = DG_Details.Rows.Count - 1

        Catch ex As Exception

        End Try
        ' Only the cash total is passed through the Standard format; the gold and other totals
        ' keep the plain text of their last sum.
        T_Total.Text = Format(T_Total.Text, "Standard")
    End Sub

    ''' <summary>
    ''' Lists payments only, from the same three payment tables that Load_All uses, without negating
    ''' the amounts. Warehouse and employee filters are sent as command parameters.
    ''' </summary>
    Sub Load_PV()
        ' This branch multiplies the secondary amount by Rate, so 100 secondary at rate 2 plus 10
        ' main totals 210. It adds no ORDER BY, leaving row order to the server, while the other
        ' branch divides and sorts by id.
        If Frm_Main.Currency_Control = "Multiply" Then
            sql = " Select 'PV' as [RV/PV],s.NAME,Receipt_Number, Value_Date," & vbNewLine &
            "           Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]," & vbNewLine &
            "Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ], Rate," & vbNewLine &
            "            (Amount_Lbp*Rate + Amount_USD) as [Total Amount]," & vbNewLine &
            "                Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,'' as [Remarks] from Supplier_Payment_Details SD,Suppliers S" & vbNewLine &
            "where  SD.S_ID= S.ID and sd.delete_Flag='0' and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' " & vbNewLine
            ' The placeholders are written into the text only when the combo is non-blank. The
            ' values are bound later, once the text is complete.
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
            ' The later SELECTs skip the currency aliases because a UNION takes its column names
            ' from the first SELECT. Each part returns fourteen columns, with id at index 12 and
            ' Remarks last.
            sql &= " Union All" & vbNewLine &
           "        Select 'C PV' as [RV/PV],s.NAME,Receipt_Number, Value_Date," & vbNewLine &
            "                Amount_LBP, Amount_USD, Rate," & vbNewLine &
            "                (Amount_Lbp*Rate + Amount_USD) as [Total Amount]," & vbNewLine &
            "                Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,'' as [Remarks] from Client_PV_Details SD,Clients S " & vbNewLine &
            "where SD.C_ID= S.ID and sd.delete_Flag='0'  and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' " & vbNewLine
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
            sql &= " Union All" & vbNewLine &
            "        Select 'EX PV' as [RV/PV],s.NAME,Receipt_Number, Value_Date," & vbNewLine &
            "                Amount_LBP, Amount_USD, Rate," & vbNewLine &
            "                (Amount_Lbp*Rate + Amount_USD) as [Total Amount]," & vbNewLine &
            "                Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,SD.Remarks" & vbNewLine &
            "                from Expense_Payment_Details SD,Other_Accounts S" & vbNewLine &
            "                where SD.S_ID= S.ID and sd.delete_Flag='0' " & vbNewLine &
            "                and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' " & vbNewLine &
            "      " & vbNewLine
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
        Else
            ' Dividing variant: 150000 secondary at rate 1500 plus 10 main totals 110.
            sql = " Select 'PV' as [RV/PV],s.NAME,Receipt_Number, Value_Date," & vbNewLine &
            "           Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]," & vbNewLine &
            "Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ], Rate," & vbNewLine &
            "            (Amount_Lbp/Rate + Amount_USD) as [Total Amount]," & vbNewLine &
            "                Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,'' as [Remarks]" & vbNewLine &
            "            from Supplier_Payment_Details SD,Suppliers S where sd.delete_Flag='0' " & vbNewLine &
            "        and SD.S_ID= S.ID and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' " & vbNewLine &
            "        "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
            sql &= " Union All" & vbNewLine &
            "        Select 'C PV' as [RV/PV],s.NAME,Receipt_Number, Value_Date," & vbNewLine &
            "                Amount_LBP, Amount_USD, Rate," & vbNewLine &
            "                (Amount_Lbp/Rate + Amount_USD) as [Total Amount]," & vbNewLine &
            "                Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,'' as [Remarks] from Client_PV_Details SD,Clients S " & vbNewLine &
            "where sd.delete_Flag='0'  and SD.C_ID= S.ID " & vbNewLine &
            "and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' " & vbNewLine
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
            sql &= " Union All" & vbNewLine &
            "        Select 'EX PV' as [RV/PV],s.NAME,Receipt_Number, Value_Date," & vbNewLine &
            "                Amount_LBP, Amount_USD, Rate," & vbNewLine &
            "                   (Amount_Lbp/Rate + Amount_USD) as [Total Amount]," & vbNewLine &
            "                Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id ,SD.Remarks" & vbNewLine &
            "                from Expense_Payment_Details SD,Other_Accounts S" & vbNewLine &
            "                where SD.S_ID= S.ID  and sd.delete_Flag='0' " & vbNewLine &
            "                and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' " & vbNewLine &
            "           "
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "
            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If
            sql &= " order by sd.ID asc"
        End If
        ' Both parameters are added every time. When a combo is blank, its placeholder is absent
        ' from the text and the bound value goes unused.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employees.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Details.DataSource = dt

        dataTableForCashReportPrint.Clear()
        dataTableForCashReportPrint = dt.Clone
        For Each row As DataRow In dt.Rows
            dataTableForCashReportPrint.ImportRow(row)
        Next

        ' Columns 4 to 8 hold the same fields as in Load_All, so the totals loop below reads
        ' column 7 as the total and column 8 as Payment_Type.
        DG_Details.Columns(7).DefaultCellStyle.Format = "N2"
        DG_Details.Columns(5).DefaultCellStyle.Format = "N2"
        DG_Details.Columns(4).DefaultCellStyle.Format = "N2"
        If Frm_Main.Secondary_Currency_Label = "-" Then
            DG_Details.Columns(4).Visible = False
            DG_Details.Columns(6).Visible = False
            DG_Details.Columns(5).Visible = False
        End If
        ' Same totalling rules as in Load_All, with the same stop at Rows.Count - 1 and the same
        ' silent end on an exception. Because this query does not negate amounts, the totals carry
        ' the signs stored in the tables.
        T_Total.Text = "0"
        T_TOTAL_GOLD.Text = "0"
        T_Total_Other.Text = "0"
        Try
            Dim i As Integer = 0
            Do
                If DG_Details.Item(8, i).Value.ToString = "CASH" Or DG_Details.Item(8, i).Value.ToString = "Cash" Or DG_Details.Item(8, i).Value.ToString = "Gold-Cash" Then
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                ElseIf DG_Details.Item(8, i).Value.ToString = "Gold" Or DG_Details.Item(8, i).Value.ToString = "GOLD" Then
                    T_TOTAL_GOLD.Text = CDbl(T_TOTAL_GOLD.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                Else
                    T_Total_Other.Text = CDbl(T_Total_Other.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                End If
                i += 1
            Loop Until i = DG_Details.Rows.Count - 1

        Catch
        End Try
        T_Total.Text = Format(T_Total.Text, "Standard")
    End Sub


    ''' <summary>
    ''' The totals are copied exactly as displayed, including the cash total's formatting, so they
    ''' reflect the last search. The print form is then shown without blocking this one.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        totalCash = T_Total.Text
        totalGold = T_TOTAL_GOLD.Text
        totalOther = T_Total_Other.Text
        Frm_Print_Cash_Report.Show()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()

    End Sub

    ''' <summary>
    ''' Receipts only, from Client_Payment_Details with their stored Total_Amount and unsigned
    ''' amounts, sorted by receipt number, with warehouse and employee sent as parameters.
    ''' </summary>
    Sub Load_RV()
        ' This branch lists the main amount before the secondary one and returns no id column, so
        ' index 4 holds the main amount here but the secondary amount in the other branch. Both
        ' branches keep Rate at 6, Total_Amount at 7 and Payment_Type at 8 for the totals loop.
        If Frm_Main.Currency_Control = "Divide" Then
            sql = "Select " & "'RV'" & " as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date]," & vbNewLine &
            "            Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ] ," & vbNewLine &
            "            Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]" & vbNewLine &
            "                , Rate,Total_Amount,Payment_Type,Cheque_Number, Bank,Cash_Date,PD.Remarks " & vbNewLine &
            "            from Client_Payment_Details PD,Clients C " & vbNewLine &
            "            where  PD.C_ID= C.ID and pd.delete_Flag='0'" & vbNewLine &
            "            and Entry_Date between  '" & DTP_From.Text & " 00:00:00 AM' " & vbNewLine &
            "            and '" & DTP_TO.Text & " 11:59:59 PM'  "
            If CB_Warehouse.Text <> "" Then sql &= " and pd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and pd.modified_by = @Employee "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            ' ORDER BY is appended directly after the last condition. Each earlier clause ends in
            ' a space or line break, which keeps the keywords apart.
            sql &= "order by receipt_number asc"
        Else
            sql = "Select " & "'RV'" & " as [RV/PV],c.name ,Receipt_Number, Entry_Date as [Date]," & vbNewLine &
            "Amount_LBP as [ Amount_" & Frm_Main.Secondary_Currency_Label & " ]," & vbNewLine &
            "Amount_USD as [ Amount_" & Frm_Main.Main_Currency_Label & " ]," & vbNewLine &
            "Rate,Total_Amount," & vbNewLine &
            "Payment_Type,Cheque_Number, Bank,Cash_Date,sd.id,sd.Remarks from Client_Payment_Details SD,Clients C " & vbNewLine &
            "where  sd.delete_Flag='0' and SD.C_ID= C.ID and Entry_Date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'  " & vbNewLine
            If CB_Warehouse.Text <> "" Then sql &= " and sd.warehouse = @Warehouse "
            If CB_Employees.Text <> "" Then sql &= " and sd.modified_by = @Employee "

            If RB_REMAINING.Checked = True Then
                sql &= " AND  Cancel_flag is null "
            ElseIf RB_CANCELLED_TRANSACTIONS.Checked = True Then
                sql &= " AND  Cancel_flag is not null "
            End If

            sql &= "order by receipt_number asc"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employees.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Details.DataSource = dt
        If Frm_Main.Secondary_Currency_Label = "-" Then
            DG_Details.Columns(4).Visible = False
            DG_Details.Columns(5).Visible = False
            DG_Details.Columns(6).Visible = False
        End If
        DG_Details.Columns(7).DefaultCellStyle.Format = "N2"
        DG_Details.Columns(4).DefaultCellStyle.Format = "N2"
        DG_Details.Columns(5).DefaultCellStyle.Format = "N2"
        ' Unlike the other loaders, this one also gives Rate at index 6 two decimals.
        DG_Details.Columns(6).DefaultCellStyle.Format = "N2"

        dataTableForCashReportPrint.Clear()
        dataTableForCashReportPrint = dt.Clone
        For Each row As DataRow In dt.Rows
            dataTableForCashReportPrint.ImportRow(row)
        Next

        T_Total.Text = "0"
        T_TOTAL_GOLD.Text = "0"
        T_Total_Other.Text = "0"
        Try

            Dim i As Integer = 0
            Do
                If DG_Details.Item(8, i).Value.ToString = "CASH" Or DG_Details.Item(8, i).Value.ToString = "Cash" Or DG_Details.Item(8, i).Value.ToString = "Gold-Cash" Then
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                ElseIf DG_Details.Item(8, i).Value.ToString = "Gold" Or DG_Details.Item(8, i).Value.ToString = "GOLD" Then
                    T_TOTAL_GOLD.Text = CDbl(T_TOTAL_GOLD.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                Else
                    T_Total_Other.Text = CDbl(T_Total_Other.Text) + CDbl(DG_Details.Item(7, i).Value.ToString)
                End If
                i += 1
            Loop Until i = DG_Details.Rows.Count - 1
        Catch
        End Try
        T_Total.Text = Format(T_Total.Text, "Standard")

    End Sub
    ''' <summary>
    ''' Prepares the form before any search: language, layout and hover text first, then the shared
    ''' connection and the two filter combos.
    ''' </summary>
    Private Sub Frm_Reports_Cash_Report_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' An OFF setting locks the warehouse choice, leaving the default warehouse set below as
        ' the filter for every search.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        ' Binding to the user's warehouse table fills the list. Setting Text afterwards preselects
        ' the default warehouse, so searches are filtered by it unless the selection is changed.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        'load all users
        sql = " select user_name FROM users where delete_Flag='0' " & vbNewLine &
              "                and (Warehouse = @Default_Warehouse   or warehouse ='All' )" & vbNewLine &
              "                order by user_name asc  "
        ' Only users who are not deleted and belong to the default warehouse or to 'All' are
        ' listed, in name order. The warehouse is passed as a parameter.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Default_Warehouse", Frm_Main.Default_Warehouse)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Names reach CB_Employees through DG_Temp using the same loop shape as the totals,
        ' stopping at Rows.Count - 1. An exception from an empty result is swallowed, leaving the
        ' list without names.
        DG_Temp.DataSource = dt
        Try
            Dim i As Integer = 0
            Do
                CB_Employees.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try
        ' Disable Date ranges to be added to show all Items
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            ' While the pickers are disabled, every search uses the dates they started with.
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub
End Class
