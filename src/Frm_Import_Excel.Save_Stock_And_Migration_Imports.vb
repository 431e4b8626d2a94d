' Imports comma-separated text files and picture files into the stock tables, working through the
' shared grid DG, the shared SqlConnection con and the shared cmd, adp and sql fields. The three
' file loaders read the file named in T_Directory into a DataTable and bind it to DG. The 24- and
' 20-column loaders then check each category against live Setup_category rows and clear the grid
' if any category is missing. SaveStock walks DG and either inserts each barcode into Stock or
' merges it into the existing row using quantity-weighted average costs; either way it appends a
' Stock_Trace row through Add_Row_Parameters. The two image handlers walk a two-column grid, load
' one picture per row from T_IMAGES_DIRECTORY and store it in Inventory or Stones_Inventory. Each
' method that reaches the database opens con itself, so con must be closed when a handler starts.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    Private Sub Add_Row_Parameters(ByVal Row As Integer)
        Dim Column As Integer
        For Column = 0 To 15
            ' Every value is sent as a string, and SQL Server converts it to the target column
            ' type when the statement runs.
            cmd.Parameters.AddWithValue("@C" & Column, DG.Item(Column, Row).Value.ToString.Trim)
        Next
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
    End Sub

    ''' <summary>
    ''' Writes grid rows to Stock by barcode. A barcode with no live row (delete_Flag '0') is
    ''' inserted; otherwise the first live row is merged. Both paths append a Stock_Trace row. Grid
    ''' columns map as 0 Barcode, 1 Category, 2 Description, 3 Brand, 4 to 7 General1 to General4, 8
    ''' Choice, 9 Choice2, 10 UOM, 11 quantity, 12 and 13 USD and LBP cost, and 14 and 15 USD and
    ''' LBP selling price.
    ''' </summary>
    Public Sub SaveStock()
        ' Captured once, so every Stock and Stock_Trace row of one run carries the same timestamp
        ' in Entry_Date, Delivery_Date and Last_Modified.
        Entry_Date = Now


        Dim i As Integer
        i = 0
        Dim Count As Integer
        Dim Old_Avg_Cost_Usd As String
        Dim Old_Avg_Cost_Lbp As String
        Dim Old_Qty As String
        Dim ID_Deleted As String
        Dim LocationID As String ' Defaulted at 0 since it is automatically added .
        Do While i < DG.RowCount - 1

            ' Counts live rows with this barcode, and the count chooses insert or merge. Only a
            ' count of "0" inserts, so a barcode that exists only in deleted rows gets a new live
            ' row.
            sql = " Select count(id) FROM Stock  where Barcode=@Barcode and delete_Flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", DG.Item(0, i).Value.ToString.Trim)
            adp = New SqlDataAdapter(cmd)
            Dim dtr As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtr)
            con.Close()
            If dtr.Rows(0).ItemArray(0).ToString.Trim = "0" Then
                ' Column 11 fills both QTY_Original and QTY. The fixed '0' values include
                ' Delete_Flag, so the new row is live at once.
                sql = "Insert into Stock(POD_ID,Weight,Selling_Labor,Gold_Flag,Secondary_Flag,PO_ID, Barcode,Barcode_Num,S_ID,Description,Category, Brand,General1,General2,General3,General4,Choice,Choice2,UOM,QTY_Original,QTY,QTY_Ordered,Delivery_Date, Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag) VALUES  ('0','0','0','0','0','0', @C0,'0','0',@C2,@C1, @C3,@C4,@C5,@C6,@C7,@C8,@C9, @C10,@C11,@C11,'0',@Entry_Date, @C12,@C13,'0','0',@C14,@C15,'0','0',@Entry_Date,@Entry_Date,@User ,'0')"

                cmd = New SqlCommand(sql, con)
                Add_Row_Parameters(i)
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
                ' Trace copy of the same values tagged 'Bulk Insert'. It runs only if the Stock
                ' insert above did not throw.
                sql = "Insert into Stock_Trace(Weight,Selling_Labor,Gold_Flag,Secondary_Flag, Barcode,S_ID,Description,Category, Brand,General1,General2,General3,General4,Choice,Choice2,UOM,QTY_Original,QTY,QTY_Ordered,Delivery_Date, Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag,Source) VALUES  ('0','0','0','0', @C0,'0',@C2,@C1, @C3,@C4,@C5,@C6,@C7,@C8,@C9, @C10,@C11,@C11,'0',@Entry_Date, @C12,@C13,'0','0',@C14,@C15,'0','0',@Entry_Date,@Entry_Date,@User ,'0','Bulk Insert')"

                cmd = New SqlCommand(sql, con)
                Add_Row_Parameters(i)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            Else

                ' Reads the current quantity, both average costs and the ID of the live row. Only
                ' Rows(0) is used, so when several live rows share the barcode only the first one
                ' returned is merged.
                sql = " Select Qty,cost_Price_USD,Cost_Price_LBP,ID FROM Stock  where Barcode=@Barcode and delete_Flag='0'"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", DG.Item(0, i).Value.ToString.Trim)
                adp = New SqlDataAdapter(cmd)
                Dim dtr1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtr1)
                con.Close()
                Old_Qty = dtr1.Rows(0).ItemArray(0).ToString.Trim
                Old_Avg_Cost_Usd = dtr1.Rows(0).ItemArray(1).ToString.Trim
                Old_Avg_Cost_Lbp = dtr1.Rows(0).ItemArray(2).ToString.Trim
                LocationID = 0
                ID_Deleted = dtr1.Rows(0).ItemArray(3).ToString.Trim

                ' Quantity-weighted average of the old and imported USD cost, relying on implicit
                ' string-to-Double conversion. Example: old quantity 10 at 5 and imported quantity
                ' 30 at 7 give (10*5 + 30*7) / (10 + 30) = 260 / 40 = 6.5.
                Old_Avg_Cost_Usd = (Old_Avg_Cost_Usd * Old_Qty + DG.Item(12, i).Value.ToString.Trim * DG.Item(11, i).Value.ToString.Trim) / (CDbl(Old_Qty) + CDbl(DG.Item(11, i).Value.ToString.Trim))
                ' Same weighting for the LBP cost, using column 13 and the same quantity column
                ' 11.
                Old_Avg_Cost_Lbp = (Old_Avg_Cost_Lbp * Old_Qty + DG.Item(13, i).Value.ToString.Trim * DG.Item(11, i).Value.ToString.Trim) / (CDbl(Old_Qty) + CDbl(DG.Item(11, i).Value.ToString.Trim))

                ' Must come after both averages, because they need the old quantity; in the
                ' example Old_Qty becomes 40. Moving this line earlier would weight the averages
                ' with the summed quantity instead.
                Old_Qty = CDbl(Old_Qty) + CDbl(DG.Item(11, i).Value.ToString.Trim)

                ' Overwrites the descriptive fields and selling prices with the imported values.
                ' Quantity and costs come from the merged values bound below, not from @C11, @C12
                ' and @C13.
                sql = "Update Stock set Description=@C2,Brand=@C3,Category=@C1 , " &
                     " UOM = @C10,QTY=@QTY, General1 =@C4, General2=@C5,General3=@C6, General4=@C7,Choice=@C8,Choice2=@C9, Cost_Price_Usd=@Cost_Price_Usd,Cost_Price_LBP=@Cost_Price_LBP,Selling_Price_USd=@C14, Selling_Price_LBP=@C15 Where ID=@ID"

                cmd = New SqlCommand(sql, con)
                Add_Row_Parameters(i)
                cmd.Parameters.AddWithValue("@QTY", Old_Qty)
                cmd.Parameters.AddWithValue("@Cost_Price_Usd", Old_Avg_Cost_Usd)
                cmd.Parameters.AddWithValue("@Cost_Price_LBP", Old_Avg_Cost_Lbp)
                ' ID of the row read above, so only that one row is updated.
                cmd.Parameters.AddWithValue("@ID", ID_Deleted)
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
                ' This trace row keeps the imported quantity and costs from the grid, not the
                ' merged totals. It is tagged 'Bulk Insert Existing' so it can be told apart from
                ' new-barcode rows.
                sql = "Insert into Stock_Trace(Weight,Selling_Labor,Gold_Flag,Secondary_Flag, Barcode,S_ID,Description,Category, Brand,General1,General2,General3,General4,Choice,Choice2,UOM,QTY_Original,QTY,QTY_Ordered,Delivery_Date, Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag,Source) VALUES  ('0','0','0','0', @C0,'0',@C2,@C1, @C3,@C4,@C5,@C6,@C7,@C8,@C9, @C10,@C11,@C11,'0',@Entry_Date, @C12,@C13,'0','0',@C14,@C15,'0','0',@Entry_Date,@Entry_Date,@User ,'0','Bulk Insert Existing')"

                cmd = New SqlCommand(sql, con)
                Add_Row_Parameters(i)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            End If

            ' The loop test comes before the body and stops at RowCount - 1. Rows 0 to RowCount - 2
            ' are written, and the last grid row is never read.
            i = i + 1

        Loop


        ' Shown only after all rows finish. Each statement runs on its own, so an exception
        ' partway through stops the loop with the earlier rows already saved.
        Cls_Other_Functions.LocalizedMsgBox("Stock Successfully saved")
        Me.Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads a 24-column comma-separated file from T_Directory into DG, then checks each row's
    ''' second field against live Setup_category entries. If any category is missing, the names are
    ''' listed and the grid is cleared, so unchecked data does not stay loaded.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B_Migration_Import.Click

        Dim filepath As String = ""
        Dim theText As String
        Dim myOtherDataTable As New DataTable()

        filepath = T_Directory.Text
        ' Created before the Try, so a missing or locked file throws here with no reader to close.
        Dim sr As New StreamReader(filepath)
        Try

        theText = sr.ReadLine

        ' The header line names the columns. Splitting happens on every comma with no quote
        ' handling, so a comma inside a field shifts the fields after it. A line with fewer than
        ' 24 fields throws IndexOutOfRangeException, and an empty file leaves theText Nothing so
        ' Split throws.
        Dim Array As String() = theText.Split(","c)

        ' Two equal header names make AddRange throw DuplicateNameException.
        myOtherDataTable.Columns.AddRange(New DataColumn() {
                                                New DataColumn(Array(0)),
                                                New DataColumn(Array(1)),
                                                New DataColumn(Array(2)),
                                                New DataColumn(Array(3)),
                                                New DataColumn(Array(4)),
                                                New DataColumn(Array(5)),
                                                New DataColumn(Array(6)),
                                                New DataColumn(Array(7)),
                                                New DataColumn(Array(8)),
                                                New DataColumn(Array(9)),
                                                New DataColumn(Array(10)),
                                                New DataColumn(Array(11)),
                                                New DataColumn(Array(12)),
                                                New DataColumn(Array(13)),
                                                New DataColumn(Array(14)),
                                                New DataColumn(Array(15)),
                                                New DataColumn(Array(16)),
                                                New DataColumn(Array(17)),
                                                New DataColumn(Array(18)),
                                                New DataColumn(Array(19)),
                                                New DataColumn(Array(20)),
                                                New DataColumn(Array(21)),
                                                New DataColumn(Array(22)),
                                                New DataColumn(Array(23))
                                                })

        ' Each data line becomes one row of strings, and fields after the 24th are dropped.
        Do Until sr.EndOfStream
            Array = sr.ReadLine.Split(","c)
            Dim row As DataRow = myOtherDataTable.NewRow
            row.ItemArray = New String() {
                                                Array(0),
                                                Array(1),
                                                Array(2),
                                                Array(3),
                                                Array(4),
                                                Array(5),
                                                Array(6),
                                                Array(7),
                                                Array(8),
                                                Array(9),
                                                Array(10),
                                                Array(11),
                                                Array(12),
                                                Array(13),
                                                Array(14),
                                                Array(15),
                                                Array(16),
                                                Array(17),
                                                Array(18),
                                                Array(19),
                                                Array(20),
                                                Array(21),
                                                Array(22),
                                                Array(23)
                                                }

            myOtherDataTable.Rows.Add(row)
        Loop
        Finally
            ' Closed in Finally, so the file is released even when a malformed line throws.
            sr.Close()
        End Try

        ' Bound before validation so the user sees the data; it is unbound below if any category
        ' is missing.
        DG.DataSource = myOtherDataTable

        Dim i As Integer
        i = 0
        Dim Category1 As String
        Category1 = ""

        ' One open covers all the category queries, and it is closed after the loop.
        con.Open()
        ' The count is tested before the body, so a file with no data rows checks nothing.
        Do Until i = myOtherDataTable.Rows.Count
            sql = "Select Count(*) From Setup_category where category = @Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            ' ItemArray(1) is the second field by position, whatever the header calls it.
            cmd.Parameters.AddWithValue("@Category", myOtherDataTable.Rows(i).ItemArray(1))
            adp = New SqlDataAdapter(cmd)
            Dim dtr As New DataTable
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtr)
            ' A count of zero means no live category has that name. Each such row appends its
            ' name, so a missing category used in two rows appears twice in the message.
            If dtr.Rows(0).ItemArray(0) = 0 Then
                Category1 = Category1 + vbNewLine + myOtherDataTable.Rows(i).ItemArray(1)
            End If



            i = i + 1

        Loop
        con.Close()

        ' An empty list means every row's category exists; the grid then stays bound and nothing
        ' else happens here.
        If Category1 <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("The following Categories are missing In the Setup: " + Category1)
            DG.DataSource = Nothing
            Exit Sub
        Else

        End If

    End Sub
    ''' <summary>
    ''' Walks DG and attaches one picture per row, with column 0 as the Barcode key and column 1 as
    ''' the file base name. It tries .jpg, .png, .jpeg and then .bmp in T_IMAGES_DIRECTORY and keeps
    ''' the first file that loads. Images are written only when Frm_Main.Images_Location is "DB";
    ''' otherwise each picture is just loaded and released.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click

        Dim i As Integer
        i = 0
        Dim Barcode As String
        Dim Number As String

        ' Stops at Rows.Count - 1, so the last grid row is not processed.
        Do While i < DG.Rows.Count - 1
            Barcode = DG.Item(0, i).Value.ToString
            Number = DG.Item(1, i).Value.ToString
            ' Reset for each row, because these flags decide how the picture is encoded and would
            ' otherwise carry over from the previous row.
            Png_Flag = "0"
            BMP_Flag = "0"

            ' Rows with an empty file name, or a run with no directory set, are skipped and leave
            ' the database unchanged.
            If T_IMAGES_DIRECTORY.Text <> "" And Number <> "" Then

                '' Try 1
                Dim ImageFilePath As String
                ImageFilePath = T_IMAGES_DIRECTORY.Text
                ' Adds a separator only when one is missing: directory "pics" or "pics\" with
                ' Number "A12" both give "pics\A12.jpg".
                If ImageFilePath.EndsWith("\") = False Then
                    ImageFilePath = ImageFilePath & "\"
                End If
                ImageFilePath = ImageFilePath & Number & ".jpg"
                Try
                    ' FromFile throws when the file is absent or is not an image. The Catch then
                    ' moves on to the next extension, and the innermost empty Catch ends the
                    ' search quietly.
                    PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


                Catch

                    'Try 2
                    ImageFilePath = T_IMAGES_DIRECTORY.Text
                    If ImageFilePath.EndsWith("\") = False Then
                        ImageFilePath = ImageFilePath & "\"
                    End If
                    ImageFilePath = ImageFilePath & Number & ".png"
                    Try
                        ' Set before loading, so a failed PNG attempt still leaves Png_Flag "1"
                        ' for the attempts that follow.
                        Png_Flag = "1"
                        PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                        PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


                    Catch
                        'Try 3
                        ImageFilePath = T_IMAGES_DIRECTORY.Text
                        If ImageFilePath.EndsWith("\") = False Then
                            ImageFilePath = ImageFilePath & "\"
                        End If
                        ImageFilePath = ImageFilePath & Number & ".jpeg"
                        Try
                            ' A .jpeg hit also leaves Png_Flag "1", so that picture is re-encoded
                            ' as PNG below.
                            Png_Flag = "1"
                            PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                        Catch

                            'Try 4
                            ImageFilePath = T_IMAGES_DIRECTORY.Text
                            If ImageFilePath.EndsWith("\") = False Then
                                ImageFilePath = ImageFilePath & "\"
                            End If
                            ImageFilePath = ImageFilePath & Number & ".bmp"
                            Try
                                ' Png_Flag is already "1" by this point and is checked first when
                                ' saving, so a .bmp file is encoded as PNG too.
                                BMP_Flag = "1"
                                PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                            Catch
                            End Try

                        End Try


                    End Try

                End Try

                ' BackgroundImage is cleared at the end of every row, so on a row where no
                ' extension loaded it is Nothing and nothing is written.
                If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
                    If CB_Gems_Inventory.Checked = True Then
                        sql = " Update Stones_Inventory set
                            Image_DB=@Image_DB
                            Where Barcode=@Barcode  "
                    Else
                        sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where Barcode=@Barcode  "
                    End If

                    ' With this box ticked, rows that already hold an image are left unchanged,
                    ' because the extra condition matches only a null Image_DB.
                    If CB_Skip_Already_Existing_Images.Checked = True Then
                        sql += " and Image_DB is null "
                    End If

                    Dim ms As New MemoryStream
                    ' A copy of the displayed image for the resize helpers to work on; both the
                    ' copy and the result are disposed after the write.
                    Dim bmpImage As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim No_Padding_Image As Drawing.Image

                    ' Any value other than "1" selects the plain resize.
                    If Frm_Main.Compress_Images <> "1" Then
                        No_Padding_Image = Cls_Other_Functions.ResizeAndPadImage(bmpImage, 1)
                    Else
                        No_Padding_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmpImage, 1, 500)
                    End If

                    ' The encoding follows the flags set during loading; with neither flag set,
                    ' the bytes are JPEG.
                    If Png_Flag = "1" Then
                        No_Padding_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    ElseIf BMP_Flag = "1" Then
                        No_Padding_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
                    Else
                        No_Padding_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End If

                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    ' Typed parameters are used here rather than AddWithValue, so the byte array
                    ' is sent as a binary Image value.
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    ' ToArray copies the whole stream, so the stream can be disposed right after.
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Releasing the stream, the padded image and the copy frees their memory
                    ' before the next row, and then FlushMemory runs.
                    ms.Flush()
                    ms.Dispose()
                    No_Padding_Image.Dispose()
                    bmpImage.Dispose() ' This solved the memory leak.

                    Cls_Memory_Management.FlushMemory()

                End If

            End If
            ' Runs for every row, including skipped ones. This releases the loaded file and starts
            ' the next row with no image, so a row whose picture fails to load never reuses the
            ' previous picture.
            Dim Old_Image As Drawing.Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Nothing
            If Old_Image IsNot Nothing Then Old_Image.Dispose()

            i = i + 1

        Loop


        ' Shown after the loop, however many rows actually had a picture.
        Cls_Other_Functions.LocalizedMsgBox("Image Updated successfully")
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads a two-column comma-separated file from T_Directory into DG, header line first. This is
    ''' the grid shape the two image handlers read: column 0 as the key and column 1 as the file
    ''' base name.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim filepath As String = ""
        Dim theText As String
        Dim myOtherDataTable1 As New DataTable()

        filepath = T_Directory.Text
        Dim sr As New StreamReader(filepath)
        Try

        theText = sr.ReadLine

        ' A line with fewer than two fields throws, and fields after the second are ignored.
        Dim Array As String() = theText.Split(","c)

        myOtherDataTable1.Columns.AddRange(New DataColumn() {
                                                New DataColumn(Array(0)),
                                                New DataColumn(Array(1))
                                                })

        Do Until sr.EndOfStream
            Array = sr.ReadLine.Split(","c)
            Dim row1 As DataRow = myOtherDataTable1.NewRow
            row1.ItemArray = New String() {
                                                Array(0),
                                                Array(1)
                                                }

            myOtherDataTable1.Rows.Add(row1)
        Loop
        Finally
            sr.Close()
        End Try

        DG.DataSource = myOtherDataTable1

    End Sub

    ''' <summary>
    ''' Works like the barcode image import, but it tries .jpg, .jpeg, .png and then .bmp, and it
    ''' matches rows on External_Ref_Number using the grid's column 0.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click

        Dim i As Integer
        i = 0
        Dim Barcode As String
        Dim Number As String

        Do While i < DG.Rows.Count - 1
            Barcode = DG.Item(0, i).Value.ToString
            Number = DG.Item(1, i).Value.ToString
            Png_Flag = "0"
            BMP_Flag = "0"

            If T_IMAGES_DIRECTORY.Text <> "" And Number <> "" Then

                '' Try 1
                Dim ImageFilePath As String
                ImageFilePath = T_IMAGES_DIRECTORY.Text
                If ImageFilePath.EndsWith("\") = False Then
                    ImageFilePath = ImageFilePath & "\"
                End If
                ImageFilePath = ImageFilePath & Number & ".jpg"
                Try
                    PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


                Catch

                    'Try 2
                    ImageFilePath = T_IMAGES_DIRECTORY.Text
                    If ImageFilePath.EndsWith("\") = False Then
                        ImageFilePath = ImageFilePath & "\"
                    End If
                    ImageFilePath = ImageFilePath & Number & ".jpeg"
                    Try
                        ' Every hit after .jpg leaves Png_Flag "1", so .jpeg, .png and .bmp files
                        ' are all encoded as PNG in this handler.
                        Png_Flag = "1"
                        PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                        PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom


                    Catch
                        'Try 3
                        ImageFilePath = T_IMAGES_DIRECTORY.Text
                        If ImageFilePath.EndsWith("\") = False Then
                            ImageFilePath = ImageFilePath & "\"
                        End If
                        ImageFilePath = ImageFilePath & Number & ".png"
                        Try
                            Png_Flag = "1"
                            PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                        Catch

                            'Try 4
                            ImageFilePath = T_IMAGES_DIRECTORY.Text
                            If ImageFilePath.EndsWith("\") = False Then
                                ImageFilePath = ImageFilePath & "\"
                            End If
                            ImageFilePath = ImageFilePath & Number & ".bmp"
                            Try
                                BMP_Flag = "1"
                                PB_Gallery1.BackgroundImage = Drawing.Bitmap.FromFile(ImageFilePath)
                                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                            Catch
                            End Try

                        End Try


                    End Try

                End Try

                ' Same guard as the barcode import: if no image loaded, or images are not kept in
                ' the database, nothing is written.
                If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then

                    If CB_Gems_Inventory.Checked = True Then
                        sql = " Update Stones_Inventory set
                            Image_DB=@Image_DB
                           Where External_Ref_Number=@External_Ref_Number  "
                    Else
                        sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where External_Ref_Number=@External_Ref_Number  "
                    End If


                    If CB_Skip_Already_Existing_Images.Checked = True Then
                        sql += " and Image_DB is null "
                    End If

                    Dim ms As New MemoryStream
                    Dim bmpImage As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim No_Padding_Image As Drawing.Image

                    If Frm_Main.Compress_Images <> "1" Then
                        No_Padding_Image = Cls_Other_Functions.ResizeAndPadImage(bmpImage, 1)
                    Else
                        No_Padding_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmpImage, 1, 500)
                    End If

                    If Png_Flag = "1" Then
                        No_Padding_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    ElseIf BMP_Flag = "1" Then
                        No_Padding_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
                    Else
                        No_Padding_Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End If


                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    ' The column 0 value, held in Barcode, is bound as the External_Ref_Number
                    ' key.
                    cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ms.Flush()
                    ms.Dispose()
                    No_Padding_Image.Dispose()
                    bmpImage.Dispose() ' This solved the memory leak.

                    Cls_Memory_Management.FlushMemory()

                End If

            End If
            Dim Old_Image As Drawing.Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Nothing
            If Old_Image IsNot Nothing Then Old_Image.Dispose()

            i = i + 1

        Loop


        Cls_Other_Functions.LocalizedMsgBox("Image Updated successfully")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Requires a supplier in S_ID before reading anything. It then loads a 20-column file and
    ''' checks the column headed "Category" against Setup_category, as the 24-column loader does.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier Is mandatory")
            Exit Sub
        End If

        Dim filepath As String = ""
        Dim theText As String
        Dim myOtherDataTable As New DataTable()

        filepath = T_Directory.Text
        Dim sr As New StreamReader(filepath)
        Try

        theText = sr.ReadLine

        ' Same splitting rules with 20 fields: shorter lines throw and extra fields are dropped.
        Dim Array As String() = theText.Split(","c)

        myOtherDataTable.Columns.AddRange(New DataColumn() {
                                                New DataColumn(Array(0)),
                                                New DataColumn(Array(1)),
                                                New DataColumn(Array(2)),
                                                New DataColumn(Array(3)),
                                                New DataColumn(Array(4)),
                                                New DataColumn(Array(5)),
                                                New DataColumn(Array(6)),
                                                New DataColumn(Array(7)),
                                                New DataColumn(Array(8)),
                                                New DataColumn(Array(9)),
                                                New DataColumn(Array(10)),
                                                New DataColumn(Array(11)),
                                                New DataColumn(Array(12)),
                                                New DataColumn(Array(13)),
                                                New DataColumn(Array(14)),
                                                New DataColumn(Array(15)),
                                                New DataColumn(Array(16)),
                                                New DataColumn(Array(17)),
                                                New DataColumn(Array(18)),
                                                New DataColumn(Array(19))
                                                })

        Do Until sr.EndOfStream
            Array = sr.ReadLine.Split(","c)
            Dim row As DataRow = myOtherDataTable.NewRow
            row.ItemArray = New String() {
                                                Array(0),
                                                Array(1),
                                                Array(2),
                                                Array(3),
                                                Array(4),
                                                Array(5),
                                                Array(6),
                                                Array(7),
                                                Array(8),
                                                Array(9),
                                                Array(10),
                                                Array(11),
                                                Array(12),
                                                Array(13),
                                                Array(14),
                                                Array(15),
                                                Array(16),
                                                Array(17),
                                                Array(18),
                                                Array(19)
                                                }

            myOtherDataTable.Rows.Add(row)
        Loop
        Finally
            sr.Close()
        End Try

        DG.DataSource = myOtherDataTable

        Dim i As Integer
        i = 0
        Dim Category1 As String
        Category1 = ""

        con.Open()
        Do Until i = myOtherDataTable.Rows.Count
            sql = "Select Count(*) From Setup_category where category = @Category 
                    and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            ' Looked up by name, so the header must contain a column named Category, or the
            ' indexer throws ArgumentException.
            cmd.Parameters.AddWithValue("@Category", myOtherDataTable.Rows(i)("Category"))
            adp = New SqlDataAdapter(cmd)
            Dim dtr As New DataTable
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtr)
            ' Missing categories are gathered across all rows into one message, and the grid is
            ' cleared below.
            If dtr.Rows(0).ItemArray(0) = 0 Then
                Category1 = Category1 + vbNewLine + myOtherDataTable.Rows(i)("Category")
            End If

            i = i + 1

        Loop
        con.Close()

        If Category1 <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("The following Categories are missing In the Setup: " + Category1)
            DG.DataSource = Nothing
            Exit Sub
        Else

        End If

    End Sub
End Class
