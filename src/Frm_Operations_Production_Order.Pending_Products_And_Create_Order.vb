' Lists pending production orders in DG_Products using filter-driven SQL, and fills the weight,
' gold and carat totals beside the list. It also looks up a category's ID, barcode prefix and next
' inventory reference number, and creates or updates a production order with its picture. Every
' method shares the form-level sql, cmd, adp and con fields, opening and closing con around each
' query, so one query must finish before another reuses them. Pictures are stored as files, whose
' name and full path are saved on the order, or, when Frm_Main.Images_Location is "DB", as JPEG
' bytes in Image_DB through Update_DB_IMAGE. Creating an order follows a fixed sequence: insert a
' bare row to get its ID, take a new reference number, then update the row with all its details.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO

Partial Public Class Frm_Operations_Production_Order
    Inherits Form


    ''' <summary>
    ''' Each filter box adds its condition only when it has text, yet all six parameters are always
    ''' added; SQL Server ignores parameters the text does not use. Three queries run in order: the
    ''' order list, then the gold total, then the carat total.
    ''' </summary>
    Sub Load_Pending_Products_Query()

        ' The empty Catch lets this run when the grid has no column at index 1. Image_DB is
        ' selected first so that, in this mode, the picture data arrives with each row.
        If Frm_Main.Images_Location = "DB" Then
            DG_Products.DataSource = Nothing
            Try
                DG_Products.Columns.RemoveAt(1)
            Catch
            End Try
            sql = " Select  Image_DB,   p.ID, "

        Else
            sql = "  Select   p.ID, "
        End If
        ' A blank status counts as pending here, and only rows not flagged deleted are listed.
        ' Clients is joined through C_ID so the client name and mobile can be filtered.
        sql &= " Ref_Number,CC.Name,Inventory_Ref_Number As [Ref#],P.Description,
           Final_Weight,Employee,Entry_Date as [Received_Date],Expected_Delivery_Date,
        P.Image_File_Name,P.Image_File_Directory,Collection
            from Production_Order P,Clients CC 
            where CC.id = P.C_ID  And (status='Pending' or Status='') and p.Delete_Flag='0' 
                    "

        If T_Inv_Reference.Text <> "" Then
            sql &= " and Inventory_Ref_Number =@Inv_Reference "
        End If

        If T_SO_Reference.Text <> "" Then
            sql &= " and p.Ref_Number =@SO_Reference "
        End If

        If T_Gold_Weight_Filter.Text <> "" Then
            sql &= " and p.Final_Weight =@Gold_Weight "
        End If

        If T_Name_Mobile.Text <> "" Then
            ' Matches a substring of either the client name or the mobile, e.g. "55" finds any
            ' mobile containing 55.
            sql &= " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%') "
        End If

        If CB_Employee.Text <> "" Then
            sql &= " and P.Employee =@Employee "
        End If

        If T_Description_Filter.Text <> "" Then
            sql &= " and P.Description like '%' + @Description + '%' "
        End If

        ' Orders due soonest come first; ID breaks ties between orders with the same delivery
        ' date.
        sql &= "  order by P.Expected_Delivery_Date,p.ID Asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Inv_Reference", T_Inv_Reference.Text)
        cmd.Parameters.AddWithValue("@SO_Reference", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Gold_Weight", T_Gold_Weight_Filter.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_SO As New DataTable
        con.Open()
        Try
            ' ExecuteNonQuery runs the SELECT once without reading rows; Fill then runs it again
            ' to load dt_SO, and Finally closes con even if either throws.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_SO)
        Finally
            con.Close()
        End Try
        DG_Products.DataSource = dt_SO
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Products, "Image_DB")
        ' Layout is by index: the loop below reads column 11 as the picture file name and column
        ' 12 as its full path, so adding or reordering selected columns shifts these indexes.
        DG_Products.Columns(12).Visible = False
        DG_Products.Columns(11).Visible = False
        DG_Products.Columns(0).Width = 100
        DG_Products.Columns(1).Width = 100
        DG_Products.Columns(9).Width = 150
        DG_Products.Columns(10).Width = 180

        Try
            Dim SR As Integer = 0
            T_Total_Weight.Text = "0"
            ' Rows whose Final_Weight is NULL or not numeric throw in CDbl and are skipped, so
            ' weights 12.5, NULL and 7.5 total 20. The Count > 0 guard is needed because Do...Loop
            ' While runs its body once before testing.
            If dt_SO.Rows.Count > 0 Then

                Do
                    Try
                        T_Total_Weight.Text = CDbl(T_Total_Weight.Text) + CDbl(dt_SO.Rows(SR).Item("Final_Weight"))
                    Catch
                    End Try

                    ' In DB mode the picture comes from Image_DB, so only file mode loads images
                    ' here; a blank or "Empty.jpg" name, or a file that fails to load, shows the
                    ' gallery placeholder.
                    If Frm_Main.Images_Location = "DB" Then
                    Else
                        Try
                            If DG_Products.Item(11, SR).Value.ToString = "Empty.jpg" Or
                    DG_Products.Item(11, SR).Value.ToString = "" Then
                                DG_Products.Rows(SR).Cells(1).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                            Else
                                DG_Products.Rows(SR).Cells(1).Value = Load_Image_Copy(DG_Products.Item(12, SR).Value.ToString)
                            End If

                        Catch
                            DG_Products.Rows(SR).Cells(1).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                        End Try
                    End If
                    'Condition Date
                    Try
                        Dim cd As String
                        cd = "0"

                        ' cd becomes "1" once the order is past its SLA; e.g. before expiry, an
                        ' expected delivery of the 10th at midnight with Production_SLA 3 turns
                        ' red from the 7th. Today has no time part, so both checks compare against
                        ' midnight of today. Any other SLA_Type, or a date or SLA that fails to
                        ' convert, leaves the row's colours unchanged.
                        If Frm_Main.SLA_Type = "Days Before Expiry Date" Then
                            Dim Expected_Delivery_Date As Date
                            Expected_Delivery_Date = DG_Products.Item("Expected_Delivery_Date", SR).Value.ToString
                            If Today >= Expected_Delivery_Date.AddDays(-1 * CInt(Frm_Main.Production_SLA)) Then
                                cd = "1"
                            Else
                                cd = "0"
                            End If

                        ElseIf Frm_Main.SLA_Type = "Days After Entry Date" Then
                            Dim Received_Date As Date
                            Received_Date = DG_Products.Item("Received_Date", SR).Value.ToString
                            If Today >= Received_Date.AddDays(CInt(Frm_Main.Production_SLA)) Then
                                cd = "1"
                            Else
                                cd = "0"
                            End If
                        End If

                        If cd = "1" Then
                            DG_Products.Rows(SR).DefaultCellStyle.BackColor = Color.Red
                            DG_Products.Rows(SR).DefaultCellStyle.ForeColor = Color.White
                        End If
                    Catch
                    End Try

                    SR += 1
                Loop While SR <> dt_SO.Rows.Count
            End If
        Catch

        End Try

        ' Stretch fits the whole picture into the cell; the DirectCast throws if column 1 is not
        ' an image column.
        DirectCast(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        ' Sums the metal weight of lines belonging to matching pending orders, each scaled by its
        ' stock type's value from Frm_Main over 750; e.g. 6 g with a value of 1000 counts as
        ' 6*1000/750 = 8. Other stock types add 0. The values are joined into the SQL text, so
        ' each must be a number SQL Server can parse.
        sql = "Select sum( case Stock_Type when '9K' then (Weight*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (Weight*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (Weight*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (Weight*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (Weight*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (Weight*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End) 
            From Production_Details where
               PO_ID in (Select p.Ref_Number
            from Production_Order P,Clients CC 
            where CC.id = P.C_ID  And status='Pending' and p.Delete_Flag='0'"

        If T_Inv_Reference.Text <> "" Then
            sql &= " and Inventory_Ref_Number =@Inv_Reference "
        End If
        If T_SO_Reference.Text <> "" Then
            sql &= " and p.Ref_Number =@SO_Reference "
        End If
        If T_Name_Mobile.Text <> "" Then
            sql &= " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%') "
        End If
        If CB_Employee.Text <> "" Then
            sql &= " and P.Employee =@Employee "
        End If
        If T_Description_Filter.Text <> "" Then
            ' Here Description must match exactly, while the list uses a substring match, so a
            ' partial description filters the grid but can leave this total at 0. Only status
            ' 'Pending' is counted here, not blank.
            sql &= " and P.Description =@Description "
        End If
        ' The supplier filter appears only in this total; its value comes from S_ID_Filter rather
        ' than the combo text and is sent as "" when that is Nothing.
        If CB_Supplier_Filter.Text <> "" Then
            sql &= " and S_ID =@S_ID "
        End If

        ' Closes the subquery; only lines not flagged deleted and of a metal type are summed.
        sql &= ")
                and delete_Flag ='0' and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum')
                        "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Inv_Reference", T_Inv_Reference.Text)
        cmd.Parameters.AddWithValue("@SO_Reference", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID_Filter, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt_Gold As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Gold)
        con.Close()

        Try
            ' With no matching lines SUM returns NULL. Converting that to text throws, so the box
            ' is reset to 0.
            T_Total_Gold_Used.Text = dt_Gold.Rows(0).ItemArray(0)
        Catch
            T_Total_Gold_Used.Text = "0"
        End Try

        ' Uses the same order subquery as the gold total, without the supplier filter, and sums
        ' Carat over diamond and coloured stone lines; the NULL from no matches is reset to 0
        ' below.
        sql = "Select sum(Carat) From Production_Details where
               PO_ID in (Select p.Ref_Number
            from Production_Order P,Clients CC 
            where CC.id = P.C_ID  And status='Pending' and p.Delete_Flag='0'"

        If T_Inv_Reference.Text <> "" Then
            sql &= " and Inventory_Ref_Number =@Inv_Reference "
        End If
        If T_SO_Reference.Text <> "" Then
            sql &= " and p.Ref_Number =@SO_Reference "
        End If
        If T_Name_Mobile.Text <> "" Then
            sql &= " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%') "
        End If
        If CB_Employee.Text <> "" Then
            sql &= " and P.Employee =@Employee "
        End If
        If T_Description_Filter.Text <> "" Then
            sql &= " and P.Description =@Description "
        End If
        sql &= ")
                and delete_Flag ='0' and ( type= 'White Diamond' or type= 'Black Diamond' or Type='Colored Stone')
                        "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Inv_Reference", T_Inv_Reference.Text)
        cmd.Parameters.AddWithValue("@SO_Reference", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_CT_Weight As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_CT_Weight)
        con.Close()

        Try
            T_Total_CT.Text = dt_CT_Weight.Rows(0).ItemArray(0)
        Catch
            T_Total_CT.Text = "0"
        End Try

    End Sub

    ''' <summary>
    ''' Runs when a category is chosen and either Existing_Ref is not "1" or T_Line1 is blank or
    ''' "0". Sets CT_ID and Prefix for the category, then proposes T_Ref_Number as the next free
    ''' number for that prefix. The price checkboxes and Load_Product_Name run whether or not the
    ''' lookup ran.
    ''' </summary>
    Sub Fetch_Category()
        If (CB_Category.Text <> "" And Existing_Ref <> "1") Or (CB_Category.Text <> "" And T_Line1.Text = "0") Or (CB_Category.Text <> "" And T_Line1.Text = "") Then

            Try
                ' Closing first guards against a connection left open by an earlier failed query,
                ' since Open on an already open connection throws.
                con.Close()
            Catch
            End Try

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
                ' Reads the first returned row through DG_Temp; with no matching category, Item(0,
                ' 0) throws and the Catch clears the category and CT_ID.
                CT_ID = DG_Temp.Item(0, 0).Value.ToString


                If T_Barcode_Prefix.Text.Trim <> "" Then
                    ' The typed barcode prefix goes in front of the category's own, e.g. "ab" with
                    ' "RG" gives "ABRG".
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
                ' Inventory prefixes are matched with Frm_LOGO.License_Prefix in front, so the
                ' same text is prepended to the lookup value.
                sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Prefix", Frm_LOGO.License_Prefix & Prefix.Trim)
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                DG_Temp.DataSource = dt1

                ' The next number is one above the highest, e.g. 245 gives 246. With no inventory
                ' for the prefix MAX returns NULL, CInt of the empty text throws, and the Catch
                ' starts the sequence at 101.
                T_Ref_Number.Text = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1

            Catch
                T_Ref_Number.Text = "101"
                con.Close()
            End Try

        End If
        CB_Fixed_Selling_Price.Visible = True
        CB_Fixed_Cost_Price.Visible = True
        Load_Product_Name()
    End Sub

    ''' <summary>
    ''' Two modes keyed on create_Product: "1" creates the order and then switches to update mode;
    ''' any other value updates the order identified by PO_ID. Both check the same required fields
    ''' first.
    ''' </summary>
    Private Sub B_Create_Product_Click(sender As Object, e As EventArgs) Handles B_Create_Product.Click
        If create_Product = "1" Then
            'Checking for Required Data

            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If


            If T_Description.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Item Description is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If T_PO_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Reference Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If CB_Product.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            Entry_Date = Now

            ' Inserts a bare row only to obtain its identity, which becomes PO_ID; the full
            ' details are written by the update further down.
            sql = "Insert into Production_Order (Collection,Entry_Date,Counter,Employee,Delete_Flag)
