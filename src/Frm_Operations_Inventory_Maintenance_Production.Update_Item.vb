' Runs the whole save of the inventory maintenance form from a single click handler. It checks the
' inputs, asks for confirmation, replaces blank numeric boxes with "0", derives the metal
' equivalents, and then takes one of two update paths: unmigrated production items, or everything
' else. Each path has a limited mode and a full mode, and each can copy the edit to every row with
' the same barcode. The handler relies on form-level state that other handlers fill in when an
' item is loaded, such as Inv_Id, Qty_old, Initial_Cost, Initial_Qty, S_ID, CT_ID, File_Name and
' Monture_Directory, so an item must be loaded before the button is pressed. After the Try ends it
' offers label printing, clears the form and may reload the search grid.
Imports BCrypt.Net
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports SyriLix.Cls_Other_Functions
Imports SyriLix.Frm_Operations_Inventory_Maintenance_Production
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Microsoft.Web.WebView2.WinForms
Imports QRCoder
Imports Seagull.BarTender
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net.Http.Headers
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits Form

    ''' <summary>
    ''' Saves the edited stock item after confirmation. All database writes go through one
    ''' transaction that is committed at the end: pictures, this inventory row and its copies in
    ''' other warehouses, audit entries, the supplier balance and statement, and the store price
    ''' log. Calls to the online store happen inside that window but are not part of it.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' Inv_Id is the key for every ID-scoped update below. When it is empty the handler stops
        ' before the prompt, the zero-filling and the database.
        If Inv_Id = "" Then
            LocalizedMsgBox("Item Selection is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' T_Gold_Ounce is written to Gold_Ounce by both full-update paths. An empty value stops
        ' the save before the confirmation prompt, so no box is zero-filled yet.
        If T_Gold_Ounce.Text = "" Then
            LocalizedMsgBox("Gold Ounce is mandator!")
            Exit Sub
        End If

        ' No is the default button (vbDefaultButton2), so pressing Enter does not confirm the
        ' update.
        Dim x As New Object
        x = LocalizedMsgBox("Are you sure you want to Update the Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Update !")
        ' Any answer other than Yes skips everything below, including the optional grid reload at
        ' the very end of the handler.
        If x = vbYes Then
            ' Blank numeric fields are filled with "0" in the textboxes themselves, before any
            ' conversion. The CDbl and CInt calls further down would throw on empty text, and this
            ' way the columns receive "0". These zeros stay on screen even if the item group check
            ' below stops the save.
            If T_Default_Discount.Text = "" Then T_Default_Discount.Text = "0"
            If T_Tagged_Weight_Gold.Text = "" Then T_Tagged_Weight_Gold.Text = "0"
            If T_Tagged_Weight_Gold2.Text = "" Then T_Tagged_Weight_Gold2.Text = "0"
            If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
            If T_Weight_Gold2.Text = "" Then T_Weight_Gold2.Text = "0"
            If T_QTY.Text = "" Then T_QTY.Text = "0"
            If T_CS_Carat.Text = "" Then T_CS_Carat.Text = "0"
            If T_MD_Carat.Text = "" Then T_MD_Carat.Text = "0"
            If T_OD_Carat.Text = "" Then T_OD_Carat.Text = "0"
            If T_MD_Stone_Count.Text = "" Then T_MD_Stone_Count.Text = "0"
            If T_MD_Price_Carat.Text = "" Then T_MD_Price_Carat.Text = "0"
            If T_OD_Price_Carat.Text = "" Then T_OD_Price_Carat.Text = "0"
            If T_CS_Price_Carat.Text = "" Then T_CS_Price_Carat.Text = "0"
            If T_OD_Stone_Count.Text = "" Then T_OD_Stone_Count.Text = "0"
            If T_CS_Stone_Count.Text = "" Then T_CS_Stone_Count.Text = "0"
            ' The margin boxes are stored as T_Profit_Percentage and T_Profit_Percentage_WS. This
            ' handler does not recompute the selling prices from them, so the saved prices are
            ' whatever the price boxes show after this zero-fill.
            If T_P_Margin_Profit.Text = "" Then T_P_Margin_Profit.Text = "0"
            If T_P_Margin_Profit_WS.Text = "" Then T_P_Margin_Profit_WS.Text = "0"
            If T_P_Overall_Cost.Text = "" Then T_P_Overall_Cost.Text = "0"
            If T_P_Total_Cost.Text = "" Then T_P_Total_Cost.Text = "0"
            ' A blank retail price becomes "0" before the wholesale mirror below runs. With
            ' wholesale pricing off, a blank retail price therefore also saves a wholesale price
            ' of 0.
            If T_P_Selling_Price.Text = "" Then T_P_Selling_Price.Text = "0"
            If T_P_Selling_Price_WS.Text = "" Then T_P_Selling_Price_WS.Text = "0"
            ' Without wholesale pricing, the wholesale selling price always mirrors the retail
            ' one.
            If Frm_Main.WholeSale_Pricing.Trim <> "1" Then
                T_P_Selling_Price_WS.Text = T_P_Selling_Price.Text
            End If
            ' Fixed_Selling_Price goes to its column in every full update. The checkbox itself is
            ' read again near the end: only fixed-price items have their selling price sent to the
            ' online store.
            If CB_Fixed_Selling_Price.Checked = True Then
                Fixed_Selling_Price = "1"
            Else
                Fixed_Selling_Price = "0"
            End If
            ' Fixed_Cost_price is saved as "1" or "0" in the same full updates. Nothing else in
            ' this handler reads it.
            If CB_Fixed_Cost_Price.Checked = True Then
                Fixed_Cost_price = "1"
            Else
                Fixed_Cost_price = "0"
            End If
            ' The two loss boxes must hold numbers because the equivalent calculation inside the
            ' Try converts them with CDbl. Any text that is not a number throws there and rolls
            ' the save back.
            If T_Loss.Text = "" Then T_Loss.Text = "0"
            If T_Loss2.Text = "" Then T_Loss2.Text = "0"
            ' The seven T_P_Other cost boxes map to the T_Other1..T_Other7 columns, which only the
            ' non-production full update writes.
            If T_P_Other2.Text = "" Then T_P_Other2.Text = "0"
            If T_P_Other1.Text = "" Then T_P_Other1.Text = "0"
            If T_P_Other3.Text = "" Then T_P_Other3.Text = "0"
            If T_P_Other4.Text = "" Then T_P_Other4.Text = "0"
            If T_P_Other5.Text = "" Then T_P_Other5.Text = "0"
            If T_P_Other6.Text = "" Then T_P_Other6.Text = "0"
            If T_P_Other7.Text = "" Then T_P_Other7.Text = "0"
            If T_P_Settings.Text = "" Then T_P_Settings.Text = "0"
            If T_P_Polish.Text = "" Then T_P_Polish.Text = "0"
            ' Labor, polish, settings and the stone total are also written only by the
            ' non-production full update. Zero-filling them here keeps that update from storing
            ' empty text.
            If T_P_Total_Labor.Text = "" Then T_P_Total_Labor.Text = "0"
            If T_P_Total_Diamond_Stones.Text = "" Then T_P_Total_Diamond_Stones.Text = "0"
            Try
                ' A blank overall selling price defaults to the overall cost.
                If T_P_Overall_Selling.Text = "" Then T_P_Overall_Selling.Text = T_P_Overall_Cost.Text
            Catch
            End Try

            ' T_Virtual_Cost_Price_Increase is stored as Virtual_Cost_Perecentage in both
            ' full-update paths, next to the untouched T_Virtual_Cost_Price text.
            If T_Virtual_Cost_Price_Increase.Text = "" Then T_Virtual_Cost_Price_Increase.Text = "0"
            ' This check runs after the zero-filling, so a missing group leaves those zeros on the
            ' form and saves nothing.
            If CB_Group.Text = "" And Frm_Main.Item_Group_Mandatory = "1" Then
                LocalizedMsgBox("Item Group is mandatory", vbInformation, "")
                ' This exit comes before the Try, so the connection has not been opened and there
                ' is no transaction to roll back.
                Exit Sub
            End If
            ' The uplift text goes to T_Total_Cost_Margin_Increase. A blank uplift is therefore
            ' stored as 0, not as empty text.
            If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then T_COST_MARGING_PERCENTAGE_INCREASE.Text = "0"
            ' A blank pre-uplift cost defaults to the total cost, meaning no uplift is recorded.
            If T_P_TOTAL_COST_BEFORE_UPLIFT.Text = "" Then T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_P_Total_Cost.Text
            ' From here to the Commit, any exception ends in the single Catch below. That includes
            ' CDbl and CInt conversion failures on form text as well as SQL errors.
            Try
                ' The transaction is begun together with opening the connection. Each command
                ' below sets cmd.Transaction, so all writes either commit together at the single
                ' Commit or roll back together in the Catch.
                If (con.State = ConnectionState.Closed) Then
                    ' The transaction is begun only when this call opens the connection. The
                    ' commands below always attach whatever the shared transaction field holds.
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                ' Cleared before any work. The Catch sets it to "1", and the label prompt, success
                ' message and field clearing after the Try run only while it is still "0".
                Transaction_Failed = "0"
                If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then

                    ' With the all-warehouses box checked, the picture goes to every row that
                    ' shares the barcode; otherwise only to the row with this ID.
                    If CB_Update_All_Warehouses.Checked = True Then
                        ' The picture is written only to the Image_DB column. The other columns of
                        ' those rows are untouched by this statement.
                        sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where Barcode=@Barcode  "
                        ' The JPEG bytes are collected in memory and handed over as a byte array,
                        ' because the parameter is typed as Image (a binary column type).
                        Dim ms As New MemoryStream()
                        ' Works on a copy of the displayed picture, so resizing it does not alter
                        ' what the picture box shows.
                        Dim bm As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
                        Dim img As Image
                        ' Compress_Images must be "1" after trimming to select the compressing
                        ' resize; any other value uses the plain one. Both picture blocks make the
                        ' same choice.
                        If Frm_Main.Compress_Images.Trim <> "1" Then
                            ' The scale argument of 1 matches the one B_Update_Image_Click passes,
                            ' so a picture saved from either button is resized and padded the same
                            ' way.
                            img = ResizeAndPadImage(bm, 1)
                        Else
                            img = ResizeAndPadImageWithCompression(bm, 1, 500)
                        End If
                        ' Stored as JPEG bytes in the Image column, whatever format the original
                        ' picture had.
                        img.Save(ms, ImageFormat.Jpeg)
                        ' The command is built only after the image has been encoded, so a failing
                        ' resize or JPEG save throws before this statement is sent.
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
                        ' ToArray has already copied the bytes into the parameter value, so
                        ' disposing the images here does not change what is written.
                        img.Dispose()
                        bm.Dispose()
                        ' Every command in this handler sets its Transaction before executing.
                        ' Without it, SqlCommand refuses to run on a connection that has a pending
                        ' local transaction.
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Else
                        ' Single-row variant: only the row with this Inv_Id receives the picture.
                        ' Rows with the same barcode in other warehouses keep their stored image.
                        sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                        Dim ms As New MemoryStream()
                        Dim bm As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
                        Dim img As Image
                        If Frm_Main.Compress_Images.Trim <> "1" Then
                            img = ResizeAndPadImage(bm, 1)
                        Else
                            img = ResizeAndPadImageWithCompression(bm, 1, 500)
                        End If
                        img.Save(ms, ImageFormat.Jpeg)
                        cmd = New SqlCommand(sql, con)
                        ' Inv_Id is a string on this form, so the ID is sent as NVarChar text and
                        ' SQL Server converts it when comparing with the ID column.
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inv_Id
                        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
                        img.Dispose()
                        bm.Dispose()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        ms.Flush()
                        ms.Dispose()
                    End If

                End If
                ' The online store quantity is pushed here, before any inventory row is written.
                ' That call is outside the database transaction, so if a later step fails and
                ' rolls back, the store keeps the new quantity. CInt throws on quantity text that
                ' is not numeric, which ends in the rollback.
                If Frm_Main.Sync_Website_Qty = "1" Then
                    ' If the URL, key or secret is missing, this empty branch skips the quantity
                    ' sync without any message.
                    If Frm_Main.Website_Integration_URL = "" Or Frm_Main.Website_Integration_key = "" Or Frm_Main.Website_Integration_Secret = "" Then
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                        ' Quantity is pushed per variant. An item with only a product ID and no
                        ' variant ID gets no quantity update.
                        If Not String.IsNullOrEmpty(T_Variant_ID.Text) Then

                            ' The handler does not read the returned flag any further, so the save
                            ' continues whatever the store call reports.
                            Dim success As Boolean = UpdateVariantQuantity(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Variant_ID.Text, CInt(T_QTY.Text))
                        End If
                    ElseIf Frm_Main.Website_Integration_Type.ToUpper = "WOOCOMMERCE" Then

                    End If
                End If
                ' The second picture follows the same rules as the first.
                If Frm_Main.Images_Location = "DB" And PB_Gallery2.BackgroundImage IsNot Nothing Then

                    If CB_Update_All_Warehouses.Checked = True Then
                        sql = " Update Inventory set
                            Image_DB2=@Image_DB2
                            Where Barcode=@Barcode  "
                        ' Barcode-wide variant for the second picture: Image_DB2 is set on every
                        ' row whose Barcode equals T_Barcode.
                        Dim ms As New MemoryStream()
                        Dim bm As Bitmap = New Bitmap(PB_Gallery2.BackgroundImage)
                        Dim img As Image
                        If Frm_Main.Compress_Images.Trim <> "1" Then
                            img = ResizeAndPadImage(bm, 1)
                        Else
                            img = ResizeAndPadImageWithCompression(bm, 1, 500)
                        End If
                        img.Save(ms, ImageFormat.Jpeg)
                        cmd = New SqlCommand(sql, con)
                        ' The barcode comes from the textbox at save time. Editing T_Barcode
                        ' before saving redirects this picture to the rows with the new barcode.
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
                        cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms.ToArray()
                        img.Dispose()
                        bm.Dispose()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    Else
                        ' Single-row variant for the second picture, matching the first picture's
                        ' ID-only branch.
                        sql = " Update Inventory set
                            Image_DB2=@Image_DB2
                            Where ID=@ID  "
                        Dim ms As New MemoryStream()
                        Dim bm As Bitmap = New Bitmap(PB_Gallery2.BackgroundImage)
                        Dim img As Image
                        If Frm_Main.Compress_Images.Trim <> "1" Then
                            img = ResizeAndPadImage(bm, 1)
                        Else
                            img = ResizeAndPadImageWithCompression(bm, 1, 500)
                        End If
                        img.Save(ms, ImageFormat.Jpeg)
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inv_Id
                        cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms.ToArray()
                        img.Dispose()
                        bm.Dispose()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        ms.Flush()
                        ms.Dispose()
                    End If

                ElseIf Frm_Main.Images_Location <> "DB" Then
                    ' With a chosen file name, Create_Image_Monture_Inventory handles the file
                    ' using the directory taken from Frm_Main. The name and directory then feed
                    ' Image_File_Name and Image_File_Directory in the updates below.
                    If File_Name <> "" Then
                        Monture_Directory = Frm_Main.Monture_Directory
                        Call Create_Image_Monture_Inventory()
                    Else
                        ' With no file chosen, a fixed placeholder name and a fixed fallback
                        ' directory are recorded instead, so the directory column still gets a
                        ' complete path.
                        File_Name = "Empty.jpg"
                        Monture_Directory = "C:\Backoffice\Gallery\"
                    End If

                End If
                ' Show_Catalog is a form-level "1"/"0" string written by all four full updates.
                If CB_Show_In_Catalog.Checked = True Then
                    Show_Catalog = "1"
                Else
                    Show_Catalog = "0"
                End If
                ' Any product ID marks the item as posted to Shopify; clearing the ID clears the
                ' flag on save.
                If T_Product_ID.Text <> "" Then
                    Shopify_Post = "1"
                Else
                    Shopify_Post = "0"
                End If
                ' Reset on every save so that an equivalent left from a previously edited item
                ' cannot carry into this one.
                Equivalent_18K = "0"
                Equivalent_Silver = "0"
                Equivalent_Platinum = "0"
                ' Maps the first metal weight into one of three buckets. Gold of any listed karat
                ' goes into Equivalent_18K, scaled by the configured karat value over 750: 10 g of
                ' 14K with Stock_Type_14K_Value set to 600 gives 10 × 600 / 750 = 8 g. Silver and
                ' platinum pass through unscaled. Any other stock type text, including blank,
                ' leaves all three at 0, because the comparisons are exact matches.
                If CB_Stock_Type.Text = "18K" Then
                    ' 18K is the reference purity, so the first weight is copied as is. For
                    ' example, 10 g of 18K gives an Equivalent_18K of 10.
                    Equivalent_18K = CDbl(T_Weight_Gold.Text)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    ' The karat values come from Frm_Main settings, so changing a setting changes
                    ' the equivalents stored on the next save.
                    Equivalent_18K = CDbl(T_Weight_Gold.Text) * Frm_Main.Stock_Type_14K_Value / 750
                ElseIf CB_Stock_Type.Text = "9K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold.Text) * Frm_Main.Stock_Type_9K_Value / 750
                ElseIf CB_Stock_Type.Text = "21K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold.Text) * Frm_Main.Stock_Type_21K_Value / 750
                ElseIf CB_Stock_Type.Text = "22K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold.Text) * Frm_Main.Stock_Type_22K_Value / 750
                ElseIf CB_Stock_Type.Text = "24K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold.Text) * Frm_Main.Stock_Type_24K_Value / 750
                ElseIf CB_Stock_Type.Text = "Silver" Then
                    ' Silver is kept in its own bucket and is never converted into gold grams.
                    Equivalent_Silver = CDbl(T_Weight_Gold.Text)
                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    Equivalent_Platinum = CDbl(T_Weight_Gold.Text)
                End If
                ' The same zero-fill as before the Try, so the CDbl calls in the loss steps below
                ' always receive a number when the box is blank.
                If T_Loss.Text = "" Then T_Loss.Text = "0"
                If T_Loss2.Text = "" Then T_Loss2.Text = "0"

                ' T_Loss is a percentage uplift on the first metal only, applied before the second
                ' metal is added. For example, 8 g with a loss of 5 becomes 8 + 8 × 0.01 × 5 = 8.4
                ' g. At this point only one of the three equivalents can be non-zero, so the other
                ' two lines leave 0 unchanged.
                Equivalent_18K = CDbl(Equivalent_18K) + CDbl(Equivalent_18K) * 0.01 * CDbl(T_Loss.Text)
                ' For silver the loss works the same way: 20 g with a loss of 5 becomes 21 g,
                ' while the gold and platinum lines leave their zeros.
                Equivalent_Silver = CDbl(Equivalent_Silver) + CDbl(Equivalent_Silver) * 0.01 * CDbl(T_Loss.Text)
                Equivalent_Platinum = CDbl(Equivalent_Platinum) + CDbl(Equivalent_Platinum) * 0.01 * CDbl(T_Loss.Text)
                ' Same mapping for the second metal, added onto the running totals. An item that
                ' mixes, say, a 14K part and an 18K part therefore ends with one combined
                ' Equivalent_18K.
                If CB_Stock_Type2.Text = "18K" Then
                    ' A second metal of 18K needs no scaling, so its weight is added directly. For
                    ' example, 10.5 g already held plus 4 g gives 14.5 g.
                    Equivalent_18K = CDbl(T_Weight_Gold2.Text) + CDbl(Equivalent_18K)
                ElseIf CB_Stock_Type2.Text = "14K" Then
                    ' Example: 5 g of 14K with Stock_Type_14K_Value set to 600 adds 5 × 600 / 750
                    ' = 4 g to whatever Equivalent_18K already holds.
                    Equivalent_18K = CDbl(T_Weight_Gold2.Text) * Frm_Main.Stock_Type_14K_Value / 750 + CDbl(Equivalent_18K)
                ElseIf CB_Stock_Type2.Text = "9K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold2.Text) * Frm_Main.Stock_Type_9K_Value / 750 + CDbl(Equivalent_18K)
                ElseIf CB_Stock_Type2.Text = "21K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold2.Text) * Frm_Main.Stock_Type_21K_Value / 750 + CDbl(Equivalent_18K)
                ElseIf CB_Stock_Type2.Text = "22K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold2.Text) * Frm_Main.Stock_Type_22K_Value / 750 + CDbl(Equivalent_18K)
                ElseIf CB_Stock_Type2.Text = "24K" Then
                    Equivalent_18K = CDbl(T_Weight_Gold2.Text) * Frm_Main.Stock_Type_24K_Value / 750 + CDbl(Equivalent_18K)
                ElseIf CB_Stock_Type2.Text = "Silver" Then
                    ' A silver second metal is added to the silver running total without
                    ' conversion, even when the first metal was gold.
                    Equivalent_Silver = CDbl(Equivalent_Silver) + CDbl(T_Weight_Gold2.Text)
                ElseIf CB_Stock_Type2.Text = "Platinum" Then
                    Equivalent_Platinum = CDbl(Equivalent_Platinum) + CDbl(T_Weight_Gold2.Text)
                End If
                ' T_Loss2 applies to the running total, which already holds the first metal with
                ' T_Loss added. Example with both metals 18K: 10 g with loss 5 gives 10.5 g,
                ' adding 4 g gives 14.5 g, and loss2 of 2 gives 14.5 + 14.5 × 0.01 × 2 = 14.79 g.
                ' Moving these lines above the second-metal block would change every stored
                ' equivalent.
                Equivalent_18K = CDbl(Equivalent_18K) + CDbl(Equivalent_18K) * 0.01 * CDbl(T_Loss2.Text)
                Equivalent_Silver = CDbl(Equivalent_Silver) + CDbl(Equivalent_Silver) * 0.01 * CDbl(T_Loss2.Text)
                ' After both loss steps, each equivalent is still held as text in a form-level
                ' field, converted from the Double results.
                Equivalent_Platinum = CDbl(Equivalent_Platinum) + CDbl(Equivalent_Platinum) * 0.01 * CDbl(T_Loss2.Text)
                ' Production items that are not migrated take this shorter path. It stores no
                ' metal, stone or equivalent columns, and in full mode it writes no audit row. The
                ' quantity-change audit and the supplier adjustment further down never run for
                ' these items.
                If Inventory_Type = "Production" And Migrated_Flag <> "1" Then
                    ' Secondary_Currency_Flag is local to this branch. The non-production branch
                    ' declares its own copy with the same rule.
                    Dim Secondary_Currency_Flag As String
                    If CB_Prices_Secondary_Currency.Checked = True Then
                        Secondary_Currency_Flag = "1"
                    Else
                        Secondary_Currency_Flag = "0"
                    End If
                    ' WEIGHT_BEFORE_LOSS falls back to "0" when the box is blank, so the
                    ' Weight_Before_Loss column never receives empty text.
                    If T_WEIGHT_BEFORE_LOSS_A.Text <> "" Then
                        WEIGHT_BEFORE_LOSS = T_WEIGHT_BEFORE_LOSS_A.Text
                    Else

                        WEIGHT_BEFORE_LOSS = "0"
                    End If

                    ' With limited updates "ON", a save changes only External_Ref_Number and
                    ' Collection on this row. The audit row it writes records Qty as '0', since
                    ' the quantity is not touched.
                    If Frm_Main.OP_Update_Limited_Fields = "ON" Then
                        sql = "update Inventory set 
                    External_Ref_Number=@External_Ref_Number, Collection=@Collection where ID =@ID "
                        cmd = New SqlCommand(sql, con)
                        ' AddWithValue sends these strings as NVarChar. Both columns take the
                        ' textbox text as typed, including empty text.
                        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                        cmd.Parameters.AddWithValue("@ID", Inv_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        ' Only External_Ref_Number is copied to the other rows with this barcode;
                        ' Collection is set on this row alone.
                        If CB_Update_All_Warehouses.Checked = True Then
                            sql = "update Inventory set 
                    External_Ref_Number =@External_Ref_Number where Barcode=@Barcode "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                        ' The Source text is the only thing in the audit row that tells the
                        ' single-row and all-warehouses cases apart.
                        If CB_Update_All_Warehouses.Checked = True Then
                            ' Qty is the literal '0' because limited mode leaves QTY alone, while
                            ' Stock_Qty still records the count shown on the form.
                            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                        Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,'0',@Entry_Date,'Inventory Update All Warehouses',@Weight_Gold,
                    @Weight_Silver,@Weight_Platinum,@Stock_Qty )"
                        Else
                            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                        Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,'0',@Entry_Date,'Inventory Update',@Weight_Gold,
                    @Weight_Silver,@Weight_Platinum,@Stock_Qty )"
                        End If

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                        cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        ' The employee is taken from the login form's user box as it stands at
                        ' save time.
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        ' CStr(Now) sends the date as text in the current culture's format, not as
                        ' a DateTime.
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        ' The weight columns receive the computed equivalents after both loss
                        ' steps, not the raw weights typed on the form.
                        cmd.Parameters.AddWithValue("@Weight_Gold", Equivalent_18K)
                        cmd.Parameters.AddWithValue("@Weight_Silver", Equivalent_Silver)
                        cmd.Parameters.AddWithValue("@Weight_Platinum", Equivalent_Platinum)
                        ' Stock_Qty is the full on-screen quantity, while Qty (the literal above)
                        ' is the change. A reader of the log can tell the two apart this way.
                        cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Else
                        ' Full update of this row, including QTY and warehouse. highlight is set
                        ' to '1' on every full save.
                        sql = " Update Inventory set 
   T_Total_Cost_before_Margin=@T_Total_Cost_before_Margin  , T_Total_Cost_Margin_Increase=@T_Total_Cost_Margin_Increase,
                Item_Group=@Item_Group, Brand=@Brand, Origin=@Origin,Location=@Location,
            Weight_Before_Loss=@Weight_Before_Loss, 
           Gold_External_Calculation =@Gold_External_Calculation,Gold_Ounce=@Gold_Ounce,
           Virtual_Cost_Price=@Virtual_Cost_Price, 
           Virtual_Cost_Perecentage=@Virtual_Cost_Perecentage
            ,Category=@Category,CT_ID=@CT_ID,Secondary_Currency_Flag=@Secondary_Currency_Flag
            ,Shopify_Post=@Shopify_Post,
                Shopify_Product_ID=@Shopify_Product_ID,Shopify_Variant_id=@Shopify_Variant_id,
                Collection=@Collection,
                   Default_Discount=@Default_Discount,
                Remarks=@Remarks,
                Show_Catalog=@Show_Catalog,
              External_URL=@External_URL, 
                External_Ref_Number=@External_Ref_Number, 
            highlight='1', Description=@Description,QTY=@QTY,T_Overall_Cost=@T_Overall_Cost, Line1=@Line1 , warehouse=@warehouse, Line2=@Line2 , Line3=@Line3 , Line4=@Line4 , Line5=@Line5 , Line6=@Line6,  T_Total_Cost=@T_Total_Cost, 
                                   T_Profit_Percentage=@T_Profit_Percentage,
                                   T_Total_Selling=@T_Total_Selling,Fixed_Cost_Price=@Fixed_Cost_Price,
                                   Fixed_Selling_Price=@Fixed_Selling_Price, Other1=@Other1, Other2=@Other2, 
                                    Other3=@Other3, Other4=@Other4 ,
                                   Image_File_Name=@Image_File_Name,
                                   Image_File_Directory=@Image_File_Directory,G_Size=@G_Size  "
                        sql &= " Where Id =@Id"
                        cmd = New SqlCommand(sql, con)
                        ' These two columns keep the inputs that
                        ' T_COST_MARGING_PERCENTAGE_INCREASE_TextChanged combines into
                        ' T_P_Total_Cost. Saving both lets the total be rebuilt from them.
                        cmd.Parameters.AddWithValue("@T_Total_Cost_before_Margin", T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Cost_Margin_Increase", T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                        cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                        cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                        cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                        ' WEIGHT_BEFORE_LOSS was set just above from T_WEIGHT_BEFORE_LOSS_A, with
                        ' "0" when that box is blank.
                        cmd.Parameters.AddWithValue("@Weight_Before_Loss", WEIGHT_BEFORE_LOSS)
                        ' Coalescing to "" matters because a SqlParameter whose Value is Nothing
                        ' counts as not supplied, and the command then fails.
                        cmd.Parameters.AddWithValue("@Gold_External_Calculation", If(Gold_External_Calculation, ""))
                        cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
                        cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
                        cmd.Parameters.AddWithValue("@Virtual_Cost_Perecentage", T_Virtual_Cost_Price_Increase.Text)
                        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                        ' CT_ID is filled by CB_Category_SelectedIndexChanged and is "" when the
                        ' category text matches no undeleted category. The If also turns Nothing
                        ' into "".
                        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                        cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flag)
                        ' Shopify_Post was derived from T_Product_ID above, so the flag and the
                        ' stored product ID always agree after this update.
                        cmd.Parameters.AddWithValue("@Shopify_Post", Shopify_Post)
                        cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                        cmd.Parameters.AddWithValue("@Shopify_Variant_id", T_Variant_ID.Text)
                        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                        cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Show_Catalog", Show_Catalog)
                        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        ' Only this ID-scoped update writes QTY. The zero-fill earlier means a
                        ' blank quantity saves as 0.
                        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
                        cmd.Parameters.AddWithValue("@T_Overall_Cost", T_P_Overall_Cost.Text)
                        cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
                        ' Saving the warehouse here can move this single row to another warehouse.
                        ' The barcode-wide copy below never changes warehouses.
                        cmd.Parameters.AddWithValue("@warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
                        cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
                        cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
                        cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
                        cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Cost", T_P_Total_Cost.Text)
                        cmd.Parameters.AddWithValue("@T_Profit_Percentage", T_P_Margin_Profit.Text)
                        ' T_Total_Selling holds the retail price. This production update stores no
                        ' wholesale price.
                        cmd.Parameters.AddWithValue("@T_Total_Selling", T_P_Selling_Price.Text)
                        cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_price)
                        cmd.Parameters.AddWithValue("@Fixed_Selling_Price", Fixed_Selling_Price)
                        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                        cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
                        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                        ' If(File_Name, "") keeps a Nothing file name from leaving the parameter
                        ' without a value.
                        cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
                        ' Directory and file name are joined with no separator, so
                        ' Monture_Directory must end in a backslash, as the fallback directory set
                        ' when no file is chosen does.
                        cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                        cmd.Parameters.AddWithValue("@G_Size", T_Size.Text)
                        ' @Id matches the " Where Id =@Id" clause appended above. SQL Server
                        ' parameter names are not case-sensitive, so @Id and @ID both work.
                        cmd.Parameters.AddWithValue("@Id", Inv_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        ' WEIGHT_BEFORE_LOSS is recomputed from the same box, so the barcode-wide
                        ' copy receives the same value as the row update.
                        If T_WEIGHT_BEFORE_LOSS_A.Text <> "" Then
                            WEIGHT_BEFORE_LOSS = T_WEIGHT_BEFORE_LOSS_A.Text
                        Else
                            WEIGHT_BEFORE_LOSS = "0"
                        End If
                        If CB_Update_All_Warehouses.Checked = True Then
                            ' Copies the edit to every row with this barcode, meaning the same
                            ' item in other warehouses. QTY and warehouse are not in this SET
                            ' list, so each of those rows keeps its own stock count and warehouse.
                            ' Only the row with this ID takes them, from the update above. Adding
                            ' them here would overwrite the other warehouses' stock.
                            sql = " Update Inventory set  T_Total_Cost_before_Margin=@T_Total_Cost_before_Margin  , T_Total_Cost_Margin_Increase=@T_Total_Cost_Margin_Increase,Item_Group=@Item_Group, Brand=@Brand, Origin=@Origin,Location=@Location,
            Weight_Before_Loss=@Weight_Before_Loss, 
           Gold_External_Calculation =@Gold_External_Calculation,Gold_Ounce=@Gold_Ounce,
           Virtual_Cost_Price=@Virtual_Cost_Price, 
           Virtual_Cost_Perecentage=@Virtual_Cost_Perecentage
            ,Category=@Category,CT_ID=@CT_ID,Secondary_Currency_Flag=@Secondary_Currency_Flag
            ,Shopify_Post=@Shopify_Post,
                Shopify_Product_ID=@Shopify_Product_ID,Shopify_Variant_id=@Shopify_Variant_id,
                Collection=@Collection,
                   Default_Discount=@Default_Discount,
                Remarks=@Remarks,
                Show_Catalog=@Show_Catalog,
              External_URL=@External_URL, 
                External_Ref_Number=@External_Ref_Number, 
            highlight='1', Description=@Description,T_Overall_Cost=@T_Overall_Cost, Line1=@Line1 , Line2=@Line2 , Line3=@Line3 , Line4=@Line4 , Line5=@Line5 , Line6=@Line6,  T_Total_Cost=@T_Total_Cost, 
                                   T_Profit_Percentage=@T_Profit_Percentage,
                                   T_Total_Selling=@T_Total_Selling,Fixed_Cost_Price=@Fixed_Cost_Price,
                                   Fixed_Selling_Price=@Fixed_Selling_Price, Other1=@Other1, Other2=@Other2, 
                                    Other3=@Other3, Other4=@Other4 ,
                                   Image_File_Name=@Image_File_Name,
                                   Image_File_Directory=@Image_File_Directory,G_Size=@G_Size  "
                            ' The WHERE clause is the only structural difference from the
                            ' single-row SQL, apart from the two left-out columns.
                            sql &= " Where Barcode =@Barcode"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@T_Total_Cost_before_Margin", T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Cost_Margin_Increase", T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                            cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                            cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                            cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                            cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                            cmd.Parameters.AddWithValue("@Weight_Before_Loss", WEIGHT_BEFORE_LOSS)
                            cmd.Parameters.AddWithValue("@Gold_External_Calculation", If(Gold_External_Calculation, ""))
                            cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
                            cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
                            cmd.Parameters.AddWithValue("@Virtual_Cost_Perecentage", T_Virtual_Cost_Price_Increase.Text)
                            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                            cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                            cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flag)
                            cmd.Parameters.AddWithValue("@Shopify_Post", Shopify_Post)
                            cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                            cmd.Parameters.AddWithValue("@Shopify_Variant_id", T_Variant_ID.Text)
                            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                            cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                            cmd.Parameters.AddWithValue("@Show_Catalog", Show_Catalog)
                            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                            cmd.Parameters.AddWithValue("@T_Overall_Cost", T_P_Overall_Cost.Text)
                            cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
                            cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
                            cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
                            cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
                            cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
                            cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Cost", T_P_Total_Cost.Text)
                            cmd.Parameters.AddWithValue("@T_Profit_Percentage", T_P_Margin_Profit.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Selling", T_P_Selling_Price.Text)
                            cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_price)
                            cmd.Parameters.AddWithValue("@Fixed_Selling_Price", Fixed_Selling_Price)
                            cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                            cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                            cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
                            cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                            cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
                            cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                            cmd.Parameters.AddWithValue("@G_Size", T_Size.Text)
                            ' @Barcode replaces @Id, so every row whose Barcode equals T_Barcode
                            ' is overwritten with these values, including the row just updated by
                            ' ID.
                            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        End If
                    End If



                Else

                    ' Reached by items whose Inventory_Type is not "Production" and by production
                    ' items whose Migrated_Flag is "1".
                    Dim Secondary_Currency_Flag As String
                    If CB_Prices_Secondary_Currency.Checked = True Then
                        Secondary_Currency_Flag = "1"
                    Else
                        Secondary_Currency_Flag = "0"
                    End If
                    ' Stored as "1" or "0". The equivalents above are computed and saved whichever
                    ' way this box is set.
                    If CB_Skip.Checked = True Then
                        ' Skip_Weight_Calculations is saved by both non-production full updates
                        ' and is not read anywhere else in this handler.
                        Skip_Weight_Calculations = "1"
                    Else
                        Skip_Weight_Calculations = "0"
                    End If

                    ' The same blank-to-"0" rule for WEIGHT_BEFORE_LOSS as in the production
                    ' branch.
                    If T_WEIGHT_BEFORE_LOSS_A.Text <> "" Then
                        WEIGHT_BEFORE_LOSS = T_WEIGHT_BEFORE_LOSS_A.Text
                    Else
                        WEIGHT_BEFORE_LOSS = "0"
                    End If
                    ' In limited mode the audit row with Qty '0' is written here, and the
                    ' quantity-change audit after this If is written as well, whichever mode ran.
                    If Frm_Main.OP_Update_Limited_Fields = "ON" Then
                        ' The same two-column limited update as the production branch, scoped to
                        ' this row by ID.
                        sql = "update Inventory set 
                    External_Ref_Number=@External_Ref_Number, Collection=@Collection where ID =@ID "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                        cmd.Parameters.AddWithValue("@ID", Inv_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Source is always 'Inventory Update' here. Unlike the production branch,
                        ' this path does not mark the all-warehouses case in the Source text.
                        sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                        Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                    @Description,'0',@Entry_Date,'Inventory Update',@Weight_Gold,
                    @Weight_Silver,@Weight_Platinum,@Stock_Qty )"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                        cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Weight_Gold", Equivalent_18K)
                        cmd.Parameters.AddWithValue("@Weight_Silver", Equivalent_Silver)
                        cmd.Parameters.AddWithValue("@Weight_Platinum", Equivalent_Platinum)
                        cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        ' Here the audit row is written before the barcode-wide
                        ' External_Ref_Number copy. Both are in the same transaction, so the order
                        ' does not change what is committed.
                        If CB_Update_All_Warehouses.Checked = True Then
                            sql = "update Inventory set 
                    External_Ref_Number=@External_Ref_Number where Barcode =@Barcode "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    Else
                        ' Full update of this row. Beyond the production-path fields it stores
                        ' metal types, weights, losses, stone counts and prices, wholesale prices,
                        ' and the three computed equivalents.
                        sql = " Update Inventory set  T_Total_Cost_before_Margin=@T_Total_Cost_before_Margin  , 
T_Total_Cost_Margin_Increase=@T_Total_Cost_Margin_Increase,Item_Group=@Item_Group, Brand=@Brand,
            Origin=@Origin,Location=@Location,
                Weight_Before_Loss=@Weight_Before_Loss, Gold_Ounce=@Gold_Ounce,
                Virtual_Cost_Price=@Virtual_Cost_Price, Virtual_Cost_Perecentage=@Virtual_Cost_Perecentage,
                Category=@Category,CT_ID=@CT_ID, Appraisal_Remarks=@Appraisal_Remarks,
                    Appraisal_Details=@Appraisal_Details, Skip_Weight_Calculations=@Skip_Weight_Calculations,
                    Dimensions1 =@Dimensions1,Dimensions2 =@Dimensions2,Dimensions3 =@Dimensions3, 
                    Default_Discount=@Default_Discount,Secondary_Currency_Flag=@Secondary_Currency_Flag,Shopify_Post=@Shopify_Post,   Shopify_Product_ID=@Shopify_Product_ID,Shopify_Variant_id=@Shopify_Variant_id, Collection=@Collection,
                    Remarks=@Remarks, T_Total_Diamonds_Stones =@T_Total_Diamonds_Stones, 
                    T_Total_Labor=@T_Total_Labor,
                 T_Polish =@T_Polish , T_Settings =@T_Settings,G_Tagged_Weight_Gold=@G_Tagged_Weight_Gold
                 ,G_Tagged_Weight_Gold2=@G_Tagged_Weight_Gold2 ,
                 T_Other1=@T_Other1, T_Other2=@T_Other2, T_Other3=@T_Other3, 
                 T_Other4=@T_Other4, T_Other6=@T_Other6, T_Other7=@T_Other7, 
                 T_Other5=@T_Other5, G_Color=@G_Color,
                 Show_Catalog=@Show_Catalog,External_URL=@External_URL, 
                External_Ref_Number=@External_Ref_Number, highlight='1', warehouse=@warehouse,
                Description=@Description,QTY=@QTY,G_Weight_Gold=@G_Weight_Gold,
                G_Stock_Type=@G_Stock_Type, G_Loss=@G_Loss, G_Loss2=@G_Loss2,G_Size=@G_Size,
              G_Weight_Gold2=@G_Weight_Gold2,G_Stock_Type2=@G_Stock_Type2,MD_Carat=@MD_Carat, 
              MD_Stones_Qty=@MD_Stones_Qty,OD_Carat=@OD_Carat, MD_Specs=@MD_Specs,OD_Specs=@OD_Specs,CS_Specs=@CS_Specs,OD_Stones_Qty=@OD_Stones_Qty,
       CS_Carat=@CS_Carat, CS_Stones_Qty=@CS_Stones_Qty
       ,T_Overall_Cost=@T_Overall_Cost,T_Overall_Selling=@T_Overall_Selling, T_Total_Cost=@T_Total_Cost,
       T_Profit_Percentage=@T_Profit_Percentage, T_Total_Selling=@T_Total_Selling,
        T_Profit_Percentage_WS=@T_Profit_Percentage_WS, T_Total_Selling_WS=@T_Total_Selling_WS,
       Fixed_Cost_Price=@Fixed_Cost_Price,Fixed_Selling_Price=@Fixed_Selling_Price, Image_File_Name=@Image_File_Name, 
       Image_File_Directory=@Image_File_Directory  ,T_Equivalent_Gold_18K=@T_Equivalent_Gold_18K, T_Equivalent_Silver_952=@T_Equivalent_Silver_952, T_Equivalent_Platinum=@T_Equivalent_Platinum, Prefix1=@Prefix1,  
           MD_Carat_Price=@MD_Carat_Price ,
           OD_Carat_Price=@OD_Carat_Price ,
           CS_Carat_Price=@CS_Carat_Price ,
           Prefix2=@Prefix2,  Prefix3=@Prefix3, Other1=@Other1, Other2=@Other2, 
                                    Other3=@Other3, Other4=@Other4 "
                        ' The ID clause is appended after the SET list, and @ID is added last in
                        ' the parameter list below.
                        sql &= " Where ID =@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@T_Total_Cost_before_Margin", T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Cost_Margin_Increase", T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                        cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                        cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                        cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                        cmd.Parameters.AddWithValue("@Weight_Before_Loss", WEIGHT_BEFORE_LOSS)
                        cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
                        cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
                        cmd.Parameters.AddWithValue("@Virtual_Cost_Perecentage", T_Virtual_Cost_Price_Increase.Text)
                        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                        ' The appraisal remarks, appraisal details and the three dimension boxes
                        ' are written only by the two non-production full updates.
                        cmd.Parameters.AddWithValue("@Appraisal_Remarks", T_Appraisal_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Appraisal_Details", T_Appraisal_Details.Text)
                        cmd.Parameters.AddWithValue("@Skip_Weight_Calculations", Skip_Weight_Calculations)
                        cmd.Parameters.AddWithValue("@Dimensions1", T_Dimensions1.Text)
                        cmd.Parameters.AddWithValue("@Dimensions2", T_Dimensions2.Text)
                        cmd.Parameters.AddWithValue("@Dimensions3", T_Dimensions3.Text)
                        cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                        cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flag)
                        cmd.Parameters.AddWithValue("@Shopify_Post", Shopify_Post)
                        cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                        cmd.Parameters.AddWithValue("@Shopify_Variant_id", T_Variant_ID.Text)
                        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        ' T_P_Total_Diamond_Stones was zero-filled earlier, so a blank stone total
                        ' saves as 0.
                        cmd.Parameters.AddWithValue("@T_Total_Diamonds_Stones", T_P_Total_Diamond_Stones.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Labor", T_P_Total_Labor.Text)
                        cmd.Parameters.AddWithValue("@T_Polish", T_P_Polish.Text)
                        cmd.Parameters.AddWithValue("@T_Settings", T_P_Settings.Text)
                        ' The tagged weights are stored next to the real weights. They play no
                        ' part in the equivalent calculation above.
                        cmd.Parameters.AddWithValue("@G_Tagged_Weight_Gold", T_Tagged_Weight_Gold.Text)
                        cmd.Parameters.AddWithValue("@G_Tagged_Weight_Gold2", T_Tagged_Weight_Gold2.Text)
                        ' The cost boxes T_P_Other1 to T_P_Other7 go to the T_Other columns, while
                        ' CB_Other1..3 and T_Other4 go to the separate Other1..Other4 columns near
                        ' the end.
                        cmd.Parameters.AddWithValue("@T_Other1", T_P_Other1.Text)
                        cmd.Parameters.AddWithValue("@T_Other2", T_P_Other2.Text)
                        cmd.Parameters.AddWithValue("@T_Other3", T_P_Other3.Text)
                        cmd.Parameters.AddWithValue("@T_Other4", T_P_Other4.Text)
                        cmd.Parameters.AddWithValue("@T_Other6", T_P_Other6.Text)
                        cmd.Parameters.AddWithValue("@T_Other7", T_P_Other7.Text)
                        cmd.Parameters.AddWithValue("@T_Other5", T_P_Other5.Text)
                        cmd.Parameters.AddWithValue("@G_Color", CB_COLOR.Text)
                        cmd.Parameters.AddWithValue("@Show_Catalog", Show_Catalog)
                        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
                        ' The raw weights and stock types are stored next to the equivalents, so
                        ' the equivalents can be recomputed later from the saved inputs.
                        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Gold.Text)
                        cmd.Parameters.AddWithValue("@G_Stock_Type", CB_Stock_Type.Text)
                        cmd.Parameters.AddWithValue("@G_Loss", T_Loss.Text)
                        cmd.Parameters.AddWithValue("@G_Loss2", T_Loss2.Text)
                        cmd.Parameters.AddWithValue("@G_Size", T_Size.Text)
                        cmd.Parameters.AddWithValue("@G_Weight_Gold2", T_Weight_Gold2.Text)
                        cmd.Parameters.AddWithValue("@G_Stock_Type2", CB_Stock_Type2.Text)
                        ' Each stone group keeps its carat, stone count, specs and price per carat
                        ' in separate columns. All numeric ones were zero-filled before the Try.
                        cmd.Parameters.AddWithValue("@MD_Carat", T_MD_Carat.Text)
                        cmd.Parameters.AddWithValue("@MD_Stones_Qty", T_MD_Stone_Count.Text)
                        cmd.Parameters.AddWithValue("@OD_Carat", T_OD_Carat.Text)
                        cmd.Parameters.AddWithValue("@MD_Specs", T_MD_Specs.Text)
                        cmd.Parameters.AddWithValue("@OD_Specs", T_OD_Specs.Text)
                        cmd.Parameters.AddWithValue("@CS_Specs", T_CS_Specs.Text)
                        cmd.Parameters.AddWithValue("@OD_Stones_Qty", T_OD_Stone_Count.Text)
                        cmd.Parameters.AddWithValue("@CS_Carat", T_CS_Carat.Text)
                        cmd.Parameters.AddWithValue("@CS_Stones_Qty", T_CS_Stone_Count.Text)
                        cmd.Parameters.AddWithValue("@T_Overall_Cost", T_P_Overall_Cost.Text)
                        ' T_P_Overall_Selling was defaulted to the overall cost when blank, before
                        ' the Try.
                        cmd.Parameters.AddWithValue("@T_Overall_Selling", T_P_Overall_Selling.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Cost", T_P_Total_Cost.Text)
                        cmd.Parameters.AddWithValue("@T_Profit_Percentage", T_P_Margin_Profit.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Selling", T_P_Selling_Price.Text)
                        ' The wholesale margin and price are saved here even when wholesale
                        ' pricing is off. In that case the price equals the retail price, set
                        ' earlier.
                        cmd.Parameters.AddWithValue("@T_Profit_Percentage_WS", T_P_Margin_Profit_WS.Text)
                        cmd.Parameters.AddWithValue("@T_Total_Selling_WS", T_P_Selling_Price_WS.Text)
                        cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_price)
                        cmd.Parameters.AddWithValue("@Fixed_Selling_Price", Fixed_Selling_Price)
                        cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
                        cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                        ' T_Equivalent_Silver_952 receives the silver equivalent, which was summed
                        ' without any purity scaling.
                        cmd.Parameters.AddWithValue("@T_Equivalent_Gold_18K", Equivalent_18K)
                        cmd.Parameters.AddWithValue("@T_Equivalent_Silver_952", Equivalent_Silver)
                        cmd.Parameters.AddWithValue("@T_Equivalent_Platinum", Equivalent_Platinum)
                        ' The three prefix combos are saved as shown. Nothing in this handler
                        ' checks or derives them.
                        cmd.Parameters.AddWithValue("@Prefix1", CB_Prefix1.Text)
                        cmd.Parameters.AddWithValue("@MD_Carat_Price", T_MD_Price_Carat.Text)
                        cmd.Parameters.AddWithValue("@OD_Carat_Price", T_OD_Price_Carat.Text)
                        cmd.Parameters.AddWithValue("@CS_Carat_Price", T_CS_Price_Carat.Text)
                        cmd.Parameters.AddWithValue("@Prefix2", CB_Prefix2.Text)
                        cmd.Parameters.AddWithValue("@Prefix3", CB_Prefix3.Text)
                        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                        cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
                        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                        ' @ID binds to the " Where ID =@ID" clause, limiting this update to the
                        ' loaded row.
                        cmd.Parameters.AddWithValue("@ID", Inv_Id)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        If CB_Update_All_Warehouses.Checked = True Then
                            ' WEIGHT_BEFORE_LOSS is rebuilt here as well, with the same rule as
                            ' above, before the barcode-wide copy uses it.
                            If T_WEIGHT_BEFORE_LOSS_A.Text <> "" Then
                                WEIGHT_BEFORE_LOSS = T_WEIGHT_BEFORE_LOSS_A.Text
                            Else
                                WEIGHT_BEFORE_LOSS = "0"
                            End If
                            ' Same rule as the production copy: this barcode-wide update leaves
                            ' QTY and warehouse out, so other warehouses keep their own counts.
                            sql = " Update Inventory set  T_Total_Cost_before_Margin=@T_Total_Cost_before_Margin  , T_Total_Cost_Margin_Increase=@T_Total_Cost_Margin_Increase,Item_Group=@Item_Group, Brand=@Brand,
            Origin=@Origin,Location=@Location,
                Weight_Before_Loss=@Weight_Before_Loss, Gold_Ounce=@Gold_Ounce,Virtual_Cost_Price=@Virtual_Cost_Price, Virtual_Cost_Perecentage=@Virtual_Cost_Perecentage,Category=@Category,CT_ID=@CT_ID, Appraisal_Remarks=@Appraisal_Remarks,
                    Appraisal_Details=@Appraisal_Details, Skip_Weight_Calculations=@Skip_Weight_Calculations,Dimensions1 =@Dimensions1,Dimensions2 =@Dimensions2,Dimensions3 =@Dimensions3,   Default_Discount=@Default_Discount,Secondary_Currency_Flag=@Secondary_Currency_Flag,Shopify_Post=@Shopify_Post,   Shopify_Product_ID=@Shopify_Product_ID,Shopify_Variant_id=@Shopify_Variant_id, Collection=@Collection,
                    Remarks=@Remarks, T_Total_Diamonds_Stones =@T_Total_Diamonds_Stones, T_Total_Labor=@T_Total_Labor,
                 T_Polish =@T_Polish , T_Settings =@T_Settings,G_Tagged_Weight_Gold=@G_Tagged_Weight_Gold ,G_Tagged_Weight_Gold2=@G_Tagged_Weight_Gold2 ,
                 T_Other1=@T_Other1, T_Other2=@T_Other2, T_Other3=@T_Other3, T_Other4=@T_Other4, T_Other6=@T_Other6, T_Other7=@T_Other7, T_Other5=@T_Other5, G_Color=@G_Color,
                 Show_Catalog=@Show_Catalog,External_URL=@External_URL, 
                External_Ref_Number=@External_Ref_Number, highlight='1',Description=@Description,G_Weight_Gold=@G_Weight_Gold,G_Stock_Type=@G_Stock_Type, G_Loss=@G_Loss, G_Loss2=@G_Loss2,G_Size=@G_Size,G_Weight_Gold2=@G_Weight_Gold2,G_Stock_Type2=@G_Stock_Type2,MD_Carat=@MD_Carat, MD_Stones_Qty=@MD_Stones_Qty,OD_Carat=@OD_Carat, MD_Specs=@MD_Specs,OD_Specs=@OD_Specs,CS_Specs=@CS_Specs,OD_Stones_Qty=@OD_Stones_Qty,CS_Carat=@CS_Carat, CS_Stones_Qty=@CS_Stones_Qty
       ,T_Overall_Cost=@T_Overall_Cost,T_Overall_Selling=@T_Overall_Selling, T_Total_Cost=@T_Total_Cost,
       T_Profit_Percentage=@T_Profit_Percentage, T_Total_Selling=@T_Total_Selling,
        T_Profit_Percentage_WS=@T_Profit_Percentage_WS, T_Total_Selling_WS=@T_Total_Selling_WS,
       Fixed_Cost_Price=@Fixed_Cost_Price,Fixed_Selling_Price=@Fixed_Selling_Price, Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory  ,T_Equivalent_Gold_18K=@T_Equivalent_Gold_18K, T_Equivalent_Silver_952=@T_Equivalent_Silver_952, T_Equivalent_Platinum=@T_Equivalent_Platinum, Prefix1=@Prefix1,  
           MD_Carat_Price=@MD_Carat_Price ,
           OD_Carat_Price=@OD_Carat_Price ,
           CS_Carat_Price=@CS_Carat_Price ,
           Prefix2=@Prefix2,  Prefix3=@Prefix3, Other1=@Other1, Other2=@Other2, 
                                    Other3=@Other3, Other4=@Other4  "
                            ' The same SET list as the ID update except QTY and warehouse, applied
                            ' by barcode.
                            sql &= " Where Barcode =@Barcode"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@T_Total_Cost_before_Margin", T_P_TOTAL_COST_BEFORE_UPLIFT.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Cost_Margin_Increase", T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                            cmd.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
                            cmd.Parameters.AddWithValue("@Brand", CB_Brand.Text)
                            cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
                            cmd.Parameters.AddWithValue("@Location", CB_LOCATION.Text)
                            cmd.Parameters.AddWithValue("@Weight_Before_Loss", WEIGHT_BEFORE_LOSS)
                            cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
                            cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Virtual_Cost_Price.Text)
                            cmd.Parameters.AddWithValue("@Virtual_Cost_Perecentage", T_Virtual_Cost_Price_Increase.Text)
                            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                            cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                            cmd.Parameters.AddWithValue("@Appraisal_Remarks", T_Appraisal_Remarks.Text)
                            cmd.Parameters.AddWithValue("@Appraisal_Details", T_Appraisal_Details.Text)
                            cmd.Parameters.AddWithValue("@Skip_Weight_Calculations", Skip_Weight_Calculations)
                            cmd.Parameters.AddWithValue("@Dimensions1", T_Dimensions1.Text)
                            cmd.Parameters.AddWithValue("@Dimensions2", T_Dimensions2.Text)
                            cmd.Parameters.AddWithValue("@Dimensions3", T_Dimensions3.Text)
                            cmd.Parameters.AddWithValue("@Default_Discount", T_Default_Discount.Text)
                            cmd.Parameters.AddWithValue("@Secondary_Currency_Flag", Secondary_Currency_Flag)
                            cmd.Parameters.AddWithValue("@Shopify_Post", Shopify_Post)
                            cmd.Parameters.AddWithValue("@Shopify_Product_ID", T_Product_ID.Text)
                            cmd.Parameters.AddWithValue("@Shopify_Variant_id", T_Variant_ID.Text)
                            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Diamonds_Stones", T_P_Total_Diamond_Stones.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Labor", T_P_Total_Labor.Text)
                            cmd.Parameters.AddWithValue("@T_Polish", T_P_Polish.Text)
                            cmd.Parameters.AddWithValue("@T_Settings", T_P_Settings.Text)
                            cmd.Parameters.AddWithValue("@G_Tagged_Weight_Gold", T_Tagged_Weight_Gold.Text)
                            cmd.Parameters.AddWithValue("@G_Tagged_Weight_Gold2", T_Tagged_Weight_Gold2.Text)
                            cmd.Parameters.AddWithValue("@T_Other1", T_P_Other1.Text)
                            cmd.Parameters.AddWithValue("@T_Other2", T_P_Other2.Text)
                            cmd.Parameters.AddWithValue("@T_Other3", T_P_Other3.Text)
                            cmd.Parameters.AddWithValue("@T_Other4", T_P_Other4.Text)
                            cmd.Parameters.AddWithValue("@T_Other6", T_P_Other6.Text)
                            cmd.Parameters.AddWithValue("@T_Other7", T_P_Other7.Text)
                            cmd.Parameters.AddWithValue("@T_Other5", T_P_Other5.Text)
                            cmd.Parameters.AddWithValue("@G_Color", CB_COLOR.Text)
                            cmd.Parameters.AddWithValue("@Show_Catalog", Show_Catalog)
                            cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                            cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight_Gold.Text)
                            cmd.Parameters.AddWithValue("@G_Stock_Type", CB_Stock_Type.Text)
                            cmd.Parameters.AddWithValue("@G_Loss", T_Loss.Text)
                            cmd.Parameters.AddWithValue("@G_Loss2", T_Loss2.Text)
                            cmd.Parameters.AddWithValue("@G_Size", T_Size.Text)
                            cmd.Parameters.AddWithValue("@G_Weight_Gold2", T_Weight_Gold2.Text)
                            cmd.Parameters.AddWithValue("@G_Stock_Type2", CB_Stock_Type2.Text)
                            cmd.Parameters.AddWithValue("@MD_Carat", T_MD_Carat.Text)
                            cmd.Parameters.AddWithValue("@MD_Stones_Qty", T_MD_Stone_Count.Text)
                            cmd.Parameters.AddWithValue("@OD_Carat", T_OD_Carat.Text)
                            cmd.Parameters.AddWithValue("@MD_Specs", T_MD_Specs.Text)
                            cmd.Parameters.AddWithValue("@OD_Specs", T_OD_Specs.Text)
                            cmd.Parameters.AddWithValue("@CS_Specs", T_CS_Specs.Text)
                            cmd.Parameters.AddWithValue("@OD_Stones_Qty", T_OD_Stone_Count.Text)
                            cmd.Parameters.AddWithValue("@CS_Carat", T_CS_Carat.Text)
                            cmd.Parameters.AddWithValue("@CS_Stones_Qty", T_CS_Stone_Count.Text)
                            cmd.Parameters.AddWithValue("@T_Overall_Cost", T_P_Overall_Cost.Text)
                            cmd.Parameters.AddWithValue("@T_Overall_Selling", T_P_Overall_Selling.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Cost", T_P_Total_Cost.Text)
                            cmd.Parameters.AddWithValue("@T_Profit_Percentage", T_P_Margin_Profit.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Selling", T_P_Selling_Price.Text)
                            cmd.Parameters.AddWithValue("@T_Profit_Percentage_WS", T_P_Margin_Profit_WS.Text)
                            cmd.Parameters.AddWithValue("@T_Total_Selling_WS", T_P_Selling_Price_WS.Text)
                            cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_price)
                            cmd.Parameters.AddWithValue("@Fixed_Selling_Price", Fixed_Selling_Price)
                            cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
                            cmd.Parameters.AddWithValue("@Image_File_Directory", Monture_Directory & File_Name)
                            cmd.Parameters.AddWithValue("@T_Equivalent_Gold_18K", Equivalent_18K)
                            cmd.Parameters.AddWithValue("@T_Equivalent_Silver_952", Equivalent_Silver)
                            cmd.Parameters.AddWithValue("@T_Equivalent_Platinum", Equivalent_Platinum)
                            cmd.Parameters.AddWithValue("@Prefix1", CB_Prefix1.Text)
                            cmd.Parameters.AddWithValue("@MD_Carat_Price", T_MD_Price_Carat.Text)
                            cmd.Parameters.AddWithValue("@OD_Carat_Price", T_OD_Price_Carat.Text)
                            cmd.Parameters.AddWithValue("@CS_Carat_Price", T_CS_Price_Carat.Text)
                            cmd.Parameters.AddWithValue("@Prefix2", CB_Prefix2.Text)
                            cmd.Parameters.AddWithValue("@Prefix3", CB_Prefix3.Text)
                            cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
                            cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
                            cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
                            cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
                            ' @Barcode is the last parameter. Every row sharing T_Barcode,
                            ' including the edited row, gets these values.
                            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    End If


                    ' Despite its name, Qty_Before_Changes holds the change in stock, not the
                    ' earlier count. A new quantity of 5 with Qty_old at 3 logs 2, and going from
                    ' 5 down to 3 logs -2. The audit row's Stock_Qty carries the new total. Both
                    ' CInt calls throw on text that is not numeric, and that sends the whole save
                    ' to the rollback in the Catch.
                    Dim Qty_Before_Changes As String = CInt(T_QTY.Text) - CInt(Qty_old)
                    ' Written for every save that reaches this branch, in limited or full mode.
                    sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,External_URL,External_Ref_Number,Warehouse,Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,
                    Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Cost_Price,@Selling_Price,@External_URL,@External_Ref_Number,@Warehouse,@Employee,@Remarks,@Barcode,
                @Description,@Qty,@Entry_Date,'Inventory Update',@Weight_Gold,
                @Weight_Silver,@Weight_Platinum,@Stock_Qty )"
                    ' This audit insert is outside the limited/full If, so in limited mode the
                    ' same save logs two rows: one with Qty '0' and one with the quantity change.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Cost_Price", T_P_Total_Cost.Text)
                    cmd.Parameters.AddWithValue("@Selling_Price", T_P_Selling_Price.Text)
                    cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
                    cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    ' @Qty receives the signed difference computed above. For example, a quantity
                    ' going from 4 to 7 logs 3.
                    cmd.Parameters.AddWithValue("@Qty", Qty_Before_Changes)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Weight_Gold", Equivalent_18K)
                    cmd.Parameters.AddWithValue("@Weight_Silver", Equivalent_Silver)
                    cmd.Parameters.AddWithValue("@Weight_Platinum", Equivalent_Platinum)
                    cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    ' The subtraction converts T_P_Total_Cost.Text through late binding. Text that
                    ' is not numeric throws here, even when the supplier box is unchecked, and
                    ' rolls the save back.
                    Dim Change_Unit_Cost As String = T_P_Total_Cost.Text - Initial_Cost
                    ' Only a checked supplier adjustment box lets a cost change reach the
                    ' supplier's account. Entry_Date is stamped first so the statement row carries
                    ' this save's time.
                    If CB_Supplier_Adjustment.Checked = True Then
                        Entry_Date = Now
                        ' The supplier adjustment runs only when the item's total stock value
                        ' changes. Example: cost 100 × qty 3 = 300 before and cost 110 × qty 3 =
                        ' 330 now, so Change_Cost_Dollar is 30. A change of cost and quantity that
                        ' keeps the product equal posts nothing. The products are formed from
                        ' textbox strings through late-bound conversion, so non-numeric text
                        ' throws and rolls the save back.
                        If Initial_Cost * Initial_Qty <> T_P_Total_Cost.Text * T_QTY.Text Then

                            Dim Change_Cost_Dollar As Double
                            Change_Cost_Dollar = T_P_Total_Cost.Text * T_QTY.Text - Initial_Cost * Initial_Qty

                            Dim Change_Cost_LBP As Double
                            ' Currency_Control decides the direction of the conversion with
                            ' LBP_RATE_Buy. With a difference of 30 and a rate of 1.5, "Multiply"
                            ' gives 30 / 1.5 = 20, and any other value gives 30 × 1.5 = 45. Both
                            ' amounts stay available; which one is posted is decided from the
                            ' supplier's default currency below.
                            If Frm_Main.Currency_Control = "Multiply" Then
                                Change_Cost_LBP = Change_Cost_Dollar / Frm_Main.LBP_RATE_Buy
                            Else
                                Change_Cost_LBP = Change_Cost_Dollar * Frm_Main.LBP_RATE_Buy
                            End If

                            ' Reads the current balances so the statement row can record both the
                            ' before and after values.
                            sql = "Select Account_Balance,Account_Balance_Gold,Default_Currency from suppliers where ID=@ID"
                            cmd = New SqlCommand(sql, con)
                            ' S_ID is set by CB_Supplier_TextChanged, which clears it when the
                            ' supplier name matches no undeleted supplier. An empty S_ID finds no
                            ' row, and the lookup below then throws.
                            cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                            adp = New SqlDataAdapter(cmd)
                            Dim Dt_Temp As New DataTable
                            ' While a local transaction is pending on con, SqlCommand refuses to
                            ' run unless its Transaction is set. That is why this line must come
                            ' before the adapter executes the command.
                            cmd.Transaction = transaction
                            ' The select is executed once here and again by Fill. Only the rows
                            ' Fill loads into Dt_Temp are used.
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(Dt_Temp)
                            ' The balances are read back through DG_Temp's cells, so they pass
                            ' through the grid binding before being converted.
                            DG_Temp.DataSource = Dt_Temp
                            ' Reads by position. Column 0 is Account_Balance and column 1 is
                            ' Account_Balance_Gold, in the order of the SELECT above, so
                            ' reordering that column list changes which balance is read. If no
                            ' supplier has this S_ID, the grid has no row, this lookup throws, and
                            ' the whole save rolls back.
                            Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                            ' Default_Currency is read by column name, while the two balances are
                            ' read by position.
                            Default_Currency = DG_Temp.Item("Default_Currency", 0).Value.ToString
                            ' The converted amount is used only when the supplier's currency and
                            ' the item's price currency disagree: a "Secondary" supplier with
                            ' primary prices, or a "Primary" supplier with secondary prices. Every
                            ' other combination posts the unconverted difference, including a
                            ' Default_Currency that is neither value.
                            If (Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False) Or (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True) Then
                                ' Example: a balance of 500 and a converted difference of 20 gives
                                ' 520. A cost drop gives a negative difference and lowers the
                                ' balance.
                                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Change_Cost_LBP)
                            Else
                                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Change_Cost_Dollar)
                            End If

                            Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
                            ' The gold balance is carried through unchanged. This adjustment moves
                            ' only the money balance, so the statement row records equal before
                            ' and after grams.
                            Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold

                            sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@ID"

                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
                            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
                            cmd.Parameters.AddWithValue("@ID", If(S_ID, ""))
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                            Dim Credit_Dollar As String
                            ' This is the same currency test as the balance update above. The two
                            ' must stay identical, or the statement amount would differ from the
                            ' amount added to the balance.
                            If (Default_Currency = "Secondary" And CB_Prices_Secondary_Currency.Checked = False) Or (Default_Currency = "Primary" And CB_Prices_Secondary_Currency.Checked = True) Then

                                ' Both branches insert the same statement columns; they differ
                                ' only in which amount goes into Credit_Dollar, matching the
                                ' balance choice above. Debit is always '0', so a cost drop
                                ' appears as a negative credit rather than a debit.
                                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
                balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,
                balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar
                 ,@balance_before_Dollar,@Balance_After_Dollar,'0','0',
                 @balance_before_Grams,@balance_after_Grams,
                 'INV MAINT ADJST',@S_ID,'0','2')"
                                ' In this branch the statement carries the converted difference,
                                ' the same amount that was added to the balance.
                                Credit_Dollar = CStr(Change_Cost_LBP)
                            Else
                                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams
,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar,@balance_before_Dollar,
                 @Balance_After_Dollar,'0','0',@balance_before_Grams,
                 @balance_after_Grams,'INV MAINT ADJST',@S_ID
                 ,'0','2')"
                                ' The unconverted difference, matching the balance's else branch.
                                Credit_Dollar = CStr(Change_Cost_Dollar)
                            End If

                            ' Both statement texts use the literals '0' for R_ID and '2' for
                            ' Priority, and 'INV MAINT ADJST' as the Reference that marks these
                            ' rows.
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Entry_date", Entry_Date)
                            cmd.Parameters.AddWithValue("@Credit_Dollar", Credit_Dollar)
                            ' Before and after come from the balance update, so the statement row
                            ' shows the same move that was written to the supplier.
                            cmd.Parameters.AddWithValue("@balance_before_Dollar", Supplier_Balance_Before)
                            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
                            ' Both gram columns receive the unchanged gold balance, so Debit_Grams
                            ' and Credit_Grams stay '0' in agreement.
                            cmd.Parameters.AddWithValue("@balance_before_Grams", Supplier_Balance_Before_Gold)
                            cmd.Parameters.AddWithValue("@balance_after_Grams", Supplier_Balance_After_Gold)
                            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        End If
                    End If


                End If
                ' Prices are sent only for fixed-price items, with price sync on and the store
                ' type Shopify (compared after ToUpper, so the case of the setting does not
                ' matter). When there is a variant ID, the main variant and each extra variant are
                ' priced one by one. When there is no variant ID but there is a product ID, the
                ' whole product is priced in one call. The old price is read before each update so
                ' that the log row can keep it.
                If CB_Fixed_Selling_Price.Checked = True And Frm_Main.Sync_Website_Price = "1" And T_Variant_ID.Text <> "" And Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                    ' These store calls also run outside the database transaction. A rollback
                    ' afterwards removes the log rows but does not undo prices already sent.
                    Dim OldPrice As String = GetShopifyPrice_ByVariant(T_Variant_ID.Text)
                    ' The new price is sent only after the old one has been read. Swapping the two
                    ' calls would make Old_Price record the new price.
                    UpdateVariantPrice(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Variant_ID.Text, T_P_Selling_Price.Text)
                    sql = "Insert into   Shopify_Price_Update_Log (Modified_By,Entry_Date,Barcode, Product_ID, Variant_ID, Old_Price, New_Price)
                      Values (@Modified_By,@Entry_Date,@Barcode,@Product_ID,@Variant_ID,@Old_Price,@New_Price)
                    "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                    ' As in the audit rows, the log date is sent as culture-formatted text from
                    ' CStr(Now).
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Product_ID", T_Product_ID.Text)
                    cmd.Parameters.AddWithValue("@Variant_ID", T_Variant_ID.Text)
                    ' If(OldPrice, "") covers a lookup that returns Nothing, so the log row is
                    ' still written.
                    cmd.Parameters.AddWithValue("@Old_Price", If(OldPrice, ""))
                    cmd.Parameters.AddWithValue("@New_Price", T_P_Selling_Price.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Extra variants whose Delete_Flag is '0' get the same selling price as the
                    ' main variant, plus one log row each.
                    sql = " Select Variant_ID from Shopify_Additional_Variants where Stock_ID =@Stock_ID and Delete_Flag='0'"
                    cmd = New SqlCommand(sql, con)
                    ' Stock_ID is matched against this row's Inv_Id, so only extra variants linked
                    ' to this exact inventory row are repriced, not those of other rows with the
                    ' same barcode.
                    cmd.Parameters.AddWithValue("@Stock_ID", Inv_Id)
                    adp = New SqlDataAdapter(cmd)
                    Dim Dt_Variants As New DataTable

                    ' Set before executing, for the same reason as the supplier lookup: the
                    ' pending transaction requires it.
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Dt_Variants)
                    ' With no extra variants the loop does not run. Otherwise it makes one store
                    ' read, one store update and one log insert per returned variant.
                    For i = 0 To Dt_Variants.Rows.Count - 1
                        ' ItemArray(0) is Variant_ID, the only column the select returns.
                        OldPrice = GetShopifyPrice_ByVariant(Dt_Variants.Rows(i).ItemArray(0).ToString)
                        UpdateVariantPrice(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, Dt_Variants.Rows(i).ItemArray(0).ToString, T_P_Selling_Price.Text)
                        sql = "Insert into   Shopify_Price_Update_Log (Modified_By,Entry_Date,Barcode, Product_ID, Variant_ID, Old_Price, New_Price)
                      Values (@Modified_By,@Entry_Date,@Barcode,@Product_ID,@Variant_ID,@Old_Price,@New_Price)
                    "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                        cmd.Parameters.AddWithValue("@Product_ID", T_Product_ID.Text)
                        ' Each log row names the extra variant, while Product_ID stays the main
                        ' product's ID.
                        cmd.Parameters.AddWithValue("@Variant_ID", Dt_Variants.Rows(i).ItemArray(0).ToString)
                        cmd.Parameters.AddWithValue("@Old_Price", If(OldPrice, ""))
                        cmd.Parameters.AddWithValue("@New_Price", T_P_Selling_Price.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Next

                ElseIf CB_Fixed_Selling_Price.Checked = True And Frm_Main.Sync_Website_Price = "1" And T_Product_ID.Text <> "" And Frm_Main.Website_Integration_Type.ToUpper = "SHOPIFY" Then
                    ' Reached only when T_Variant_ID is empty, because every other condition
                    ' matches the branch above. The price is read at product level, and the log
                    ' row's Variant_ID is the empty text.
                    Dim OldPrice As String = GetShopifyPrice_ByProduct(T_Product_ID.Text)
                    UpdateProductAndAllVariantsPrice(Frm_Main.Website_Integration_URL, Frm_Main.Website_Integration_key, Frm_Main.Website_Integration_Secret, T_Product_ID.Text, T_P_Selling_Price.Text)
                    sql = "Insert into   Shopify_Price_Update_Log (Modified_By,Entry_Date,Barcode, Product_ID, Variant_ID, Old_Price, New_Price)
                      Values (@Modified_By,@Entry_Date,@Barcode,@Product_ID,@Variant_ID,@Old_Price,@New_Price)
                    "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@Product_ID", T_Product_ID.Text)
                    cmd.Parameters.AddWithValue("@Variant_ID", T_Variant_ID.Text)
                    cmd.Parameters.AddWithValue("@Old_Price", If(OldPrice, ""))
                    cmd.Parameters.AddWithValue("@New_Price", T_P_Selling_Price.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                ' This is the only Commit in the handler. Until it runs, none of the database
                ' writes above are visible as committed.
                transaction.Commit()
            Catch ex As Exception
                ' Rolls back every database write made so far in this save. Store quantities and
                ' prices already sent stay as they are.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                ' Marking the failure keeps the code after the Try from prompting for a label,
                ' showing success or clearing the fields.
                Transaction_Failed = "1"
                ' The exception text is not shown. The user sees only the generic failure message.
                LocalizedMsgBox("Operation Failed.")
            Finally
                ' Runs on success and on failure, so the connection is always closed when the Try
                ' ends.
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' Transaction_Failed was set to "0" inside the Try, so this is true only when the
            ' Catch did not run.
            If Transaction_Failed = "0" Then


                ' The label prompt also defaults to No.
                x = LocalizedMsgBox("Are you sure you want to print a barcode Label ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Update !")
                If x = vbYes Then
                    ' The print handler is called directly with Nothing for the sender and
                    ' arguments, while the form still holds the saved values, before Clear_Fields
                    ' runs.
                    Call B_Print_Barcode_Click(Nothing, Nothing)
                End If
                LocalizedMsgBox("Inventory Item updated Successfully", vbInformation, "")

                ' Check_Stones_Other_Details is reset to "0" before the fields are cleared, so it
                ' does not carry over to the next item.
                Check_Stones_Other_Details = "0"
                ' Fields are cleared only after a successful save, so a failed save leaves the
                ' edits on screen to retry.
                Call Clear_Fields()

            End If
            ' The grid reload runs whether or not the save succeeded.
            If Frm_Main.Load_Grid_After_Inventory_Maintenance = "1" Then
                ' B_Search_Click is called with Nothing arguments, like the label print. It runs
                ' only when the Frm_Main setting is "1".
                Call B_Search_Click(Nothing, Nothing)
            End If

        End If
    End Sub

End Class
