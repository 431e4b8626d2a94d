' Builds the data for a printed certificate of the inventory row selected in DG and then opens the
' dynamic certificate print form. Print_Certificate first clears the Z_Certificate and
' Z_Certificate_Details rows kept under Frm_Main.Counter and encodes the gallery image as JPEG
' bytes. It then picks a path by the selected row's Inventory_Type. Diamond PO and Gold PO items
' describe their stones from Inventory's three carat sets or from Inventory_Stone_Details,
' Production items from summed Production_Details, and every other type gets one plain row. Each
' path writes Z_Certificate rows carrying the form's text fields, the barcode and the image, with
' any stone text in Ingredients and Ingredients2. The shared connection con is opened and closed
' around each statement, and exceptions are not caught, so they reach the caller after the Finally
' runs.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the grid's selected row and several form controls, and works through sql, cmd, adp,
    ''' con and Entry_Date, which are declared outside this method and are overwritten step by step
    ''' below. DG must have at least one selected row; with none, SelectedRows(0) throws, and that
    ''' exception leaves the method.
    ''' </summary>
    Sub Print_Certificate()
        ' This Try exists for its Finally. An exception in the body still propagates, but the
        ' shared connection is closed first, so the next database call can open it again.
        Try

        ' Taken once, so every Z_Certificate row written by this call carries the same @Date
        ' value.
        Entry_Date = Now()
        Dim Ingredients, Ingredients2, Ingredients22 As String

        ' The Inventory_Type of the selected grid row decides which table the stock columns come
        ' from and which certificate path runs below; only the exact texts tested below lead to a
        ' stone path.
        Dim Receiver As String = DG("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString

        ' Bound as NVarChar to every @ID parameter below, so the same key addresses Inventory or
        ' Stones_Inventory depending on the type.
        Dim receiver_id As String = DG("ID", DG.SelectedRows(0).Index).Value.ToString

        'clear Z_Certificate_Table
        sql = " Delete  Z_Certificate where counter= @Counter "
        ' Removes the Z_Certificate rows left under this Counter by an earlier run, so only the
        ' rows inserted below remain for it. Each statement opens the shared connection and closes
        ' it straight away; opening an already open SqlConnection throws, so the Open/Close pairs
        ' must stay balanced.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'clear Z_Certificate_Details Table
        sql = " Delete  Z_Certificate_Details where counter= @Counter "
        ' The same clearing for the stone-line table; only the Inventory_Stone_Details path below
        ' writes to it again.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' Wrapped in asterisks for the Barcode column, e.g. "AB123" becomes "*AB123*", while
        ' Ref_Number keeps the bare text.
        Dim Encoded As String = "*" & T_Barcode.Text & "*"

        ' Stays empty unless a stone path replaces it, so the plain insert and the empty
        ' Production insert store an empty Ingredients.
        Ingredients = ""

        Dim Description As String = T_Description.Text

        Dim Certificate_Text As String
        ' Never changed after this, so every insert binds an empty @Price.
        Dim Price As String = ""
        Dim G_Stock_Type, G_Weight_Gold As String


        ' The four Inventory-based types read the stock type and gold weight along with the image
        ' column. Any other type reads only Image_DB from Stones_Inventory, which makes the G_
        ' column reads below fail and fall back to their defaults.
        If Receiver = "Purchase Order" Or Receiver = "Production" Or Receiver = "Diamond PO" Or Receiver = "Gold PO" Then
            sql = "Select Image_DB,G_Stock_Type,G_Weight_Gold from Inventory where ID = @ID "
        Else
            sql = "Select Image_DB from Stones_Inventory where ID = @ID "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim Row_Stock As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill loads the result into Row_Stock; when the ID matches nothing, the table has no
        ' rows.
        adp.Fill(Row_Stock)
        con.Close()


        ' Any failure here falls back to "0" and "": no row, a column missing from the
        ' Stones_Inventory select, or a DBNull that cannot become a String. Both values are reset
        ' even when the first read had already succeeded.
        Try
            G_Stock_Type = Row_Stock.Rows(0).Item("G_Stock_Type")
            G_Weight_Gold = Row_Stock.Rows(0).Item("G_Weight_Gold")
        Catch
            G_Weight_Gold = "0"
            G_Stock_Type = ""
        End Try

        ' Holds the JPEG bytes of the item image. Each insert below copies them with ToArray, so
        ' the stream must stay open until the last insert and is disposed only after all paths
        ' finish.
        Dim MS As New System.IO.MemoryStream
        Dim Image As System.Drawing.Image

        Try

            ' Copies the gallery picture box's background image. When it has none, or any later
            ' step in this block throws, the Catch writes a placeholder image instead.
            Dim I As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)

            ' When Frm_Main.Compress_Images trims to "1", the helper that takes the extra 500
            ' argument is used; both helpers get a scale of 1.0.
            If Frm_Main.Compress_Images.Trim = "1" Then
                Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(I, 1.0, 500) ' You can adjust this as needed
            Else
                Image = Cls_Other_Functions.ResizeAndPadImage(I, 1.0) ' You can adjust this as needed
            End If

            ' Once the JPEG is in the stream, the resized image and the source copy are no longer
            ' needed and are disposed.
            Image.Save(MS, System.Drawing.Imaging.ImageFormat.Jpeg)
            Image.Dispose()
            I.Dispose()

        Catch
            ' The fallback is a 100 by 100 bitmap cleared to white and saved as JPEG, so Image_DB
            ' receives image bytes even without a gallery image.
            Dim I As Bitmap = New Bitmap(100, 100) ' Change the dimensions as needed
            ' You can fill the bitmap with a default color or background color here if needed
            Using g As Graphics = Graphics.FromImage(I)
                g.Clear(Color.White) ' Change the background color as needed
            End Using
            I.Save(MS, System.Drawing.Imaging.ImageFormat.Jpeg)
            I.Dispose()
        End Try

        ' Diamond PO and Gold PO items describe their stones either from the three carat sets on
        ' the Inventory row or from Inventory_Stone_Details.
        If Receiver = "Diamond PO" Or Receiver = "Gold PO" Then

            ' Turns the main, second and third carat sets of one Inventory row into up to three
            ' rows, skipping any set whose carat is null or '0'. Under UNION ALL the result
            ' columns take the first select's names, so rows from the OD and CS sets are also read
            ' below as Prefix1, MD_Carat, MD_Specs and MD_Stones_Qty.
            sql = "Select Prefix1,MD_Carat,MD_Specs, MD_Stones_Qty From Inventory Where ID = @ID and MD_Carat is not null and MD_Carat <> '0'
       union all Select Prefix2,OD_Carat,OD_Specs, OD_Stones_Qty From Inventory Where ID = @ID and OD_Carat is not null and OD_Carat <>'0'
  union all Select Prefix3,CS_Carat,CS_Specs, CS_Stones_Qty From Inventory Where ID = @ID  and CS_Carat is not null and CS_Carat <>'0'
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
            adp = New SqlClient.SqlDataAdapter(cmd)
            '--------------------------
            Dim Row As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Row)
            con.Close()
            ' The stone-details path runs when no carat set qualifies or when
            ' DIAMOND_ITEMS_STONE_DETAILS_FLAG is "1". Otherwise the Else builds the text from
            ' Row, which then holds at least one row.
            If Row.Rows.Count = 0 Or Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then

                ' Three grouping layouts are checked in order and the first whose flag is "1"
                ' wins; each also needs Apply_Grouping_On_Apprisal to be "1". With none of them,
                ' the ungrouped select gives one line per stone detail row. In this first layout,
                ' the Carat and Stones values of each remarks, details and type group are summed,
                ' and non-numeric text counts as 0.
                If Frm_Main.Group_Stones_By_Name.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
                    ' Stones group by remarks, details and type only, as Cut, Clarity and Color come back blank.
                    ' Approximate_Weight also comes back blank, so every line gets the "known
                    ' weight" wording.
                    sql = " Select  Appraisal_Remarks,Appraisal_Details, 
             SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
            '' as [Cut], '' as [Clarity], '' as [Color],
            SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones], Stone_Type,
                    '' as [Dimensions], '' as [Certificate_Number], '' as [Approximate_Weight], '' as [Certificate_Number]
                    FROM     Inventory_Stone_Details 
                    Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@ID ) 
                Group by   Appraisal_Remarks,Appraisal_Details, Stone_Type
            "
                Else

                    ' Keeps Cut and sums Carat and Stones, but still groups by Clarity, Color and
                    ' the other columns it blanks. Two details that differ only in Clarity
                    ' therefore stay separate lines with identical text. Approximate_Weight comes
                    ' back blank here too, so these lines read as known weight.
                    If Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
                        sql = "Select  Appraisal_Remarks,Appraisal_Details, 
             SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
            Cut, '' as [Clarity], '' as [Color],
            SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones], Stone_Type,
                   '' as [Dimensions], '' as [Certificate_Number], '' as [Approximate_Weight], '' as [Certificate_Number]
                    FROM     Inventory_Stone_Details 
                    Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@ID ) 
                Group by   Appraisal_Remarks,Appraisal_Details,  Cut, Clarity, Color,Stone_Type,
                    Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
            "
                    Else
                        ' Full grouping: details that agree on every listed attribute become one
                        ' line with summed Carat and Stones. For example, two rows of 0.10 carat
                        ' and 5 stones give Carat 0.2 and Stones 10.
                        If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim = "1" And Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
                            sql = " Select  Appraisal_Remarks,Appraisal_Details, 
             SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END) as [Carat], 
            Cut, Clarity, Color,
            SUM(CASE WHEN isnumeric(Stones) <> 0 THEN CAST(Stones AS float) ELSE 0 END) as [Stones], Stone_Type,
                    Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                    FROM     Inventory_Stone_Details 
                    Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@ID ) 
                Group by   Appraisal_Remarks,Appraisal_Details,  Cut, Clarity, Color,Stone_Type,
                    Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
            "

                        Else

                            ' Ungrouped: Carat and Stones come back as stored, and each detail
                            ' row's own Approximate_Weight decides the weight wording.
                            sql = " Select  Appraisal_Remarks,Appraisal_Details, Carat, Cut, Clarity, Color, Stones, Stone_Type,
                    Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                    FROM     Inventory_Stone_Details 
                    Where  Delete_Flag='0' and Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@ID ) "
                        End If
                    End If
                End If


                ' Inv_ST_MID of the Inventory row links it to its stone detail rows; only rows
                ' with Delete_Flag '0' are read.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Row3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Row3)
                con.Close()

                ' The Do loop below runs its body before it tests its end condition, so this check
                ' keeps it from reading Rows(0) of an empty result.
                If Row3.Rows.Count > 0 Then

                    Dim j As Short = 0

                    Ingredients2 = ""

                    ' Clears this Counter's stone lines again just before the loop inserts one
                    ' Z_Certificate_Details row for each Row3 row.
                    sql = " Delete Z_Certificate_Details where Counter=@Counter"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    Do
                        ' Each value is converted to String as it is read. A DBNull in any of
                        ' these columns throws here, while numeric sums from the grouped selects
                        ' become their text form, e.g. 0.75.
                        Dim Stones As String = Row3.Rows(j).Item("Stones")
                        Dim Cut As String = Row3.Rows(j).Item("Cut")
                        Dim Dimensions As String = Row3.Rows(j).Item("Dimensions")
                        Dim Carat As String = Row3.Rows(j).Item("Carat")
                        Dim Color As String = Row3.Rows(j).Item("Color")
                        Dim Clarity As String = Row3.Rows(j).Item("Clarity")
                        Dim Approximate_Weight As String = Row3.Rows(j).Item("Approximate_Weight")
                        Dim Stone_Type As String = Row3.Rows(j).Item("Stone_Type")
                        Dim Certificate_Number As String = Row3.Rows(j).Item("Certificate_Number")
                        ' Carries the same value as Carat into the @Carat parameter of the details
                        ' insert.
                        Dim Carat2 As String = Row3.Rows(j).Item("Carat")
                        ' The per-line text for Z_Certificate_Details is built from whichever
                        ' fields are non-empty. Example: Stones "3", Stone_Type "Diamond", Cut
                        ' "Round", Dimensions "2.5", Carat "0.30", Approximate_Weight "0", Color
                        ' "G", Clarity "VS1" and no certificate give "3 Diamond, Round Cut, 2.5
                        ' mm, total known weight 0.30ct, colour G, clarity VS1".
                        Ingredients22 = ""

                        If Not Stones = "" Then
                            Ingredients22 = Ingredients22 & Stones & " "
                        End If


                        ' Stones always adds a trailing space, so without a type the next part
                        ' follows it directly, as in "3 , Round Cut".
                        If Not Stone_Type = "" Then
                            Ingredients22 = Ingredients22 & Stone_Type
                        End If

                        If Not Cut = "" Then
                            Ingredients22 = Ingredients22 & ", " & Cut & " Cut"
                        End If

                        If Not Dimensions = "" Then
                            Ingredients22 = Ingredients22 & ", " & Dimensions & " mm"
                        End If


                        ' Only a trimmed value of exactly "1" means approximate; any other value,
                        ' blank included, gives the known-weight wording. A Carat of "0" is still
                        ' printed here, unlike in the Ingredients2 text below.
                        If Approximate_Weight.Trim = "1" Then
                            If Not Carat = "" Then
                                Ingredients22 = Ingredients22 & ", total approximate weight " & Carat & "ct"
                            End If
                        Else
                            If Not Carat = "" Then
                                Ingredients22 = Ingredients22 & ", total known weight " & Carat & "ct"
                            End If
                        End If


                        If Not Color = "" Then
                            Ingredients22 = Ingredients22 & ", colour " & Color
                        End If

                        If Not Clarity = "" Then
                            Ingredients22 = Ingredients22 & ", clarity " & Clarity
                        End If

                        If Not Certificate_Number = "" Then
                            Ingredients22 = Ingredients22 & ", certificate# " & Certificate_Number
                        End If

                        ' Writes one details row per stone line. Details holds the built text, and
                        ' the other columns take the raw values of the same Row3 row.
                        sql = " Insert into Z_Certificate_Details (Details,Carat, Cut, Clarity, Color, Stones, Stone_Type,
                    Dimensions, Certificate_Number, Counter)
