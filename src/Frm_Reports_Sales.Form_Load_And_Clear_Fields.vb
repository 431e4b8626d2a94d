' Prepares the sales report form when it opens, and resets its totals on request. The load handler
' applies language and layout, then shows or hides controls based on flags held on Frm_Main. It
' then fills each filter combo box the same way: run a Setup table query into a DataTable, bind it
' to DG_Drop, and copy column 0 into the combo row by row. The fields con, sql, cmd and adp are
' reassigned for every query, so each block opens and closes the connection itself before the next
' one reuses them. When Receiver is "Email Report", the load also runs the sales and print
' handlers. Clear_Fields puts the totals back to their empty state.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, so every combo is rebuilt from the database each time the
    ''' form opens.
    ''' </summary>
    Private Sub Frm_Report_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '======================================== Call Multi Language Function ============================= 
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        '============================================================================================
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' A fresh connection is built on each load, taking its connection string from the first
        ' entry in appSettings, whatever its key.
        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Each OtherN caption works the same way: an empty caption hides both the input control
        ' and its label, and a non-empty one shows the input and uses the caption as the label
        ' text.
        If Frm_Main.Other1 <> "" Then
            CB_Other1.Visible = True
            L_Other1.Text = Frm_Main.Other1
        Else
            CB_Other1.Visible = False
            L_Other1.Visible = False

        End If

        If Frm_Main.Other2 <> "" Then
            CB_Other2.Visible = True
            L_Other2.Text = Frm_Main.Other2
        Else
            CB_Other2.Visible = False
            L_Other2.Visible = False
        End If

        If Frm_Main.Other3 <> "" Then
            T_Other3.Visible = True
            L_Other3.Text = Frm_Main.Other3
        Else
            T_Other3.Visible = False
            L_Other3.Visible = False
        End If


        If Frm_Main.Other4 <> "" Then
            T_Other4.Visible = True
            L_Other4.Text = Frm_Main.Other4
        Else
            T_Other4.Visible = False
            L_Other4.Visible = False

        End If

        ' The exclude-customers checkbox is shown only when the business name matches this exact
        ' string, including its case.
        If Frm_Main.Business_Name = "Sample Store Alpha" Then
            CB_Exclude_Customers.Visible = True
        Else
            CB_Exclude_Customers.Visible = False
        End If

        '-----------------------Loading Location Names In Combobox

        CB_Location.Items.Clear()

        ' Only rows whose delete_Flag is '0' are listed, in ascending order.
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim dtbl1 As New DataTable
        ' The connection is opened just before the query, and the Finally block closes it even if
        ' Fill throws, so the next block can open it again.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl1)
        Finally
            con.Close()
        End Try
        ' The table is bound to DG_Drop so the loop below can read the values back out of the
        ' grid's cells.
        DG_Drop.DataSource = dtbl1

        ' Copies column 0 of each grid row into the combo and stops at index Rows.Count - 1. With
        ' the grid's new-row placeholder, three data rows give Rows.Count 4, so n runs 0, 1, 2 and
        ' stops at 3. If a cell is empty or the index runs past the rows, the exception lands in
        ' the empty Catch and the combo keeps whatever was added so far. An empty table can end
        ' this way with no items at all.
        Try
            Dim n As Integer = 0
            Do
                CB_Location.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try


        '--------------------------------------------------------------

        '-----------------------Loading Category Names In Combobox

        CB_S_Category.Items.Clear()

        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        ' CommandTimeout is in seconds, so this query may run for up to six minutes before
        ' failing.
        cmd.CommandTimeout = 360

        Dim dtbl As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl

        Try
            Dim n As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '--------------------------------------------------------------
        '-----------------------Loading Item_Group Names In Combobox

        CB_Group.Items.Clear()

        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim dtbl6 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl6)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl6

        Try
            Dim n As Integer = 0
            Do
                CB_Group.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '--------------------------------------------------------------
        '-----------------------Loading Origin Names In Combobox

        CB_Origin.Items.Clear()

        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim dtbl5 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl5)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl5

        Try
            Dim n As Integer = 0
            Do
                CB_Origin.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '--------------------------------------------------------------
        '-----------------------Loading Other 1 Names In Combobox

        CB_Other1.Items.Clear()

        sql = " select Other1 FROM Setup_Other1 where delete_Flag='0' Order by Other1 asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim dtbl7 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl7)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl7

        Try
            Dim n As Integer = 0
            Do
                CB_Other1.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '--------------------------------------------------------------

        '-----------------------Loading Other 2 Names In Combobox

        CB_Other2.Items.Clear()

        sql = " select Other2 FROM Setup_Other2 where delete_Flag='0' Order by Other2 asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim dtbl8 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl8)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl8

        Try
            Dim n As Integer = 0
            Do
                CB_Other2.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '--------------------------------------------------------------
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            ' The button caption is built from the secondary currency label, so it follows
            ' whatever label is configured.
            B_Secondary.Visible = True
            B_Secondary.Text = "Sales Report in " + Frm_Main.Secondary_Currency_Label
        Else
            B_Secondary.Visible = False
        End If

        ' The tax total and its label appear only when VAT calculations are switched on with "1".
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            L_Total_TAX.Visible = True
            T_Total_Tax.Visible = True
        Else
            L_Total_TAX.Visible = False
            T_Total_Tax.Visible = False
        End If

        ' The value is trimmed first, so "1" with surrounding spaces still pre-checks the images
        ' option.
        If Frm_Main.Sales_Report_With_Images_Automatic_Check.Trim = "1" Then
            CB_With_Images.Checked = True
        Else
            CB_With_Images.Checked = False
        End If
        '=========================================================================================================
        '-----------------------Loading Collections in Combobox

        CB_Collection.Items.Clear()

        ' Unlike the other lookups, this query has no delete_flag filter, so every collection row
        ' is listed.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        cmd.CommandTimeout = 360

        Dim dtbl_Collection As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl_Collection)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl_Collection

        Try
            Dim n As Integer = 0
            Do
                CB_Collection.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '--------------------------------------------------------------
        '-----------------------Loading Suppliers in Combobox

        CB_Supplier.Items.Clear()

        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        cmd.CommandTimeout = 360

        Dim dtbl_supp As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl_supp)
        Finally
            con.Close()
        End Try
        DG_Drop.DataSource = dtbl_supp

        Try
            Dim n As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_Drop.Item(0, n).Value.ToString())
                n += 1
            Loop Until n = DG_Drop.Rows.Count - 1
        Catch
        End Try

        '============================================================================================================
        If Frm_Main.Export_CSV.Trim = "1" Then
            ' There is no Else branch, so when export is off these buttons keep whatever
            ' visibility they already had.
            B_Export.Visible = True
            B_Load_Export.Visible = True
        End If
        '============================================================================================================

        If Frm_Main.Business_Name = "Sample Store Beta" Then
            ' The warehouse text set here is overwritten at the end of the warehouse setup below,
            ' once the combo has been bound.
            CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        End If

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True

        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse combo is disabled only when updates are "OFF" and Dynamic_Warehouse is not
        ' 1. For example, "OFF" with Dynamic_Warehouse 1 leaves it enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' The combo is bound to the user's warehouse table and displays its Warehouse column; old
        ' items are cleared before the new DataSource is set.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Setting Text after binding lets the combo select the default warehouse among the bound
        ' rows.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()


        ' For an emailed report, the warehouse text is blanked and the sales handler runs. The
        ' print handler then runs with Send_Email_Flag set to "True" only for that call, and the
        ' flag is cleared afterwards. This happens before the date-range rule and the category,
        ' price-range and exclude-list setup below, so those controls are not yet set when both
        ' handlers run.
        If Receiver = "Email Report" Then
            CB_Warehouse.Text = ""
            B_Sales_Click(Nothing, Nothing)
            Send_Email_Flag = "True"
            B_Print_Click(Nothing, Nothing)
            Send_Email_Flag = ""

        End If
        ' Without date-range access, both date pickers are disabled, so the user cannot change the
        ' range they open with.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False

        End If

        ' Loaded as a bound source rather than copied item by item, so the category ID travels
        ' with each displayed name.
        sql = ("Select Category,ID
        FROM Setup_Category where delete_Flag='0'  
            Order by Category asc ")
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtbl_1 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtbl_1)
        Finally
            con.Close()
        End Try
        CB_Category_Filter.DataSource = dtbl_1
        CB_Category_Filter.DisplayMember = dtbl_1.Columns("Category").ToString
        CB_Category_Filter.ValueMember = dtbl_1.Columns("ID").ToString
        ' SelectedIndex -1 leaves no category selected after binding, so the filter starts empty.
        CB_Category_Filter.SelectedIndex = -1

        'Price Range Combo Box
        '----------------------------------------------------------------------------------
        CB_PRICE_RANGE.Items.Clear()
        ' From_Value and To_Value are loaded into the bound table along with Range and ID,
        ' although only Range and ID are mapped to the combo.
        sql = ("Select Range,ID ,From_Value,To_Value FROM  Setup_Price_Range ")
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dtbl_2 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dtbl_2)
        Finally
            con.Close()
        End Try
        CB_PRICE_RANGE.DataSource = Dtbl_2
        CB_PRICE_RANGE.DisplayMember = Dtbl_2.Columns("Range").ToString
        CB_PRICE_RANGE.ValueMember = Dtbl_2.Columns("ID").ToString
        ' As with the category filter, no price range is preselected.
        CB_PRICE_RANGE.SelectedIndex = -1
        '----------------------------------------------------------------------------------------------
        sql = (" select SC.ID, SC.Category
            FROM Setup_Category_Exclude_List SCE, Setup_Category SC
            Where SC.ID = SCE.CT_ID order by SCE.ID asc ")


        ' This query pairs each exclude-list entry with its category through CT_ID and keeps the
        ' exclude list's own order.
        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        cmd.CommandTimeout = 360
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            ' The rows are filled into dsEX, which is not created here, so they are added to
            ' whatever that object already holds.
            adp.Fill(dsEX)
        Finally
            con.Close()
        End Try

        ' The category grid is bound only when at least one excluded category exists; otherwise it
        ' keeps its previous source.
        If dsEX.Rows.Count > 0 Then

            DG_Sales_Category.DataSource = dsEX

        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)

        Me.Close()

    End Sub


    ''' <summary>
    ''' Character code 39 is the apostrophe. Marking the keypress handled keeps it from being typed
    ''' into the description filter.
    ''' </summary>
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Resets the numeric totals to "0", while the labor total is emptied rather than set to zero.
    ''' </summary>
    Public Sub Clear_Fields()

        T_Total_Gold.Text = "0"
        T_TOTAL_SILVER.Text = "0"
        T_TOTAL_PLATINUM.Text = "0"
        T_Total_Qty.Text = "0"
        T_Total_Sales.Text = "0"
        T_Total_Costs.Text = "0"
        T_Total_Tax.Text = "0"
        T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
        T_Total_Labor.Clear()

    End Sub
End Class
