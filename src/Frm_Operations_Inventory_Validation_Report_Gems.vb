' Builds a report of stones in inventory with a non-zero carat weight and sums their carats and
' stone counts. On load it fills the category, supplier and collection lists from setup tables and
' binds the warehouse list to the main form's user warehouses. Choosing a category or supplier
' looks up its ID into CT_ID or S_ID. The report button then adds one condition for each filled
' filter, stores the query in public_sql, binds the result to DG and totals its rows. Every query
' shares one connection, which is opened and closed around each fill, and the grid DG_TEMP is
' reused as a scratch reader for each lookup.
Imports System.Data.SqlClient
Public Class Frm_Operations_Inventory_Validation_Report_Gems


    ''' <summary>
    ''' Every handler overwrites these shared fields. Because SqlConnection.Open throws if the
    ''' connection is already open, each path must close con again, including the catch blocks.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Only CT_ID and S_ID are written in this class, and only S_ID is read, by the supplier filter
    ''' of the report.
    ''' </summary>
    Public Receiver As String
    Public C_ID As String
    Public CT_ID As String
    Public SC_ID As String
    Public S_ID As String

    Private Sub Frm_Inventory_Validation_Report_Gems_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, not by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        DG.RowTemplate.Height = CInt(Frm_Main.Row_Template_Height)


        '_________________________________________________Fill Category in the ComboBox_________________________________________________________
        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Lab_Category As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Lab_Category)
        con.Close()
        ' The list is read back through the grid. With n data rows plus the grid's new-row
        ' placeholder, Rows.Count is n+1, so the loop reads indices 0 to n-1. Any exception ends
        ' the fill silently and keeps the items added so far.
        DG_TEMP.DataSource = Lab_Category
        Try
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try


        '_________________________________________________Fill Supplier in the ComboBox_________________________________________________________
        CB_Supplier.Items.Clear()
        sql = " select Name FROM Suppliers where delete_flag='0' order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim SS_TABLE As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(SS_TABLE)
        con.Close()
        DG_TEMP.DataSource = SS_TABLE
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try


        '_________________________________________________Fill Collection in the ComboBox_________________________________________________________
        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Company As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Company)
        con.Close()
        DG_TEMP.DataSource = Company
        Try
            Dim i As Integer = 0
            Do
                CB_Collection.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try


        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' Hiding the selector does not disable the filter. The report still filters on
        ' CB_Warehouse.Text, which holds the default warehouse.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If


        '_____________________________________________________Fill Warehouses_________________________________________
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        ' The default is set again after binding, because assigning DataSource moves the selection
        ' to the first warehouse.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


    End Sub

    ''' <summary>
    ''' Apostrophes, character code 39, are blocked here because the barcode is concatenated into
    ''' the report query.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_S_Description_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_S_Cachette_Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    ''' <summary>
    ''' This takes the first undeleted category ID with exactly this name. If there is no match, or
    ''' on any error, the catch clears both the box and CT_ID. The report filters by the category
    ''' name, not by CT_ID.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged

        Try

            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Company As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Company)
            con.Close()
            DG_TEMP.DataSource = Company
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString

        Catch ex As Exception
            con.Close()
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try

    End Sub

    Private Sub P_Gold_Paint(sender As Object, e As PaintEventArgs) Handles P_Gold.Paint

    End Sub


    ''' <summary>
    ''' This resolves the chosen supplier name to S_ID, the value the report actually filters on. A
    ''' failed lookup clears the box and S_ID.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Cat As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Cat)
            con.Close()
            DG_TEMP.DataSource = Cat
            S_ID = DG_TEMP.Item(0, 0).Value.ToString

        Catch ex As Exception
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    Public public_sql As String
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        '____________________________________Fill Data in the Datagridview________________________
        sql = " Select Barcode, Category, Description,Stones_Qty_Inv,Cut,Carat_Inv,Clarity,Color,Certificate_Type,Certificate_Number 
                    From Stones_Inventory I
            where Carat_Inv <>0   and delete_flag='0'  "


        ' Each text filter doubles its apostrophes so the value stays a literal inside the quoted
        ' SQL string.
        If T_Barcode.Text <> "" Then
            sql &= " and    Barcode = '" & T_Barcode.Text.Replace("'", "''") & "' "
        End If

        If CB_Warehouse.Text <> "" Then
            sql &= " and   warehouse ='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        End If

        If CB_S_Category.Text <> "" Then
            sql &= " and category='" & CB_S_Category.Text.Replace("'", "''") & "' "
        End If


        ' The certificate condition is always added, so a report shows either certified or
        ' uncertified stones, never both. For example, certified with only warehouse Main filled
        ' gives "... and warehouse ='Main' and Certificate_Flag='1'".
        If RB_Certified.Checked = True Then
            sql &= " and Certificate_Flag='1' "
        Else
            sql &= " and Certificate_Flag='0' "
        End If

        If CB_Collection.Text <> "" Then
            sql &= " and Collection='" & CB_Collection.Text.Replace("'", "''") & "' "
        End If

        ' The supplier is filtered only when the box has text and S_ID was resolved. Typed text
        ' that matches no supplier leaves S_ID empty and adds no supplier condition.
        If CB_Supplier.Text <> "" And S_ID <> "" Then
            sql &= " and S_ID ='" & S_ID & "'"
        End If

        ' This keeps the exact query of the last report so code outside the form can reuse it.
        public_sql = sql

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Lab_Inventory As New DataTable
        ' Finally closes the connection even if the fill fails, and the exception still reaches
        ' the caller.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Lab_Inventory)
        Finally
            con.Close()
        End Try
        DG.DataSource = Lab_Inventory
        ' The quantity column is hidden but still summed into T_Total_Qty below.
        DG.Columns("Stones_Qty_Inv").Visible = False
        DG.Columns("Category").Width = 150
        DG.Columns("Description").Width = 300


        '______________________________Calculate Totals and shows it from Datagrid_______________________________
        T_Total_CARAT.Text = "0"
        T_Total_Qty.Text = "0"
        Dim i As Integer
        ' A RowCount of 1 means only the placeholder row exists, so there is nothing to total. The
        ' text boxes themselves hold the running sums and are parsed again on each pass. For
        ' example, carats 1.5 and 0.75 give 2.25.
        If DG.RowCount <> 1 Then
            i = 0
            Do
                T_Total_CARAT.Text = CStr(CDbl(DG.Item("Carat_Inv", i).Value.ToString) + CDbl(T_Total_CARAT.Text))
                T_Total_Qty.Text = CStr(CInt(DG.Item("Stones_Qty_Inv", i).Value.ToString) + CInt(T_Total_Qty.Text))
                i += 1
            Loop Until i = DG.RowCount - 1
        End If

    End Sub


    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Unlike the selection handler, this checks the row count first, so a name that does not match
    ''' just empties S_ID. Clearing the box in the catch raises this event again with empty text,
    ''' which also leaves S_ID empty.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged

        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Cat As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Cat)
            con.Close()
            DG_TEMP.DataSource = Cat
            ' This runs on every keystroke. Text that is not an exact live supplier name is kept,
            ' and S_ID is emptied.
            If Cat.Rows.Count > 0 Then
                S_ID = DG_TEMP.Item(0, 0).Value.ToString
            Else
                S_ID = ""
            End If

        Catch ex As Exception
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try


    End Sub
End Class
