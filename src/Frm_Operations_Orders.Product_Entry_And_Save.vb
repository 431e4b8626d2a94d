' Drives the product-entry panel of the manufacturing order form: starting a new order with its
' next reference number, attaching a picture, adding gem and service detail lines, and saving,
' soft-deleting or leaving the product. Gem and service lines go into Manufacturing_Details with
' RM_ID set to P_ID, and the product row is updated or flagged by the same P_ID, so every write is
' tied to whatever P_ID holds at that moment. Each database step opens and closes the shared con
' and reuses the shared sql, cmd and adp fields. Saving runs B_Save_Close_Click, then
' Save_Remodel, then Update_Product, which may notify the client and open an appraisal before
' B_Back_Click returns to the summary tab.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class Frm_Operations_Orders
    Inherits System.Windows.Forms.Form

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' The lookup form reads Receiver to decide where the chosen client is sent back to.
        Frm_LookUp.Receiver = "Client Manufacturing"
        Frm_LookUp.Show()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click

        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        ' Any failure while loading the chosen file, such as a cancelled dialog or a file that is
        ' not an image, is swallowed and the picture box keeps its previous image.
        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' The picture is kept as BackgroundImage rather than Image, because Update_Product
            ' only saves BackgroundImage to the database.
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try

    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Orders"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        ' Returns from the detail panel to the summary: the summary page is added back before the
        ' details page is removed, then the list of pending orders is queried again. Delete and
        ' save both end here, so the summary always reflects the latest write.
        P_Product.Visible = False
        B_Create_Product.Visible = True
        TC_Production.Controls.Add(TP_Summary)
        TP_Summary.Show()
        Load_Details()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
        Search_Pending_Orders_Query()


    End Sub
    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub
    Private Sub T_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_Name_Mobile.TextChanged

    End Sub

    Private Sub B_New_REMODEL_Click(sender As Object, e As EventArgs) Handles B_New_REMODEL.Click
        ' Starts a new order on the details tab. Clear_Boxes empties Prefix, so Prefix has to be
        ' set after it; otherwise Load_Next_Ref would find Prefix empty and leave the reference
        ' box blank.
        Receiver = "New"
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        Clear_Boxes()
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        Prefix = "MF"
        P_Details.Enabled = True
        Load_Next_Ref()

    End Sub

    Private Sub T_MO_Reference_TextChanged(sender As Object, e As EventArgs) Handles T_MO_Reference.TextChanged

    End Sub
    ''' <summary>
    ''' Resets the entry fields, the shared ids and the picture so a new order does not inherit the
    ''' previous product, and hides the delete button because there is nothing to delete yet.
    ''' </summary>
    Sub Clear_Boxes()
        T_Description_Job.Clear()
        T_Serial_Number.Clear()
        B_Create_Product.Text = "CREATE ORDER"
        C_ID = ""
        SC_ID = ""
        P_ID = ""
        T_Ref_Number.Clear()
        Client_Id = ""
        Prefix = ""
        PB_Gallery1.Image = Nothing
        PB_Gallery1.BackgroundImage = Nothing
        T_Client_Name.Clear()
        C_ID = ""
        T_Client_Name.Text = "Select Client"
        B_Delete_Product.Visible = False
    End Sub
    Private Sub T_MO_Serial_TextChanged(sender As Object, e As EventArgs) Handles T_MO_Serial.TextChanged

    End Sub

    ''' <summary>
    ''' Builds the next reference number as Prefix followed by the highest stored ref for that
    ''' prefix plus one. For example, with Prefix "MF" and a highest ref of 105, the box shows
    ''' "MF106". Nothing happens when Prefix is empty.
    ''' </summary>
    Sub Load_Next_Ref()

        If Prefix <> "" Then
            Try

                sql = " select Max(ref) FROM Product where Prefix=@Prefix "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = Prefix
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' The result is bound to the DG_Temp grid, and its first cell is read back as the
                ' current maximum.
                DG_Temp.DataSource = dt
                Next_Ref = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1

            Catch
                ' When no product has this prefix, Max returns NULL, its text is empty and CInt
                ' throws, so numbering starts at 101 and the first reference becomes "MF101". Any
                ' other failure also lands here, and the connection is closed.
                Next_Ref = "101"
                con.Close()

            End Try

            T_Ref_Number.Text = Prefix + Next_Ref
            P_Details.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Soft delete: after a confirmation that defaults to No, the product row is kept but flagged
    ''' with delete_Flag '1', together with the upper-cased user name and the current time as text.
    ''' Its detail lines are not touched here.
    ''' </summary>
    Private Sub B_Delete_Product_Click(sender As Object, e As EventArgs) Handles B_Delete_Product.Click
        Dim msg, style, title, response

        msg = "Are you sure you want to Delete the Product along with its details ?"
        style = MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        title = "Confirm Delete !"
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

        If response = MsgBoxResult.Yes Then

            sql = " update Product set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            B_Back_Click(Nothing, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set, so
    ''' Row_Material_Check runs twice per switch. It only sets fixed values, so running it twice
    ''' gives the same result.
    ''' </summary>
    Private Sub RB_G_Own_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_G_Own_Material.CheckedChanged
        Row_Material_Check()

    End Sub
    Private Sub RB_G_Stock_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_G_Stock_Material.CheckedChanged
        Row_Material_Check()

    End Sub
    ''' <summary>
    ''' Own material carries no gold cost, so both gold prices are forced to "0" and the stock
    ''' import button is hidden. Stock material shows the button again but leaves the prices as they
    ''' are.
    ''' </summary>
    Sub Row_Material_Check()

        If RB_G_Own_Material.Checked Then
            T_Cost_Price_Gold.Text = "0"
            T_Selling_Price_Gold.Text = "0"
            BP_Gold_Import.Visible = False

        Else
            BP_Gold_Import.Visible = True
        End If

    End Sub

    Private Sub RB_ST_Own_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_ST_Own_Material.CheckedChanged
        Gems_Check()
    End Sub

    Private Sub RB_ST_Stock_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_ST_Stock_Material.CheckedChanged
        Gems_Check()
    End Sub

    ''' <summary>
    ''' Applies the same rule as Row_Material_Check to stones: own stones are priced at "0" and
    ''' cannot be imported from stock.
    ''' </summary>
    Sub Gems_Check()

        If RB_ST_Own_Material.Checked Then
            T_Cost_Price_Stones.Text = "0"
            T_Selling_Price_Stones.Text = "0"
            BP_Gems_Import.Visible = False

        Else
            BP_Gems_Import.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Inserts one gem line for the current product, refreshes the detail list and clears the
    ''' inputs for the next stone.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Dim Source As String = ""
        If RB_G_Own_Material.Checked Then
            Source = "Own Material"
        Else
            Source = "Stock Material"
        End If


        ' Empty import values and prices are turned into "0" before the insert, so the row never
        ' stores blank flags or prices. The zeroed prices are also written back into the text
        ' boxes.
        If Import_Flag_Gems = "" Then
            Import_Flag_Gems = "0"
        End If

        If T_Cost_Price_Stones.Text = "" Then
            T_Cost_Price_Stones.Text = "0"
        End If

        If T_Selling_Price_Stones.Text = "" Then
            T_Selling_Price_Stones.Text = "0"

        End If


        sql = " Insert into  Manufacturing_Details (Type,RM_ID, Entry_Date, Modified_By,
                Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Cost_Price,Selling_Price,Delete_Flag,Import_Flag,Source,Import_From )
                    Values (@Type,@RM_ID, @Entry_Date, @Modified_By, 
               @Carat,
                @Cut, @Clarity, @Color, @Stones, @Stone_Type, @Dimensions, @Certificate_Number,
              @Approximate_Weight, @Cost_Price,@Selling_Price,
                   @Delete_Flag,@Import_Flag,@Source,@Import_From )
    
                "
        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
        cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Gems"
        cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
        cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
        cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
        cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
        cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
        cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Stones.Text
        cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Stones.Text
        cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gems
        cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gems
        cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = "Gems"
        ' The approximate-weight checkbox is stored as the text "1" or "0".
        If CB_Approximate_Weight.Checked Then
            cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
        Else
            cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"

        End If
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"

        cmd.ExecuteNonQuery()
        con.Close()
        ' Refreshes the detail list before the inputs are cleared.
        Load_Details()

        T_Carat.Clear()
        CB_Clarity.Text = ""
        CB_Cut.Text = ""
        CB_Color.Text = ""
        T_Stones_Count.Clear()
        CB_Stone_Name.Text = ""
        T_Dimensions.Clear()
        T_Certificate_Number.Clear()
        T_Cost_Price_Stones.Clear()
        T_Selling_Price_Stones.Clear()
        CB_Approximate_Weight.Checked = False
        ' Resets the gem import state so the next stone is not recorded as imported from the
        ' previous stock item.
        Import_Flag_Gems = ""
        Import_From_Gems = ""

    End Sub

    ''' <summary>
    ''' Adds a service line such as labour to the current product. It follows the same pattern as
    ''' B_Add_Click, with Type "Other Services" and Source "Services", and empty prices default to
    ''' "0".
    ''' </summary>
    Private Sub B_Services_Add_Click(sender As Object, e As EventArgs) Handles B_Services_Add.Click

        If T_Cost_Price_Services.Text = "" Then
            T_Cost_Price_Services.Text = "0"
        End If

        If T_Selling_Price_Services.Text = "" Then
            T_Selling_Price_Services.Text = "0"

        End If

        Dim Source As String = "Services"

        sql = " Insert into  Manufacturing_Details (Type,RM_ID, Entry_Date, Modified_By,
              Delete_Flag,Service_Type,Service_Description,Cost_Price,Selling_Price,Source )
                    Values (@Type,@RM_ID, @Entry_Date, @Modified_By,
              @Delete_Flag,@Service_Type,@Service_Description,@Cost_Price,@Selling_Price,@Source)
    
                "
        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text

        cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Other Services"
        cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_Type_Of_Service.Text
        cmd.Parameters.Add("@Service_Description", SqlDbType.NVarChar).Value = T_Services_Description.Text
        cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Services.Text
        cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Services.Text
        cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Source
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"

        cmd.ExecuteNonQuery()
        con.Close()
        CB_Type_Of_Service.Text = ""
        T_Cost_Price_Services.Clear()
        T_Selling_Price_Services.Clear()
        T_Services_Description.Clear()
        Load_Details()

    End Sub


    Private Sub B_Gold_Import_Click(sender As Object, e As EventArgs) Handles BP_Gold_Import.Click
        ' Sets up the shared stock-import popup for gold. It passes PD_ID and a Receiver tag so
        ' the popup knows where to return, and hides the quantity fields so only a weight is
        ' entered.
        Frm_Popup_Import_Stock.PD_ID = PD_ID

        Frm_Popup_Import_Stock.Receiver = "Manufacturing Gold"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False


        Frm_Popup_Import_Stock.Show()

    End Sub

    Private Sub T_Total_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Selling_Price.TextChanged
        ' Recomputes VAT and the total including VAT whenever the selling total changes. For
        ' example, with a selling total of 200 and VAT_Percentage 11, VAT is 200 × 0.01 × 11 = 22
        ' and the total is 222. Text that CDbl cannot read raises an exception here, because no
        ' handler surrounds it.
        If T_Total_Selling_Price.Text <> "" Then
            T_Total_VAT.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) * 0.01 * VAT_Percentage, 2)
            T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)
        End If
    End Sub

    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product_Status.SelectedIndexChanged
        ' A pending order cannot notify the client, so every channel is unchecked and hidden.
        ' Unchecking matters because Update_Product sends on the checked state alone.
        If CB_Product_Status.Text = "Pending" Then
            CB_Send_SMS.Checked = False
            CB_Send_EMAIL.Checked = False
            CB_Send_Whatsapp.Checked = False

            CB_Send_EMAIL.Visible = False
            CB_Send_SMS.Visible = False
            CB_Send_Whatsapp.Visible = False
            P_SMS.Visible = False

        ElseIf CB_Product_Status.Text = "Finished" Then

            ' When automatic SMS is enabled in the main settings, SMS is pre-checked for finished
            ' orders. The panel and all channels are shown either way.
            If Frm_Main.Repair_SMS_Automatic = "1" Then
                CB_Send_SMS.Checked = True
                P_SMS.Visible = True

            End If

            P_SMS.Visible = True
            CB_Send_SMS.Visible = True
            CB_Send_EMAIL.Visible = True
            CB_Send_Whatsapp.Visible = True
        End If

    End Sub
    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click

        ' A pending order is saved after one extra warning that it will not be billed. Other
        ' statuses are first checked against open Sales Order and Appraisal forms. And does not
        ' short-circuit in VB, so every part of each condition is evaluated.
        If CB_Product_Status.Text = "Pending" Then

            If Cls_Other_Functions.LocalizedMsgBox("Manufacturing Order will not be billed, as the status is pending. Proceeding will just save the order and not the bill, Are you sure you want to proceed ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Confirm !") = MsgBoxResult.Yes Then

                Save_Remodel()
            Else
                Exit Sub
            End If
        Else

            ' Saving is blocked while a Sales Order form is open for a different client and
            ' repairs are billed (setting "1"), so the order is never pushed onto another client's
            ' sale.
            If Frm_Main.Bill_Repairs = "1" And (Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any) And Frm_Operations_Sales_Order.C_ID <> Client_Id Then

                Cls_Other_Functions.LocalizedMsgBox("Sales Order is open for a different Client, Need to close before proceeding with Push to Sales", MsgBoxStyle.Information)

            ElseIf CB_Valuation.Checked = "True" And (Application.OpenForms.OfType(Of Frm_Operations_Appraisal).Any) And Frm_Operations_Appraisal.C_ID <> Client_Id Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Appraisal Order first", MsgBoxStyle.Information)

            Else

                Save_Remodel()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then checks the required fields. Only when both are present does it
    ''' call Update_Product; otherwise the user only sees a message and nothing is written.
    ''' </summary>
    Sub Save_Remodel()
        Dim msg, style, title, response

        msg = "Are you sure you want to Update the Product Entry ?"
        style = MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        title = "Confirm Update !"
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = MsgBoxResult.Yes Then
            If T_Ref_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information)

            ElseIf CB_Product_Status.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product Status Is Mandatory", MsgBoxStyle.Information)

            Else

                ' Empty totals become "0" so the CDbl calls in Update_Product do not fail. Setting
                ' the selling total also fires its TextChanged handler, which zeroes VAT and the
                ' total including VAT.
                If T_Total_Cost_Price.Text = "" Then
                    T_Total_Cost_Price.Text = "0"
                End If

                If T_Total_Selling_Price.Text = "" Then
                    T_Total_Selling_Price.Text = "0"
                End If

                Update_Product()
            End If

        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Writes the product header, then the picture, then sends notifications and offers a
    ''' valuation, and always finishes by returning to the summary.
    ''' </summary>
    Sub Update_Product()

        ' VAT and the total including VAT are recomputed from the selling total just before
        ' saving, so the stored figures always agree with it. All values are sent as text
        ' parameters.
        T_Total_VAT.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) * 0.01 * VAT_Percentage, 2)
        T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)

        sql = " Update product set
                            Serial_number=@Serial_number,
                              Client_Id=@Client_ID,Total_Cost_Price=@Total_Cost_Price,VAT_Percentage=@VAT_Percentage,
                                Total_Selling_Price=@Total_Selling_Price,Total_VAT=@Total_VAT,Status=@Status,Total_TTC=@Total_TTC,
                                Counter=@Counter,Employee=@Employee,Last_Modified=@Last_Modified,Last_Modified_by=@Last_Modified_by,
                                Description=@Description,Expected_Delivery_Date=@Expected_Delivery_Date
                            Where ID=@ID  "
        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
        cmd.Parameters.Add("@Serial_number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
        cmd.Parameters.Add("@Client_ID", SqlDbType.NVarChar).Value = Client_Id
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Job.Text
        cmd.Parameters.Add("@Total_Cost_Price", SqlDbType.NVarChar).Value = T_Total_Cost_Price.Text
        cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.NVarChar).Value = T_Total_Selling_Price.Text
        cmd.Parameters.Add("@VAT_Percentage", SqlDbType.NVarChar).Value = VAT_Percentage
        cmd.Parameters.Add("@Total_VAT", SqlDbType.NVarChar).Value = T_Total_VAT.Text
        cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = CB_Product_Status.Text
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee.Text
        cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Last_Modified_by", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text

        cmd.ExecuteNonQuery()
        con.Close()

        ' The image column is updated only when a picture is shown. Without a picture, the stored
        ' image is left unchanged rather than erased.
        If PB_Gallery1.BackgroundImage IsNot Nothing Then

            sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            Dim strm As New MemoryStream
            ' The image goes through a fresh Bitmap and one of the resize helpers, chosen by the
            ' Compress_Images setting, before it is encoded as JPEG into the byte array.
            Dim bPic As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim img As Image
            If Frm_Main.Compress_Images <> "1" Then
                img = Cls_Other_Functions.ResizeAndPadImage(bPic, 1)
            Else
                img = Cls_Other_Functions.ResizeAndPadImageWithCompression(bPic, 1, 500)
            End If

            img.Save(strm, Drawing.Imaging.ImageFormat.Jpeg)
            img.Dispose()
            bPic.Dispose()

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = strm.ToArray
            cmd.ExecuteNonQuery()
            con.Close()
            strm.Dispose()

        End If

        ' A finished order runs Save_Client and notifies the client on each checked channel. The
        ' email is sent last because Send_Email_To_Client rewrites the shared SMS_BODY, so SMS and
        ' WhatsApp receive the plain message.
        If CB_Product_Status.Text = "Finished" Then
            Save_Client()

            SMS_BODY = "Your Manufacturing Order Is ready, you may come And pick it up."
            If CB_Send_SMS.Checked Then

                Send_SMS_To_Client()

            End If

            If CB_Send_Whatsapp.Checked Then

                Send_Whatsapp_To_Client()

            End If

            If CB_Send_EMAIL.Checked = True Then
                Send_Email_To_Client()
            End If

        End If

        If CB_Valuation.Checked = True Then
            If Cls_Other_Functions.LocalizedMsgBox("Do you want to create a customer Valuation ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Confirm !") = MsgBoxResult.Yes Then

                ' Fills the appraisal form with this client, the product id, the selling total,
                ' Total_Weight and the picture before showing it.
                Frm_Operations_Appraisal.C_ID = Client_Id
                Frm_Operations_Appraisal.T_Name.Text = T_Client_Name.Text
                Frm_Operations_Appraisal.Mobile = Mobile
                Frm_Operations_Appraisal.T_Address.Text = Address
                Frm_Operations_Appraisal.Receiver = "Manufacturing"
                Frm_Operations_Appraisal.RM_ID = P_ID
                Frm_Operations_Appraisal.T_PRICE.Text = T_Total_Selling_Price.Text
                Frm_Operations_Appraisal.T_Weight_Gold.Text = Total_Weight
                Frm_Operations_Appraisal.PB_Gallery1.BackgroundImage = PB_Gallery1.BackgroundImage
                Frm_Operations_Appraisal.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                Frm_Operations_Appraisal.Show()
            End If
        End If

        B_Back_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the client email from SMS_BODY by adding a greeting, optional balance lines and a
    ''' signature, then sends it without an attachment to the address in Email.
    ''' </summary>
    Sub Send_Email_To_Client()
        Dim EMAIL_Subject As String = Frm_Main.Soft_Name & " - Manufacturing Order Notification"

        SMS_BODY = "Dear " & T_Client_Name.Text & vbNewLine & SMS_BODY

        Dim Email_Signature As String

        If RB_Total_Balance.Checked Then

            ' Reads the client's current money and gold balances. A client id that matches no row
            ' makes Rows(0) throw.
            sql = "Select account_Balance, Account_balance_Gold from Clients where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Balance_After = dt.Rows(0).ItemArray(0).ToString
            Balance_After_Gold = dt.Rows(0).ItemArray(1).ToString

            ' The total is always added. Each balance is added only when it is not zero: with a
            ' total of 222, a balance of 0 and a gold balance of 5, only the Total and Balance
            ' Gold lines appear.
            SMS_BODY += vbNewLine & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_TTC.Text
            If Balance_After <> 0 Then
                SMS_BODY += vbNewLine & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After
            End If
            If Balance_After_Gold <> 0 Then
                SMS_BODY += vbNewLine & " Balance Gold : " & Balance_After_Gold
            End If

        End If
        ' The signature adds the business name from the main form and a fixed footer line below
        ' the message.
        Email_Signature = vbNewLine & SMS_BODY & vbNewLine & vbNewLine & vbNewLine & "Best Regards," & vbNewLine & vbNewLine & Frm_Main.Business_Name & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "       Powered by Contoso Apps www.contosoapps.example +10000000000"

        C_Send_Email.Fn_Send_Email_No_Attachment("1", EMAIL_Subject, Email_Signature, Email)
    End Sub

End Class
