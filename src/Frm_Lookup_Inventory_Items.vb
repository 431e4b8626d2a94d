' Lets the user search inventory records and send a chosen item's description and image to the
' manufacturing form. The search button builds one query from three SELECTs joined by UNION ALL:
' diamond PO, production and gold PO records, then purchase-order pieces, then purchase-order bulk
' items. It fills the grid from that query. Clicking a grid cell copies values from the selected
' row into Frm_Operations_Manufacturing and closes this form. The Load handler must run first,
' because it creates the connection that the search uses.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Lookup_Inventory_Items
    Dim sql As String
    Dim con, Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver, C_ID, CT_ID, SC_ID, S_ID As String
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the last grid row does nothing and leaves the form open.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            ' Any error here, such as a missing or unreadable image file, is ignored. Fields set
            ' before the failure stay set, and the form still closes.
            Try
                Frm_Operations_Manufacturing.T_Description.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Manufacturing.Directory = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Operations_Manufacturing.PB_Gallery1.BackgroundImage = Image.FromFile(DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                Frm_Operations_Manufacturing.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
            End Try
            Me.Close()


        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        sql = " " +
                "Select Image_File_Directory,Entry_Date,Barcode, Category, Description,
                Inventory_Type,Qty
                From Inventory I Where delete_flag='0'  
                and Inventory_Type in ('Diamond PO','Production','Gold PO') 
                    "


        ' Each filter is added to every SELECT, because a WHERE clause covers only its own branch.
        ' With only a barcode entered, "and Barcode = @Barcode" appears three times.
        If Not T_S_REF_NUMBER.Text = "" Then
            sql += "  and Barcode = @Barcode "
        End If

        If Not T_Description.Text = "" Then
            sql += "  and Description = @Description "
        End If

        sql += " " +
            "Union All Select Image_File_Directory,Entry_Date,Barcode, Category, Description,Inventory_Type,
               Qty
            From Inventory I Where delete_flag='0' 
            and Inventory_Type in ('Purchase Order') and G_Item_Type = 'Piece' "

        If Not T_S_REF_NUMBER.Text = "" Then
            sql += "  and Barcode = @Barcode "
        End If

        If Not T_Description.Text = "" Then
            sql += "  and Description = @Description "
        End If

        sql += "Union All Select Image_File_Directory,Entry_Date,Barcode, Category, Description,Inventory_Type,Qty
               From Inventory I Where delete_flag='0' And Inventory_Type in ('Purchase Order') and G_Item_Type = 'Bulk' "

        If Not T_S_REF_NUMBER.Text = "" Then
            sql += " And Barcode = @Barcode "
        End If

        If Not T_Description.Text = "" Then
            sql += "  and Description = @Description "
        End If

        cmd = New SqlCommand(sql, con)
        ' Both parameters are always added. When a box is empty, its condition is simply left out
        ' of the query.
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        adp = New SqlDataAdapter(cmd)
        Dim tab As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tab)
        Finally
            ' The connection is closed even when the query throws, and the exception still
            ' propagates.
            con.Close()
        End Try
        DG.DataSource = tab
        DG.Columns(1).Visible = False
        DG.Columns(5).Width = 250
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Lookup_Inventory_Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub


End Class
