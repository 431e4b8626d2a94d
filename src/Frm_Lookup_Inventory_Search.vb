' Lets the user filter inventory items and send one back to the production-order form. Load builds
' the shared connection and fills the category and collection lists through the hidden DG_Temp
' grid. Choosing a category stores its ID in S_CT_ID, and the search handler turns each non-empty
' filter into a parameterised condition. Clicking a result copies its cells into
' Frm_Operations_Production_Orders_Template1 and closes this form.
Imports System.Data.SqlClient

Public Class Frm_Lookup_Inventory_Search
    Dim sql As String
    ''' <summary>
    ''' Created only in the Load handler, so every other handler depends on Load having run first;
    ''' each query opens and closes it around its own fill.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Category ID for the chosen category name, set by the SelectedIndexChanged handler; it stays
    ''' Nothing until a category is picked.
    ''' </summary>
    Dim S_CT_ID As String


    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Dim prms As New List(Of SqlParameter)
        sql = " select    ID,Barcode,  Category, Description,QTY,G_Weight_Gold,G_Stock_Type,
             
                MD_Carat as [Carat Part1], MD_Stones_Qty as [#Stones Part1], 
                OD_Carat as [Carat Part2], OD_Stones_Qty as [#Stones Part2], 
                CS_Carat as [Carat Part3], CS_Stones_Qty as [#Stones Part3],
                 T_Total_Selling, T_Equivalent_Gold_18K,COllection
              
                From Inventory    where delete_flag='0'   and ( Inventory_Type ='Production' or Inventory_Type='Diamond PO' or Inventory_Type='Gold PO')  "
        If CB_S_Category.Text <> "" Then
            sql &= " and CT_ID=@CT_ID"
            ' The ID comes from S_CT_ID, not the box text, so a category typed but never selected
            ' sends an empty string.
            prms.Add(New SqlParameter("@CT_ID", If(S_CT_ID, "")))
        End If

        If T_S_Description.Text <> "" Then
            ' The wildcards are joined inside SQL, so the text stays a literal value; "ring"
            ' matches "Gold ring set".
            sql &= " and Description Like '%' + @Description + '%' "
            prms.Add(New SqlParameter("@Description", T_S_Description.Text))
        End If
        If CB_S_Collection.Text <> "" Then
            sql &= " and Collection = @Collection "
            prms.Add(New SqlParameter("@Collection", CB_S_Collection.Text))
        End If

        If T_S_Barcode.Text <> "" Then
            sql &= " and Barcode=@Barcode "
            prms.Add(New SqlParameter("@Barcode", T_S_Barcode.Text))
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and qty >0 "
        ElseIf RB_QTY_Less_1.Checked = True And T_NUM.Text <> "" Then
            sql &= " and qty <  @Num "
            prms.Add(New SqlParameter("@Num", T_NUM.Text))
        End If



        If CB_ALL_DATES.Checked <> True Then
            sql &= "  and entry_date between @From and @To "
            prms.Add(New SqlParameter("@From", DTP_From.Value.Date))
            ' Extending the end date to 23:59:59 includes the whole last day, so a To date of the
            ' 5th covers entries up to 5th 23:59:59.
            prms.Add(New SqlParameter("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))))
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddRange(prms.ToArray())
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' Finally closes the connection even when the fill throws, but the exception still reaches
        ' the caller.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        DG.Rows(0).Selected = False
        ' These positions follow the select list above, so reordering its columns changes which
        ' columns get frozen, hidden and resized.
        DG.Columns(4).Frozen = True
        DG.Columns(1).Visible = False
        DG.Columns(4).Width = 250
        DG.Columns(5).Width = 50


    End Sub

    Private Sub Frm_Lookup_Inventory_Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Apply the selected language when the form opens
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' Apply the saved layout configuration
        Call ControlCustomizer.LayoutConfigFromMain(Me)

        ' Apply hover translations on this form
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, so the order of
        ' entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp is only a holder for the query result; the loop below reads column 0 of each row
        ' into the combo box.
        DG_Temp.DataSource = dt
        Dim i As Integer

        Dim dt2 As DataTable
        Try
            i = 0
            Do
                CB_S_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count() - 1
        Catch ex As Exception
        End Try



        CB_S_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        dt2 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Dim i2 As Integer


        Try
            i2 = 0
            Do
                CB_S_Collection.Items.Add(DG_Temp.Item(0, i2).Value.ToString)
                i2 = i2 + 1
            Loop Until i2 = DG_Temp.Rows.Count() - 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_Temp.DataSource = dt2
            ' Keeps the ID from the first matching row; if the lookup fails, the Catch sets it to
            ' "" and closes the connection.
            S_CT_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            con.Close()
            S_CT_ID = ""

        End Try
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' This reads from the selected row rather than from the clicked cell's row, and it uses
        ' fixed column positions, so changing the search's select list changes what gets copied.
        Frm_Operations_Production_Orders_Template1.T_Barcode.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Production_Orders_Template1.CB_Collection.Text = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Production_Orders_Template1.T_Description.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Production_Orders_Template1.T_Available_QTY.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
        Frm_Operations_Production_Orders_Template1.T_Price.Text = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString
        Me.Close()

    End Sub
End Class
