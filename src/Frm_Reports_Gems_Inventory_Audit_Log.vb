' Lets the user search the Gems_Audit_Log table with optional filters and shows the result in DG,
' either as detail rows or as carat totals per Action. Both query handlers start from "where 1=1",
' append one clause for each filled-in filter, then call AddFilterParameters and fill a DataTable.
' The shared connection is opened just before each query and closed in a Finally block.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Gems_Inventory_Audit_Log
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Reports_Gems_Inventory_Audit_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' This only controls visibility. CB_Warehouse.Text is still set below, so the warehouse
        ' filter applies whenever that text is non-empty, even with the combo hidden.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        ' Setting Text after binding selects the default warehouse from the bound list.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

    End Sub

    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        ' Character code 39 is the apostrophe, so that keystroke is discarded and every other key
        ' passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()

    End Sub

    Public Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sql = "Select Entry_Date,Modified_By,Barcode,Action,CT,Stones,CT_Balance,Stones_Balance,
                Description,Warehouse,Purchase_Price_Per_Carat, Total_Purchase_Price, Selling_Price_Per_Carat, Total_Selling_Price, Remarks FROM  Gems_Audit_Log 
            where 1=1 "

        ' Every appended clause starts with " and", which works because the base query already
        ' ends in "where 1=1".
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and Barcode = @Barcode"
        End If
        If T_Remarks.Text <> "" Then
            ' The % wildcards are joined inside SQL, so the parameter holds the plain typed text
            ' and any substring match counts.
            sql &= " and Remarks like '%' + @Remarks + '%'"
        End If
        If CB_Source.Text <> "" Then
            sql &= " and Action  like '%' + @Action + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql &= " and Warehouse = @Warehouse "
        End If
        If T_Description_Name.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%'"
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= " and entry_date between @DateFrom and @DateTo "
        End If
        ' Sorting by id lists entries in the order the table stores their ids.
        sql &= " order by id asc"
        cmd = New SqlCommand(sql, con)
        ' All seven parameters are always added, even those whose clause was not appended, so one
        ' helper serves both queries.
        AddFilterParameters(cmd)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

    End Sub

    Private Sub AddFilterParameters(command As SqlCommand)
        command.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        command.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        command.Parameters.AddWithValue("@Action", CB_Source.Text)
        command.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        command.Parameters.AddWithValue("@Description", T_Description_Name.Text)
        ' The date text gets a start-of-day suffix here and an end-of-day suffix below, so BETWEEN
        ' covers both whole end days.
        command.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
        command.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
    End Sub

    Private Sub T_Remark_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Load_Group_Click(sender As Object, e As EventArgs) Handles B_Load_Group.Click
        ' TRY_CAST turns a non-numeric CT into NULL, which SUM skips. This query has no Action
        ' filter because Action is the grouping key.
        sql = "Select Action,SUM(TRY_CAST(CT AS FLOAT)) AS [Total Carat] FROM  Gems_Audit_Log 
            where 1=1 "

        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and Barcode = @Barcode"
        End If
        If T_Remarks.Text <> "" Then
            sql &= " and Remarks like '%' + @Remarks + '%'"
        End If
        If T_Description_Name.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%'"
        End If
        If CB_Warehouse.Text <> "" Then
            sql &= " and Warehouse = @Warehouse "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= " and entry_date between @DateFrom and @DateTo "
        End If
        sql &= " Group by Action"
        cmd = New SqlCommand(sql, con)
        AddFilterParameters(cmd)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt


        ' "Total Carat" is the SQL alias, and N2 shows two decimals, so 3.456 displays as 3.46.
        DG.Columns("Total Carat").DefaultCellStyle.Format = "N2"


    End Sub
End Class
