' Moves gold weight between a production stock row and individual inventory items, and records the
' changes in inventory_Audit_log. Load fills the description and warehouse lists. B_Search finds
' an item by barcode and keeps its ID, quantity and types in form fields. Button3 and Button2
' change that item's quantity by one, and its weight too for bulk items, and log the change. They
' then set Stock_Change and call Trigger_Changes, which moves the same weight the other way on the
' production row found through the chosen description's barcode. B_IN and B_OUT call
' Trigger_Changes directly and touch no item; when it completes, Trigger_Changes clears the inputs
' and search state.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Production_Gold_Dispatch
    'Initialzie variables
    Dim sql As String
    ''' <summary>
    ''' All handlers share one connection, command and adapter. Each query opens con just before it
    ''' runs and closes it right after, so con must be closed when a handler starts or Open throws.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Entry_Date As String
    ''' <summary>
    ''' The button handlers set this to "Add" or "Deduct" just before Trigger_Changes reads it. Any
    ''' other value skips both update branches there, but the form is still cleared.
    ''' </summary>
    Dim Stock_Change As String
    Dim Barcode As String
    Dim Weight As String
    Dim Total_Weight As String
    Dim Total_Qty As String
    Dim S_ID1 As String
    Dim S_ID2 As String
    Dim Funds_Transfer_Source As String
    Dim Safe_Secondary As String
    Dim Funds_Transfer_Target As String
    Dim Item_Type As String
    Dim Inventory_Type As String
    Dim Carat_Balance As String
    Dim Stones_Balance As String
    ''' <summary>
    ''' Trigger_Changes fills this from the production row, and Button2 and Button3 send it to their
    ''' audit insert. While it is still Nothing, an empty string is sent instead.
    ''' </summary>
    Dim Warehouse As String
    ''' <summary>
    ''' Inventory_Id, Inventory_qty, Item_Type and Inventory_Type describe the item found by
    ''' B_Search. Trigger_Changes overwrites Inventory_Id with the production row's ID and later
    ''' clears Inventory_Id, Inventory_qty and Inventory_Type.
    ''' </summary>
    Dim Inventory_Id As String
    Dim Inventory_qty As String
    Dim Gold_Old As String
    Dim QTY_Old As String
    Dim Converted_Amount As String
    Dim CT_Original As String
    Dim Stones_Qty_Original As String
    Dim Stock_Type As String
    Dim buffer As String
    Dim BC As String
    Dim Gold_Amount As String

    Dim Money_Amount As String

    Dim Gems_Inventory As String

    Dim Out_As_Piece As String

    ''' <summary>
    ''' Deducts T_Weight from the production row and moves no item. Only the description and weight
    ''' are checked here, so a non-numeric weight first fails in CDbl inside Trigger_Changes,
    ''' outside its Try.
    ''' </summary>
    Private Sub B_OUT_Click(sender As Object, e As EventArgs) Handles B_OUT.Click
        Entry_Date = Now()
        If CB_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If
        If T_Weight.Text = "" Then
            LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        Stock_Change = "Deduct"

        Trigger_Changes()
    End Sub

    Private Sub T_BARCODE_TextChanged(sender As Object, e As EventArgs) Handles T_BARCODE.TextChanged

    End Sub

    ''' <summary>
    ''' Returns one searched item from production to stock. Its quantity rises by one and, for bulk
    ''' items, its weight rises by T_Weight; Trigger_Changes then deducts the same weight from the
    ''' production row.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Entry_Date = Now()
        If Inventory_Id = "" Then
            LocalizedMsgBox("Mounting Item selection is mandatory!")
            Exit Sub
        End If

        If CB_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If
        If T_Weight.Text = "" Then
            LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If



        Stock_Change = "Deduct"

        ' Example: Inventory_qty "3" gives ActualQty 4. B_Search sets Inventory_qty together with
        ' Inventory_Id, so the Inventory_Id check above keeps CInt from seeing an empty string.
        Dim ActualQty As String = CInt(Inventory_qty) + 1


        '-----------------------------------------------
        If Item_Type = "Bulk" Then
            ' Only bulk items keep their weight in the row itself, while piece items change
            ' quantity only. The @Weight parameter is added only when the SQL uses it.
            sql = "Update  Inventory set Qty= @Qty,
                G_Weight_Gold=G_Weight_Gold+CAST(@Weight AS float)
                    where ID=@ID "
        Else
            sql = "Update  Inventory set Qty= @Qty  where ID=@ID "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Qty", ActualQty)
        cmd.Parameters.AddWithValue("@ID", Inventory_Id)
        If Item_Type = "Bulk" Then
            cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
        End If

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        '------------------------------------------------
        sql = "select G_Weight_Gold,Qty,Description
                        from Inventory   where ID=@ID "

        ' Re-reads the row after the update so the audit entry records the resulting weight and
        ' quantity. dt.Rows(0) throws if the ID no longer matches a row.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Inventory_Id)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        '-------------------------------------------------------------------------------
        sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Gold PO', @Warehouse,@Employee
                ,@Remarks,@Barcode,
                    @Description,
                '1',@G_Weight_Gold,
                @Entry_Date,'Send to Stock From Prod',@Weight_Gold,
                @Stock_Qty )"
        ' Qty is fixed at '1' and the moved weight is logged as T_Weight, while Weight_Gold and
        ' Stock_Qty carry the item's new totals. Description holds T_NOTES as it was before the
        ' mounting note is appended below.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", "Send to Stock From Prod " & CB_Description.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Description", T_NOTES.Text)
        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Weight_Gold", dt.Rows(0).ItemArray(0).ToString)
        cmd.Parameters.AddWithValue("@Stock_Qty", dt.Rows(0).ItemArray(1).ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Appends a mounting note to T_NOTES, which Trigger_Changes then writes as the Remarks of
        ' the production audit entry.
        If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            T_NOTES.Text += "Gold Mounting - Piece - " & T_BARCODE.Text & " - " & T_GOLD_WEIGHT.Text & "(g)"

        Else
            T_NOTES.Text += "Gold Mounting - Piece - " & T_BARCODE.Text & " - " & T_GOLD_WEIGHT.Text & "(g)"

        End If


        ' Runs last, so the production row is adjusted only after the item update and its audit
        ' insert have succeeded. An exception earlier in this handler leaves the production row
        ' untouched.
        Trigger_Changes()
    End Sub

    ''' <summary>
    ''' Sends one item to production and mirrors Button3: quantity goes down by one, and bulk weight
    ''' goes down by T_Weight. Stock_Change "Add" makes Trigger_Changes add the weight to the
    ''' production row.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Entry_Date = Now()
        If Inventory_Id = "" Then
            LocalizedMsgBox("Mounting Item selection is mandatory!")
            Exit Sub
        End If

        If CB_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If
        If T_Weight.Text = "" Then
            LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        Stock_Change = "Add"

        ' Example: Inventory_qty "3" gives 2, and "0" gives -1, which is written as is.
        Dim ActualQty As String = CInt(Inventory_qty) - 1


        '-----------------------------------------------
        If Item_Type = "Bulk" Then
            sql = "Update  Inventory set Qty= @Qty,
                G_Weight_Gold=G_Weight_Gold-CAST(@Weight AS float)
                    where ID=@ID "
        Else
            sql = "Update  Inventory set Qty= @Qty  where ID=@ID "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Qty", ActualQty)
        cmd.Parameters.AddWithValue("@ID", Inventory_Id)
        If Item_Type = "Bulk" Then
            cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
        End If

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "select G_Weight_Gold,Qty,Description
                        from Inventory   where ID=@ID "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Inventory_Id)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()


        sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, 
                    Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Gold PO', @Warehouse,@Employee
                ,@Remarks,@Barcode,
                    @Description,
                '-1',@G_Weight_Gold,
                @Entry_Date,'Send to Prod',@Weight_Gold,
                @Stock_Qty )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", "Send to Prod To " & CB_Description.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Description", T_NOTES.Text)
        ' The weight gets a leading minus sign by string concatenation, and the audit Qty is '-1',
        ' which marks an outgoing movement.
        cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Weight_Gold", dt.Rows(0).ItemArray(0).ToString)
        cmd.Parameters.AddWithValue("@Stock_Qty", dt.Rows(0).ItemArray(1).ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            T_NOTES.Text += "Gold Mounting - Piece - " & T_BARCODE.Text & " - " & T_GOLD_WEIGHT.Text & "(g)"

        Else
            T_NOTES.Text += "Gold Mounting - Piece - " & T_BARCODE.Text & " - " & T_GOLD_WEIGHT.Text & "(g)"

        End If


        Trigger_Changes()
    End Sub

    ''' <summary>
    ''' Looks up a non-deleted inventory row by barcode within the selected warehouse. When several
    ''' rows match, only the first one returned is used.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        '------------------------------------
        sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type 
            from Inventory where delete_Flag='0' 
        and Barcode=@Barcode 
        and warehouse=@Warehouse "


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' On no match, clears the description and barcode but leaves any earlier Inventory_Id and
        ' Inventory_qty in place.
        If dt.Rows.Count = 0 Then
            LocalizedMsgBox("Barcode Doesn't Exist")
            T_Description.Clear()
            T_BARCODE.Clear()
            T_BARCODE.Focus()
            Exit Sub
        End If
        Inventory_Id = dt.Rows(0).ItemArray(0).ToString
        Inventory_qty = dt.Rows(0).ItemArray(1).ToString

        T_GOLD_WEIGHT.Text = dt.Rows(0).ItemArray(2).ToString
        T_Description.Text = dt.Rows(0).ItemArray(3).ToString
        Item_Type = dt.Rows(0).ItemArray(4).ToString
        Inventory_Type = dt.Rows(0).ItemArray(5).ToString

        ' For purchase-order pieces and for Production, Diamond PO and Gold PO stock, the whole
        ' recorded gold weight becomes the amount to move and T_GOLD_WEIGHT is locked. For other
        ' types, T_Weight is made editable so the user enters the amount.
        If (Inventory_Type = "Purchase Order" And Item_Type = "Piece") Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            T_Weight.Text = T_GOLD_WEIGHT.Text
            T_GOLD_WEIGHT.ReadOnly = True
        Else
            T_Weight.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the connection from the Connectionstring app setting before any query runs. Every
    ''' other handler relies on Load having run first.
    ''' </summary>
    Private Sub Frm_Operations_Production_Gold_Dispatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        'Initialize Connection
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")



        '-----------------------------
        'Select Description
        sql = "Select Description,Barcode,Gems_Inventory,Out_As_Piece
        FROM Setup_Prod_Description  
            Order by Description asc "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' Each description item exposes Barcode as its value and keeps Gems_Inventory and
        ' Out_As_Piece in its row, which Trigger_Changes reads through SelectedItem.
        CB_Description.DataSource = dt
        CB_Description.DisplayMember = dt.Columns("Description").ToString()
        CB_Description.ValueMember = dt.Columns("Barcode").ToString()
        CB_Description.SelectedIndex = -1


        ' Setting Text selects the matching description when the default exists in the list.
        If Frm_Main.Default_Production_Description <> "" Then
            CB_Description.Text = Frm_Main.Default_Production_Description
        End If


        '----------------------------
        CB_Warehouse.Items.Clear()

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse choice is locked only when Gen_Update_Warehouse is "OFF" and
        ' Dynamic_Warehouse is not 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not Frm_Main.Dynamic_Warehouse = 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Adds T_Weight to the production row without touching any item, after the same checks as
    ''' B_OUT.
    ''' </summary>
    Private Sub B_IN_Click(sender As Object, e As EventArgs) Handles B_IN.Click
        Entry_Date = Now()
        If CB_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If
        If T_Weight.Text = "" Then
            LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If

        Stock_Change = "Add"

        Trigger_Changes()

    End Sub

    ''' <summary>
    ''' Applies Stock_Change to the production stock row behind the selected description, logs it,
    ''' then resets the form. Reading SelectedItem columns fails when no list item is selected, such
    ''' as typed text matching none, or when a column is null, and the Catch reports that and stops.
    ''' </summary>
    Sub Trigger_Changes()


        Try
            Barcode = CB_Description.SelectedValue

            Gems_Inventory = CB_Description.SelectedItem("Gems_Inventory").trim

            Out_As_Piece = CB_Description.SelectedItem("Out_As_Piece").trim


            BC = CB_Description.SelectedItem("Barcode")


        Catch

            LocalizedMsgBox("Wrong Description Provide")
            Exit Sub
        End Try

        '--------------------------------------------- Read Current Gold Qty
        If Barcode <> "" Then
            ' Takes the lowest-ID non-deleted purchase-order row with that barcode as the
            ' production stock, whatever its warehouse. With an empty Barcode, no row is changed
            ' but the form is still cleared below.
            sql = " Select Qty,G_Weight_Gold,Warehouse,ID,G_Stock_Type from Inventory 
           where delete_flag='0' and Inventory_Type ='Purchase Order' and
            Barcode=@Barcode order by id asc "


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", Barcode)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()

            ' Exiting here skips the form reset. Any item update that Button2 or Button3 made
            ' before this call stays committed.
            If dt1.Rows.Count = 0 Then
                LocalizedMsgBox("The Barcode behind this Stock no longer exists")
                Exit Sub
            End If

            ' These column values are converted implicitly to String. A null column here throws,
            ' and this code is outside the Try.
            QTY_Old = dt1.Rows(0)("Qty")
            Gold_Old = dt1.Rows(0)("G_Weight_Gold")
            Warehouse = dt1.Rows(0)("Warehouse")
            Inventory_Id = dt1.Rows(0)("ID")
            Stock_Type = dt1.Rows(0)("G_Stock_Type")
            '----------------------------------------------------

            If Stock_Change = "Add" Then
                ' The quantity is written back unchanged and only the weight moves. Example:
                ' Gold_Old 120.5 and T_Weight 4.25 store 124.75.
                Total_Qty = CInt(QTY_Old)
                Total_Weight = (CDbl(Gold_Old) + CDbl(T_Weight.Text))

                sql = " Update Inventory set  QTY=@Qty,G_Weight_Gold=@Weight  Where Id =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", Total_Qty)
                cmd.Parameters.AddWithValue("@Weight", Total_Weight)
                cmd.Parameters.AddWithValue("@ID", Inventory_Id)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                '--------------------------------------------------------------------------

                'Update Audit
                '--------------------------------------
                Dim Notes As String
                Notes = T_NOTES.Text
                ' Remarks carry T_NOTES, which Button2 and Button3 have extended with the mounting
                ' note. Weight_Gold and Stock_Qty record the totals after the change, and Qty is
                ' '0' because only weight moved.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,
                Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,@Description,
                '0',@G_Weight_Gold,
                @Entry_Date,'Prod Inventory Add',@Weight_Gold,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", Notes)
                cmd.Parameters.AddWithValue("@Barcode", Barcode)
                cmd.Parameters.AddWithValue("@Description", CB_Description.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Weight_Gold", Total_Weight)
                cmd.Parameters.AddWithValue("@Stock_Qty", Total_Qty)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf Stock_Change = "Deduct" Then
                ' Example: Gold_Old 120.5 minus T_Weight 4.25 stores 116.25. No lower bound is
                ' checked, so the result may be negative.
                Dim Remaining_Qty As String = CInt(QTY_Old)
                Total_Weight = (CDbl(Gold_Old) - CDbl(T_Weight.Text))

                sql = " Update Inventory set  QTY=@Qty,G_Weight_Gold=@Weight  Where Id =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", Remaining_Qty)
                cmd.Parameters.AddWithValue("@Weight", Total_Weight)
                cmd.Parameters.AddWithValue("@ID", Inventory_Id)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                '--------------------------------------------------------------------------

                'Update Audit
                '--------------------------------------
                Dim Notes As String
                Notes = T_NOTES.Text
                ' Has the same audit shape as the Add branch, but Source marks a deduction and the
                ' moved weight is logged with a minus sign.
                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,
                Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,
                @Description,'0', @G_Weight_Gold,
                @Entry_Date,'Prod Inventory Deduct',@Weight_Gold,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", Notes)
                cmd.Parameters.AddWithValue("@Barcode", Barcode)
                cmd.Parameters.AddWithValue("@Description", CB_Description.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Weight.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Weight_Gold", Total_Weight)
                cmd.Parameters.AddWithValue("@Stock_Qty", Remaining_Qty)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            End If

        End If

        ' The reset also runs when Barcode was empty or Stock_Change matched neither branch, so
        ' the next operation starts from an empty form.
        T_Weight.Clear()
        CB_Description.Text = ""
        T_BARCODE.Clear()
        T_NOTES.Clear()


        T_Description.Clear()


        ' Clearing Inventory_Id makes Button2 and Button3 refuse to run until B_Search fills it
        ' again.
        Inventory_Id = ""
        Inventory_qty = ""
        Inventory_Type = ""
        T_GOLD_WEIGHT.Clear()

    End Sub


    ''' <summary>
    ''' Blocks the single-quote character (code 39) from being typed into the barcode, and runs the
    ''' search when Enter is pressed.
    ''' </summary>
    Private Sub T_BARCODE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BARCODE.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If



        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub



End Class
