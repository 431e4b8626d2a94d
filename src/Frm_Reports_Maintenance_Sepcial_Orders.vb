' Lists finished repair orders or finished production orders whose last change falls in a date
' range, and totals their selling and cost amounts. Load sets up the connection and the warehouse,
' date and visibility controls from settings held on Frm_Main. B_Load_Click builds the SQL for the
' checked radio button, fills DG and sums its amount columns. Clicking a DG cell then either loads
' the repair order's line details into DG_Details or opens the production order view through
' B_View_Details_Click. Every query reuses the shared con, sql, cmd and adp fields, opening the
' connection only around each fill.
Imports System.Configuration
Imports System.Data.SqlClient


Public Class Frm_Reports_Maintenance_Sepcial_Orders

    ''' <summary>
    ''' These fields are overwritten by each query. con is Nothing until Load creates it, so no
    ''' query can run before the form has loaded.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub Frm_Reports_Maintenance_Sepcial_Orders_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, not by key,
        ' so the order of entries in the config file decides the database.
        con.ConnectionString =
            ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses

        ' The combo binds to the shared warehouse table and displays its Warehouse column.
        CB_Warehouse.DisplayMember =
            Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        ' Setting Text selects the item whose displayed warehouse matches the user's default.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' Clearing Text here also keeps the warehouse filter out of B_Load_Click, which needs both
        ' a non-empty Text and the flag "1".
        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse.Text = ""
        Else
            CB_Warehouse.Visible = True
        End If
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs)



    End Sub

    ''' <summary>
    ''' DG.SelectedRows(0) assumes a row is selected. Comparing with RowCount - 1 skips the blank
    ''' new-row line at the bottom of the grid.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        If RB_Repair_Orders.Checked Then
            B_View_Details.Visible = False
        Else
            B_View_Details.Visible = True
            DG_Details.Visible = False
        End If
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then

            If RB_Repair_Orders.Checked = True Then


                sql = "select S.Name, Type_Service,Product,Description, Start_Date,Weight_Before, Status, Weight_After, Loss, Supplier_Usd, Supplier_Gold, Item_Cost_Price,Item_Selling_Price, Finish_Date from Product_Details P, Suppliers S where  S.ID = p.S_ID and p.P_ID=@P_ID and  p.delete_flag='0'"

                cmd = New SqlClient.SqlCommand(sql, con)
                ' These indexes sit one past the query's column positions, which assumes one grid
                ' column comes before the bound ones. On that basis index 1 is p.ID here, and
                ' index 5 is Ref_Number in B_View_Details_Click.
                cmd.Parameters.AddWithValue("@P_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT_Sold As New DataTable
                con.Open()
                Try
                    ' Fill runs the select again to load the rows. Fill leaves an already open
                    ' connection open, so the Finally block is what closes it.
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_Sold)
                Finally
                    con.Close()
                End Try
                DG_Details.DataSource = DT_Sold
            Else
                ' For production orders, a cell click opens the order's view form instead of
                ' filling DG_Details.
                B_View_Details_Click(Nothing, Nothing)
            End If
        End If
    End Sub


    Public Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        If RB_Repair_Orders.Checked Then

            ' The date bounds are the pickers' Text spliced in as literals, with 12-hour times.
            ' The whole To day is included up to 11:59:59 PM, and the server's reading of the
            ' pickers' display format decides the range.
            sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee,Image_DB,P.ID from Product P, Clients C where Type='Repair Order' and C.ID = p.Client_ID 
                                   and  p.delete_flag='0' and status ='Finished' and Last_Modified between '" + DTP_From.Text + " 00:00:00 AM' and '" + DTP_TO.Text + " 11:59:59 PM' "

            If CB_S_Category.Text <> "" Then
                sql += " and p.Category =@Category "
            End If
            If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then

                sql += " and p.warehouse =@Warehouse "

            End If

            If T_Name_Mobile.Text <> "" Then

                ' The term is matched as a substring of either the client name or the mobile
                ' number.
                sql += "  and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') "

            End If

            If T_SO_Reference.Text <> "" Then
                sql += " and ref_number=@Ref_Number "
            End If


        Else

            ' Profit_Percentage is aliased here. Because a UNION takes its column names from the
            ' first select, the T_ columns of the second half appear under these same headers.
            sql = "select p.ID, Entry_Date,Last_Modified, C.Name,  Ref_Number, Qty, Description, Status,Total_Cost,Profit_Percentage as [Margin Profit Mutliplier],Total_Selling, Counter, Employee  from Production_Order P, Clients C where C.ID = p.C_ID and p.Last_Modified between '" + DTP_From.Text + " 00:00:00 AM' and '" + DTP_TO.Text + " 11:59:59 PM'  and p.delete_flag='0'  "
            If T_Name_Mobile.Text <> "" Then

                sql += "  and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') "

            End If
            ' If neither radio button matches in this branch, no status filter is added and orders
            ' of every status are listed.
            If RB_Special_Orders.Checked = True Then
                sql += " and status ='Finished - Sell' "
            ElseIf RB_Production_Stock.Checked Then
                sql += " and status ='Finished - Stock' "
            End If
            If T_SO_Reference.Text <> "" Then
                sql += " and ref_number=@Ref_Number "
            End If

            ' The second half returns the T_ totals of each order whose T_Total_Selling is set, so
            ' one order can appear twice. It repeats every filter so that both halves select the
            ' same orders.
            sql += " Union all  Select p.ID, Entry_Date,Last_Modified, C.Name, Ref_Number,  Qty, Description, Status,T_Total_Cost,T_Profit_Percentage ,T_Total_Selling, Counter, Employee  from Production_Order P, Clients C where C.ID = p.C_ID And p.Last_Modified between '" + DTP_From.Text + " 00:00:00 AM' and '" + DTP_TO.Text + " 11:59:59 PM' and T_Total_Selling is not null  and p.delete_flag='0' "
            If T_Name_Mobile.Text <> "" Then

                sql += "  and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') "

            End If
            If RB_Special_Orders.Checked = True Then
                sql += " and status ='Finished - Sell' "
            ElseIf RB_Production_Stock.Checked Then
                sql += " and status ='Finished - Stock' "
            End If
            If T_SO_Reference.Text <> "" Then
                sql += " and ref_number=@Ref_Number "
            End If

        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        ' All four parameters are added every time, so each optional clause above can be appended
        ' without tracking which placeholders the final text contains.
        cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", T_SO_Reference.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT_Sold As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Sold)
        Finally
            con.Close()
        End Try
        DG.DataSource = DT_Sold
        If RB_Repair_Orders.Checked = True Then
            DG.RowTemplate.Height = Frm_Main.Row_Template_Height
            ' The cast holds only because Image_DB is a binary column, which the grid
            ' auto-generates as an image column; Image_DB exists only in the repair query.
            ' Mono's grid makes no column for a byte() field (Windows makes an image column): add it empty where Windows has it.
            Cls_Grid_Picture_Column.Add(DG, "Image_DB")
            CType(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            T_Total_USD.Text = "0"
            T_Total_Cost.Text = "0"
            Try
                Dim i As Integer
                i = 0
                ' Sums run from row 0 up to Rows.Count - 2, since the last grid row is the blank
                ' new-row line. An empty cell counts as zero; any other bad cell ends the loop and
                ' the totals keep what was summed so far.
                Do
                    T_Total_USD.Text = CStr(CDbl(T_Total_USD.Text) + CellAmount(DG.Item(16, i).Value))
                    T_Total_Cost.Text = CStr(CDbl(T_Total_Cost.Text) + CellAmount(DG.Item(15, i).Value))
                    i = i + 1
                Loop Until i = DG.Rows.Count - 1
            Catch

            End Try
        Else
            T_Total_USD.Text = "0"
            T_Total_Cost.Text = "0"

            Try
                Dim i As Integer
                i = 0
                Do
                    ' Production totals sum index 11 (Total_Selling) into T_Total_USD and index 9
                    ' (Total_Cost) into T_Total_Cost. For example, three data rows give Rows.Count
                    ' 4, so rows 0 to 2 are summed.
                    T_Total_USD.Text = CStr(CDbl(T_Total_USD.Text) + CellAmount(DG.Item(11, i).Value))
                    T_Total_Cost.Text = CStr(CDbl(T_Total_Cost.Text) + CellAmount(DG.Item(9, i).Value))
                    i = i + 1
                Loop Until i = DG.Rows.Count - 1
            Catch

            End Try
        End If
        ' Both strings are converted implicitly to numbers before subtracting, so "1500" minus
        ' "900" gives 600.
        T_Total_Revenue.Text = T_Total_USD.Text - T_Total_Cost.Text
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Null and DBNull count as zero. Any other value is parsed from its text, and a non-numeric
    ''' value throws, which ends the caller's summing loop.
    ''' </summary>
    Private Function CellAmount(v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CDbl(v.ToString)
    End Function
    Private Sub B_View_Details_Click(sender As Object, e As EventArgs) Handles B_View_Details.Click
        Dim B As String
        B = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString


        ' The values are set on the default instance of Frm_Production_Order_View, the same
        ' instance that Show then displays, so that form can read them as it opens.
        Frm_Production_Order_View.PO_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        Frm_Production_Order_View.T_Ref_Number.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
        Frm_Production_Order_View.Show()
    End Sub

End Class
