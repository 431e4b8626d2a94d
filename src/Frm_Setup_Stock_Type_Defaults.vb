''' <summary>
''' Settings form: one VELTENIX_Config row of purity defaults, one barcode row per warehouse for gold
''' purchase and for dismantling, and a soft-deleted exclude list. All commands share con, which is
''' opened and closed around each statement.
''' </summary>
Public Class Frm_Setup_Stock_Type_Defaults
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler from the first appSettings entry, so every other handler depends
    ''' on Load having run first.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Key of the VELTENIX_Config row shown on the first tab. It is Nothing until Load_Stock_Types finds
    ''' a row, and Button2 updates by it.
    ''' </summary>
    Dim ID As String
    ''' <summary>
    ''' Applies language and layout first. It then sets which warehouse controls are shown and
    ''' enabled, fills both warehouse combos, and loads the four data areas.
    ''' </summary>
    Private Sub Frm_Setup_Stock_Type_Defaults_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' When Main_Gold_Fund_Type is set, the label becomes "GOLD " plus that value. When it is
        ' empty, the label keeps its designer text.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            L_Gold_995.Text = "GOLD " & Frm_Main.Main_Gold_Fund_Type
        End If

        ' Warehouse choice is offered only when Inventory_Warehouses is exactly "1". Otherwise the
        ' gold-purchase combo is hidden and given the text "Main Stock", so Button1 stores rows
        ' under that name. The dismantling combo gets no default text.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            CB_GD_Warehouse.Visible = True
            L_Warehouse_Transfer.Visible = True
        Else
            CB_Warehouse.Visible = False
            CB_GD_Warehouse.Visible = False
            L_Warehouse_Transfer.Visible = False
            CB_Warehouse.Text = "Main Stock"
        End If
        ' The combos are locked only when both conditions hold. For example, Gen_Update_Warehouse
        ' "OFF" with Dynamic_Warehouse 1 still leaves them enabled, and so does any value other
        ' than "OFF".
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
            CB_GD_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
            CB_GD_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        CB_GD_Warehouse.Items.Clear()
        ' Only warehouses whose Delete_Flag is '0' are listed, in alphabetical order. The same
        ' list feeds both combos.
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb5)
        con.Close()
        ' The warehouse names are read back cell by cell from DG_Temp after binding, not straight
        ' from tb5.
        DG_Temp.DataSource = tb5
        Try
            ' Adds grid rows 0 through Rows.Count - 2. Any exception from the grid indexer ends
            ' the loop and is swallowed, and the items added before it stay in the combos.
            Dim i As Integer = 0
            Do
                Me.CB_Warehouse.Items.Add(DG_Temp(0, i).Value.ToString())
                Me.CB_GD_Warehouse.Items.Add(DG_Temp(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try
        ' Load_Stock_Types runs first, so ID is known before Button2 can be used.
        Load_Stock_Types()
        Load_Gold_Account_Barcodes()
        Load_Excluded_Barcodes()
        Load_Dismantling_Account_Barcodes()
    End Sub

    Public Sub Load_Gold_Account_Barcodes()
        ' One row per warehouse is expected here; Button1 checks for that before inserting.
        sql = " select Warehouse, Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995,ID
FROM     Gold_Account_Barcodes
order by id asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)
        con.Close()
        DG2.DataSource = tb
        ' The ID column stays in the bound table. B_Update and B_Delete read it from the selected
        ' row to target their statements.
        DG2.Columns("ID").Visible = False
    End Sub
    Public Sub Load_Dismantling_Account_Barcodes()
        sql = " select Warehouse, Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995,ID,Silver,Gems
FROM     Dismantling_Account_Barcodes
order by id asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)
        con.Close()
        DG3.DataSource = tb
        DG3.Columns("ID").Visible = False
        ' The dismantling inputs are cleared on every reload, so after an add, update or delete
        ' the fields are blank again. The gold-purchase loader does not clear its inputs.
        T_GD_14.Clear()
        T_GD_24.Clear()
        T_GD_21.Clear()
        T_GD_22.Clear()
        T_GD_18.Clear()
        T_GD_995.Clear()
        T_GD_SILVER.Clear()
        T_GD_GEMS.Clear()
    End Sub
    ''' <summary>
    ''' Only the first row by id is used. Any further VELTENIX_Config rows are ignored here.
    ''' </summary>
    Public Sub Load_Stock_Types()
        sql = " select ID,Stock_Type9,Stock_Type14,Stock_Type18,Stock_Type21,Stock_Type22,Stock_Type24,Gold_OZ,Stock_Type995
                From VELTENIX_Config order by id asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)
        con.Close()
        ' With an empty table, ID keeps its previous value (Nothing on first load), and the text
        ' boxes keep whatever they already show.
        If tb.Rows.Count > 0 Then
            ID = CStr(tb.Rows(0)("ID"))
            T_9K.Text = tb.Rows(0)("Stock_Type9").ToString()
            T_14K.Text = tb.Rows(0)("Stock_Type14").ToString()
            T_18K.Text = tb.Rows(0)("Stock_Type18").ToString()
            T_21K.Text = tb.Rows(0)("Stock_Type21").ToString()
            T_22K.Text = tb.Rows(0)("Stock_Type22").ToString()
            T_24K.Text = tb.Rows(0)("Stock_Type24").ToString()
            T_Gold_OZ.Text = tb.Rows(0)("Gold_OZ").ToString()
            T_995.Text = tb.Rows(0)("Stock_Type995").ToString()

        End If
    End Sub

    ''' <summary>
    ''' Saves the eight first-tab values into the config row identified by ID. It then has Frm_Main
    ''' reload its config and closes the form. There is no confirmation, and exceptions are not
    ''' caught here.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        sql = " Update VELTENIX_Config
        Set 
        Gold_OZ =@Gold_OZ,
        Stock_Type9 =@Stock_Type9,
        Stock_Type14=@Stock_Type14,
        Stock_Type18=@Stock_Type18,
        Stock_Type21=@Stock_Type21,
        Stock_Type22=@Stock_Type22,
        Stock_Type24 =@Stock_Type24,
          Stock_Type995 =@Stock_Type995
        Where id = @ID "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Values are trimmed and sent as text parameters, so "  750 " is stored as "750".
        cmd.Parameters.AddWithValue("@Gold_OZ", T_Gold_OZ.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type9", T_9K.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type14", T_14K.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type18", T_18K.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type21", T_21K.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type22", T_22K.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type24", T_24K.Text.Trim())
        cmd.Parameters.AddWithValue("@Stock_Type995", T_995.Text.Trim())
        ' If no config row was loaded, ID is Nothing, and "" is sent so the parameter still has a
        ' value.
        cmd.Parameters.AddWithValue("@ID", If(ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The form closes only after the update statement has run and
        ' Frm_Main.Load_VELTENIX_Config has returned.
        Frm_Main.Load_VELTENIX_Config()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving; edits on the first tab are discarded.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_OZ.TextChanged

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Adds the gold-purchase barcode row for the chosen warehouse. It first counts existing rows
    ''' with that warehouse name and refuses when any exist. Any exception in the count or the
    ''' insert is swallowed without a message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            sql = " select count(ID)FROM Gold_Account_Barcodes where Warehouse=@Warehouse "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim tb3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tb3)
            con.Close()
            ' A count of 1 or more means the warehouse already has a row, so the insert is
            ' skipped. To change an existing row, select it and use B_Update instead.
            If tb3.Rows(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Entry For this Warehouse Already Exists!", vbInformation, "")
                Exit Sub
            End If
            sql = "insert into  Gold_Account_Barcodes
 (Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995, Warehouse) 
values (
@Gold18K,
@Gold14K,
@Gold21K,
@Gold22K,
@Gold24K,
@Gold995,
@Warehouse)"
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Unlike Button2, these values are sent untrimmed.
            cmd.Parameters.AddWithValue("@Gold18K", T_G18K.Text)
            cmd.Parameters.AddWithValue("@Gold14K", T_G14K.Text)
            cmd.Parameters.AddWithValue("@Gold21K", T_G21K.Text)
            cmd.Parameters.AddWithValue("@Gold22K", T_G22K.Text)
            cmd.Parameters.AddWithValue("@Gold24K", T_G24K.Text)
            cmd.Parameters.AddWithValue("@Gold995", T_G995K.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            ' The grid is reloaded only after a successful insert, because an exception jumps past
            ' this line.
            Load_Gold_Account_Barcodes()
        Catch
        End Try
    End Sub

    Private Sub DG2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG2.CellContentClick
        ' Clicks on the grid's last row are ignored. The row used is the current selection, not
        ' e.RowIndex, so the inputs show whichever row is selected when the click fires.
        If DG2.SelectedRows(0).Index <> DG2.RowCount - 1 Then
            ' The edit buttons appear only after a row is picked, and they are hidden again after
            ' any update or delete.
            B_Delete.Visible = True
            B_Update.Visible = True
            T_G18K.Text = DG2.Item("Gold18K", DG2.SelectedRows(0).Index).Value.ToString.Trim
            CB_Warehouse.Text = DG2.Item("Warehouse", DG2.SelectedRows(0).Index).Value.ToString.Trim
            T_G14K.Text = DG2.Item("Gold14K", DG2.SelectedRows(0).Index).Value.ToString.Trim
            T_G21K.Text = DG2.Item("Gold21K", DG2.SelectedRows(0).Index).Value.ToString.Trim
            T_G22K.Text = DG2.Item("Gold22K", DG2.SelectedRows(0).Index).Value.ToString.Trim
            T_G24K.Text = DG2.Item("Gold24K", DG2.SelectedRows(0).Index).Value.ToString.Trim
            T_G995K.Text = DG2.Item("Gold995", DG2.SelectedRows(0).Index).Value.ToString.Trim
        End If
    End Sub
    ''' <summary>
    ''' Writes the six purity barcodes back to the selected row by its hidden ID. Warehouse is not
    ''' part of the statement, so changing the combo text does not move the row to another
    ''' warehouse.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Select Case (Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !"))
                Case vbYes
                    sql = "Update Gold_Account_Barcodes set
                Gold18K =@Gold18K,
                Gold14K=@Gold14K,
                Gold21K=@Gold21K,
                Gold22K=@Gold22K,
                Gold24K=@Gold24K,
                Gold995=@Gold995
                 where ID= @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Gold18K", T_G18K.Text)
                    cmd.Parameters.AddWithValue("@Gold14K", T_G14K.Text)
                    cmd.Parameters.AddWithValue("@Gold21K", T_G21K.Text)
                    cmd.Parameters.AddWithValue("@Gold22K", T_G22K.Text)
                    cmd.Parameters.AddWithValue("@Gold24K", T_G24K.Text)
                    cmd.Parameters.AddWithValue("@Gold995", T_G995K.Text)
                    ' The key comes from the selection at the time of the click. If nothing is
                    ' selected, the exception is caught and no update runs.
                    cmd.Parameters.AddWithValue("@ID", DG2.Item("ID", DG2.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
            End Select
        Catch
        End Try
        ' These lines run on Yes, on No and after a swallowed error, so the grid is always
        ' refreshed and the buttons are always hidden.
        Load_Gold_Account_Barcodes()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    ''' <summary>
    ''' Removes the selected gold-purchase row permanently after confirmation. The exclude list, by
    ''' contrast, is only soft-deleted.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Select Case (Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !"))
                Case vbYes
                    sql = " Delete Gold_Account_Barcodes
   where ID= @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", DG2.Item("ID", DG2.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
            End Select
        Catch
        End Try
        Load_Gold_Account_Barcodes()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds a barcode to the exclude list as an active row (Delete_Flag '0'), stamped with the
    ''' logged-in user's name from Frm_Login. Only an exactly empty box is rejected, and the barcode
    ''' is not checked against existing entries. Exceptions are not caught here.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Barcode_Exclude.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode is mandatory")
            Exit Sub
        End If
        ' Entry_Date is the client's Now, placed into the statement text in the current culture's
        ' date format rather than passed as a parameter.
        sql = "insert into  Inventory_Barcode_Exclude
                (Entry_Date,Barcode,Delete_Flag,Modified_By) 
                values (
            '" & Now & "',
                @Barcode,
                        '0',@Modified_By)"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Exclude.Text)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
        Load_Excluded_Barcodes()
    End Sub

    ''' <summary>
    ''' Lists only active exclusions, oldest ID first, and clears the input box so the next barcode
    ''' can be typed.
    ''' </summary>
    Public Sub Load_Excluded_Barcodes()
        sql = "Select ID,Barcode from Inventory_Barcode_Exclude where Delete_Flag='0' Order by ID asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)
        con.Close()
        DG_Exclude.DataSource = tb
        DG_Exclude.Columns("ID").Visible = False
        T_Barcode_Exclude.Clear()
    End Sub

    ''' <summary>
    ''' Clicking any cell content in the exclude grid offers to remove that entry. On Yes, the row
    ''' is soft-deleted: Delete_Flag becomes '1' and the delete date and user are recorded, so it
    ''' drops out of Load_Excluded_Barcodes but stays in the table.
    ''' </summary>
    Private Sub DG_Exclude_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Exclude.CellContentClick
        Try
            Select Case (Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !"))
                Case vbYes
                    sql = "Update Inventory_Barcode_Exclude set
                Delete_Flag ='1',
                Delete_Date='" & Now & "',
                Delete_User=@Delete_User
                where ID= @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@ID", DG_Exclude.Item("ID", DG_Exclude.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
            End Select
        Catch
        End Try
        ' The grid is reloaded whatever the answer, which also clears T_Barcode_Exclude.
        Load_Excluded_Barcodes()
    End Sub

    Private Sub DG3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG3.CellContentClick
        ' This works like the DG2 handler: the last grid row is ignored, and the selected row
        ' fills all eight dismantling inputs, including Silver and Gems.
        If DG3.SelectedRows(0).Index <> DG3.RowCount - 1 Then
            B_GD_DELETE.Visible = True
            B_GD_UPDATE.Visible = True
            T_GD_18.Text = DG3.Item("Gold18K", DG3.SelectedRows(0).Index).Value.ToString.Trim
            CB_GD_Warehouse.Text = DG3.Item("Warehouse", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_14.Text = DG3.Item("Gold14K", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_21.Text = DG3.Item("Gold21K", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_22.Text = DG3.Item("Gold22K", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_24.Text = DG3.Item("Gold24K", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_995.Text = DG3.Item("Gold995", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_SILVER.Text = DG3.Item("Silver", DG3.SelectedRows(0).Index).Value.ToString.Trim
            T_GD_GEMS.Text = DG3.Item("Gems", DG3.SelectedRows(0).Index).Value.ToString.Trim
        End If
    End Sub
    ''' <summary>
    ''' Mirrors Button1 for Dismantling_Account_Barcodes. Each warehouse may have one row, and
    ''' Silver and Gems are stored along with the six gold columns. A failed check or insert is
    ''' swallowed without a message.
    ''' </summary>
    Private Sub B_GD_ADD_Click(sender As Object, e As EventArgs) Handles B_GD_ADD.Click
        Try
            sql = " select count(ID)FROM Dismantling_Account_Barcodes where Warehouse=@Warehouse "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_GD_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim tb3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tb3)
            con.Close()
            ' A positive count stops the insert with a message. Because the loader runs only on
            ' success, the typed values stay in place after a refusal.
            If tb3(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Entry For this Warehouse Already Exists!", vbInformation, "")
                Exit Sub
            End If
            sql = "insert into  Dismantling_Account_Barcodes
 (Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995,Silver,Gems, Warehouse) 
values (
@Gold18K,
@Gold14K,
@Gold21K,
@Gold22K,
@Gold24K,
@Gold995,
@Silver,
@Gems,
@Warehouse)"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Gold18K", T_GD_18.Text)
            cmd.Parameters.AddWithValue("@Gold14K", T_GD_14.Text)
            cmd.Parameters.AddWithValue("@Gold21K", T_GD_21.Text)
            cmd.Parameters.AddWithValue("@Gold22K", T_GD_22.Text)
            cmd.Parameters.AddWithValue("@Gold24K", T_GD_24.Text)
            cmd.Parameters.AddWithValue("@Gold995", T_GD_995.Text)
            cmd.Parameters.AddWithValue("@Silver", T_GD_SILVER.Text)
            cmd.Parameters.AddWithValue("@Gems", T_GD_GEMS.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_GD_Warehouse.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            Load_Dismantling_Account_Barcodes()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Updates the selected dismantling row by its hidden ID. Warehouse is not changed, and the
    ''' statement covers the six gold columns plus Silver and Gems.
    ''' </summary>
    Private Sub B_GD_UPDATE_Click(sender As Object, e As EventArgs) Handles B_GD_UPDATE.Click
        Try
            Select Case (Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !"))
                Case vbYes
                    sql = "Update Dismantling_Account_Barcodes set
                Gold18K =@Gold18K,
                Gold14K=@Gold14K,
                Gold21K=@Gold21K,
                Gold22K=@Gold22K,
                Gold24K=@Gold24K,
                Silver=@Silver,
                Gems=@Gems,
                Gold995=@Gold995
                 where ID= @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Gold18K", T_GD_18.Text)
                    cmd.Parameters.AddWithValue("@Gold14K", T_GD_14.Text)
                    cmd.Parameters.AddWithValue("@Gold21K", T_GD_21.Text)
                    cmd.Parameters.AddWithValue("@Gold22K", T_GD_22.Text)
                    cmd.Parameters.AddWithValue("@Gold24K", T_GD_24.Text)
                    cmd.Parameters.AddWithValue("@Silver", T_GD_SILVER.Text)
                    cmd.Parameters.AddWithValue("@Gems", T_GD_GEMS.Text)
                    cmd.Parameters.AddWithValue("@Gold995", T_GD_995.Text)
                    cmd.Parameters.AddWithValue("@ID", DG3.Item("ID", DG3.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
            End Select
        Catch
        End Try
        ' The grid is reloaded and the inputs cleared whether the user confirmed or not, and the
        ' edit buttons are hidden again until another row is picked.
        Load_Dismantling_Account_Barcodes()
        B_GD_DELETE.Visible = False
        B_GD_UPDATE.Visible = False
    End Sub

    ''' <summary>
    ''' Permanently deletes the selected dismantling row after confirmation. The follow-up reload
    ''' clears all dismantling inputs.
    ''' </summary>
    Private Sub B_GD_DELETE_Click(sender As Object, e As EventArgs) Handles B_GD_DELETE.Click
        Try
            Select Case (Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !"))
                Case vbYes
                    sql = " Delete Dismantling_Account_Barcodes
                    where ID= @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", DG3.Item("ID", DG3.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
            End Select
        Catch
        End Try
        Load_Dismantling_Account_Barcodes()
        B_GD_DELETE.Visible = False
        B_GD_UPDATE.Visible = False

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
End Class
