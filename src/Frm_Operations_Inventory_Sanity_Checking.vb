' Lists inventory barcodes that occur more than once among rows with delete_flag '0', grouped per
' warehouse, and shows them in the grid. The Load handler must run first, because it creates the
' shared connection and fills the warehouse combo from the main form's user warehouses. Button2
' then builds the query, optionally adds a warehouse filter, and binds a new DataTable to DG.
Imports System.Configuration
Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class Frm_Operations_Inventory_Sanity_Checking

    'Define Connections
    Dim sql As String
    Dim con As SqlConnection
    Dim Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Main SQL and Filters

        sql = " select Barcode, count(Barcode) as [Count],warehouse FROM Inventory where delete_flag='0' "

        'Declare Warehouse filter if Selected
        If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
            ' The filter applies only when a warehouse is chosen and the main form's setting is
            ' "1".
            sql = sql & " and warehouse = @warehouse "
        End If

        'Group by the target field
        sql = sql & " Group by Barcode,warehouse having count(Barcode)>1 "



        'Execute sql
        cmd = New SqlCommand(sql, con)
        ' The parameter is added even when the query has no filter clause, and SQL Server ignores
        ' an unused parameter.
        cmd.Parameters.AddWithValue("@warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)

        'Fill Data Gridview
        Dim data As New DataTable
        ' The Finally block closes the connection even if the query throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(data)
        Finally
            con.Close()
        End Try

        'Populate DataGridview
        DG.DataSource = data

    End Sub

    Private Sub Frm_Operations_Inventory_Sanity_Checking_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        'Define Connection
        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position, so reordering the config changes
        ' which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        'Load Warehouses
        Me.CB_Warehouse.Items.Clear()
        Me.CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        Me.CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        Me.CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        'Warehouse Lost Rights to change
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            'Hide field
            Me.CB_Warehouse.Visible = False
            Me.L_Warehouse.Visible = False

            'Set empty to avoid filter anything
            Me.CB_Warehouse.Text = ""

        Else
            'Make field visible
            Me.CB_Warehouse.Visible = True

        End If

    End Sub
End Class
