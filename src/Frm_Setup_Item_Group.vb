' Maintains the list of item groups stored in Setup_Item_Group. The grid shows rows whose delete
' flag is '0'. Clicking a row copies its values into the edit boxes and shows Update and Delete,
' and each write handler then reloads the grid. One connection, built at form load, is shared by
' every query and is opened and closed around each command. Deleting only flags a row, and
' renaming a group also renames it in Inventory and Stones_Inventory.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Item_Group
    ''' <summary>
    ''' Shared by all handlers, and each handler replaces sql, cmd and adp before use, so none of
    ''' them carries meaning between calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Item_Group_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' Takes the first appSettings entry by position, so the order of keys in the configuration
        ' decides the connection string; load_grid needs con set here before its first call.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    ''' <summary>
    ''' Reloads the grid from the database and empties the edit boxes; each write handler calls this
    ''' last so the form shows stored data afterward.
    ''' </summary>
    Sub load_grid()
        ' Only rows flagged '0' are listed, which is how soft-deleted groups vanish from view.
        sql = " Select ID, Item_Group ,Allowed_Discount,Margin_Profit,Commission_Rate,Loyalty_Sales_Ratio
        FROM Setup_Item_Group where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 1 is Item_Group in this select list, so the name is hidden on screen but still
        ' readable by column name in the click handler.
        DG.Columns(1).Visible = False
        T_Group.Clear()
        T_Commission.Clear()
        T_Allowed_Discount.Clear()
        T_Loyalty_Ratio.Clear()
        T_Margin_Profit.Clear()

        T_Group.Focus()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        ' Blank numeric boxes become "0" before the group check, so even a rejected entry leaves
        ' zeros in them.
        If T_Commission.Text = "" Then
            T_Commission.Text = "0"
        End If
        If T_Allowed_Discount.Text = "" Then
            T_Allowed_Discount.Text = "0"
        End If
        If T_Margin_Profit.Text = "" Then
            T_Margin_Profit.Text = "0"
        End If
        If T_Loyalty_Ratio.Text = "" Then
            T_Loyalty_Ratio.Text = "0"
        End If

        If T_Group.Text = "" Then
            LocalizedMsgBox("Group can not be Empty", vbInformation, "")
            Exit Sub
        End If

        ' New rows start with delete flag '0' so load_grid lists them; values go as the raw box
        ' text, leaving conversion to the server.
        sql = "insert into Setup_Item_Group (Item_Group,Allowed_Discount,Margin_Profit,Commission_Rate,Loyalty_Sales_Ratio,delete_flag)
                values (@Item_Group,@Allowed_Discount,@Margin_Profit,@Commission_Rate,@Loyalty_Sales_Ratio,'0' )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Item_Group", T_Group.Text)
        cmd.Parameters.AddWithValue("@Allowed_Discount", T_Allowed_Discount.Text)
        cmd.Parameters.AddWithValue("@Margin_Profit", T_Margin_Profit.Text)
        cmd.Parameters.AddWithValue("@Commission_Rate", T_Commission.Text)
        cmd.Parameters.AddWithValue("@Loyalty_Sales_Ratio", T_Loyalty_Ratio.Text)
        ' Finally closes the shared connection even if the insert throws, so later handlers can
        ' reopen it; an exception still skips the message and reload.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
        load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim m, k, n
        m = "Are you sure you want to Update the Entry ?"
        ' DefaultButton2 makes No the default, so pressing Enter does not confirm.
        k = (MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2)
        n = "Confirm Update !"
        If (LocalizedMsgBox(m, CInt(k), n) = vbYes) Then
            If T_Commission.Text = "" Then
                T_Commission.Text = "0"
            End If
            If T_Allowed_Discount.Text = "" Then
                T_Allowed_Discount.Text = "0"
            End If
            If T_Margin_Profit.Text = "" Then
                T_Margin_Profit.Text = "0"
            End If
            If T_Loyalty_Ratio.Text = "" Then
                T_Loyalty_Ratio.Text = "0"
            End If
            If T_Group.Text = "" Then
                LocalizedMsgBox("Group can not be Empty", vbInformation, "")
                Exit Sub
            End If
            sql = "Update Setup_Item_Group set Item_Group=@Item_Group,Allowed_Discount=@Allowed_Discount,
            Margin_Profit=@Margin_Profit,Commission_Rate=@Commission_Rate,
            Loyalty_Sales_Ratio=@Loyalty_Sales_Ratio  
            where Id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Item_Group", T_Group.Text)
            cmd.Parameters.AddWithValue("@Allowed_Discount", T_Allowed_Discount.Text)
            cmd.Parameters.AddWithValue("@Margin_Profit", T_Margin_Profit.Text)
            cmd.Parameters.AddWithValue("@Commission_Rate", T_Commission.Text)
            cmd.Parameters.AddWithValue("@Loyalty_Sales_Ratio", T_Loyalty_Ratio.Text)
            cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' The old name is read from the grid, which still holds pre-update data because
            ' load_grid has not run yet; the cascade must stay before the reload. Example:
            ' renaming Gold to Gold 21K rewrites every Inventory and Stones_Inventory row whose
            ' Item_Group is Gold.
            If T_Group.Text <> DG.Item("Item_Group", DG.SelectedRows(0).Index).Value.ToString Then
                sql = "Update Inventory set Item_Group=@New_Group
            where Item_Group= @Old_Group"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@New_Group", T_Group.Text)
                cmd.Parameters.AddWithValue("@Old_Group", DG.Item("Item_Group", DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                sql = "Update Stones_Inventory set Item_Group=@New_Group
                   where Item_Group= @Old_Group"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@New_Group", T_Group.Text)
                cmd.Parameters.AddWithValue("@Old_Group", DG.Item("Item_Group", DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        End If

        ' Runs whether or not the user confirmed, so answering No still clears the boxes and hides
        ' Update and Delete.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim m, k, n
            m = "Are you sure you want to Delete the Selected Entry ?"
            k = (MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2)
            n = "Confirm Delete !"
            If (LocalizedMsgBox(m, CInt(k), n) = vbYes) Then
                ' Setting the flag to '1' keeps the row, with who deleted it and when, but drops
                ' it from load_grid's listing.
                sql = " Update Setup_Item_Group set Delete_Flag='1',Delete_Date=@Delete_Date,
                    Delete_User= @Delete_User 
                    where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' The date is stored as text in the current culture's format.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' Any failure here, including having no selected row, is shown rather than thrown, and
            ' the grid is reloaded afterward.
            LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub


    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks whose selected row is the grid's last row are ignored, leaving boxes and buttons
        ' unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        ' Filling the boxes by column name is what gives Update its current values and the old
        ' group name to compare against.
        T_Group.Text = DG.Item("Item_Group", DG.SelectedRows(0).Index).Value.ToString
        T_Allowed_Discount.Text = DG.Item("Allowed_Discount", DG.SelectedRows(0).Index).Value.ToString
        T_Margin_Profit.Text = DG.Item("Margin_Profit", DG.SelectedRows(0).Index).Value.ToString
        T_Commission.Text = DG.Item("Commission_Rate", DG.SelectedRows(0).Index).Value.ToString
        T_Loyalty_Ratio.Text = DG.Item("Loyalty_Sales_Ratio", DG.SelectedRows(0).Index).Value.ToString

    End Sub


End Class
