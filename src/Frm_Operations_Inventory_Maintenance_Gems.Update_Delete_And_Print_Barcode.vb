' Edits, soft-deletes and prints barcodes for one gem inventory record, and keeps discounted
' per-carat prices and totals current as the price fields change. Update and delete each ask for
' confirmation, open the shared connection with a transaction, write to Stones_Inventory and then
' add a row to Gems_Audit_Log, committing both together or rolling both back. The discount
' routines fill the form fields Pruchase_Price_Carat_After_Discount and
' Selling_Price_Carat_After_Discount, which Update then stores and logs as they stand from the
' last recalculation. Barcode printing clears this counter's Z_Barcode rows, calls
' INSERT_INTO_Z_BARCODE and hands off to the printing route that Frm_Main selects.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits Form

    ''' <summary>
    ''' Saves the edited record only after a Yes on the confirmation, then validation, the inventory
    ''' writes and the audit row, in that order. A failed check or a failed write never reaches the
    ''' success message or the refresh of the search results.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Dim x As Object = "Are you sure you want to Update the Entry ?" : Dim y As Object = 276 : Dim message As Object = "Confirm Update !" : Dim z As Object = LocalizedMsgBox(x, y, message)

        If z = MsgBoxResult.Yes Then

            ' Runs before validation, so when Certificate_Flag is "0" the certificate type and
            ' number saved below are always empty.
            If Certificate_Flag = "0" Then

                T_Certificate_Number.Clear() : CB_Certificate_Type.Text = ""

            End If

            ' Each check shows its message and leaves before any database work, so only the first
            ' missing field is reported. S_ID and CT_ID also count as missing when they are
            ' Nothing, because VB string comparison treats Nothing as "".
            If S_ID = "" Then LocalizedMsgBox("Supplier is mandatory", vbInformation, "") : Exit Sub
            If T_Ref_Number.Text = "" Then LocalizedMsgBox("Reference Number is mandatory", vbInformation, "") : Exit Sub
            If T_Carat.Text = "" Then LocalizedMsgBox("Carat is mandatory", vbInformation, "") : Exit Sub
            If CB_Cut.Text = "" Then LocalizedMsgBox("Cut is mandatory", vbInformation, "") : Exit Sub
            If CT_ID = "" Then LocalizedMsgBox("Category is mandatory", vbInformation, "") : Exit Sub
            If T_Description.Text = "" Then LocalizedMsgBox("Description is mandatory", vbInformation, "") : Exit Sub
            ' The stone count is demanded only while CB_No_Stones is checked.
            If T_Stones_Count.Text = "" And CB_No_Stones.Checked Then LocalizedMsgBox("#Stone is mandatory", vbInformation, "") : Exit Sub
            If T_Purchase_Price_Carat.Text = "" Then LocalizedMsgBox("Carat Purchase price is mandatory", vbInformation, "") : Exit Sub
            If T_Selling_Price_Carat.Text = "" Then LocalizedMsgBox("Carat Selling price is mandatory", vbInformation, "") : Exit Sub
            If CB_Certificate.Checked = True And T_Certificate_Number.Text = "" Then LocalizedMsgBox("Certificate Number is mandatory", vbInformation, "") : Exit Sub
            If CB_Certificate.Checked = True And CB_Certificate_Type.Text = "" Then LocalizedMsgBox("Certificate Type is mandatory", vbInformation, "") : Exit Sub
            If CB_Warehouse.Text = "" Then LocalizedMsgBox("Warehouse is mandatory", vbInformation, "") : Exit Sub
            If CB_Group.Text = "" And Frm_Main.Item_Group_Mandatory = "1" Then LocalizedMsgBox("Item Group is mandatory", vbInformation, "") : Exit Sub
            ' An empty discount is saved as "0". Setting T_Selling_Discount.Text raises its
            ' TextChanged handler, which recalculates the selling price after discount before the
            ' save.
            If T_Purchase_Discount.Text = "" Then T_Purchase_Discount.Text = "0"
            If T_Selling_Discount.Text = "" Then T_Selling_Discount.Text = "0"

            ' x1 becomes the Secondary_Currency_Flag column, stored as the text "1" or "0".
            Dim x1 As String

            If CB_Prices_Secondary_Currency.Checked = True Then

                x1 = "1"

            Else

                x1 = "0"

            End If

            If CB_Parcel.Checked Then

                Parcel = "1"

            Else

                Parcel = "0"

            End If

            If CB_LASER.Checked Then

                Laser = "1"

            Else

                Laser = "0"

            End If

            Try

                ' A transaction is begun only together with opening the connection. Every command
                ' below is enlisted in it through cmd.Transaction.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If

                ' Reset here and set to "1" in the Catch. The check after the Try decides whether
                ' the success path runs.
                Transaction_Failed = "0"

                ' The picture goes in its own UPDATE, so an empty picture box leaves the stored
                ' Image_DB unchanged.
                If PB_Gallery1.BackgroundImage IsNot Nothing Then

                    sql = " Update Stones_Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim mstream As New System.IO.MemoryStream()

                    ' Convert original image
                    Dim originalBitmap As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim resizedImage As Image

                    ' Both branches pad the picture to a 1:1 ratio. Only Compress_Images = "1"
                    ' chooses the compressing variant.
                    If Frm_Main.Compress_Images <> "1" Then
                        resizedImage = ResizeAndPadImage(originalBitmap, 1.0) ' For 1:1 ratio
                    Else
                        resizedImage = ResizeAndPadImageWithCompression(originalBitmap, 1.0, 500)
                    End If

                    ' Save resized image
                    resizedImage.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
                    ' The image is stored as the JPEG bytes written into mstream just above.
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = mstream.ToArray()
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                If CB_No_Stones.Checked Then

                    NoStones_Flag = "1"

                Else

                    NoStones_Flag = "0"

                End If
                Dim x10 As String
                If CB_Sell_By_Piece.Checked Then
                    x10 = "1"
                Else
                    x10 = "0"
                End If

                ' Every column is sent as NVarChar text, numbers included. If(value, "") puts an
                ' empty string in place of Nothing so that each parameter carries a value.
                sql = "Update Stones_Inventory set Item_Group=@Item_Group, Brand=@Brand,
                TD_Percentage=@TD_Percentage, Table_Percentage=@Table_Percentage,
                    Laser=@Laser,
                    Parcel=@Parcel,Unit = @Unit,
                    Remarks=@Remarks,Collection=@Collection,Stone_Type=@Stone_Type,Secondary_Currency_Flag=@Secondary_Currency_Flag,Shape_Directory=@Shape_Directory,Warehouse=@Warehouse,Carat=@Carat, Cut=@Cut, Clarity=@Clarity, Color=@Color, CT_ID=@CT_ID, Category=@Category, Description=@Description, Stone_Size=@Stone_Size, Stones_Qty=@Stones_Qty,  Discount_Cost=@Discount_Cost,Purchase_Price_Carat=@Purchase_Price_Carat, Purchase_Price_Carat_After_Discount=@Purchase_Price_Carat_After_Discount, Selling_Price_Carat=@Selling_Price_Carat, Discount_Selling=@Discount_Selling,Selling_Price_Carat_After_Discount=@Selling_Price_Carat_After_Discount, Certificate_Flag=@Certificate_Flag, Certificate_Type=@Certificate_Type, Certificate_Number=@Certificate_Number, Cachette_Number=@Cachette_Number, Image_File_Name=@Image_File_Name 
                  ,NoStones_Flag=@NoStones_Flag,FL=@FL,Finish_Cut=@Finish_Cut
                  ,Finish_Polish=@Finish_Polish,Finish_Symmetry=@Finish_Symmetry,
                  Shades=@Shades,Dimension_Length=@Dimension_Length,Dimension_Width=@Dimension_Width,Dimension_Depth=@Dimension_Depth,Sell_Stone_Per_Piece=@Sell_Stone_Per_Piece,Origin=@Origin,Stone_Treatment=@Stone_Treatment
                  where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Item_Group", SqlDbType.NVarChar).Value = CB_Group.Text
                cmd.Parameters.Add("@Brand", SqlDbType.NVarChar).Value = CB_Brand.Text
                cmd.Parameters.Add("@TD_Percentage", SqlDbType.NVarChar).Value = T_TD_PERCENTAGE.Text
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.NVarChar).Value = T_TABLE_PERCENTAGE.Text
                cmd.Parameters.Add("@Laser", SqlDbType.NVarChar).Value = Laser.Trim
                cmd.Parameters.Add("@Parcel", SqlDbType.NVarChar).Value = Parcel
                cmd.Parameters.Add("@Unit", SqlDbType.NVarChar).Value = CB_Unit.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_REMARKS.Text
                cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
                cmd.Parameters.Add("@Secondary_Currency_Flag", SqlDbType.NVarChar).Value = x1
                cmd.Parameters.Add("@Shape_Directory", SqlDbType.NVarChar).Value = If(Shape_Directory, "")
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
                cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
                cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
                cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = If(CT_ID, "")
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
                cmd.Parameters.Add("@Stone_Size", SqlDbType.NVarChar).Value = T_Stone_Size.Text
                cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = T_Stones_Count.Text
                cmd.Parameters.Add("@Discount_Cost", SqlDbType.NVarChar).Value = T_Purchase_Discount.Text
                cmd.Parameters.Add("@Purchase_Price_Carat", SqlDbType.NVarChar).Value = T_Purchase_Price_Carat.Text
                ' The after-discount prices are not recalculated here. They hold whatever the last
                ' Cal_* run left.
                cmd.Parameters.Add("@Purchase_Price_Carat_After_Discount", SqlDbType.NVarChar).Value = If(Pruchase_Price_Carat_After_Discount, "")
                cmd.Parameters.Add("@Selling_Price_Carat", SqlDbType.NVarChar).Value = T_Selling_Price_Carat.Text
                cmd.Parameters.Add("@Discount_Selling", SqlDbType.NVarChar).Value = T_Selling_Discount.Text
                cmd.Parameters.Add("@Selling_Price_Carat_After_Discount", SqlDbType.NVarChar).Value = If(Selling_Price_Carat_After_Discount, "")
                cmd.Parameters.Add("@Certificate_Flag", SqlDbType.NVarChar).Value = If(Certificate_Flag, "")
                cmd.Parameters.Add("@Certificate_Type", SqlDbType.NVarChar).Value = CB_Certificate_Type.Text
                cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
                cmd.Parameters.Add("@Cachette_Number", SqlDbType.NVarChar).Value = T_Cachette_Number.Text
                cmd.Parameters.Add("@Image_File_Name", SqlDbType.NVarChar).Value = If(File_Name, "")
                cmd.Parameters.Add("@NoStones_Flag", SqlDbType.NVarChar).Value = NoStones_Flag
                cmd.Parameters.Add("@FL", SqlDbType.NVarChar).Value = CB_FL.Text
                cmd.Parameters.Add("@Finish_Cut", SqlDbType.NVarChar).Value = CB_Finish_Cut.Text
                cmd.Parameters.Add("@Finish_Polish", SqlDbType.NVarChar).Value = CB_Finish_Polish.Text
                cmd.Parameters.Add("@Finish_Symmetry", SqlDbType.NVarChar).Value = CB_Finish_Symmetry.Text
                cmd.Parameters.Add("@Shades", SqlDbType.NVarChar).Value = CB_Shades.Text
                cmd.Parameters.Add("@Dimension_Length", SqlDbType.NVarChar).Value = T_DIMENSIONS_LENGTH.Text
                cmd.Parameters.Add("@Dimension_Width", SqlDbType.NVarChar).Value = T_DIMENSIONS_WIDTH.Text
                cmd.Parameters.Add("@Dimension_Depth", SqlDbType.NVarChar).Value = T_DIMENSIONS_DEPTH.Text
                cmd.Parameters.Add("@Sell_Stone_Per_Piece", SqlDbType.NVarChar).Value = x10
                cmd.Parameters.Add("@Origin", SqlDbType.NVarChar).Value = CB_Origin.Text
                cmd.Parameters.Add("@Stone_Treatment", SqlDbType.NVarChar).Value = CB_Stone_Treatment.Text
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Inventory_ID, "")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Changes recorded in the audit row. With 2.5 ct before and 3.0 ct now, CT_Final
                ' is "0.5". With 10 stones before and 8 now, Stones_Final is "-2". An empty or
                ' non-numeric field makes CDbl throw, which sends control to the Catch and rolls
                ' back the updates already run.
                Dim CT_Final As String = CDbl(T_Carat.Text) - CDbl(CT_Original)
                Dim Stones_Final As String = CDbl(T_Stones_Count.Text) - CDbl(Stones_Qty_Original)

                sql = " Insert into Gems_Audit_Log (Purchase_Price_Per_Carat, Total_Purchase_Price, Selling_Price_Per_Carat, Total_Selling_Price,
            TD_Percentage, Table_Percentage, Laser,Parcel,Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Purchase_Price_Per_Carat, @Total_Purchase_Price, @Selling_Price_Per_Carat, @Total_Selling_Price, @TD_Percentage, @Table_Percentage, @Laser,@Parcel,@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Ref_Number.Text
                ' The audit Description column receives the supplier name, not the item
                ' description.
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Inventory Maintenance"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CT_Final
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = Stones_Final
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = T_Carat.Text
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = T_Stones_Count.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_REMARKS.Text
                cmd.Parameters.Add("@Parcel", SqlDbType.VarChar).Value = Parcel
                ' TD, table percentage and laser come from the selected grid row, so the log keeps
                ' the values as loaded, not the edited text boxes. With no selected row,
                ' SelectedRows(0) throws and the whole update is rolled back.
                cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = DG.Item("TD_Percentage", DG.SelectedRows(0).Index).Value.ToString()
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = DG.Item("Table_Percentage", DG.SelectedRows(0).Index).Value.ToString()
                cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = DG.Item("Laser", DG.SelectedRows(0).Index).Value.ToString()
                ' The audit row gets per-carat prices after discount plus the totals shown on the
                ' form.
                cmd.Parameters.Add("@Purchase_Price_Per_Carat", SqlDbType.VarChar).Value = Pruchase_Price_Carat_After_Discount
                cmd.Parameters.Add("@Total_Purchase_Price", SqlDbType.VarChar).Value = T_Total_Cost_Price_CT.Text
                cmd.Parameters.Add("@Selling_Price_Per_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
                cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.VarChar).Value = T_Total_Selling_Price_CT.Text
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' The commit comes only after the image, record and audit writes have all
                ' succeeded.
                transaction.Commit()

            Catch ex As Exception

                ' Rollback is attempted only while the transaction is still tied to a connection,
                ' which is no longer so once it has been committed or rolled back. The Finally
                ' block still runs after the Exit Sub.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"

                LocalizedMsgBox("Operation Failed.") : Exit Sub

            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            ' On success the grid is searched again and the fields are cleared, so the form no
            ' longer shows the saved item.
            If Transaction_Failed = "0" Then

                LocalizedMsgBox("Inventory Item updated Successfully", vbInformation, "")

                B_Search_Click(Nothing, Nothing)
                Clear_Fields()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Deletes softly. The row stays in Stones_Inventory with its delete flag, date and user set,
    ''' and the audit row records the whole carat weight and stone count as removed.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim x As Object = "Are you sure you want to Delete the Entry ?" : Dim y As Object = 276 : Dim message As Object = "Confirm Delete !" : Dim z As Object = LocalizedMsgBox(x, y, message)

        If z = MsgBoxResult.Yes Then

            Try

                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If

                Transaction_Failed = "0"

                ' Nothing is physically removed. Delete_Flag='1' is what marks the item deleted.
                sql = "update Stones_Inventory set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_By=@Delete_By   where ID =@ID "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Delete_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Inventory_ID, "")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = " Insert into Gems_Audit_Log (TD_Percentage, Table_Percentage, Laser,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@TD_Percentage, @Table_Percentage, @Laser,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Ref_Number.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Inventory Delete"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Carat.Text
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
                ' After a delete the recorded balances are always zero, while CT and Stones carry
                ' the quantities taken out.
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                ' As in Update, these come from the selected grid row. If no row is selected, the
                ' delete is rolled back.
                cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = DG.Item("TD_Percentage", DG.SelectedRows(0).Index).Value.ToString()
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = DG.Item("Table_Percentage", DG.SelectedRows(0).Index).Value.ToString()
                cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = DG.Item("Laser", DG.SelectedRows(0).Index).Value.ToString()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                transaction.Commit()

            Catch ex As Exception

                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

                Transaction_Failed = "1"

                LocalizedMsgBox("Operation Failed.") : Exit Sub

            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            If Transaction_Failed = "0" Then

                LocalizedMsgBox("Inventory Item Deleted Successfully", vbInformation, "")
                B_Search_Click(Nothing, Nothing)
                Clear_Fields()
                ' Clears the reference-number search box and puts focus there, ready for the next
                ' lookup.
                T_S_Ref_Number.Clear() : T_S_Ref_Number.Focus()

            End If

        End If
    End Sub

    ''' <summary>
    ''' The stone count drives the totals when the item is sold by piece, so both prices are
    ''' recalculated.
    ''' </summary>
    Private Sub T_Stones_Count_TextChanged(sender As Object, e As EventArgs) Handles T_Stones_Count.TextChanged

        Cal_Purchase_Price_After_Discount()
        Cal_Selling_Price_After_Discount()

    End Sub
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        ' A cancelled dialog leaves the current picture and path fields as they were.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Try
            ' Directory and File_Name are set before the picture loads. If loading fails, the
            ' empty Catch leaves them pointing at the new file while the old picture stays on
            ' screen. File_Name is later saved as Image_File_Name.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImage = Bitmap.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            ' A separate copy is kept as the crop source, and the crop state is reset for the new
            ' picture. A file opened with FromFile stays locked while that image lives.
            originalImage = New Bitmap(PB_Gallery1.BackgroundImage)
            cropRect = Rectangle.Empty
            isCropMode = False

            PB_Gallery1.Refresh()

        Catch
        End Try

    End Sub

    Private Sub T_Selling_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_Price_Carat.TextChanged
        Cal_Selling_Price_After_Discount()
    End Sub

    Private Sub T_Selling_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_Discount.TextChanged
        Cal_Selling_Price_After_Discount()
    End Sub
    ''' <summary>
    ''' Recalculates only while SellingDiscount is not 1 and Check_Stop_Price_Carat_Cost is 1. The
    ''' text fields are converted to numbers implicitly. For example, price 1000 with discount 10
    ''' gives 1000 - 1000 * 0.01 * 10 = 900, and 2.5 ct gives a total of 2250. Non-numeric text
    ''' throws into the empty Catch, leaving the earlier values.
    ''' </summary>
    Sub Cal_Selling_Price_After_Discount()

        Try

            If SellingDiscount <> 1 And Check_Stop_Price_Carat_Cost = 1 Then
                If T_Selling_Discount.Text = "" Then
                    Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text
                Else
                    Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text - T_Selling_Price_Carat.Text * 0.01 * T_Selling_Discount.Text

                End If

                ' When selling by piece the total is the discounted price times the stone count,
                ' otherwise times the carat weight.
                If CB_Sell_By_Piece.Checked = False Then

                    If T_Carat.Text <> "" And T_Selling_Price_Carat.Text <> "" Then

                        T_Total_Selling_Price_CT.Text = Math.Round(Selling_Price_Carat_After_Discount * T_Carat.Text, 2)

                    End If

                Else
                    If T_Stones_Count.Text <> "" And T_Selling_Price_Carat.Text <> "" Then

                        T_Total_Selling_Price_CT.Text = Math.Round(Selling_Price_Carat_After_Discount * T_Stones_Count.Text, 2)

                    End If

                End If
            End If

        Catch

        End Try


    End Sub
    ''' <summary>
    ''' Follows the selling routine but gated by CalDiscount. For example, price 800 with discount 5
    ''' gives 760, and 12 stones sold by piece give a total of 9120.
    ''' </summary>
    Sub Cal_Purchase_Price_After_Discount()

        Try

            If CalDiscount <> 1 And Check_Stop_Price_Carat_Cost = 1 Then
                If T_Purchase_Discount.Text = "" Then
                    Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text
                Else
                    Pruchase_Price_Carat_After_Discount = T_Purchase_Price_Carat.Text - T_Purchase_Price_Carat.Text * 0.01 * T_Purchase_Discount.Text

                End If


                ' Gems_Purchase_Price_Per_Carat_Only = "1" keeps the cost total per carat even
                ' when the item is sold by piece.
                If CB_Sell_By_Piece.Checked = False Or Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then

                    If T_Carat.Text <> "" And T_Purchase_Price_Carat.Text <> "" Then


                        T_Total_Cost_Price_CT.Text = Math.Round(Pruchase_Price_Carat_After_Discount * T_Carat.Text, 2)

                    End If
                Else
                    If T_Stones_Count.Text <> "" And T_Purchase_Price_Carat.Text <> "" Then


                        T_Total_Cost_Price_CT.Text = Math.Round(Pruchase_Price_Carat_After_Discount * T_Stones_Count.Text, 2)

                    End If

                End If
            End If

        Catch

        End Try



    End Sub
    ''' <summary>
    ''' Writes each character's Asc code as two upper-case hex digits, so "AB" becomes "4142". An
    ''' empty input returns an empty string.
    ''' </summary>
    Function StringToHex(input As String) As String
        Dim hexString As String = ""

        ' Loop through each character in the string and convert to ASCII value
        For Each c As Char In input
            hexString &= Asc(c).ToString("X2")
        Next

        Return hexString
    End Function

    Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Print_Barcode.Click

        Print_Barcode()

    End Sub
    ''' <summary>
    ''' The old Z_Barcode rows for this counter are cleared before INSERT_INTO_Z_BARCODE runs. The
    ''' chosen print route then takes over.
    ''' </summary>
    Sub Print_Barcode()

        Try
            ' The connection is opened and closed around this one delete. A failure is ignored,
            ' and the insert still runs.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        End Try

        INSERT_INTO_Z_BARCODE()


        ' Only "Bartender", "External" and "VELTENIX" lead to printing. Any other setting prints
        ' nothing.
        If Frm_Main.Barcode_Print_From = "Bartender" Then

            If CB_Print_Template2.Checked = True Then

                ' The template checkbox decides which receiver name the status monitor gets.
                PrintJobStatusMonitor.Receiver = "Stone2"

            Else

                PrintJobStatusMonitor.Receiver = "Stone"

            End If

            ' WinForms raises a form's Load event on its first Show, so the monitor's load-time
            ' work runs while the window is hidden again at once.
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()

        ElseIf Frm_Main.Barcode_Print_From = "External" Then

            Try

                ' Starts the configured external program or file. A failure is shown as a critical
                ' message rather than stopping the form.
                Process.Start(Frm_Main.Print_External_Location)

            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try

        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' The label text is Prefix joined to the reference number, passed twice, plus the
            ' carat with "(ct)" appended. Prefix "G", reference "1024" and carat "1.5" give
            ' "G1024" and "1.5(ct)".
            Call Cls_Print_PRN_File.Print_PRN(Prefix + T_Ref_Number.Text, Price, T_Carat.Text + "(ct)", T_Stones_Count.Text, "", "", Prefix + T_Ref_Number.Text, "")

        End If

    End Sub


End Class
