' Creates and edits a production order from this form and shows the gold used on it. Load_Next_Ref
' suggests the next reference number. B_Create_Order inserts the Production row on the first click
' and updates that same row on later clicks, switching on the create_Product flag. The upload
' buttons fill the shared Directory and File_Name fields and the two picture boxes. Create_Image
' copies the chosen file into a folder named after the order number, while Update_DB_IMAGE and
' Update_DB_IMAGE2 store the pictures in the row when images are kept in the database.
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    Sub Load_Details()
        ' Lists the gold lines of the order in PO_ID that have Gold_Flag '1' and Delete_Flag '0',
        ' joined to their supplier's name.
        sql = " Select  ID.ID, ID.Entry_Date," & vbCrLf &
              "  S.Name,Weight, Stock_Type, Labor_Gram, Labor_Fixed, Loss, Gold_Flag," & vbCrLf &
              "Imported_Barcode,Notes ,Modified_By,ID.S_ID,Add_Cost_Supplier " & vbCrLf &
                   "From Production_Service_Details ID, Suppliers S  " & vbCrLf &
                    "where PO_Number =@PO_ID and Gold_Flag='1'" & vbCrLf &
                    "and ID.Delete_Flag='0' " & vbCrLf &
                    "and ID.S_ID=S.ID" & vbCrLf &
                    ""

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_Gold.DataSource = dt4

        ' The ID column stays in the table but is hidden from the user.
        DG_Gold.Columns.Item("ID").Visible = False

        DG_Gold.Columns(0).Width = 130

        '#######################################################################################


        sql = " Select Sum(Weight) as [TotalWeight], Sum(Weight + Weight *0.01*Loss) as [TotalAfterLoss]," & vbCrLf &
              "                       Sum(Weight + Weight *0.01*Loss) *100 / Sum(Weight) - 100 as [AverageLoss]," & vbCrLf &
              "                    Sum((Weight*Labor_Gram) + Labor_Fixed  ) as [TotalLabor]," & vbCrLf &
              "          sum(case Stock_Type when  '18k' then (Weight + Weight*0.01*Loss)  when '8K' then  (Weight + Weight*0.01*Loss) *333/750 when '10K' then (Weight + Weight*0.01*Loss)*417/750 when '16K' then (Weight + Weight*0.01*Loss)*667/750 when '17K' then (Weight + Weight*0.01*Loss)*708/750 when '9K' then (Weight + Weight*0.01*Loss)*" &
              Frm_Main.Stock_Type_9K_Value & "/750 when '14K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_14K_Value & "/750  when '21K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_21K_Value & "/750 when '22K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_22K_Value & "/750 when '24K' then (Weight + Weight*0.01*Loss)*" & Frm_Main.Stock_Type_24K_Value & "/750 Else 0 END ) as [Equivalent18K]," & vbCrLf &
              "           sum(case Stock_Type when  'Silver' then (Weight + Weight*0.01*Loss)  Else 0 END ) as [EquivalentSilver]," & vbCrLf &
              "          sum(case Stock_Type when  'Platinum' then (Weight + Weight*0.01*Loss)  Else 0 END ) as [EquivalentPlatinum]" & vbCrLf &
              "        From Production_Service_Details ID, Suppliers S  " & vbCrLf &
              "        where PO_Number =@PO_ID and Gold_Flag='1'" & vbCrLf &
              "        and ID.Delete_Flag='0' " & vbCrLf &
              "        and ID.S_ID=S.ID" & vbCrLf &
              "        "

        ' The totals query runs over the same rows. AverageLoss is the percentage added by loss:
        ' for 10 g at loss 5 and 20 g at loss 2, TotalWeight is 30, TotalAfterLoss is 10.5 + 20.4
        ' = 30.9, and AverageLoss is 30.9 × 100 / 30 − 100 = 3. Equivalent18K scales each line's
        ' after-loss weight by its factor over 750, so 10.5 g of 10K counts as 10.5 × 417 / 750 ≈
        ' 5.84. The 9K, 14K, 21K, 22K and 24K factors come from Frm_Main and are pasted into the
        ' query text.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        Try

            ' Aggregates without GROUP BY return one row of NULLs when nothing matches, so a NULL
            ' TotalWeight means the order has no gold lines and every box shows 0.
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("TotalWeight")) Then


                ' Each value is rounded to two places. A conversion failure inside this block is
                ' caught and leaves the remaining boxes as they were.
                T_G_Total_Weight.Text = Math.Round(dt.Rows(0)("TotalWeight"), 2)
                T_G_Total_After_Loss.Text = Math.Round(dt.Rows(0)("TotalAfterLoss"), 2)
                T_G_Average_Loss.Text = Math.Round(dt.Rows(0)("AverageLoss"), 2)
                T_G_Total_Labor.Text = Math.Round(dt.Rows(0)("TotalLabor"), 2)
                T_G_Equivalent_Gold_18K.Text = Math.Round(dt.Rows(0)("Equivalent18K"), 2)
                T_G_Equivalent_Silver_952.Text = Math.Round(dt.Rows(0)("EquivalentSilver"), 2)
                T_G_Equivalent_Platinum.Text = Math.Round(dt.Rows(0)("EquivalentPlatinum"), 2)

            Else
                T_G_Total_Weight.Text = "0"
                T_G_Total_After_Loss.Text = "0"
                T_G_Average_Loss.Text = "0"
                T_G_Total_Labor.Text = "0"
                T_G_Equivalent_Gold_18K.Text = "0"
                T_G_Equivalent_Silver_952.Text = "0"
                T_G_Equivalent_Platinum.Text = "0"
            End If

        Catch

        End Try


    End Sub


    Private Sub BP_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' Receiver tags the request as "Production Order New" before the lookup form is shown.
        Frm_LookUp.Receiver = "Production Order New"
        Frm_LookUp.Show()
    End Sub

    Private Sub BP_Import_Gold_Click(sender As Object, e As EventArgs) Handles BP_Import_Gold.Click

        ' Sets up the popup for weight-only entry: it gets the current BARCODE and
        ' Stock_Description, its weight label reads Weight, and the quantity label and box are
        ' hidden. Show is not modal, so this handler returns at once.
        Frm_Popup_Import_Stock.External_Ref_Number = BARCODE
        Frm_Popup_Import_Stock.Stock_Description = Stock_Description
        Frm_Popup_Import_Stock.Receiver = "Production Gold Details"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False

        Frm_Popup_Import_Stock.Show()


    End Sub

    Private Sub BP_loup_Click(sender As Object, e As EventArgs) Handles BP_loup.Click
        ' Uses the same "Production Gold Details" tag as the import popup.
        Frm_LookUp.Receiver = "Production Gold Details"
        Frm_LookUp.Show()
    End Sub

    Private Sub BP_Upload_Tec_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Tec_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        Try

            ' Directory holds the full path and File_Name the bare name. Both fields are shared
            ' with the other upload button, so Create_Image copies whichever file was picked last.
            Directory = OpenFileDialog1.FileName

            File_Name = OpenFileDialog1.SafeFileName

            ' Zoom fits the whole picture inside the box. A file that cannot be read as an image
            ' is caught below.
            PB_Gallery2.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery2.BackgroundImageLayout = ImageLayout.Zoom


        Catch
        End Try
    End Sub

    Private Sub BP_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click

        ' Tags the capture request with the same "Production Order New" value that the client
        ' lookup uses.
        Frm_Capture_Image.Receiver = "Production Order New"
        Frm_Capture_Image.Show()


    End Sub

    Private Sub BP_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        Try

            ' Same shared fields as the second upload button, but the picture goes to PB_Gallery1.
            Directory = OpenFileDialog1.FileName

            File_Name = OpenFileDialog1.SafeFileName

            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


        Catch
        End Try
    End Sub



    Private Sub B_Create_Order_Click(sender As Object, e As EventArgs) Handles B_Create_Order.Click

        ' create_Product is "1" after B_New and "0" once the row exists, so it chooses between
        ' inserting a new order and updating the one in PO_ID. On this path each check stops at
        ' the first missing value.
        If create_Product = "1" Then

            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", vbInformation, "")
                Exit Sub
            End If

            If T_Description.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Item Description is mandatory", vbInformation, "")
                Exit Sub
            End If

            If T_PO_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Reference Number is mandatory", vbInformation, "")
                Exit Sub
            End If

            ' One timestamp is taken for the new row.
            Entry_Date = Now

            sql = "Insert into Production (Collection,Entry_Date,Counter,Employee,Delete_Flag)" & vbCrLf &
                  "values (@Collection,@Entry_Date,@Counter,@Employee,'0') ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            ' Appending an empty string turns a Nothing counter into empty text.
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            ' SCOPE_IDENTITY returns the new row's ID, which replaces the suggested number in
            ' PO_ID. From here on, PO_ID is the Production key that the image writes and the
            ' Update below match on ID.
            PO_ID = cmd.ExecuteScalar
            con.Close()

            ' The pictures are stored right after the insert so they target the new ID. Both calls
            ' do nothing unless images are kept in the database.
            Update_DB_IMAGE()
            Update_DB_IMAGE2()


            sql = "Insert into Production_PO_Number (Dummy_Field)" & vbCrLf &
                  "values (@PO_ID) ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
            con.Open()
            ' The reference number is replaced by a fresh identity from Production_PO_Number, the
            ' number the order is saved with.
            T_PO_Number.Text = cmd.ExecuteScalar
            con.Close()

            ' The file is copied into the order folder only when a real picture was chosen and
            ' images are not kept in the database. Otherwise the placeholder name and default
            ' gallery path are used. It runs after the number above, so the folder is named
            ' after it.
            If File_Name <> "" And File_Name <> "Empty.jpg" And Frm_Main.Images_Location <> "DB" Then
                Create_Image()
            Else
                File_Name = "Empty.jpg"
                PO_Directory = "C:\Backoffice\Gallery\"
            End If


            ' Writes the rest of the order into the row just inserted, with the order number
            ' obtained above and status Pending.
            sql = "Update Production Set  Collection=@Collection, C_ID=@C_ID, Qty=@Qty , PO_Number=@PO_Number, Description=@Description, Status='Pending' where id =@PO_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
            cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Once the order is saved, the product panel appears. create_Product becomes "0", so
            ' later clicks take the update path on this same row.
            P_Product.Visible = True

            Load_PO_Details()
            create_Product = "0"
            B_Create_Order.Text = "Update Product"
            Create_Online_Status()
        Else

            ' Here the checks form an ElseIf chain, so only the first missing value is reported
            ' and nothing is saved.
            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", vbInformation, "")

            ElseIf T_Description.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Item Description is mandatory", vbInformation, "")

            ElseIf T_PO_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Reference Number is mandatory", vbInformation, "")

            Else
                ' Same image rule as on insert. If T_PO_Number has been edited, the copy goes to a
                ' folder under the new number.
                If File_Name <> "" And File_Name <> "Empty.jpg" And Frm_Main.Images_Location <> "DB" Then
                    Create_Image()
                Else
                    File_Name = "Empty.jpg"
                    PO_Directory = "C:\Backoffice\Gallery\"
                End If


                sql = "Update Production Set  Collection=@Collection, C_ID=@C_ID, Qty=@Qty , PO_Number=@PO_Number, Description=@Description, Status='Pending' where id =@PO_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
                cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' On this path the pictures are written after the row update.
                Update_DB_IMAGE()
                Update_DB_IMAGE2()

                Cls_Other_Functions.LocalizedMsgBox("Product Details successfully updated", MsgBoxStyle.Information, "")

            End If

        End If

    End Sub


    Sub Load_PO_Details()
        ' Reads the Production rows that are not deleted and whose PO_Number matches PO_ID.
        sql = " select   Barcode, Category, Description, Warehouse, Collection, Status FROM Production
                where PO_Number=@PO_ID 
                and delete_Flag ='0' "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

    End Sub

    Sub Update_DB_IMAGE()
        ' Runs only when Images_Location is "DB" and the box holds a picture.
        If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then


            sql = " Update Production set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim ms As New IO.MemoryStream

            Dim bit As Bitmap
            ' Copies the picture into a new Bitmap and resizes and pads it, using the compression
            ' variant with its 500 argument when Compress_Images is "1". The result is saved as
            ' JPEG into memory, and its bytes are written to Image_DB of the row whose ID is
            ' PO_ID.
            bit = New Bitmap(PB_Gallery1.BackgroundImage)


            Dim img As Image

            If Frm_Main.Compress_Images = "1" Then
                img = Cls_Other_Functions.ResizeAndPadImageWithCompression(bit, 1.0, 500)
            Else
                img = Cls_Other_Functions.ResizeAndPadImage(bit, 1.0)
            End If


            img.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = PO_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
            cmd.ExecuteNonQuery()
            con.Close()
        End If
    End Sub

    Sub Update_DB_IMAGE2()
        ' Same steps as Update_DB_IMAGE, for the second picture box and the Image_DB2 column.
        If Frm_Main.Images_Location = "DB" And PB_Gallery2.BackgroundImage IsNot Nothing Then


            sql = " Update Production set
                            Image_DB2=@Image_DB2
                            Where ID=@ID  "

            Dim ms As New IO.MemoryStream

            Dim bit As Bitmap
            bit = New Bitmap(PB_Gallery2.BackgroundImage)


            Dim img As Image

            If Frm_Main.Compress_Images = "1" Then
                img = Cls_Other_Functions.ResizeAndPadImageWithCompression(bit, 1.0, 500)

            Else
                img = Cls_Other_Functions.ResizeAndPadImage(bit, 1.0)
            End If

            img.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = PO_ID
            cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms.ToArray
            cmd.ExecuteNonQuery()
            con.Close()
        End If
    End Sub

    Sub Create_Image()
        'GET The Path

        PO_Directory = Frm_Main.Production_Order_Directory
        ' A base of D:\Orders\ with order 105 gives D:\Orders\105\. The base is concatenated as
        ' is, so it must end with a separator.
        PO_Directory = PO_Directory & T_PO_Number.Text & "\"

        'Create The Directory

        If Not System.IO.Directory.Exists(PO_Directory) Then

            ' System.IO.Directory is written out in full because this form's own Directory field,
            ' the chosen file path, would otherwise shadow it.
            System.IO.Directory.CreateDirectory(PO_Directory)


        End If

        ' The copy is skipped when the chosen file already sits at the target path. A failure
        ' while copying is caught.
        If Directory <> PO_Directory & File_Name Then

            Try
                Cls_Image_Compress_Save.Image_Compress_Save(Directory, PO_Directory, File_Name)

            Catch

            End Try

        End If

    End Sub

    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        ' Resets the form for a new order. The details tab replaces the summary tab, the picture
        ' fields go back to the Empty.jpg placeholder and default gallery path, and quantity
        ' starts at 1.
        Receiver = "New"

        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        TC_Production.Controls.Remove(TP_Summary)

        TC_Production.SelectTab(TP_Details)

        Existing_Ref = "0"

        File_Name = "Empty.jpg"
        P_Product.Visible = False
        PO_Directory = "C:\Backoffice\Gallery\"
        T_Qty.Text = "1"
        P_Details.Enabled = True
        ' Fills T_PO_Number and PO_ID. create_Product is then set to "1", so the next Create click
        ' inserts.
        Load_Next_Ref()


        create_Product = "1"


        PB_Gallery1.BackgroundImage = Nothing
        PB_Gallery2.BackgroundImage = Nothing
        T_Description.Clear()

        Load_PO_Details()
    End Sub

    Sub Load_Next_Ref()
        Try
            ' Suggests the highest ref_number plus one, read back through DG_Temp. For example, a
            ' maximum of 250 gives 251.
            sql = " Select Max(ref_number) FROM Production "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            DG_Temp.DataSource = dt3


            ' On an empty table the maximum is NULL, the cell text is empty and CInt fails. The
            ' Catch then starts numbering at 101 and closes the connection the failure may have
            ' left open.
            T_PO_Number.Text = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1

        Catch
            T_PO_Number.Text = "101"
            con.Close()
        End Try
        P_Details.Enabled = True

        ' PO_ID takes the suggested number here, so Load_PO_Details and Load_Details look up that
        ' number until an insert replaces PO_ID with the new row's ID.
        PO_ID = T_PO_Number.Text
    End Sub

End Class
