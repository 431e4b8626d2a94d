' Loads and totals a production order's detail lines, and prepares the production order form when
' it opens. Every query runs through the class-wide con, cmd, adp and sql fields. The connection
' is opened just before each fill and closed right after, so it is expected to be closed between
' calls. Load_PO_Details uses T_PO_Number.Text as the order key, fills the detail grid for the
' selected material group, and sums cost, selling and metal weights into the form's total fields.
' It then calls Load_Job_Status for timing figures. Load_Next_Ref proposes the next order number,
' and the Load handler builds the connection and copies defaults and prices from Frm_Main, which
' the totals need, so it must run first.
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DG_Product_Details with the non-deleted lines of the order in T_PO_Number.Text for
    ''' whichever material radio button is checked, then recomputes every total for the whole order
    ''' regardless of that choice; if no radio button is checked the grid is left as it was.
    ''' </summary>
    Sub Load_PO_Details()
        If RB_Gold.Checked = True Then
            ' Metal lines only. Extra_Revenue_From_Loss_Diff is (Loss_Selling - Loss) percent of
            ' Weight: weight 10 with Loss 5 and Loss_Selling 8 gives (8-5)*0.01*10 = 0.3.
            sql = "Select ID,Type,Stock_Type, Weight,Loss,Weight_After,Weight_After18K,
            Weight_After_Silver,Weight_After_Platinum,Labor_Cost_Gram,Labor_Cost_Fixed,Labor_Selling_Gram,Labor_Selling_Fixed,Color,Size,
                Entry_Date, Modified_By,Import_Flag,S_ID,Show_Prod_Sheet,Weight_Before,Status,Ref_Number,Loss_Selling,(Loss_Selling-Loss)*Weight*0.01 as [Extra_Revenue_From_Loss_Diff]  From Production_Details where PO_ID=@PO_ID 
                and delete_Flag ='0' 
            and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum')
             
            order by ID Asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt99 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt99)
            con.Close()
            DG_Product_Details.DataSource = dt99
        ElseIf RB_Stones.Checked = True Then
            ' Stone lines; the stored Cachette_Number is shown under the heading Import Cachette
            ' next to Cachette_Number_new.
            sql = "Select ID,Type, Carat,Cut,Clarity,Color, Stone_Type,Stone_Size,Stones_Qty, Purchase_Price_Carat,Discount_Cost,Purchase_Price_Carat_After_Discount,Stone_Cost_Price,Total_Cost_Price, 
            Selling_Price_Carat,Discount_Selling,Selling_Price_Carat_After_Discount,Stone_Selling_Price,Total_Selling_Price, Certificate_Flag,Certificate_Type,Certificate_Number,Cachette_Number_new,Stone_Name , 
            Entry_Date, Modified_By,Import_Flag,Cachette_Number as [Import Cachette],S_ID,Show_Prod_Sheet,Weight_Before,Weight_After,Status,Ref_Number  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond') order by ID Asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT55 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT55)
            con.Close()
            DG_Product_Details.DataSource = DT55
        ElseIf RB_Other.Checked = True Then
            ' Every type not listed by the metal and stone queries lands here; a line whose Type
            ' is NULL fails NOT IN in SQL and appears in none of the three views.
            sql = "Select ID,Type,Description, Cost_Price,Selling_Price,Weight_Before,Weight_After, Entry_Date, Modified_By,S_ID,Show_Prod_Sheet,Status,Ref_Number  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type Not in ('Gold', 'Silver','Platinum','Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond') order by ID Asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT75 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT75)
            con.Close()
            DG_Product_Details.DataSource = DT75
        End If

        ' Column 1 is Type in all three queries, so the type column is hidden whichever view was
        ' loaded; a failure here is ignored.
        Try
            DG_Product_Details.Columns(1).Visible = False
        Catch ex As Exception

        End Try

        ' Totals for lines that are neither metal nor stone. A SUM without GROUP BY yields one row
        ' even when nothing matches, holding NULLs that ToString turns into empty strings; the
        ' checks further down turn those into "0".
        sql = "Select sum(Cost_Price),sum(Selling_Price)  From Production_Details where PO_ID=@PO_ID
        and delete_Flag ='0' and type not in ('Gold','Platinum','Silver','Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond') "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT111 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT111)
        con.Close()
        DG_Temp.DataSource = DT111

        ' DG_Temp.Item takes (column, row), so the indices follow the SELECT order: 0 is the cost
        ' sum and 1 the selling sum. A grid showing a single row sets both totals to "0" instead.
        If DG_Temp.RowCount = 1 Then
            Total_Cost_Other = "0"
            Total_Selling_Other = "0"
        Else
            Total_Cost_Other = DG_Temp.Item(0, 0).Value.ToString()
            Total_Selling_Other = DG_Temp.Item(1, 0).Value.ToString()
        End If

        sql = "Select sum(Total_Cost_Price),sum(Total_Selling_Price)  From Production_Details where PO_ID=@PO_ID 
            and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond')  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT222 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT222)
        con.Close()
        DG_Temp.DataSource = DT222
        If DG_Temp.RowCount = 1 Then
            Total_Cost_Stone = "0"
            Total_Selling_Stone = "0"

        Else
            Total_Cost_Stone = DG_Temp.Item(0, 0).Value.ToString()
            Total_Selling_Stone = DG_Temp.Item(1, 0).Value.ToString()

        End If

        ' Metal totals in SELECT order: 18K-equivalent gold grams, silver grams, labor cost
        ' (per-gram rate times Weight plus the fixed charge), labor selling, platinum grams and
        ' loss-difference grams. Example labor: rate 3 on 10 g plus fixed 20 gives 50.
        sql = "Select sum(Weight_After18K),Sum(Weight_After_Silver), 
        Sum(Labor_Cost_Gram*Weight+Labor_Cost_Fixed),
        Sum(Labor_Selling_Gram*Weight+Labor_Selling_Fixed) ,
        Sum(Weight_After_Platinum),Sum((Loss_Selling-Loss)*0.01*Weight)  From Production_Details where PO_ID=@PO_ID
        and delete_Flag ='0' and ( Type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' 
                                or Type='Gold'  or Type='Platinum' or Type='Silver') "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT333 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT333)
        con.Close()
        DG_Temp.DataSource = DT333
        If DG_Temp.RowCount = 1 Then
            Total_Gold = "0"
            Total_Silver = "0"
            Total_Cost_Gold = "0"
            Total_Selling_Gold = "0"
            Total_Platinum = "0"
            Extra_Gold_Loss_Revenue = "0"
        Else
            Total_Gold = DG_Temp.Item(0, 0).Value.ToString()
            Total_Silver = DG_Temp.Item(1, 0).Value.ToString()
            Total_Cost_Gold = DG_Temp.Item(2, 0).Value.ToString()
            Total_Selling_Gold = DG_Temp.Item(3, 0).Value.ToString()
            Total_Platinum = DG_Temp.Item(4, 0).Value.ToString()
            Extra_Gold_Loss_Revenue = DG_Temp.Item(5, 0).Value.ToString()
        End If

        ' These boxes receive the raw strings before the empty-to-zero step below, so an order
        ' without matching lines shows them blank rather than 0.
        T_P_Equivalent_Gold_18K.Text = Total_Gold
        T_P_Equivalent_Silver_925.Text = Total_Silver
        T_P_Equivalent_Platinum.Text = Total_Platinum
        T_P_Total_Diamond_Stones.Text = Total_Selling_Stone
        T_P_Total_Other_Cost.Text = Total_Selling_Other
        T_P_Total_Labor_Selling.Text = Total_Selling_Gold

        ' Every value below goes through CDbl, which throws on an empty string, so each blank
        ' coming from a NULL sum is forced to "0" first.
        If Extra_Gold_Loss_Revenue = "" Then
            Extra_Gold_Loss_Revenue = "0"
        End If

        If Total_Cost_Stone = "" Then
            Total_Cost_Stone = "0"
        End If
        If Total_Cost_Gold = "" Then
            Total_Cost_Gold = "0"
        End If
        If Total_Cost_Other = "" Then
            Total_Cost_Other = "0"
        End If
        If Total_Selling_Stone = "" Then
            Total_Selling_Stone = "0"
        End If
        If Total_Selling_Gold = "" Then
            Total_Selling_Gold = "0"
        End If
        If Total_Selling_Other = "" Then
            Total_Selling_Other = "0"
        End If

        If Total_Gold = "" Then
            Total_Gold = "0"
        End If
        If Total_Silver = "" Then
            Total_Silver = "0"
        End If
        If Total_Platinum = "" Then
            Total_Platinum = "0"
        End If

        ' Overall cost leaves out raw metal: stones + other + labor cost, less the loss-difference
        ' grams valued at the 18K buying price; 0.3 g at a price of 50 lowers it by 15.
        T_P_Overall_Cost.Text = Math.Round(CDbl(Total_Cost_Stone) + CDbl(Total_Cost_Other) + CDbl(Total_Cost_Gold) - CDbl(Extra_Gold_Loss_Revenue) * CDbl(Gold_Buying_18K_Real), 2)
        T_P_Overall_Selling.Text = Math.Round(CDbl(Total_Selling_Stone) + CDbl(Total_Selling_Other) + CDbl(Total_Selling_Gold), 2)

        ' When the fixed-cost box is checked, the total cost field keeps whatever it holds.
        ' Otherwise metal is added at buying prices: 10 g of 18K at 50 adds 500, with silver and
        ' platinum priced from Frm_Main.
        If Not CB_Fixed_Cost_Price.Checked Then
            T_P_Total_Cost.Text = Math.Round(CDbl(Total_Cost_Stone) + CDbl(Total_Cost_Other) + CDbl(Total_Cost_Gold) - CDbl(Extra_Gold_Loss_Revenue) * CDbl(Gold_Buying_18K_Real) +
            (CDbl(Total_Gold) * Gold_Buying_18K_Real) +
            (CDbl(Total_Silver) * Frm_Main.Silver_925_Buying) + (CDbl(Total_Platinum) * Frm_Main.Platinum_Buying), 2)
        End If

        ' Selling adds metal at selling prices, then applies the margin as a percentage: 1000 with
        ' a margin of 20 becomes 1000 + 1000*0.01*20 = 1200. A non-numeric margin makes CDbl
        ' throw.
        If Not CB_Fixed_Selling_Price.Checked Then
            T_P_Selling_Price.Text = Math.Round(CDbl(Total_Selling_Stone) + CDbl(Total_Selling_Other) + CDbl(Total_Selling_Gold) +
               (CDbl(Total_Gold) * Gold_Selling_18K) +
               (CDbl(Total_Silver) * Frm_Main.Silver_925_Selling) + (CDbl(Total_Platinum) * Frm_Main.Platinum_Selling), 2)


            If T_P_Margin_Profit.Text <> "" Then
                T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text) + (CDbl(T_P_Selling_Price.Text) * 0.01 * CDbl(T_P_Margin_Profit.Text)), 2)
            End If

        End If

        ' Total_Stones becomes an empty string when there are no stone lines (NULL sum) and "0"
        ' only when the query itself fails.
        Try

            sql = "Select Sum(Stones_Qty) From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim wtemp As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(wtemp)
            con.Close()
            Total_Stones = wtemp.Rows(0).ItemArray(0).ToString()

        Catch ex As Exception
            Total_Stones = "0"

        End Try

        ' Only the first row is read; with ID descending that is the most recently added line of
        ' any type, giving its Weight for combined metal lines and Weight_After otherwise.
        sql = " Select Case Type When 'Gold/Silver/Platinum' then Weight Else Weight_After End from Production_Details
            where PO_ID =@PO_ID and delete_Flag='0'  order by id desc "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim wtemp8 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(wtemp8)
        con.Close()

        If wtemp8.Rows.Count > 0 Then
            T_Total_18K.Text = wtemp8.Rows(0).ItemArray(0).ToString()
        Else
            T_Total_18K.Text = "0"
        End If

        ' Only the exact text "0" triggers the fallback; a NULL weight on the latest line gives an
        ' empty string and is kept. The fallback sums Weight over all metal lines, and any failure
        ' leaves the field as it is.
        If T_Total_18K.Text = "0" Then
            Try
                sql = "Select Sum(Weight) From Production_Details 
                where PO_ID=@PO_ID and delete_Flag ='0' 
                and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Platinum' or Type='Gold' or Type='Silver')
               "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
                adp = New SqlDataAdapter(cmd)
                Dim wtemp5 As New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(wtemp5)
                con.Close()
                T_Total_18K.Text = wtemp5.Rows(0).ItemArray(0).ToString()

            Catch ex As Exception

            End Try

        End If
        ' Job timing is reloaded, then the margin handler is invoked with Nothing arguments once
        ' every total field has been written.
        Load_Job_Status()

        T_P_Margin_Profit_TextChanged(Nothing, Nothing)


    End Sub
    ''' <summary>
    ''' Lists each non-deleted line with its supplier name and working minutes, then totals the
    ''' minutes for the order.
    ''' </summary>
    Sub Load_Job_Status()

        ' The comma join keeps only lines whose S_ID matches a supplier, so lines without one are
        ' absent from DG_JOBS. DATEDIFF(mi, ...) counts minute boundaries crossed and is NULL when
        ' Finish_Date is NULL.
        sql = "Select PD.ID as [Id],S.Name,Type,Entry_Date,Status,
            Finish_Date,datediff(mi, Entry_Date, Finish_Date) as [Working_Minutes],Weight_Before,Weight_After 
             From Production_Details pd, Suppliers S where PO_ID=@PO_ID 
                and PD.delete_Flag ='0' and PD.S_ID=S.ID order by id asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim wtemp As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(wtemp)
        con.Close()
        DG_JOBS.DataSource = wtemp
        ' The Id column is fetched but hidden from the user.
        DG_JOBS.Columns("Id").Visible = False

        Try
            ' DATEDIFF returns an integer, so the division by 60 is integer division: 150 minutes
            ' gives 2 hours, not 2.5. The Math.Round applied later cannot restore the fraction.
            sql = " select sum(datediff(mi, Entry_Date, Finish_Date)), sum(datediff(mi, Entry_Date, Finish_Date)) / 60 
                From Production_Details  where PO_ID=@PO_ID 
                and delete_Flag ='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim wtemp2 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(wtemp2)
            con.Close()
            ' If no line has a finish date, both sums are NULL, CDbl("") throws, and both boxes
            ' keep their earlier values. Hours are set before minutes, so a failure on hours skips
            ' minutes too.
            T_TOTAL_JOBS_IN_HOURS.Text = Math.Round(CDbl(wtemp2.Rows(0).ItemArray(1).ToString()), 0)
            T_TOTAL_JOB_MINUTES.Text = Math.Round(CDbl(wtemp2.Rows(0).ItemArray(0).ToString()), 2)
        Catch ex As Exception
            ' Closes the shared connection in case the failure happened while it was open, so the
            ' next Open elsewhere does not find it already open.
            Try
                con.Close()
            Catch ex2 As Exception

            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Proposes the next order number as the highest ref_number in Production_Order plus one, so
    ''' 250 gives 251. An empty table yields NULL, CInt("") throws, and the number falls back to
    ''' 101; any other failure does the same.
    ''' </summary>
    Sub Load_Next_Ref()

        Try
            sql = " Select Max(ref_number) FROM Production_Order "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT55 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT55)
            con.Close()
            DG_Temp.DataSource = DT55
            T_PO_Number.Text = CInt(DG_Temp.Item(0, 0).Value.ToString()) + 1


        Catch ex As Exception
            T_PO_Number.Text = "101"
            con.Close()

        End Try
        ' The details panel is enabled and PO_ID takes the proposed number.
        P_Details.Enabled = True

        PO_ID = T_PO_Number.Text

    End Sub

    ''' <summary>
    ''' Clears the three total boxes before reloading the pending-product list.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        T_Total_Gold_Used.Clear()
        T_Total_CT.Clear()
        T_Total_Weight.Clear()
        Load_Pending_Products_Query()
        ' With a row count of exactly 2, the cell-click handler is called directly with Nothing
        ' arguments.
        If DG_Products.RowCount = 2 Then
            DG_Products_CellContentClick(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Must run before Load_PO_Details, because it creates the connection and copies the 18K gold
    ''' prices the totals use.
    ''' </summary>
    Private Sub Frm_Operations_Production_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key, so the entry order in the config file matters.
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' The print button is visible only for one specific business name, compared
        ' case-sensitively.
        If Frm_Main.Business_Name = "cydevan" Then
            B_PRINT.Visible = True
        Else
            B_PRINT.Visible = False
        End If


        PO_Directory = Frm_Main.Production_Order_Directory
        Inventory_Directory = Frm_Main.Monture_Directory
        SMS_BODY = Frm_Main.SMS_Body_Production_Order
        SMS_Total = ""

        ' The 18K gold prices are copied into form fields at load time. Silver and platinum prices
        ' are read from Frm_Main each time totals are computed, so later changes in Frm_Main reach
        ' only those.
        Gold_Buying_18K_Real = Frm_Main.Gold_Buying_18K_Real
        Gold_Selling_18K = Frm_Main.Gold_Selling_18K
        T_Gold_Ounce.Text = Frm_Main.Gold_Ounce

        ' A value of "1" pre-checks approval, and only the Admin profile can uncheck it. Any other
        ' value leaves it unchecked and enabled.
        If Frm_Main.Inventory_Transfer_Auto_Approval.Trim = "1" Then
            CB_Approval_Needed.Checked = True
            If Not Frm_Main.User_Profile = "Admin" Then
                CB_Approval_Needed.Enabled = False
            End If
        Else
            CB_Approval_Needed.Checked = False
        End If

        If Frm_Main.Website_Integration.Trim = "1" Then
            CB_Post_Shopify.Visible = True
        Else
            CB_Post_Shopify.Visible = False
        End If

        ' Closing a connection that was never opened does not throw; the catch guards regardless.
        Try
            con.Close()
        Catch ex As Exception

        End Try

        If Frm_Main.Fixed_Cost_Default = "1" Then
            CB_Fixed_Cost_Price.Checked = True
        Else
            CB_Fixed_Cost_Price.Checked = False
        End If
        If Frm_Main.Split_Charges = "1" Then
            CB_Split_Charges.Visible = True
        Else
            CB_Split_Charges.Visible = False
        End If
        If Frm_Main.Fixed_Selling_Default.Trim = "1" Then
            CB_Fixed_Selling_Price.Checked = True
        Else
            CB_Fixed_Selling_Price.Checked = False
        End If

        ' Only these two values change the label; any other value keeps the label text set in the
        ' designer.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            L_MarginProfit.Text = "Margin Profit Multiplier"
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            L_MarginProfit.Text = "% Margin Profit"
        End If

        If Frm_Main.Prefix_Production <> "" Then
            T_Barcode_Prefix.Text = Frm_Main.Prefix_Production
        End If

        ' Looks up the default supplier's name. A missing supplier makes Rows(0) throw, the error
        ' is ignored, and the name stays unchanged.
        If Frm_Main.Production_Order_Default_S_ID <> "" Then
            Try
                Production_Default_S_ID = Frm_Main.Production_Order_Default_S_ID

                sql = "Select Name from Suppliers where id=@S_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", Production_Default_S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT33 As New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT33)
                con.Close()
                Production_Default_Supplier_Name = DT33.Rows(0).ItemArray(0)

            Catch ex As Exception

            End Try
        End If

        ' Each list is filled from a DataTable bound to DG_Temp and then read back cell by cell.
        ' An exception ends the loop quietly, keeping the items already added. DG_Temp is reused,
        ' so each binding replaces the previous one.
        CB_Supplier_Filter.Items.Clear()
        sql = " select Name FROM Suppliers where delete_Flag='0' Order by Name asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Temp.DataSource = DT
        Try
            For i = 0 To DG_Temp.Rows.Count - 1
                CB_Supplier_Filter.Items.Add(DG_Temp.Item(0, i).Value.ToString())

            Next
        Catch ex As Exception

        End Try

        CB_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT3)
        con.Close()
        DG_Temp.DataSource = DT3
        Try
            For i = 0 To DG_Temp.Rows.Count - 1
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString())
            Next
        Catch ex As Exception

        End Try

        CB_Employee.Items.Clear()
        sql = " Select user_name FROM users where delete_Flag='0' 
                order by user_name asc  "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT4 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT4)
        con.Close()
        DG_Temp.DataSource = DT4
        Try
            For i = 0 To DG_Temp.Rows.Count - 1
                CB_Employee.Items.Add(DG_Temp.Item(0, i).Value.ToString())
            Next
        Catch ex As Exception

        End Try

        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT5 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT5)
        con.Close()
        DG_Temp.DataSource = DT5
        Try
            For i = 0 To DG_Temp.Rows.Count - 1
                CB_Collection.Items.Add(DG_Temp.Item(0, i).Value.ToString())
            Next
        Catch ex As Exception

        End Try

        ' The details tab page is taken out of the tab control at load.
        TC_Production.Controls.Remove(TP_Details)

        ' The default warehouse is set before binding and again after it, because binding a
        ' DataSource moves the selection to the first item.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True

        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' Enabled unless general warehouse updates are OFF and dynamic warehouses are not 1; both
        ' comparisons are always evaluated because And does not short-circuit.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If


        ' The list comes from Frm_Main.ds_User_Warehouses and shows its Warehouse column.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

    End Sub

    ''' <summary>
    ''' Suppresses typing the apostrophe (character 39) in the search box, and runs the search on
    ''' Enter (13) by calling the button handler directly.
    ''' </summary>
    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

End Class