Values(@Details,@Carat, @Cut, @Clarity, @Color, @Stones, @Stone_Type,
                    @Dimensions, @Certificate_Number,@Counter)
                "

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = Ingredients22
                        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Carat2
                        cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Cut")
                        cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Clarity")
                        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Color")
                        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Stones")
                        cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Stone_Type")
                        cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Dimensions")
                        cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = Row3.Rows(j).Item("Certificate_Number")
                        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        ' Ingredients2 gathers every line into one block for the certificate row,
                        ' in a format that differs from Ingredients22. Stones, Stone_Type and Cut
                        ' are always written even when blank, Dimensions has no "mm", the labels
                        ' are capitalised, a Carat of "" or "0" is left out, and the certificate
                        ' number has no label.
                        If Approximate_Weight.Trim = "1" Then
                            Ingredients2 = Ingredients2 & Stones & " " & Stone_Type & ", " & Cut & " Cut"
                            If Not Dimensions = "" Then
                                Ingredients2 = Ingredients2 & ", " & Dimensions
                            End If
                            If Not Carat = "" And Not Carat = "0" Then
                                Ingredients2 = Ingredients2 & ", Total Approximate Weight " & Carat & "ct"
                            End If
                            If Not Color.Trim = "" Then
                                Ingredients2 = Ingredients2 & ", Colour " & Color
                            End If
                            If Not Clarity.Trim = "" Then
                                Ingredients2 = Ingredients2 & ", Clarity " & Clarity
                            End If
                            If Not Certificate_Number = "" Then
                                Ingredients2 = Ingredients2 & ", " & Certificate_Number
                            End If
                            ' Two line breaks leave a blank line between stone entries in the
                            ' block.
                            Ingredients2 = Ingredients2 & vbNewLine & vbNewLine
                        Else
                            ' The known-weight variant is identical apart from the weight label.
                            ' The earlier example gives "3 Diamond, Round Cut, 2.5, Total Known
                            ' Weight 0.30ct, Colour G, Clarity VS1" followed by a blank line.
                            Ingredients2 = Ingredients2 & Stones & " " & Stone_Type & ", " & Cut & " Cut"

                            If Not Dimensions = "" Then
                                Ingredients2 = Ingredients2 & ", " & Dimensions
                            End If
                            If Not Carat = "" And Not Carat = "0" Then
                                Ingredients2 = Ingredients2 & ", Total Known Weight " & Carat & "ct"
                            End If
                            If Not Color.Trim = "" Then
                                Ingredients2 = Ingredients2 & ", Colour " & Color
                            End If
                            If Not Clarity.Trim = "" Then
                                Ingredients2 = Ingredients2 & ", Clarity " & Clarity
                            End If
                            If Not Certificate_Number = "" Then
                                Ingredients2 = Ingredients2 & ", " & Certificate_Number
                            End If
                            Ingredients2 = Ingredients2 & vbNewLine & vbNewLine
                        End If

                        ' The loop ends when j equals the row count, after the last row has been
                        ' handled.
                        j = j + 1

                    Loop Until j = Row3.Rows.Count
                Else

                    ' With no stone details, the certificate carries empty stone text.
                    Ingredients2 = ""

                End If

                ' Ingredients and Ingredients2 both receive the same block on this path.
                Ingredients = Ingredients2

                'ENTER DIAMOND
                sql = "Insert into Z_Certificate (External_Ref_Number,Category,Collection,G_Tagged_Weight_Gold,Email,Appraisal_Remarks,address,Stock_Type,Weight,Ingredients2, 
                  Appraisal_Details,Ingredients,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (
   @External_Ref_Number,@Category,@Collection,@G_Tagged_Weight_Gold, @Email, @Appraisal_Remarks,   @address, @Stock_Type,@Weight, @Ingredients2, 
                @Appraisal_Details,@Ingredients,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
                '-----------------------------------------------
                cmd = New SqlCommand(sql, con)
                ' Writes a single Z_Certificate row for the item on this path, with Stock_Type and
                ' Weight from the Inventory read above or their fallback values. Name, Mobile,
                ' address, Email, Image and Certificate_Text are bound as empty strings.
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
                cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Barcode.Text
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Encoded
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_Date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = ""
                ' ToArray copies the stream's bytes, so MS itself is left unchanged for any later
                ' use.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()


                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = T_Appraisal_Remarks.Text

                cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2.ToString
                ' The Try or its Catch above always assigns G_Stock_Type and G_Weight_Gold, so
                ' these ToString calls always have a value.
                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = G_Stock_Type.ToString
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = G_Weight_Gold.ToString
                cmd.Parameters.Add("@address", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = ""

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else

                ' Carat-set path: Row holds one to three sets. Each set becomes one line of text
                ' here and also its own Z_Certificate row below.
                Certificate_Text = ""
                Ingredients2 = ""
                Dim i As Short = 0
                If Row.Rows.Count > 0 Then
                    Do
                        ' Every union row keeps the first select's column names. A DBNull in the
                        ' prefix, specs or stone count throws on conversion, while the carat
                        ' cannot be null because the query excludes it.
                        Dim Prefix1 As String = Row.Rows(i).Item("Prefix1")
                        Dim MD_Carat As String = Row.Rows(i).Item("MD_Carat")
                        Dim MD_Specs As String = Row.Rows(i).Item("MD_Specs")
                        Dim MD_Stones_Qty As String = Row.Rows(i).Item("MD_Stones_Qty")

                        ' Separators depend on which parts are present. A comma comes before the
                        ' carat only after a prefix, and before the stone count and specs only
                        ' when the carat is non-zero. Example: prefix "Diamonds", carat "1.20",
                        ' quantity "12" and specs "VS G" give "Diamonds, 1.20(ct), 12 stns , VS G"
                        ' and a line break.
                        If Not Prefix1 = "" Then
                            Ingredients2 = Ingredients2 & Prefix1.Trim
                        End If

                        ' Carat texts "", "0" and "0.00" all count as absent here.
                        If Not MD_Carat = "" And Not MD_Carat = "0" And Not MD_Carat = "0.00" Then
                            If Not Prefix1 = "" Then
                                Ingredients2 = Ingredients2 & ", "
                            End If
                            Ingredients2 = Ingredients2 & MD_Carat & "(ct)"
                        End If

                        If Not MD_Stones_Qty = "" And Not MD_Stones_Qty = "0" Then
                            If Not MD_Carat = "" And Not MD_Carat = "0" And Not MD_Carat = "0.00" Then
                                Ingredients2 = Ingredients2 & ", "
                            End If
                            Ingredients2 = Ingredients2 & MD_Stones_Qty & " stns "
                        End If

                        If Not MD_Specs = "" Then
                            If Not MD_Carat = "" And Not MD_Carat = "0" And Not MD_Carat = "0.00" Then
                                Ingredients2 = Ingredients2 & ", "
                            End If
                            Ingredients2 = Ingredients2 & MD_Specs
                        End If
                        ' One line break per set, so three sets give three lines in the block.
                        Ingredients2 = Ingredients2 & vbNewLine
                        i = i + 1
                    Loop Until i = Row.Rows.Count

                End If
                ' The same block goes into both Ingredients and Ingredients2.
                Ingredients = Ingredients2

                ' Row has at least one row here, because this Else runs only when the union
                ' returned rows, so the loop's first read of Rows(0) is in range. One certificate
                ' row is written per set, each repeating the whole block.
                Dim k As Integer = 0
                Do
                    sql = "Insert into Z_Certificate (External_Ref_Number,Category,Collection,G_Tagged_Weight_Gold,Email,Appraisal_Details,Appraisal_Remarks,Ingredients2,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB,Prefix,Carat,Cut,Stones_Qty)
values (@External_Ref_Number,@Category,@Collection,@G_Tagged_Weight_Gold,@Email,@Appraisal_Details,@Appraisal_Remarks,@Ingredients2,@Ingredients,@address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Prefix,@Carat,@Cut,@Stones_Qty) "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                    cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
                    cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Barcode.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Encoded
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_Date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
                    cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                    cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = T_Appraisal_Remarks.Text
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()

                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2

                    ' Set values are read by position: 0 is the prefix, 1 the carat, 2 the specs
                    ' and 3 the stone count. The specs text is therefore stored in the Cut column.
                    cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = Row.Rows(k).ItemArray(0).ToString
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Row.Rows(k).ItemArray(1).ToString
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = Row.Rows(k).ItemArray(2).ToString
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = Row.Rows(k).ItemArray(3).ToString

                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    k = k + 1
                Loop Until k = Row.Rows.Count
                ' Only this carat-set path assigns Frm_Print_Certificate.receiver; the
                ' stone-details path above leaves its previous value.
                Frm_Print_Certificate.receiver = "Diamond PO"
            End If

        ElseIf Receiver = "Production" Then

            ' Finds the Production_Order whose ID is the Inventory row's PO_ID and reads the
            ' details whose PO_ID equals that order's Ref_Number. Only non-deleted details with a
            ' carat are used, and their Carat and Stones_Qty are summed per distinct Cut, Clarity,
            ' Color, Stone_Type and Stone_Size. The join needs the Inventory row to have
            ' Delete_Flag '0', so a deleted item yields no rows.
            sql = "Select  Sum(Carat) as [Carat] ,Cut,Clarity,Color, Stone_Type,Stone_Size,Sum(Stones_Qty) as [Stones_Qty] from Production_Details 
        where PO_ID in (Select Po.Ref_Number from Production_Order PO,
				 Inventory I where I.ID=@ID and I.Delete_Flag='0' and PO.ID=I.PO_ID ) and Delete_Flag='0' and carat is not null
                Group by Cut,Clarity,Color, Stone_Type,Stone_Size
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
            adp = New SqlClient.SqlDataAdapter(cmd)
            '--------------------------
            Dim Row1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Row1)
            con.Close()

            ' Without stone groups, the item gets one plain row with an empty Ingredients and no
            ' Certificate_Text.
            If Row1.Rows.Count = 0 Then

                sql = "Insert into Z_Certificate (External_Ref_Number,Category,Collection,G_Tagged_Weight_Gold,Email,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@External_Ref_Number,@Category,@Collection,@G_Tagged_Weight_Gold,@Email,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Barcode.Text
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Encoded
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_Date
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = ""
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()

                cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients

                cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
                cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else

                ' A non-empty Row1 means the Inventory row exists with Delete_Flag '0', so each of
                ' the four Line selects below returns a row to read.
                Certificate_Text = ""

                ' Line3 to Line6 are read with one query each. A line goes into Certificate_Text
                ' only if it contains "Wt" with that exact casing, and each kept line ends with a
                ' line break.
                sql = "Select  Line3 from
				 Inventory I where I.ID=@ID and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Row4 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Row4)
                con.Close()
                ' A DBNull line gives an empty string from ToString and is skipped. Example: Line3
                ' "Gold Wt 5.2g" and Line4 "18K" leave Certificate_Text as "Gold Wt 5.2g" plus a
                ' line break.
                If Row4.Rows(0).Item(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & Row4.Rows(0).Item(0).ToString & vbNewLine
                End If

                sql = "Select  Line4 from
				 Inventory I where I.ID=@ID and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Row5 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Row5)
                con.Close()

                If Row5.Rows(0).Item(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & Row5.Rows(0).Item(0).ToString & vbNewLine
                End If

                sql = "Select  Line5 from
				 Inventory I where I.ID=@ID and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Row6 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Row6)
                con.Close()

                If Row6.Rows(0).Item(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & Row6.Rows(0).Item(0).ToString & vbNewLine
                End If

                sql = "Select  Line6 from
				 Inventory I where I.ID=@ID and I.Delete_Flag='0' 
"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = receiver_id
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Row7 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Row7)
                con.Close()

                If Row7.Rows(0).Item(0).ToString.Contains("Wt") Then
                    Certificate_Text = Certificate_Text & Row7.Rows(0).Item(0).ToString & vbNewLine
                End If

                Ingredients2 = ""

                Dim j As Short = 0

                ' This is always true on this path, since the Else runs only for a non-empty Row1.
                If Row1.Rows.Count > 0 Then
                    Do
                        ' Carat and Stones_Qty hold sums, and a DBNull in any grouped text column
                        ' throws on conversion. Stone_Size is not part of the text; it reaches the
                        ' table only through the insert below.
                        Dim Carat As String = Row1.Rows(j).Item("Carat")
                        Dim Cut As String = Row1.Rows(j).Item("Cut")
                        Dim Clarity As String = Row1.Rows(j).Item("Clarity")
                        Dim Color As String = Row1.Rows(j).Item("Color")
                        Dim Stone_Type As String = Row1.Rows(j).Item("Stone_Type")
                        Dim Stone_Size As String = Row1.Rows(j).Item("Stone_Size")
                        Dim Stones_Qty As String = Row1.Rows(j).Item("Stones_Qty")

                        ' Example: Carat 0.45, Cut "Round", Clarity "VS", Color "F", Stone_Type
                        ' "Diamond" and Stones_Qty 9 give "0.45(ct), Cut Round, Clarity VS, Color
                        ' F, Stone Type Diamond, #Stns 9" and a line break. With an empty Carat,
                        ' the line starts with ", Cut".
                        If Not Carat = "" Then
                            Ingredients2 = Ingredients2 & Carat.Trim & "(ct)"
                        End If
                        If Not Cut = "" Then
                            Ingredients2 = Ingredients2 & ", Cut " & Cut
                        End If
                        If Not Clarity = "" Then
                            Ingredients2 = Ingredients2 & ", Clarity " & Clarity
                        End If
                        If Not Color = "" Then
                            Ingredients2 = Ingredients2 & ", Color " & Color
                        End If
                        If Not Stone_Type = "" Then
                            Ingredients2 = Ingredients2 & ", Stone Type " & Stone_Type
                        End If
                        If Not Stones_Qty = "" Then
                            Ingredients2 = Ingredients2 & ", #Stns " & Stones_Qty
                        End If
                        Ingredients2 = Ingredients2 & vbNewLine
                        j = j + 1
                    Loop Until j = Row1.Rows.Count
                End If
                ' The whole block goes into both text columns of each row written below.
                Ingredients = Ingredients2

                ' Writes one Z_Certificate row per stone group, each repeating the shared text and
                ' Certificate_Text and adding that group's own values.
                Dim k As Integer = 0
                Do

                    sql = "Insert into Z_Certificate (External_Ref_Number,Category,Collection,G_Tagged_Weight_Gold,Email,Ingredients2,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB,Carat,Cut,Clarity,Color,
