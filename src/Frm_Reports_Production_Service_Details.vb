' Builds a production service report in a form. On load it fills the supplier and service-type
' lists. Each of the two report buttons builds a filtered query over Production_Details joined to
' Production_Order, Suppliers and Clients, shows the rows in DG and sums columns into the total
' boxes. The report queries are built as text from the same optional conditions, while the user's
' values go in as parameters through AddFilterParameters. Picking or typing a supplier stores its
' ID in S_ID, which every later report query reads as a filter.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Reports_Production_Service_Details
    ''' <summary>
    ''' These four fields are shared by all methods, and each query replaces sql, cmd and adp. A
    ''' value in them is only good until the next query is built.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler and reused by every query, which opens it just before its
    ''' Fill and closes it afterwards.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public Frm As String
    ''' <summary>
    ''' Supplier ID kept as text. An empty value means no supplier filter. VB's string comparison
    ''' treats Nothing as "", so S_ID &lt;&gt; "" is False before any supplier lookup has run.
    ''' </summary>
    Public S_ID As String

    Private Sub Frm_Reports_Production_Service_Details_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)


        con = New SqlConnection

        ' Takes the first appSettings entry by position, not by key, so changing the order of
        ' those config entries changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Supplier.Items.Clear()
        ' Lists only suppliers whose delete_flag is '0', sorted by name. The table is bound to
        ' DG_DROP, and the loop below copies its first column into the combo box.
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Suppliers As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Suppliers)
        con.Close()
        DG_DROP.DataSource = dt_Suppliers

        Try
            Dim Counter As Integer
            Counter = 0
            ' Do...Loop Until runs its body before testing, and it stops once Counter equals the
            ' grid's row count minus one. Any error, such as reading a row that isn't there, ends
            ' the loop through the empty Catch and keeps the names added so far.
            Do
                CB_Supplier.Items.Add(DG_DROP.Item(0, Counter).Value.ToString)
                Counter = Counter + 1
            Loop Until Counter = DG_DROP.Rows.Count - 1
        Catch
        End Try

        CB_Type_Of_Service.Items.Clear()


        ' Takes every distinct Type in Production_Details, with no delete_flag condition, so types
        ' that appear only on deleted rows are also offered.
        sql = " select Distinct Type FROM Production_Details  "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Service_Types As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Service_Types)
        con.Close()
        DG_Temp.DataSource = dt_Service_Types

        Try
            Dim Counter As Integer
            Counter = 0
            Do
                CB_Type_Of_Service.Items.Add(DG_Temp.Item(0, Counter).Value.ToString)
                Counter = Counter + 1
            Loop Until Counter = DG_Temp.Rows.Count - 1
        Catch
        End Try


        ' With access "OFF" the user can't change the range, but the pickers' current values still
        ' go into every report query.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        Else

        End If
    End Sub

    ''' <summary>
    ''' All eight parameters are added each time, whether or not the built text refers to them. The
    ''' conditions appended by the callers decide which ones take effect. It must run after cmd is
    ''' replaced and before the Fill, because it writes into whatever cmd holds.
    ''' </summary>
    Private Sub AddFilterParameters()
        ' The range runs from the start of the From day to the last second of the To day. The
        ' dates go as date values, so the picker's display format and the server's date order do
        ' not matter.
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        ' If the To picker shows 09:15 on some day, this sends 23:59:59 of that day, so BETWEEN
        ' includes the whole day.
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        ' S_ID is Nothing until a supplier lookup runs. Substituting "" keeps the parameter
        ' supplied with a value.
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        ' Text is sent exactly as typed. An empty box adds no condition, so the empty value is
        ' never compared.
        cmd.Parameters.AddWithValue("@Ref_Number", T_Refernece_Number.Text)
        cmd.Parameters.AddWithValue("@PO_Number", T_PO_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Type", CB_Type_Of_Service.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Status", CB_Status.Text)
    End Sub

    ''' <summary>
    ''' Looks up the chosen name among suppliers that aren't deleted. If no row comes back, reading
    ''' cell (0,0) throws and the Catch clears both the box and S_ID.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Supplier As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Supplier)
            con.Close()
            DG_Temp.DataSource = dt_Supplier
            ' If several suppliers share the name, the first returned row's ID is used.
            S_ID = DG_Temp.Item(0, 0).Value.ToString


        Catch
            ' Clearing the text raises TextChanged, which runs the lookup again for an empty name.
            CB_Supplier.Text = ""
            S_ID = ""

        End Try

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reports only stone rows (Black Diamond, Colored Stone, White Diamond) with the shared
    ''' filters, then fills the total boxes from the result.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Specs joins "Ct:", the carat and then cut, clarity and color with spaces. Under SQL
        ' Server's default null concatenation, a NULL in any of them makes Specs NULL.
        ' Loss_Weight_Revenue with Loss_Selling 5, Loss 3 and Weight 20 is 2*20*0.01 = 0.4.
        ' Working_Minutes is NULL when Finish_Date is NULL.
        sql = "Select
    pd.Entry_Date, Pd.Modified_By,PO.Line1 as [Barcode],
                                                      Type, 'Ct:'+convert(nvarchar(50),Carat) + ' '+ Cut + ' ' + Clarity+' '+Color as [Specs], 
                            Convert(nvarchar(40), Stones_Qty) as [Stone_QTY],
                             Total_Selling_Price, Weight_Before, Weight_After, Carat, C.Name, PO.Expected_Delivery_Date, Loss, Loss_Selling, (Loss_Selling - Loss) * Weight * 0.01 as [Loss_Weight_Revenue]
                        ,Pd.Finish_Date,datediff(mi, Pd.Entry_Date, Pd.Finish_Date) as [Working_Minutes] 
                            From Production_Details PD, Production_Order PO , Suppliers S, Clients C
                              Where 1 = 1 And PO.Ref_Number = PD.PO_ID And PD.S_ID = S.ID And PO.C_ID = C.ID
                                And PD.delete_Flag ='0' and PO.Delete_Flag='0'
                  And type in ('Black Diamond','Colored Stone','White Diamond')  "

        ' The date range applies to the detail's Entry_Date or to the order's LAST_MODIFIED,
        ' depending on which option is checked.
        If RB_ENTRY_DATE.Checked = True Then
            sql &= "    and PD.Entry_date between @FromDate and @ToDate "
        Else
            sql &= "    and PO.LAST_MODIFIED between @FromDate and @ToDate "
        End If

        If S_ID <> "" Then
            sql &= " and S.ID=@S_ID "
        End If

        ' With neither status option checked, no status condition is added and both pending and
        ' finished orders appear.
        If RD_Pending.Checked = True Then
            sql &= " and PO.Status Not in ( 'Finished - Sell','Finished - Stock') "
        ElseIf RD_Finished.Checked = True Then
            sql &= " and PO.Status in ( 'Finished - Sell','Finished - Stock') "
        End If

        If T_Refernece_Number.Text <> "" Then
            sql &= " and PD.Ref_Number =@Ref_Number "
        End If

        If T_PO_NUMBER.Text <> "" Then
            sql &= " and  PO.Ref_Number=@PO_Number "
        End If

        If CB_EXCLUDE_IMPORT.Checked = True Then
            sql &= " and PD.Import_Flag='0' "
        End If

        If CB_Line3.Checked = True Then
            sql &= " and PD.Line3='1' "
        End If

        If CB_Type_Of_Service.Text <> "" Then
            sql &= " and type =@Type "
        End If

        If CB_Stock_Type.Text <> "" Then
            sql &= " and Stock_Type=@Stock_Type "
        End If

        If CB_Status.Text <> "" Then
            sql &= " and pd.Status=@Status "
        End If

        ' Order matters: the command is built from the finished text, then the parameters are
        ' added, then the adapter wraps that command.
        cmd = New SqlCommand(sql, con)
        AddFilterParameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt_Details As New DataTable
        con.Open()
        ' Finally closes the connection even if the query fails. The exception still leaves the
        ' handler, so the grid and totals keep their old values.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Details)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt_Details


        'the total calculation
        T_TOTAL_LABOR_COST.Text = "0"
        T_TOTAL_LABOR_SELLING.Text = "0"
        T_Total_Carat.Text = "0"
        T_Total_Stones.Text = "0"
        T_Total_Cost.Text = "0"
        T_Total_Selling.Text = "0"
        T_Total_Revenue.Text = "0"
        T_Total_Weight_Difference.Text = "0"
        T_Total_Weight.Text = "0"
        T_Total_Loss_Difference.Text = "0"

        T_TOTAL_JOBS_IN_HOURS.Text = "0"
        T_TOTAL_JOB_MINUTES.Text = "0"

        ' Totals are kept as text in the boxes, and each row's value is added with CDbl. Each
        ' total has its own Try, so a missing column, a NULL or a value that won't convert leaves
        ' that total unchanged for that row. This query returns no Cost Price, labor, Selling
        ' Price or #Stones columns, so those lookups throw and their boxes stay "0".
        If dt_Details.Rows.Count > 0 Then
            Dim DGCounter As Integer = 0
            Do

                Try
                    T_Total_Cost.Text = CStr(CDbl(T_Total_Cost.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Cost Price")))
                Catch

                End Try

                Try
                    T_TOTAL_LABOR_COST.Text = CStr(CDbl(T_TOTAL_LABOR_COST.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Total_Labor_Cost")))
                Catch

                End Try

                Try
                    T_TOTAL_LABOR_SELLING.Text = CStr(CDbl(T_TOTAL_LABOR_SELLING.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Total_Labor_Selling")))
                Catch

                End Try

                Try
                    T_Total_Selling.Text = CStr(CDbl(T_Total_Selling.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Selling Price")))
                Catch

                End Try

                Try
                    T_Total_Carat.Text = CStr(CDbl(T_Total_Carat.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Carat")))
                Catch

                End Try



                Try
                    ' Adds Weight_Before minus Weight_After per row. For example, 12.5 and 12.1
                    ' add about 0.4.
                    T_Total_Weight_Difference.Text = CStr(CDbl(T_Total_Weight_Difference.Text) + (CDbl(dt_Details.Rows(DGCounter).Item("Weight_Before")) - CDbl(dt_Details.Rows(DGCounter).Item("Weight_After"))))
                Catch

                End Try

                Try
                    T_Total_Stones.Text = CStr(CDbl(T_Total_Stones.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("#Stones")))
                Catch

                End Try
                Try
                    ' A row with NULL Loss, Loss_Selling or Weight has a NULL Loss_Weight_Revenue.
                    ' CDbl throws on it, so the row adds nothing.
                    T_Total_Loss_Difference.Text = CStr(CDbl(T_Total_Loss_Difference.Text) + CDbl(dt_Details.Rows(DGCounter).Item("Loss_Weight_Revenue")))
                Catch

                End Try


                DGCounter = DGCounter + 1
            Loop Until DGCounter = dt_Details.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Reports all service types in one result set. Three UNION ALL branches, for metal, stone and
    ''' every other Type, each repeat the full set of filters. Totals follow, and two summary
    ''' queries for metal weight and job time run only when rows exist.
    ''' </summary>
    Private Sub B_Load_Click(sender As System.Object, e As System.EventArgs) Handles B_Load.Click
        ' The metal branch fixes Cost Price, Selling Price and #Stones to '0'. It fills the labor
        ' columns instead: Total_Labor_Cost is Labor_Cost_Gram*Weight_After + Labor_Cost_Fixed,
        ' for example 2*10 + 5 = 25.
        sql = " Select 
