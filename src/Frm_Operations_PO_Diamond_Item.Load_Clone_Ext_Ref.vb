' Fills the diamond PO item form with the values of an existing purchase-order item, found by its
' external reference number. One Inventory row is read into the grid DG_Temp, and its cells are
' copied into the form's text boxes, check boxes and picture. The category handler is then run,
' the next reference number for Prefix is worked out, and, when the source row has a stone master
' id, a new master row is made and the source's service and stone detail rows are copied under it.
' The class fields sql, cmd, adp and con are reused by every query, and the connection is opened
' and closed around each one.
Imports System.Data.SqlClient
Imports System.Object
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils.Drawing
Imports System.IO
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects Existing_Barcode to match at least one row, because every read below takes row 0 of
    ''' DG_Temp with no check that a row exists.
    ''' </summary>
    Sub Load_Clone_Ext_Ref()

        ' Takes only the oldest matching row: not deleted, of type Diamond PO or Gold PO, with
        ' External_Ref_Number equal to the parameter, and sorted by id ascending under TOP 1. Many
        ' reads below use column positions, not names, so the order of this select list is a
        ' contract. For example, Fixed_Cost_Price must stay at position 21 and Image_DB at
        ' position 58, and adding a column before them shifts every later index.
        sql = " select top 1  Id, ID as [ID1],Barcode,  Category, Description,QTY,G_Weight_Gold,G_Stock_Type," &
                " G_Weight_Gold2,G_Stock_Type2, " &
                " MD_Carat as [Carat Part1], MD_Stones_Qty as [#Stones Part1], " &
                " OD_Carat as [Carat Part2], OD_Stones_Qty as [#Stones Part2], " &
                " CS_Carat as [Carat Part3], CS_Stones_Qty as [#Stones Part3]," &
                " T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Highlight," &
                "    Fixed_Cost_Price,Fixed_Selling_Price   ,Image_File_Name, Image_File_Directory,G_Loss,G_Loss2,Inventory_Type,Prefix1,Prefix2,Prefix3," &
                " MD_Carat_Price as [Carat Price Part1],MD_Specs as [Specs Part1]," &
                " OD_Carat_Price as [Carat Price Part2],OD_Specs as [Specs Part1]," &
                " CS_Carat_Price as [Carat Price Part3],CS_Specs as [Specs Part1]," &
                " warehouse, T_Equivalent_Gold_18K," &
                " T_Equivalent_Silver_952,T_Equivalent_Platinum,Labor_Gram_A,Labor_Gram_B,External_URL," &
                " External_Ref_Number,G_Size,Show_Catalog,T_Overall_Selling,Collection,Shopify_Post,Shopify_Product_Id," &
                " T_Total_Diamonds_Stones,  T_Total_Labor,T_Polish, T_Settings, T_Other1, T_Other2," &
                " Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag, T_Other3," &
                " T_Other4,T_Other5, T_Other6,T_Other7,T_Profit_Percentage_WS, T_Total_Selling_WS," &
                " Appraisal_Remarks, Appraisal_Details, Virtual_Cost_Price, Virtual_Cost_Perecentage," &
                "Inv_ST_MID,CT_ID,Other1,Other2,Other3,Other4,Remarks,Dimensions1,Dimensions2,Dimensions3" &
                " From Inventory   where delete_flag='0'   " &
                " and  Inventory_Type in ('Diamond PO','Gold PO') " &
                " and External_Ref_Number = @External_Ref_Number order by id Asc"
        cmd = New SqlCommand(sql, con)
        ' A Nothing Existing_Barcode is sent as an empty string, so the parameter always has a
        ' value.
        cmd.Parameters.AddWithValue("@External_Ref_Number", If(Existing_Barcode, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' The connection is opened by hand and closed after Fill, so it is not left open for the
        ' next query, which reuses the same con.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG_Temp.DataSource = dt
        ' Image_DB is passed by name to Cls_Grid_Picture_Column.Add after binding, so the column
        ' already exists in the grid.
        Cls_Grid_Picture_Column.Add(DG_Temp, "Image_DB")


        ' The flag columns are compared as trimmed text against "1". Any other value, including
        ' NULL, which gives an empty string, clears the box.
        If DG_Temp(21, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Cost_Price.Checked = True
        Else
            CB_Fixed_Cost_Price.Checked = False
        End If
        If DG_Temp(22, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Selling_Price.Checked = True
        Else
            CB_Fixed_Selling_Price.Checked = False
        End If


        CB_Category.Text = DG_Temp("Category", 0).Value.ToString.Trim
        ' CT_ID is a class field, not a control, so later code in the class can read the category
        ' id of the copied row.
        CT_ID = DG_Temp("CT_ID", 0).Value.ToString.Trim
        T_Description.Text = DG_Temp(4, 0).Value.ToString.Trim
        CB_Stock_Type_A.Text = DG_Temp(7, 0).Value.ToString.Trim
        CB_Stock_Type_B.Text = DG_Temp(9, 0).Value.ToString.Trim
        T_MD_Carat.Text = DG_Temp(10, 0).Value.ToString.Trim
        T_MD_Stone_Count.Text = DG_Temp(11, 0).Value.ToString.Trim
        T_OD_Carat.Text = DG_Temp(12, 0).Value.ToString.Trim
        T_OD_Stone_Count.Text = DG_Temp(13, 0).Value.ToString.Trim
        T_CS_Carat.Text = DG_Temp(14, 0).Value.ToString.Trim
        T_CS_Stone_Count.Text = DG_Temp(15, 0).Value.ToString.Trim
        T_Weight_Gold_A.Text = DG_Temp(6, 0).Value.ToString.Trim
        T_Weight_Gold_B.Text = DG_Temp(8, 0).Value.ToString.Trim
        ' File_Name and Directory are kept in class fields. Directory is used below as the full
        ' path of the image file.
        File_Name = DG_Temp(23, 0).Value.ToString.Trim
        Directory = DG_Temp(24, 0).Value.ToString.Trim
        ' Position 59 is Secondary_Currency_Flag.
        If DG_Temp(59, 0).Value.ToString.Trim = "1" Then
            CB_Prices_Secondary_Currency.Checked = True
        Else
            CB_Prices_Secondary_Currency.Checked = False
        End If
        T_P_Other3.Text = DG_Temp(60, 0).Value.ToString.Trim
        T_P_Other4.Text = DG_Temp(61, 0).Value.ToString.Trim
        T_P_Other5.Text = DG_Temp(62, 0).Value.ToString.Trim
        T_P_Other6.Text = DG_Temp(63, 0).Value.ToString.Trim
        T_P_Other7.Text = DG_Temp(64, 0).Value.ToString.Trim

        ' Position 66 is T_Total_Selling_WS. Position 65, the wholesale profit percentage, is read
        ' by name further down.
        T_P_Selling_Price_WS.Text = DG_Temp(66, 0).Value.ToString.Trim
        T_Appraisal_Remarks.Text = DG_Temp("Appraisal_Remarks", 0).Value.ToString.Trim
        T_Appraisal_Details.Text = DG_Temp("Appraisal_Details", 0).Value.ToString.Trim
        T_Virtual_Cost_Price.Text = DG_Temp("Virtual_Cost_Price", 0).Value.ToString.Trim
        T_Virtual_Cost_Price_Increase.Text = DG_Temp("Virtual_Cost_Perecentage", 0).Value.ToString.Trim


        ' Frm_Main.Images_Location chooses the source of the picture: the Image_DB bytes when it
        ' is "DB", otherwise the file at Directory.
        If Frm_Main.Images_Location = "DB" Then
            Try
                ' DirectCast works only when the cell holds a byte array. A NULL image falls into
                ' the Catch, which clears the picture.
                Dim ms As New MemoryStream(DirectCast(DG_Temp(58, 0).Value, [Byte]()))
                Using img As Image = Image.FromStream(ms)
                    ' The image is copied into a new Bitmap because an Image made by FromStream
                    ' needs its stream to stay open. The copy remains valid after img and ms are
                    ' disposed.
                    PB_Gallery1.BackgroundImage = New Bitmap(img)
                End Using
                ms.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        Else
            Try
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
                ' If the file cannot be loaded, a fixed placeholder picture is shown instead.
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try
        End If

        ' Columns from here on are read with ToString only, so any spaces stored in them are kept.
        T_Loss_Percentage_A.Text = DG_Temp(25, 0).Value.ToString
        T_Loss_Percentage_B.Text = DG_Temp(26, 0).Value.ToString
        CB_Prefix1.Text = DG_Temp(28, 0).Value.ToString
        CB_Prefix2.Text = DG_Temp(29, 0).Value.ToString
        CB_Prefix3.Text = DG_Temp(30, 0).Value.ToString
        T_MD_Price_Carat.Text = DG_Temp(31, 0).Value.ToString
        ' The three specs columns share one alias in the query, so positions 32, 34 and 36 are
        ' used to tell them apart.
        T_MD_Specs.Text = DG_Temp(32, 0).Value.ToString
        T_OD_Price_Carat.Text = DG_Temp(33, 0).Value.ToString
        T_OD_Specs.Text = DG_Temp(34, 0).Value.ToString
        T_CS_Price_Carat.Text = DG_Temp(35, 0).Value.ToString
        T_CS_Specs.Text = DG_Temp(36, 0).Value.ToString
        CB_Warehouse.Text = DG_Temp(37, 0).Value.ToString
        T_P_Margin_Profit.Text = DG_Temp("T_Profit_Percentage", 0).Value.ToString
        T_P_Margin_Profit_WS.Text = DG_Temp("T_Profit_Percentage_WS", 0).Value.ToString
        CB_Other1.Text = DG_Temp("Other1", 0).Value.ToString
        CB_Other2.Text = DG_Temp("Other2", 0).Value.ToString
        CB_Other3.Text = DG_Temp("Other3", 0).Value.ToString
        T_Other4.Text = DG_Temp("Other4", 0).Value.ToString
        T_Remarks.Text = DG_Temp("Remarks", 0).Value.ToString
        T_Dimensions1.Text = DG_Temp("Dimensions1", 0).Value.ToString
        T_Dimensions2.Text = DG_Temp("Dimensions2", 0).Value.ToString
        T_Dimensions3.Text = DG_Temp("Dimensions3", 0).Value.ToString

        T_External_URL.Text = DG_Temp(43, 0).Value.ToString
        T_External_Ref_Number.Text = DG_Temp(44, 0).Value.ToString
        CB_SIZE.Text = DG_Temp(45, 0).Value.ToString
        If DG_Temp(46, 0).Value.ToString.Trim = "1" Then
            CB_Show_In_Catalog.Checked = True
        Else
            CB_Show_In_Catalog.Checked = False
        End If
        CB_Collection.Text = DG_Temp(48, 0).Value.ToString

        ' Shopify_Post set to "1" shows the Shopify icon and fills the product and variant ids.
        ' Otherwise the icon is hidden and the two id boxes keep whatever text they already held.
        If DG_Temp(49, 0).Value.ToString.Trim = "1" Then
            PB_Shopify.Visible = True
            T_Product_ID.Text = DG_Temp(50, 0).Value.ToString.Trim
            T_Variant_ID.Text = DG_Temp(57, 0).Value.ToString.Trim
        Else
            PB_Shopify.Visible = False

        End If

        T_P_Total_Diamond_Stones.Text = DG_Temp(51, 0).Value.ToString.Trim
        T_P_Total_Labor.Text = DG_Temp(52, 0).Value.ToString.Trim
        T_P_Polish.Text = DG_Temp(53, 0).Value.ToString.Trim
        T_P_Settings.Text = DG_Temp(54, 0).Value.ToString.Trim
        T_P_Other1.Text = DG_Temp(55, 0).Value.ToString.Trim
        T_P_Other2.Text = DG_Temp(56, 0).Value.ToString.Trim
        T_P_Other3.Text = DG_Temp(60, 0).Value.ToString.Trim
        T_P_Other4.Text = DG_Temp(61, 0).Value.ToString.Trim
        T_P_Other5.Text = DG_Temp(62, 0).Value.ToString.Trim
        ' The cost before uplift and the total cost both start from the same stored T_Total_Cost
        ' value.
        T_P_TOTAL_COST_BEFORE_UPLIFT.Text = DG_Temp("T_Total_Cost", 0).Value.ToString.Trim
        T_P_Total_Cost.Text = DG_Temp("T_Total_Cost", 0).Value.ToString.Trim
        T_P_Selling_Price.Text = DG_Temp(19, 0).Value.ToString.Trim

        ' Runs the category handler as if the user had changed the category, now that CB_Category
        ' holds the loaded value.
        CB_Category_SelectedIndexChanged(Nothing, Nothing)
        'Load Ref_Number
        Try
            ' The next reference number is one more than the highest Ref_Number under the current
            ' Prefix. If the highest is 245, the box gets 246.
            sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", If(Prefix, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            ' With no row for the prefix, MAX returns NULL and CInt fails. The Catch then starts
            ' the sequence at 101 and closes the connection that Fill left open.
            T_Ref_Number.Text = CInt(dt2.Rows(0).Item(0)) + 1

        Catch
            T_Ref_Number.Text = "101"
            con.Close()
        End Try
        ' The new barcode is the prefix text joined directly to the number, with no separator. The
        ' detail copies below stamp every row with this label text.
        L_Reference.Text = Prefix & T_Ref_Number.Text
        Inv_ST_MID = DG_Temp("Inv_ST_MID", 0).Value.ToString.Trim
        ' Stone details are copied only when the source row points to a master, meaning the id is
        ' neither "0" nor empty. Y_Inv_ST_MID keeps the old id as the source of the copy.
        If Not (Inv_ST_MID = "0" Or Inv_ST_MID = "") Then
            Dim Y_Inv_ST_MID = Inv_ST_MID
            ' Inserts an empty master row only to get a new identity. SCOPE_IDENTITY returns the
            ' id made by this insert, and the next line stores it in Inv_ST_MID, replacing the old
            ' id.
            sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)

            con.Open()
            Inv_ST_MID = cmd.ExecuteScalar()
            con.Close()

            ' The current time is turned into text using the machine's culture and is sent as a
            ' string parameter.
            Dim current_date As String = Now

            ' Copies every service detail row of the old master under the new master. Only the
            ' master id, entry date, user and barcode are replaced; every other column, including
            ' the delete flag, is copied as it is.
            sql = " Insert into   Inventory_Service_Details ( Inv_ST_MID,Entry_Date, Modified_By," &
        " Barcode, Description, Service_Type, S_ID, Purchase_Carat, Stones, Price_Per_Stone," &
        " Total_Cost, Notes, Delete_Flag, Delete_Date, Delete_User, Add_Cost_Supplier, Weight, Stock_Type, " &
                  " Labor_Gram, Labor_Fixed, Loss, Gold_Flag, Imported_Barcode, " &
        "Weight_Before_Loss, Total_Selling)" &
        "            Select @Inv_ST_MID, " & " @Entry_Date, @Modified_By," &
        " @Barcode, Description, Service_Type, S_ID, Purchase_Carat, Stones, Price_Per_Stone," &
        " Total_Cost, Notes, Delete_Flag, Delete_Date, Delete_User, Add_Cost_Supplier, Weight, Stock_Type, " &
                  " Labor_Gram, Labor_Fixed, Loss, Gold_Flag, Imported_Barcode, " &
        "Weight_Before_Loss, Total_Selling" & vbCrLf &
        "FROM       Inventory_Service_Details Where Inv_ST_MID = @Old_Inv_ST_MID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
            cmd.Parameters.AddWithValue("@Entry_Date", current_date)
            ' The modifying user is the login form's user name, in upper case.
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Barcode", L_Reference.Text)
            cmd.Parameters.AddWithValue("@Old_Inv_ST_MID", Y_Inv_ST_MID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Copies the stone detail rows the same way. Inventory_ID is copied from the source
            ' rows, so the copies keep the source's Inventory_ID value.
            sql = " Insert into Inventory_Stone_Details (Inv_ST_MID, Entry_Date, Modified_By, Inventory_ID," & vbCrLf &
        "Barcode, Description, Appraisal_Details, Appraisal_Remarks, Carat, Cut, Clarity, Color," & vbCrLf &
        "Stones, Stone_Type, Dimensions, Certificate_Number, Purchase_Carat, Total_Cost, " &
                  " Selling_Carat, Total_Selling, Approximate_Weight, Import_Flag," & vbCrLf &
        "Import_Barcode, Delete_Flag, Delete_Date, Delete_User, Sell_Stone_Per_Piece, " & vbCrLf &
        "Add_Cost_Supplier, Weight, Stock_Type, Labor_Gram, Loss, S_ID)" & vbCrLf &
        "            Select @Inv_ST_MID, " & " @Entry_Date, @Modified_By,  " & vbCrLf &
        "            Inventory_ID, @Barcode, Description, Appraisal_Details, Appraisal_Remarks," & vbCrLf &
        "            Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number, " & vbCrLf &
        "            Purchase_Carat, Total_Cost, " &
                  " Selling_Carat, Total_Selling, Approximate_Weight, Import_Flag, Import_Barcode, " & vbCrLf &
        "            Delete_Flag, Delete_Date, Delete_User, Sell_Stone_Per_Piece, Add_Cost_Supplier, " & vbCrLf &
        "            Weight, Stock_Type, Labor_Gram, Loss, S_ID" & vbCrLf &
        "FROM     Inventory_Stone_Details Where Inv_ST_MID = @Old_Inv_ST_MID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
            cmd.Parameters.AddWithValue("@Entry_Date", current_date)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Barcode", L_Reference.Text)
            cmd.Parameters.AddWithValue("@Old_Inv_ST_MID", Y_Inv_ST_MID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' These two values are set after the category handler has run, so whatever that handler
        ' writes to them is replaced by the loaded values.
        T_P_Overall_Cost.Text = DG_Temp(16, 0).Value.ToString.Trim
        ' Overall_Selling is a class field, not a text box. It keeps the source row's stored
        ' overall selling price for later code.
        Overall_Selling = DG_Temp("T_Overall_Selling", 0).Value.ToString.Trim


    End Sub
End Class
