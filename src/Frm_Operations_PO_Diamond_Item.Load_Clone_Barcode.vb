' Fills this form from an existing Diamond PO or Gold PO inventory row, chosen by the barcode in
' Existing_Barcode, so the user can save a copy of that item. The row is loaded into the hidden
' grid DG_Temp and copied field by field into the form's controls and fields. The copy then gets a
' new reference: the next Ref_Number for the current Prefix, shown in L_Reference. If the source
' item has stone and service detail rows, they are copied under a new master id and stamped with
' that new reference. All database work shares the form's con, sql, cmd and adp fields, opening
' and closing the connection around each call.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Expects the barcode to match one non-deleted PO row; with no match, the row-0 reads below
    ''' throw and nothing here catches them. If several rows share the barcode, the lowest id wins.
    ''' </summary>
    Sub Load_Clone_Barcode()

        ' Reads by number below use this select-list order, for example 21 is Fixed_Cost_Price and
        ' 58 is Image_DB, so inserting or moving a column shifts every numbered read after it.
        sql = " select top 1  Id, ID as [ID1],Barcode,  Category, Description,QTY,G_Weight_Gold,G_Stock_Type,
                G_Weight_Gold2,G_Stock_Type2,             
                MD_Carat as [Carat Part1], MD_Stones_Qty as [#Stones Part1], 
                OD_Carat as [Carat Part2], OD_Stones_Qty as [#Stones Part2], 
                CS_Carat as [Carat Part3], CS_Stones_Qty as [#Stones Part3],
                 T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Highlight,
                    Fixed_Cost_Price,Fixed_Selling_Price   ,Image_File_Name, Image_File_Directory,G_Loss,G_Loss2,Inventory_Type,Prefix1,Prefix2,Prefix3,
                MD_Carat_Price as [Carat Price Part1],MD_Specs as [Specs Part1],
                OD_Carat_Price as [Carat Price Part2],OD_Specs as [Specs Part1],
                CS_Carat_Price as [Carat Price Part3],CS_Specs as [Specs Part1],
                warehouse, T_Equivalent_Gold_18K,
                T_Equivalent_Silver_952,T_Equivalent_Platinum,Labor_Gram_A,Labor_Gram_B,External_URL,
                External_Ref_Number,G_Size,Show_Catalog,T_Overall_Selling,Collection,Shopify_Post,Shopify_Product_Id,
                T_Total_Diamonds_Stones,  T_Total_Labor,T_Polish, T_Settings, T_Other1, T_Other2,
                Shopify_Variant_ID,Image_DB,Secondary_Currency_Flag, T_Other3,
                T_Other4,T_Other5, T_Other6,T_Other7,T_Profit_Percentage_WS, T_Total_Selling_WS,
                 Appraisal_Remarks, Appraisal_Details, Virtual_Cost_Price, Virtual_Cost_Perecentage,
                Inv_ST_MID,CT_ID,Other1,Other2,Other3,Other4,Remarks,Dimensions1,Dimensions2,Dimensions3
                From Inventory   where delete_flag='0'   
               and  Inventory_Type in ('Diamond PO','Gold PO') 
               and Barcode =@Barcode order by id Asc"

        cmd = New SqlCommand(sql, con)
        ' A missing Existing_Barcode is sent as an empty string instead of Nothing, so the query
        ' matches no row rather than failing on a null parameter.
        cmd.Parameters.AddWithValue("@Barcode", If(Existing_Barcode, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            ' The Finally closes the connection even if the fill throws, so the later opens on the
            ' shared con do not fail on an already open connection.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        ' DG_Temp is the source for every value below; reads take row 0, which holds the single
        ' row returned by TOP 1.
        DG_Temp.DataSource = dt
        Cls_Grid_Picture_Column.Add(DG_Temp, "Image_DB")

        ' Flags are stored as the text "1"; any other value, including a DB null (whose ToString
        ' is empty), leaves the box unchecked.
        If DG_Temp.Item(21, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Cost_Price.Checked = True
        Else
            CB_Fixed_Cost_Price.Checked = False

        End If

        If DG_Temp.Item(22, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Selling_Price.Checked = True
        Else
            CB_Fixed_Selling_Price.Checked = False

        End If


        CB_Category.Text = DG_Temp.Item("Category", 0).Value.ToString.Trim
        CT_ID = DG_Temp.Item("CT_ID", 0).Value.ToString.Trim
        T_Description.Text = DG_Temp.Item(4, 0).Value.ToString.Trim
        CB_Stock_Type_A.Text = DG_Temp.Item(7, 0).Value.ToString.Trim
        CB_Stock_Type_B.Text = DG_Temp.Item(9, 0).Value.ToString.Trim
        T_MD_Carat.Text = DG_Temp.Item(10, 0).Value.ToString.Trim
        T_MD_Stone_Count.Text = DG_Temp.Item(11, 0).Value.ToString.Trim
        T_OD_Carat.Text = DG_Temp.Item(12, 0).Value.ToString.Trim
        T_OD_Stone_Count.Text = DG_Temp.Item(13, 0).Value.ToString.Trim
        T_CS_Carat.Text = DG_Temp.Item(14, 0).Value.ToString.Trim
        T_CS_Stone_Count.Text = DG_Temp.Item(15, 0).Value.ToString.Trim
        T_Weight_Gold_A.Text = DG_Temp.Item(6, 0).Value.ToString.Trim
        T_Weight_Gold_B.Text = DG_Temp.Item(8, 0).Value.ToString.Trim
        ' File_Name and Directory are form fields, so they keep the source item's image location
        ' after this method ends.
        File_Name = DG_Temp.Item(23, 0).Value.ToString.Trim
        Directory = DG_Temp.Item(24, 0).Value.ToString.Trim

        ' Same "1" rule as the fixed-price flags, applied to Secondary_Currency_Flag at position
        ' 59.
        If DG_Temp.Item(59, 0).Value.ToString.Trim = "1" Then
            CB_Prices_Secondary_Currency.Checked = True
        Else
            CB_Prices_Secondary_Currency.Checked = False

        End If

        T_P_Other3.Text = DG_Temp.Item(60, 0).Value.ToString.Trim
        T_P_Other4.Text = DG_Temp.Item(61, 0).Value.ToString.Trim
        T_P_Other5.Text = DG_Temp.Item(62, 0).Value.ToString.Trim
        T_P_Other6.Text = DG_Temp.Item(63, 0).Value.ToString.Trim
        T_P_Other7.Text = DG_Temp.Item(64, 0).Value.ToString.Trim
        T_P_Margin_Profit_WS.Text = DG_Temp.Item(65, 0).Value.ToString.Trim
        T_P_Selling_Price_WS.Text = DG_Temp.Item(66, 0).Value.ToString.Trim
        T_Appraisal_Remarks.Text = DG_Temp.Item("Appraisal_Remarks", 0).Value.ToString.Trim
        T_Appraisal_Details.Text = DG_Temp.Item("Appraisal_Details", 0).Value.ToString.Trim
        T_Virtual_Cost_Price.Text = DG_Temp.Item("Virtual_Cost_Price", 0).Value.ToString.Trim
        T_Virtual_Cost_Price_Increase.Text = DG_Temp.Item("Virtual_Cost_Perecentage", 0).Value.ToString.Trim

        ' Display Image 
        If Frm_Main.Images_Location = "DB" Then
            ' When images are kept in the database, the bytes come from Image_DB; a null or
            ' unreadable value fails the cast or decode and the Catch clears the picture.
            Try

                Dim ms As New MemoryStream(CType(DG_Temp.Item(58, 0).Value, Byte()))
                Using img As Image = Image.FromStream(ms)
                    ' The image is copied into a new Bitmap so it stays valid after the Using
                    ' block disposes the decoded image and the stream is released.
                    PB_Gallery1.BackgroundImage = New Bitmap(img)
                End Using
                ms.Dispose()
            Catch

                PB_Gallery1.BackgroundImage = Nothing

            End Try
        Else
            Try
                ' In file mode the whole path is taken from the Directory field read above. On any
                ' failure a fixed placeholder file is shown; if that file is also missing, the
                ' exception leaves this method.
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch Ex As Exception
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

            End Try

        End If

        ' These values are taken without Trim, unlike most reads above, so stored padding reaches
        ' the controls.
        T_Loss_Percentage_A.Text = DG_Temp.Item(25, 0).Value.ToString
        T_Loss_Percentage_B.Text = DG_Temp.Item(26, 0).Value.ToString
        CB_Prefix1.Text = DG_Temp.Item(28, 0).Value.ToString
        CB_Prefix2.Text = DG_Temp.Item(29, 0).Value.ToString
        CB_Prefix3.Text = DG_Temp.Item(30, 0).Value.ToString


        T_MD_Price_Carat.Text = DG_Temp.Item(31, 0).Value.ToString
        T_MD_Specs.Text = DG_Temp.Item(32, 0).Value.ToString
        T_OD_Price_Carat.Text = DG_Temp.Item(33, 0).Value.ToString
        T_OD_Specs.Text = DG_Temp.Item(34, 0).Value.ToString
        T_CS_Price_Carat.Text = DG_Temp.Item(35, 0).Value.ToString
        T_CS_Specs.Text = DG_Temp.Item(36, 0).Value.ToString

        CB_Warehouse.Text = DG_Temp.Item(37, 0).Value.ToString
        CB_Other1.Text = DG_Temp.Item("Other1", 0).Value.ToString
        CB_Other2.Text = DG_Temp.Item("Other2", 0).Value.ToString
        CB_Other3.Text = DG_Temp.Item("Other3", 0).Value.ToString
        T_Other4.Text = DG_Temp.Item("Other4", 0).Value.ToString
        T_Remarks.Text = DG_Temp.Item("Remarks", 0).Value.ToString
        T_Dimensions1.Text = DG_Temp.Item("Dimensions1", 0).Value.ToString
        T_Dimensions2.Text = DG_Temp.Item("Dimensions2", 0).Value.ToString
        T_Dimensions3.Text = DG_Temp.Item("Dimensions3", 0).Value.ToString


        T_External_URL.Text = DG_Temp.Item(43, 0).Value.ToString
        T_External_Ref_Number.Text = DG_Temp.Item(44, 0).Value.ToString
        CB_SIZE.Text = DG_Temp.Item(45, 0).Value.ToString

        If DG_Temp.Item(46, 0).Value.ToString.Trim = "1" Then
            CB_Show_In_Catalog.Checked = True
        Else
            CB_Show_In_Catalog.Checked = False

        End If
        CB_Collection.Text = DG_Temp.Item(48, 0).Value.ToString
        ' The Shopify ids are loaded only for items marked as posted; otherwise the product and
        ' variant boxes keep whatever they already held.
        If DG_Temp.Item(49, 0).Value.ToString.Trim = "1" Then
            PB_Shopify.Visible = True
            T_Product_ID.Text = DG_Temp.Item(50, 0).Value.ToString.Trim
            T_Variant_ID.Text = DG_Temp.Item(57, 0).Value.ToString.Trim
        Else
            PB_Shopify.Visible = False
        End If

        T_P_Total_Diamond_Stones.Text = DG_Temp.Item(51, 0).Value.ToString.Trim
        T_P_Total_Labor.Text = DG_Temp.Item(52, 0).Value.ToString.Trim
        T_P_Polish.Text = DG_Temp.Item(53, 0).Value.ToString.Trim
        T_P_Settings.Text = DG_Temp.Item(54, 0).Value.ToString.Trim
        T_P_Other1.Text = DG_Temp.Item(55, 0).Value.ToString.Trim
        T_P_Other2.Text = DG_Temp.Item(56, 0).Value.ToString.Trim


        T_P_Other3.Text = DG_Temp.Item(60, 0).Value.ToString.Trim
        T_P_Other4.Text = DG_Temp.Item(61, 0).Value.ToString.Trim
        T_P_Other5.Text = DG_Temp.Item(62, 0).Value.ToString.Trim


        ' Both the before-uplift cost and the total cost start from the same stored T_Total_Cost.
        T_P_TOTAL_COST_BEFORE_UPLIFT.Text = DG_Temp.Item("T_Total_Cost", 0).Value.ToString.Trim

        T_P_Total_Cost.Text = DG_Temp.Item("T_Total_Cost", 0).Value.ToString.Trim

        T_P_Margin_Profit.Text = DG_Temp.Item(18, 0).Value.ToString.Trim
        T_P_Selling_Price.Text = DG_Temp.Item(19, 0).Value.ToString.Trim


        ' Runs the category handler directly with null sender and arguments, so the handler's work
        ' happens now, after the form values above are filled.
        CB_Category_SelectedIndexChanged(Nothing, Nothing)

        Try
            ' Takes the highest Ref_Number under the current Prefix and adds one; for example, a
            ' maximum of 250 gives 251.
            sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", If(Prefix, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()

            ' When no row has this prefix, MAX returns NULL, CInt fails, and the Catch starts
            ' numbering at 101.
            T_Ref_Number.Text = CStr(CInt(dt3.Rows(0).Item(0)) + 1)

        Catch
            T_Ref_Number.Text = "101"
            ' The connection is closed here as well because an exception may leave it open, and
            ' the next query reopens the same con.
            con.Close()
        End Try

        ' Builds the new reference by joining the prefix and number, for example "AB" and 251 give
        ' "AB251". It must be set before cloning because both copies use it as their barcode.
        L_Reference.Text = Prefix & T_Ref_Number.Text

        'Clone Inventory Service and Stones in case of PO 

        Inv_ST_MID = DG_Temp.Item("Inv_ST_MID", 0).Value.ToString.Trim
        ' A master id of "0" or empty means the source has no stone or service rows, so nothing is
        ' cloned.
        If Not Inv_ST_MID = "0" And Not Inv_ST_MID = "" Then
            Dim Existing_ST_MID As String
            Existing_ST_MID = Inv_ST_MID


            ' Inserts a blank master row only to obtain a fresh identity. SCOPE_IDENTITY returns
            ' the id made by this batch, and it replaces Inv_ST_MID so the clone points at the new
            ' master.
            sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            Try
                con.Open()
                Inv_ST_MID = cmd.ExecuteScalar
            Finally
                con.Close()
            End Try

            ' Now is turned into text with the current culture's format and passed to SQL Server
            ' as a string.
            Dim Entry_Date As String = Now

            ' Copies every service row of the old master in one INSERT…SELECT. The master id,
            ' entry date, user and barcode are replaced; all other columns, including delete
            ' flags, are copied as they are.
            sql = " Insert into   Inventory_Service_Details ( Inv_ST_MID,Entry_Date, Modified_By,
            Barcode, Description, Service_Type, S_ID, Purchase_Carat, Stones, Price_Per_Stone,
        Total_Cost, Notes, Delete_Flag, Delete_Date, Delete_User, Add_Cost_Supplier, Weight, Stock_Type, 
                  Labor_Gram, Labor_Fixed, Loss, Gold_Flag, Imported_Barcode, 
            Weight_Before_Loss, Total_Selling)
            Select @Inv_ST_MID,  @Entry_Date,@Modified_By,
            @Barcode, Description, Service_Type, S_ID, Purchase_Carat, Stones, Price_Per_Stone,
        Total_Cost, Notes, Delete_Flag, Delete_Date, Delete_User, Add_Cost_Supplier, Weight, Stock_Type, 
                  Labor_Gram, Labor_Fixed, Loss, Gold_Flag, Imported_Barcode, 
            Weight_Before_Loss, Total_Selling
FROM       Inventory_Service_Details Where Inv_ST_MID =@Existing_ST_MID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            ' The login form's user name is stored in upper case as the modifier on every copied
            ' row.
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Barcode", L_Reference.Text)
            cmd.Parameters.AddWithValue("@Existing_ST_MID", Existing_ST_MID)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' Stone rows are copied the same way. Inventory_ID comes unchanged from the source
            ' rows, while the barcode becomes the new reference.
            sql = " Insert into Inventory_Stone_Details (Inv_ST_MID, Entry_Date, Modified_By, Inventory_ID,
Barcode, Description, Appraisal_Details, Appraisal_Remarks, Carat, Cut, Clarity, Color,
Stones, Stone_Type, Dimensions, Certificate_Number, Purchase_Carat, Total_Cost, 
                  Selling_Carat, Total_Selling, Approximate_Weight, Import_Flag,
Import_Barcode, Delete_Flag, Delete_Date, Delete_User, Sell_Stone_Per_Piece, 
Add_Cost_Supplier, Weight, Stock_Type, Labor_Gram, Loss, S_ID)
            Select @Inv_ST_MID,  @Entry_Date,@Modified_By, 
            Inventory_ID, @Barcode, Description, Appraisal_Details, Appraisal_Remarks,
            Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number, 
            Purchase_Carat, Total_Cost, 
                  Selling_Carat, Total_Selling, Approximate_Weight, Import_Flag, Import_Barcode, 
            Delete_Flag, Delete_Date, Delete_User, Sell_Stone_Per_Piece, Add_Cost_Supplier, 
            Weight, Stock_Type, Labor_Gram, Loss, S_ID
FROM     Inventory_Stone_Details Where Inv_ST_MID =@Existing_ST_MID "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Inv_ST_MID", Inv_ST_MID)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Barcode", L_Reference.Text)
            cmd.Parameters.AddWithValue("@Existing_ST_MID", Existing_ST_MID)
            ' Each insert runs on its own open and close with no transaction, so a failure here
            ' leaves the new master and its copied service rows in place.
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try


        End If

        T_P_Overall_Cost.Text = DG_Temp.Item(16, 0).Value.ToString.Trim
        ' Overall selling is kept in a form field rather than a control and is read by column
        ' name, not by position.
        Overall_Selling = DG_Temp.Item("T_Overall_Selling", 0).Value.ToString.Trim

    End Sub


End Class
