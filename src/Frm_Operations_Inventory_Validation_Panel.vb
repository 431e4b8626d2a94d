' Builds and runs a stock-validation report. It joins Inventory_Validation rows to active
' Inventory items and shows the result in DG1, with count and weight totals in three labels. Each
' of the two buttons builds its own base query and then appends the same optional filters from the
' form's controls. Both queries return columns in the same order, so the same totalling code and
' column formats work for either grid. The shared connection is created only in the Load handler,
' so either button must run after the form has loaded.
Imports System.Data.SqlClient
Public Class Frm_Operations_Inventory_Validation_Panel
    ''' <summary>
    ''' Holds the query text for the current click; each button handler overwrites it and then
    ''' appends filter clauses.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created and given its connection string in the Load handler; each button handler opens it
    ''' and closes it again in a Finally block.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Qty, ID, Min_Date As String
    Dim OpenFileDialog1 As New OpenFileDialog
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Produces one grouped row per barcode, stock type and gold weight, with the validated
    ''' quantities summed.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The 995 weight is G_Weight_Gold times the karat's purity over 995; for example, 10 g of
        ' 22K gives 10*917/995 ≈ 9.22. A stock type not listed gets 0, so it adds nothing to the
        ' 995 total.
        sql = "  Select IV.Barcode,Sum(iv.Qty) as[Qty],I.G_Stock_type ,G_Weight_Gold," & vbNewLine & " case G_Stock_Type when  '18k' then I.G_Weight_Gold *750/995      " & vbNewLine & "        when '8K' then G_Weight_Gold*333/995                " & vbNewLine & "        when '10K' then G_Weight_Gold*417/995             " & vbNewLine & "        when '16K' then I.G_Weight_Gold*667/995           " & vbNewLine & "        when '17K' then I.G_Weight_Gold*708/995          " & vbNewLine & "        when '9K' then I.G_Weight_Gold*375/995            " & vbNewLine & "        when '14K' then I.G_Weight_Gold*585/995          " & vbNewLine & "        when '21K' then I.G_Weight_Gold*875/995         " & vbNewLine & "        when '22K' then I.G_Weight_Gold*917/995           " & vbNewLine & "        when '24K' then I.G_Weight_Gold*999.99/995        " & vbNewLine & "        Else 0 END as [Equivalent_995_Weight]    " & vbNewLine & "From Inventory_Validation IV, Inventory I" & vbNewLine & "Where IV.delete_Flag ='0' and IV.Category ='' and i.delete_Flag='0' " & vbNewLine & "and I.Barcode=IV.barcode and I.Delete_Flag='0'" & vbNewLine & ""

        ' Each filter is appended only when its control has a value, so an empty box or combo
        ' leaves that column unrestricted.
        If CB_Stock_Type.Text <> "" Then
            sql = sql & " and G_Stock_Type = @Stock_Type"
        End If
        If T_Location_Filter.Text <> "" Then
            sql = sql & " and IV.Location = @Location "
        End If
        ' Drops items whose ID appears in Order_Details with an entry date after the earliest
        ' active validation entry, which treats that date as the start of the count.
        If CB_Exclude_Sold_Items.Checked Then
            sql = sql & " and I.ID not in (Select Stock_ID from Order_Details where entry_Date >   " & vbNewLine & "            (Select Min(Entry_Date) from  " & vbNewLine & "                        Inventory_Validation" & vbNewLine & "        Where Delete_Flag ='0') " & vbNewLine & ") "
        End If
        If CB_INVENTORY_TYPE.Text <> "" Then
            sql = sql & " and I.INVENTORY_TYPE = @Inventory_Type "
        End If
        ' Uses the same earliest-validation date, but drops items whose own Inventory entry date
        ' is later than it.
        If CB_Exclude_New_Items.Checked Then
            sql = sql & " and I.ID not in (Select ID from Inventory where entry_Date >   " & vbNewLine & "            (Select Min(Entry_Date) from  " & vbNewLine & "                        Inventory_Validation" & vbNewLine & "        Where Delete_Flag ='0') " & vbNewLine & ") "
        End If
        ' If both matching boxes are checked, Qty_inv must equal and differ from '0' at once, so
        ' the grid comes back empty.
        If CB_Items_Matching_With_Stock.Checked Then
            sql = sql & " and I.Qty_inv='0' "
        End If
        If CB_Items_Not_Matching_With_Stock.Checked Then
            sql = sql & " and I.Qty_inv <> '0' "
        End If
        ' Must come after every appended filter, because the WHERE conditions have to precede
        ' GROUP BY.
        sql = sql & " Group by IV.Barcode,I.G_Stock_type ,G_Weight_Gold"

        cmd = New SqlCommand(sql, con)
        ' All three parameters are always supplied; only those named by an appended clause affect
        ' the result.
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Location", T_Location_Filter.Text)
        cmd.Parameters.AddWithValue("@Inventory_Type", CB_INVENTORY_TYPE.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG1.DataSource = dt
        ' Index 3 is the gold weight and index 4 the 995 weight in both queries' column order.
        DG1.Columns(3).DefaultCellStyle.Format = "N2"
        DG1.Columns(4).DefaultCellStyle.Format = "N2"
        Dim i, Sum_Qty As Integer
        Dim Sum_Weight, Sum_Weight_995 As Double
        i = 0 : Sum_Qty = 0 : Sum_Weight = 0 : Sum_Weight_995 = 0
        ' Sums quantity (index 1), weight (index 3) and 995 weight (index 4) over every row; an
        ' empty result leaves all three totals at 0.
        Do While i <> dt.Rows.Count
            Sum_Qty = Sum_Qty + dt.Rows(i).ItemArray(1)
            Sum_Weight = Sum_Weight + dt.Rows(i).ItemArray(3)
            Sum_Weight_995 = Sum_Weight_995 + dt.Rows(i).ItemArray(4)
            i = i + 1
        Loop

        ' The totals are rounded to two places only after summing, so per-row rounding error does
        ' not build up.
        Sum_Weight = Math.Round(Sum_Weight, 2)
        Sum_Weight_995 = Math.Round(Sum_Weight_995, 2)
        L_Total_Count.Text = "Total Count: " & Sum_Qty
        L_Total_Weight.Text = "Total Weight: " & Sum_Weight
        L_Total_Weight_995.Text = "Total Weight 995: " & Sum_Weight_995
    End Sub

    ''' <summary>
    ''' Lists each validation row individually, with no grouping, and gives its weights a sign from
    ''' the row's quantity.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A row with Qty 1 keeps its weights positive, and any other quantity negates both. For
        ' example, a 22K row of 10 g with Qty -1 shows Weight -10 and 995 weight about -9.22, so
        ' the totals net such rows out.
        sql = "  Select IV.Barcode,iv.Qty,I.G_Stock_type , " & vbNewLine & "case iv.qty when 1 then G_Weight_Gold else G_Weight_Gold *(-1) End as [Weight] ," & vbNewLine & " " & vbNewLine & "case iv.qty when 1 then" & vbNewLine & "(case G_Stock_Type when  '18k' then I.G_Weight_Gold *750/995      " & vbNewLine & "        when '8K' then G_Weight_Gold*333/995                " & vbNewLine & "        when '10K' then G_Weight_Gold*417/995             " & vbNewLine & "        when '16K' then I.G_Weight_Gold*667/995           " & vbNewLine & "        when '17K' then I.G_Weight_Gold*708/995          " & vbNewLine & "        when '9K' then I.G_Weight_Gold*375/995            " & vbNewLine & "        when '14K' then I.G_Weight_Gold*585/995          " & vbNewLine & "        when '21K' then I.G_Weight_Gold*875/995         " & vbNewLine & "        when '22K' then I.G_Weight_Gold*917/995           " & vbNewLine & "        when '24K' then I.G_Weight_Gold*999.99/995        " & vbNewLine & "        Else 0 END)" & vbNewLine & "else" & vbNewLine & "(case G_Stock_Type when  '18k' then I.G_Weight_Gold *750/995      " & vbNewLine & "        when '8K' then G_Weight_Gold*333/995                " & vbNewLine & "        when '10K' then G_Weight_Gold*417/995             " & vbNewLine & "        when '16K' then I.G_Weight_Gold*667/995           " & vbNewLine & "        when '17K' then I.G_Weight_Gold*708/995          " & vbNewLine & "        when '9K' then I.G_Weight_Gold*375/995            " & vbNewLine & "        when '14K' then I.G_Weight_Gold*585/995          " & vbNewLine & "        when '21K' then I.G_Weight_Gold*875/995         " & vbNewLine & "        when '22K' then I.G_Weight_Gold*917/995           " & vbNewLine & "        when '24K' then I.G_Weight_Gold*999.99/995        " & vbNewLine & "        Else 0 END) *(-1)" & vbNewLine & "End as [Equivalent_995_Weight]    " & vbNewLine & "From Inventory_Validation IV, Inventory I" & vbNewLine & "Where IV.delete_Flag ='0' and IV.Category ='' and i.delete_Flag='0' " & vbNewLine & "and I.Barcode=IV.barcode and I.Delete_Flag='0'" & vbNewLine & ""

        If CB_Stock_Type.Text <> "" Then
            sql = sql & " and G_Stock_Type = @Stock_Type"
        End If
        If T_Location_Filter.Text <> "" Then
            sql = sql & " and IV.Location = @Location "
        End If
        If CB_Exclude_Sold_Items.Checked Then
            sql = sql & " and I.ID not in (Select Stock_ID from Order_Details where entry_Date >   " & vbNewLine & "            (Select Min(Entry_Date) from  " & vbNewLine & "                        Inventory_Validation" & vbNewLine & "        Where Delete_Flag ='0') " & vbNewLine & ") "
        End If
        If CB_INVENTORY_TYPE.Text <> "" Then
            sql = sql & " and I.INVENTORY_TYPE = @Inventory_Type "
        End If
        If CB_Exclude_New_Items.Checked Then
            sql = sql & " and I.ID not in (Select ID from Inventory where entry_Date >   " & vbNewLine & "            (Select Min(Entry_Date) from  " & vbNewLine & "                        Inventory_Validation" & vbNewLine & "        Where Delete_Flag ='0') " & vbNewLine & ") "
        End If
        If CB_Items_Matching_With_Stock.Checked Then
            sql = sql & " and I.Qty_inv='0' "
        End If
        If CB_Items_Not_Matching_With_Stock.Checked Then
            sql = sql & " and I.Qty_inv <> '0' "
        End If

        ' The filter clauses above match the grouped report exactly, so both views cover the same
        ' set of rows.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Location", T_Location_Filter.Text)
        cmd.Parameters.AddWithValue("@Inventory_Type", CB_INVENTORY_TYPE.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The weight totals below add the signed values, unlike the grouped report, which adds raw
        ' G_Weight_Gold.
        DG1.DataSource = dt
        DG1.Columns(3).DefaultCellStyle.Format = "N2"
        DG1.Columns(4).DefaultCellStyle.Format = "N2"

        Dim i, Sum_Qty As Integer
        Dim Sum_Weight, Sum_Weight_995 As Double
        i = 0 : Sum_Qty = 0 : Sum_Weight = 0 : Sum_Weight_995 = 0
        Do While i <> dt.Rows.Count
            ' Sums the raw Qty per row, so the count total is the net of the positive and non-one
            ' quantities.
            Sum_Qty = Sum_Qty + dt.Rows(i).ItemArray(1)
            Sum_Weight = Sum_Weight + dt.Rows(i).ItemArray(3)
            Sum_Weight_995 = Sum_Weight_995 + dt.Rows(i).ItemArray(4)
            i = i + 1
        Loop

        Sum_Weight = Math.Round(Sum_Weight, 2)
        Sum_Weight_995 = Math.Round(Sum_Weight_995, 2)
        L_Total_Count.Text = "Total Count: " & Sum_Qty
        L_Total_Weight.Text = "Total Weight: " & Sum_Weight
        L_Total_Weight_995.Text = "Total Weight 995: " & Sum_Weight_995
    End Sub
    Private Sub Frm_Operations_Inventory_Validation_Panel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applies the language and layout settings before the connection is prepared.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first entry in the application's appSettings as the connection string, so that
        ' entry's position in the configuration file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
