' Reports supplier purchase entries that are not flagged as deleted and fall in a chosen date
' range, optionally narrowed by text matched against the supplier name or mobile. Header rows go
' to DG and the summed labor and weight go to two text boxes. Clicking a header row loads its
' detail lines into DG_Details, and another button opens the print form for the selected entry.
' The Load handler must run first because it creates the one connection that every query opens and
' closes, reusing the shared sql, cmd and adp fields.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Purchases_Supplier_Details
    Dim sql As String
    Dim con As sqlConnection
    Dim cmd As sqlCommand
    Dim adp As sqlDataAdapter
    Public Receiver As String

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The range runs from the start of the From day to the last second of the To day, because
        ' each picker's text has a time of day appended.
        sql = "Select W.ID, W.Entry_Date,C.Name,Total_Labor,Total_Weight 
            From Suppliers C, Supplier_Purchase_Main W
            where C.ID = w.S_ID and w.Delete_Flag='0'     and Entry_Date  between @From and @To   
"
        If T_Client.Text <> "" Then
            ' The filter text goes in as a parameter and is wrapped in % on the server, so a
            ' fragment matches anywhere in either the name or the mobile.
            sql += " and( C.Name like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%' )"
        End If
        cmd = New sqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        If T_Client.Text <> "" Then
            cmd.Parameters.AddWithValue("@Client", T_Client.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            Con.Close()
        End Try
        DG.DataSource = dt
        ' This repeats the header query's WHERE clause and filter so the totals cover exactly the
        ' rows shown in DG; any change to one must be made to the other.
        sql = "Select Sum(Total_Labor),Sum(Total_Weight)
            From Suppliers C, Supplier_Purchase_Main W
            where C.ID = w.S_ID and w.Delete_Flag='0'       
            and Entry_Date  between @From and @To 
"
        If T_Client.Text <> "" Then
            sql += " and( C.Name like '%' + @Client + '%' or C.Mobile like '%' + @Client + '%' )"
        End If
        cmd = New sqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        If T_Client.Text <> "" Then
            cmd.Parameters.AddWithValue("@Client", T_Client.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt2 = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            Con.Close()
        End Try
        ' An aggregate query returns one row even when nothing matches, and its NULL sums become
        ' empty text through ToString; any other error here is ignored.
        Try
            T_Total_Operation_Labor.Text = dt2.Rows(0)(0).ToString
            T_Total_Operation_Gold.Text = dt2.Rows(0)(1).ToString
        Catch
        End Try
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            ' Clicking the grid's last row does nothing.
            If DG.SelectedRows(0).Index = DG.RowCount - 1 Then Exit Sub
            sql = "Select Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor
            From  Supplier_Purchase_Details
            where  Delete_Flag='0' 
            and WS_ID=@WS_ID 
            "
            cmd = New sqlCommand(sql, con)
            ' The value in grid column 1 of the selected row is what selects the detail lines.
            cmd.Parameters.AddWithValue("@WS_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            Con.Close()
            DG_Details.DataSource = dt
        Catch
        Finally
            ' Runs even after a failure, and the empty Catch leaves DG_Details as it was.
            con.Close()
        End Try

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' Sets the shared WS_ID on the print form's default instance before showing it, using grid
        ' column 1 just as the detail query does.
        Frm_Print_Purchase_From_Supplier_Detailed.WS_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        Frm_Print_Purchase_From_Supplier_Detailed.Show()
    End Sub

    Private Sub Frm_Reports_Purchases_Supplier_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New sqlConnection
        ' The connection string is whichever appSettings entry comes first.
        con.connectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse picker is shown only when Inventory_Warehouses is "1", and it is editable
        ' unless Gen_Update_Warehouse is "OFF".
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True

        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The default warehouse is applied again after binding, because setting DataSource selects
        ' the first item.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
