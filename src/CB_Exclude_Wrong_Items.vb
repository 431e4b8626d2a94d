' Load fills the location list (with a blank first choice), fills the warehouse list, selects
' Frm_Main's default warehouse and then loads the grid. B_Search_Click is reached by the button or
' by Enter in the barcode box; it checks the item, writes the scan, and then reloads the grid.
' Get_Table is the only read path, and it binds @Barcode and @Warehouse from the current box
' contents on every query. The grid always follows whatever CB_Warehouse holds.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Inventory validation (stock count): each scanned barcode is one piece found. It is recorded in
''' Inventory_Validation and taken off Inventory.Qty_Inv, the quantity still to find, which
''' Frm_Operations_Inventory_Validation_Reset puts back to Qty and
''' Frm_Operations_Inventory_Validation_Report lists.
''' </summary>
Public Class CB_Exclude_Wrong_Items
    ''' <summary>
    ''' These fields are shared by every method: con is built once at load, and each query or scan
    ''' replaces cmd and adp with new objects.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub CB_Exclude_Wrong_Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is read from the first appSettings entry by index, so the order of
        ' entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' The empty first row lets a scan be saved with no location; locations whose Delete_Flag
        ' is not '0' are left out.
        CB_Location.DataSource = Get_Table(" select '' as Location union all select Location FROM Setup_Location where Delete_Flag='0' order by Location asc ")
        CB_Location.DisplayMember = "Location"
        CB_Warehouse.DataSource = Get_Table(" select Warehouse FROM Setup_Warehouses where Delete_Flag='0' order by ID asc ")
        CB_Warehouse.DisplayMember = "Warehouse"
        ' The default warehouse is set after binding so that Load_Grid, which filters on
        ' CB_Warehouse.Text, starts with it.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse
        Load_Grid()
    End Sub

    ''' <summary>
    ''' Builds a fresh command on con, adds both parameters whether or not the query uses them, and
    ''' fills a new table; Fill opens and closes a closed connection itself.
    ''' </summary>
    Function Get_Table(ByVal query As String) As DataTable
        cmd = New SqlCommand(query, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text.Trim)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Return dt
    End Function

    Sub Load_Grid()
        ' Each validation row joins only the live Inventory row with the same barcode and
        ' warehouse, and the newest scans come first.
        DG.DataSource = Get_Table(" select IV.Entry_Date, IV.Barcode, I.Category, I.Description, IV.Qty, IV.Location
                from Inventory_Validation IV, Inventory I where IV.Delete_Flag='0' and I.Delete_Flag='0'
                and I.Barcode=IV.Barcode and I.Warehouse=IV.Warehouse and IV.Warehouse=@Warehouse order by IV.Entry_Date desc ")
        L_Count.Text = "Validated: " & DG.Rows.Count
    End Sub

    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Blank input exits before any reload, so the box keeps its whitespace.
        If T_Barcode.Text.Trim = "" Then Exit Sub
        Dim dt As DataTable = Get_Table(" select Qty_Inv from Inventory where Barcode=@Barcode and Warehouse=@Warehouse and Delete_Flag='0' ")
        If dt.Rows.Count = 0 Then
            LocalizedMsgBox("Item not found in this warehouse: " & T_Barcode.Text)
        ElseIf Val(dt.Rows(0)(0).ToString) <= 0 Then
            LocalizedMsgBox("Item already validated: " & T_Barcode.Text)
        Else
            ' Each accepted scan is one row with Qty 1 and an empty Category.
            sql = "insert into Inventory_Validation (Barcode, Category, Qty, Location, Warehouse, Entry_Date, Delete_Flag)
                values (@Barcode, '', 1, @Location, @Warehouse, @Entry_Date, '0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text.Trim)
            cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.DateTime).Value = Now
            con.Open()
            cmd.ExecuteNonQuery()
            ' The command is reused, so the update sees the same @Barcode and @Warehouse as the
            ' row just inserted.
            cmd.CommandText = "Update Inventory set Qty_Inv = Qty_Inv - 1 where Barcode=@Barcode and Warehouse=@Warehouse and Delete_Flag='0'"
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' This runs on every path, including not-found and refused scans, so the box is always
        ' cleared and refocused for the next scan.
        Load_Grid()
        T_Barcode.Clear()
        T_Barcode.Focus()
    End Sub

    Private Sub T_Barcode_KeyDown(sender As Object, e As KeyEventArgs) Handles T_Barcode.KeyDown
        ' The handler does not read the sender or the arguments, so passing Nothing is enough.
        If e.KeyCode = Keys.Enter Then B_Search_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This event fires only on a choice the user makes, so setting Text from code does not reload
    ''' the grid.
    ''' </summary>
    Private Sub CB_Warehouse_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectionChangeCommitted
        Load_Grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
