' Maintains named lists and the items under them, stored in Setup_List_Main and
' Setup_List_Details, and removes rows only by soft delete: Delete_Flag '0' marks a live row, and
' '1' plus the deleting user and date marks a removed one. Every handler shares the form-level
' connection, command, adapter and SQL string, and opens and closes the connection around each
' statement. Choosing a list in CB_List reloads its items into DG. Items are added with the button
' or by pressing Enter in either text box, and are removed by clicking a grid cell.
Imports System.Data.SqlClient
Public Class Frm_Setup_List_Management
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_List_Management_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in the application's appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Load_List_main()

    End Sub
    Sub Load_List_main()
        ' Clearing the binding first means the combo never shows stale rows while the new table is
        ' filled.
        CB_List.DataSource = Nothing
        sql = "Select ID,List_Name 
        FROM Setup_List_Main Where Delete_Flag='0'  
            Order by List_Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        CB_List.DataSource = dt
        CB_List.DisplayMember = dt.Columns("List_Name").ToString
        CB_List.ValueMember = dt.Columns("ID").ToString
        ' Index -1 leaves no list chosen after every reload, so the user must pick one again
        ' before adding items or deleting.
        CB_List.SelectedIndex = -1
    End Sub

    Private Sub B_Create_Click(sender As Object, e As EventArgs) Handles B_Create.Click
        ' CB_List.Text holds the typed name here, not a selected row, so a new name can be entered
        ' straight into the combo.
        If CB_List.Text = "" Then
            LocalizedMsgBox("List is mandatory")
            Exit Sub
        End If

        sql = "Select Count(*) FROM Setup_List_Main where List_Name =@List_Name and Delete_Flag='0'  "
        Dim cmd As SqlCommand = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@List_Name", CB_List.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The count covers only live rows, so a name that was soft-deleted can be created again.
        If dt.Rows(0).ItemArray(0) > 0 Then
            LocalizedMsgBox("List Already Exist")
            Exit Sub
        End If
        sql = "insert into Setup_List_Main (Entry_Date,Modified_By,List_Name,Delete_Flag)
            values (N'" & Now() & "',@Modified_By,@List_Name,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@List_Name", CB_List.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
        Load_List_main()
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        ' Confirmation comes before the selection check, so with nothing selected the user answers
        ' the prompt and then sees the mandatory message.
        Dim li_delete = LocalizedMsgBox("Are you sure you want to Delete?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If li_delete = vbYes Then
            If CB_List.SelectedItem Is Nothing Then
                LocalizedMsgBox("List Selection is mandatory")
                Exit Sub
            End If
            sql = " Update Setup_List_Main Set 
                    Delete_Flag='1', Delete_User =@Delete_User , 
                                Delete_Date =N'" & Now() & "' 
            Where  id = @ID
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text)
            ' The ID is read from the DataRowView bound by Load_List_main.
            cmd.Parameters.AddWithValue("@ID", CB_List.SelectedItem("ID").ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            Load_List_main()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BP_Add_Click(sender As Object, e As EventArgs) Handles BP_Add.Click
        ' Each part of the check guards against a different state: an empty combo, typed text with
        ' no matching row, or a row without an ID.
        If CB_List.Text = "" OrElse CB_List.SelectedItem Is Nothing OrElse CB_List.SelectedItem("ID").ToString = "" Then
            LocalizedMsgBox("List Selection is mandatory")
            Exit Sub
        End If
        ' The item needs at least one of the two values. For example, an empty barcode with
        ' reference "X" is accepted, and two empty boxes are rejected.
        If T_Barcode.Text = "" And T_External_Ref_Number.Text = "" Then
            LocalizedMsgBox("Item is mandatory")
            Exit Sub
        End If
        sql = "insert into Setup_List_Details (Entry_Date,Modified_By,L_ID,Barcode,External_Ref_Number,Delete_Flag)
            values (N'" & Now() & "',@Modified_By,@L_ID,@Barcode,@External_Ref_Number,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@L_ID", CB_List.SelectedItem("ID").ToString)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Reloading also clears both text boxes, which readies the form for the next entry.
        Load_List_Details()
    End Sub
    Sub Load_List_Details()
        ' With no list selected, SelectedItem is Nothing and reading "ID" throws, so the empty
        ' Catch stops the load quietly. This happens after Load_List_main sets the index to -1.
        Try
            If CB_List.SelectedItem("ID").ToString = "" Then
                Exit Sub
            End If
            sql = "Select ID,Barcode,External_Ref_Number
        FROM Setup_List_Details Where Delete_Flag='0' and L_ID=@L_ID
            Order by ID Desc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@L_ID", CB_List.SelectedItem("ID").ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            ' The ID column stays in the grid's data while hidden, because DG_CellContentClick
            ' reads it to pick the row to delete.
            DG.Columns("ID").Visible = False
            T_Barcode.Clear()
            T_External_Ref_Number.Clear()
        Catch
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Dim li_delete = LocalizedMsgBox("Are you sure you want to Delete?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If li_delete = vbYes Then
            sql = " Update Setup_List_Details Set 
                    Delete_Flag='1', Delete_User =@Delete_User , 
                                Delete_Date =N'" & Now() & "' 
            Where  id = @ID
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text)
            ' The row is taken from the first selected grid row, not from the clicked cell's
            ' e.RowIndex.
            cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Load_List_Details()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character 39 is the apostrophe. Marking the key handled keeps it out of the box.
        If Asc(e.KeyChar) = 39 Then 'BLOCK ‘ CHARACTER
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Keys.Enter equals the carriage-return code 13, so pressing Enter runs the add with the
        ' same checks as the button.
        If Asc(e.KeyChar) = Keys.Enter Then
            BP_Add_Click(Nothing, Nothing)
            T_Barcode.Clear()
            T_External_Ref_Number.Clear()
            ' Focus returns to the barcode box so consecutive entries can be typed without using
            ' the mouse.
            T_Barcode.Focus()
        End If

    End Sub

    Private Sub T_External_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_External_Ref_Number.TextChanged

    End Sub

    Private Sub T_External_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_External_Ref_Number.KeyPress
        ' Applies the same apostrophe block and Enter-to-add behaviour as the barcode box.
        If Asc(e.KeyChar) = 39 Then 'BLOCK ‘ CHARACTER
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            BP_Add_Click(Nothing, Nothing)
            T_Barcode.Clear()
            T_External_Ref_Number.Clear()
            ' Here focus stays in the reference box, so a run of references can be entered in a
            ' row.
            T_External_Ref_Number.Focus()
        End If

    End Sub

    Private Sub CB_List_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_List.SelectedIndexChanged
        ' This also fires when Load_List_main rebinds the combo or resets its index.
        Load_List_Details()
    End Sub
End Class
