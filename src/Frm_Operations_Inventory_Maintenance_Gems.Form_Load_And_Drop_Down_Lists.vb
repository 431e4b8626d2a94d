' Sets up the gemstone inventory maintenance form when it loads and fills its lookup lists from
' SQL Server setup tables. The Load handler applies language and layout and builds the shared
' connection. It then calls Load_Drop_Down_Lists and shows, hides, enables or locks buttons,
' panels and warehouse fields according to settings and permissions held on Frm_Main. Every query
' reuses the class-level con, sql, cmd and adp fields, opening and closing con around each fill,
' so con must be set before any lookup runs. A category selection in the search box looks up that
' category's ID into S_CT_ID.
Imports System.Configuration
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Inventory_Maintenance_Gems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' AppSettings.Get(0) takes the first appSettings entry by position, so the connection
        ' string must stay the first key in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Monture_Directory = Frm_Main.Monture_Directory
        Certificate_Flag = "0"
        Entry_Date = Now

        ' Runs only after con has been created, since every query in Load_Drop_Down_Lists opens
        ' that shared connection.
        Load_Drop_Down_Lists()
        ' Both conditions must hold to hide the controls: update/delete rights are OFF and the
        ' profile is not Admin, so an Admin always keeps Update, Delete and the add/deduct panel
        ' here.
        If Frm_Main.OP_Inventory_Update_Delete.Trim = "OFF" And Frm_Main.User_Profile <> "Admin" Then
            B_Update.Visible = False
            B_Delete.Visible = False
            P_Add_Deduct.Visible = False
        End If

        'show or hide secondary currency price fields and turn if ON/OFF as default
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True
            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            ' The label becomes "Prices in " followed by the secondary currency label from
            ' Frm_Main.
            CB_Prices_Secondary_Currency.Text = "Prices in " & Frm_Main.Secondary_Currency_Label
        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
        End If


        ' With discounts disabled, the discount fields and buttons are hidden, and the per-carat
        ' total prices become editable so totals can be typed directly instead of being derived
        ' from a discount.
        If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then
            L_Disc_Cost.Visible = False
            L_Disc_Selling.Visible = False
            T_Purchase_Discount.Visible = False
            T_Selling_Discount.Visible = False
            CB_Update_Total_Cost.Visible = False
            CB_Update_Total_SELLING.Visible = False
            B_Cal_Discount.Visible = False
            B_Selling_Discount.Visible = False
            T_Total_Cost_Price_CT.ReadOnly = False
            T_Total_Selling_Price_CT.ReadOnly = False
        End If

        ' Set before any binding; it is set again after each warehouse combo is bound, because
        ' assigning a DataSource changes the selected text.
        CB_S_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_S_Warehouse.Visible = True
            L_S_Warehouse.Visible = True
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_S_Warehouse.Visible = False
            L_S_Warehouse.Visible = False
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        'User Warehouse Permissson
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_S_Warehouse.Enabled = False
            CB_Warehouse.Enabled = False
        Else
            CB_S_Warehouse.Enabled = True
            CB_Warehouse.Enabled = True
        End If

        ' This check also hides the return-to-supplier button, which the earlier permission check
        ' leaves visible.
        If Frm_Main.OP_Inventory_Update_Delete.Trim = "OFF" And Frm_Main.User_Profile <> "Admin" Then
            B_Update.Visible = False
            B_Delete.Visible = False
            B_Return_Supplier.Visible = False
            P_Add_Deduct.Visible = False
        End If
        If Frm_Main.Rep_Inventory_Audit_Log = "OFF" Then
            B_History.Visible = False
        End If

        ' Limited-field update mode leaves Update available but removes deletion and stock
        ' adjustment.
        If Frm_Main.OP_Update_Limited_Fields = "1" Then
            B_Delete.Visible = False
            P_Add_Deduct.Visible = False
        End If

        CB_Group.Items.Clear()
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Item_Group As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Item_Group)
        con.Close()
        ' Rows are read back through the DG_Temp grid rather than from the DataTable itself.
        DG_Temp.DataSource = ds_Item_Group
        Dim i As Int32
        Try
            i = 0
            ' The loop stops once i equals Rows.Count - 1, so the grid's last row is not read;
            ' with 4 grid rows, rows 0 to 2 are added. Any exception, such as indexing an empty
            ' grid, ends the loop and is swallowed by the empty Catch.
            Do
                CB_Group.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try
        ' ON gives the search warehouse box the typable DropDown style, so its text is not limited
        ' to list entries; otherwise it is a fixed DropDownList.
        If Frm_Main.Gen_Search_All_Warehouses.Trim = "ON" Then
            CB_S_Warehouse.DropDownStyle = ComboBoxStyle.DropDown
        Else
            CB_S_Warehouse.DropDownStyle = ComboBoxStyle.DropDownList
        End If
        CB_S_Warehouse.Items.Clear()
        ' No items are added here; the combo shows the Warehouse column of the user's warehouse
        ' table held on Frm_Main.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns.Item("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' A separate BindingContext gives CB_S_Warehouse its own currency manager, so its
        ' selection does not move with CB_Warehouse even though both bind to the same table.
        CB_S_Warehouse.BindingContext = New BindingContext()
        CB_S_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_S_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns.Item("Warehouse").ToString
        CB_S_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        'gemstone types
        CB_Stone_Name.Items.Clear()
        ' Stone names have no delete_Flag filter, so every row in Setup_Stone_Names is listed.
        sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Names As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Names)
        con.Close()
        DG_Temp.DataSource = ds_Names
        Try
            i = 0
            Do
                CB_Stone_Name.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try

        'setup for the gemstones sold by pieces such as pearls
        If Frm_Main.Sell_Stone_Per_Piece = "1" Then
            ' Sell_Stone_Per_Piece "1" makes per-piece selling the default for new entries.
            CB_Sell_By_Piece.Checked = True
        Else
            CB_Sell_By_Piece.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Fills the category, brand, collection, origin, treatment, color and clarity drop-downs, each
    ''' from its own setup table. Search (CB_S_) combos receive the same entries as their edit
    ''' counterparts where both exist. The blocks share con, cmd, adp and DG_Temp, so they must run
    ''' one after another.
    ''' </summary>
    Public Sub Load_Drop_Down_Lists()

        'drop down menus 
        CB_Category.Items.Clear()
        CB_S_Category.Items.Clear()
        ' Only non-deleted categories whose group is blank or STONES are offered, so categories
        ' tied to other groups never appear on this form.
        sql = " select Category FROM Setup_Category where delete_Flag='0' 
              and (Group_Name ='' or Group_Name ='STONES') 
                Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Category As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Category)
        con.Close()
        DG_Temp.DataSource = ds_Category
        Dim i As Int32
        Try
            i = 0
            Do
                ' The search and edit category lists get identical entries in the same order.
                CB_S_Category.Items.Add(DG_Temp(0, i).Value.ToString)
                CB_Category.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try
        'Now add the drop down lists items to each pull down box
        sql = " select Brand FROM Setup_Brand where delete_Flag='0' Order by Brand asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Brand As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Brand)
        con.Close()
        DG_Temp.DataSource = ds_Brand
        Try
            i = 0
            Do
                CB_Brand.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try


        CB_Collection.Items.Clear()
        CB_S_Collection.Items.Clear()
        ' Collections have no delete_Flag filter, so every collection row is listed.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Collection As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Collection)
        con.Close()
        DG_Temp.DataSource = ds_Collection
        Try
            i = 0
            Do
                CB_Collection.Items.Add(DG_Temp(0, i).Value.ToString)
                CB_S_Collection.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try

        CB_Origin.Items.Clear()
        CB_S_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Origin As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Origin)
        con.Close()
        DG_Temp.DataSource = ds_Origin
        Try
            i = 0
            Do
                CB_Origin.Items.Add(DG_Temp(0, i).Value.ToString)
                CB_S_Origin.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try

        CB_Stone_Treatment.Items.Clear()
        CB_S_Stone_Treatment.Items.Clear()
        sql = " select Stone_Treatment FROM Setup_Stone_Treatment where delete_Flag='0' Order by Stone_Treatment asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Stone_Treatment As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Stone_Treatment)
        con.Close()
        DG_Temp.DataSource = ds_Stone_Treatment
        Try
            i = 0
            Do
                CB_Stone_Treatment.Items.Add(DG_Temp(0, i).Value.ToString)
                CB_S_Stone_Treatment.Items.Add(DG_Temp(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception
        End Try

        Try
            ' Colors and clarities are ordered by ID, not alphabetically, so the table's ID
            ' sequence sets the order shown.
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds_Color As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds_Color)
            con.Close()
            ' The list is cleared only when rows came back, so an empty table leaves any existing
            ' colors in place.
            If ds_Color.Rows.Count > 0 Then
                CB_Color.Items.Clear()
            End If
            Dim i_Drop_Colors As Integer
            Try
                ' Reads the DataTable directly with a counted For loop, so every returned row is
                ' added, unlike the DG_Temp loops above.
                For i_Drop_Colors = 0 To ds_Color.Rows.Count - 1 Step +1
                    CB_Color.Items.Add(ds_Color.Rows(i_Drop_Colors).Item(0).ToString)
                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' A failed query closes the connection so later queries can open it again.
            con.Close()
        End Try

        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds_Clarity As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds_Clarity)
            con.Close()
            ' Same rule as colors: clarities are replaced only when the query returned rows.
            If ds_Clarity.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If
            Dim i_Drop_Clarity As Integer
            Try
                For i_Drop_Clarity = 0 To ds_Clarity.Rows.Count - 1 Step +1
                    CB_Clarity.Items.Add(ds_Clarity.Rows(i_Drop_Clarity).Item(0).ToString)
                Next
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

    End Sub

    Private Sub T_S_Description_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_Description.KeyPress
        ' Character code 39 is the apostrophe; swallowing it keeps single quotes out of the search
        ' description.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_S_Ref_Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_Ref_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter runs the search as if the search button were clicked, passing no sender or event
        ' args.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same apostrophe filter, applied to the search category box.
    ''' </summary>
    Private Sub CB_S_Category_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub CB_S_Category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            ' Parameterized lookup of the selected category's ID and Prefix among non-deleted
            ' categories.
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Ds_Category As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Ds_Category)
            con.Close()
            DG_Temp.DataSource = Ds_Category
            ' Keeps the first matching row's ID. If nothing matches, reading DG_Temp(0, 0) fails,
            ' and the Catch sets S_CT_ID to an empty string and closes the connection.
            S_CT_ID = DG_Temp(0, 0).Value.ToString
        Catch ex As Exception
            S_CT_ID = ""
            con.Close()
        End Try
    End Sub
End Class
