' Event handlers for the gold inventory maintenance form. The deduct handler runs inside one SQL
' transaction: it re-reads the item's stock, rejects the change if the form's figures are stale,
' and writes the lower stock. It then adds an audit log row and can optionally adjust the
' supplier's dollar and gram balances and statement, committing only at the end. The print handler
' clears this counter's Z_Barcode rows, copies each grid row into the form fields and calls
' Print_Barcode, then starts the configured printing route. The supplier and category handlers
' resolve IDs into shared fields through the hidden DG_Temp grid, and all handlers share the
' form-level con, cmd, adp, sql and transaction fields.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports Winforms = System.Windows.Forms
Imports System.IO.Ports
Imports System.Security.Policy
Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deducts the modified quantity and weight from one inventory item and can also charge the
    ''' same amount back to its supplier. Nothing runs unless the user answers Yes to the
    ''' confirmation box.
    ''' </summary>
    Private Sub B_Deduct_Qty_Click(sender As Object, e As EventArgs) Handles B_Deduct_Qty.Click


        Dim Msg = "Are you sure you want to Deduct the Modified Qty ?"
        Dim Style = MsgBoxStyle.DefaultButton2 Or
            MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
        Dim Title = "Confirm Update !"
        Dim Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)


        If Response = vbYes Then

            ' User chose Yes.
            If T_Barcode.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Item not selected")
                Exit Sub
            End If
            ' Only "Piece" items need a quantity here; other item types may leave it blank, and it
            ' is defaulted to "0" further down.
            If T_Modified_Qty.Text = "" And CB_Item_Type.Text = "Piece" Then
                Cls_Other_Functions.LocalizedMsgBox("Modified Qty is mandatory")
                Exit Sub
            End If

            '*****************************************************************************************************************************
            Try

                ' The transaction is begun only when this handler opens the connection, and every
                ' command below is attached to that same transaction field.
                If con.State = ConnectionState.Closed Then
                    con.Open()

                    transaction = con.BeginTransaction()

                End If

                ' Reset here so the success message after the Try block reflects only this run.
                Transaction_Failed = "0"

                ' Blank inputs become "0" so the CInt and CDbl conversions below do not throw. For
                ' example, a weight-only deduction with an empty quantity subtracts 0 from QTY.
                If T_Modified_Qty.Text = "" Then
                    T_Modified_Qty.Text = "0"
                End If


                If T_Modified_Weight.Text = "" Then
                    T_Modified_Weight.Text = "0"
                End If


                ' A newly chosen supplier ID, when present, replaces S_ID, so the supplier
                ' adjustment further down targets that supplier.
                If S_ID_New <> "" Then
                    S_ID = S_ID_New
                End If


                If T_Modified_Weight.Text = "" Then
                    T_Modified_Weight.Text = "0"
                End If

                '*************************************Update Inventory*********************************************************************************************
                sql = " select   QTY,G_Weight_Gold
                            From Inventory 
                         Where Id =@Id"

                ' The current stock is read inside the transaction so the stale check and the
                ' update work on the same values.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Id", Inventory_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable

                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)

                ' If no Inventory row matches, Rows(0) throws and the Catch block rolls back and
                ' shows "Operation Failed."
                Qty_Old = dt1.Rows(0).Item("QTY")
                Gold_Old = dt1.Rows(0).Item("G_Weight_Gold")

                ' The new totals are kept as strings for the parameters. For example, QTY 10 minus
                ' 3 gives "7", and a gold weight of 25.5 minus 2.5 gives "23".
                Dim New_Qty As String = CInt(Qty_Old) - CInt(T_Modified_Qty.Text)
                Dim New_G As String = CDbl(Gold_Old) - CDbl(T_Modified_Weight.Text)

                ' Stale check: the database values must still equal what the form shows. If they
                ' differ, Exit Sub leaves before any write, the Finally block closes the
                ' connection, and the success message is not reached.
                If Gold_Old <> T_Weight_Gold.Text Or Qty_Old <> T_QTY.Text Then
                    Cls_Other_Functions.LocalizedMsgBox("The weight or the qty has already been updated, refresh this page and try again.")
                    Exit Sub

                End If
                ' The stock update uses the totals computed above, so the deduction is applied
                ' exactly once per confirmed click.
                sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold  Where Id =@Id"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@QTY", New_Qty)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", New_G)
                cmd.Parameters.AddWithValue("@Id", Inventory_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                '*************************************AUDIT LOG**********************************************************************
                Dim Supp_name As String
                ' The audit row records the new supplier name when one was entered, otherwise the
                ' current supplier.
                If T_New_Supplier_Name.Text <> "" Then
                    Supp_name = T_New_Supplier_Name.Text
                Else
                    Supp_name = T_Supplier_Name.Text
                End If

                ' The audit row's Source is fixed as 'Inventory Deduct'. Qty and G_Weight_Gold
                ' hold the change with a leading "-" (a deduction of 3 is stored as "-3"), while
                ' Stock_Qty and Weight_Gold hold the new totals.
                sql = "Insert into inventory_Audit_log " &
                       "(Cost_Price,Selling_Price,Client,Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) " &
                       "values (@Cost_Price,@Selling_Price,@Client,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@G_Weight_Gold,@Entry_Date,'Inventory Deduct',@Weight_Gold,@Stock_Qty)"

                cmd = New SqlCommand(sql, con)
                ' The price columns store readable text, for example "5/g - 20 Fixed", rather than
                ' numbers.
                cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                cmd.Parameters.AddWithValue("@Client", Supp_name)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", "-" & T_Modified_Qty.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Modified_Weight.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", New_G)
                cmd.Parameters.AddWithValue("@Stock_Qty", New_Qty)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' The supplier adjustment runs only when the checkbox is ticked, and inside the
                ' same transaction, so a failure here also undoes the stock change.
                If CB_Supplier_Adjustment.Checked = True Then
                    ' Update Supplier Statement****************************************************************************************
                    If CB_Item_Type.Text = "Piece" Then
                        ' For pieces, the weight used is the item's own gold weight. It is later
                        ' multiplied by the piece count, and it overwrites the modified-weight
                        ' box.
                        T_Modified_Weight.Text = T_Weight_Gold.Text
                    End If
                    ' Loss is a percentage added on top of the weight: 10 g with 2% loss gives 10
                    ' + 10*0.01*2 = 10.2. The dollar credit is weight times the per-gram labor
                    ' cost plus the fixed cost, so 10*5 + 20 = 70.
                    Dim Weight_Gold_with_Loss As String = (CDbl(T_Modified_Weight.Text) + (CDbl(T_Modified_Weight.Text) * 0.01 * CDbl(T_Loss_Percentage.Text)))
                    Dim Credit_Dollar As String = (CDbl(T_Modified_Weight.Text) * CDbl(T_Labor_Cost_Price_Usd.Text) + (CDbl(T_Labor_Cost_Price_Fixed.Text)))
                    '******************************************************************************************************************************************************************************
                    If CB_Stock_Type.Text = "18K" Then
                        ' Each listed stock type scales the lossy weight by its value from
                        ' Frm_Main and divides by 995. With a stock value of 750, 10.2 g gives
                        ' 10.2*750/995, about 7.69.
                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995

                    ElseIf CB_Stock_Type.Text = "14K" Then
                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "9K" Then
                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "21K" Then
                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "22K" Then
                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "24K" Then
                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "Silver" Then
                        ' Silver and Platinum carry no gold, so no gold is charged to the
                        ' supplier.
                        Total_Cost_995 = "0"
                    ElseIf CB_Stock_Type.Text = "Platinum" Then
                        Total_Cost_995 = "0"

                    ElseIf CB_Stock_Type.Text.Contains("K") Then
                        ' Any other type containing "K" is treated as a carat count over 24: "10K"
                        ' with 10.2 g gives 10.2*10/24 = 4.25. If the text left after removing "K"
                        ' is not numeric, CInt throws and the whole operation rolls back.
                        Dim Stock_Carret As String = CB_Stock_Type.Text.Replace("K", "")

                        Total_Cost_995 = CDbl(Weight_Gold_with_Loss) * CInt(Stock_Carret) / 24

                    End If
                    '***************************************************************************************
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        ' When a fund type is configured, the 995-based amount is rescaled to it.
                        ' With a fund of 999, 7.69 becomes 7.69*995/999.
                        Total_Cost_995 = CDbl(Total_Cost_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
                    End If

                    Dim Credit_Gold As String
                    Dim Account_Balance_After As String
                    Dim New_Account_Balance As String
                    Dim New_Account_Balance_Gold As String


                    ' The supplier balances are read inside the transaction, so the before and
                    ' after figures in the statement come from the same snapshot that gets
                    ' updated.
                    sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id =@id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@id", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable

                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)

                    New_Account_Balance = dt.Rows(0)("Account_Balance").ToString
                    New_Account_Balance_Gold = dt.Rows(0)("Account_Balance_Gold").ToString

                    ' Pieces are charged per piece: both the gold and the dollar amounts are
                    ' multiplied by the modified quantity. With 3 pieces and a dollar credit of
                    ' 70, the dollar balance drops by 210.
                    If CB_Item_Type.Text = "Piece" Then
                        Credit_Gold = CDbl(New_Account_Balance_Gold) - CDbl(Total_Cost_995) * CDbl(T_Modified_Qty.Text) 'modified gold weight minusing
                        Account_Balance_After = CDbl(New_Account_Balance) - CDbl(Credit_Dollar) * CDbl(T_Modified_Qty.Text)  'qty deducted and the modified dollar adjustment 


                    Else
                        ' For weight-based items the gold is charged once, and the dollar credit
                        ' is rebuilt so the fixed cost is charged per unit. For example, 10*5 +
                        ' 20*2 = 90.
                        Credit_Gold = CDbl(New_Account_Balance_Gold) - CDbl(Total_Cost_995)
                        Credit_Dollar = (CDbl(T_Modified_Weight.Text) * CDbl(T_Labor_Cost_Price_Usd.Text)) + (CDbl(T_Labor_Cost_Price_Fixed.Text) * CDbl(T_Modified_Qty.Text))
                        Account_Balance_After = CDbl(New_Account_Balance) - CDbl(Credit_Dollar)

                    End If

                    ' *********update supplier balance*****************************************
                    sql = "Update Suppliers set account_balance_Gold= @account_balance_Gold,account_balance= @account_balance where id= @id"
                    ' Balances are overwritten with the values computed from the snapshot above,
                    ' not adjusted relative to the current value in the database.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@account_balance_Gold", Credit_Gold)
                    cmd.Parameters.AddWithValue("@account_balance", Account_Balance_After)
                    cmd.Parameters.AddWithValue("@id", S_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' *********update supplier statement *************************************
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority)" &
                          " values (@Entry_date,@Debit_Dollar,'0',@balance_before_Dollar,@balance_after_Dollar,@Debit_Grams,'0',@balance_before_Grams,@balance_after_Grams,'Supp Adj Qty Deduct',@S_ID,@R_ID,'5')"

                    ' The statement row repeats the same per-type arithmetic, so balance_before
                    ' minus the debit equals balance_after. The credit columns are '0' and the
                    ' reference text and priority are fixed.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
                    If CB_Item_Type.Text = "Piece" Then
                        cmd.Parameters.AddWithValue("@Debit_Dollar", CStr(CDbl(Credit_Dollar) * CDbl(T_Modified_Qty.Text)))
                        cmd.Parameters.AddWithValue("@Debit_Grams", CStr(CDbl(Total_Cost_995) * CDbl(T_Modified_Qty.Text)))
                    Else
                        cmd.Parameters.AddWithValue("@Debit_Dollar", CStr(CDbl(Credit_Dollar)))
                        cmd.Parameters.AddWithValue("@Debit_Grams", CStr(CDbl(Total_Cost_995)))
                    End If
                    cmd.Parameters.AddWithValue("@balance_before_Dollar", New_Account_Balance)
                    cmd.Parameters.AddWithValue("@balance_after_Dollar", Account_Balance_After)
                    cmd.Parameters.AddWithValue("@balance_before_Grams", New_Account_Balance_Gold)
                    cmd.Parameters.AddWithValue("@balance_after_Grams", Credit_Gold)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    ' R_ID links the statement row to the value in T_S_Barcode.
                    cmd.Parameters.AddWithValue("@R_ID", T_S_Barcode.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

                ' Commit happens only after every write above has succeeded.
                transaction.Commit()

            Catch ex As Exception
                ' Rollback the transaction on error
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    ' The rollback is guarded because the transaction field may be unset, or
                    ' already detached from its connection.
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

                ' Marks the run as failed so the success path after the Try block is skipped.
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                ' Runs on every exit, including the stale-data Exit Sub, so the connection never
                ' stays open.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            '*****************************************************************************************************
            If Transaction_Failed = "0" Then
                ' On success the form is cleared and the search is re-run, so the grid shows the
                ' new quantities.
                Cls_Other_Functions.LocalizedMsgBox("Inventory Item updated Successfully", vbInformation, "")
                Clear_Fields()
                B_Search_Click(Nothing, Nothing)
            End If

        End If


    End Sub
    ''' <summary>
    ''' Queues barcode labels for every row in the grid DG and then hands them to the configured
    ''' printer route.
    ''' </summary>
    Private Sub B_Print_All_Data_In_Grid_Click(sender As Object, e As EventArgs) Handles B_Print_All_Data_In_Grid.Click

        Dim Msg = "Are you sure you want to print all Barcode in the grid?"
        Dim Style = MsgBoxStyle.DefaultButton2 Or
            MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
        Dim Title = "Confirm Print !"
        Dim Response = Cls_Other_Functions.LocalizedMsgBox(Msg, Style, Title)
        If Response = vbNo Then
            Exit Sub
        End If

        '*******************************************************************************************************
        Try

            ' Old queued labels for this counter are removed first; a Nothing counter is sent as
            ' "". Any failure here is ignored and printing continues.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Catch ex As Exception

        End Try
        '*************************************************************************************************************************
        Dim count As Integer = 0
        ' The loop stops before the grid's last row. Columns are read by fixed position, so
        ' reordering the grid's columns changes which values end up in each field.
        Do While count < DG.RowCount - 1
            ' Each row overwrites the form's fields and the module fields before Print_Barcode is
            ' called. After the loop the form therefore shows the last row's values.
            File_Name = DG.Item(2, count).Value.ToString
            Directory = DG.Item(3, count).Value.ToString
            Inventory_ID = DG.Item(4, count).Value.ToString
            T_Barcode.Text = DG.Item(5, count).Value.ToString
            Barcode = DG.Item(5, count).Value.ToString
            CT_ID = DG.Item(6, count).Value.ToString
            CB_Category.Text = DG.Item(7, count).Value.ToString
            T_Description.Text = DG.Item(10, count).Value.ToString
            T_Weight_Gold.Text = DG.Item(11, count).Value.ToString
            Gold_Old = T_Weight_Gold.Text

            CB_Stock_Type.Text = DG.Item(12, count).Value.ToString
            T_Labor_Cost_Price_Usd.Text = DG.Item(13, count).Value.ToString
            Labor_Cost_Price_Usd_Old = T_Labor_Cost_Price_Usd.Text

            T_Labor_Selling_Price_USD.Text = DG.Item(14, count).Value.ToString

            T_Margin_Profit_Percentage.Text = DG.Item(15, count).Value.ToString

            CB_COLOR.Text = DG.Item(16, count).Value.ToString
            CB_SIZE.Text = DG.Item(17, count).Value.ToString
            CB_Item_Type.Text = DG.Item(18, count).Value.ToString
            T_QTY.Text = DG.Item(19, count).Value.ToString
            T_Qty_Print.Text = T_QTY.Text
            Qty_Old = DG.Item(19, count).Value.ToString
            CB_Set_Pieces.Text = DG.Item(20, count).Value.ToString
            S_ID = DG.Item(21, count).Value.ToString
            PO_ID = DG.Item(22, count).Value.ToString
            T_Loss_Percentage.Text = DG.Item(23, count).Value.ToString
            Loss_old = DG.Item(23, count).Value.ToString
            T_Labor_Cost_Price_Fixed.Text = DG.Item(24, count).Value.ToString
            Labor_Cost_Price_Fixed = DG.Item(24, count).Value.ToString
            T_Labor_Selling_Price_Fixed.Text = DG.Item(25, count).Value.ToString
            Labor_Selling_Price_Fixed = DG.Item(25, count).Value.ToString
            CB_Warehouse.Text = DG.Item(26, count).Value.ToString
            T_External_URL.Text = DG.Item(27, count).Value.ToString
            T_External_Ref_Number.Text = DG.Item(28, count).Value.ToString

            ' Column 30 holds the fixed-cost flag, and only the text "1" (after trimming) ticks
            ' the box.
            If DG.Item(30, count).Value.ToString.Trim() = "1" Then
                CB_Fixed_Cost_Price.Checked = True
            Else
                CB_Fixed_Cost_Price.Checked = False
            End If

            CB_Collection.Text = DG.Item(31, count).Value.ToString
            T_Model.Text = DG.Item(32, count).Value.ToString
            T_Remarks.Text = DG.Item(33, count).Value.ToString

            'adding items to z_barcode
            Print_Barcode()

            count = count + 1
        Loop

        ' Bartender printing opens and immediately hides the status monitor with Receiver "Gold".
        ' External printing launches the configured location, and any launch error is shown to the
        ' user.
        If Frm_Main.Barcode_Print_From = "Bartender" Then

            PrintJobStatusMonitor.Receiver = "Gold"
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Looks up the selected supplier's ID into SS_ID. If no active supplier has that name, reading
    ''' DG_Temp fails and both the combo text and SS_ID are cleared.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged


        Try

            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            SS_ID = DG_Temp.Item(0, 0).Value.ToString

        Catch
            CB_Supplier.Text = ""
            SS_ID = ""
        End Try

    End Sub

    Private Sub T_NUM_TextChanged(sender As Object, e As EventArgs) Handles T_NUM.TextChanged

    End Sub

    ''' <summary>
    ''' Blocks every key except backspace (character code 8). It has no Handles clause here, so it
    ''' acts only where it is attached as a handler.
    ''' </summary>
    Private Sub CB_Status_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Asc(e.KeyChar) = 8 Then
            e.Handled = False ' Allow the backspace key for all combo boxes
        Else
            e.Handled = True '//---- Else ignore all other keys ----//
        End If

    End Sub

    ''' <summary>
    ''' Loads an image into the gallery box and makes it the new base image for cropping.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click

        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        ' A cancelled dialog leaves the current image and path fields as they were.
        If OpenFileDialog1.ShowDialog() <> Winforms.DialogResult.OK Then
            Exit Sub
        End If
        Try

            ' The path and file name are set before the image loads, so they keep the new values
            ' even if loading then fails silently.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            ' A copy of the loaded image becomes the crop source, and any earlier crop selection
            ' and crop mode are reset.
            originalImage = New Bitmap(PB_Gallery1.BackgroundImage)
            cropRect = Rectangle.Empty
            isCropMode = False
            PB_Gallery1.Refresh()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Resolves the selected category into CT_ID and Prefix and uses the category name as the
    ''' default description. If no active category matches, the combo text and CT_ID are cleared.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged

        Try

            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            CT_ID = DG_Temp.Item(0, 0).Value.ToString
            Prefix = DG_Temp.Item(1, 0).Value.ToString
            T_Description.Text = CB_Category.Text


        Catch
            CB_Category.Text = ""
            CT_ID = ""
        End Try

    End Sub

    Private Sub T_External_URL_TextChanged(sender As Object, e As EventArgs) Handles T_External_URL.TextChanged

    End Sub
End Class
