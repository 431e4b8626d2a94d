' Manages a repair order's product record and its detail lines on this form. A click in
' DG_Products swaps the summary tab for the details tab, loads the product and client through
' Load_Product_Main, looks up the VAT rate, writes the deposit, remarks and delivery date back,
' and fills the detail grid through Load_Product_Details. B_New_Click clears the fields with
' Clear_Boxes and proposes the next reference through Load_Next_Ref, while Add_Product_Details
' inserts one detail line in a transaction and reloads the grid. All methods share the form's con,
' sql, cmd and adp fields, opening and closing con around each query. P_ID, Client_Id, Prefix and
' VAT_Percentage carry state between the methods, so Load_Product_Main must set Client_Id before
' the VAT lookup, and VAT_Percentage must be set before Load_Product_Details computes the totals.
Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    Private Sub DG_Products_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        ' Clicks on the grid's last row are ignored, just as the totals loop in
        ' Load_Product_Details stops one row short of RowCount.
        If DG_Products.SelectedRows(0).Index = DG_Products.RowCount - 1 Then
            Exit Sub
        End If
        ' The details page is added and the summary page removed from the tab control rather than
        ' hidden; B_New_Click swaps them the same way.
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        ' P_ID comes from the ID column of the selected row, and every later query in this handler
        ' filters on it, so it must be set before Load_Product_Main runs.
        P_ID = DG_Products.Item("ID", DG_Products.SelectedRows(0).Index).Value.ToString
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        Clear_ITem_Details()
        Load_Product_Main()

        'Load VAT Percentage
        If Frm_Main.VAT_Type = "Country" Then
            Try
                sql = "Select VAT from Setup_Country_Map SC Where Country in
            (Select Country from Clients where id =@Client_Id ) "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", Client_Id)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' With no mapping row the rate is "0", and the Catch also sets "0", so a failed
                ' lookup gives zero VAT instead of an error message. When several rows match, only
                ' the first is used.
                If dt.Rows.Count = 0 Then
                    VAT_Percentage = "0"
                Else
                    VAT_Percentage = dt.Rows(0).Item("VAT")
                End If
            Catch
                con.Close()
                VAT_Percentage = "0"
            End Try
        Else
            VAT_Percentage = "0"
        End If
        ' An existing product is open, so the create and load-client buttons are hidden. The
        ' delete buttons show only when Gen_Adjustment_Flag, after trimming, is exactly "ON".
        B_Create_Product.Visible = False
        BP_Load_Client.Visible = False
        If Frm_Main.Gen_Adjustment_Flag.Trim = "ON" Then
            B_Delete_Product.Visible = True
            B_Del.Visible = True
        Else
            B_Delete_Product.Visible = False
            B_Del.Visible = False
        End If
        P_Product.Visible = True
        P_Product_Totals.Visible = True
        ' An empty deposit becomes "0" before it is saved, so the DownPayment parameter always
        ' gets some text.
        If T_Deposit.Text = "" Then
            T_Deposit.Text = "0"
        End If

        'Update
        sql = "Update product set DownPayment=@DownPayment,Order_Remarks =@Order_Remarks,Expected_Delivery_Date = @Expected_Delivery_Date  where id= @P_ID"
        ' The deposit, remarks and delivery date that Load_Product_Main has just loaded are
        ' written straight back. The stored values therefore change only where an empty deposit
        ' became "0" or the date text was reformatted by the date picker.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@DownPayment", T_Deposit.Text)
        cmd.Parameters.AddWithValue("@Order_Remarks", T_ORDER_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Expected_Delivery_Date", DTP_Expected_Delivery_Date.Text)
        cmd.Parameters.AddWithValue("@P_ID", P_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' This runs last because the VAT and TTC totals it computes use the VAT_Percentage set
        ' above.
        Load_Product_Details()
    End Sub

    ''' <summary>
    ''' Reads one product joined to its client and copies the columns into the form's boxes and
    ''' fields, shows the product picture, then reads the client's name and address. P_ID must name
    ''' a product whose delete_Flag is '0', because row 0 is read below without a check.
    ''' </summary>
    Public Sub Load_Product_Main()
        ' Add Client Details
        sql = " select Client_ID, Product, Ref_Number, Qty, Description, Image, Status, Prefix,  Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold,Weight_Diamond,Status,Total_Cost_Price,Total_Selling_Price,C.Mobile,
        Entry_Date,Email,P.Category,Expected_Delivery_Date,Image_DB,
        Order_Remarks,DownPayment,C.Instagram,C.Reference,External_Ref_Number,
        Job_Description,Job_Charge,Product_Name,Product_Weight,Resource,C.Country   FROM Product p, Clients C where C.id=p.Client_ID and P.ID=@P_ID 
        and p.delete_Flag='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@P_ID", P_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp serves as a scratch grid for reading the result by column position, which
        ' follows the select list: 0 is Client_ID, 2 Ref_Number, 5 Image and so on. Status is
        ' selected twice, at positions 6 and 14, so CB_Status and CB_Product_Status both receive
        ' the Status value.
        DG_Temp.DataSource = dt

        Client_Id = DG_Temp.Item(0, 0).Value.ToString
        T_Ref_Number.Text = DG_Temp.Item(2, 0).Value.ToString
        T_QTY.Text = DG_Temp.Item(3, 0).Value.ToString
        File_Name = DG_Temp.Item(5, 0).Value.ToString()
        CB_Status.Text = DG_Temp.Item(6, 0).Value.ToString
        Prefix = DG_Temp.Item(7, 0).Value.ToString()
        T_Cost_Price_Labor.Text = DG_Temp.Item(8, 0).Value.ToString()
        T_Cost_Price_Diamonds.Text = DG_Temp.Item(9, 0).Value.ToString
        T_Cost_Price_Stones.Text = DG_Temp.Item(10, 0).Value.ToString
        T_Additional_Cost.Text = DG_Temp.Item(11, 0).Value.ToString
        T_Weight_Gold.Text = DG_Temp.Item(12, 0).Value.ToString
        T_Weight_Diamonds.Text = DG_Temp.Item(13, 0).Value.ToString
        CB_Product_Status.Text = DG_Temp.Item(14, 0).Value.ToString
        T_Total_Cost_Price.Text = DG_Temp.Item(15, 0).Value.ToString
        T_Total_Selling_Price.Text = DG_Temp.Item(16, 0).Value.ToString
        Mobile = DG_Temp.Item("Mobile", 0).Value.ToString
        Entry_Date = DG_Temp.Item(18, 0).Value.ToString
        Email = DG_Temp.Item(19, 0).Value.ToString
        Instagram = DG_Temp.Item("Instagram", 0).Value.ToString
        Reference = DG_Temp.Item("Reference", 0).Value.ToString
        CB_Category.Text = DG_Temp.Item(20, 0).Value.ToString
        ' The "{0:d}" format gives the short date of the current culture, and a null value gives
        ' an empty string.
        DTP_Expected_Delivery_Date.Text = String.Format("{0:d}", DG_Temp.Item(21, 0).Value)
        T_ORDER_REMARKS.Text = DG_Temp.Item("Order_Remarks", 0).Value.ToString
        T_Deposit.Text = DG_Temp.Item("DownPayment", 0).Value.ToString
        T_External_Ref_Number.Text = DG_Temp.Item("External_Ref_Number", 0).Value.ToString
        T_Job_Description.Text = DG_Temp.Item("Job_Description", 0).Value.ToString
        T_Job_Charge.Text = DG_Temp.Item("Job_Charge", 0).Value.ToString
        CB_Product_Name.Text = DG_Temp.Item("Product_Name", 0).Value.ToString
        T_Weight.Text = DG_Temp.Item("Product_Weight", 0).Value.ToString
        CB_Resource.Text = DG_Temp.Item("Resource", 0).Value.ToString
        Country = DG_Temp.Item("Country", 0).Value.ToString

        'Load Image From DB

        If T_Total_Cost_Price.Text = "" Then
            ' An empty total cost is shown as "0".
            T_Total_Cost_Price.Text = "0"
        End If

        ' "Local" means the picture is a file on disk named by the Image column. Any other setting
        ' decodes the bytes stored in Image_DB at position 22.
        If Frm_Main.Images_Location = "Local" Then
            If File_Name <> "" Then
                Store_Directory = Frm_Main.Repair_Order_Directory
                ' The path is Repair_Order_Directory, the product ID, a backslash and the file
                ' name, so the directory setting needs its trailing separator. For example,
                ' "D:\Repairs\" with ID 57 and "ring.jpg" gives "D:\Repairs\57\ring.jpg". A
                ' missing file leaves the picture blank, and Image.FromFile keeps the file locked
                ' while the image is in use.
                If IO.File.Exists(Store_Directory & P_ID & "\" & File_Name) Then
                    PB_Gallery1.BackgroundImage = Image.FromFile(Store_Directory & P_ID & "\" & File_Name)
                Else
                    PB_Gallery1.BackgroundImage = Nothing
                End If
                ' Directory is set to the full path whether or not the file exists.
                Directory = Store_Directory & P_ID & "\" & File_Name
            Else
                PB_Gallery1.BackgroundImage = Nothing
            End If
        Else
            Try
                ' A Bitmap copy is made so the shown image no longer depends on the stream, which
                ' is disposed after use. A null Image_DB value fails the cast, and the Catch
                ' leaves the picture blank.
                Dim ms = New IO.MemoryStream(CType(DG_Temp.Item(22, 0).Value, Byte()))
                Using img = Image.FromStream(ms)
                    PB_Gallery1.BackgroundImage = New Bitmap(img)
                End Using
                ms.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        End If

        'Get Address
        sql = "Select Name,Mobile,Address,Town, State, PostCode
 from Clients where ID =@Client_Id"
        ' DG_Temp is rebound to this second result, so the positions below refer to Name, Mobile,
        ' Address, Town, State and PostCode.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_Id", Client_Id)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt1 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        T_Client_Name.Text = DG_Temp.Item(0, 0).Value.ToString
        Mobile = DG_Temp.Item(1, 0).Value.ToString
        Address = DG_Temp.Item(2, 0).Value.ToString()
        ' Town, State and PostCode are each added on a new line only when not blank. For example,
        ' "12 Main St", "Springfield", a blank State and "1000" give a three-line address.
        If DG_Temp.Item(3, 0).Value.ToString.Trim() <> "" Then Address &= vbCrLf & DG_Temp.Item(3, 0).Value.ToString
        If DG_Temp.Item(4, 0).Value.ToString.Trim() <> "" Then Address &= vbCrLf & DG_Temp.Item(4, 0).Value.ToString
        If DG_Temp.Item(5, 0).Value.ToString.Trim() <> "" Then Address &= vbCrLf & DG_Temp.Item(5, 0).Value.ToString
    End Sub
    ''' <summary>
    ''' Starts a new order by clearing the details page and proposing a reference. A default
    ''' supplier from Frm_Main is filled in when one is configured.
    ''' </summary>
    Private Sub B_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_New.Click
        'Reset Flag
        Receiver = "New"
        'Add tab page
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        'Clear Textboxes
        Clear_Boxes()
        'Hide Summary Tab page
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        ' Prefix is set after Clear_Boxes, which empties it, because Load_Next_Ref does nothing
        ' while Prefix is empty.
        Prefix = "RO"
        P_Details.Enabled = True
        B_Create_Product.Enabled = True
        BP_Load_Client.Visible = True
        Load_Next_Ref()
        Try
            If Frm_Main.Repair_Order_Default_S_ID <> "" Then
                Repairs_Default_S_ID = Frm_Main.Repair_Order_Default_S_ID
                sql = "Select Name from Suppliers where id=@S_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", Repairs_Default_S_ID)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' If no supplier has that ID, Rows(0) raises an error and the empty Catch skips
                ' it. Repairs_Default_S_ID stays set, while S_ID and the supplier box keep their
                ' earlier values.
                Repairs_Default_Supplier_Name = dt.Rows(0).ItemArray(0)
                S_ID = Repairs_Default_S_ID
                T_Supplier_Name.Text = Repairs_Default_Supplier_Name
            End If
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Resets the product and client fields for a new order, including P_ID, Client_Id and Prefix.
    ''' Load_Next_Ref therefore proposes nothing until a prefix is set again.
    ''' </summary>
    Public Sub Clear_Boxes()
        ' Clear all boxes
        T_Description.Clear()
        CB_Product.Text = ""
        C_ID = ""
        SC_ID = ""
        P_ID = ""
        T_ORDER_REMARKS.Clear()
        T_Job_Charge.Clear()
        T_Job_Description.Clear()
        CB_Product_Name.Text = ""
        T_Weight.Clear()
        T_Ref_Number.Clear()
        T_Cost_Price_Diamonds.Clear()
        T_Cost_Price_Labor.Clear()
        T_Cost_Price_Stones.Clear()
        Client_Id = ""
        T_Weight_Gold.Clear()
        T_Weight_Diamonds.Clear()
        Prefix = ""
        PB_Gallery1.Image = Nothing
        PB_Gallery1.BackgroundImage = Nothing
        T_Client_Name.Clear()
        C_ID = ""
        T_External_Ref_Number.Clear()
        T_Job_Charge.Clear()
        T_Job_Description.Clear()
        T_Client_Name.Text = "Select Client"
        B_Delete_Product.Visible = False
    End Sub
    ''' <summary>
    ''' Proposes the next reference for the current Prefix as the highest stored ref plus one. For
    ''' example, with a maximum of 245 and prefix "RO", the box shows "RO246".
    ''' </summary>
    Public Sub Load_Next_Ref()
        If Prefix <> "" Then
            Try
                sql = " select Max(ref) FROM Product where Prefix=@Prefix "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Prefix", Prefix)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_Temp.DataSource = dt
                ' When no product has this prefix, Max returns NULL, which becomes "". CInt then
                ' fails, and the Catch starts the series at "101", giving "RO101".
                Next_Ref = CStr(CInt(DG_Temp(0, 0).Value.ToString) + 1)
            Catch
                Next_Ref = "101"
                con.Close()
            End Try

            T_Ref_Number.Text = Prefix & Next_Ref
            P_Details.Enabled = True
            B_Create_Product.Enabled = True
            BP_Load_Client.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Inserts one detail line for product P_ID using the entry boxes and the selected supplier
    ''' S_ID, then prints a label if requested and clears the entry boxes for the next line.
    ''' </summary>
    Public Sub Add_Product_Details()
        If CB_Product.Text = "" Then
            ' A blank product name falls back to the name chosen in CB_Product_Name.
            CB_Product.Text = CB_Product_Name.Text
        End If
        If T_Weight_Before.Text = "" Then
            T_Weight_Before.Text = "0"
        End If
        Dim T_Item_Cost_Price_Temp As String
        If T_Item_Cost_Price.Text <> "" Then
            T_Item_Cost_Price_Temp = T_Item_Cost_Price.Text
        Else
            T_Item_Cost_Price_Temp = "0"
        End If
        If T_Item_Selling_Price_USD.Text = "" Then
            ' A blank selling price calls the service-type change handler directly, with Nothing
            ' for both arguments, before the value is read for the insert.
            CB_Type_Of_Service_SelectedIndexChanged(Nothing, Nothing)
        End If
        Dim Supplier_Mapping_Temp As String = "0"
        Try
            ' Supplier_Mapping_Temp is "0" on every path, so Supplier_USD is stored as "0". A
            ' non-numeric T_Supplier_USD fails the comparison, and the empty Catch skips it.
            If T_Supplier_USD.Text <> 0 Then
                Supplier_Mapping_Temp = "0"
            End If
        Catch

        End Try

        Try
            'Start transaction
            If con.State = ConnectionState.Open Then
                ' An open connection is closed first, so the transaction begins on a freshly
                ' opened con.
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()                            'Begin the transaction
            Transaction_Failed = "0"

            sql = "Insert into Product_Details (Source,Serial_Number,Product,Description,Type,P_ID,S_ID,Type_Service,Start_Date,
            Weight_Before,Status, Supplier_USD,Supplier_Gold,Item_Cost_Price,item_Selling_Price,Delete_Flag,
Estimated_Selling_Price,Deposit,Vat_Percentage,VAT_Amount,Total_TTC,Bill_Flag) values ( '',@Serial_Number,@Product,@Description,'Repair Order',@P_ID,
           @S_ID,@Type_Service,@Start_Date,@Weight_Before,
           'Pending',@Supplier_USD,'0',@Item_Cost_Price,@Item_Selling_Price,'0','','0',@VAT_Percentage,'0','0','0')"
            ' The insert fixes Type as 'Repair Order' and Status as 'Pending'. Delete_Flag,
            ' Bill_Flag, Deposit, VAT_Amount and Total_TTC are stored as '0', and only the VAT
            ' percentage comes from the form.
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Serial_Number", T_Serial_Number.Text)
            cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@P_ID", P_ID)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
            ' The start date is stored as the text of Now in the current culture's format.
            cmd.Parameters.AddWithValue("@Start_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight_Before", T_Weight_Before.Text)
            cmd.Parameters.AddWithValue("@Supplier_USD", Supplier_Mapping_Temp)
            cmd.Parameters.AddWithValue("@Item_Cost_Price", T_Item_Cost_Price_Temp)
            cmd.Parameters.AddWithValue("@Item_Selling_Price", T_Item_Selling_Price_USD.Text)
            cmd.Parameters.AddWithValue("@VAT_Percentage", VAT_Percentage)
            ' SqlClient refuses to run a command on a connection that has a pending transaction
            ' unless the command is enlisted in it.
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            '---------------------
            '  End of transactions
            '---------------------
            transaction.Commit()   'Commit the transaction
        Catch ex As Exception                                             'Catch any errors 
            ' After a commit the transaction's Connection is Nothing, so rollback runs only while
            ' the transaction is still pending.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then 'if transaction fails then 
                transaction.Rollback()                                    'Roll it back
            End If

            'Flag Transaction Failed
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            ' Setting "1" skips the label printing and the box reset below, so the user's entries
            ' stay in place after a failure.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        If Transaction_Failed = "0" Then
            'Print Barcodes
            Line1 = T_Client_Name.Text	' Client Name
            Line2 = T_Supplier_Name.Text	' Supplier Name
            Line3 = CB_Type_Of_Service.Text	' Type Of Service
            Line4 = CB_Product.Text	' Product Name
            Line5 = Now	' Date Entry Register
            Line6 = T_Weight_Before.Text	' Weigh Before
            Description = T_Description.Text	' Description
            Line7 = T_Serial_Number.Text	' Serial Number
            If CB_Label_Print.Checked = True Then
                Print_Barcode()
            End If


            'Reset Selection
            If Repairs_Default_S_ID <> "" Then
                S_ID = Repairs_Default_S_ID
                T_Supplier_Name.Text = Repairs_Default_Supplier_Name
            Else
                S_ID = ""
                T_Supplier_Name.Text = "Select Supplier"
            End If
            CB_Type_Of_Service.Text = ""
            T_Weight_Before.Clear()
            CB_Product.Text = ""
            T_Description.Clear()
            T_Serial_Number.Clear()
            ' Reloading the grid shows the new line and recomputes the cost, selling, VAT and TTC
            ' totals.
            Load_Product_Details()
            Override_Supplier_Mapping = ""
        End If
    End Sub
    ''' <summary>
    ''' Lists the detail lines of P_ID, joined to Suppliers on S_ID, so lines whose supplier row is
    ''' absent are not listed. It then recomputes the cost, selling, VAT and TTC totals from the
    ''' grid.
    ''' </summary>
    Public Sub Load_Product_Details()
        sql = " select p.ID,S.Name, Type_Service,Description, Item_Selling_Price as [Charge],
                Status,Product,Start_Date, Finish_Date, Weight_Before, 
            Weight_After, Supplier_USD,Supplier_Gold,Item_Cost_Price,p.S_ID,
            p.Estimated_Selling_Price,p.Deposit,p.Serial_Number,
            P.Bill_Flag,Source from Product_Details P, Suppliers S 
            where s.id=p.S_ID and P_ID=@P_ID 
             and p.delete_Flag='0' order by p.id asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@P_ID", P_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Product_Details.DataSource = dt
        DG_Product_Details.Columns("ID").Visible = False
        DG_Product_Details.Columns("S_ID").Visible = False
        ' Type_Service is shown only when Repair_Service_Enabled, after trimming, is "1".
        If Frm_Main.Repair_Service_Enabled.Trim <> "1" Then
            DG_Product_Details.Columns("Type_Service").Visible = False
        End If
        DG_Product_Details.Columns("Supplier_USD").Visible = False
        DG_Product_Details.Columns("Supplier_Gold").Visible = False
        DG_Product_Details.Columns("Item_Cost_Price").Visible = False


        ' The totals are reset to "0" and then summed from the grid rows.
        T_Cost_Price_Labor.Text = "0"
        T_Additional_Cost.Text = "0"
        T_Total_Selling_Price.Text = "0"
        Dim i As Integer = 0
        If DG_Product_Details.RowCount > 1 Then
            ' The loop covers rows 0 to RowCount-2. For example, a Labor line with cost 20 and
            ' charge 50 and a polishing line with cost 5 and charge 30 give labor 20, additional
            ' cost 5 and total selling price 80.
            Do Until i = DG_Product_Details.RowCount - 1
                If DG_Product_Details.Item("Type_Service", i).Value.ToString = "Labor" Then
                    T_Cost_Price_Labor.Text = CDbl(T_Cost_Price_Labor.Text) + CDbl(DG_Product_Details.Item("Item_Cost_Price", i).Value.ToString)
                Else
                    T_Additional_Cost.Text = CDbl(T_Additional_Cost.Text) + CDbl(DG_Product_Details.Item("Item_Cost_Price", i).Value.ToString)
                End If
                T_Total_Selling_Price.Text = CDbl(T_Total_Selling_Price.Text) + CDbl(DG_Product_Details.Item("Charge", i).Value.ToString)
                'Color bill flags
                If DG_Product_Details.Item("Bill_Flag", i).Value.ToString.Trim = "1" Then
                    ' Rows whose Bill_Flag is "1" are coloured green-yellow with black text.
                    DG_Product_Details.Rows(i).DefaultCellStyle.BackColor = Color.GreenYellow
                    DG_Product_Details.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i += 1
            Loop
        End If

        'Load VAT
        T_Total_VAT.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) * 0.01 * CDbl(VAT_Percentage), 2)
        T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)

        ' Clears the grid's default selection of the first row.
        DG_Product_Details.Rows(0).Selected = False
    End Sub

    Private Sub T_Other_Cost_Price_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Additional_Cost.KeyPress
        ' Only digits, backspace (8) and a single dot (46) are accepted; setting Handled drops any
        ' other key. Char.IsNumber also accepts non-Latin digits, and pasted text does not go
        ' through this check.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Additional_Cost.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
