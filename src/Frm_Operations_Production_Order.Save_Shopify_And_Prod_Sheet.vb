' Saving a production order first asks the user to confirm, then checks the required fields in a
' fixed order. Depending on the product status, it then either records a sale to a client or moves
' the finished piece into inventory. The stock path builds a barcode from a category prefix and
' the next reference number, inserts an Inventory row, and fills it in through several updates
' keyed by the new identity. It then writes an audit row, links the production order to the
' barcode and may log a transfer that needs approval. Every database step reuses the form's shared
' sql, cmd, adp and con fields and opens and closes the connection around each command, so the
' steps must run one after another. Update_DB_IMAGE_Inventory, Post_Shopify and Print_Prod_Sheet
' run after I_ID is set and pass the saved values on to image storage, the Shopify push form and
' the print forms.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Cache


Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Nothing is saved unless the user answers Yes and every check passes. The ElseIf chain shows
    ''' the message for the first failing check only and then stops. The category, reference,
    ''' barcode and metal-weight checks apply only when the status is "Finished - Stock". After any
    ''' save, B_Back_Click is called to leave the form.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        Dim A As Object = "Are you sure you want to Update the Production Order Entry ?"
        Dim B As Object = 276
        Dim C As Object = "Confirm Update !"
        Dim D As Object = LocalizedMsgBox(A, B, C)
        ' The answer is compared with vbYes, so the style value passed above must produce a Yes
        ' button for the save to ever run.
        If D = vbYes Then


            If T_PO_Number.Text = "" Then
                LocalizedMsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information)

            ElseIf T_P_Total_Cost.Text = "" Then
                LocalizedMsgBox("Cost Price Is Mandatory", MsgBoxStyle.Information)
            ElseIf T_P_Selling_Price.Text = "" Then
                LocalizedMsgBox("Selling Price Is Mandatory", MsgBoxStyle.Information)

            ElseIf CB_Product_Status.Text = "" Then
                LocalizedMsgBox("Product Status Is Mandatory", MsgBoxStyle.Information)


            ElseIf CT_ID = "" And CB_Product_Status.Text = "Finished - Stock" Then
                LocalizedMsgBox("Category is mandatory", MsgBoxStyle.Information)
            ElseIf T_Ref_Number.Text = "" And CB_Product_Status.Text = "Finished - Stock" Then
                LocalizedMsgBox("Ref Number is mandatory", MsgBoxStyle.Information)
            ElseIf T_P_Margin_Profit.Text = "" Then
                LocalizedMsgBox("Margin profit is mandatory", MsgBoxStyle.Information)
            ElseIf CB_Warehouse.Text = "" Then
                LocalizedMsgBox("Warehouse Is Mandatory", MsgBoxStyle.Information)
            ElseIf CB_Product_Status.Text = "Finished - Stock" And T_Line1.Text <> Prefix + T_Ref_Number.Text Then
                LocalizedMsgBox("There is an issue with the Barcode. Save to Stock is not allowed. Re-Assign the Category and make sure that the Barcode is set.")

            ElseIf CB_Product_Status.Text = "Finished - Stock" And Frm_Main.Allow_Zero_Gold_Prduction <> "1" And (T_P_Equivalent_Gold_18K.Text = "" Or T_P_Equivalent_Gold_18K.Text = "0") And (T_P_Equivalent_Silver_925.Text = "" Or T_P_Equivalent_Silver_925.Text = "0") And (T_P_Equivalent_Platinum.Text = "" Or T_P_Equivalent_Platinum.Text = "0") Then
                LocalizedMsgBox("There is an issue with the Total Gold / Silver / Platinum Weight. Save to Stock is not allowed. Re-Assign the  Equivalent 18k and/or Equivalent Silver 952.")

            Else
                ' Hiding the button stops it from being clicked again while the save runs; the
                ' form is then left through B_Back_Click.
                B_Save.Visible = False
                If CB_Product_Status.Text = "" Then
                    CB_Product_Status.Text = "Pending"
                End If

                ' Update_PO_Details runs for every status before the status-specific work below.
                Update_PO_Details()
                If CB_Product_Status.Text = "Finished - Sell" Then
                    Finish_Flag = "1"
                    ' With multiple-quantity handling on, Save_Client is called once per unit. The
                    ' Do...Loop Until runs its body before testing, so a quantity of 0 or 1 gives
                    ' one call and 3 gives three. T_QTY must hold an integer for CInt.
                    If Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
                        Save_Client()
                    Else
                        Dim A1 As Integer = 0
                        Do
                            Save_Client()
                            A1 += 1
                        Loop Until A1 >= CInt(T_QTY.Text)
                    End If
                    If CB_Send_SMS.Checked Then
                        Send_SMS_To_Client()
                    End If
                    ' Client995 chooses which receipt voucher form opens; the 995 form also
                    ' receives the gold balance. Both forms get Balance_After as their
                    ' Balance_Before, so the voucher starts from the client balance after this
                    ' sale.
                    If CB_Settle_PMT.Checked Then
                        If Frm_Main.Client995 = "1" Then
                            Frm_Accounts_Client_Receipt_Voucher_995.T_C_ID.Text = C_ID
                            Frm_Accounts_Client_Receipt_Voucher_995.T_Client_NAME.Text = T_Client_Name.Text

                            Frm_Accounts_Client_Receipt_Voucher_995.Balance_Before = Balance_After
                            Frm_Accounts_Client_Receipt_Voucher_995.T_Account_USD.Text = Balance_After
                            Frm_Accounts_Client_Receipt_Voucher_995.Balance_Before_Gold = Balance_Before_Gold
                            Frm_Accounts_Client_Receipt_Voucher_995.T_Account_995.Text = Balance_Before_Gold


                            Frm_Accounts_Client_Receipt_Voucher_995.RECEIVER = "NEW"
                            Frm_Accounts_Client_Receipt_Voucher_995.Mobile = Mobile
                            Frm_Accounts_Client_Receipt_Voucher_995.Address = Address
                            Frm_Accounts_Client_Receipt_Voucher_995.Show()
                        Else

                            Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                            Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client_Name.Text
                            Frm_Accounts_Client_Receipt_Voucher.Balance_Before = Balance_After
                            Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
                            Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                            Frm_Accounts_Client_Receipt_Voucher.Address = Address
                            Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                            Frm_Accounts_Client_Receipt_Voucher.Show()

                        End If
                    End If
                    ' The status here is "Finished - Sell", so Print_Prod_Sheet will offer the
                    ' production receipt.
                    Print_Prod_Sheet()

                ElseIf CB_Product_Status.Text = "Finished - Stock" Then
                    ' Entry_Date is captured once here and later written to the new Inventory row.
                    Entry_Date = Now
                    Finish_Flag = "1"
                    ' Any error raised in this lookup block is caught here without a message, and
                    ' the save continues with whatever CT_ID, Prefix and reference values are set
                    ' at that point.
                    Try

                        ' When Revoke_Flag is "1", the category, prefix and reference already
                        ' stored on the inventory row linked to this PO_ID are reused, so the
                        ' piece gets back its earlier barcode. Only the first returned row is
                        ' read.
                        If Revoke_Flag = "1" Then
                            sql = "Select CT_ID, Prefix,Ref_Number,Barcode from inventory where PO_ID=@PO_ID "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@PO_ID", "" & PO_ID)
                            adp = New SqlDataAdapter(cmd)
                            Dim DT As New DataTable()
                            con.Open()
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(DT)
                            con.Close()
                            DG_Temp.DataSource = DT
                            CT_ID = DG_Temp.Item(0, 0).Value.ToString
                            Prefix = DG_Temp.Item(1, 0).Value.ToString
                            T_Ref_Number.Text = DG_Temp.Item(2, 0).Value.ToString

                        Else
                            ' The category is looked up by its name. If the form has barcode
                            ' prefix text, it is upper-cased and placed before the category
                            ' prefix; for example "x" and "RG" give "XRG". If the lookup fails,
                            ' the category and CT_ID are cleared.
                            Try
                                sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                                adp = New SqlDataAdapter(cmd)
                                Dim DT2 As New DataTable()
                                con.Open()
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(DT2)
                                con.Close()
                                DG_Temp.DataSource = DT2
                                CT_ID = DG_Temp.Item(0, 0).Value.ToString
                                If T_Barcode_Prefix.Text.Trim <> "" Then
                                    Prefix = T_Barcode_Prefix.Text.ToUpper & DG_Temp.Item(1, 0).Value.ToString
                                Else
                                    Prefix = DG_Temp.Item(1, 0).Value.ToString
                                End If

                            Catch

                                con.Close()
                                CB_Category.Text = ""
                                CT_ID = ""
                            End Try
                            Try
                                ' The next reference number is the highest Ref_Number stored under
                                ' License_Prefix plus Prefix, plus one; for example, a maximum of
                                ' 104 gives 105. When no rows match, MAX returns NULL, CInt of its
                                ' empty text throws, and the Catch starts numbering at "101".
                                sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Prefix", Frm_LOGO.License_Prefix & Prefix.Trim)
                                adp = New SqlDataAdapter(cmd)
                                Dim DT1 As New DataTable()
                                con.Open()
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(DT1)
                                con.Close()
                                DG_Temp.DataSource = DT1
                                T_Ref_Number.Text = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
                            Catch
                                T_Ref_Number.Text = "101"
                                con.Close()
                            End Try
                        End If
                    Catch
                    End Try
                    ' The catalog checkbox is stored as "1" or "0" in Show_Catalog.
                    Dim Sc_Flag As String
                    If CB_Show_Catalog.Checked Then
                        Sc_Flag = "1"
                    Else
                        Sc_Flag = "0"
                    End If
                    ' The insert creates a base inventory row of type 'Production', with fixed
                    ' blanks and zeros for fields production does not supply. SCOPE_IDENTITY
                    ' returns the new Id into I_ID, which every later update of this row and the
                    ' image and Shopify steps depend on.
                    sql = "Insert into Inventory (Item_Group,Origin,Location,Collection,Gold_External_Calculation,Weight_Pending,Default_Discount,Warehouse,Gold_Ounce,Silver_Ounce,Platinum_Ounce,PO_ID,
                    Fixed_Selling_Price,Fixed_Cost_Price,
                        Inventory_Type,Entry_Date,Counter,Employee,Delete_Flag,Show_Catalog, Secondary_Currency_Flag) 
                values ('','','',@Collection,'0','0','0',@Warehouse,@Gold_Ounce,@Silver_Ounce,
                @Platinum_Ounce,
                @PO_ID,
                @Fixed_Selling_Price,@Fixed_Cost_Price,'Production',@Entry_Date,@Counter,
                        @Employee,'0',@Show_Catalog,'0') ; SELECT SCOPE_IDENTITY()"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
                    cmd.Parameters.AddWithValue("@Silver_Ounce", "" & Frm_Main.Silver_Ounce)
                    cmd.Parameters.AddWithValue("@Platinum_Ounce", "" & Frm_Main.Platinum_Ounce)
                    cmd.Parameters.AddWithValue("@PO_ID", "" & PO_ID)
                    cmd.Parameters.AddWithValue("@Fixed_Selling_Price", "" & Fixed_Selling_Price)
                    cmd.Parameters.AddWithValue("@Fixed_Cost_Price", "" & Fixed_Cost_Price)
                    cmd.Parameters.AddWithValue("@Entry_Date", "" & Entry_Date)
                    cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Show_Catalog", Sc_Flag)
                    con.Open()
                    I_ID = cmd.ExecuteScalar()
                    con.Close()
                    ' When images are kept as files, a chosen file is copied with
                    ' Create_Inventory_Image. Otherwise the row points to an Empty.jpg placeholder
                    ' in the gallery folder. When images are kept in the database,
                    ' Update_DB_IMAGE_Inventory stores them further down.
                    If Frm_Main.Images_Location <> "DB" Then
                        If File_Name <> "" Then
                            Create_Inventory_Image()
                        Else
                            File_Name = "Empty.jpg"
                            Inventory_Directory = "C:\Backoffice\Gallery\"
                        End If
                    End If

                    ' With no prefix resolved, Existing_Ref is reset and the category change
                    ' handler is run again. The barcode line is then rebuilt from Prefix and the
                    ' reference number.
                    If Prefix = "" Then
                        Existing_Ref = "0"
                        CB_Category_SelectedIndexChanged(Nothing, Nothing)
                        T_Line1.Text = Prefix & T_Ref_Number.Text
                    End If
                    ' When approval is needed, the quantity is held in Qty_Pending with Qty set to
                    ' 0; otherwise it goes straight to Qty. The Barcode column is Prefix
                    ' concatenated with the reference number.
                    sql = "Update Inventory set S_ID='0' , CT_ID=@CT_ID , "
                    If CB_Approval_Needed.Checked = True Then
                        sql += "   Qty='0'  , Qty_Pending=@Qty, "
                    Else
                        sql += "   Qty=@Qty , Qty_Pending='0', "
                    End If


                    sql += "Category=@Category ,Prefix=@Prefix , Ref_Number=@Ref_Number , Barcode=@Barcode , " &
                        "Description=@Description ,Image_File_Name =@Image_File_Name ,Image_File_Directory=@Image_File_Directory ,G_Item_Type='Piece'" &
                        " Where Id=@Id "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@CT_ID", "" & CT_ID)
                    cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
                    cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                    cmd.Parameters.AddWithValue("@Prefix", "" & Prefix)
                    cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Image_File_Name", "" & File_Name)
                    cmd.Parameters.AddWithValue("@Image_File_Directory", Inventory_Directory & File_Name)
                    cmd.Parameters.AddWithValue("@Id", "" & I_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The six label lines are written in a separate update. A failure here only
                    ' closes the connection, and the rest of the save still runs.
                    Try
                        sql = "Update Inventory set Line1=@Line1 , Line2=@Line2 , Line3=@Line3 , Line4=@Line4 , Line5=@Line5 , Line6=@Line6 Where Id=@Id "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
                        cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
                        cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
                        cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
                        cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
                        cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
                        cmd.Parameters.AddWithValue("@Id", "" & I_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Catch
                        con.Close()
                    End Try

                    ' Empty cost and weight boxes are set to "0" so the CDbl sum for labor below
                    ' can convert them and zeros are stored instead of blanks.
                    If T_P_Equivalent_Gold_18K.Text = "" Then T_P_Equivalent_Gold_18K.Text = "0"
                    If T_P_Equivalent_Silver_925.Text = "" Then T_P_Equivalent_Silver_925.Text = "0"
                    If T_P_Equivalent_Platinum.Text = "" Then T_P_Equivalent_Platinum.Text = "0"
                    If T_P_Total_Other_Cost.Text = "" Then T_P_Total_Other_Cost.Text = "0"
                    If T_P_Total_Labor_Selling.Text = "" Then T_P_Total_Labor_Selling.Text = "0"
                    If T_P_Total_Diamond_Stones.Text = "" Then T_P_Total_Diamond_Stones.Text = "0"
                    If T_P_Overall_Cost.Text = "" Then T_P_Overall_Cost.Text = "0"
                    If T_P_Selling_Price.Text = "" Then T_P_Selling_Price.Text = "0"
                    If T_P_Total_Cost.Text = "" Then T_P_Total_Cost.Text = "0"
                    If T_P_Margin_Profit.Text = "" Then T_P_Margin_Profit.Text = "0"

                    ' This must follow the insert, because the image is written to the row
                    ' identified by I_ID.
                    Update_DB_IMAGE_Inventory()

                    Dim Total_Diamonds_Weight As String
                    ' The query sums the carats of non-deleted white diamond, colored stone and
                    ' black diamond lines on this production order; the result is stored as
                    ' MD_Carat.
                    sql = "Select sum(Carat) from Production_Details PD Where PD.PO_ID =@PO_Number
                            and PD.Type in ('White Diamond', 'Colored Stone', 'Black Diamond') and PD.Delete_Flag='0'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT22 As New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT22)
                    con.Close()
                    If DT22.Rows.Count > 0 Then
                        Total_Diamonds_Weight = DT22.Rows(0).ItemArray(0).ToString
                    Else
                        Total_Diamonds_Weight = "0"
                    End If

                    ' The update writes the production cost and selling figures. Total labor is
                    ' other cost plus labor selling; for example 20 and 35 store "55". The total
                    ' cost is also saved as the cost before margin, with the margin increase set
                    ' to "0".
                    sql = "Update Inventory Set 
                MD_Carat=@MD_Carat,
                T_Equivalent_Gold_18K =@Gold_18K, T_Equivalent_Silver_952=@Silver_925, T_Equivalent_Platinum=@Platinum, T_Total_Labor =@Total_Labor, T_Total_Diamonds_Stones=@Diamonds_Stones, T_Overall_Cost=@Overall_Cost, T_Overall_Selling=@Overall_Selling, T_Profit_Percentage=@Profit_Percentage, T_Total_Selling=@Total_Selling, T_Total_Cost=@Total_Cost ,
                T_Total_Cost_before_Margin=@Total_Cost , T_Total_Cost_Margin_Increase='0'
               where id =@Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@MD_Carat", Total_Diamonds_Weight)
                    cmd.Parameters.AddWithValue("@Gold_18K", T_P_Equivalent_Gold_18K.Text)
                    cmd.Parameters.AddWithValue("@Silver_925", T_P_Equivalent_Silver_925.Text)
                    cmd.Parameters.AddWithValue("@Platinum", T_P_Equivalent_Platinum.Text)
                    cmd.Parameters.AddWithValue("@Total_Labor", CStr(CDbl(T_P_Total_Other_Cost.Text) + CDbl(T_P_Total_Labor_Selling.Text)))
                    cmd.Parameters.AddWithValue("@Diamonds_Stones", T_P_Total_Diamond_Stones.Text)
                    cmd.Parameters.AddWithValue("@Overall_Cost", T_P_Overall_Cost.Text)
                    cmd.Parameters.AddWithValue("@Overall_Selling", T_P_Overall_Selling.Text)
                    cmd.Parameters.AddWithValue("@Profit_Percentage", T_P_Margin_Profit.Text)
                    cmd.Parameters.AddWithValue("@Total_Selling", T_P_Selling_Price.Text)
                    cmd.Parameters.AddWithValue("@Total_Cost", T_P_Total_Cost.Text)
                    cmd.Parameters.AddWithValue("@Id", "" & I_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' An audit row records the stock entry with source 'Production To Stock', the
                    ' equivalent weights, the quantity and the PO number as remarks.
                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, 
                    Source,Weight_Gold,Weight_Silver,Weight_Platinum,Stock_Qty,Remarks) values (  @Warehouse,@Employee,@Barcode,
                @Description,@Qty,
                @Entry_Date,'Production To Stock',@Weight_Gold,
                @Weight_Silver,@Weight_Platinum,@Stock_Qty,@Remarks )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                    cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Weight_Gold", T_P_Equivalent_Gold_18K.Text)
                    cmd.Parameters.AddWithValue("@Weight_Silver", T_P_Equivalent_Silver_925.Text)
                    cmd.Parameters.AddWithValue("@Weight_Platinum", T_P_Equivalent_Platinum.Text)
                    cmd.Parameters.AddWithValue("@Stock_Qty", T_QTY.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_PO_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The production order is linked to the inventory barcode shown in T_Line1.
                    sql = "Update Production_Order set 
                            Inventory_Ref_Number=@Inventory_Ref_Number
                            Where Id=@PO_ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Inventory_Ref_Number", T_Line1.Text)
                    cmd.Parameters.AddWithValue("@PO_ID", "" & PO_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' When approval is needed, a branch transfer log row is added with
                    ' Approval_Required set to "1", source 'Production Order' and the chosen
                    ' warehouse as target. TO_ID is the current maximum plus one, for example 41
                    ' becomes 42, or "1" when the query fails or the table is empty.
                    If CB_Approval_Needed.Checked Then
                        Dim TO_ID As String
                        Dim TI_ID As String

                        Dim DT3 As New DataTable
                        Try
                            sql = " Select Max(TO_ID) from  Transfer_Branch_Log  "
                            cmd = New SqlCommand(sql, con)
                            adp = New SqlDataAdapter(cmd)
                            con.Open()
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(DT3)
                            con.Close()
                            TO_ID = CStr(CInt(DT3.Rows(0).Item(0)) + 1)

                        Catch
                            TO_ID = "1"
                            Try
                                con.Close()
                            Catch

                            End Try

                        End Try

                        sql = "Insert into Transfer_Branch_Log (
Transferred_by,TO_ID,Source, Target, Barcode, Description, Entry_Date, Weight, QTY,Approval_Required
                    ) values ( @Transferred_by,@TO_ID, 'Production Order', @Target,
            @Barcode,@Description,@Entry_Date,@Weight
                    ,@QTY,'1'); SELECT SCOPE_IDENTITY()"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Transferred_by", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@TO_ID", TO_ID)
                        cmd.Parameters.AddWithValue("@Target", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
                        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                        cmd.Parameters.AddWithValue("@Weight", T_P_Equivalent_Gold_18K.Text)
                        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
                        con.Open()
                        TI_ID = cmd.ExecuteScalar()
                        con.Close()

                    End If

                    ' The barcode and sheet print on every stock save; because the status is
                    ' stock, Print_Prod_Sheet skips the receipt prompt. The Shopify form opens
                    ' only when its checkbox is ticked.
                    Print_Barcode()
                    Print_Prod_Sheet()

                    If CB_Post_Shopify.Checked Then
                        Post_Shopify()
                    End If


                End If
                ' This runs after every save that passed validation, including statuses other than
                ' the two finished ones.
                B_Back_Click(Nothing, Nothing)
            End If

        End If

    End Sub

    ''' <summary>
    ''' The method runs only when images are stored in the database and PB_Gallery1 has a background
    ''' image. It copies the image to a bitmap, resizes and pads it at scale 1.0 (using the
    ''' compressing variant with 500 when Compress_Images is "1"), and writes the JPEG bytes to
    ''' Image_DB for the row I_ID. The resized image, bitmap and stream are disposed after the
    ''' update.
    ''' </summary>
    Public Sub Update_DB_IMAGE_Inventory()

        If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
            sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim stream As New MemoryStream()
            Dim objBitmap As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim resizedImage As Image
            If Frm_Main.Compress_Images <> "1" Then
                resizedImage = ResizeAndPadImage(objBitmap, 1.0)
            Else
                resizedImage = ResizeAndPadImageWithCompression(objBitmap, 1.0, 500)
            End If
            resizedImage.Save(stream, Imaging.ImageFormat.Jpeg)
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = I_ID

            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = stream.ToArray()

            cmd.ExecuteNonQuery()
            con.Close()
            resizedImage.Dispose()
            objBitmap.Dispose()
            stream.Dispose()
        End If

    End Sub

    Public Sub Post_Shopify()
        Frm_Shopify_Push_Product.Inventory_ID = I_ID
        Frm_Shopify_Push_Product.T_Selling_Price.Text = T_P_Selling_Price.Text
        Frm_Shopify_Push_Product.T_SKU.Text = T_Line1.Text
        Frm_Shopify_Push_Product.T_Product_Type.Text = CB_Category.Text
        Frm_Shopify_Push_Product.T_Product_Title.Text = CB_Product.Text
        Frm_Shopify_Push_Product.T_Description.Text = CB_Product.Text & vbNewLine & T_Line3.Text & vbNewLine & T_Line4.Text & vbNewLine & T_Line5.Text & vbNewLine & T_Line6.Text

        ' An empty Directory falls back to the placeholder image, which is loaded from disk for
        ' the preview and also sent as the image path.
        If Directory = "" Then Directory = "C:\Backoffice\Gallery\Empty.jpg"
        Frm_Shopify_Push_Product.PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
        Frm_Shopify_Push_Product.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Frm_Shopify_Push_Product.T_Image.Text = Directory
        Frm_Shopify_Push_Product.T_Qty.Text = T_QTY.Text

        Frm_Shopify_Push_Product.T_Cost_Price.Text = T_P_Total_Cost.Text
        Frm_Shopify_Push_Product.Show()

    End Sub

    ''' <summary>
    ''' The receipt prompt appears only for statuses other than "Finished - Stock", and answering No
    ''' just skips it. The email form opens whenever Send Email is checked, whatever the status, and
    ''' receives the PO number and the client email.
    ''' </summary>
    Public Sub Print_Prod_Sheet()
        If CB_Product_Status.Text <> "Finished - Stock" Then

            Dim A As New Windows.Forms.DialogResult
            A = MessageBox.Show("Do you want to Print a production Receipt ?", "Confirm!", System.Windows.Forms.MessageBoxButtons.YesNo)
            Select Case A
                Case Windows.Forms.DialogResult.Yes
                    Frm_Print_Production_Order.PO_Number = T_PO_Number.Text
                    Frm_Print_Production_Order.Show()
            End Select
        End If

        If CB_Send_Email.Checked Then
            Frm_Print_Production_Order_Email.PO_Number = T_PO_Number.Text
            Frm_Print_Production_Order_Email.Email = Email
            Frm_Print_Production_Order_Email.Show()
        End If
    End Sub

End Class
