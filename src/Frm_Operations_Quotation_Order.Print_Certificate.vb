' Turns the item selected in DG_Details into certificate rows keyed by Frm_Main.Counter, then
' opens a print form that reads them. The barcode, price label, description, ingredients text and
' one JPEG image are worked out once near the top. Every later insert reuses them. Inventory_Type
' then selects the insert path. Diamond or Gold PO items take either a stone-detail path or a
' per-stone-group path, Production items are built from their production order's stones, and every
' other type gets one plain row. Class members such as Ingredients, Ingredients2, Cert_Stock_Type
' and Cert_Weight carry text between these steps.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.ComponentModel
Imports DPFP.Capture
Imports QRCoder.QRCodeGenerator
Imports System.Web
Imports Seagull.BarTender.Print
Imports Newtonsoft.Json.Linq

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form
#Region "Cert"
    ''' <summary>
    ''' Clears this Counter's certificate rows, then writes one or more Z_Certificate rows, plus
    ''' Z_Certificate_Details lines on the stone-detail path, for the selected grid item. It then
    ''' opens the dynamic or fixed print form, which reads these rows. Each command opens and closes
    ''' con itself, and con is closed on entry if it was left open.
    ''' </summary>
    Sub Print_Certificate()
        ' Each later step calls con.Open, and SqlConnection.Open throws on a connection that is
        ' already open, so a connection left open by earlier code has to be closed first.
        If con.State <> ConnectionState.Closed Then
            con.Close()
        End If
        ' Both tables are cleared for this Counter before anything is written, so the print form
        ' sees only rows from this run and not rows from an earlier certificate printed under the
        ' same Counter.
        sql = " Delete  Z_Certificate where counter= @Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Delete  Z_Certificate_Details where counter= @Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' A row must be selected in DG_Details, because SelectedRows(0) throws when nothing is
        ' selected. The barcode is stored wrapped in asterisks; for example, 12345 becomes
        ' *12345*.
        Barcode = "*" & DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString & "*"
        Dim Description As String
        Dim Certificate_Text As String = DG_Details.Item("Invoice_Text", DG_Details.SelectedRows(0).Index).Value.ToString
        ' Ingredients is the same Invoice_Text with each " / " turned into a line break, so "Gold
        ' / Diamond" prints as two lines, while Certificate_Text keeps the raw text.
        Ingredients = DG_Details.Item("Invoice_Text", DG_Details.SelectedRows(0).Index).Value.ToString
        Ingredients = Ingredients.Replace(" / ", vbNewLine)
        Description = DG_Details.Item("Description", DG_Details.SelectedRows(0).Index).Value.ToString
        Dim Price As String
        Dim Price_Text As String
        ' A path that no longer exists on disk is stored as an empty Image value instead of the
        ' stale path.
        Dim Image_Text As String = DG_Details.Item("Image_File_Directory", DG_Details.SelectedRows(0).Index).Value.ToString
        If IO.File.Exists(Image_Text) = False Then
            Image_Text = ""
        Else

        End If

        ' When prices are included, a non-empty T_Appraised_Price overrides the grid's
        ' Final_Price. With the box empty, a Final_Price of 1200 and a currency label of USD, the
        ' default label gives "Appraised For: USD 1200". When the box is unchecked, Price_Text is
        ' empty and no price prints.
        If CB_Include_Price.Checked = True Then


            If T_Appraised_Price.Text <> "" Then
                Price = T_Appraised_Price.Text
            Else
                Price = DG_Details.Item("Final_Price", DG_Details.SelectedRows(0).Index).Value.ToString
            End If

            ' A few configured business names pick a different label. One uses a fixed EGP label
            ' without Main_Currency_Label, one stores the bare price, and any name not listed
            ' falls back to the "Appraised For:" form.
            If Frm_Main.Business_Name = "Harbor Light Gems" Then
                Price_Text = "Estimated Retail Price: " & Frm_Main.Main_Currency_Label & " " & Price
            ElseIf Frm_Main.Business_Name = "Northgate Gems" Then
                Price_Text = "Evaluation Price: " & Frm_Main.Main_Currency_Label & " " & Price
            ElseIf Frm_Main.Business_Name = "Bluewater Gems" Then
                Price_Text = "Appraised For: " & Frm_Main.Main_Currency_Label & " " & Price
            ElseIf Frm_Main.Business_Name = "Cedar Gems" Then
                Price_Text = "Price EGP: " & Price
            ElseIf Frm_Main.Business_Name = "Maple Gem House" Then
                Price_Text = Price
            Else
                Price_Text = "Appraised For: " & Frm_Main.Main_Currency_Label & " " & Price
            End If
        Else
            Price_Text = ""
        End If
        Dim dt As DataTable
        ' The old background image is detached and then disposed, so its GDI+ resources are
        ' released before a new image replaces it.
        If PictureBox1.BackgroundImage IsNot Nothing Then
            Dim Old_Image As Image = PictureBox1.BackgroundImage
            PictureBox1.BackgroundImage = Nothing
            Old_Image.Dispose()
        End If
        ' When Images_Location is "DB", the picture comes from a stored byte column. Otherwise it
        ' is loaded from the file path taken from the grid.
        If Frm_Main.Images_Location = "DB" Then


            ' Inventory-based types read from Inventory, which also supplies the stock type and
            ' gold weight. All other types read only the image from Stones_Inventory.
            If Inventory_Type = "Purchase Order" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                sql = "Select Image_DB,G_Stock_Type,G_Weight_Gold from Inventory where ID = @Stock_Id "
            Else
                sql = "Select Image_DB from Stones_Inventory where ID = @Stock_Id "
            End If


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
            adp = New SqlClient.SqlDataAdapter(cmd)
            dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The Stones_Inventory query has no G_Stock_Type column, and the item may not be found
            ' at all. Either way the lookup throws, and the defaults "0" weight and empty stock
            ' type are used instead.
            Try
                Cert_Stock_Type = dt.Rows(0)("G_Stock_Type")
                Cert_Weight = dt.Rows(0)("G_Weight_Gold")

            Catch
                Cert_Weight = "0"
                Cert_Stock_Type = ""
            End Try


            ' Image.FromStream needs its stream to stay open for the image's lifetime. Copying it
            ' into a new Bitmap lets both the stream and the decoded image be disposed. A DBNull
            ' or non-image value ends in the catch and leaves no picture.
            Try
                Dim Pic_DB_stream As New System.IO.MemoryStream(CType(dt.Rows(0).ItemArray(0), Byte()))
                Using Pic_DB_image As Image = Image.FromStream(Pic_DB_stream)
                    PictureBox1.BackgroundImage = New Bitmap(Pic_DB_image)
                End Using
                Pic_DB_stream.Dispose()
            Catch

                PictureBox1.BackgroundImage = Nothing
            End Try

        Else
            'Casing it in a try catch so that if the image has been renamed or whatever it doesnt crash the program

            Try
                PictureBox1.BackgroundImage = Load_Image_Copy(Image_Text)
            Catch
                PictureBox1.BackgroundImage = Nothing
            End Try


        End If
        ' ImagebyteAre ends up holding one JPEG that every Z_Certificate insert below sends as
        ' Image_DB.
        Dim ImagebyteAre As New System.IO.MemoryStream

        ' When PictureBox1 has no image, New Bitmap(Nothing) throws, and control goes to the catch
        ' below.
        Try
            Using fs As Bitmap = New Bitmap(PictureBox1.BackgroundImage)

            ' Compression resizes to exactly 500 by 400 pixels whatever the source proportions
            ' are. For example, a 2000 by 2000 photo is stretched to 500 by 400.
            If Frm_Main.Compress_Images = "1" Then
                Using newImage As Bitmap = New Bitmap(fs, 500, 400)
                    newImage.Save(ImagebyteAre, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using
            Else
                fs.Save(ImagebyteAre, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
            End Using

        Catch
            ' The fallback is a blank 100 by 100 white JPEG, so Image_DB always receives some
            ' image bytes.
            Using img As Drawing.Bitmap = New Drawing.Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(img)
                    g.Clear(Color.White)
                End Using
                img.Save(ImagebyteAre, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using

        End Try
        ' For Diamond and Gold PO items, the query below gets up to three stone groups stored on
        ' the Inventory row itself.
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then

            ' With UNION ALL, the result columns take their names from the first SELECT (Prefix1,
            ' MD_Carat, MD_Specs, MD_Stones_Qty), and that is why the loop below reads those names
            ' even for OD and CS rows. A group is left out when its carat is null or '0'.
            sql = "Select Prefix1,MD_Carat,MD_Specs, MD_Stones_Qty From Inventory Where ID = @Stock_Id and MD_Carat is not null and MD_Carat <> '0'
           union all Select Prefix2,OD_Carat,OD_Specs, OD_Stones_Qty From Inventory Where ID = @Stock_Id and OD_Carat is not null and OD_Carat <>'0'
      union all Select Prefix3,CS_Carat,CS_Specs, CS_Stones_Qty From Inventory Where ID = @Stock_Id  and CS_Carat is not null and CS_Carat <>'0'
    "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            ' The stone-detail path runs when the Inventory row has no stone groups, or when
            ' DIAMOND_ITEMS_STONE_DETAILS_FLAG is "1". Otherwise the per-group path in the Else
            ' branch runs, and in that branch dt1 always has at least one row.
            If dt1.Rows.Count = 0 Or Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                Dim dt3 As DataTable

                'this code inserts values from inventory_Stones_Details into Z_Certificate

                If Frm_Main.Group_Stones_By_Name.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
                    ' This option groups by remarks, details and stone type only, and blanks cut,
                    ' clarity, colour and dimensions. The ISNUMERIC guard makes a non-numeric
                    ' carat count as 0, so carats "0.5", "0.3" and "n/a" sum to 0.8.
                    sql = " Select  Appraisal_Remarks,Appraisal_Details, 
                 SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
                '' as [Cut], '' as [Clarity], '' as [Color],
                SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones], Stone_Type,
                        '' as [Dimensions], '' as [Certificate_Number], '' as [Approximate_Weight], '' as [Certificate_Number]
                        FROM     Inventory_Stone_Details 
                        Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@Stock_Id ) 
                    Group by   Appraisal_Remarks,Appraisal_Details, Stone_Type
                "
                ElseIf Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
                    ' This option groups on every descriptive column but outputs only Cut among
                    ' them. So two lines that differ in clarity stay as separate rows, and those
                    ' rows look alike on the certificate.
                    sql = "Select  Appraisal_Remarks,Appraisal_Details, 
                 SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
                Cut, '' as [Clarity], '' as [Color],
                SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones], Stone_Type,
                       '' as [Dimensions], '' as [Certificate_Number], '' as [Approximate_Weight], '' as [Certificate_Number]
                        FROM     Inventory_Stone_Details 
                        Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@Stock_Id ) 
                    Group by   Appraisal_Remarks,Appraisal_Details,  Cut, Clarity, Color,Stone_Type,
                        Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                "
                ElseIf Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
                    ' This option sums carats and stone counts only across lines whose every
                    ' descriptive column matches, and keeps those columns in the output.
                    sql = " Select  Appraisal_Remarks,Appraisal_Details, 
                 SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
                Cut, Clarity, Color,
                SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones], Stone_Type,
                        Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                        FROM     Inventory_Stone_Details 
                        Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@Stock_Id ) 
                    Group by   Appraisal_Remarks,Appraisal_Details,  Cut, Clarity, Color,Stone_Type,
                        Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                "
                Else
                    ' With no grouping, each undeleted Inventory_Stone_Details line linked through
                    ' Inv_ST_MID comes back as its own row.
                    sql = " Select  Appraisal_Remarks,Appraisal_Details, Carat, Cut, Clarity, Color, Stones, Stone_Type,
                        Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                        FROM     Inventory_Stone_Details 
                        Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@Stock_Id ) "
                End If
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlClient.SqlDataAdapter(cmd)
                dt3 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()



                ' When no stone details are found, Ingredients2 stays empty and no
                ' Z_Certificate_Details rows are written.
                If dt3.Rows.Count > 0 Then
                    Ingredients2 = ""
                    Dim i As Int16 = 0
                    Dim Details As String, Stones As String, Cut As String, Dimension As String, Carat As String,
                        Color As String, Clarity As String, Approximate As String, Stones_Type As String, Certificate_Number As String,
                        CaratLineItem As String

                    ' The detail table is cleared once more for this Counter just before the loop,
                    ' so the rows that follow are the only detail lines present.
                    sql = " Delete Z_Certificate_Details where Counter=@Counter"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Do…Loop Until runs its body before testing, so it is only entered once
                    ' dt3.Rows.Count > 0 is known. That keeps the index i valid.
                    Do

                        Stones = dt3.Rows(i)("Stones")
                        Cut = dt3.Rows(i)("Cut")
                        Dimension = dt3.Rows(i)("Dimensions")
                        Carat = dt3.Rows(i)("Carat")
                        Color = dt3.Rows(i)("Color")
                        Clarity = dt3.Rows(i)("Clarity")
                        Approximate = dt3.Rows(i)("Approximate_Weight")
                        Stones_Type = dt3.Rows(i)("Stone_Type")
                        Certificate_Number = dt3.Rows(i)("Certificate_Number")
                        CaratLineItem = dt3.Rows(i)("Carat")

                        ' Details is built with lowercase wording and a separator only before
                        ' fields that are present. For example, stones 3, Ruby, Oval, 5x4,
                        ' approximate, carat 1.2, colour Red and clarity VS give "3 Ruby, Oval
                        ' Cut, 5x4 mm, total approximate weight 1.2ct, colour Red, clarity VS".
                        Details = ""
                        If Stones <> "" Then
                            Details = Details & Stones & " "
                        End If

                        If Stones_Type <> "" Then
                            Details = Details & Stones_Type

                        End If
                        If Cut <> "" Then
                            Details = Details & ", " & Cut & " Cut"

                        End If
                        If Dimension <> "" Then
                            Details = Details & ", " & Dimension & " mm"

                        End If

                        ' An Approximate_Weight of "1" selects "approximate" wording. Any other
                        ' value, blank included, selects "known".
                        If Approximate.Trim = "1" Then
                            If Carat <> "" Then
                                Details = Details & ", total approximate weight " & Carat & "ct"
                            End If
                        Else
                            If Carat <> "" Then
                                Details = Details & ", total known weight " & Carat & "ct"
                            End If

                        End If


                        If Color <> "" Then
                            Details = Details & ", colour " & Color

                        End If

                        If Clarity <> "" Then
                            Details = Details & ", clarity " & Clarity

                        End If

                        If Certificate_Number <> "" Then
                            Details = Details & ", certificate# " & Certificate_Number

                        End If

                        ' Each stone row becomes one Z_Certificate_Details line that carries the
                        ' composed Details text along with its raw columns. The Carat parameter
                        ' takes the same Carat value already read into CaratLineItem.
                        sql = " Insert into Z_Certificate_Details (Details,Carat, Cut, Clarity, Color, Stones, Stone_Type,
                        Dimensions, Certificate_Number, Counter)
    Values(@Details,@Carat, @Cut, @Clarity, @Color, @Stones, @Stone_Type,
                        @Dimensions, @Certificate_Number,@Counter)
                    "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = Details
                        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = CaratLineItem
                        cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt3.Rows(i)("Cut")
                        cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dt3.Rows(i)("Clarity")
                        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dt3.Rows(i)("Color")
                        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = dt3.Rows(i)("Stones")
                        cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = dt3.Rows(i)("Stone_Type")
                        cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = dt3.Rows(i)("Dimensions")
                        cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = dt3.Rows(i)("Certificate_Number")
                        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()


                        ' Ingredients2 always starts with the stone count, the type and the Cut
                        ' label, leaves out a carat of "0", and puts a blank line after each
                        ' stone. With the Details example above, the line is "3 Ruby, Oval Cut,
                        ' 5x4, Total Approximate Weight 1.2ct, Colour Red, Clarity VS".
                        If Approximate.Trim = "1" Then
                            Ingredients2 = Ingredients2 & Stones & " " & Stones_Type & ", " & Cut & " Cut"
                            If Dimension <> "" Then
                                Ingredients2 = Ingredients2 & ", " & Dimension
                            End If
                            If Carat <> "" And Carat <> "0" Then
                                Ingredients2 = Ingredients2 & ", Total Approximate Weight " & Carat & "ct"
                            End If
                            If Color.Trim <> "" Then
                                Ingredients2 = Ingredients2 & ", Colour " & Color
                            End If
                            If Clarity.Trim <> "" Then
                                Ingredients2 = Ingredients2 & ", Clarity " & Clarity
                            End If
                            If Certificate_Number <> "" Then
                                Ingredients2 = Ingredients2 & ", " & Certificate_Number
                            End If
                            Ingredients2 = Ingredients2 + vbNewLine & vbNewLine

                        Else
                            Ingredients2 = Ingredients2 & Stones & " " & Stones_Type & ", " & Cut & " Cut"
                            If Dimension <> "" Then
                                Ingredients2 = Ingredients2 & ", " & Dimension
                            End If
                            If Carat <> "" And Carat <> "0" Then
                                Ingredients2 = Ingredients2 & ", Total Known Weight " & Carat & "ct"
                            End If
                            If Color.Trim <> "" Then
                                Ingredients2 = Ingredients2 & ", Colour " & Color
                            End If
                            If Clarity.Trim <> "" Then
                                Ingredients2 = Ingredients2 & ", Clarity " & Clarity
                            End If
                            If Certificate_Number <> "" Then
                                Ingredients2 = Ingredients2 & ", " & Certificate_Number
                            End If
                            Ingredients2 = Ingredients2 + vbNewLine & vbNewLine
                        End If

                        i = i + 1
                    Loop Until i = dt3.Rows.Count


                Else
                    Ingredients2 = ""
                End If

                ' The stone-detail path writes a single Z_Certificate row. That row carries the
                ' whole Ingredients2 block, while the individual stones are in
                ' Z_Certificate_Details.
                sql = "Insert into Z_Certificate (G_Tagged_Weight_Gold,Email,Appraisal_Remarks,address,Stock_Type,Weight,Ingredients2, 
                      Appraisal_Details,Ingredients,Counter,Ref_Number,Barcode,Name,Mobile, 
         Date,Price,Description,Certificate_Text,Image,Image_DB) values (
       @G_Tagged_Weight_Gold, @Email, @Appraisal_Remarks,   @address, @Stock_Type,@Weight, @Ingredients2, 
                    @Appraisal_Details,@Ingredients,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
         @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter

                ' For one configured business name, Ref_Number becomes "C100" followed by the
                ' barcode, so 12345 becomes C10012345. The Barcode column still holds the asterisk
                ' form.
                If Frm_Main.Business_Name = "Maple Gem House" Then
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" & DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                Else
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                End If

                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Text
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ImagebyteAre.ToArray
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = Appraisal_Details
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = Appraisal_Remarks.ToString
                cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2.ToString
                ' Cert_Stock_Type and Cert_Weight were only assigned when images come from the
                ' database. With file-based images, whatever values they already held are stored
                ' here.
                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = Cert_Stock_Type.ToString
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Cert_Weight.ToString
                cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = Address.ToString
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email.ToString
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            Else


                ' On the per-group path, the grid's Invoice_Text is replaced by metal weight
                ' lines, with one line for each metal whose weight is numeric and above zero.
                Certificate_Text = ""
                ' For example, a Weight_Gold of "5.2" adds "Weight Gold      :      5.2(g)". A
                ' blank or non-numeric value fails IsNumeric, and AndAlso then skips the "> 0"
                ' comparison.
                If IsNumeric(DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString) AndAlso DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Certificate_Text = Certificate_Text & "Weight Gold      :      " & DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                If IsNumeric(DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString) AndAlso DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Certificate_Text = Certificate_Text & "Weight Silver:" & DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                If IsNumeric(DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString) AndAlso DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Certificate_Text = Certificate_Text & "Weight Platinum:" & DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If

                ' TotalCarat adds up the carats of all groups, so 0.50 and 0.25 give 0.75. A carat
                ' that does not convert is skipped by the empty Catch and not counted.
                TotalCarat = "0"
                Ingredients2 = ""
                Dim t As Int16 = 0
                Dim Prefix As String, Carat As String, Specs As String, Qty As String
                ' As the branch condition guarantees, dt1 has at least one row here, so the loop
                ' below reads only valid indexes.
                If dt1.Rows.Count > 0 Then


                    Do

                        ' The names come from the first SELECT of the union, so for the second and
                        ' third rows these fields actually hold the OD and CS values.
                        Prefix = dt1.Rows(t)("Prefix1")
                        Carat = dt1.Rows(t)("MD_Carat")
                        Specs = dt1.Rows(t)("MD_Specs")
                        Qty = dt1.Rows(t)("MD_Stones_Qty")
                        Try
                            TotalCarat = CDbl(TotalCarat) + CDbl(dt1.Rows(t)("MD_Carat"))
                        Catch
                        End Try


                        ' Separators are added only after the carat has been written. Prefix
                        ' "Diamond", carat "0.50", qty "12" and specs "VS G" give "Diamond,
                        ' 0.50(ct), 12 stns , VS G". A carat of "0" or "0.00" leaves out both the
                        ' carat and the separators that follow it.
                        If Prefix <> "" Then

                            Ingredients2 = Ingredients2 & Prefix.Trim
                        End If
                        If Carat <> "" And Carat <> "0" And Carat <> "0.00" Then
                            If Prefix <> "" Then

                                Ingredients2 = Ingredients2 & ", "

                            End If
                            Ingredients2 = Ingredients2 & Carat & "(ct)"

                        End If

                        If Qty <> "" And Qty <> "0" Then
                            If Carat <> "" And Carat <> "0" And Carat <> "0.00" Then
                                Ingredients2 = Ingredients2 & ", "
                            End If
                            Ingredients2 = Ingredients2 & Qty & " stns "
                        End If

                        If Specs <> "" Then
                            If Carat <> "" And Carat <> "0" And Carat <> "0.00" Then
                                Ingredients2 = Ingredients2 & ", "
                            End If
                            Ingredients2 = Ingredients2 & Specs

                        End If

                        Ingredients2 = Ingredients2 & vbNewLine

                        t = t + 1
                    Loop Until t = dt1.Rows.Count
                End If


                ' One Z_Certificate row is written for each stone group. Every row repeats the
                ' shared fields, the full Ingredients2 text and TotalCarat, and adds that group's
                ' own values.
                Dim z As Integer = 0

                Do

                    sql = "Insert into Z_Certificate (Total_Carat,G_Tagged_Weight_Gold,Email,Appraisal_Details,Appraisal_Remarks,Ingredients2,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
         Date,Price,Description,Certificate_Text,Image,Image_DB,Prefix,Carat,Cut,Stones_Qty)
    values (@Total_Carat,@G_Tagged_Weight_Gold,@Email,@Appraisal_Details,@Appraisal_Remarks,@Ingredients2,@Ingredients,@address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
         @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Prefix,@Carat,@Cut,@Stones_Qty) "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email

                    If Frm_Main.Business_Name = "Maple Gem House" Then
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" & DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                    Else
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                    End If

                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text

                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Text
                    cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = Appraisal_Details
                    cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = Appraisal_Remarks
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Text
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ImagebyteAre.ToArray
                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2
                    ' The group's values are read by position. Specs in column 2 is stored in the
                    ' Cut column.
                    cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = dt1.Rows(z).ItemArray(0).ToString

                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = dt1.Rows(z).ItemArray(1).ToString

                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt1.Rows(z).ItemArray(2).ToString

                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = dt1.Rows(z).ItemArray(3).ToString

                    cmd.Parameters.Add("@Total_Carat", SqlDbType.NVarChar).Value = TotalCarat

                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    z = z + 1
                Loop Until z = dt1.Rows.Count


                ' The fixed print form is told "Diamond PO" for both Diamond and Gold PO items,
                ' but only on this per-group path. The stone-detail path leaves receiver
                ' unchanged.
                Frm_Print_Certificate.receiver = "Diamond PO"
            End If
        ElseIf Inventory_Type = "Production" Then
            ' This query sums carats and stone counts for each distinct cut, clarity, colour, type
            ' and size among the undeleted details of the production order linked to this
            ' inventory item. Rows with a null carat are left out.
            sql = "Select  Sum(Carat) as [Carat] ,Cut,Clarity,Color, Stone_Type,Stone_Size,Sum(Stones_Qty) as [Stones_Qty] from Production_Details 
            where PO_ID in (Select Po.Ref_Number from Production_Order PO,
    				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' and PO.ID=I.PO_ID ) and Delete_Flag='0' and carat is not null
                    Group by Cut,Clarity,Color, Stone_Type,Stone_Size
    "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt0 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt0)
            con.Close()
            ' When the production order has no stone rows, one plain row without stone columns or
            ' Ingredients2 is written.
            If dt0.Rows.Count = 0 Then
                sql = "Insert into Z_Certificate (Email,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
         Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Email,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
         @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
                If Frm_Main.Business_Name = "Maple Gem House" Then
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" & DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                Else
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                End If

                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Text
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ImagebyteAre.ToArray
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                ' Certificate_Text is rebuilt from Inventory Line3 to Line6, keeping only lines
                ' that contain "Wt" (case-sensitive). For example, "Gold Wt 4.1g" is kept and "18K
                ' Yellow" is dropped.
                Certificate_Text = ""
                sql = "Select  Line3 from
    				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
    "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt01 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt01)
                con.Close()
                ' dt0 is non-empty here, and its query only matches an inventory row with
                ' Delete_Flag '0'. That same row satisfies this query, so Rows(0) exists.
                If dt01.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt01.Rows(0).ItemArray(0).ToString & vbNewLine
                End If
                sql = "Select  Line4 from
    				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
    "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt012 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt012)
                con.Close()
                If dt012.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt012.Rows(0).ItemArray(0).ToString & vbNewLine
                End If
                sql = "Select  Line5 from
    				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
    "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt0123 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt0123)
                con.Close()
                If dt0123.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt0123.Rows(0).ItemArray(0).ToString & vbNewLine
                End If
                sql = "Select  Line6 from
    				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
    "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt01234 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt01234)
                con.Close()
                If dt01234.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & dt01234.Rows(0).ItemArray(0).ToString & vbNewLine
                End If

                Ingredients2 = ""
                Dim i As Int16 = 0

                If dt0.Rows.Count > 0 Then

                    ' Each group adds one line. Carat 1.5, Round, VS1, G, Diamond and 10 stones
                    ' give "1.5(ct), Cut Round, Clarity VS1, Color G, Stone Type Diamond, #Stns
                    ' 10".
                    Do
                        Dim Carat As String = dt0.Rows(i)("Carat")
                        Dim Cut As String = dt0.Rows(i)("Cut")
                        Dim Clarity As String = dt0.Rows(i)("Clarity")
                        Dim Color As String = dt0.Rows(i)("Color")
                        Dim Stone_Type As String = dt0.Rows(i)("Stone_Type")
                        Dim Stone_Size As String = dt0.Rows(i)("Stone_Size")
                        Dim Stones_Qty As String = dt0.Rows(i)("Stones_Qty")
                        If Carat <> "" Then
                            Ingredients2 = Ingredients2 & Carat.Trim & "(ct)"
                        End If
                        If Cut <> "" Then
                            Ingredients2 = Ingredients2 & ", Cut " & Cut
                        End If
                        If Clarity <> "" Then
                            Ingredients2 = Ingredients2 & ", Clarity " & Clarity
                        End If
                        If Color <> "" Then
                            Ingredients2 = Ingredients2 & ", Color " & Color
                        End If
                        If Stone_Type <> "" Then
                            Ingredients2 = Ingredients2 & ", Stone Type " & Stone_Type
                        End If
                        If Stones_Qty <> "" Then
                            Ingredients2 = Ingredients2 & ", #Stns " & Stones_Qty
                        End If


                        Ingredients2 = Ingredients2 & vbNewLine

                        i = i + 1
                    Loop Until i = dt0.Rows.Count


                End If
                ' One Z_Certificate row is written for each production stone group. Each row
                ' repeats the shared fields and the full Ingredients2 text.
                Dim z As Integer = 0
                Do
                    sql = "Insert into Z_Certificate (Email,Ingredients2,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
         Date,Price,Description,Certificate_Text,Image,Image_DB,Carat,Cut,Clarity,Color,
    Stone_Type,Stone_Size,Stones_Qty) values (@Email,@Ingredients2,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
         @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Carat,@Cut,@Clarity,@Color, @Stone_Type,@Stone_Size,@Stones_Qty) "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
                    If Frm_Main.Business_Name = "Maple Gem House" Then
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" & DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                    Else
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
                    End If

                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Text
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Text
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ImagebyteAre.ToArray

                    ' These column positions follow the order of the SELECT list, from Carat at 0
                    ' to Stones_Qty at 6.
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(0).ToString
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(1).ToString
                    cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(2).ToString
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(3).ToString
                    cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(4).ToString
                    cmd.Parameters.Add("@Stone_Size", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(5).ToString
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = dt0.Rows(z).ItemArray(6).ToString
                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    z = z + 1
                Loop Until z = dt0.Rows.Count

            End If
            ' receiver is set to "Production" both when stone rows were found and when a plain row
            ' was written.
            Frm_Print_Certificate.receiver = "Production"
        Else
            ' Every other inventory type gets one row with the grid's raw Invoice_Text. On this
            ' path Ref_Number is the plain barcode, with no "C100" prefix for any business name.
            sql = "Insert into Z_Certificate (G_Tagged_Weight_Gold,Email,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
         Date,Price,Description,Certificate_Text,Image,Image_DB) values (@G_Tagged_Weight_Gold,@Email,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
         @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
            cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
            cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Text
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ImagebyteAre.ToArray
            cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If


        ' For the dynamic layout the first checked option wins: card gives "1", template 2 gives
        ' "3", template 3 gives "4", and none gives "0". The form is shown only after all rows are
        ' committed.
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then

            If CB_Card.Checked Then
                Frm_Print_Certificate_Dynamic.Print_On_Card = "1"
            ElseIf CB_Invoice_Template2.Checked Then
                Frm_Print_Certificate_Dynamic.Print_On_Card = "3"
            ElseIf CB_Invoice_Template3.Checked Then
                Frm_Print_Certificate_Dynamic.Print_On_Card = "4"
            Else
                Frm_Print_Certificate_Dynamic.Print_On_Card = "0"
            End If

            Frm_Print_Certificate_Dynamic.Email = Email
            Frm_Print_Certificate_Dynamic.Show()
        Else
            ' The fixed layout uses only the card checkbox, "1" or "0", and ignores the template
            ' checkboxes.
            If CB_Card.Checked Then
                Frm_Print_Certificate.Print_On_Card = "1"
            Else
                Frm_Print_Certificate.Print_On_Card = "0"
            End If
            Frm_Print_Certificate.Email = Email
            Frm_Print_Certificate.Show()

        End If
        ' Calling the split-charges handler directly with no sender re-applies its logic to the
        ' form's current state, after which the discount panel is hidden.
        CB_Split_Charges_CheckedChanged(Nothing, Nothing)
        P_Discount.Visible = False

    End Sub


#End Region

End Class