Stone_Type,Stone_Size,Stones_Qty) values (@External_Ref_Number,@Category,@Collection,@G_Tagged_Weight_Gold,@Email,@Ingredients2,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB,@Carat,@Cut,@Clarity,@Color, @Stone_Type,@Stone_Size,@Stones_Qty) "

                    '-----------------------------------------------
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                    cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
                    cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Barcode.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Encoded
                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_Date
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = Certificate_Text
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()

                    ' Values are read by position, following the select's column order from Carat
                    ' at 0 to Stones_Qty at 6.
                    cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(0).ToString
                    cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(1).ToString
                    cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(2).ToString
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(3).ToString
                    cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(4).ToString
                    cmd.Parameters.Add("@Stone_Size", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(5).ToString
                    cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = Row1.Rows(k).ItemArray(6).ToString

                    cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
                    cmd.Parameters.Add("@Ingredients2", SqlDbType.NVarChar).Value = Ingredients2

                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    k = k + 1
                Loop Until k = Row1.Rows.Count
            End If
            ' Set for both Production outcomes, with or without stone groups.
            Frm_Print_Certificate.receiver = "Production"
        Else
            ' Every other type, including Purchase Order and Stones_Inventory items, gets one row
            ' with an empty Ingredients and an empty Certificate_Text.
            sql = "Insert into Z_Certificate (External_Ref_Number,Category,Collection,G_Tagged_Weight_Gold,Email,Ingredients,Address,Counter,Ref_Number,Barcode,Name,Mobile, 
     Date,Price,Description,Certificate_Text,Image,Image_DB) values (@External_Ref_Number,@Category,@Collection,@G_Tagged_Weight_Gold,@Email,@Ingredients,@Address,@Counter,@Ref_Number,@Barcode,@Name,@Mobile, 
     @Date, @Price, @Description, @Certificate_Text, @Image, @Image_DB) "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Email", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
            cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
            cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Encoded
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Parameters.Add("@Certificate_Text", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS.ToArray()
            cmd.Parameters.Add("@Ingredients", SqlDbType.NVarChar).Value = Ingredients
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' The card checkbox is passed to the dynamic print form as the text "1" or "0".
        If CB_Card.Checked Then
            Frm_Print_Certificate_Dynamic.Print_On_Card = "1"
        Else
            Frm_Print_Certificate_Dynamic.Print_On_Card = "0"
        End If

        ' Every insert has copied the image bytes by this point, so the stream can be released.
        MS.Dispose()
        ' The form opens only after all rows for this Counter have been written.
        Frm_Print_Certificate_Dynamic.Show()

        Finally
            ' Runs on success and on error, and closes the shared connection if an exception left
            ' it open between an Open and its Close.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End Try
    End Sub
End Class
