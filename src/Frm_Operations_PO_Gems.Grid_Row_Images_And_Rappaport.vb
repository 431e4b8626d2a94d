' Event handlers and helpers for a gem purchase-order form: writing the shown picture into the
' database, opening popups for barcodes, reports, clients and images, reserving cachette numbers,
' deleting a grid row with its inventory and audit records, looking up a Rappaport price per
' carat, and filtering keystrokes. Every database step reuses the shared sql, cmd, adp, con and
' transaction fields, so each method overwrites what the previous one left there. Query results
' are often bound to the hidden DG_TEMP grid and read back by cell. The two image-update methods
' neither open con nor begin a transaction, so the caller must have done both first; the other
' methods open and close con themselves.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports SyriLix.Cls_Other_Functions
Imports SyriLix.Cls_Gem_Types
Imports System.Security.Cryptography
Imports Microsoft.Web.WebView2.Core
Partial Public Class Frm_Operations_PO_Gems
    Inherits Form

    ''' <summary>
    ''' Stores the picture in PB_Gallery1 as JPEG bytes in the Stones_Inventory row for
    ''' Inventory_ID. It does nothing unless images are kept in the database and a picture is
    ''' present. It runs inside the caller's open transaction, so its update commits or rolls back
    ''' with the rest of the caller's work.
    ''' </summary>
    Public Sub Update_DB_IMAGE_Inventory()
        If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
            sql = " Update Stones_Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim imageStream As New MemoryStream()
            ' Works on a Bitmap copy, so resizing and disposing never touch the image the
            ' PictureBox is showing.
            Dim sourceImage As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim rescizedPaddedImage As Image
            ' When Compress_Images is "1", the compressing variant is called with an extra
            ' argument of 500; any other value takes the plain resize-and-pad path.
            If Frm_Main.Compress_Images <> "1" Then
                rescizedPaddedImage = ResizeAndPadImage(sourceImage, 1)
            Else
                rescizedPaddedImage = ResizeAndPadImageWithCompression(sourceImage, 1, 500)
            End If
            ' The image is saved to the stream before both bitmaps are disposed, because the bytes
            ' must be read out while the image is still alive.
            rescizedPaddedImage.Save(imageStream, ImageFormat.Jpeg)
            rescizedPaddedImage.Dispose()
            sourceImage.Dispose()
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
            ' ToArray copies the whole stream, so the parameter holds the complete JPEG no matter
            ' where the stream position is.
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageStream.ToArray()
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' Opens the existing-barcode popup only when both a category and a reference number are filled
    ''' in; otherwise it shows a message and stops.
    ''' </summary>
    Private Sub B_USE_EXISTING_BARCODE_Click(sender As Object, e As EventArgs) Handles B_USE_EXISTING_BARCODE.Click
        If CB_Category.Text = "" Or T_Ref_Number.Text = "" Then
            LocalizedMsgBox("Select your category first")
            Exit Sub
        Else
            Frm_PopUp_Existing_Barcode.Receiver = "GEMS PO"
            Frm_PopUp_Existing_Barcode.Show()
        End If
    End Sub
    ''' <summary>
    ''' Both report imports clear the form first, so values from a previous stone are not mixed into
    ''' the imported data. The Receiver tag is set before Show.
    ''' </summary>
    Private Sub BP_Import_HRD_Click(sender As Object, e As EventArgs) Handles B_Import_HRD.Click
        Clear_Fields()
        Frm_Popup_Stone_Report.Receiver = "HRD"
        Frm_Popup_Stone_Report.Show()
    End Sub
    Private Sub BP_Import_IGI_Click(sender As Object, e As EventArgs) Handles B_Import_IGI.Click
        Clear_Fields()
        Frm_Popup_Stone_Report.Receiver = "IGI"
        Frm_Popup_Stone_Report.Show()
    End Sub
    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click
    End Sub
    ''' <summary>
    ''' Same steps as Update_DB_IMAGE_Inventory, but the JPEG goes to the Purchase_Order_Details row
    ''' for POD_ID. It has the same preconditions: images stored in the database, a picture present,
    ''' and con and transaction already opened by the caller.
    ''' </summary>
    Public Sub Update_DB_IMAGE_PO()
        If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
            sql = " Update Purchase_Order_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim imageStream As New MemoryStream()
            Dim sourceImage As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim rescizedPaddedImage As Image
            If Frm_Main.Compress_Images <> "1" Then
                rescizedPaddedImage = ResizeAndPadImage(sourceImage, 1)
            Else
                rescizedPaddedImage = ResizeAndPadImageWithCompression(sourceImage, 1, 500)
            End If
            rescizedPaddedImage.Save(imageStream, ImageFormat.Jpeg)
            rescizedPaddedImage.Dispose()
            sourceImage.Dispose()
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = POD_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageStream.ToArray()
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' The result of ShowDialog is not checked. If the file name is empty or not an image,
    ''' Image.FromFile throws, and the empty Catch leaves the current picture and fields unchanged.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        Try
            ' Two independent Bitmap copies are made, one for display and one as originalImage.
            ' When the Using block disposes the loaded image, the lock on the file is released.
            Using loaded As Image = Image.FromFile(OpenFileDialog1.FileName)
                ' Display the image in PictureBox
                PB_Gallery1.BackgroundImage = New Bitmap(loaded)
                ' Load the original image
                originalImage = New Bitmap(loaded)
            End Using
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            ' Clears any crop selection left from the previous picture, so a crop is never applied
            ' to the new image.
            cropRect = Rectangle.Empty
            isCropMode = False

            PB_Gallery1.Refresh()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reserves the next cachette number. It reads the highest Seq that is not deleted, adds one,
    ''' and inserts that number as a new row. For example, a maximum of 205 gives 206.
    ''' </summary>
    Private Sub B_Get_Net_Cachette_Number_Click(sender As Object, e As EventArgs) Handles B_Get_Net_Cachette_Number.Click
        Try
            sql = " select Max(Seq) FROM Cachette_Seq where delete_flag='0'   "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' When the table has no rows, MAX returns NULL and the cell text is empty. CInt then
            ' throws a non-SQL exception, which the second Catch turns into the starting number
            ' 101.
            T_Cachette_Number.Text = CStr(CInt(DG_TEMP.Item(0, 0).Value.ToString) + 1)

        Catch ex As SqlException
            con.Close()
            LocalizedMsgBox("Operation Failed.")
            Exit Sub
        Catch
            T_Cachette_Number.Text = "101"
            con.Close()
        End Try
        ' This insert runs for both the computed number and the 101 fallback, marking the number
        ' as taken for later calls.
        sql = "Insert into cachette_Seq (Seq, Delete_Flag,Modified_By, Entry_Date) values (  @Seq,'" & "0" & "',@Modified_By,@Entry_Date)"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Seq", SqlDbType.VarChar).Value = T_Cachette_Number.Text
        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Entry_Date
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Get_New_Ref_Number()
    End Sub
    ''' <summary>
    ''' Lets through only digits, backspace (8) and one decimal point (46). A second "." is rejected
    ''' when the text already contains one.
    ''' </summary>
    Private Sub T_Stone_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stone_Size.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Stone_Size.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub BP_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Gems PO"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Stone_Size_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' A new clarity changes the Rappaport row the lookup matches, so the price is fetched again.
    ''' </summary>
    Private Sub CB_Clarity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Clarity.SelectedIndexChanged
        Retrieve_Rappaport_Price()
    End Sub

    ''' <summary>
    ''' Deletes the selected purchase-order line in a single transaction. It soft-deletes the PO
    ''' detail and then either soft-deletes the linked inventory row or subtracts the line's
    ''' quantities from the inventory row found by barcode. Each path writes a Gems_Audit_Log entry.
    ''' Any failure rolls back every step.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last grid row is never deleted; clicking it leaves without a prompt.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        Dim msg, style, title, response
        msg = "Are you sure you want to Delete the Selected Entry ?"
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Delete !"    ' Define title.
        response = LocalizedMsgBox(msg, style, title)
        If response = MsgBoxResult.Yes Then    ' User chose Yes.
            ' The price values are read from the row before any database work, so the audit
            ' inserts in both branches use the same figures.
            Sell_Stone_Per_Piece = DG.Item("Sell_Stone_Per_Piece", DG.SelectedRows(0).Index).Value.ToString.Trim
            Pruchase_Price_Carat_After_Discount = DG.Item("Purchase_Price_Carat_After_Discount", DG.SelectedRows(0).Index).Value.ToString.Trim
            Selling_Price_Carat_After_Discount = DG.Item("Selling_Price_Carat_After_Discount", DG.SelectedRows(0).Index).Value.ToString.Trim
            Total_Purchase_Price = DG.Item("Total_Cost_Price", DG.SelectedRows(0).Index).Value.ToString.Trim
            Total_Selling_Price = DG.Item("Total_Selling_Price", DG.SelectedRows(0).Index).Value.ToString.Trim
            ' A transaction is started only when the connection was closed. If con is already
            ' open, the existing transaction field is reused.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction
            End If
            Transaction_Failed = "0"
            Try

                sql = "Update Purchase_Order_Details set delete_flag='" & "1" & "', delete_date=@Delete_Date, modified_by =@Modified_By where ID =@ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = Entry_Date
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                ' Column index 4 supplies the PO detail ID here, while the later lookup reads the
                ' same row's ID by column name.
                cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'Check if the Stone was Transferred or Sold before Deletion
                sql = "Select id from stones_inventory where POD_ID=@POD_ID
                            and PO_ID =@PO_ID "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@POD_ID", SqlDbType.VarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@PO_ID", SqlDbType.VarChar).Value = T_PO_ID.Text
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_TEMP.DataSource = dt

                ' A linked inventory row means the whole stone entry goes away, so the audit
                ' balances are logged as "0".
                If dt.Rows.Count <> 0 Then
                    'Update Inventory Table
                    Inventory_ID = DG_TEMP.Item(0, 0).Value.ToString
                    sql = "Update Stones_Inventory set delete_flag='" & "1" & "', delete_date=@Delete_Date, 
                modified_by =@Modified_By where ID =@ID  "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = Entry_Date
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = Inventory_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'Update Audit Log
                    'Add an Audit Log Rec
                    sql = " Insert into Gems_Audit_Log (Purchase_Price_Per_Carat, Total_Purchase_Price, Selling_Price_Per_Carat, Total_Selling_Price,
                        TD_Percentage, Table_Percentage, Laser,Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
                        Values (@Purchase_Price_Per_Carat, @Total_Purchase_Price, @Selling_Price_Per_Carat, @Total_Selling_Price, 
                        @TD_Percentage, @Table_Percentage, @Laser,@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
                        "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item("Ref_Number", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Delete Purchase Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG.Item("Stones_Qty", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = "0"
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = "0"
                    cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = T_Supplier_Name.Text
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                    cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = DG.Item("Remarks", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = DG.Item("TD_Percentage", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = DG.Item("Table_Percentage", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = DG.Item("Laser", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Purchase_Price_Per_Carat", SqlDbType.VarChar).Value = Pruchase_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Purchase_Price", SqlDbType.VarChar).Value = Total_Purchase_Price
                    cmd.Parameters.Add("@Selling_Price_Per_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.VarChar).Value = Total_Selling_Price
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                Else
                    ' With no row linked by POD_ID and PO_ID, the line is matched to inventory
                    ' through its Ref_Number barcode. If nothing matches, reading cell (0,0)
                    ' throws and the Catch rolls back the PO detail update as well.
                    sql = "Select id from stones_inventory where Barcode=@Barcode"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = DG.Item("Ref_Number", DG.SelectedRows(0).Index).Value.ToString
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt_Temp As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Temp)
                    DG_TEMP.DataSource = dt_Temp
                    Inventory_ID = DG_TEMP.Item(0, 0).Value.ToString
                    sql = "Update Stones_Inventory set "

                    ' When Sell_Stone_Per_Piece is "1", only the stone count is reduced and the
                    ' carat column is left untouched. The @Carat parameter is added only when the
                    ' carat clause is present in the statement.
                    If Sell_Stone_Per_Piece <> "1" Then
                        sql &= "carat =  carat - @Carat , "
                    End If
                    sql &= " Stones_Qty=Stones_Qty - @Stones_Qty ,
                            modified_by =@Modified_By where ID =@ID  "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    If Sell_Stone_Per_Piece <> "1" Then
                        cmd.Parameters.Add("@Carat", SqlDbType.Decimal).Value = CDec(DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString)
                    End If
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.Decimal).Value = CDec(DG.Item("Stones_Qty", DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = Inventory_ID
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' The balances are read back inside the same transaction after the
                    ' subtraction. For example, 10.5 ct minus a 2.5 ct line logs CT_Balance 8.0.
                    sql = "Select Carat, Stones_Qty from Stones_Inventory  where ID =@ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = Inventory_ID
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt_Temp_Balance As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Temp_Balance)

                    'Update Audit Log
                    sql = " Insert into Gems_Audit_Log (Purchase_Price_Per_Carat, Total_Purchase_Price, Selling_Price_Per_Carat, Total_Selling_Price,
                        TD_Percentage, Table_Percentage, Laser,Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
                        Values (@Purchase_Price_Per_Carat, @Total_Purchase_Price, @Selling_Price_Per_Carat, @Total_Selling_Price, 
                        @TD_Percentage, @Table_Percentage, @Laser,@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
                        "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item("Ref_Number", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Delete Purchase Order"
                    cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = DG.Item("Carat", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = DG.Item("Stones_Qty", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = dt_Temp_Balance.Rows(0).Item(0).ToString
                    cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = dt_Temp_Balance.Rows(0).Item(1).ToString
                    cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = DG.Item("Remarks", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = DG.Item("TD_Percentage", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = DG.Item("Table_Percentage", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = DG.Item("Laser", DG.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Purchase_Price_Per_Carat", SqlDbType.VarChar).Value = Pruchase_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Purchase_Price", SqlDbType.VarChar).Value = Total_Purchase_Price
                    cmd.Parameters.Add("@Selling_Price_Per_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
                    cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.VarChar).Value = Total_Selling_Price
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
                ' The commit is reached only if every statement above succeeded. The Finally block
                ' then closes the connection.
                transaction.Commit()

            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
                Exit Sub
            Finally
                ' Ensure the connection is closed, even in case of any unforeseen issues
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            ' The grid is reloaded only after a successful commit, so the deleted line disappears
            ' from view.
            If Transaction_Failed = "0" Then
                LocalizedMsgBox("Deleted Successfully", MsgBoxStyle.Information, "")
                Load_Stones_Grid()
            End If
        Else    ' User chose No.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Rejects the apostrophe (39) in the supplier invoice number; every other key passes through.
    ''' </summary>
    Private Sub T_Supplier_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Invoice_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Stone_Size_TextChanged(sender As Object, e As EventArgs)
        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()
    End Sub
    ''' <summary>
    ''' When the stone is not loaded from an existing barcode, the carat value also becomes the
    ''' stone size. The Rappaport lookup runs before the discount calculations, so they work on any
    ''' price it has just written. Selling is recalculated only when the stone is not sold by piece.
    ''' </summary>
    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
        If Existing_Barcode_Flag <> "1" Then
            T_Stone_Size.Text = T_Carat.Text
            Retrieve_Rappaport_Price()
            Cal_Purchase_Price_After_Discount()
            If CB_Sell_By_Piece.Checked = False Then
                Cal_Selling_Price_After_Discount()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills both per-carat price boxes from Gems_Rappaport when automatic retrieval is "1" and
    ''' carat, cut, color, stone size and clarity are all filled in. If no row matches, both boxes
    ''' keep their current values.
    ''' </summary>
    Public Sub Retrieve_Rappaport_Price()
        If Frm_Main.Retrieve_Rappaport_Price_Automatically = "1" Then

            If T_Carat.Text <> "" And CB_Cut.Text <> "" And CB_Color.Text <> "" And T_Stone_Size.Text <> "" And CB_Clarity.Text <> "" Then
                Dim sar_shape As String
                ' Any cut whose name contains "ROUND", in any letter case, is looked up as round;
                ' every other cut is looked up as pear.
                If CB_Cut.Text.ToUpper.Contains("ROUND") Then
                    sar_shape = "round"
                Else
                    sar_shape = "pear"
                End If

                ' A leading "0" is added to a size typed as a bare decimal, so ".5" becomes "0.5"
                ' before it is compared with the size band.
                If T_Stone_Size.Text.StartsWith(".") Then
                    T_Stone_Size.Text = "0" + T_Stone_Size.Text
                End If
                Dim sar_clarity As String
                ' Clarity "LC" and "FL" are both looked up as "if"; other grades are lowercased,
                ' so "VS1" becomes "vs1".
                Select Case CB_Clarity.Text
                    Case "LC", "FL"
                        sar_clarity = "if"
                    Case Else
                        sar_clarity = CB_Clarity.Text.ToLower
                End Select

                ' The row is chosen by exact shape, color and clarity, plus the size band whose
                ' low_size to high_size range contains the stone size.
                sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@Shape and color=@Color and clarity=@Clarity 
                   and @Stone_Size between low_size and high_size 
                "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Shape", SqlDbType.VarChar).Value = sar_shape
                cmd.Parameters.Add("@Color", SqlDbType.VarChar).Value = CB_Color.Text.ToLower
                cmd.Parameters.Add("@Clarity", SqlDbType.VarChar).Value = sar_clarity
                cmd.Parameters.Add("@Stone_Size", SqlDbType.VarChar).Value = T_Stone_Size.Text
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable

                ' The connection is closed in Finally, so a failed query does not leave con open
                ' for the next caller.
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                Finally
                    con.Close()
                End Try
                If dt.Rows.Count > 0 Then
                    T_Purchase_Price_Carat.Text = dt.Rows(0).Item("caratprice").ToString
                    T_Selling_Price_Carat.Text = dt.Rows(0).Item("caratprice").ToString

                    ' Conversion happens only when the secondary-currency box is unchecked and the
                    ' secondary label is "USD". The price is multiplied by LBP_RATE_Buy for
                    ' Multiply with Primary or Divide with Secondary, and divided otherwise. The
                    ' result is rounded to 3 places. For example, 4200 with a rate of 1.5 on the
                    ' multiply path gives 6300.
                    If CB_Prices_Secondary_Currency.Checked = False And Frm_Main.Secondary_Currency_Label = "USD" Then
                        If (Frm_Main.Currency_Control = "Multiply" And Default_Currency = "Primary") Or (Frm_Main.Currency_Control = "Divide" And Default_Currency = "Secondary") Then
                            T_Purchase_Price_Carat.Text *= Frm_Main.LBP_RATE_Buy
                            T_Purchase_Price_Carat.Text = Math.Round(CDbl(T_Purchase_Price_Carat.Text), 3)
                        Else
                            T_Purchase_Price_Carat.Text /= Frm_Main.LBP_RATE_Buy
                            T_Purchase_Price_Carat.Text = Math.Round(CDbl(T_Purchase_Price_Carat.Text), 3)
                        End If
                        ' The selling price is set to the converted purchase price, so the two
                        ' boxes stay in the same currency.
                        T_Selling_Price_Carat.Text = T_Purchase_Price_Carat.Text
                    End If

                End If

            End If
        End If
    End Sub
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Gems PO"
        Frm_Capture_Image.Show()
    End Sub
    Private Sub B_Close1_Click(sender As Object, e As EventArgs)
        Close()
    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs)
        Frm_LookUp.Receiver = "Gems PO"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' The Receiver tag is set before the enlarge popup is shown. Any error while opening it is
    ''' ignored.
    ''' </summary>
    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        Try
            Frm_Popup_Enlarge_Image.receiver = "Gems PO"
            Frm_Popup_Enlarge_Image.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Closing is blocked while Save_Flag is "0" and the grid holds anything other than a single
    ''' row.
    ''' </summary>
    Private Sub Frm_Operations_PO_Gems_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Save_Flag = "0" Then
            If DG.RowCount <> 1 Then
                LocalizedMsgBox("You need to save before closing", MsgBoxStyle.Information, "")
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub CB_Cut_TextChanged(sender As Object, e As EventArgs) Handles CB_Cut.TextChanged
        Shape_Trigger()
    End Sub

    Private Sub T_Pruchase_Price_Carat_DoubleClick(sender As Object, e As EventArgs) Handles T_Purchase_Price_Carat.DoubleClick

    End Sub
    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged
    End Sub
    ''' <summary>
    ''' Backspace jumps straight to the end, leaving e.Handled and Check_Stop_Price_Carat_Cost as
    ''' they are. A digit or "." resets the flag to "0" and is accepted. Every other key is
    ''' rejected.
    ''' </summary>
    Private Sub T_Total_Cost_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Cost_Price_CT.KeyPress
        If e.KeyChar = Chr(8) Then
            GoTo Ending
        End If
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
            Check_Stop_Price_Carat_Cost = "0"
        Else
            e.Handled = True
        End If
Ending:
    End Sub
    ''' <summary>
    ''' Same filter as the cost total, but a digit or "." resets Check_Stop_Price_Carat_Selling
    ''' instead.
    ''' </summary>
    Private Sub T_Total_Selling_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Selling_Price_CT.KeyPress
        If e.KeyChar = Chr(8) Then
            GoTo Ending
        End If
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            e.Handled = False
            Check_Stop_Price_Carat_Selling = "0"
        Else
            e.Handled = True
        End If
Ending:
    End Sub
    Private Sub CB_Unit_TextChanged(sender As Object, e As EventArgs) Handles CB_Unit.TextChanged
        CheckUnit()
    End Sub
    Private Sub WebView21_WebMessageReceived(sender As Object, e As CoreWebView2WebMessageReceivedEventArgs)
        Console.WriteLine(e.WebMessageAsJson)
    End Sub
    ''' <summary>
    ''' CoreWebView2 exists only after initialization completes, so the request and response
    ''' handlers are attached here. The "*" filter with context All sends every resource request to
    ''' WebResourceRequested.
    ''' </summary>
    Private Sub WebView21_CoreWebView2InitializationCompleted(sender As Object, e As CoreWebView2InitializationCompletedEventArgs) Handles WebView21.CoreWebView2InitializationCompleted
        AddHandler WebView21.CoreWebView2.WebResourceRequested, AddressOf WebView2_WebResourceRequestedAsync
        AddHandler WebView21.CoreWebView2.WebResourceResponseReceived, AddressOf WebView2_WebResourceResponseReceivedAsync
        WebView21.CoreWebView2.AddWebResourceRequestedFilter("*", CoreWebView2WebResourceContext.All)

    End Sub
End Class
