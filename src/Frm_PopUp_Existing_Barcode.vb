''' <summary>
''' Pop-up dialog that takes a barcode, model number or external reference typed by the user, counts
''' or looks up matching non-deleted rows in Inventory or Stones_Inventory, and passes the value to
''' one of three purchase-order forms. The public Receiver string, set by the caller before the form
''' loads, chooses both the label text shown in Load and the query branch run by the button click.
''' Load builds the connection that every branch opens and closes, so the click handler depends on
''' Load having run first. Lookup branches go ahead when a match exists, while 'Gold Override',
''' 'Diamond PO' and 'GEMS PO' go ahead only when none exists. On success the dialog writes the
''' upper-cased value and a flag into the target form, calls one of that form's loader methods in
''' most branches, and closes itself.
''' </summary>
Public Class Frm_PopUp_Existing_Barcode
    ''' <summary>
    ''' Query text, command and adapter are rebuilt on every click, so these fields carry nothing
    ''' from one lookup to the next.
    ''' </summary>
    Private sql As String
    Private con As SqlClient.SqlConnection
    Private cmd As SqlClient.SqlCommand
    Private adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Compared by exact string equality in Load and in the click handler. A value that matches
    ''' none of the branches leaves the click doing nothing and the label unchanged.
    ''' </summary>
    Public Receiver As String

    Private Sub T_S_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Barcode.KeyPress
        ' Character code 39 is the apostrophe, so that one keystroke is swallowed and never
        ' reaches the text box. Every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_S_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_S_Barcode.TextChanged

    End Sub

    Private Sub B_Update_Description_Click(sender As Object, e As EventArgs) Handles B_Update_Description.Click

        ' Only this branch also filters by the warehouse currently picked on the gold PO form, so
        ' the same barcode in another warehouse counts as missing.
        If Receiver = "Gold" Then
            sql = " select Count(ID) FROM  Inventory where Barcode = @Barcode 
                and delete_flag='0' and Inventory_Type ='Purchase Order' and Warehouse = @Warehouse "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            cmd.Parameters.AddWithValue("@Warehouse", Frm_Operations_Gold_Silver_PO.CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Try
                con.Open()
                ' The command runs once here and again inside Fill. Only the table that Fill
                ' produces is read afterwards.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG_Temp.DataSource = dt
            ' The single cell is the COUNT(ID) result, which is 0 or more. For example, a count of
            ' 1 for 'ab12' passes, and the form receives 'AB12'. The query used the text as typed,
            ' but the stored copy is upper-cased.
            If DG_Temp.Item(0, 0).Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Else
                Frm_Operations_Gold_Silver_PO.Existing_Barcode = T_S_Barcode.Text.ToUpper
                Frm_Operations_Gold_Silver_PO.Existing_Barcode_Flag = "1"
                Frm_Operations_Gold_Silver_PO.Load_Existing_Barcode()
                ' The warehouse is locked after loading so that the loaded item stays tied to the
                ' warehouse it was counted in.
                Frm_Operations_Gold_Silver_PO.CB_Warehouse.Enabled = False
                Me.Close()
            End If
        ElseIf Receiver = "Gold Override" Then
            ' This check is the reverse of the lookup branches. It spans every type and warehouse,
            ' and any non-deleted row blocks the override.
            sql = " select Count(ID) FROM  Inventory 
        where Barcode = @Barcode and delete_flag='0' 
"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_Inv As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Inv)
            con.Close()
            ' Reads the count straight from the table instead of through DG_Temp. A count of 0 is
            ' the only value that lets the override through.
            If dt_Inv.Rows(0).ItemArray(0) <> 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Already exist.")
            Else
                Frm_Operations_Gold_Silver_PO.L_Reference.Text = T_S_Barcode.Text.ToUpper
                Frm_Operations_Gold_Silver_PO.L_Reference.ForeColor = Color.Red
                Frm_Operations_Gold_Silver_PO.Existing_Barcode = T_S_Barcode.Text.ToUpper
                ' The same upper-cased text goes to the reference label, Existing_Barcode and
                ' T_Barcode, and the label turns red. No loader is called here.
                Frm_Operations_Gold_Silver_PO.T_Barcode.Text = T_S_Barcode.Text.ToUpper
                Frm_Operations_Gold_Silver_PO.Existing_Barcode_Flag = "1"
                Me.Close()
            End If
        ElseIf Receiver = "Clone Gold" Then
            sql = " select Count(ID) FROM  Inventory where Barcode = @Barcode and delete_flag='0' and Inventory_Type ='Purchase Order'"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            If DG_Temp.Item(0, 0).Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Else
                Frm_Operations_Gold_Silver_PO.Existing_Barcode = T_S_Barcode.Text.ToUpper
                ' Flag "0" marks a clone, as opposed to "1" for editing an existing item.
                ' Otherwise it follows the same path as the 'Gold' branch.
                Frm_Operations_Gold_Silver_PO.Existing_Barcode_Flag = "0"
                Frm_Operations_Gold_Silver_PO.Load_Clone_Barcode()
                Me.Close()
            End If
        ElseIf Receiver = "Clone Diamond" Then
            sql = " select Count(ID) FROM  Inventory where Barcode = @Barcode 
            and delete_flag='0' and Inventory_Type in ('Diamond PO', 'Gold PO') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            If DG_Temp.Item(0, 0).Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Else
                Frm_Operations_PO_Diamond_Item.Existing_Barcode = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Diamond_Item.Existing_Barcode_Flag = "0"
                Frm_Operations_PO_Diamond_Item.Load_Clone_Barcode()
                Me.Close()
            End If
        ElseIf Receiver = "Clone Diamond From Ext Ref" Then
            ' The text box holds an external reference number here rather than a barcode, and Load
            ' relabels it 'Existing Ref #' for this mode. The value is still stored in
            ' Existing_Barcode before Load_Clone_Ext_Ref is called.
            sql = " select Count(ID) FROM  Inventory where External_Ref_Number = @Ref 
            and delete_flag='0' and Inventory_Type in ('Diamond PO', 'Gold PO') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            If DG_Temp.Item(0, 0).Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Else
                Frm_Operations_PO_Diamond_Item.Existing_Barcode = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Diamond_Item.Existing_Barcode_Flag = "0"
                Frm_Operations_PO_Diamond_Item.Load_Clone_Ext_Ref()
                Me.Close()
            End If
        ElseIf Receiver = "Existing Diamond" Then
            sql = " select Count(ID) FROM  Inventory where Barcode = @Barcode 
            and delete_flag='0' and Inventory_Type in ('Diamond PO', 'Gold PO') "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            If DG_Temp.Item(0, 0).Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Else
                Frm_Operations_PO_Diamond_Item.Existing_Barcode = T_S_Barcode.Text.ToUpper
                ' Like the 'Gold' branch, this sets flag "1", loads the item and locks the
                ' warehouse, but on the diamond form.
                Frm_Operations_PO_Diamond_Item.Existing_Barcode_Flag = "1"
                Frm_Operations_PO_Diamond_Item.Load_Existing_Barcode()
                Frm_Operations_PO_Diamond_Item.CB_Warehouse.Enabled = False
                Me.Close()
            End If
        ElseIf Receiver = "Diamond PO" Then '---------------------------------------DIAMOND----------------
            ' Creating a new barcode requires that no non-deleted row of any type uses it. A count
            ' of 0 sets New_Barcode and its flag, and any match sends the user to Inventory
            ' Maintenance.
            sql = " select Count(ID) FROM  Inventory where Barcode = @Barcode 
                and delete_flag='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt35 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt35)
            con.Close()
            DG_Temp.DataSource = dt35
            If DG_Temp.Item(0, 0).Value = 0 Then
                Frm_Operations_PO_Diamond_Item.New_Barcode = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Diamond_Item.New_Barcode_Flag = "1"
                Frm_Operations_PO_Diamond_Item.L_Reference.Text = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Diamond_Item.L_Reference.ForeColor = Color.Red
                Me.Close()
            Else
                Cls_Other_Functions.LocalizedMsgBox("Barcode Already Exists, Go to Inventory Maintenance for any required update")
            End If
        ElseIf Receiver = "Clone Model" Then
            ' Sorting by Id descending puts the row with the highest Id first. Only that first
            ' barcode is cloned. For example, with rows of Id 5 and 9 for the same model, the row
            ' with Id 9 is used.
            sql = " select Barcode FROM  Inventory where Model = @Model and delete_flag='0' and Inventory_Type ='Purchase Order' order by Id desc"
            cmd = New SqlClient.SqlCommand(sql, con)
            ' The model parameter is upper-cased, unlike the barcode parameters in most other
            ' branches.
            cmd.Parameters.AddWithValue("@Model", T_S_Barcode.Text.ToUpper)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt5 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt5)
            con.Close()
            DG_Temp.DataSource = dt5
            ' With no rows, reading cell (0,0) throws and lands in the Catch, giving "Item Doesn't
            ' exist." An exception from Load_Clone_Barcode shows its own message.
            Try
                Frm_Operations_Gold_Silver_PO.Existing_Barcode = DG_Temp.Item(0, 0).Value.ToString
                Frm_Operations_Gold_Silver_PO.Existing_Barcode_Flag = "0"
                Frm_Operations_Gold_Silver_PO.Load_Clone_Barcode()
                Me.Close()
            Catch When dt5.Rows.Count = 0
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message)
            End Try
        ElseIf Receiver = "Gems" Then
            ' Gems are looked up in Stones_Inventory with no type or warehouse filter.
            sql = " select Count(ID) FROM  Stones_Inventory where Barcode = @Barcode and delete_flag='0' 
                            "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            DG_Temp.DataSource = dt3
            If DG_Temp.Item(0, 0).Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Item Doesn't exist.")
            Else
                Frm_Operations_PO_Gems.L_BARCODE.Text = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Gems.L_BARCODE.ForeColor = Color.Red
                Frm_Operations_PO_Gems.Existing_Barcode = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Gems.Existing_Barcode_Flag = "1"
                ' The red label and the existing-barcode fields are set before
                ' Load_Existing_Barcode is called, and the warehouse box is disabled after it.
                Frm_Operations_PO_Gems.Load_Existing_Barcode()
                Frm_Operations_PO_Gems.CB_Warehouse.Enabled = False
                Me.Close()
            End If
        ElseIf Receiver = "GEMS PO" Then
            sql = " select Count(ID) FROM  STONES_Inventory 
                where Barcode = @Barcode 
                and delete_flag='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Unlike the 'Gems' branch, the barcode is upper-cased before the count query.
            cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text.ToUpper)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt35 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt35)
            con.Close()
            DG_Temp.DataSource = dt35
            ' A zero count marks the barcode as new on the gems form. The form's loader is not
            ' called, and only the label and New_Barcode fields are filled.
            If DG_Temp.Item(0, 0).Value = 0 Then
                Frm_Operations_PO_Gems.New_Barcode = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Gems.New_Barcode_Flag = "1"
                Frm_Operations_PO_Gems.L_BARCODE.Text = T_S_Barcode.Text.ToUpper
                Frm_Operations_PO_Gems.L_BARCODE.ForeColor = Color.Red
                Me.Close()
            Else
                Cls_Other_Functions.LocalizedMsgBox("Barcode Already Exists, Go to Inventory Maintenance for any required update")
            End If
        End If

    End Sub

    Private Sub Frm_Operations_Existing_Barcode_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Language, layout and hover texts are applied before the label override below, so the
        ' override for the two alternate modes is the text that stays visible.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection()
        ' The connection string is the first entry in the application's appSettings. The
        ' connection is only created here, so any click before Load would have no connection to
        ' open.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' TopMost keeps the pop-up above the calling purchase-order form while the user types.
        Me.TopMost = True
        If Receiver = "Clone Model" Then
            Label1.Text = "Existing Model #"
        End If
        If Receiver = "Clone Diamond From Ext Ref" Then
            Label1.Text = "Existing Ref #"
        End If
        ' The entry box gets focus as the form loads, so a scanned or typed value goes straight
        ' into it.
        T_S_Barcode.Focus()
    End Sub
End Class
