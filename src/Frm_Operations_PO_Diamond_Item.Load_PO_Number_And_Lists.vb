' Sets up a purchase-order item form. It takes the next order number and inserts that order's
' header row, refills the pick lists from setup tables, and can load an existing stock row so the
' purchase adds to it. It also filters keystrokes in the list and weight boxes. All database work
' goes through the shared sql, cmd, adp and con fields, so each call replaces the previous command
' and adapter. CB_Warehouse must be set before Load_PO_Number and Load_Existing_Barcode, since
' both read its text.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits Form

    ''' <summary>
    ''' Picks the next purchase order number and writes the header row for it right away.
    ''' </summary>
    Public Sub Load_PO_Number()
        Try
            ' Only orders with Delete_Flag '0' count toward the maximum; a highest live PO_ID of
            ' 57 gives 58.
            sql = " select Max(PO_ID) FROM Purchase_Order where delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            ' Fill opens and closes the connection itself when it starts closed, so no explicit
            ' Open is needed.
            adp.Fill(dt)
            ' MAX is NULL while no order exists; numbering then starts at 101.
            T_PO_ID.Text = CStr(CInt(dt.Rows(0)(0).ToString) + 1)
        Catch
            T_PO_ID.Text = "101"
            ' Closing an already closed connection does nothing, so the catch can call it whatever
            ' step failed.
            con.Close()
        End Try
        ' The header gets Delete_Flag '0' and the fixed type 'Diamond Monture', so it counts
        ' toward the next maximum at once.
        sql = "Insert into Purchase_Order (Warehouse,PO_ID,Entry_Date,PO_Type,Modified_By,Delete_Flag) Values (@Warehouse,@PO_ID,@Entry_Date,'Diamond Monture',@Modified_By,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        ' A Nothing Entry_Date is sent as an empty string.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>
    ''' Refills the collection, colour, size, category and brand lists from their setup tables.
    ''' </summary>
    Public Sub load_drop_down_lists()
        Fill_List(CB_Collection, " select Collection FROM Setup_Collection  Order by Collection asc ")
        Fill_List(CB_COLOR, " select Item_Color FROM Setup_Color  Order by Item_Color asc ")
        Fill_List(CB_SIZE, " select Item_Size FROM Setup_Size  Order by Item_Size asc ")
        Fill_List(CB_Category, " select Category FROM Setup_Category where delete_Flag='0' and (Group_Name ='' or Group_Name ='DIAMONDS') Order by Category asc ")
        Fill_List(CB_Brand, " select Brand FROM Setup_Brand where delete_Flag='0' Order by Brand asc ")
    End Sub

    Private Sub Fill_List(CB As ComboBox, query As String)
        ' Clearing first makes repeated calls replace the list instead of appending to it.
        CB.Items.Clear()
        cmd = New SqlCommand(query, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        For Each r As DataRow In dt.Rows
            ' Only the first column is read, and a NULL becomes an empty item.
            CB.Items.Add(r(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Loads the stock row of Existing_Barcode in the selected warehouse, so that the purchase adds
    ''' to it (Inventory_ID set) instead of creating a new item.
    ''' </summary>
    Public Sub Load_Existing_Barcode()
        ' TOP 1 with ORDER BY ID takes the earliest live row when the barcode repeats in the
        ' warehouse.
        sql = " select top 1 ID, Barcode, Category, CT_ID, Description, Prefix, Ref_Number, Image_File_Name, Image_File_Directory, G_Weight_Gold, G_Stock_Type, G_Weight_Gold2, G_Stock_Type2, G_Loss, G_Loss2, G_Size, Collection, External_Ref_Number, Image_DB From Inventory where Barcode = @Barcode and delete_flag='0' and Warehouse=@Warehouse order by ID asc "
        cmd = New SqlCommand(sql, con)
        ' Concatenating an empty string sends a Nothing barcode as ''.
        cmd.Parameters.AddWithValue("@Barcode", Existing_Barcode & "")
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        ' With no matching row this throws, so the barcode must exist in the selected warehouse.
        Dim r As DataRow = dt.Rows(0)
        Inventory_ID = r("ID").ToString
        CB_Category.Text = r("Category").ToString
        CT_ID = r("CT_ID").ToString
        Prefix = r("Prefix").ToString
        T_Ref_Number.Text = r("Ref_Number").ToString
        T_Description.Text = r("Description").ToString
        File_Name = r("Image_File_Name").ToString
        Directory = r("Image_File_Directory").ToString
        T_Weight_Gold_A.Text = r("G_Weight_Gold").ToString
        CB_Stock_Type_A.Text = r("G_Stock_Type").ToString
        T_Weight_Gold_B.Text = r("G_Weight_Gold2").ToString
        CB_Stock_Type_B.Text = r("G_Stock_Type2").ToString
        T_Loss_Percentage_A.Text = r("G_Loss").ToString
        T_Loss_Percentage_B.Text = r("G_Loss2").ToString
        CB_SIZE.Text = r("G_Size").ToString
        CB_Collection.Text = r("Collection").ToString
        T_External_Ref_Number.Text = r("External_Ref_Number").ToString
        Try
            If Frm_Main.Images_Location = "DB" Then
                Using ms As New MemoryStream(CType(r("Image_DB"), Byte())), img As Image = Image.FromStream(ms)
                    PB_Gallery1.BackgroundImage = New Bitmap(img)
                End Using
            Else
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            End If
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
            ' Any failure, such as a NULL Image_DB or a missing file, leaves the picture blank.
            PB_Gallery1.BackgroundImage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Free-text lists refuse the apostrophe (code 39).
    ''' </summary>
    Private Sub Lists_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_COLOR.KeyPress, CB_Category.KeyPress, CB_SIZE.KeyPress
        ' Setting Handled to True drops the key, so the apostrophe is the only key blocked in
        ' these boxes.
        e.Handled = (Asc(e.KeyChar) = 39)
    End Sub

    ''' <summary>
    ''' Stock types are picked from the list; only Backspace (8) passes.
    ''' </summary>
    Private Sub Stock_Types_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type_A.KeyPress, CB_Stock_Type_B.KeyPress
        ' Every other key is dropped, so typing cannot add text and values come from the list.
        e.Handled = (Asc(e.KeyChar) <> 8)
    End Sub

    Private Sub CB_Stock_Type_A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type_A.SelectedIndexChanged
        Cal_Total()
    End Sub

    Private Sub T_Weight_Gold_A_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Weight_Gold_A.KeyPress
        ' Accepts digits, Backspace (8), '.' (46) and '-' (45); the minus sign is not limited in
        ' count or position.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            ' A second point is refused: with '12.5' in the box, typing '.' is dropped.
            If e.KeyChar = "." Then If T_Weight_Gold_A.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
End Class
