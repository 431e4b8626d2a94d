' Lists gold dismantling loss records for a date range, optionally limited to one warehouse, and
' totals their weight and money. Load sets the language, the layout, the connection and the
' warehouse list from the main form. Clicking Load builds the query, fills the grid, then sums the
' grid's columns into the two total boxes.
Imports System.Data.SqlClient
Public Class Frm_Reports_Gold_Dismantling_Loss

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Reports_Gold_Dismantling_Loss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry by position, so reordering the config entries changes
        ' which database this form reads.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub


    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click

        sql = " Select Barcode, Entry_Date, Warehouse, Weight, Money_Price, Stock_Type, Inventory_Type
        from Gold_Dismantling_Loss
        where entry_date between @From_Date and @To_Date "

        ' Empty warehouse text drops the filter and returns all warehouses; the parameter test
        ' further down must keep the same condition as this one.
        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse = @Warehouse "
        End If

        sql += " order by id desc "
        cmd = New SqlCommand(sql, con)
        ' Appending 00:00:00 AM and 11:59:59 PM to the picker text makes the range cover both end
        ' days whole.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text & " 11:59:59 PM")
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim DTable As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DTable)
        Finally
            con.Close()
        End Try
        DG1.DataSource = DTable


        T_Total_Weight.Text = "0"
        T_Total_Money.Text = "0"
        ' A value CDbl cannot convert throws into the empty Catch, which ends the summing and
        ' keeps the totals reached so far.
        Try
            Dim index As Integer = 0
            Do
                ' A DBNull or missing cell is skipped, so the summing goes on past it. With no rows,
                ' both stay "0".
                Dim weightText As String = Convert.ToString(DG1.Item("Weight", index).Value)
                Dim moneyText As String = Convert.ToString(DG1.Item("Money_Price", index).Value)
                If weightText <> "" Then T_Total_Weight.Text = CStr(CDbl(T_Total_Weight.Text) + CDbl(weightText))
                If moneyText <> "" Then T_Total_Money.Text = CStr(CDbl(T_Total_Money.Text) + CDbl(moneyText))
                index = index + 1
            Loop Until index = DG1.Rows.Count
        Catch
        End Try


        ' STANDARD adds thousands separators and two decimals, so 1234.5 shows as 1,234.50 in an
        ' English culture.
        T_Total_Weight.Text = Format(T_Total_Weight.Text, "STANDARD")
        T_Total_Money.Text = Format(T_Total_Money.Text, "STANDARD")
    End Sub

End Class
