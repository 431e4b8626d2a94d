' Saves the edits to one gold inventory item from the maintenance form, after it checks that the
' required fields are filled and the user answers Yes. All of the work runs on the form's shared
' con, transaction and cmd fields: first the item image (stored as JPEG bytes or through the
' directory fields), then either a narrow two-column update or a full row update, optionally
' copied to every row with the same barcode, and then one audit-log row. In full mode it then
' settles supplier accounts. If the supplier changed, value moves from S_ID to S_ID_New; if not,
' gold and USD adjustments are booked for the same supplier when the adjustment box is ticked. Any
' exception is caught and the transaction is rolled back. Transaction_Failed then decides whether
' the success message, label printing, grid reload and field reset run.
Imports System.Data.SqlClient
Imports System.IO


Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Every check below tests only for empty text. Numeric content is first converted by the CInt
    ''' and CDbl calls inside the Try, where a non-numeric weight, quantity, loss or price throws.
    ''' The catch then rolls back and shows "Operation Failed." instead of a field message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' Inventory_ID keys the image update, the limited update, the full update and the supplier
        ' reassignment. An empty value therefore stops here, before any database work starts.
        If Inventory_ID = "" Then

            Call Cls_Other_Functions.LocalizedMsgBox("Item should be selected first")
            Exit Sub


        End If


        ' The confirmation is asked before the field checks, so a user who answers Yes can still
        ' be stopped by a missing field. Any answer other than Yes returns without changes.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Entry ?", 276, "Confirm Update !") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Validations

        If T_Barcode.Text = "" Then
            ' The barcode text keys the all-warehouses image and row updates, is logged as Barcode
            ' in the audit row and becomes R_ID or part of Ref in supplier and adjustment rows.
            Call Cls_Other_Functions.LocalizedMsgBox("Reference Number is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' CT_ID is a form field, not a control's text. It is written to the CT_ID column, while
        ' the visible CB_Category text goes to Category.
        If CT_ID = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Category is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If


        If T_Description.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' Weight is later read with CDbl for the audit delta and the supplier figures, so besides
        ' being present it must parse as a number.
        If T_Weight_Gold.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The exact stock type text ("18K", "Silver", "Platinum" or another text containing "K")
        ' later picks the conversion branch in every supplier calculation.
        If CB_Stock_Type.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If


        ' Both labour prices end up in the audit text and, when supplier adjustment runs, in the
        ' USD arithmetic. The fixed labour fields are not checked and must still parse when that
        ' arithmetic runs.
        If T_Labor_Cost_Price_Usd.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Labor Cost Price is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        If T_Labor_Selling_Price_USD.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Labor Selling Price is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        If T_Margin_Profit_Percentage.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Margin Profit % is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Quantity is converted with CInt for the audit delta, so fractional text is rounded and
        ' non-numeric text throws.
        If T_QTY.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Warehouse is written only to the ID row and to the audit row. The barcode-wide update
        ' leaves each row's own warehouse alone.
        If CB_Warehouse.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The line uses And, so both sides are evaluated. Item group is required only when the
        ' main form's Item_Group_Mandatory setting is "1".
        If CB_Group.Text = "" And Frm_Main.Item_Group_Mandatory = "1" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Item Group is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Validation End

        Try

            ' A transaction is begun only when this handler opens the connection; if con is
            ' already open, the existing transaction field is used as it is. Each later command
            ' sets cmd.Transaction, because SqlClient will not run a command without it on a
            ' connection with a pending local transaction.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If

            ' Reset before the database work. The Catch sets it to "1", and the code after the Try
            ' reads it to decide whether the success steps run.
            Transaction_Failed = "0"
            ' These three hold "1" or "0" text built from check boxes below and are bound as
            ' parameters of both update statements.
            Dim Show_Catalog As String
            Dim Fixed_Cost_Price As String
            Dim sec_cur As String

            ' Saving Images to Database 
            If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
                ' The image goes into Image_DB only when the main form stores images in the
                ' database and the gallery box has a picture. For a Piece with "update all
                ' warehouses" ticked, the bytes go to every Inventory row with this barcode;
                ' otherwise only to the Inventory_ID row.
                If CB_Update_All_Warehouses.Checked = True And CB_Item_Type.Text = "Piece" Then
                    sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where Barcode=@Barcode  "
                    ' The picture is copied into a new Bitmap, passed through the shared resize
                    ' helper at scale 1.0 and saved as JPEG into the memory stream. ms.ToArray
                    ' then supplies the bytes for the Image-typed parameter.
                    Dim ms As New MemoryStream
                    Dim bmp As New Bitmap(PB_Gallery1.BackgroundImage)

                    Dim Final_Image As Image
                    ' Compress_Images "1" selects the compressing helper with its extra argument
                    ' 500; any other value, empty included, uses plain resizing.
                    If Frm_Main.Compress_Images <> "1" Then
                        Final_Image = Cls_Other_Functions.ResizeAndPadImage(bmp, 1.0)
                    Else
                        Final_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1.0, 500)
                    End If
                    Final_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    cmd = New SqlCommand(sql, con)
                    ' The barcode is bound from the textbox, so every row in any warehouse with
                    ' exactly this barcode receives the same image bytes.
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    ms.Dispose()
                    Final_Image.Dispose()
                    bmp.Dispose()

                Else
                    ' Single-row path: only the row whose ID equals Inventory_ID gets the image,
                    ' with the ID bound as NVarChar text.
                    sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                    Dim ms As New MemoryStream
                    Dim bmp As New Bitmap(PB_Gallery1.BackgroundImage)

                    Dim Final_Image As Image
                    If Frm_Main.Compress_Images <> "1" Then
                        Final_Image = Cls_Other_Functions.ResizeAndPadImage(bmp, 1.0)
                    Else
                        Final_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1.0, 500)
                    End If
                    Final_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    ms.Dispose()
                    Final_Image.Dispose()
                    bmp.Dispose()

                End If

            Else
                ' Saving Images in a Directory 
                If File_Name <> "" Then
                    ' This Else runs both when images are kept on disk and when DB storage is set
                    ' but the gallery box is empty. A non-empty File_Name takes the main form's
                    ' directory and calls Create_Image_Monture_Inventory before the row update
                    ' writes File_Name and Monture_Directory.
                    Monture_Directory = Frm_Main.Monture_Directory
                    Create_Image_Monture_Inventory()

                Else
                    ' With no picked file, a fixed placeholder name and gallery folder are used,
                    ' so Image_File_Directory becomes that folder followed by "Empty.jpg". In the
                    ' DB-image path neither field is set here, so the update writes whatever
                    ' File_Name and Monture_Directory already hold.
                    File_Name = "Empty.jpg"
                    Monture_Directory = "C:\Backoffice\Gallery\"
                End If

            End If

            ' A blank loss is written back into the textbox as "0". The stored G_Loss and every
            ' later CDbl(T_Loss_Percentage.Text) then see a number, and the discount box gets the
            ' same treatment below.
            If T_Loss_Percentage.Text = "" Then
                T_Loss_Percentage.Text = "0"
            End If

            ' The catalogue, secondary-currency and fixed-cost check boxes become "1" or "0" text
            ' for their matching parameters in both update statements.
            If CB_Show_In_Catalog.Checked = True Then
                Show_Catalog = "1"
            Else
                Show_Catalog = "0"
            End If

            If CB_Prices_Secondary_Currency.Checked = True Then
                sec_cur = "1"
            Else
                sec_cur = "0"
            End If

            If CB_Fixed_Cost_Price.Checked = True Then
                Fixed_Cost_Price = "1"
            Else
                Fixed_Cost_Price = "0"
            End If

            If T_Default_Discount.Text = "" Then
                T_Default_Discount.Text = "0"
            End If


            ' With OP_Update_Limited_Fields set to "ON", only External_Ref_Number and Collection
            ' change, and only on the ID row. No other column, other warehouse row or supplier
            ' balance is touched, though the image step above has already run.
            If Frm_Main.OP_Update_Limited_Fields = "ON" Then
                sql = "update Inventory set 
                        External_Ref_Number=@External_Ref_Number, Collection=@Collection where ID =@ID "
                cmd = New SqlCommand(sql, con)
                ' AddWithValue takes each parameter type from the .NET value. Text boxes give
                ' strings, so the server converts them to the column types and a bad number fails
                ' at execution.
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID & "")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' The limited-mode audit row stores literal "0" for the quantity and weight
                ' change, and the current textbox values for Weight_Gold and Stock_Qty. Cost and
                ' selling text read like "5/g - 20 Fixed".
                sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,'0',@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,'0',@Entry_Date,'Inventory Update Limited',@Weight_Gold,@Stock_Qty )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                ' Employee gets the login text as typed, whereas Modified_By in the full update is
                ' the same text in upper case.
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                ' CStr(Now) formats the date by the current culture, so the stored Entry_Date text
                ' follows the machine's regional settings.
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' In limited mode the grid reload and Clear_Fields run here, before the commit,
                ' and then run again in the success block after the Try.
                If Frm_Main.Load_Grid_After_Inventory_Maintenance = "1" Then
                    B_Search_Click(Nothing, Nothing)
                End If

                Clear_Fields()

            Else
                ' Updating the Item in the Inventory 
                sql = "update Inventory set Model=@Model, Item_Group=@Item_Group, Brand=@Brand,Location=@Location, 
                Origin =@Origin,
                Default_Discount =@Default_Discount,Secondary_Currency_Flag=@Secondary_Currency_Flag, Remarks=@Remarks, Collection=@Collection,Show_Catalog=@Show_Catalog,Fixed_Cost_Price=@Fixed_Cost_Price,
                External_URL=@External_URL, 
                External_Ref_Number=@External_Ref_Number, 
                Warehouse=@Warehouse,CT_ID=@CT_ID, Category=@Category, Description=@Description,G_Weight_Gold=@G_Weight_Gold ,G_Loss=@G_Loss,G_Stock_Type=@G_Stock_Type,G_Color=@G_Color,G_Size=@G_Size,G_Item_Type=@G_Item_Type, G_Labor_Cost_Price=@G_Labor_Cost_Price,G_Labor_Selling_Price=@G_Labor_Selling_Price,G_Margin_Profit=@G_Margin_Profit, Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory, last_modified =@last_modified,Modified_By=@Modified_By,QTY=@QTY ,G_Set_Pieces=@G_Set_Pieces, G_Labor_Cost_Fixed=@G_Labor_Cost_Fixed, G_Labor_Selling_Fixed=@G_Labor_Selling_Fixed, Other1=@Other1, Other2=@Other2, Other3=@Other3, Other4=@Other4  where ID =@ID "
                ' Full update of the ID row. Besides the descriptive and pricing fields it writes
                ' Warehouse and QTY, which the barcode-wide update below leaves out. last_modified
                ' takes the form's Entry_Date field rather than Now.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Model", T_Model.Text)
                cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", sec_cur)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@Show_Catalog", Show_Catalog)
                cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_Price)
                cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@CT_ID", CT_ID & "")
                cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Gold.Text)
                cmd.Parameters.AddWithValue("@G_Loss", T_Loss_Percentage.Text)
                cmd.Parameters.AddWithValue("@G_Stock_Type", CB_Stock_Type.Text)
                cmd.Parameters.AddWithValue("@G_Color", CB_COLOR.Text)
                cmd.Parameters.AddWithValue("@G_Size", CB_SIZE.Text)
                cmd.Parameters.AddWithValue("@G_Item_Type", CB_Item_Type.Text)
                cmd.Parameters.AddWithValue("@G_Labor_Cost_Price", T_Labor_Cost_Price_Usd.Text)
                cmd.Parameters.AddWithValue("@G_Labor_Selling_Price", T_Labor_Selling_Price_USD.Text)
                cmd.Parameters.AddWithValue("@G_Margin_Profit", T_Margin_Profit_Percentage.Text)
                ' Image_File_Directory is directory and file name joined as they are, with no
                ' separator added, so Monture_Directory must already end with one; the placeholder
                ' folder does.
                cmd.Parameters.AddWithValue("@Image_File_Name", File_Name & "")
                cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                cmd.Parameters.AddWithValue("@last_modified", Entry_Date & "")
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
                cmd.Parameters.AddWithValue("@G_Set_Pieces", CB_Set_Pieces.Text)
                cmd.Parameters.AddWithValue("@G_Labor_Cost_Fixed", T_Labor_Cost_Price_Fixed.Text)
                cmd.Parameters.AddWithValue("@G_Labor_Selling_Fixed", T_Labor_Selling_Price_Fixed.Text)
                cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
                cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                ' Appending "" turns a Nothing string into an empty one, so AddWithValue always
                ' gets a string value for the key.
                cmd.Parameters.AddWithValue("@ID", Inventory_ID & "")
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' For a Piece with "update all warehouses" ticked, the same descriptive and
                ' pricing fields are copied to every Inventory row with this barcode, including
                ' the ID row just updated. Warehouse and QTY are left out, so each row keeps its
                ' own location and stock.
                If CB_Update_All_Warehouses.Checked = True And CB_Item_Type.Text = "Piece" Then
                    sql = "update Inventory set Model=@Model, Item_Group=@Item_Group, Brand=@Brand,
                    Location=@Location, 
                Origin =@Origin,
                Default_Discount =@Default_Discount,
                Secondary_Currency_Flag=@Secondary_Currency_Flag,
                Remarks=@Remarks, Collection=@Collection,
                Show_Catalog=@Show_Catalog,Fixed_Cost_Price=@Fixed_Cost_Price,
                External_URL=@External_URL, 
                External_Ref_Number=@External_Ref_Number, 
                CT_ID=@CT_ID,
                Category=@Category, Description=@Description,
                G_Weight_Gold=@G_Weight_Gold ,G_Loss=@G_Loss,G_Stock_Type=@G_Stock_Type,
                  G_Color=@G_Color,G_Size=@G_Size,
                  G_Item_Type=@G_Item_Type, G_Labor_Cost_Price=@G_Labor_Cost_Price,
                  G_Labor_Selling_Price=@G_Labor_Selling_Price,
                  G_Margin_Profit=@G_Margin_Profit,
                  Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory,
                  last_modified =@last_modified,Modified_By=@Modified_By
                  ,G_Set_Pieces=@G_Set_Pieces, G_Labor_Cost_Fixed=@G_Labor_Cost_Fixed,
                  G_Labor_Selling_Fixed=@G_Labor_Selling_Fixed, Other1=@Other1, Other2=@Other2, 
                  Other3=@Other3, Other4=@Other4  where Barcode =@Barcode "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Model", T_Model.Text)
                    cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                    cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                    cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                    cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                    cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                    cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", sec_cur)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                    cmd.Parameters.AddWithValue("@Show_Catalog", Show_Catalog)
                    cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_Price)
                    cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                    cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@CT_ID", CT_ID & "")
                    cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Gold.Text)
                    cmd.Parameters.AddWithValue("@G_Loss", T_Loss_Percentage.Text)
                    cmd.Parameters.AddWithValue("@G_Stock_Type", CB_Stock_Type.Text)
                    cmd.Parameters.AddWithValue("@G_Color", CB_COLOR.Text)
                    cmd.Parameters.AddWithValue("@G_Size", CB_SIZE.Text)
                    cmd.Parameters.AddWithValue("@G_Item_Type", CB_Item_Type.Text)
                    cmd.Parameters.AddWithValue("@G_Labor_Cost_Price", T_Labor_Cost_Price_Usd.Text)
                    cmd.Parameters.AddWithValue("@G_Labor_Selling_Price", T_Labor_Selling_Price_USD.Text)
                    cmd.Parameters.AddWithValue("@G_Margin_Profit", T_Margin_Profit_Percentage.Text)
                    cmd.Parameters.AddWithValue("@Image_File_Name", File_Name & "")
                    cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                    cmd.Parameters.AddWithValue("@last_modified", Entry_Date & "")
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@G_Set_Pieces", CB_Set_Pieces.Text)
                    cmd.Parameters.AddWithValue("@G_Labor_Cost_Fixed", T_Labor_Cost_Price_Fixed.Text)
                    cmd.Parameters.AddWithValue("@G_Labor_Selling_Fixed", T_Labor_Selling_Price_Fixed.Text)
                    cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                    cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                    cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
                    cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                ' End Updating Inventory 


                ' Inserting in Audit Log 
                Dim Diff As String
                Dim Diff2 As String

                ' Audit deltas are stored as text: Diff is the new quantity minus Qty_Old and
                ' Diff2 is the new weight minus Gold_Old. Example: quantity 5 over 3 gives "2",
                ' and weight 12.5 over 10 gives "2.5". CInt rounds fractional quantity text.
                Diff = CInt(T_QTY.Text) - CInt(Qty_Old)
                Diff2 = CDbl(T_Weight_Gold.Text) - CDbl(Gold_Old)
                ' Only the Source text differs between the two inserts. In both, Qty and
                ' G_Weight_Gold get the deltas and Stock_Qty and Weight_Gold get the new absolute
                ' values. One row is logged even when several warehouse rows were updated.
                If CB_Update_All_Warehouses.Checked = True And CB_Item_Type.Text = "Piece" Then

                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@G_Weight_Gold,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,'Inventory Update All Warehouses',@Weight_Gold,@Stock_Qty )"
                Else
                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,External_URL,External_Ref_Number,Warehouse,Employee,Remarks, Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@G_Weight_Gold,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,@Description,@Qty,@Entry_Date,'Inventory Update',@Weight_Gold,@Stock_Qty )"
                End If

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
                cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
                cmd.Parameters.AddWithValue("@G_Weight_Gold", Diff2)
                cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Qty", Diff)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
                cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' End Inserting in Audit Log 

                ' Checking if the Item Supplier has changed 
                If S_ID_New <> "" And S_ID <> S_ID_New Then
                    ' Supplier reassignment runs when S_ID_New is set and differs from S_ID. The
                    ' item's value is taken off the old supplier and added to the new one. The
                    ' balances are worked out here even when CB_Supplier_Adjustment is unticked,
                    ' but they are only written when it is ticked.
                    Dim Balance_After_Gold_E As String = "0"
                    Dim Gold_Retur As String = "0"
                    ' Gold_Retur is the old labour value: Gold_Old times Labor_Cost_Price_Usd_Old
                    ' plus Labor_Cost_Price_Fixed. Example: 10 g at 5 per gram plus 20 fixed gives
                    ' 70. No quantity factor is applied to it.
                    Gold_Retur = CDbl(Gold_Old) * CDbl(Labor_Cost_Price_Usd_Old) + CDbl(Labor_Cost_Price_Fixed)
                    ' Converts the old weight into fund grams using the current stock type. Named
                    ' karats scale by their Stock_Type setting over 995, and Silver and Platinum
                    ' keep raw grams. Any other text containing "K" uses karat/24 after removing
                    ' "K", so "10K" with 12 g gives 5. No match leaves "0", and a non-numeric
                    ' karat makes CInt throw.
                    If CB_Stock_Type.Text = "18K" Then
                        Balance_After_Gold_E = CDbl(Gold_Old) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "14K" Then
                        Balance_After_Gold_E = CDbl(Gold_Old) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "9K" Then
                        Balance_After_Gold_E = CDbl(Gold_Old) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "21K" Then
                        Balance_After_Gold_E = CDbl(Gold_Old) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "22K" Then
                        Balance_After_Gold_E = CDbl(Gold_Old) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "24K" Then
                        Balance_After_Gold_E = CDbl(Gold_Old) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995
                    ElseIf CB_Stock_Type.Text = "Silver" Then
                        Balance_After_Gold_E = Gold_Old
                    ElseIf CB_Stock_Type.Text = "Platinum" Then
                        Balance_After_Gold_E = Gold_Old
                    ElseIf CB_Stock_Type.Text.Contains("K") Then
                        Dim X_Karat As String
                        X_Karat = CB_Stock_Type.Text.Replace("K", "")
                        Balance_After_Gold_E = CDbl(Gold_Old) * CInt(X_Karat) / 24
                    End If

                    ' When Main_Gold_Fund_Type is set, the figure is rescaled by 995 over that
                    ' setting. This applies to every stock type, Silver and Platinum included.
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Balance_After_Gold_E = CDbl(Balance_After_Gold_E) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)

                    End If

                    ' Adds Loss_old as a percentage: 5 with loss 2 becomes 5 + 5 × 0.01 × 2 = 5.1.
                    Balance_After_Gold_E = CDbl(Balance_After_Gold_E) + CDbl(Balance_After_Gold_E) * 0.01 * CDbl(Loss_old)

                    ' Here only the Piece type is multiplied by Qty_Old, so quantity 3 turns 5.1
                    ' into 15.3. The new-supplier figure below multiplies for every type except
                    ' Bulk.
                    If CB_Item_Type.Text = "Piece" Then
                        Balance_After_Gold_E = CDbl(Balance_After_Gold_E) * CDbl(Qty_Old)
                    End If
                    Dim Balance_After As String
                    Dim Balance_After_Gold As String

                    ' Silver and Platinum are settled in USD: the grams are priced at
                    ' Silver_925_Buying or Platinum_Buying and subtracted together with
                    ' Gold_Retur, and the gold balance stays as it was. Other types take
                    ' Gold_Retur off USD and the grams off Supplier_Gold.
                    If CB_Stock_Type.Text = "Silver" Then

                        Balance_After = CDbl(Supplier_USD) - CDbl(Gold_Retur) - CDbl(Balance_After_Gold_E) * CDbl(Frm_Main.Silver_925_Buying)
                        Balance_After_Gold = Supplier_Gold
                    ElseIf CB_Stock_Type.Text = "Platinum" Then

                        Balance_After = CDbl(Supplier_USD) - CDbl(Gold_Retur) - CDbl(Balance_After_Gold_E) * CDbl(Frm_Main.Platinum_Buying)
                        Balance_After_Gold = Supplier_Gold
                    Else

                        Balance_After = CDbl(Supplier_USD) - CDbl(Gold_Retur)
                        Balance_After_Gold = (CDbl(Supplier_Gold) - CDbl(Balance_After_Gold_E))
                    End If

                    ' Old supplier S_ID is written first. Its "Gold Inv Ret" statement row debits
                    ' Gold_Retur in dollars and the grams figure in grams, with priority "3" and
                    ' the barcode as R_ID. For Silver and Platinum the gram debit is recorded even
                    ' though the gram balance before and after are equal.
                    If CB_Supplier_Adjustment.Checked = True Then

                        ' Removing the Value from the First Supplier 
                        sql = "update Suppliers set Account_Balance=@Account_Balance,
                                Account_Balance_Gold=@Account_Balance_Gold
                                    where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_Balance", Balance_After & "")
                        cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_After_Gold & "")
                        cmd.Parameters.AddWithValue("@ID", S_ID & "")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()


                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Gold Inv Ret',@S_ID,@R_ID,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit_Dollar", Gold_Retur & "")
                        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_USD & "")
                        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After & "")
                        cmd.Parameters.AddWithValue("@Debit_Grams", Balance_After_Gold_E & "")
                        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Gold & "")
                        cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold & "")
                        cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                        cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Adding the Value to the Second Supplier 

                        ' The new supplier's figure uses the new weight (here) and the new loss
                        ' (at 480). The quantity factor is applied after the loss.
                        If CB_Stock_Type.Text = "18K" Then
                            ' Balance_After_Gold_E is reused here. Its old-supplier value has
                            ' already been sent in the statement above, so replacing it affects
                            ' only the new supplier's figures.
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995
                        ElseIf CB_Stock_Type.Text = "14K" Then
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995
                        ElseIf CB_Stock_Type.Text = "9K" Then
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995
                        ElseIf CB_Stock_Type.Text = "21K" Then
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995
                        ElseIf CB_Stock_Type.Text = "22K" Then
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995
                        ElseIf CB_Stock_Type.Text = "24K" Then
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995
                        ElseIf CB_Stock_Type.Text = "Silver" OrElse CB_Stock_Type.Text = "Platinum" Then
                            ' Silver and Platinum share one branch here and take the weight text
                            ' unconverted.
                            Balance_After_Gold_E = T_Weight_Gold.Text
                        ElseIf CB_Stock_Type.Text.Contains("K") Then
                            Dim X_Karat As String
                            X_Karat = CB_Stock_Type.Text.Replace("K", "")
                            Balance_After_Gold_E = CDbl(T_Weight_Gold.Text) * CInt(X_Karat) / 24
                        End If

                        If Frm_Main.Main_Gold_Fund_Type <> "" Then
                            Balance_After_Gold_E = CDbl(Balance_After_Gold_E) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
                        End If

                        Balance_After_Gold_E = CDbl(Balance_After_Gold_E) + CDbl(Balance_After_Gold_E) * 0.01 * CDbl(T_Loss_Percentage.Text)

                        ' Continuing the earlier numbers with the new values: 12 g of "10K", loss
                        ' 2 and quantity 3 give 5, then 5.1, then 15.3.
                        If CB_Item_Type.Text <> "Bulk" Then
                            Balance_After_Gold_E = CDbl(Balance_After_Gold_E) * CDbl(T_QTY.Text)
                        End If

                        ' New supplier S_ID_New starts from Balance_Before_New and
                        ' Balance_Before_Gold_New. Gold_Retur, the old labour value, is added to
                        ' USD, plus the priced grams for Silver or Platinum; for other types the
                        ' grams are added to the gold balance instead.
                        If CB_Stock_Type.Text = "Silver" Then
                            Balance_After = CDbl(Balance_Before_New) + CDbl(Gold_Retur) + CDbl(Balance_After_Gold_E) * CDbl(Frm_Main.Silver_925_Buying)
                            Balance_After_Gold = Balance_Before_Gold_New
                        ElseIf CB_Stock_Type.Text = "Platinum" Then
                            Balance_After = CDbl(Balance_Before_New) + CDbl(Gold_Retur) + CDbl(Balance_After_Gold_E) * CDbl(Frm_Main.Platinum_Buying)
                            Balance_After_Gold = Balance_Before_Gold_New
                        Else
                            Balance_After = CDbl(Balance_Before_New) + CDbl(Gold_Retur)
                            Balance_After_Gold = (CDbl(Balance_Before_Gold_New) + CDbl(Balance_After_Gold_E))
                        End If


                        ' Writes the new supplier's balances, then a "Gold Inv Update" statement
                        ' row that credits the same Gold_Retur in dollars and the new grams
                        ' figure.
                        sql = "update Suppliers set Account_Balance=@Account_Balance,
                            Account_Balance_Gold=@Account_Balance_Gold 
                            where ID=@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_Balance", Balance_After & "")
                        cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_After_Gold & "")
                        cmd.Parameters.AddWithValue("@ID", S_ID_New & "")
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'Gold Inv Update',@S_ID,@R_ID,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Credit_Dollar", Gold_Retur & "")
                        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_New & "")
                        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After & "")
                        cmd.Parameters.AddWithValue("@Credit_Grams", Balance_After_Gold_E & "")
                        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold_New & "")
                        cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold & "")
                        cmd.Parameters.AddWithValue("@S_ID", S_ID_New & "")
                        cmd.Parameters.AddWithValue("@R_ID", T_Barcode.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                    ' The item's S_ID moves to S_ID_New whether or not adjustment is ticked, and
                    ' only on the ID row; other rows with this barcode keep their supplier.
                    sql = "update Inventory set S_ID =@S_ID 
                           where ID =@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID_New & "")
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID & "")
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                Else

                    ' With the supplier unchanged, adjustments are booked only when
                    ' CB_Supplier_Adjustment is ticked. There are two stages, gold then USD, and
                    ' each inserts its own Adjustments row. Balance_After_USD_Temp_1 carries the
                    ' running USD balance from the gold stage, which changes it only for Silver
                    ' and Platinum, into the USD stage.
                    If CB_Supplier_Adjustment.Checked = True Then
                        A_Date = Now
                        Dim Gold_Adj_Old As String
                        Dim Gold_Adj_New As String
                        Dim Balance_After_Gold_Temp_1 As String
                        Dim Balance_After_USD_Temp_1 As String = Balance_Before_USD

                        ' Gold_Adj_Old and Gold_Adj_New become the Debit and Credit of the
                        ' Adjustments row. One of them takes the delta's size and the other stays
                        ' "0".
                        Gold_Adj_Old = "0"
                        Gold_Adj_New = "0"
                        ' The gold stage runs only when weight × qty × (1 + loss) differs between
                        ' the new and stored values. The test compares exact Double values and
                        ' includes quantity for every item type.
                        If Not (CDbl(T_Weight_Gold.Text) * CDbl(T_QTY.Text) * (1 + CDbl(T_Loss_Percentage.Text)) = CDbl(Gold_Old) * CDbl(Qty_Old) * (1 + CDbl(Loss_old))) Then

                            ' Calculate Adjustment after Conversion
                            If CB_Item_Type.Text <> "Bulk" Then
                                ' The delta is weight-with-loss times quantity, new minus old.
                                ' Example: 12 g with loss 2 and quantity 3 gives 12.24 × 3 =
                                ' 36.72; the old 10 g, loss 2, quantity 3 gives 30.6; the delta is
                                ' 6.12. Bulk items leave out quantity.
                                Balance_After_Gold_Temp_1 = (CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold.Text) * 0.01 * CDbl(T_Loss_Percentage.Text)) * CDbl(T_QTY.Text) - (CDbl(Gold_Old) + CDbl(Gold_Old) * 0.01 * CDbl(Loss_old)) * CDbl(Qty_Old)

                            Else
                                Balance_After_Gold_Temp_1 = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold.Text) * 0.01 * CDbl(T_Loss_Percentage.Text) - (CDbl(Gold_Old) + CDbl(Gold_Old) * 0.01 * CDbl(Loss_old))
                            End If

                            ' The delta is converted much like the supplier-change figures, except
                            ' that Silver and Platinum are multiplied by their buying settings.
                            ' For those two it becomes a USD amount, which is why their branches
                            ' below move account_balance.
                            If CB_Stock_Type.Text = "18K" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "14K" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "9K" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "21K" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "22K" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "24K" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995
                            ElseIf CB_Stock_Type.Text = "Silver" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Silver_925_Buying)
                            ElseIf CB_Stock_Type.Text = "Platinum" Then
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CDbl(Frm_Main.Platinum_Buying)
                            ElseIf CB_Stock_Type.Text.Contains("K") Then
                                Dim X_Karat As String
                                X_Karat = CB_Stock_Type.Text.Replace("K", "")
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * CInt(X_Karat) / 24
                            End If

                            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                                ' The Main_Gold_Fund_Type rescale comes after the stock-type
                                ' branch and so applies to every type, including the USD amounts
                                ' for Silver and Platinum.
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
                            End If

                            ' Get Adjustment ID
                            sql = " select max(A_ID) FROM Adjustments "
                            ' The next adjustment id is max(A_ID) + 1, read from DG_Temp's first
                            ' cell after binding the result. On an empty table max returns NULL,
                            ' whose text is "", which gives "1"; a maximum of 41 gives 42.
                            cmd = New SqlCommand(sql, con)

                            adp = New SqlDataAdapter(cmd)
                            Dim dt As New DataTable()
                            ' The adapter uses this same command object, so setting its
                            ' Transaction here enlists both the ExecuteNonQuery call and the Fill
                            ' that follows.
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            DG_Temp.DataSource = dt
                            A_ID = DG_Temp(0, 0).Value.ToString

                            If A_ID = "" Then
                                A_ID = "1"
                            Else
                                A_ID = CInt(A_ID) + 1
                            End If

                            ' A positive delta credits the supplier. Silver and Platinum raise the
                            ' USD balance by the priced delta, and Balance_After_USD_Temp_1 keeps
                            ' that result for the USD stage. Other types raise only the gold
                            ' balance.
                            If CDbl(Balance_After_Gold_Temp_1) > 0 Then
                                Gold_Adj_New = Balance_After_Gold_Temp_1
                                If CB_Stock_Type.Text = "Silver" OrElse CB_Stock_Type.Text = "Platinum" Then
                                    Balance_After_USD = CDbl(Balance_Before_USD) + CDbl(Balance_After_Gold_Temp_1)
                                    Balance_After_USD_Temp_1 = Balance_After_USD
                                    sql = "Update Suppliers set account_balance_Gold= @Account_Balance_Gold,account_balance= @Account_Balance where id= @ID"
                                    cmd = New SqlCommand(sql, con)
                                    ' The gold column is rewritten with Balance_Before_Gold, so it
                                    ' stays unchanged while account_balance takes the new USD
                                    ' figure.
                                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@Account_Balance", Balance_After_USD & "")
                                    cmd.Parameters.AddWithValue("@ID", S_ID & "")
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()

                                    ' Adjustment statement rows use reference "INV MAIN PO" with
                                    ' priority "5", and the gram columns repeat
                                    ' Balance_Before_Gold on both sides.
                                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                    cmd.Parameters.AddWithValue("@Credit_Dollar", Balance_After_Gold_Temp_1 & "")
                                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD & "")
                                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                                    ' R_ID joins the adjustment id, PO_ID and barcode, for example
                                    ' "AdID:42-PO:7-" followed by the barcode. The same text is
                                    ' stored as Ref in the Adjustments row.
                                    cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()
                                Else
                                    ' This update sets only the gold column, so account_balance is
                                    ' not written, and the statement shows Balance_Before_USD as
                                    ' both the dollar before and after.
                                    Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(Balance_After_Gold_Temp_1)
                                    sql = "Update Suppliers set account_balance_Gold= @Account_Balance_Gold where id= @ID"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_After_Gold & "")
                                    cmd.Parameters.AddWithValue("@ID", S_ID & "")
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()

                                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0','0',@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_Before_USD & "")
                                    cmd.Parameters.AddWithValue("@Credit_Grams", Balance_After_Gold_Temp_1 & "")
                                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold & "")
                                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                                    cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()
                                End If
                            Else

                                ' A zero or negative delta lands here. The sign is flipped so
                                ' Gold_Adj_Old, the debit, holds the size: -6.12 becomes 6.12 and
                                ' is subtracted from USD for Silver and Platinum, or from gold
                                ' otherwise. For Bulk, a change in quantity alone passes the test
                                ' but gives a zero delta, which books a debit of 0.
                                Balance_After_Gold_Temp_1 = Balance_After_Gold_Temp_1 * -1
                                Gold_Adj_Old = Balance_After_Gold_Temp_1
                                If CB_Stock_Type.Text = "Silver" OrElse CB_Stock_Type.Text = "Platinum" Then
                                    Balance_After_USD = CDbl(Balance_Before_USD) - CDbl(Balance_After_Gold_Temp_1)
                                    Balance_After_USD_Temp_1 = Balance_After_USD
                                    sql = "Update Suppliers set account_balance_Gold= @Account_Balance_Gold,account_balance= @Account_Balance where id= @ID"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@Account_Balance", Balance_After_USD & "")
                                    cmd.Parameters.AddWithValue("@ID", S_ID & "")
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()


                                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                    cmd.Parameters.AddWithValue("@Debit_Dollar", Balance_After_Gold_Temp_1 & "")
                                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD & "")
                                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                                    cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()
                                Else

                                    ' For other types the gold balance falls, and account_balance
                                    ' is rewritten with Balance_Before_USD, so USD stays as it was
                                    ' and Balance_After_USD_Temp_1 still equals it.
                                    Balance_After_Gold = CDbl(Balance_Before_Gold) - CDbl(Balance_After_Gold_Temp_1)
                                    Balance_After_USD = Balance_Before_USD
                                    sql = "Update Suppliers set account_balance_Gold= @Account_Balance_Gold,account_balance= @Account_Balance where id= @ID"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_After_Gold & "")
                                    cmd.Parameters.AddWithValue("@Account_Balance", Balance_After_USD & "")
                                    cmd.Parameters.AddWithValue("@ID", S_ID & "")
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()

                                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0','0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before_USD & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_Before_USD & "")
                                    cmd.Parameters.AddWithValue("@Debit_Grams", Balance_After_Gold_Temp_1 & "")
                                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold & "")
                                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold & "")
                                    cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                                    cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                                    cmd.Transaction = transaction
                                    cmd.ExecuteNonQuery()
                                End If


                            End If

                            ' Gold-stage Adjustments row of type "Supplier - Gold". A_ID is stored
                            ' again as Ref_Id, and Debit or Credit holds the delta's size while
                            ' the other stays "0".
                            sql = " Insert Into Adjustments (  A_ID, Entry_Date, Adjustment_Type, Debit, Credit, Reason, Ref_Id,Ref, Last_Modified,Modified_By) values (@A_ID,@Entry_Date,N'Supplier - Gold',@Debit,@Credit,'Inventory Gold Maintenance',@A_ID,@Ref,@Last_Modified,@Modified_By)"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@A_ID", A_ID & "")
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Debit", Gold_Adj_Old)
                            cmd.Parameters.AddWithValue("@Credit", Gold_Adj_New)
                            cmd.Parameters.AddWithValue("@Ref", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                            cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        End If

                        ' end Gold

                        ' USD
                        Gold_Adj_Old = "0"
                        ' Reset so the USD stage's Adjustments row does not carry over the gold
                        ' stage's debit or credit.
                        Gold_Adj_New = "0"
                        ' The USD test compares per-gram labour × qty × weight + fixed labour × qty,
                        ' before and after.
                        If Not (CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(T_QTY.Text) * CDbl(T_Weight_Gold.Text) + CDbl(T_Labor_Cost_Price_Fixed.Text) * CDbl(T_QTY.Text) = CDbl(Labor_Cost_Price_Usd_Old) * CDbl(Gold_Old) * CDbl(Qty_Old) + CDbl(Labor_Cost_Price_Fixed) * CDbl(Qty_Old)) Then

                            ' Calculate Adjustment after Conversion
                            If CB_Item_Type.Text <> "Bulk" Then
                                ' Non-Bulk USD delta: per-gram labour × qty × weight plus fixed
                                ' labour × qty, new minus old. Example: 5 per gram, quantity 3, 12
                                ' g and fixed 20 give 180 + 60 = 240; the old 10 g, otherwise
                                ' equal, gives 210; the delta is 30. Bulk leaves out quantity in
                                ' both terms.
                                Balance_After_Gold_Temp_1 = CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(T_QTY.Text) * CDbl(T_Weight_Gold.Text) - CDbl(Labor_Cost_Price_Usd_Old) * CDbl(Gold_Old) * CDbl(Qty_Old)
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) + CDbl(T_Labor_Cost_Price_Fixed.Text) * CDbl(T_QTY.Text) - CDbl(Labor_Cost_Price_Fixed) * CDbl(Qty_Old)

                            Else
                                Balance_After_Gold_Temp_1 = CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(T_Weight_Gold.Text) - CDbl(Labor_Cost_Price_Usd_Old) * CDbl(Gold_Old)
                                Balance_After_Gold_Temp_1 = CDbl(Balance_After_Gold_Temp_1) + CDbl(T_Labor_Cost_Price_Fixed.Text) - CDbl(Labor_Cost_Price_Fixed)
                            End If

                            ' Get Adjustment ID
                            sql = " select max(A_ID) FROM Adjustments "
                            ' The new id is read inside the same transaction, so it sees any
                            ' gold-stage Adjustments row: if the gold stage inserted 42, this
                            ' stage gets 43.
                            cmd = New SqlCommand(sql, con)

                            adp = New SqlDataAdapter(cmd)
                            Dim dt As New DataTable()
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            DG_Temp.DataSource = dt
                            A_ID = DG_Temp(0, 0).Value.ToString

                            If A_ID = "" Then
                                A_ID = "1"
                            Else
                                A_ID = CInt(A_ID) + 1
                            End If

                            ' Both outcomes add the signed delta to Balance_After_USD_Temp_1, the
                            ' balance left by the gold stage. The gram columns of the statement
                            ' repeat Balance_Before_Gold.
                            If CDbl(Balance_After_Gold_Temp_1) > 0 Then
                                Gold_Adj_New = Balance_After_Gold_Temp_1
                                Balance_After_USD = CDbl(Balance_After_USD_Temp_1) + CDbl(Balance_After_Gold_Temp_1)
                                sql = "Update Suppliers set account_balance= @Account_Balance where id= @ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Account_Balance", Balance_After_USD & "")
                                cmd.Parameters.AddWithValue("@ID", S_ID & "")
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Credit_Dollar", Balance_After_Gold_Temp_1 & "")
                                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_After_USD_Temp_1 & "")
                                cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD & "")
                                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold & "")
                                cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold & "")
                                cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                                cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                            Else

                                ' For a zero or negative delta the sign is kept, so adding it
                                ' lowers the balance. Gold_Adj_Old and Debit_Dollar then carry the
                                ' negative number itself, -30 rather than 30.
                                Balance_After_USD = CDbl(Balance_After_USD_Temp_1) + CDbl(Balance_After_Gold_Temp_1)
                                Gold_Adj_Old = Balance_After_Gold_Temp_1

                                sql = "Update Suppliers set account_balance= @Account_Balance where id= @ID"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Account_Balance", Balance_After_USD & "")
                                cmd.Parameters.AddWithValue("@ID", S_ID & "")
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()


                                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,'0','0',@Balance_Before_Grams,@Balance_After_Grams,'INV MAIN PO',@S_ID,@R_ID,'5')"
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Debit_Dollar", Balance_After_Gold_Temp_1 & "")
                                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_After_USD_Temp_1 & "")
                                cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After_USD & "")
                                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold & "")
                                cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Gold & "")
                                cmd.Parameters.AddWithValue("@S_ID", S_ID & "")
                                cmd.Parameters.AddWithValue("@R_ID", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()
                            End If

                            ' USD-stage Adjustments row of type "Supplier - USD". Its Debit or
                            ' Credit holds the delta exactly as computed in this stage.
                            sql = " Insert Into Adjustments (  A_ID, Entry_Date, Adjustment_Type, Debit, Credit, Reason,Ref_Id, Ref, Last_Modified,Modified_By) values (@A_ID,@Entry_Date,N'Supplier - USD',@Debit,@Credit,'Inventory Gold Maintenance',@A_ID,@Ref,@Last_Modified,@Modified_By)"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@A_ID", A_ID & "")
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                            cmd.Parameters.AddWithValue("@Debit", Gold_Adj_Old & "")
                            cmd.Parameters.AddWithValue("@Credit", Gold_Adj_New & "")
                            cmd.Parameters.AddWithValue("@Ref", "AdID:" & A_ID & "-PO:" & PO_ID & "-" & T_Barcode.Text)
                            cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                        ' End of Calculation with USD 
                        ' End of Adjustments
                    End If

                End If
            End If

            ' The commit is reached only when every command above succeeded. The Finally then
            ' closes the connection.
            transaction.Commit()
        Catch ex As Exception
            ' SqlTransaction.Connection becomes Nothing once a transaction has been committed or
            ' rolled back, so this guard skips a transaction that is already finished.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            ' A value of "1" skips the success message, the label prompt, the grid reload and
            ' Clear_Fields after the Try.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally
            If con.State = ConnectionState.Open Then con.Close()


        End Try
        ' The success steps run after the connection is closed: a confirmation message, an
        ' optional barcode label, an optional grid reload and then Clear_Fields.
        If Transaction_Failed = "0" Then

            Call Cls_Other_Functions.LocalizedMsgBox("Inventory Item updated Successfully", MsgBoxStyle.Information)

            ' The label question uses the same numeric style and title as the update confirmation,
            ' and only Yes calls B_Print_Barcode_Click.
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to print a barcode Label ?", 276, "Confirm Update !") = MsgBoxResult.Yes Then

                B_Print_Barcode_Click(Nothing, Nothing)
            End If

            ' The grid is reloaded only when the main form's Load_Grid_After_Inventory_Maintenance
            ' setting is "1".
            If Frm_Main.Load_Grid_After_Inventory_Maintenance = "1" Then
                B_Search_Click(Nothing, Nothing)
            End If

            Clear_Fields()

        End If

    End Sub
End Class
