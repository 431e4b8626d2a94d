' Maintains a table that maps a Shopify set (its name, product ID and variant ID) to the product
' and variant IDs of the items it contains. The form shows every live row in a grid. Clicking a
' grid row copies its values into the text boxes and reveals the Update and Delete buttons. Add,
' Update and Delete each run parameterised SQL on one shared connection and then call Load_Grid.
' Delete only flags a row, so it disappears from the grid but stays in the table.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Shopify_Set_Items_Mapping
    ''' <summary>
    ''' Shared by all handlers; each handler builds a fresh command, so no parameters carry over
    ''' between calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Frm_Shopify_Set_Items_Mapping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The connection must exist before Load_Grid runs, since every handler uses this one
        ' object; its string is the value of the first appSettings entry.
        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_Grid()
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Set_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Set Name is mandatory")
            Exit Sub
        End If
        If T_Set_Product_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Set Product Id is mandatory")
            Exit Sub
        End If
        If T_Set_Variant_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Set Variant Id is mandatory")
            Exit Sub
        End If
        If T_Item_Product_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Product Id is mandatory")
            Exit Sub
        End If
        If T_Item_Variant_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Item Variant Id is mandatory")
            Exit Sub
        End If
        ' Delete_Flag starts as '0' so the new row passes Load_Grid's filter and shows up at once.
        sql = " Insert into Shopify_Set_Items_Mapping (Set_Name,Set_Product_Id,Set_Variant_ID,Item_Product_ID,Item_Variant_ID,Delete_Flag) 
                values (@Set_Name,@Set_Product_Id,@Set_Variant_ID,@Item_Product_ID,@Item_Variant_ID,@Delete_Flag) 
                "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Set_Name", SqlDbType.NVarChar).Value = T_Set_Name.Text
        cmd.Parameters.Add("@Set_Product_Id", SqlDbType.NVarChar).Value = T_Set_Product_ID.Text
        cmd.Parameters.Add("@Set_Variant_ID", SqlDbType.NVarChar).Value = T_Set_Variant_ID.Text
        cmd.Parameters.Add("@Item_Product_ID", SqlDbType.NVarChar).Value = T_Item_Product_ID.Text
        cmd.Parameters.Add("@Item_Variant_ID", SqlDbType.NVarChar).Value = T_Item_Variant_ID.Text
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        ' Finally without Catch: an insert error still escapes to the caller, but the connection
        ' is closed first.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Load_Grid()
        ' Only the item IDs are cleared, and the set fields are kept, so several items of one set
        ' can be entered in a row.
        T_Item_Variant_ID.Clear()
        T_Item_Product_ID.Clear()
        T_Item_Product_ID.Focus()
    End Sub

    Sub Load_Grid()

        ' Rows flagged '1' by B_Delete_Click are hidden here, and sorting by Set_Name then ID
        ' keeps items of one set together.
        sql = " Select ID, Set_Name,Set_Product_Id,Set_Variant_ID,Item_Product_ID,Item_Variant_ID 
            From Shopify_Set_Items_Mapping Where Delete_Flag='0' Order by Set_Name,ID asc"

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dtable As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' The connection is already open, so Fill leaves it open and the explicit Close below
        ' still applies.
        adp.Fill(dtable)
        con.Close()
        DG.DataSource = dtable
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Nothing happens for the grid's last row; for any other selected row the fields are
        ' filled.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            '' Row is selected except for last row
            B_Delete.Visible = True
            B_Update.Visible = True

            ' These indexes are one higher than the query's column order, so index 2 holds
            ' Set_Name and index 1 holds ID, as the Update and Delete handlers read it.
            T_Set_Name.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            T_Set_Product_ID.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            T_Set_Variant_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            T_Item_Product_ID.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            T_Item_Variant_ID.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
        End If

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try
            ' The button flags make No the default, so pressing Enter does not confirm.
            Dim promptValue = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Type Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")
            If promptValue = vbYes Then
                sql = "Update Shopify_Set_Items_Mapping set Set_Name=@Set_Name,
                Set_Product_Id=@Set_Product_Id, 
                Set_Variant_ID=@Set_Variant_ID,  
                Item_Product_ID=@Item_Product_ID, 
                Item_Variant_ID=@Item_Variant_ID 
                where ID=@ID  "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Set_Name", SqlDbType.NVarChar).Value = T_Set_Name.Text
                cmd.Parameters.Add("@Set_Product_Id", SqlDbType.NVarChar).Value = T_Set_Product_ID.Text
                cmd.Parameters.Add("@Set_Variant_ID", SqlDbType.NVarChar).Value = T_Set_Variant_ID.Text
                cmd.Parameters.Add("@Item_Product_ID", SqlDbType.NVarChar).Value = T_Item_Product_ID.Text
                cmd.Parameters.Add("@Item_Variant_ID", SqlDbType.NVarChar).Value = T_Item_Variant_ID.Text
                ' The row to change is taken from the grid selection, not from the text boxes, so
                ' the selection must still be the row that was clicked.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Load_Grid()
                T_Item_Variant_ID.Clear()
                T_Item_Product_ID.Clear()
                T_Item_Product_ID.Focus()
            End If
        Catch ex As Exception
            ' Any exception from the prompt, command or reload lands here; the connection is
            ' closed so the next Open does not fail on an already open connection.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
        ' Runs on Yes, No or error alike: the grid is refreshed and the buttons are hidden until
        ' another row is clicked.
        Load_Grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim promptValue = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If promptValue = vbYes Then
                ' A soft delete: the row stays in the table with Delete_Flag '1' and a record of
                ' who flagged it and when.
                sql = " update Shopify_Set_Items_Mapping set delete_Flag='1',
                Delete_user=@Delete_user, Delete_date=@Delete_date  
                where id= @ID"

                cmd = New SqlClient.SqlCommand(sql, con)
                ' The user is read from the login form's text box in upper case, and the time is
                ' the local clock from Now.
                cmd.Parameters.Add("@Delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Delete_date", SqlDbType.DateTime).Value = Now
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
        ' As in Update, the reload and the hiding of the buttons happen whatever the prompt answer
        ' or outcome.
        Load_Grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

End Class
