' Keeps the form's item image in step with the database or the image folders, soft-deletes a
' purchase-order entry and adjusts or soft-deletes the linked inventory item, hands out reference
' numbers and barcodes, crops the displayed picture, and opens the scale's serial port. Most
' methods share the form fields con, transaction, cmd, sql, File_Name, Inventory_ID, PO_Directory,
' Monture_Directory and Transaction_Failed. The DB image updates and the delete handler run their
' SQL on the shared transaction, and the commit comes only after every statement has run. The crop
' buttons work through isCropMode and cropRect, and cancelling restores the picture from
' originalImage.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports RestSharp
Imports System.Data.OleDb

Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits Form

    ''' <summary>
    ''' Stores the picture in PB_Gallery1 as JPEG bytes in Inventory.Image_DB for the row
    ''' Inventory_ID. It runs on the shared con and transaction, so the caller must have opened
    ''' both. Unlike Update_DB_IMAGE_PO, it does not check Images_Location itself. With no
    ''' background image it does nothing.
    ''' </summary>
    Public Sub Update_DB_IMAGE_Inventory()

        Dim sql_Image As String = "Update Inventory SET Image_DB=@Image_DB WHERE ID=@ID"
        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            Dim Image_Process As Image = Nothing
            Using Image_Stream As New IO.MemoryStream()
                Try
                    ' Resize and pad the image
                    Using Image_Map As New Bitmap(PB_Gallery1.BackgroundImage)
                        ' Any Compress_Images value other than "1" takes the plain resize. Only
                        ' "1" takes the compressing variant.
                        If Frm_Main.Compress_Images <> "1" Then
                            Image_Process = Cls_Other_Functions.ResizeAndPadImage(Image_Map, 1.0)
                        Else
                            Image_Process = Cls_Other_Functions.ResizeAndPadImageWithCompression(Image_Map, 1.0, 200)
                        End If
                    End Using

                    ' Save the resized image to memory stream
                    Image_Process.Save(Image_Stream, System.Drawing.Imaging.ImageFormat.Jpeg)

                    ' Create SQL command to update data
                    Using cmd_Image As New SqlCommand(sql_Image, con)
                        ' The ID is sent as NVarChar even though Inventory_ID comes from a grid
                        ' cell string, so the comparison is left to SQL Server.
                        cmd_Image.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
                        cmd_Image.Parameters.Add("@Image_DB", SqlDbType.Image).Value = Image_Stream.ToArray()
                        cmd_Image.Transaction = transaction
                        cmd_Image.ExecuteNonQuery()
                    End Using
                Finally
                    ' The Finally disposes the resized image even when Save or the UPDATE throws.
                    ' The exception still reaches the caller, which can then roll back.
                    If Image_Process IsNot Nothing Then
                        Image_Process.Dispose()
                    End If

                End Try
            End Using

            ' Forces a collection after the large image buffers are released, to free their memory
            ' right away.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub
    'UPDATE IMAGE  purchase Order IF EXISTS (DB)***************************************************************************************
    Public Sub Update_DB_IMAGE_PO()
        ' Runs only when images live in the database and the gallery has a picture. The row is
        ' chosen by POD_ID, and the shared transaction must be open.
        If Frm_Main.Images_Location = "DB" And Not PB_Gallery1.BackgroundImage Is Nothing Then
            sql = " Update Purchase_ORder_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            Using MS As New IO.MemoryStream(), bmp As New Bitmap(PB_Gallery1.BackgroundImage)
                Dim Image_Process As Image
                If Frm_Main.Compress_Images <> "1" Then
                    Image_Process = Cls_Other_Functions.ResizeAndPadImage(bmp, 1.0)
                Else
                    Image_Process = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1.0, 200)
                End If

                ' Disposing Image_Process right after Save is fine because MS already holds the
                ' encoded JPEG bytes.
                Using Image_Process
                    Image_Process.Save(MS, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using

                ' Reuses the form-wide sql and cmd fields, so any later code that reads cmd sees
                ' this UPDATE.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = POD_ID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End Using
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
    End Sub

    'UPLOAD Image dans le fichier puchase order *******************************************************************************
    Public Sub Create_Image_Purchase_Order()
        ' Appends T_PO_ID and a backslash to whatever PO_Directory holds on entry, so the caller
        ' must reset it to the base folder first. Delete_Image_Purchase_Order leaves a full file
        ' path in it.
        If (Frm_Main.Images_Location = "Local") Then
            PO_Directory = PO_Directory & T_PO_ID.Text & "\"
            'Check if a File exist with the name selected, if no create it.

            If Not System.IO.Directory.Exists(PO_Directory) Then
                System.IO.Directory.CreateDirectory(PO_Directory)
            End If

            'Copy the file to the new created File.

            If Directory <> PO_Directory & File_Name Then
                ' Directory is the form's source image path. The copy is skipped when that path
                ' already equals the target file, so an image already in place is not saved onto
                ' itself.
                Cls_Image_Compress_Save.Image_Compress_Save(Directory, PO_Directory, File_Name)
            End If
        End If
    End Sub
    Public Sub Create_Image_Monture_Inventory()
        ' Skips the folder copy when the last delete set Transaction_Failed to "1". The value "0"
        ' means the last transaction succeeded.
        If Transaction_Failed = "0" Then
            If (Frm_Main.Images_Location = "Local") Then
                ' Like the PO version, this appends the inventory ID to the current
                ' Monture_Directory, so it must hold the base folder on entry.
                Monture_Directory = Monture_Directory & Inventory_ID & "\"

                'Check if a File exist with the name selected, if no create it.

                If Not System.IO.Directory.Exists(Monture_Directory) Then
                    System.IO.Directory.CreateDirectory(Monture_Directory)
                End If
                'Copy the file to the new created File.

                If Directory <> Monture_Directory & File_Name Then
                    Cls_Image_Compress_Save.Image_Compress_Save(Directory, Monture_Directory, File_Name)
                End If
            End If
        End If
    End Sub

    'DELETE Image file Purchase Order********************************************************************************
    Public Sub Delete_Image_Purchase_Order()
        ' Rebuilds the paths from Frm_Main.PO_Directory rather than trusting the field, then
        ' overwrites PO_Directory with the full path of the file to move.
        PO_Directory = Frm_Main.PO_Directory
        Dim Path_Dir As String
        ' Deleted images are moved into a "Deleted" subfolder of the PO folder, not removed. For
        ' example, PO 57 and image a.jpg end up at base\57\Deleted\a.jpg.
        Path_Dir = PO_Directory & T_PO_ID.Text & "\Deleted\"

        PO_Directory = Frm_Main.PO_Directory & T_PO_ID.Text & "\" & File_Name

        'Check if a File exist with the name selected, if no create it.
        If Not System.IO.Directory.Exists(Path_Dir) Then
            System.IO.Directory.CreateDirectory(Path_Dir)
        End If

        ' Move errors are swallowed. A missing source, or a file of the same name already in
        ' Deleted, leaves the image where it was and lets the delete carry on.
        Try
            System.IO.File.Move(PO_Directory, Path_Dir & File_Name)
        Catch

        End Try

    End Sub
    'DELETE Image file Monture NEW Entry PO******************************************************************************
    Public Sub Delete_Image_Monture_Inventory()
        ' Same as Delete_Image_Purchase_Order, but keyed by Inventory_ID under
        ' Frm_Main.Monture_Directory. Monture_Directory holds the file path afterwards.
        Monture_Directory = Frm_Main.Monture_Directory
        Dim Path_Dir As String
        Path_Dir = Monture_Directory & Inventory_ID & "\Deleted\"

        Monture_Directory = Frm_Main.Monture_Directory & Inventory_ID & "\" & File_Name

        'Check if a File exist with the name selected, if no create it.
        If Not System.IO.Directory.Exists(Path_Dir) Then
            System.IO.Directory.CreateDirectory(Path_Dir)
        End If

        Try
            System.IO.File.Move(Monture_Directory, Path_Dir & File_Name)
        Catch

        End Try

    End Sub
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking the last grid row, the empty new-entry row, does nothing. Any other row leads
        ' to a confirmed soft delete.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then 'if selecting the row empty at the end, exit
        Else

            Dim Question = "Are you sure you want to Delete the Selected Entry ?"
            Dim Buttons = vbYesNo + vbCritical + vbDefaultButton2
            Dim Title = "Confirm Delete !"
            Dim Answer = Cls_Other_Functions.LocalizedMsgBox(Question, Buttons, Title)
            If Answer = vbYes Then
                DG.Enabled = False
                ' Column 2 of the selected row holds the image file name, which the two image-move
                ' methods read from File_Name.
                File_Name = Convert.ToString(DG.Item(2, DG.SelectedRows(0).Index).Value)


                Try
                    'BEGIN TRANSACTION
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction()
                    End If
                    ' Reset to "0" before the work begins. Only the Catch sets it to "1", which
                    ' suppresses the success message and the reloads at the end.
                    Transaction_Failed = "0"

                    'DELETE ITEM FROM PURCHASE ORDER*********************************************************
                    sql = "Update Purchase_Order_Details set delete_flag='1', delete_date=@delete_date,
            modified_by =@modified_by where ID =@ID "
                    ' Soft delete of the purchase-order line: column 4 is the detail ID, and the
                    ' row stays in the table with delete_flag '1'.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@delete_date", CStr(Entry_Date))
                    cmd.Parameters.AddWithValue("@modified_by", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@ID", DG.Item(4, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    'DELETE ITEM IMAGE IF LOCATION LOCAL *********************************************************
                    If Frm_Main.Images_Location <> "DB" Then
                        ' The file move happens before the commit and is not part of the SQL
                        ' transaction. A rollback later in this handler therefore leaves the file
                        ' in the Deleted folder.
                        Delete_Image_Purchase_Order()
                    End If

                    sql = "Select id,Barcode,Description,Qty,G_Weight_Gold,
                     G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, 
                  G_Labor_Selling_Price
                    from Inventory where Barcode=@Barcode and warehouse=@Warehouse "
                    ' Looks up the inventory item by the barcode in column 5 within the selected
                    ' warehouse. Only the first matching row is used below.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Barcode", DG.Item(5, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim MDt As New DataTable
                    ' The transaction is set on cmd after the adapter is built. This still applies
                    ' because the adapter's SelectCommand is this same cmd object.
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(MDt)
                    DG_Temp.DataSource = MDt

                    Inventory_ID = DG_Temp.Item(0, 0).Value.ToString
                    Dim Barcode = DG_Temp.Item(1, 0).Value.ToString
                    Dim Description = DG_Temp.Item(2, 0).Value.ToString
                    Dim Qty = DG_Temp.Item(3, 0).Value.ToString
                    ' Weight_Gold is a form field, so the stock weight read here stays available
                    ' to the later statements in this handler.
                    Weight_Gold = DG_Temp.Item(4, 0).Value.ToString

                    ' Column 24 decides the path. Any value other than "1" soft-deletes the whole
                    ' inventory item. "1" subtracts this line's quantity and weight from an item
                    ' that already existed.
                    If DG.Item(24, DG.SelectedRows(0).Index).Value.ToString.Trim <> "1" Then

                        'DELETE ITEM FROM INVENTORY******************************************************
                        sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price" & ",G_Weight_Gold,Warehouse,Employee" &
                        ",Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@G_Weight_Gold,@Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             'Purchase Order Delete' ,@Weight_Gold,@Stock_Qty)"

                        cmd = New SqlCommand(sql, con)
                        ' The audit price text is built from the labour boxes. For example, 12 and
                        ' 5 give "12/g - 5 Fixed".
                        cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                        cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", Weight_Gold)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Barcode", Barcode)
                        cmd.Parameters.AddWithValue("@Description", Description)
                        cmd.Parameters.AddWithValue("@Qty", Qty)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", Weight_Gold)
                        cmd.Parameters.AddWithValue("@Stock_Qty", Qty)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        '****************************************************************************************************

                        sql = "Update Inventory set delete_flag='1', delete_date=@delete_date, modified_by =@modified_by where ID =@ID  "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@delete_date", CStr(Entry_Date))
                        cmd.Parameters.AddWithValue("@modified_by", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@ID", Inventory_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        'DELETE IMAGE FROM INVENTORY****************************************************
                        If Frm_Main.Images_Location <> "DB" Then
                            Delete_Image_Monture_Inventory()
                        End If
                        '***************************************************************************
                    Else
                        ' Column 10 holds this line's quantity and column 6 its weight. Both are
                        ' strings here and are reused to hold the new stock values.
                        Dim New_Qty = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                        Dim New_Weight = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString

                        ' The audit log stores the removed amounts as negative text. For example,
                        ' a quantity of 2 gives "-2".
                        Dim Qty_Audit = "-" & New_Qty
                        Dim Weight_Audit = "-" & New_Weight

                        ' Worked example: stock Qty 5 minus line qty 2 gives 3, and stock weight
                        ' 12.5 minus 4 gives 8.5. Non-numeric cells throw here, which sends
                        ' control to the rollback.
                        New_Qty = CInt(Qty) - CInt(New_Qty)
                        New_Weight = CDbl(Weight_Gold) - CDbl(New_Weight)
                        '*****************************************************************************
                        If DG.Item(23, DG.SelectedRows(0).Index).Value.ToString = "Piece" Then

                            sql = "Update Inventory set Qty=@Qty, modified_by =@modified_by
                where ID =@ID  "
                        Else
                            sql = "Update Inventory set Qty=@Qty,G_Weight_Gold=@G_Weight_Gold, modified_by =@modified_by
                where ID =@ID  "
                        End If

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Qty", New_Qty)
                        ' @G_Weight_Gold is added in both cases but is referenced only by the
                        ' non-Piece statement.
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", New_Weight)
                        cmd.Parameters.AddWithValue("@modified_by", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@ID", Inventory_ID)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                        ' The second audit row logs the negative change in Qty and G_Weight_Gold
                        ' and the remaining stock in Weight_Gold and Stock_Qty, with the source
                        ' 'Purchase Order Del Existing'.
                        sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price" _
                    & ",G_Weight_Gold,Warehouse,Employee" _
                    & ",Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  " _
                    & " @Cost_Price,@Selling_Price,@G_Weight_Gold,@Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             'Purchase Order Del Existing' ,@Weight_Gold,@Stock_Qty)"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                        cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", Weight_Audit)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Barcode", Barcode)
                        cmd.Parameters.AddWithValue("@Description", Description)
                        cmd.Parameters.AddWithValue("@Qty", Qty_Audit)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", New_Weight)
                        cmd.Parameters.AddWithValue("@Stock_Qty", New_Qty)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                        If Frm_Main.Images_Location <> "DB" Then
                            Delete_Image_Monture_Inventory()
                        End If
                    End If
                    ' Cleared before the commit so later saves on the form do not reuse this
                    ' deleted item's ID.
                    Inventory_ID = ""
                    transaction.Commit()


                Catch ex As Exception

                    ' Rolls back only while the transaction is still bound to a connection. After
                    ' a commit or rollback its Connection is Nothing, and calling Rollback again
                    ' would throw.
                    If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                        transaction.Rollback()
                    End If
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Transaction_Failed = "1"

                    Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try

                ' The grids, summary and fields are refreshed only after a successful commit. On
                ' failure the user keeps the current screen and sees the error message.
                If Transaction_Failed = "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Deleted Successfully", MsgBoxStyle.Information, "")
                    Load_Monture_Grid()
                    Load_Summary()
                    Clear_Fields()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the selling labour from the cost labour. An empty box is forced to "0", which
    ''' raises this handler again with that value.
    ''' </summary>
    Private Sub T_Labor_Cost_Price_Usd_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Usd.TextChanged
        Cal_Selling()
        If T_Labor_Cost_Price_Usd.Text = "" Then
            T_Labor_Cost_Price_Usd.Text = "0"
        End If
        ' A value containing "-" is left alone, so a leading minus sign can be typed without a
        ' conversion error.
        If T_Labor_Cost_Price_Usd.Text.Contains("-") Then
        Else
            If T_Weight.Text <> "" Then
                ' With the secondary-currency box checked, selling is cost plus a fixed increase.
                ' Otherwise it is cost × Labor_Multiplier + Labor_Additional; for example, 10 ×
                ' 1.5 + 2 gives 17.
                If CB_Item_Type.Text = "Piece" Then
                    If CB_Prices_Secondary_Currency.Checked = True Then
                        T_Labor_Selling_Price_USD.Text = CDbl(T_Labor_Cost_Price_Usd.Text) + CDbl(Frm_Main.Secondary_Currency_PO_Labor_Increase)
                    Else
                        T_Labor_Selling_Price_USD.Text = CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(Labor_Multiplier) + CDbl(Labor_Additional)
                    End If
                Else
                    ' For non-Piece items, the selling price is filled only when
                    ' Gold_PO_Labor_Selling_Null is not "1". Otherwise it is left for the user to
                    ' enter.
                    If Frm_Main.Gold_PO_Labor_Selling_Null <> "1" Then
                        If CB_Prices_Secondary_Currency.Checked = True Then
                            T_Labor_Selling_Price_USD.Text = CDbl(T_Labor_Cost_Price_Usd.Text) + CDbl(Frm_Main.Secondary_Currency_PO_Labor_Increase)
                        Else
                            T_Labor_Selling_Price_USD.Text = CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(Labor_Multiplier) + CDbl(Labor_Additional)
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub T_Supplier_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Invoice_Number.KeyPress
        ' Character code 39 is the apostrophe, which is blocked from the supplier invoice number.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Weight_Gold_KeyUp(sender As Object, e As KeyEventArgs) Handles T_Weight.KeyUp

    End Sub

    Private Sub T_Weight_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Cal_Selling()

    End Sub

    Private Sub L_Selling_Click(sender As Object, e As EventArgs) Handles L_Selling_Price.Click

    End Sub

    ''' <summary>
    ''' Proposes the next reference number for the prefix, which joins the license prefix and the
    ''' category prefix. This is always the "Piece" item type, and the barcode is marked as not
    ''' existing.
    ''' </summary>
    Private Sub B_RefNumber_Get_Click(sender As Object, e As EventArgs) Handles B_RefNumber_Get.Click
        CB_Item_Type.Text = "Piece"
        Existing_Barcode = "0"

        Prefix = Frm_LOGO.License_Prefix & Category_Prefix
        ' Find the max reference number
        Try

            sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            adp = New SqlDataAdapter(cmd)
            Dim MDt As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(MDt)
            con.Close()
            DG_Temp.DataSource = MDt
            ' Takes MAX(Ref_Number) + 1. For example, a maximum of 245 gives 246 and the barcode
            ' Prefix & "246".
            T_Ref_Number.Text = (CInt(DG_Temp.Item(0, 0).Value.ToString) + 1)
        Catch
            ' When no row has this prefix, MAX returns NULL and the conversion fails. The
            ' numbering then starts at 101, as it does after any other error.
            T_Ref_Number.Text = "101"
            con.Close()
        End Try

        T_Barcode.Text = Prefix & T_Ref_Number.Text
        P_Details.Enabled = True
    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click
    End Sub


    ''' <summary>
    ''' Checks that a typed barcode is not already used by a live inventory item. An empty barcode
    ''' stops here with a message.
    ''' </summary>
    Private Sub B_RefNum_Check_Click(sender As Object, e As EventArgs) Handles B_RefNum_Check.Click
        CB_Item_Type.Text = "Piece"

        If T_Barcode.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        T_Ref_Number.Text = ""

        'Check if Ref exist**********************************************************************************
        sql = "Select count(*) from Inventory where Barcode =@Barcode and delete_Flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        adp = New SqlDataAdapter(cmd)
        Dim mdt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(mdt)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = mdt
        ' Any live match disables the details panel and sets Existing_Barcode to "0". A free
        ' barcode enables the panel and sets it to "1".
        If DG_Temp.Item(0, 0).Value > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode already exists. Update the item from inventory maintenance", MsgBoxStyle.Information, "")
            P_Details.Enabled = False
            Existing_Barcode = "0"
        Else
            P_Details.Enabled = True
            Existing_Barcode = "1"
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        CB_Item_Type.Text = "Piece"
        ' The Receiver string tells the shared existing-barcode popup which form action to
        ' perform. This button sends "Clone Gold".
        Frm_PopUp_Existing_Barcode.Receiver = "Clone Gold"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        CB_Item_Type.Text = "Piece"
        ' Same popup, with the receiver "Clone Model".
        Frm_PopUp_Existing_Barcode.Receiver = "Clone Model"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub

    Private Sub P_Details_Paint(sender As Object, e As PaintEventArgs) Handles P_Details.Paint

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        load_drop_down_lists()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' The override popup needs both a category and a reference number. The Or evaluates both
        ' checks, and either empty box stops here.
        If CB_Category.Text = "" Or T_Ref_Number.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your category first")
            Exit Sub
        End If
        Frm_PopUp_Existing_Barcode.Receiver = "Gold Override"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub

    Private Sub T_Profit_Increase_TextChanged(sender As Object, e As EventArgs) Handles T_Profit_Increase.TextChanged
        ' Selling labour = cost + increase when both boxes parse as numbers. For example, 10 and 3
        ' give 13. Unparsable text leaves the selling price unchanged.
        If T_Labor_Cost_Price_Usd.Text <> "" And T_Profit_Increase.Text <> "" Then

            Dim Cost_Value As Double
            Dim Increase_Value As Double
            If Double.TryParse(T_Labor_Cost_Price_Usd.Text, Cost_Value) AndAlso Double.TryParse(T_Profit_Increase.Text, Increase_Value) Then
                T_Labor_Selling_Price_USD.Text = Cost_Value + Increase_Value
            End If

        End If


    End Sub

    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enters crop mode and clears any old selection. The selection rectangle cropRect is expected
    ''' to be set while isCropMode is True.
    ''' </summary>
    Private Sub B_CROP_Click(sender As Object, e As EventArgs) Handles B_CROP.Click

        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            ' Enter crop mode
            isCropMode = True


            ' Reset crop rectangle
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()

        End If
    End Sub

    Private Sub B_Save_Crop_Click(sender As Object, e As EventArgs) Handles B_Save_Crop.Click


        ' Save the cropped image
        If PB_Gallery1.BackgroundImage IsNot Nothing AndAlso cropRect.Width > 0 AndAlso cropRect.Height > 0 Then
            Dim original As Bitmap = CType(PB_Gallery1.BackgroundImage, Bitmap)
            ' Maps the on-screen selection back to image pixels for Zoom layout, which scales by
            ' the larger size ratio and centres the image. For example, a 2000×1000 image in a
            ' 400×400 box gives a scale of 5, a drawn size of 400×200, offsetX 0 and offsetY 100.
            Dim scaleX As Double = Math.Max(original.Width / PB_Gallery1.ClientSize.Width, original.Height / PB_Gallery1.ClientSize.Height)
            Dim scaleY As Double = scaleX
            Dim offsetX As Double = (PB_Gallery1.ClientSize.Width - original.Width / scaleX) / 2
            Dim offsetY As Double = (PB_Gallery1.ClientSize.Height - original.Height / scaleY) / 2

            ' Adjust crop rectangle to original image dimensions
            Dim cropRectOriginal As New Rectangle(
            CInt((cropRect.X - offsetX) * scaleX),
            CInt((cropRect.Y - offsetY) * scaleY),
            CInt(cropRect.Width * scaleX),
            CInt(cropRect.Height * scaleY)
        )

            ' Create a new bitmap for the cropped image
            Dim croppedImage As New Bitmap(cropRectOriginal.Width, cropRectOriginal.Height)
            Using g As Graphics = Graphics.FromImage(croppedImage)
                ' Copies only the selected source pixels into the new bitmap, one to one, because
                ' the destination rectangle has the same size as the source rectangle.
                g.DrawImage(original, New Rectangle(0, 0, croppedImage.Width, croppedImage.Height), cropRectOriginal, GraphicsUnit.Pixel)
            End Using

            ' Update PictureBox with the cropped image
            PB_Gallery1.BackgroundImage = croppedImage

            ' Zoom is set again so the later crop maths, which assumes Zoom, stays valid for a
            ' further crop.
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            isCropMode = False
            cropRect = Rectangle.Empty
            PB_Gallery1.Refresh()
        End If

    End Sub

    Private Sub B_Cancel_Crop_Click(sender As Object, e As EventArgs) Handles B_Cancel_Crop.Click

        If originalImage IsNot Nothing Then
            ' Shows a copy of originalImage, so originalImage stays unchanged for any later
            ' cancel.
            PB_Gallery1.BackgroundImage = New Bitmap(originalImage)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        End If

        isCropMode = False
        cropRect = Rectangle.Empty
        PB_Gallery1.Refresh()
    End Sub

    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            ' Errors from the balance refresh are swallowed, so one failed read does not stop the
            ' timer from ticking.
            Load_Balance_Connection_NEW()
        Catch

        End Try
    End Sub

    Private Sub B_Import_Item_Click(sender As Object, e As EventArgs) Handles BP_Import_Item.Click
        ' Sets up the shared import popup for gold: the receiver "Gold PO", a weight label, and
        ' the quantity field hidden.
        Frm_Popup_Import_Stock.Receiver = "Gold PO"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False
        Frm_Popup_Import_Stock.Show()
    End Sub

    ''' <summary>
    ''' Reopens the scale's serial port with the port name and settings from Frm_Main. Timer_Scale
    ''' starts polling only when every step succeeds.
    ''' </summary>
    Public Sub Check_Scale_Connectivity()
        Try
            ' An already open port is closed first, so the reopen does not fail because this form
            ' still holds the port.
            If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then
                comPort1.Close()
            End If
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            ' These flags are captured right after opening, before the baud rate, parity and other
            ' settings below are applied.
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            ' The read timeout is 90000 ms, which is 90 seconds.
            comPort1.ReadTimeout = 90000
            ' A non-numeric baud rate or data bits value throws here and shows the not-connected
            ' state.
            comPort1.BaudRate = CInt(Frm_Main.BaudRate)
            comPort1.DataBits = CInt(Frm_Main.DataBits)


            'SET PORT PARITY ****************************************************************************
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = IO.Ports.Parity.Space
            Else
                ' Any unrecognised parity value becomes Mark. Unrecognised
                ' stop-bit or handshake values leave the port's current setting.
                comPort1.Parity = IO.Ports.Parity.Mark
            End If

            'SET PORT Stop Bits***************************************************************************
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = IO.Ports.StopBits.Two
            End If

            'SET PORT HAND SHAKE **************************************************************************
            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.XOnXOff
            End If
            ' "Balance Connected" is shown once every setting has been applied without an
            ' exception.
            Frm_Main.L_Connection.Text = "Balance Connected"

            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()

        Catch
            ' On any failure the port is closed if it was opened, and the timer is not started.
            If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then
                comPort1.Close()
            End If
            Frm_Main.L_Connection.Text = "Balance Not-Connected"

            Frm_Main.L_Connection.Visible = True
        End Try

    End Sub
End Class
