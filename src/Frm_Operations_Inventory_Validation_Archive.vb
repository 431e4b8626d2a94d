' Searches the Inventory_Validation table and shows the matching rows in a grid. On load, the form
' sets its language and layout and builds the connection. It also binds the warehouse list to the
' user's warehouses and preselects the default one. Each search appends only the filters whose
' inputs are set, then opens and closes the shared connection around the query. Load must run
' before any search, because it creates the connection.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Inventory_Validation_Archive
    Dim sql As String

    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Operations_Inventory_Validation_Archive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is read by position as the first appSettings entry, so the order
        ' of keys in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' "Where 1 =1" lets every optional filter start with "and", whichever of them apply; an
        ' empty barcode or warehouse applies no filter on that column.
        sql = " Select Entry_Date,Barcode,Qty,Warehouse
                from Inventory_Validation Where 1 =1  "
        If T_Barcode.Text <> "" Then
            sql &= " and    Barcode = @Barcode "
        End If


        If CB_Warehouse.Text <> "" Then
            sql &= " and   warehouse = @Warehouse "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql &= "  and entry_date >= @DateFrom and entry_date < @DateTo "
        End If


        cmd = New SqlCommand(sql, con)
        ' Parameters are added under the same conditions as their clauses, so each placeholder in
        ' sql gets a value.
        If T_Barcode.Text <> "" Then
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
            ' The end date is moved to the start of the next day, so To = 5 March becomes 6 March 00:00
            ' (exclusive) and the whole last day is included.
            cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.AddDays(1))
        End If
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 400
        Dim dt As New DataTable

        ' Finally closes the connection even when the query throws, and the exception still
        ' reaches the caller.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(dt)
        Finally
            con.Close()
        End Try


        DG.DataSource = dt

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