values (@Collection,@Entry_Date,@Counter,@Employee,'0') ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            PO_ID = cmd.ExecuteScalar
            con.Close()
            ' Runs at this point because it writes to the row whose ID is PO_ID, which exists only
            ' after the insert.
            Update_DB_IMAGE()
            ' The reference number is the identity of a new Production_Ref_Number row, so each
            ' created order gets its own number; it replaces whatever was typed in T_PO_Number.
            sql = "Insert into Production_Ref_Number (Dummy_Field)
values (@PO_ID) ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
            con.Open()
            T_PO_Number.Text = cmd.ExecuteScalar
            con.Close()
            ' In DB mode, or with no picture chosen, the placeholder name and gallery folder are
            ' stored instead of a file. It runs after the number above, so the picture's folder is
            ' named after the number the order is saved with.
            If File_Name <> "" And File_Name <> "Empty.jpg" And Frm_Main.Images_Location <> "DB" Then
                Create_Image()
            Else
                File_Name = "Empty.jpg"
                PO_Directory = "C:\Backoffice\Gallery\"
            End If
            ' Writes all details to the row created above and marks it Pending so it appears in
            ' Load_Pending_Products_Query. Image_File_Directory holds the full path, directory
            ' plus name, which the list later loads from column 12.
            sql = "Update Production_Order Set  Collection=@Collection, C_ID=@C_ID, Qty=@Qty , Product=@Product, Ref_Number=@Ref_Number, Description=@Description, Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory, Status='Pending' where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
            cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
            cmd.Parameters.AddWithValue("@Ref_Number", T_PO_Number.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
            cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
            cmd.Parameters.AddWithValue("@ID", If(PO_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            P_Product.Visible = True
            P_Product_Totals.Visible = True
            ' Later clicks take the update branch and reuse PO_ID, so the order is not inserted
            ' twice.
            create_Product = "0"
            B_Create_Product.Text = "Update Product"
            Create_Online_Status()

        Else

            'Checking for Required Data
            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If T_Description.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Item Description is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If T_PO_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Reference Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If CB_Product.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' A cleared picture, or DB mode, resets the stored name to the placeholder and the
            ' gallery folder.
            If File_Name <> "" And File_Name <> "Empty.jpg" And Frm_Main.Images_Location <> "DB" Then
                Create_Image()
            Else
                File_Name = "Empty.jpg"
                PO_Directory = "C:\Backoffice\Gallery\"
            End If

            sql = "Update Production_Order Set Collection=@Collection, C_ID=@C_ID, Qty=@Qty , Product=@Product, Ref_Number=@Ref_Number, Description=@Description, Image_File_Name=@Image_File_Name, Image_File_Directory=@Image_File_Directory, Status='Pending' where id =@ID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
            cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
            cmd.Parameters.AddWithValue("@Ref_Number", T_PO_Number.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
            cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
            cmd.Parameters.AddWithValue("@ID", If(PO_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Runs after the update so the stored bytes follow the current PB_Gallery1 picture; it
            ' does nothing outside DB mode or without a picture.
            Update_DB_IMAGE()
            Cls_Other_Functions.LocalizedMsgBox("Product Details successfully updated", MsgBoxStyle.Information, "")
        End If
    End Sub

    ''' <summary>
    ''' Saves PB_Gallery1's picture as JPEG bytes in Image_DB of the order whose ID is PO_ID, only
    ''' in DB mode and only when a picture is loaded, so PO_ID must already hold that order's ID.
    ''' Compress_Images "1" selects the compressing resize, which is passed 500 as its extra
    ''' argument.
    ''' </summary>
    Sub Update_DB_IMAGE()
        If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
            sql = " Update Production_Order set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            ' The picture is copied into a new Bitmap so the resize works on the copy; Using
            ' disposes the stream and the copy, while resized_image is disposed by hand after
            ' saving.
            Using imageStream As New MemoryStream(), imagebmp As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim resized_image As Image
            ' Check if the image needs to be compressed
            If Frm_Main.Compress_Images <> "1" Then
                resized_image = Cls_Other_Functions.ResizeAndPadImage(imagebmp, 1)
            Else
                resized_image = Cls_Other_Functions.ResizeAndPadImageWithCompression(imagebmp, 1, 500)
            End If
            resized_image.Save(imageStream, System.Drawing.Imaging.ImageFormat.Jpeg)
            resized_image.Dispose()
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = PO_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = imageStream.ToArray()
            cmd.ExecuteNonQuery()
            con.Close()
            End Using
        End If
    End Sub

End Class
