' Loads and prepares the data entry for a gold purchase-order form. It fills the combo boxes from
' setup tables, reserves the next purchase order number by inserting its header row, copies an
' existing inventory item into the inputs, and reads a weight from the serial scale. Key handlers
' limit what can be typed into several inputs. Every routine reuses the form-level sql, cmd, adp
' and con objects and binds its result to the DG_Temp grid, which serves as a scratch table read
' by column index. Choosing a category sets CT_ID, Prefix and Other_Stock and switches the input
' layout between stone/other stock and gold metal, and Load_Clone_Barcode relies on that step.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    ' Class-level variables that support custom cropping

    Public Sub Load_Clone_Barcode()
        ' Only non-deleted rows with the given barcode are read. The reads below go by column
        ' position, for example 0 = Category, 3 = CT_ID and 22 = Image_DB, so reordering this
        ' select list shifts every DG_Temp index in this method. Columns 17 and 18 are selected
        ' but not copied to the form.
        sql = " select  Category,ID,Barcode,CT_ID,Description,Image_File_Name, Image_File_Directory,G_Weight_Gold,G_Stock_Type, G_Labor_Cost_Price,G_Labor_Selling_Price,G_Margin_Profit,G_Color,G_Size,G_Item_Type,qty, G_Set_Pieces,S_ID,PO_ID,G_Loss,G_Labor_Cost_Fixed, G_Labor_Selling_Fixed,Image_DB   From Inventory I where   Barcode = @Barcode and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        ' A Nothing barcode is sent as an empty string rather than as a missing parameter.
        cmd.Parameters.AddWithValue("@Barcode", If(Existing_Barcode, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' If no row matches, cell 0,0 has no value and the first read below throws; this method
        ' has no handler around these reads.
        DG_Temp.DataSource = dt

        CB_Category.Text = DG_Temp.Item(0, 0).Value.ToString
        CT_ID = DG_Temp.Item(3, 0).Value.ToString
        ' Calling the handler directly applies the category's layout and prefix. Trigger_Category
        ' does nothing when Existing_Barcode_Flag is "1". When it does run, it overwrites
        ' T_Description with the category name, which is why the cloned description is written
        ' only after this call.
        CB_Category_SelectedIndexChanged(Nothing, Nothing)
        T_Description.Text = DG_Temp.Item(4, 0).Value.ToString
        File_Name = DG_Temp.Item(5, 0).Value.ToString
        Directory = DG_Temp.Item(6, 0).Value.ToString
        T_Weight.Text = DG_Temp.Item(7, 0).Value.ToString
        ' Current_Weight and Current_Qty keep the source item's values apart from the editable
        ' text boxes.
        Current_Weight = DG_Temp.Item(7, 0).Value.ToString
        CB_Stock_Type.Text = DG_Temp.Item(8, 0).Value.ToString
        T_Labor_Cost_Price_Usd.Text = DG_Temp.Item(9, 0).Value.ToString
        T_Labor_Selling_Price_USD.Text = DG_Temp.Item(10, 0).Value.ToString
        T_Margin_Profit_Percentage.Text = DG_Temp.Item(11, 0).Value.ToString
        CB_COLOR.Text = DG_Temp.Item(12, 0).Value.ToString
        CB_SIZE.Text = DG_Temp.Item(13, 0).Value.ToString
        CB_Item_Type.Text = DG_Temp.Item(14, 0).Value.ToString
        Current_Qty = DG_Temp.Item(15, 0).Value.ToString
        CB_Set_Pieces.Text = DG_Temp.Item(16, 0).Value.ToString


        T_Loss_Percentage.Text = DG_Temp.Item(19, 0).Value.ToString
        T_Labor_Cost_Price_Fixed.Text = DG_Temp.Item(20, 0).Value.ToString
        T_Labor_Selling_Price_Fixed.Text = DG_Temp.Item(21, 0).Value.ToString

        ' "DB" means the picture is stored as bytes in Image_DB; any other setting reads it from
        ' the path held in Image_File_Directory.
        If Frm_Main.Images_Location = "DB" Then
            Try

                ' Any failure here, such as a DBNull column that cannot be cast to bytes or
                ' unreadable image data, leaves the gallery with no image.
                Dim ms1 As New System.IO.MemoryStream(DirectCast(DG_Temp.Item(22, 0).Value, Byte()))
                Using fromDb As System.Drawing.Image = System.Drawing.Bitmap.FromStream(ms1)
                    ' GDI+ needs the source stream for the lifetime of an image loaded from it, so
                    ' the picture is copied into a new Bitmap before the stream and the source
                    ' image are disposed.
                    PB_Gallery1.BackgroundImage = New System.Drawing.Bitmap(fromDb)
                End Using
                ms1.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try


        Else

            Try
                ' Image.FromFile keeps the file locked while the image is alive.
                PB_Gallery1.BackgroundImage = System.Drawing.Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            Catch
                ' If the stored path cannot be loaded, a fixed placeholder is shown; if that
                ' placeholder also fails, the exception escapes this Catch.
                PB_Gallery1.BackgroundImage = System.Drawing.Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try


        End If
    End Sub
    ''' <summary>
    ''' Takes whatever text is already buffered on the serial port without waiting. A read error
    ''' leaves buffer empty, so T_Weight keeps its old value.
    ''' </summary>
    Public Sub Load_Balance_Connection()
        buffer = ""
        Try
            buffer &= Frm_Main.comPort1.ReadExisting
        Catch
        End Try
        Try
            ' The weight is replaced only when something was read, and a filter that throws also
            ' leaves the old value. Because buffer is cleared afterwards, a reading split across
            ' two calls is not joined.
            If buffer <> "" Then T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
        Catch
        End Try
        buffer = ""
    End Sub
    ''' <summary>
    ''' The next number is the highest non-deleted PO_ID plus one, so a highest value of 250 gives
    ''' "251". On an empty table Max returns NULL, which becomes "" and makes CInt throw, so the
    ''' catch starts numbering at "101".
    ''' </summary>
    Public Sub Load_PO_Number()
        Try
            sql = " select Max(PO_ID) FROM Purchase_Order where delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt

            T_PO_ID.Text = CStr(CInt(DG_Temp.Item(0, 0).Value.ToString) + 1)
        Catch
            T_PO_ID.Text = "101"
            ' The catch also closes the connection, because the failure can happen after con.Open.
            con.Close()
        End Try
        ' The header row is written at once so that the number is taken as soon as it is shown. It
        ' is stored with the fixed type 'Gold Monture' and Delete_Flag '0'. This insert sits
        ' outside the Try, so a database error propagates to the caller.
        sql = "Insert into Purchase_Order (Warehouse,PO_ID,Entry_Date,PO_Type,Modified_By,Delete_Flag) Values (@Warehouse,@PO_ID,@Entry_Date,'Gold Monture',@Modified_By,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        ' An Entry_Date of Nothing is stored as an empty string.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
    ''' <summary>
    ''' Repeats one pattern for eight combo boxes: clear the list, query a setup table sorted
    ''' ascending, bind the result to DG_Temp, then copy column 0 of each row. Collection, Color and
    ''' Size are read without a delete_flag filter, while the others skip deleted rows.
    ''' </summary>
    Public Sub load_drop_down_lists()
        'Load Collection Combo Box (CB_Collection) 
        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Try
            ' Do...Loop Until tests after the body and stops at Rows.Count - 1, so the grid's last
            ' row is never read. For example, three results plus the grid's trailing row give a
            ' Rows.Count of 4, and rows 0 to 2 are added. With no results, the body still reads
            ' row 0, which has no value or does not exist; that throws and is swallowed, leaving
            ' the list empty.
            Dim int As Integer = 0
            Do
                CB_Collection.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try
        'Load Color Combo Box (CB_COLOR) 
        CB_COLOR.Items.Clear()
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Try
            Dim int As Integer = 0
            Do
                CB_COLOR.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try


        'Load Size Combo Box (CB_SIZE) 
        CB_SIZE.Items.Clear()
        sql = " select Item_Size FROM Setup_Size  Order by Item_Size asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Try
            Dim int As Integer = 0
            Do
                CB_SIZE.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'Load Category Combo Box (CB_Category) 
        CB_Category.Items.Clear()
        ' Only categories with an empty group or the group 'GOLD' are offered.
        sql = " select Category FROM Setup_Category where delete_Flag='0' 
            and (Group_Name ='' or Group_Name ='GOLD')  
            Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()

        DG_Temp.DataSource = dt3
        Try
            Dim int As Integer = 0
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'Load Origin Combo Box (CB_Origin) 
        CB_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()

        DG_Temp.DataSource = dt4
        Try
            Dim int As Integer = 0
            Do
                CB_Origin.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'Load Brand Combo Box (CB_Brand) 
        CB_Brand.Items.Clear()
        sql = " select Brand FROM Setup_Brand where delete_Flag='0' Order by Brand asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()

        DG_Temp.DataSource = dt5
        Try
            Dim int As Integer = 0
            Do
                CB_Brand.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'Load Location Combo Box (CB_LOCATION) 
        CB_LOCATION.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt6)
        con.Close()

        DG_Temp.DataSource = dt6
        Try
            Dim int As Integer = 0
            Do
                CB_LOCATION.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try
        'Load Other 1 Combo Box (CB_Other1) 
        CB_Other1.Items.Clear()
        sql = " select Other1 FROM Setup_Other1 where delete_Flag='0' Order by Other1 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt7 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt7)
        con.Close()

        DG_Temp.DataSource = dt7
        Try
            Dim int As Integer = 0
            Do
                CB_Other1.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'Load Other 2 Combo Box (CB_Other2) 
        CB_Other2.Items.Clear()
        sql = " select Other2 FROM Setup_Other2 where delete_Flag='0' Order by Other2 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt8 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt8)
        con.Close()

        DG_Temp.DataSource = dt8
        Try
            Dim int As Integer = 0
            Do
                CB_Other2.Items.Add(DG_Temp.Item(0, int).Value.ToString)
                int = int + 1
            Loop Until int = DG_Temp.Rows.Count - 1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe (character 39) and accepts every other key. CB_SIZE and CB_COLOR use
    ''' the same rule.
    ''' </summary>
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Every key except backspace (8) is rejected, so the value can only be picked from the list or
    ''' deleted. CB_Item_Type uses the same rule.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_SIZE.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, backspace and one decimal point; a second '.' is rejected once the text
    ''' already has one. Char.IsNumber also accepts other Unicode numeric characters, not only 0-9.
    ''' </summary>
    Private Sub T_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_COLOR.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Usd.KeyPress
        ' Same rule as the weight field, but the minus sign (45) is also accepted at any position,
        ' so text such as "1-2" can be typed.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Selling_Price_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' No minus sign is accepted here, so a negative margin cannot be typed.
    ''' </summary>
    Private Sub T_Percentage_Inc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Margin_Profit_Percentage.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Margin_Profit_Percentage.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub CB_Status_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Item_Type.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. If FileName does not name a loadable image, for example
    ''' after a cancel, the exception is swallowed and the previous image, path and crop state stay
    ''' as they were.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        ' Sets the extension that accepting
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        'this method allows showing of an open file dialog window
        OpenFileDialog1.ShowDialog()

        Try
            ' The dialog returns the complete path of the selected file
            Using loaded As System.Drawing.Image = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
                ' Copying into new Bitmaps lets the file handle be released when loaded is
                ' disposed. originalImage keeps a separate copy as the base for cropping.
                PB_Gallery1.BackgroundImage = New Bitmap(loaded)
                ' Store the original image and reset crop state
                originalImage = New Bitmap(loaded)
            End Using
            ' The full path and the bare file name go into the same fields that Load_Clone_Barcode
            ' fills from Image_File_Directory and Image_File_Name.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            ' The crop selection is cleared so that a rectangle from the previous picture is not
            ' applied to the new one, and the box is repainted.
            cropRect = Rectangle.Empty
            isCropMode = False
            PB_Gallery1.Refresh()

        Catch

        End Try

    End Sub

    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Trigger_Category()
    End Sub

    ''' <summary>
    ''' Runs only when a category is chosen and Existing_Barcode_Flag is not "1". It reads the
    ''' category's ID, prefix and Other_Stock flag, then switches the form between the stone/other
    ''' stock layout and the gold metal layout. If no setup row matches, dt.Rows(0) throws and the
    ''' outer catch only closes the connection, leaving the fields set so far unchanged.
    ''' </summary>
    Public Sub Trigger_Category()
        Try
            If CB_Category.Text <> "" And Existing_Barcode_Flag <> "1" Then
                sql = " Select ID,Prefix,Other_Stock FROM Setup_Category 
            where Category =@Category and delete_flag ='0'  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                CT_ID = dt.Rows(0).ItemArray(0).ToString
                ' Prefix_Gold is placed before the category prefix when it is set: "G" with "R"
                ' gives "GR". Category_Prefix keeps that value, while Prefix later gains
                ' License_Prefix in the metal branch.
                If Frm_Main.Prefix_Gold <> "" Then
                    Prefix = Frm_Main.Prefix_Gold & dt.Rows(0).ItemArray(1).ToString
                Else
                    Prefix = dt.Rows(0).ItemArray(1).ToString
                End If
                Category_Prefix = Prefix

                T_Description.Text = CB_Category.Text
                ' An Other_Stock value of "1" zeroes and hides the weight-based labor pricing,
                ' shows barcode entry and lets the reference number be typed or fetched. T_Weight
                ' is set to "0" but is not hidden here.
                If dt.Rows(0).ItemArray(2).ToString.Trim = "1" Then
                    'STONE
                    Other_Stock = "1"
                    T_Weight.Text = "0"
                    T_Loss_Percentage.Text = "0"
                    T_Loss_Percentage.Visible = False
                    L_Loss.Visible = False
                    T_Labor_Cost_Price_Usd.Text = "0"
                    T_Labor_Cost_Price_Usd.Visible = False
                    L_CostPrice.Visible = False
                    T_Labor_Selling_Price_USD.Text = "0"
                    T_Labor_Selling_Price_USD.Visible = False
                    L_SellingPrice.Visible = False
                    T_Margin_Profit_Percentage.Visible = False
                    L_MarginProfit.Visible = False
                    L_Item_Type.Visible = False
                    CB_Item_Type.Visible = False
                    T_Ref_Number.Visible = False
                    L_Reference.Visible = False
                    P_Details.Enabled = False

                    T_Barcode.Visible = True
                    L_Barcode.Visible = True

                    B_Existing_Barcode.Visible = False
                    L_Estimated_Price.Visible = False
                    T_Estimated_Selling_Price.Visible = False
                    L_Stock_Type.Visible = False
                    CB_Stock_Type.Visible = False
                    CB_Stock_Type.Text = "Other"
                    L_Selling_Price.Visible = True
                    CB_Set_Pieces.Visible = False
                    T_Margin_Profit_Percentage.Text = "0"
                    ' A configured Other_Stock_Cost_Label both renames the cost label and shows
                    ' the fixed cost fields. Without one, the default text is used and the
                    ' visibility of those fields is left as it was.
                    If Frm_Main.Other_Stock_Cost_Label <> "" Then L_Cost.Text = Frm_Main.Other_Stock_Cost_Label Else L_Cost.Text = "COST PRICE"
                    If Frm_Main.Other_Stock_Cost_Label = "" Then
                    Else
                        L_Cost.Visible = True
                        T_Labor_Cost_Price_Fixed.Visible = True
                        T_Total_Labor_Cost_Price.Visible = True
                        L_Total_Labor_Cost.Visible = True
                    End If
                    L_Selling_Price.Text = "SELLING PRICE"
                    T_Ref_Number.ReadOnly = False
                    L_Set_Pieces.Visible = False
                    B_RefNum_Check.Visible = True
                    B_RefNumber_Get.Visible = True
                    CB_Item_Type.Text = "Piece"
                Else
                    'METAL GOLD

                    Existing_Barcode = "0"
                    T_Ref_Number.ReadOnly = True
                    Other_Stock = "0"
                    L_Selling_Price.Text = "FIXED LABOR SELLING PRICE"
                    L_Cost.Text = "FIXED LABOR COST PRICE"
                    P_Details.Enabled = True
                    L_Stock_Type.Visible = True
                    CB_Stock_Type.Visible = True
                    L_Selling_Price.Visible = True
                    CB_Set_Pieces.Visible = True
                    L_Set_Pieces.Visible = True
                    B_Existing_Barcode.Visible = True
                    L_Item_Type.Visible = True
                    CB_Item_Type.Visible = True

                    T_Barcode.Visible = False
                    L_Barcode.Visible = False

                    T_Ref_Number.Visible = True
                    L_Reference.Visible = True


                    T_Weight.Visible = True
                    L_Weight.Visible = True
                    T_Loss_Percentage.Visible = True
                    L_Loss.Visible = True
                    T_Labor_Cost_Price_Usd.Visible = True
                    L_CostPrice.Visible = True
                    T_Labor_Selling_Price_USD.Visible = True
                    L_SellingPrice.Visible = True
                    T_Margin_Profit_Percentage.Visible = True
                    L_MarginProfit.Visible = True
                    L_Estimated_Price.Visible = True
                    T_Estimated_Selling_Price.Visible = True

                    B_RefNum_Check.Visible = False
                    B_RefNumber_Get.Visible = False

                    ' The license prefix goes in front, so the stored prefix for category "GR"
                    ' becomes License_Prefix & "GR".
                    Prefix = Frm_LOGO.License_Prefix + Prefix
                    Try
                        ' The highest reference number for this prefix counts deleted items too,
                        ' since there is no delete_flag filter. A highest value of 57 gives 58.
                        ' With no rows, Max is NULL, CInt throws, and numbering starts at "101".
                        sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Prefix", If(Prefix, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim dt1 As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt1)
                        con.Close()
                        T_Ref_Number.Text = (CInt(dt1.Rows(0).ItemArray(0)) + 1)
                    Catch
                        T_Ref_Number.Text = "101"
                        con.Close()
                    End Try
                    ' The label shows the full code, the prefix followed by the number, for
                    ' example the prefix & "58".
                    L_Reference.Text = Prefix & T_Ref_Number.Text
                    T_Weight.Focus()
                End If

            End If
        Catch
            ' Close can be called on a connection that is already closed without error, so this is
            ' done whatever step failed.
            con.Close()
        End Try
    End Sub
End Class