pd.Entry_Date,Pd.Modified_By,                                
S.Name,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                '0' AS [Cost Price],'0' as [Selling Price],
                                 Stock_Type as [Type], 
                                'Wt: '+convert(nvarchar(50),Weight_After)+'(g)' as [Weight],'0' as [#Stones],
                                Labor_Selling_Gram *Weight_After18K + Labor_Selling_Fixed as [Item_Price] ,
                                Weight_Before,Weight_After,Carat
                                ,C.Name as [Client_Name],PO.Expected_Delivery_Date,Loss,Loss_Selling,(Loss_Selling-Loss)*Weight*0.01 as [Loss_Weight_Revenue]
                                    ,Pd.Finish_Date,datediff(mi, Pd.Entry_Date, Pd.Finish_Date) as [Working_Minutes],
                                 Labor_Cost_Gram, Labor_Cost_Fixed, Labor_Selling_Gram, 
                  Labor_Selling_Fixed, ( Labor_Cost_Gram*Weight_After + Labor_Cost_Fixed) as [Total_Labor_Cost],
            (Labor_Selling_Gram*Weight_After + Labor_Selling_Fixed) as [Total_Labor_Selling],PO.Line1 as [Barcode]
                              From Production_Details PD, Production_Order PO ,  Suppliers S, Clients C
                              where PO.Ref_Number=PD.PO_ID and  S.ID=PD.S_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.Delete_Flag='0'
                              and ( type= 'Gold/Silver/Platinum'  )  "
        If RB_ENTRY_DATE.Checked = True Then
            sql &= "    and PD.Entry_date between @FromDate and @ToDate "
        Else
            sql &= "    and PO.LAST_MODIFIED between @FromDate and @ToDate "
        End If


        If S_ID <> "" Then
            sql &= " and S.ID=@S_ID "
        End If

        If T_PO_NUMBER.Text <> "" Then
            sql &= " and  PO.Ref_Number=@PO_Number "
        End If

        If CB_EXCLUDE_IMPORT.Checked = True Then
            sql &= " and PD.Import_Flag='0' "
        End If

        If CB_Line3.Checked = True Then
            sql &= " and PD.Line3='1' "
        End If

        If RD_Pending.Checked = True Then
            sql &= " and PO.Status Not in ( 'Finished - Sell','Finished - Stock') "
        ElseIf RD_Finished.Checked = True Then
            sql &= " and PO.Status in ( 'Finished - Sell','Finished - Stock') "
        End If

        ' Because every branch keeps its own Type condition, choosing White Diamond here leaves
        ' the metal and "other" branches empty, and only stone rows return.
        If CB_Type_Of_Service.Text <> "" Then
            sql &= " and type =@Type "
        End If

        If T_Refernece_Number.Text <> "" Then
            sql &= " and PD.Ref_Number =@Ref_Number "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql &= " and Stock_Type=@Stock_Type "
        End If

        If CB_Status.Text <> "" Then
            sql &= " and pd.Status=@Status "
        End If

        ' UNION ALL matches columns by position, and the result's names come from the first
        ' branch. Here Total_Cost_Price lands in Cost Price, Specs in Weight and Stones_Qty in
        ' #Stones. The six '0' values fill the labor columns. All three branches must keep the
        ' same column count and order.
        sql &= "    Union All Select 
    pd.Entry_Date,Pd.Modified_By,
                                S.Name,
                                 PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PD.Total_Cost_Price,PD.Total_Selling_Price, 
                          Type, 'Ct:'+convert(nvarchar(50),Carat) + ' '+ Cut + ' ' + Clarity+' '+Color, 
                            convert(nvarchar(40),Stones_Qty),
                             Total_Selling_Price,Weight_Before,Weight_After,Carat,C.Name,PO.Expected_Delivery_Date,Loss,Loss_Selling,(Loss_Selling-Loss)*Weight*0.01 as [Loss_Weight_Revenue]
                        ,Pd.Finish_Date,datediff(mi, Pd.Entry_Date, Pd.Finish_Date) as [Working_Minutes],'0','0','0','0','0','0',PO.Line1 
                            From Production_Details PD, Production_Order PO ,Suppliers S, Clients C
                              where 1=1 and PO.Ref_Number=PD.PO_ID  and PD.S_ID=S.ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.Delete_Flag='0'
                  and type in ('Black Diamond','Colored Stone','White Diamond')  "
        If RB_ENTRY_DATE.Checked = True Then
            sql &= "    and PD.Entry_date between @FromDate and @ToDate "
        Else
            sql &= "    and PO.LAST_MODIFIED between @FromDate and @ToDate "
        End If


        If S_ID <> "" Then
            sql &= " and S.ID=@S_ID "
        End If
        If RD_Pending.Checked = True Then
            sql &= " and PO.Status Not in ( 'Finished - Sell','Finished - Stock') "
        ElseIf RD_Finished.Checked = True Then
            sql &= " and PO.Status in ( 'Finished - Sell','Finished - Stock') "
        End If
        If T_Refernece_Number.Text <> "" Then
            sql &= " and PD.Ref_Number =@Ref_Number "
        End If

        If T_PO_NUMBER.Text <> "" Then
            sql &= " and  PO.Ref_Number=@PO_Number "
        End If

        If CB_EXCLUDE_IMPORT.Checked = True Then
            sql &= " and PD.Import_Flag='0' "
        End If

        If CB_Line3.Checked = True Then
            sql &= " and PD.Line3='1' "
        End If
        If CB_Type_Of_Service.Text <> "" Then
            sql &= " and type =@Type "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql &= " and Stock_Type=@Stock_Type "
        End If

        If CB_Status.Text <> "" Then
            sql &= " and pd.Status=@Status "
        End If


        ' The remaining branch takes every Type outside the four named ones, with its own
        ' Cost_Price and Selling_Price and pd.Description in the Weight column.
        sql &= "  Union All Select 
pd.Entry_Date,Pd.Modified_By,
                                S.Name,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PD.Cost_Price,PD.Selling_Price, 
                        Type,pd.Description,Stones_Qty,Selling_Price,Weight_Before,Weight_After,Carat,C.Name,
                            PO.Expected_Delivery_Date,Loss,Loss_Selling,(Loss_Selling-Loss)*Weight*0.01 as [Loss_Weight_Revenue]
                     ,Pd.Finish_Date,datediff(mi, Pd.Entry_Date, Pd.Finish_Date) as [Working_Minutes] ,'0','0','0','0','0','0',PO.Line1 
                             From Production_Details PD, Production_Order PO,Suppliers S, Clients C
                              where 1=1 and PO.Ref_Number=PD.PO_ID and PD.S_ID=S.ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.Delete_Flag='0'
                    and type Not in ('Gold/Silver/Platinum','Black Diamond','Colored Stone','White Diamond') "


        If RB_ENTRY_DATE.Checked = True Then
            sql &= "    and PD.Entry_date between @FromDate and @ToDate "
        Else
            sql &= "    and PO.LAST_MODIFIED between @FromDate and @ToDate "
        End If

        If S_ID <> "" Then
            sql &= " and S.ID=@S_ID "
        End If
        If RD_Pending.Checked = True Then
            sql &= " and PO.Status Not in ( 'Finished - Sell','Finished - Stock') "
        ElseIf RD_Finished.Checked = True Then
            sql &= " and PO.Status in ( 'Finished - Sell','Finished - Stock') "
        End If

        If T_Refernece_Number.Text <> "" Then
            sql &= " and PD.Ref_Number =@Ref_Number "
        End If

        If T_PO_NUMBER.Text <> "" Then
            sql &= " and  PO.Ref_Number=@PO_Number "
        End If

        If CB_EXCLUDE_IMPORT.Checked = True Then
            sql &= " and PD.Import_Flag='0' "
        End If

        If CB_Line3.Checked = True Then
            sql &= " and PD.Line3='1' "
        End If
        If CB_Type_Of_Service.Text <> "" Then
            sql &= " and type =@Type "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql &= " and Stock_Type=@Stock_Type "
        End If

        If CB_Status.Text <> "" Then
            sql &= " and pd.Status=@Status "
        End If


        ' The same eight parameters serve all three branches, since each branch refers to them by
        ' the same names.
        cmd = New SqlCommand(sql, con)
        AddFilterParameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt_Details As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Details)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt_Details


        T_TOTAL_LABOR_COST.Text = "0"
        T_TOTAL_LABOR_SELLING.Text = "0"
        T_Total_Carat.Text = "0"
        T_Total_Stones.Text = "0"
        T_Total_Cost.Text = "0"
        T_Total_Selling.Text = "0"
        T_Total_Revenue.Text = "0"
        T_Total_Weight_Difference.Text = "0"
        T_Total_Weight.Text = "0"
        T_Total_Loss_Difference.Text = "0"
        T_TOTAL_JOBS_IN_HOURS.Text = "0"
        T_TOTAL_JOB_MINUTES.Text = "0"
        ' Hours and minutes are reset with the other totals, so when no rows match they show 0.
        If dt_Details.Rows.Count > 0 Then
            Dim DGCounter As Integer = 0
            Do

                Try
                    ' Metal rows contribute 0 here because their Cost Price is the literal '0'.
                    ' Stone and other rows contribute their stored prices.
                    T_Total_Cost.Text = CStr(CDbl(T_Total_Cost.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Cost Price")))
                Catch

                End Try

                Try
                    ' Only metal rows carry nonzero labor totals; the other branches supply '0'.
                    T_TOTAL_LABOR_COST.Text = CStr(CDbl(T_TOTAL_LABOR_COST.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Total_Labor_Cost")))
                Catch

                End Try

                Try
                    T_TOTAL_LABOR_SELLING.Text = CStr(CDbl(T_TOTAL_LABOR_SELLING.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Total_Labor_Selling")))
                Catch

                End Try

                Try
                    T_Total_Selling.Text = CStr(CDbl(T_Total_Selling.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Selling Price")))
                Catch

                End Try

                Try
                    T_Total_Carat.Text = CStr(CDbl(T_Total_Carat.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Carat")))
                Catch

                End Try


                Try
                    T_Total_Weight_Difference.Text = CStr(CDbl(T_Total_Weight_Difference.Text) + (CDbl(dt_Details.Rows(DGCounter).Item("Weight_Before")) - CDbl(dt_Details.Rows(DGCounter).Item("Weight_After"))))
                Catch

                End Try

                Try
                    ' #Stones is text in every branch ('0' or a converted quantity), so CDbl
                    ' parses it. A NULL quantity is skipped by the Catch.
                    T_Total_Stones.Text = CStr(CDbl(T_Total_Stones.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("#Stones")))
                Catch

                End Try
                Try
                    T_Total_Loss_Difference.Text = CStr(CDbl(T_Total_Loss_Difference.Text) + CDbl(dt_Details.Rows.Item(DGCounter).Item("Loss_Weight_Revenue")))
                Catch

                End Try
                DGCounter = DGCounter + 1
            Loop Until DGCounter = dt_Details.Rows.Count

            ' The summary queries run only inside the rows-found branch, so with no rows the
            ' weight and time boxes keep the "0" set above.
            Try

                ' Sums Weight_After of metal rows only and filters on the date the checked option
                ' selects. SUM returns one row even when nothing matches,
                ' and its NULL shows as an empty box rather than 0.
                sql = " Select 
Sum(Weight_After)
            From Production_Details PD, Production_Order PO ,  Suppliers S
                              where PO.Ref_Number=PD.PO_ID and  S.ID=PD.S_ID
                                and PD.delete_Flag ='0' and PO.Delete_Flag='0'
                              and ( type= 'Gold/Silver/Platinum'  )  "
                If RB_ENTRY_DATE.Checked = True Then
                    sql &= "    and PD.Entry_date between @FromDate and @ToDate "
                Else
                    sql &= "    and PO.LAST_MODIFIED between @FromDate and @ToDate "
                End If

                If S_ID <> "" Then
                    sql &= " and S.ID=@S_ID "
                End If
                If T_PO_NUMBER.Text <> "" Then
                    sql &= " and  PO.Ref_Number=@PO_Number "
                End If
                If CB_EXCLUDE_IMPORT.Checked = True Then
                    sql &= " and PD.Import_Flag='0' "
                End If
                If CB_Type_Of_Service.Text <> "" Then
                    sql &= " and type =@Type "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql &= " and Stock_Type=@Stock_Type "
                End If

                If CB_Status.Text <> "" Then
                    sql &= " and pd.Status=@Status "
                End If
                If T_Refernece_Number.Text <> "" Then
                    sql &= " and PD.Ref_Number =@Ref_Number "
                End If

                If CB_Line3.Checked = True Then
                    sql &= " and PD.Line3='1' "
                End If

                If RD_Pending.Checked = True Then
                    sql &= " and PO.Status Not in ( 'Finished - Sell','Finished - Stock') "
                ElseIf RD_Finished.Checked = True Then
                    sql &= " and PO.Status in ( 'Finished - Sell','Finished - Stock') "
                End If
                cmd = New SqlCommand(sql, con)
                AddFilterParameters()
                adp = New SqlDataAdapter(cmd)
                Dim dt_Total_Weight As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Total_Weight)
                con.Close()
                ' Shows the single sum as text. Any failure is swallowed and the box keeps "0".
                T_Total_Weight.Text = dt_Total_Weight.Rows(0).ItemArray(0).ToString


            Catch

            End Try

            Try

                ' Covers every Type and filters on the checked date option. SUM skips jobs with no
                ' Finish_Date, and the integer division truncates: 150 minutes gives 2 hours.
                sql = " Select 
sum(datediff(mi, PD.Entry_Date, PD.Finish_Date)), sum(datediff(mi, PD.Entry_Date, PD.Finish_Date)) / 60
            From Production_Details PD, Production_Order PO ,  Suppliers S
                              where PO.Ref_Number=PD.PO_ID and  S.ID=PD.S_ID
                                and PD.delete_Flag ='0' and PO.Delete_Flag='0' "
                If RB_ENTRY_DATE.Checked = True Then
                    sql &= "    and PD.Entry_date between @FromDate and @ToDate "
                Else
                    sql &= "    and PO.LAST_MODIFIED between @FromDate and @ToDate "
                End If

                If S_ID <> "" Then
                    sql &= " and S.ID=@S_ID "
                End If
                If T_PO_NUMBER.Text <> "" Then
                    sql &= " and  PO.Ref_Number=@PO_Number "
                End If
                If CB_EXCLUDE_IMPORT.Checked = True Then
                    sql &= " and PD.Import_Flag='0' "
                End If
                If CB_Type_Of_Service.Text <> "" Then
                    sql &= " and type =@Type "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql &= " and Stock_Type=@Stock_Type "
                End If
                If CB_Status.Text <> "" Then
                    sql &= " and pd.Status=@Status "
                End If
                If T_Refernece_Number.Text <> "" Then
                    sql &= " and PD.Ref_Number =@Ref_Number "
                End If
                If CB_Line3.Checked = True Then
                    sql &= " and PD.Line3='1' "
                End If
                If RD_Pending.Checked = True Then
                    sql &= " and PO.Status Not in ( 'Finished - Sell','Finished - Stock') "
                ElseIf RD_Finished.Checked = True Then
                    sql &= " and PO.Status in ( 'Finished - Sell','Finished - Stock') "
                End If
                cmd = New SqlCommand(sql, con)
                AddFilterParameters()
                adp = New SqlDataAdapter(cmd)
                Dim dt_Job_Time As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Job_Time)
                con.Close()
                ' Column 1 is the whole hours from the integer division and column 0 is the total
                ' minutes.
                T_TOTAL_JOBS_IN_HOURS.Text = dt_Job_Time.Rows(0).ItemArray(1).ToString
                T_TOTAL_JOB_MINUTES.Text = dt_Job_Time.Rows(0).ItemArray(0).ToString


            Catch
                ' Closes the connection after a failure so that the next Open on the shared
                ' connection doesn't find it still open. The nested Try ignores an error from
                ' Close itself.
                Try
                    con.Close()
                Catch

                End Try
            End Try

            Try
                ' Rounds the summed difference to two decimals, for example 0.39999999 becomes
                ' 0.4.
                T_Total_Weight_Difference.Text = CStr(Math.Round(CDbl(T_Total_Weight_Difference.Text), 2))
            Catch

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke or text change. An exact name match on a supplier that isn't deleted
    ''' sets S_ID, and any other text clears it, so the report filters only on a fully matched name.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Supplier As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Supplier)
            con.Close()
            ' No match empties S_ID and returns before the grid is rebound, so text typed part-way
            ' is not cleared.
            If dt_Supplier.Rows.Count = 0 Then
                S_ID = ""
                Return
            End If
            DG_Temp.DataSource = dt_Supplier
            S_ID = DG_Temp.Item(0, 0).Value.ToString


        Catch
            CB_Supplier.Text = ""
            S_ID = ""

        End Try
    End Sub
End Class
