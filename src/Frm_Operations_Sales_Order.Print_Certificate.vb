' Builds the certificate staging data for the item selected in DG_Details and then opens a
' certificate print form. Print_Certificate first deletes the Z_Certificate and
' Z_Certificate_Details rows carrying Frm_Main.Counter. It then gathers the fields every path
' shares: barcode, texts, price strings and a JPEG of the item image. Next it branches on
' Inventory_Type and inserts either one Z_Certificate row or one row per stone group, plus detail
' rows in one path. The form-level sql, cmd, con and adp are reused for every statement, and the
' connection is opened and closed around each one, so no two statements share a transaction.
Imports System.IO

Partial Public Class Frm_Operations_Sales_Order
    Inherits Form

    ''' <summary>
    ''' Requires at least one selected row in DG_Details, since every grid read goes through
    ''' SelectedRows(0). The caller must set the form fields Stock_Id, Inventory_Type, Entry_date,
    ''' Address, Email and Appraisal_Remarks first. Some paths call ToString on Address, Email and
    ''' Appraisal_Remarks, so those must not be Nothing there. Each database step opens con and
    ''' closes it again, so con must be closed on entry.
    ''' </summary>
    Public Sub Print_Certificate()
        ' Both staging tables are cleared for this Counter before anything is inserted. After the
        ' method, the only rows with this Counter are the ones written for the current item. If a
        ' later step throws, the previous item's rows are already gone.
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
        ' The barcode is wrapped in asterisks, so 12345 becomes *12345*, and this form goes to the
        ' Barcode column; Ref_Number later receives the unwrapped grid value instead.
        Barcode = "*" & DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString & "*"

        ' Text and Ingredients both start from the same Invoice_Text cell. Text keeps it verbatim
        ' as Certificate_Text, but the Diamond PO/Gold PO stone-group path and the Production path
        ' with stones overwrite it with weight lines.
        Dim Text As String
        Text = DG_Details.Item("Invoice_Text", DG_Details.SelectedRows(0).Index).Value.ToString
        Ingredients = DG_Details.Item("Invoice_Text", DG_Details.SelectedRows(0).Index).Value.ToString
        ' Each " / " separator becomes a line break, so "Ring / 18K Gold / Diamonds" is stored as
        ' three lines; a slash without a space on both sides is left as it is.
        Ingredients = Ingredients.Replace(" / ", vbNewLine)
        Dim Description As String
        Description = DG_Details.Item("Description", DG_Details.SelectedRows(0).Index).Value.ToString
        Dim Price_String As String
        Dim Price_String2 As String
        Dim Image_Str As String
        ' The stored path is kept only when the file exists on this machine; otherwise it becomes
        ' empty. That empty string is what the Image column receives and what the file-based image
        ' load is given.
        Image_Str = DG_Details.Item("Image_File_Directory", DG_Details.SelectedRows(0).Index).Value.ToString
        If System.IO.File.Exists(Image_Str) = True Then
        Else
            Image_Str = ""
        End If
        Dim MsgText As String
        ' Price strings are produced only when the include-price box is checked; otherwise both
        ' are empty and the conversion to words is skipped. A non-empty appraised price textbox
        ' takes precedence over the grid's Final_Price.
        If CB_Include_Price.Checked = True Then
            If T_Appraised_Price.Text <> "" Then
                MsgText = T_Appraised_Price.Text
            Else
                MsgText = DG_Details.Item("Final_Price", DG_Details.SelectedRows(0).Index).Value.ToString
            End If
            ' The label depends on an exact match of Frm_Main.Business_Name. Any name not listed
            ' falls to the final Else, giving for example "Appraised For: " & currency label & "
            ' 1500". One branch uses a fixed currency text instead of Main_Currency_Label, and
            ' another stores the bare amount with no label.
            If Frm_Main.Business_Name = "Harbor Stone House" Then
                Price_String = "Estimated Retail Price: " & Frm_Main.Main_Currency_Label & " " & MsgText
            ElseIf Frm_Main.Business_Name = "Maple Ring Studio" Then
                Price_String = "Evaluation Price: " & Frm_Main.Main_Currency_Label & " " & MsgText
            ElseIf Frm_Main.Business_Name = "Cedar Gem Works" Then
                Price_String = "Appraised For: " & Frm_Main.Main_Currency_Label & " " & MsgText
            ElseIf Frm_Main.Business_Name = "Willow Bead Atelier" Then

                Price_String = "Price EGP: " & MsgText

            ElseIf Frm_Main.Business_Name = "Birch Crown Boutique" Then
                Price_String = MsgText
            Else
                Price_String = "Appraised For: " & Frm_Main.Main_Currency_Label & " " & MsgText
            End If

            ' MsgText must parse as a decimal under the current culture. "1500" works, but an
            ' empty Final_Price or a non-numeric appraised price raises an exception here, leaving
            ' the method after the staging rows were already deleted. Only the first entry of
            ' currencies is used for the wording.
            Dim myConverter As New ToWord(Convert.ToDecimal(MsgText), currencies(0))
            Price_String2 = myConverter.ConvertToEnglish()
        Else
            Price_String = ""
            Price_String2 = ""

        End If
        ' The current background image is captured before any replacement so it can be disposed
        ' once the new one is assigned; disposing it earlier would leave the PictureBox painting a
        ' disposed image.
        Dim Old_Image As Image = PictureBox1.BackgroundImage
        ' With Images_Location "DB" the picture comes from the image bytes column of the inventory
        ' row; with any other setting it is loaded from the file path in Image_Str. Only the DB
        ' path assigns Cert_Stock_Type, Cert_Weight and Appraisal_Details, so with file images
        ' these fields keep whatever values they held before the call.
        If Frm_Main.Images_Location = "DB" Then
            ' The four inventory types listed read from Inventory, which has the gold stock type
            ' and weight columns; every other type reads from Stones_Inventory.
            If Inventory_Type = "Purchase Order" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                sql = "Select Image_DB,G_Stock_Type,G_Weight_Gold,Appraisal_Details from Inventory where ID = @Stock_Id "

            Else
                ' Builds a space-separated summary from Carat, Cut, Clarity and Color. NULLIF
                ' turns empty strings into NULL so COALESCE drops that part and its trailing
                ' space, and RTRIM removes the final space. For Carat "1.5", Cut "Round", Clarity
                ' "" and Color "G" the result is "1.5 Round G". This query returns no G_Stock_Type
                ' or G_Weight_Gold column.
                sql = "SELECT Image_DB, RTRIM(COALESCE (CAST(Carat AS VARCHAR(50)) + ' ', '') + COALESCE (NULLIF (Cut, '') + ' ', '') + COALESCE (NULLIF (Clarity, '') + ' ', '') + COALESCE (NULLIF (Color, '') + ' ', '')) AS Appraisal_Details
                    FROM     Stones_Inventory where ID = @Stock_Id "
            End If
            cmd = New SqlClient.SqlCommand(sql, con)
            ' A Nothing Stock_Id is sent as an empty string so the parameter always has a value.
            ' The lookup then finds no row unless an ID equals an empty string, and the Catch
            ' blocks below supply defaults.
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            ' Any failure reading the row resets all three fields together: weight "0", stock type
            ' and appraisal details empty. Failures include no matching row, a missing column, or
            ' a DBNull that cannot be cast to String. Because G_Stock_Type is read first, a
            ' failure there also skips Appraisal_Details.
            Try
                Cert_Stock_Type = CType(ds.Rows(0)("G_Stock_Type"), String)
                Cert_Weight = CType(ds.Rows(0)("G_Weight_Gold"), String)
                Appraisal_Details = ds.Rows(0)("Appraisal_Details").ToString
            Catch ex As Exception
                Cert_Weight = "0"
                Cert_Stock_Type = ""
                Appraisal_Details = ""
            End Try
            Try
                ' ItemArray(0) is the image bytes column, first in both queries. The decoded image
                ' is copied into a new Bitmap so the PictureBox no longer depends on the stream,
                ' which GDI+ needs open for as long as an image loaded from it lives. The stream
                ' and the decoded original can then be disposed. No row or a NULL image clears the
                ' picture.
                Dim Stream As New MemoryStream(CType(ds.Rows(0).ItemArray(0), Byte()))

                Using Stream_Image As Image = System.Drawing.Image.FromStream(Stream)
                    PictureBox1.BackgroundImage = New Bitmap(Stream_Image)
                End Using
                Stream.Dispose()
            Catch ex As Exception
                PictureBox1.BackgroundImage = Nothing
            End Try
        Else
            Try

                PictureBox1.BackgroundImage = Load_Image_Copy(Image_Str)
            Catch ex As Exception
                PictureBox1.BackgroundImage = Nothing
            End Try
        End If
        ' Disposed only after the PictureBox holds the replacement or Nothing, releasing the
        ' previous picture's GDI+ resources.
        If Old_Image IsNot Nothing Then Old_Image.Dispose()

        ' str receives the JPEG bytes that every insert below stores in Image_DB. When the
        ' PictureBox has no image, creating the Bitmap throws and the Catch writes a 100 by 100
        ' white JPEG instead, so a picture is still stored. Frm_Main.Compress_Images set to "1"
        ' selects the compressing resize helper.
        Dim str As New MemoryStream()
        Try
            Dim bmp As New Bitmap(PictureBox1.BackgroundImage)
            Dim resizedImage As Image
            If Frm_Main.Compress_Images <> "1" Then
                resizedImage = Cls_Other_Functions.ResizeAndPadImage(bmp, 1)
            Else
                resizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, 1, 500)
            End If

            ' The image is always re-encoded as JPEG whatever its source format, and both
            ' intermediate images are disposed because only the bytes in str are kept.
            resizedImage.Save(str, System.Drawing.Imaging.ImageFormat.Jpeg)
            resizedImage.Dispose()
            bmp.Dispose()
        Catch ex As Exception
            Dim whiteImage As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(whiteImage)
                g.Clear(Color.White)
            End Using

            whiteImage.Save(str, System.Drawing.Imaging.ImageFormat.Jpeg)
            whiteImage.Dispose()
        End Try

        ' For Diamond PO and Gold PO items, dt1 collects up to three stone groups from the same
        ' Inventory row via UNION ALL, each only when its carat is present and not "0". The result
        ' columns take their names from the first SELECT. That is why the later loop reads
        ' Prefix1, MD_Carat, MD_Specs and MD_Stones_Qty even for rows that came from the OD or CS
        ' columns.
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            sql = "Select Prefix1,MD_Carat,MD_Specs, MD_Stones_Qty From Inventory Where ID = @Stock_Id and MD_Carat is not null and MD_Carat <> '0'
       union all Select Prefix2,OD_Carat,OD_Specs, OD_Stones_Qty From Inventory Where ID = @Stock_Id and OD_Carat is not null and OD_Carat <>'0'
  union all Select Prefix3,CS_Carat,CS_Specs, CS_Stones_Qty From Inventory Where ID = @Stock_Id  and CS_Carat is not null and CS_Carat <>'0'
"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()





            ' The per-stone details path runs when the item has no stone groups or when
            ' DIAMOND_ITEMS_STONE_DETAILS_FLAG is "1". It writes one Z_Certificate row plus one
            ' Z_Certificate_Details row per stone line. Otherwise the Else writes one
            ' Z_Certificate row per stone group; since it is reached only when dt1 has rows, its
            ' Do loop always starts on a valid row.
            If dt1.Rows.Count = 0 Or Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                ' The grouping options are tested in order and the first one set to "1" wins; each
                ' also requires Apply_Grouping_On_Apprisal to be "1". Grouping by name sums Carat
                ' and Stones per remarks, details and stone type and blanks the other columns.
                ' ISNUMERIC counts non-numeric text as 0, so carats "0.5", "0.25" and "n/a" of one
                ' stone type sum to 0.75.
                If Frm_Main.Group_Stones_By_Name.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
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
                    ' This variant outputs Cut but blank Clarity, Color, Dimensions and
                    ' certificate number while still grouping by them. Stones of one cut that
                    ' differ only in those columns therefore stay in separate rows that look alike
                    ' apart from their sums.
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
                    ' Without grouping, every non-deleted stone line linked through the item's
                    ' Inv_ST_MID is returned as stored, giving one certificate line per row.
                    sql = " Select  Appraisal_Remarks,Appraisal_Details, Carat, Cut, Clarity, Color, Stones, Stone_Type,
                    Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                    FROM     Inventory_Stone_Details 
                    Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@Stock_Id ) "

                End If
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
                adp = New SqlClient.SqlDataAdapter(cmd)

                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                Dim Carat1, Cut, Stones, Color, Clarity, Approximate_Weight, Stone_Type1, Certificate_Number As String
                Dim Dimensions As String
                Dim Weight As String
                ' When the stone query returns rows, each becomes one Z_Certificate_Details row
                ' and one paragraph of Ingredients2; with no rows Ingredients2 is empty and only
                ' the Z_Certificate row is written.
                If dt.Rows.Count > 0 Then


                    Dim m As Short = 0
                    ' Ingredients2 is a form field, so it is reset before accumulating; otherwise
                    ' text left from an earlier certificate would lead this one.
                    Ingredients2 = ""

                    sql = " Delete Z_Certificate_Details where Counter=@Counter"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    ' The Do...Loop Until tests after the body, which works only because of the
                    ' row-count check above; m is a Short, so the counter can only reach 32767.
                    Do
                        ' CType of a DBNull value to String throws, so every column read here must
                        ' be non-NULL in every row for the loop to finish. Summed columns from the
                        ' grouped queries arrive as float and are turned into their string form,
                        ' so 0.75 becomes "0.75".
                        Stones = CType(dt.Rows(m)("Stones"), String)
                        Cut = CType(dt.Rows(m)("Cut"), String)
                        Dimensions = CType(dt.Rows(m)("Dimensions"), String)
                        Carat1 = CType(dt.Rows(m)("Carat"), String)
                        Color = CType(dt.Rows(m)("Color"), String)
                        Clarity = CType(dt.Rows(m)("Clarity"), String)
                        Approximate_Weight = CType(dt.Rows(m)("Approximate_Weight"), String)
                        Stone_Type1 = CType(dt.Rows(m)("Stone_Type"), String)
                        Certificate_Number = CType(dt.Rows(m)("Certificate_Number"), String)
                        Weight = CType(dt.Rows(m)("Carat"), String)

                        ' Details is the comma-separated sentence stored per stone. Take Stones
                        ' "3", Stone_Type "Diamond", Cut "Round", Dimensions "2.5",
                        ' Approximate_Weight "0", Carat "0.75", Color "G", Clarity "VS1" and no
                        ' certificate number. The sentence becomes "3 Diamond, Round Cut, 2.5 mm,
                        ' total known weight 0.75ct, colour G, clarity VS1".
                        Dim Details As String = ""
                        If Stones <> "" Then
                            Details = Details & Stones & " "

                        End If
                        If Stone_Type1 <> "" Then
                            Details = Details & Stone_Type1

                        End If
                        If Cut <> "" Then
                            Details = Details & ", " & Cut & " Cut"

                        End If
                        If Dimensions <> "" Then
                            Details = Details & ", " & Dimensions & " mm"

                        End If
                        ' Only an Approximate_Weight of exactly "1" after trimming selects the
                        ' "approximate" wording. The grouped-by-name query returns an empty
                        ' Approximate_Weight, so its lines always say "known".
                        If Approximate_Weight.Trim = "1" Then
                            If Carat1 <> "" Then
                                Details = Details & ", total approximate weight " & Carat1 & "ct"

                            End If
                        Else
                            If Carat1 <> "" Then
                                Details = Details & ", total known weight " & Carat1 & "ct"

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

                        ' Writes one detail row per stone line, tagged with the same Counter as
                        ' the Z_Certificate row. Carat receives the string form of the row's
                        ' Carat, while the other columns are passed straight from the DataTable
                        ' row.
                        sql = " Insert into Z_Certificate_Details (Details,Carat, Cut, Clarity, Color, Stones, Stone_Type,
                    Dimensions, Certificate_Number, Counter)
Values(@Details,@Carat, @Cut, @Clarity, @Color, @Stones, @Stone_Type,
                    @Dimensions, @Certificate_Number,@Counter)
                "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = Details
                        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Weight
                        cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt.Rows(m)("Cut")
                        cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dt.Rows(m)("Clarity")
                        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dt.Rows(m)("Color")
                        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = dt.Rows(m)("Stones")
                        cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = dt.Rows(m)("Stone_Type")
                        cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = dt.Rows(m)("Dimensions")
                        cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = dt.Rows(m)("Certificate_Number")
                        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        ' Ingredients2 is a second, capitalised rendering that differs from
                        ' Details. Cut is always appended, so an empty cut still adds " Cut". A
                        ' carat of "0" is skipped, Color and Clarity are trimmed before the empty
                        ' test, and dimensions and the certificate number carry no unit or label.
                        ' The example above becomes "3 Diamond, Round Cut, 2.5, Total Known Weight
                        ' 0.75ct, Colour G, Clarity VS1" followed by a blank line.
                        If Approximate_Weight.Trim = "1" Then
                            Ingredients2 &= Stones & " " & Stone_Type1 & ", " & Cut & " Cut"


                            If Dimensions <> "" Then
                                Ingredients2 &= ", " & Dimensions
                            End If
                            If Carat1 <> "" And Carat1 <> "0" Then
                                Ingredients2 &= ", Total Approximate Weight " & Carat1 & "ct"
                            End If
                            If Color.Trim <> "" Then
                                Ingredients2 &= ", Colour " & Color
                            End If
                            If Clarity.Trim <> "" Then
                                Ingredients2 &= ", Clarity " & Clarity
                            End If
                            If Certificate_Number <> "" Then
                                Ingredients2 &= ", " & Certificate_Number
                            End If
                            Ingredients2 &= vbNewLine & vbNewLine
                        Else
                            ' Matches the branch above except for "Total Known Weight" in place of
                            ' "Total Approximate Weight".
                            Ingredients2 &= Stones & " " & Stone_Type1 & ", " & Cut & " Cut"


                            If Dimensions <> "" Then
                                Ingredients2 &= ", " & Dimensions
                            End If
                            If Carat1 <> "" And Carat1 <> "0" Then
                                Ingredients2 &= ", Total Known Weight " & Carat1 & "ct"
                            End If
                            If Color.Trim <> "" Then
                                Ingredients2 &= ", Colour " & Color
                            End If
                            If Clarity.Trim <> "" Then
                                Ingredients2 &= ", Clarity " & Clarity
                            End If
                            If Certificate_Number <> "" Then
                                Ingredients2 &= ", " & Certificate_Number
                            End If
                            Ingredients2 &= vbNewLine & vbNewLine
                        End If


                        m = m + 1

                    Loop Until m = dt.Rows.Count


                Else
                    Ingredients2 = ""


                End If


                ' The details path writes exactly one Z_Certificate row. It is the only insert
                ' that stores Stock_Type and Weight from the image step, and it leaves Total_Carat
                ' and the per-group stone columns unset.
                sql = "Insert into Z_Certificate (Price_Text,External_Ref_Number,Invoice_Remarks,Employee,Sales_Source,Category,Collection,
                    G_Tagged_Weight_Gold,Email,Appraisal_Remarks,
                    address,Stock_Type,Weight,Ingredients2, 
                  Appraisal_Details,Ingredients,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Price_Text,@External_Ref_Number,@Invoice_Remarks,@Employee,@Sales_Source,@Category,
   @Collection,@G_Tagged_Weight_Gold, @Email, @Appraisal_Remarks,   @address, @Stock_Type,@Weight, @Ingredients2, 
                @Appraisal_Details,@Ingredients,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                ' For one particular Business_Name, Ref_Number gets the literal prefix "C100"
                ' before the grid barcode, so "12345" becomes "C10012345"; the final Else branch
                ' for other inventory types never adds it.
                If Frm_Main.Business_Name = "Birch Crown Boutique" Then
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" + DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                Else
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                End If
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_String
                cmd.Parameters.Add("@Price_Text", SqlDbType.NVarChar).Value = Price_String2
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Text
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Str
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = str.ToArray()
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = Appraisal_Details
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = Appraisal_Remarks.ToString()

                cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2.ToString
                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = Cert_Stock_Type.ToString
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Cert_Weight.ToString

                cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = Address.ToString
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email.ToString
                ' An empty tagged gold weight in the grid is stored as "0" rather than as an empty
                ' string.
                Tagged_Weight = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                If Tagged_Weight <> "" Then
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = Tagged_Weight.ToString
                Else
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = "0".ToString

                End If
                cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG_Details.Item("Collection", DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG_Details.Item("Category", DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("External_Ref_Number", DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Sales_Source", SqlDbType.NVarChar).Value = CB_Source.Text.ToString
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            Else


                ' In the stone-group path the certificate text is rebuilt from metal weights
                ' instead of Invoice_Text. Each cell string is converted to a number for the "> 0"
                ' comparison, so the cells must hold numeric text. A gold weight of "5.2" adds
                ' "Weight Gold      :      5.2(g)", while "0" adds nothing.
                Text = ""
                If DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Text &= "Weight Gold      :      " & DG_Details.Item("Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                If DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Text &= "Weight Silver:" & DG_Details.Item("Weight_Silver", DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                If DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString > 0 Then
                    Text &= "Weight Platinum:" & DG_Details.Item("Weight_Platinum", DG_Details.SelectedRows(0).Index).Value.ToString & "(g)" & vbNewLine
                End If
                ' TotalCarat starts at "0" and each group's carat is added as a Double. A value
                ' CDbl cannot convert is skipped by the empty Catch, so carats 0.5, "x" and 0.25
                ' total 0.75.
                Dim Prefix, Carat, Cut, Stones_Qty As String
                TotalCarat = "0"
                ' Cleared so lines from an earlier call are not carried into this certificate.
                Ingredients2 = ""

                Dim L5 As Short = 0
                If dt1.Rows.Count > 0 Then
                    Do

                        ' Every row is read by the first SELECT's column names. A NULL prefix,
                        ' specs or quantity makes the CType to String throw; the carat cannot be
                        ' NULL because the query filters it out.
                        Prefix = CType(dt1.Rows(L5)("Prefix1"), String)
                        Carat = CType(dt1.Rows(L5)("MD_Carat"), String)
                        Cut = CType(dt1.Rows(L5)("MD_Specs"), String)
                        Stones_Qty = CType(dt1.Rows(L5)("MD_Stones_Qty"), String)

                        Try
                            TotalCarat = CDbl(TotalCarat) + CDbl(dt1.Rows(L5)("MD_Carat"))
                        Catch ex As Exception

                        End Try
                        ' Each group becomes one line of Ingredients2. For Prefix "Diamonds",
                        ' Carat "0.50", Stones_Qty "12" and Cut "Round" the line is "Diamonds,
                        ' 0.50(ct), 12 stns , Round". The separators before the quantity and the
                        ' cut depend only on the carat, so with carat "0" the same values give
                        ' "Diamonds12 stns Round".
                        If Prefix <> "" Then

                            Ingredients2 &= Prefix.Trim

                        End If
                        If Carat <> "" And Carat <> "0" And Carat <> "0.00" Then
                            If Prefix <> "" Then

                                Ingredients2 &= ", "
                            End If

                            Ingredients2 &= Carat & "(ct)"

                        End If

                        If Stones_Qty <> "" And Stones_Qty <> "0" Then
                            If Carat <> "" And Carat <> "0" And Carat <> "0.00" Then
                                Ingredients2 &= ", "
                            End If
                            Ingredients2 &= Stones_Qty & " stns "


                        End If
                        If Cut <> "" Then
                            If Carat <> "" And Carat <> "0" And Carat <> "0.00" Then
                                Ingredients2 &= ", "
                            End If
                            Ingredients2 &= Cut

                        End If
                        Ingredients2 &= vbNewLine
                        L5 = L5 + 1
                    Loop Until L5 = dt1.Rows.Count
                End If
                ' Writes one Z_Certificate row per stone group. Every row shares the same item
                ' fields, Ingredients2 and TotalCarat. Prefix, Carat, Cut and Stones_Qty are taken
                ' by position 0 to 3, so the UNION column order must stay prefix, carat, specs,
                ' quantity.
                Dim L As Integer = 0
                Do
                    sql = "Insert into Z_Certificate (Price_Text,External_Ref_Number,Invoice_Remarks,Category,Sales_Source,Employee,Collection,Total_Carat,G_Tagged_Weight_Gold,Email,Appraisal_Details,Appraisal_Remarks,Ingredients2,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB,Prefix,Carat,Cut,Stones_Qty)
values (@Price_Text,@External_Ref_Number,@Invoice_Remarks,@Category,@Sales_Source,@Employee,@Collection,@Total_Carat,@G_Tagged_Weight_Gold,@Email,@Appraisal_Details,@Appraisal_Remarks,@Ingredients2,@Ingredients,@address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Prefix,@Carat,@Cut,@Stones_Qty) "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
                    If Frm_Main.Business_Name = "Birch Crown Boutique" Then
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" + DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                    Else
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                    End If
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_String
                    cmd.Parameters.Add("@Price_Text", SqlDbType.NVarChar).Value = Price_String2
                    cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = Appraisal_Details
                    cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = Appraisal_Remarks
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Str
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = str.ToArray()
                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2
                    cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = dt1.Rows(L).ItemArray(0).ToString
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = dt1.Rows(L).ItemArray(1).ToString
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt1.Rows(L).ItemArray(2).ToString
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = dt1.Rows(L).ItemArray(3).ToString

                    cmd.Parameters.Add("@Total_Carat", SqlDbType.NVarChar).Value = TotalCarat
                    Tagged_Weight = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                    If Tagged_Weight <> "" Then
                        cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = Tagged_Weight.ToString
                    Else
                        cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = "0"

                    End If
                    cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG_Details.Item("Collection", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG_Details.Item("Category", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("External_Ref_Number", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@Sales_Source", SqlDbType.NVarChar).Value = CB_Source.Text.ToString
                    cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    L = L + 1
                Loop Until L = dt1.Rows.Count

                ' Set for both Diamond PO and Gold PO items, but only on this stone-group path;
                ' the details path leaves receiver at any earlier value. It is set on
                ' Frm_Print_Certificate even when the dynamic layout form is the one shown below.
                Frm_Print_Certificate.receiver = "Diamond PO"

            End If
        ElseIf Inventory_Type = "Production" Then
            ' For Production items the stones come from Production_Details of the production order
            ' linked through the inventory row's PO_ID. Carat and stone count are summed per cut,
            ' clarity, colour, type and size. Lines with NULL carat or a Delete_Flag other than
            ' "0" are excluded.
            sql = "Select  Sum(Carat) as [Carat] ,Cut,Clarity,Color, Stone_Type,Stone_Size,Sum(Stones_Qty) as [Stones_Qty] from Production_Details 
        where PO_ID in (Select Po.Ref_Number from Production_Order PO,
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' and PO.ID=I.PO_ID ) and Delete_Flag='0' and carat is not null
                Group by Cut,Clarity,Color, Stone_Type,Stone_Size
"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
            adp = New SqlClient.SqlDataAdapter(cmd)

            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()

            ' With no production stones a single row is written; unlike the other inserts it omits
            ' Category, Sales_Source and Employee, and Text stays the Invoice_Text value.
            If dt1.Rows.Count = 0 Then

                sql = "Insert into Z_Certificate (Price_Text,External_Ref_Number,Invoice_Remarks,Collection,G_Tagged_Weight_Gold,Email,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Price_Text,@External_Ref_Number,@Invoice_Remarks,@Collection,@G_Tagged_Weight_Gold,@Email,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
                If Frm_Main.Business_Name = "Birch Crown Boutique" Then
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" + DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                Else
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                End If
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_String
                cmd.Parameters.Add("@Price_Text", SqlDbType.NVarChar).Value = Price_String2
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Text
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Str
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = str.ToArray()
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG_Details.Item("Collection", DG_Details.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("External_Ref_Number", DG_Details.SelectedRows(0).Index).Value.ToString
                Tagged_Weight = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                If Tagged_Weight <> "" Then
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = Tagged_Weight.ToString
                Else
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = "0".ToString

                End If
                cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else


                ' With stones present, Text is rebuilt from inventory lines Line3 to Line6,
                ' keeping only those that contain "Wt" with an exact, case-sensitive match, so
                ' "Gold Wt 5.2g" is kept and "Size 7" dropped. Each lookup reads Rows(0), so the
                ' inventory row must exist with Delete_Flag "0", which the stone query above
                ' already required.
                Text = ""

                sql = "Select  Line3 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
                adp = New SqlClient.SqlDataAdapter(cmd)

                Dim dt3 As New DataTable


                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                If dt3.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Text &= dt3.Rows(0).ItemArray(0).ToString & vbNewLine

                End If

                sql = "Select  Line4 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
                adp = New SqlClient.SqlDataAdapter(cmd)

                Dim dt4 As New DataTable


                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
                con.Close()
                If dt4.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Text &= dt4.Rows(0).ItemArray(0).ToString & vbNewLine

                End If
                sql = "Select  Line5 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
                adp = New SqlClient.SqlDataAdapter(cmd)

                Dim dt5 As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt5)
                con.Close()
                If dt5.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Text &= dt5.Rows(0).ItemArray(0).ToString & vbNewLine

                End If
                sql = "Select  Line6 from
				 Inventory I where I.ID=@Stock_Id and I.Delete_Flag='0' 
"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = If(Stock_Id, "")
                adp = New SqlClient.SqlDataAdapter(cmd)

                Dim dt6 As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt6)
                con.Close()
                If dt6.Rows(0).ItemArray(0).ToString.Contains("Wt") Then
                    Text &= dt6.Rows(0).ItemArray(0).ToString & vbNewLine

                End If

                Ingredients2 = ""

                ' Each production group becomes one line. Carat "0.75", cut "Round", clarity
                ' "VS1", colour "G", type "Diamond" and 12 stones give "0.75(ct), Cut Round,
                ' Clarity VS1, Color G, Stone Type Diamond, #Stns 12". An empty carat leaves the
                ' line starting with ", Cut". CType to String throws on a NULL grouping column.
                Dim Carat, Cut, Clarity, Color, Stone_Type, Stone_Size, Stones_Qty As String

                Dim L5 As Short = 0
                If dt1.Rows.Count > 0 Then
                    Do

                        Carat = CType(dt1.Rows(L5)("Carat"), String)
                        Cut = CType(dt1.Rows(L5)("Cut"), String)
                        Clarity = CType(dt1.Rows(L5)("Clarity"), String)
                        Color = CType(dt1.Rows(L5)("Color"), String)
                        Stone_Type = CType(dt1.Rows(L5)("Stone_Type"), String)
                        Stone_Size = CType(dt1.Rows(L5)("Stone_Size"), String)
                        Stones_Qty = CType(dt1.Rows(L5)("Stones_Qty"), String)

                        If Carat <> "" Then

                            Ingredients2 &= Carat.Trim & "(ct)"

                        End If

                        If Cut <> "" Then

                            Ingredients2 &= ", Cut " & Cut

                        End If
                        If Clarity <> "" Then

                            Ingredients2 &= ", Clarity " & Clarity

                        End If
                        If Color <> "" Then

                            Ingredients2 &= ", Color " & Color

                        End If

                        If Stone_Type <> "" Then

                            Ingredients2 &= ", Stone Type " & Stone_Type

                        End If


                        If Stones_Qty <> "" Then

                            Ingredients2 &= ", #Stns " & Stones_Qty

                        End If
                        Ingredients2 &= vbNewLine
                        L5 = L5 + 1
                    Loop Until L5 = dt1.Rows.Count

                End If
                ' Writes one Z_Certificate row per production group. Values are taken by position
                ' 0 to 6, in the SELECT order: carat, cut, clarity, colour, stone type, size,
                ' quantity. The loop is reached only when dt1 has rows, so N starts on a valid
                ' row.
                Dim N As Integer = 0
                Do
                    sql = "Insert into Z_Certificate (Price_Text,External_Ref_Number,Invoice_Remarks,Collection,G_Tagged_Weight_Gold,Email,Ingredients2,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB,Carat,Cut,Clarity,Color,
Stone_Type,Stone_Size,Stones_Qty) values (@Price_Text,@External_Ref_Number,@Invoice_Remarks,@Collection,@G_Tagged_Weight_Gold,@Email,@Ingredients2,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Carat,@Cut,@Clarity,@Color, @Stone_Type,@Stone_Size,@Stones_Qty) "

                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                    cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
                    If Frm_Main.Business_Name = "Birch Crown Boutique" Then
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = "C100" + DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                    Else
                        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString

                    End If
                    cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG_Details.Item("Collection", DG_Details.SelectedRows(0).Index).Value.ToString
                    cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("External_Ref_Number", DG_Details.SelectedRows(0).Index).Value.ToString
                    Tagged_Weight = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
                    If Tagged_Weight <> "" Then
                        cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = Tagged_Weight.ToString
                    Else
                        cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = "0".ToString

                    End If

                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_String
                    cmd.Parameters.Add("@Price_Text", SqlDbType.NVarChar).Value = Price_String2
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Str
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = str.ToArray()
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(0).ToString
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(1).ToString
                    cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(2).ToString
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(3).ToString
                    cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(4).ToString
                    cmd.Parameters.Add("@Stone_Size", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(5).ToString
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = dt1.Rows(N).ItemArray(6).ToString
                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2
                    cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    N = N + 1
                Loop Until N = dt1.Rows.Count

            End If


            ' receiver is set for both Production outcomes, including the single-row case with no
            ' stones.
            Frm_Print_Certificate.receiver = "Production"

        Else
            ' All other inventory types write one row with the grid's Invoice_Text as certificate
            ' text. Ref_Number here is always the plain grid barcode, and receiver is not changed.
            sql = "Insert into Z_Certificate ( Price_Text,External_Ref_Number,Invoice_Remarks,Category,Sales_Source,Employee,Collection,G_Tagged_Weight_Gold,Email,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@Price_Text,@External_Ref_Number,@Invoice_Remarks, @Category,@Sales_Source,@Employee,@Collection,@G_Tagged_Weight_Gold,@Email,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = Email
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("Barcode", DG_Details.SelectedRows(0).Index).Value.ToString
            Tagged_Weight = DG_Details.Item("G_Tagged_Weight_Gold", DG_Details.SelectedRows(0).Index).Value.ToString
            If Tagged_Weight <> "" Then
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = Tagged_Weight.ToString
            Else
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = "0".ToString

            End If
            cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = DG_Details.Item("Collection", DG_Details.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Name_Certificate.Text
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = T_Mobile_Certificate.Text
            cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_date
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price_String
            cmd.Parameters.Add("@Price_Text", SqlDbType.NVarChar).Value = Price_String2
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Text
            cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = Image_Str
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = str.ToArray()
            cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG_Details.Item("Category", DG_Details.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG_Details.Item("External_Ref_Number", DG_Details.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Sales_Source", SqlDbType.NVarChar).Value = CB_Source.Text.ToString
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If


        ' With dynamic layouts on, the checkboxes map to Print_On_Card codes "1", "3", "4" and
        ' "0", tested in that order, so a checked card box wins over the template boxes. The other
        ' form only tells card ("1") from everything else ("0"). Show opens the form without
        ' waiting, so the lines after it run at once.
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            If CB_Card.Checked = True Then
                Frm_Print_Certificate_Dynamic.Print_On_Card = "1"
            ElseIf CB_Invoice_Template2.Checked = True Then
                Frm_Print_Certificate_Dynamic.Print_On_Card = "3"
            ElseIf CB_Invoice_Template3.Checked = True Then
                Frm_Print_Certificate_Dynamic.Print_On_Card = "4"
            Else
                Frm_Print_Certificate_Dynamic.Print_On_Card = "0"
            End If

            Frm_Print_Certificate_Dynamic.Email = Email
            Frm_Print_Certificate_Dynamic.Show()
        Else
            If CB_Card.Checked = True Then
                Frm_Print_Certificate.Print_On_Card = "1"
            Else
                Frm_Print_Certificate.Print_On_Card = "0"
            End If

            Frm_Print_Certificate.Email = Email
            Frm_Print_Certificate.Show()
        End If
        ' The split-charges handler is called directly with Nothing for sender and e, rerunning
        ' its logic for the current checkbox state; the discount panel and bill button are then
        ' hidden.
        CB_Split_Charges_CheckedChanged(Nothing, Nothing)
        P_Discount.Visible = False
        B_BILL_ITEM.Visible = False
    End Sub

End Class
