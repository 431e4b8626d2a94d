' Handles entering gold purchase lines, deleting them, and the buttons that save the purchase. The
' weight and total-price boxes recompute each other through their TextChanged handlers, and
' KeyPress filters decide what can be typed. Load_Purchase_Details refills the grid for Entry_Date
' and the chosen warehouse, totals it, picks a payment or receipt voucher from the client's
' balance, clears the input boxes and refreshes Frm_Display_Gold_Purchase. Deleting a line
' soft-deletes it and reverses its stock effect inside one transaction, then reloads. All database
' work shares the form-level con, cmd, adp, sql and transaction fields, and success is signalled
' through Transaction_Failed.
Partial Public Class Frm_Operations_Buy_Gold
    Inherits System.Windows.Forms.Form

#Region "Defining Connection"
#End Region


    Private Sub T_Buying_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_Price_Main.KeyPress
        ' Digits, backspace (8) and the period (46) pass; any other key is swallowed by setting
        ' Handled.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                ' A second period is rejected, so the price holds at most one decimal point.
                If T_Buying_Price_Main.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

        ' This check runs on every key press, including allowed ones; while no stock type is
        ' chosen, each press shows the message and empties the box.
        If CB_Stock_Type.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Select Stock Type First")
            T_Buying_Price_Main.Clear()
        Else

        End If
    End Sub
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        ' The stock type handler runs on every weight change, before the price is recomputed.
        Call CB_Stock_Type_SelectedIndexChanged(Nothing, Nothing)
        Try
            ' The total is per-gram price times weight, rounded to two places; for example 60.5
            ' per gram at 2 g gives 121. Setting this text fires T_Buying_Price_TextChanged, which
            ' divides back to get the per-gram price, so the two handlers feed each other.
            T_Buying_Price_Main.Text = CDbl(T_Buying_Price_Per_Gram.Text) * CDbl(T_Weight.Text)
            T_Buying_Price_Main.Text = Math.Round(CDbl(T_Buying_Price_Main.Text), 2)
        Catch
            ' Any failed conversion, such as an empty or partly typed weight, leaves the total at
            ' 0.
            T_Buying_Price_Main.Text = "0"
        End Try

        ' Resets a per-gram text of NaN or Infinity, which a division by a zero weight in the
        ' chained handler can leave behind.
        If T_Buying_Price_Per_Gram.Text = "NaN" Or T_Buying_Price_Per_Gram.Text = "Infinity" Then T_Buying_Price_Per_Gram.Text = "0"
        ' Mirrors the weight to the customer display form with a " g" suffix, and shows the gold
        ' picture only while a weight is entered.
        If T_Weight.Text = "" Then
            Frm_Display_Gold_Purchase.T_Weight.Text = ""
            Frm_Display_Gold_Purchase.PB_Gold.Visible = False
            Frm_Display_Gold_Purchase.PB_Gold.Visible = False
        Else
            Frm_Display_Gold_Purchase.T_Weight.Text = T_Weight.Text + " g"
            Frm_Display_Gold_Purchase.PB_Gold.Visible = True
            Frm_Display_Gold_Purchase.PB_Gold.Visible = True
        End If
    End Sub

    Private Sub T_Diamond_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Every key is swallowed, so this box can only be filled from code.
        e.Handled = True
    End Sub

    Private Sub CB_Quality_Diamond_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only backspace (8) passes, so typed text can be deleted but not entered.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Type_Stone_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Number_Of_Stones_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Digits and backspace pass; anything else, including a period or minus, is swallowed.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Total_Buying_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Buying_Price.KeyPress
        ' Keyboard input is blocked; the total is written only by Load_Purchase_Details.
        e.Handled = True
    End Sub

    Private Sub T_Buying_Price_Per_Gram_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_Price_Per_Gram.KeyPress
        ' Blocked for typing; the value is written by T_Buying_Price_TextChanged.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Uses GPD_ID together with Directory and File_Name, which hold the chosen image's full path
    ''' and file name.
    ''' </summary>
    Public Sub Create_Image_GP_Order()
        ' The field itself is overwritten, so before the call it must hold the base folder with a
        ' trailing separator, and each call appends GPD_ID again.
        Gold_Purchase_Directory = Gold_Purchase_Directory + GPD_ID + "\"
        If Not IO.Directory.Exists(Gold_Purchase_Directory) Then
            IO.Directory.CreateDirectory(Gold_Purchase_Directory)
        End If
        ' When the chosen image's path already equals the target path, the image is already stored
        ' there and compressing is skipped.
        If Directory = Gold_Purchase_Directory + File_Name Then
        Else
            Call Cls_Image_Compress_Save.Image_Compress_Save(Directory, Gold_Purchase_Directory, File_Name)
        End If
    End Sub
    ''' <summary>
    ''' Entry_Date, C_ID and the warehouse selection must be set before this runs, since they feed
    ''' the queries.
    ''' </summary>
    Public Sub Load_Purchase_Details()
        ' In DB image mode the image column is selected first, and before the reload the grid is
        ' unbound and its second column removed; errors from that removal, such as no such column,
        ' are ignored.
        If Frm_Main.Images_Location = "DB" Then
            Try
                DG_Details.DataSource = Nothing
                DG_Details.Columns.RemoveAt(1)
            Catch
            End Try
            sql = " Select  Image_DB,  ID, "
        Else
            sql = "  Select  ID, "
        End If
        sql += "  Stock_Type,Buying_Price_Grams, Weight,Buying_Price,Other_Buying_Price,Description,Remarks,Image_File_Name,Image_File_Directory,
            Piece_Weight,Barcode from Gold_Purchase_Details where entry_date = @Entry_Date
                and delete_flag='0' and warehouse=@Warehouse "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Only lines with delete_flag '0' for this Entry_Date and the selected warehouse are
        ' listed.
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG_Details.DataSource = ds
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Details, "Image_DB")
        ' Widths and hidden columns are chosen by position, so they depend on the column order the
        ' query and the grid produce.
        DG_Details.Columns(0).Width = 100
        DG_Details.Columns(1).Width = 100
        DG_Details.Columns(2).Visible = False
        DG_Details.Columns(11).Visible = False
        DG_Details.Columns(10).Visible = False
        T_Total_Buying_Price.Text = "0"
        ' A RowCount of 1 means only the grid's blank new-row line is present, so there is nothing
        ' to total.
        If DG_Details.RowCount = 1 Then
            'No Record in the first Row to be counted
        Else
            Dim i As Integer = 0
            Do
                ' Adds columns 7 and 6 of each row to the running total. The loop stops before the
                ' blank new row: with three data rows RowCount is 4 and i runs 0, 1, 2.
                T_Total_Buying_Price.Text = CDbl(T_Total_Buying_Price.Text) + CDbl(DG_Details.Item(7, i).Value.ToString) + CDbl(DG_Details.Item(6, i).Value.ToString)
                i += 1
            Loop Until i = DG_Details.RowCount - 1
            DirectCast(DG_Details.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        End If


        sql = "Select Account_balance from clients where id=@ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", C_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds3)
        con.Close()
        DG_Temp.DataSource = ds3
        Dim cred As String = DG_Temp.Item(0, 0).Value.ToString
        ' An empty balance counts as 0. A total of 500 against a balance of 300 selects the
        ' payment voucher, while 300 against 500 selects the receipt voucher; equal values also
        ' select the receipt voucher.
        If cred = "" Then cred = "0"
        If CDbl(T_Total_Buying_Price.Text) > CDbl(cred) Then
            RB_PV.Checked = True
        Else
            RB_Receipt_Voucher.Checked = True
        End If
        ' The entry boxes are reset for the next line; clearing T_Weight also fires its
        ' TextChanged handler, which rewrites the price boxes and blanks the weight on the display
        ' form.
        CB_Stock_Type.Text = ""
        T_Buying_Price_Main.Clear()
        T_Buying_Price_Per_Gram.Clear()
        T_Description.Clear()
        T_Barcode.Clear()
        T_Remarks.Clear()
        T_Weight.Clear()
        PB_Gallery1.BackgroundImage = Nothing
        ' File_Name and Directory are emptied so the next line does not reuse the previous image.
        File_Name = ""
        Directory = ""
        CB_Stock_Type.Focus()

        'Load the display purchase also
        sql = "select Description, Weight,(Buying_Price + Other_Buying_Price) as [Price] from Gold_Purchase_Details 
          where entry_date = @Entry_Date and delete_flag='0' "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds4)
        con.Close()
        Frm_Display_Gold_Purchase.DG_Details.DataSource = ds4
        Frm_Display_Gold_Purchase.L_Buying.Text = "Total Buying Price " & Frm_Main.Main_Currency_Label & " " & T_Total_Buying_Price.Text
    End Sub

    Private Sub T_Buying_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Buying_Price_Main.TextChanged
        Try
            ' Per-gram price is total divided by weight, rounded to two places; 121 at 2 g gives
            ' 60.5. A non-numeric or empty box ends in the Catch and shows 0.
            T_Buying_Price_Per_Gram.Text = CDbl(T_Buying_Price_Main.Text) / CDbl(T_Weight.Text)
            T_Buying_Price_Per_Gram.Text = Math.Round(CDbl(T_Buying_Price_Per_Gram.Text), 2)
        Catch
            T_Buying_Price_Per_Gram.Text = "0"
        End Try
        ' Same guard against the NaN and Infinity texts as in the weight handler.
        If T_Buying_Price_Per_Gram.Text = "NaN" Or T_Buying_Price_Per_Gram.Text = "Infinity" Then T_Buying_Price_Per_Gram.Text = "0"
    End Sub

    Private Sub T_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Name.TextChanged

    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        ' Any file can be picked; only one that Image.FromFile can load is accepted.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' A non-image file makes FromFile throw, and the error is ignored. Directory and
        ' File_Name are set only after the image has loaded.
        Try
            Dim Img As Image = Image.FromFile(OpenFileDialog1.FileName)
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' The new image is shown before the old one is disposed, so the picture box never
            ' holds a disposed image.
            Dim Old_Image As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Img
            If Old_Image IsNot Nothing Then Old_Image.Dispose()
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try
    End Sub

    Private Sub DG_Details_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        'Delete
        Dim Confirm = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Stock Entry ?", vbYesNo Or vbCritical Or vbDefaultButton2, "Confirm Delete !")
        ' Runs on a click in any content cell of the grid; the row acted on is SelectedRows(0),
        ' which need not be the clicked cell's row.
        If Confirm = MsgBoxResult.Yes Then
            Dim Barcode As String
            Try
                ' The connection is opened when closed, and a new transaction is begun for every
                ' delete.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                ' Every statement below is attached to this transaction, so the soft delete, the
                ' stock change and the audit entry commit or roll back together.
                transaction = con.BeginTransaction()
                Transaction_Failed = "0"
                ' The line is not removed but flagged with delete_Flag '1', the upper-cased user
                ' name and the current time as text.
                sql = " update Gold_Purchase_Details set delete_Flag='1',
                delete_user=@Delete_User,delete_date=@Delete_Date  
                where id= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' The line's ID is read from grid column 2 of the selected row.
                cmd.Parameters.AddWithValue("@ID", DG_Details.Item(2, DG_Details.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                Barcode = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                Stock_Type = DG_Details.Item("Stock_Type", DG_Details.SelectedRows(0).Index).Value.ToString
                ' An empty barcode means the line is not tied to an inventory item, so only the
                ' flag is set.
                If Barcode = "" Then
                    'Do nothing
                Else
                    sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,Inventory_Type,Image_DB,G_Stock_Type
            from Inventory where delete_Flag='0' and Barcode=@Barcode and warehouse=@Warehouse  "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    ' ds2 is a shared table; clearing and refilling it here also changes what
                    ' T_Barcode_KeyPress later checks. The first matching row is taken as the
                    ' item.
                    ds2.Clear()
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds2)

                    ItemQty = ds2.Rows(0).Item("Qty").ToString
                    ItemWeight = ds2.Rows(0).Item("G_Weight_Gold").ToString
                    Item_Type = ds2.Rows(0).Item("G_Item_Type").ToString
                    Inventory_Type = ds2.Rows(0).Item("Inventory_Type").ToString
                    ' The stock type read from the grid is overwritten here with the inventory
                    ' item's own type.
                    Stock_Type = ds2.Rows(0).Item("G_Stock_Type").ToString

                    ' Bulk items lose the purchased weight from G_Weight_Gold; item types other
                    ' than Bulk and Piece leave inventory unchanged.
                    If Item_Type = "Bulk" Then
                        sql = " Update Inventory set  G_Weight_Gold-=@Weight 
                       Where barcode =@Barcode 
                       and warehouse=@Warehouse "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Weight", DG_Details.Item("Weight", DG_Details.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.AddWithValue("@Barcode", Barcode)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    ElseIf Item_Type = "Piece" Then
                        ' Piece items lose a count equal to purchased weight divided by the item
                        ' weight: 10 g against an item weight of 2.5 gives 4, so a Qty of 12 is
                        ' written back as 8.
                        Dim wt1 As Decimal = DG_Details.Item("Weight", DG_Details.SelectedRows(0).Index).Value.ToString / ItemWeight 'Balance of Purchase Weight to be deleted
                        addedqty = wt1
                        sql = " Update Inventory set  QTY=@Qty  Where barcode =@Barcode 
                            and warehouse=@Warehouse "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty", CStr(CInt(ItemQty) - addedqty))
                        cmd.Parameters.AddWithValue("@Barcode", Barcode)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' Stock is read again after the change so the audit log records the resulting
                    ' weight and quantity.
                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim ds1 As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds1)
                    Dim G_Weight_Gold As String = ds1.Rows(0).Item("G_Weight_Gold").ToString
                    Dim QTY As String = ds1.Rows(0).Item("QTY").ToString
                    ' The audit entry records a quantity of -1 and the purchase weight with a
                    ' minus sign prefixed, alongside the stock figures after the change.
                    sql = "Insert into inventory_Audit_log 
