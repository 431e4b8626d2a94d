' Maintains the Shopify_Additional_Variants rows for one barcode, using the public Barcode and
' Stock_ID fields to filter the grid and fill new rows. Load_Grid lists the non-deleted rows for
' that barcode, and the Add, Update and Delete handlers each write to the table and then reload
' the grid. Every handler shares one connection, opening and closing it around each command, and
' overwrites the shared sql and cmd fields. Update and Delete act on the grid's first selected
' row, and their buttons appear only after a cell click on a row other than the last.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Shopify_Multiple_Variants
    Dim sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    ''' <summary>
    ''' Load_Grid and B_Add_Click read Stock_ID and Barcode, and send an empty string when either is
    ''' Nothing.
    ''' </summary>
    Public Stock_ID As String
    Public Barcode As String
    Public Product_ID As String
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Frm_Shopify_Multiple_Variants_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language) ' translate form
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry in the configuration file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Load_Grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim result = LocalizedMsgBox("Are you sure you want to Update the Type Entry ?", 276, "Confirm Update !")
            If result = MsgBoxResult.Yes Then
                sql = "Update Shopify_Additional_Variants set Variant_ID=@Variant_ID,Product_ID=@Product_ID 
                            where ID=@ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Variant_ID", SqlDbType.NVarChar).Value = T_Variant_ID.Text
                cmd.Parameters.Add("@Product_ID", SqlDbType.NVarChar).Value = T_PRODUCT_ID.Text
                ' The row key comes from the hidden ID column of the first selected row; if no row
                ' is selected this throws, and the Catch below reports it.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Load_Grid()
                T_Variant_ID.Clear()
            End If
        Catch ex As Exception
            ' The connection is closed here so that the next Open in Load_Grid does not find it
            ' already open.
            con.Close()
            LocalizedMsgBox(ex.Message)
        End Try
        ' The grid reloads and the buttons hide whether the update succeeded, failed or was
        ' declined, so a successful update reloads twice.
        Load_Grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim result = LocalizedMsgBox("Are you sure you want to Delete the selected Entry ?", 276, "Confirm Delete !")
            If result = MsgBoxResult.Yes Then
                ' This is a soft delete: setting Delete_Flag to '1' keeps the row but drops it
                ' from Load_Grid's Delete_Flag='0' filter.
                sql = " update Shopify_Additional_Variants set delete_Flag='1',
                Delete_user=@Delete_user, Delete_date=@Delete_date  
                where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper()
                cmd.Parameters.Add("@Delete_date", SqlDbType.DateTime).Value = Now
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message)
        End Try
        Load_Grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last grid index is skipped, so a click on the bottom row shows no buttons and fills
        ' nothing.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Variant_ID.Text = DG.Item("Variant_ID", DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
    Public Sub Load_Grid()

        sql = " Select ID,Stock_ID,Barcode,Product_ID,Variant_ID 
            From Shopify_Additional_Variants Where Delete_Flag='0' and Barcode=@Barcode
                Order by Barcode,Product_Id,Variant_ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Me.Barcode, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' The select runs once here and again inside Fill; only Fill's result reaches the table.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' ID and Stock_ID stay in the DataTable while hidden, which lets Update and Delete still
        ' read ID from the selected row.
        DG.Columns("ID").Visible = False
        DG.Columns("Stock_ID").Visible = False

    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' Only Product ID is required; an empty Variant ID is inserted as an empty string.
        If (T_PRODUCT_ID.Text = "") Then
            LocalizedMsgBox("Item Product Id is mandatory")
            Exit Sub

        End If
        sql = " Insert into Shopify_Additional_Variants (Stock_ID,Barcode,Product_ID,Variant_ID,Delete_Flag) 
                values (@Stock_ID,@Barcode,@Product_ID,@Variant_ID,@Delete_Flag) 
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Stock_ID", SqlDbType.NVarChar).Value = If(Me.Stock_ID, "")
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Me.Barcode, "")
        cmd.Parameters.Add("@Product_ID", SqlDbType.NVarChar).Value = T_PRODUCT_ID.Text
        cmd.Parameters.Add("@Variant_ID", SqlDbType.NVarChar).Value = T_Variant_ID.Text
        ' New rows get Delete_Flag '0' so that they match Load_Grid's filter and show up right
        ' away.
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            LocalizedMsgBox(ex.Message)
            ' Exit Sub still runs the Finally block, so the connection closes but the grid is not
            ' reloaded.
            Exit Sub
        Finally
            con.Close()
        End Try
        Me.Load_Grid()
        ' Product ID is left in place, so several variants can be added in a row for the same
        ' product.
        T_Variant_ID.Clear()
    End Sub


End Class