(Warehouse,Employee,Remarks,Barcode,Client, Description, Qty,
G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,
                        'Delete Transfer Gold Purchase to Stock',@Barcode,
                        @Client,'Delete Gold Purchase','-1',
                @G_Weight_Gold,@Entry_Date,'Inventory Delete',
                @Weight_Gold,@Stock_Qty )"

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Barcode)
                    ' Apostrophes are stripped from the client name before logging.
                    cmd.Parameters.AddWithValue("@Client", Replace(T_Name.Text, "'", ""))
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & DG_Details.Item("Weight", DG_Details.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", G_Weight_Gold)
                    cmd.Parameters.AddWithValue("@Stock_Qty", QTY)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
                transaction.Commit()
                Call Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", MsgBoxStyle.Information)

            Catch ex As Exception
                ' A committed or already rolled-back transaction has no Connection, so Rollback
                ' runs only while it is still active.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                ' Setting Transaction_Failed to "1" stops the reload below.
                Transaction_Failed = "1"
                Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            'Load operations
            If Transaction_Failed = "0" Then
                ' Reloading refreshes the grid, total, voucher choice and display form from the
                ' database.
                Call Load_Purchase_Details()
            End If
        End If
    End Sub

    Private Sub T_Buying_Price_Per_Gram_TextChanged(sender As Object, e As EventArgs) Handles T_Buying_Price_Per_Gram.TextChanged

    End Sub

    Private Sub B_Add1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        ' Receiver is set before Show so the value is in place when the capture form opens.
        Frm_Capture_Image.Receiver = "Gold Buy"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub B_Saveandgotosalesorder_Click(sender As Object, e As EventArgs) Handles B_Saveandgotosalesorder.Click
        ' A RowCount of 1 is only the blank new-row line, so at least one purchase line is
        ' required; a sales source is also required when Sales_Source_Mandatory is "1".
        If DG_Details.RowCount = 1 Then
            Call Cls_Other_Functions.LocalizedMsgBox("You can't save if no items were added", MsgBoxStyle.Information)
            Exit Sub
        ElseIf CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If

        Dim DT As New DataTable
        ' When purchases go to stock, the warehouse needs a Gold_Account_Barcodes row; without one
        ' the save is refused before anything is written.
        If Frm_Main.Gold_Purchase_To_Stock.Trim = "1" Then
            sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            DT = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            If DT.Rows.Count = 0 Then
                Call Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
                Exit Sub
            End If
        End If
        ' All three save buttons are hidden before saving, so another click cannot start a second
        ' save.
        B_Saveandclose.Visible = False
        B_Saveandgotosalesorder.Visible = False
        B_Save_And_Cash.Visible = False

        Call Save_Purchase()
        ' The outcome is read from Transaction_Failed and Save_Flag after Save_Purchase returns;
        ' the sales order form opens only when both show success.
        If Transaction_Failed = "0" Then
            If Save_Flag = 1 Then
                sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount from clients where ID=@ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", C_ID)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim ds3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds3)
                con.Close()
                DG_Temp.DataSource = ds3
                Frm_Operations_Sales_Order.Receiver = "New Order"
                Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                ' The client's fields are copied by position, so these indexes must match the
                ' column order of the select above.
                Frm_Operations_Sales_Order.C_ID = DG_Temp.Item(0, 0).Value.ToString
                Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
                Frm_Operations_Sales_Order.Balance_Before = DG_Temp.Item(2, 0).Value.ToString
                Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & DG_Temp.Item(2, 0).Value.ToString
                Frm_Operations_Sales_Order.Mobile = DG_Temp.Item(3, 0).Value.ToString
                Frm_Operations_Sales_Order.Email = DG_Temp.Item(4, 0).Value.ToString
                Frm_Operations_Sales_Order.Address = DG_Temp.Item(5, 0).Value.ToString
                Frm_Operations_Sales_Order.Client_Discount = DG_Temp.Item(6, 0).Value.ToString
                Frm_Operations_Sales_Order.B_Cash.Visible = False
                Frm_Operations_Sales_Order.B_Visa.Visible = False
                Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                Frm_Operations_Sales_Order.Show()
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the same checks and save as the sales order button, then may open a voucher form
    ''' instead.
    ''' </summary>
    Private Sub B_Saveandclose_Click(sender As Object, e As EventArgs) Handles B_Saveandclose.Click
        If DG_Details.RowCount = 1 Then
            Call Cls_Other_Functions.LocalizedMsgBox("You can't save if no items were added", MsgBoxStyle.Information)
            Exit Sub
        ElseIf CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If

        Dim DT As New DataTable
        ' Same stock configuration check as in B_Saveandgotosalesorder_Click.
        If Frm_Main.Gold_Purchase_To_Stock.Trim = "1" Then
            sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            DT = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            If DT.Rows.Count = 0 Then
                Call Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
                Exit Sub
            End If
        End If
        B_Saveandclose.Visible = False
        B_Saveandgotosalesorder.Visible = False
        B_Save_And_Cash.Visible = False

        Call Save_Purchase()
        If Transaction_Failed = "0" Then
            ' With Gen_Cash_RV_PV "ON", the voucher type follows the radio button that
            ' Load_Purchase_Details chose from the client balance, and Balance_After is passed as
            ' both the opening balance and the account amount.
            If Frm_Main.Gen_Cash_RV_PV = "ON" Then
                If RB_PV.Checked Then
                    Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = T_Name.Text
                    Frm_Accounts_Client_Payment_Voucher.Balance_Before = Balance_After
                    Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Payment_Voucher.Mobile = Mobile
                    Frm_Accounts_Client_Payment_Voucher.Address = Address
                    Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Payment_Voucher.Show()
                ElseIf RB_Receipt_Voucher.Checked Then
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Name.Text
                    Frm_Accounts_Client_Receipt_Voucher.Balance_Before = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                    Frm_Accounts_Client_Receipt_Voucher.Address = Address
                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher.Show()
                End If
            End If
            ' The form closes only when Save_Flag is 1, after any voucher form has been shown.
            If Save_Flag = 1 Then Me.Close()
        End If
    End Sub

    Private Sub T_Other_Buying_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Other_Buying_Price.KeyPress
        ' Also allows minus (45), but only while the box is empty, so it can only start a negative
        ' value; a period is allowed once, as in the main price box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Other_Buying_Price.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_Other_Buying_Price.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Enter is checked against whatever ds2 last held; an empty table is taken to mean the
        ' barcode was not found, and the box is cleared.
        If Asc(e.KeyChar) = Keys.Enter Then
            If ds2.Rows.Count = 0 Then
                Call Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
                T_Barcode.Clear()
            End If
        End If
    End Sub

End Class
